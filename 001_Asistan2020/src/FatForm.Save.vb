' Saves the on-screen layout of the form's sixty-six labels, _FatLbl_00 through _FatLbl_65, to a
' text file when BtnExt is clicked, then closes the form. The click handler asks for confirmation
' and reads each label's visibility, font, colour and position straight from the live controls. It
' joins those values with the ¦ character into one string and writes that string as a single line
' to Fatura.tpl beside the executable. The label controls are the only state involved, so whatever
' they hold at click time is what gets saved. Any reader of the file has to walk the fields in the
' same fixed order.
Partial Public Class FatForm
    Inherits Form

    ''' <summary>
    ''' Runs on every BtnExt click and always ends by closing the form; the user's answer only
    ''' decides whether the layout is written first. Each label's visibility becomes a one-character
    ''' flag. A hidden label always writes 0. A visible label writes 1 for indexes 10, 14, 18, 22,
    ''' 26, 30, 34, 38, 42, 46, 47, 49, 51, 53, 54 and 65, and writes 2 for every other index. IIf
    ''' evaluates both branches, which is harmless here because both branches are constants. The
    ''' file is overwritten in full, not merged.
    ''' </summary>
    Private Sub BtnExt_Click(sender As Object, e As EventArgs) Handles BtnExt.Click
        ' MsgBoxStyle.Exclamation + vbYesNo combines the warning icon with Yes and No buttons, so
        ' comparing with MsgBoxResult.Yes separates saving from discarding. The prompt runs before
        ' any control is read, so declining touches no file and leaves Fatura.tpl exactly as it
        ' was. Moves or font changes made to the labels are then lost when the form closes below.
        If MsgBox("Değişiklikleri Kaydetmek İstiyor musunuz ?", MsgBoxStyle.Exclamation + vbYesNo, "Fatura Formu Dizayn Kayıt Onay") = MsgBoxResult.Yes Then
            ' Builds one record of eight ¦-separated fields per label, in index order: flag, font
            ' name, SizeInPoints, GdiCharSet, Style, ForeColor.ToArgb, Top and Left. Label n
            ' therefore starts at field n*8. For example, label 10's flag is field 80 and its Left
            ' is field 87, and label 65's Left is field 527. The Text of labels 56 to 64 follows
            ' as fields 528 to 536, and the last field has no trailing separator, giving 537
            ' fields in all. Those texts and the font names must not contain ¦, or splitting the
            ' line yields extra fields and shifts every later position.
            Dim DTplStr As String = IIf(_FatLbl_00.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_00.Font.Name & "¦" _
                                  & _FatLbl_00.Font.SizeInPoints & "¦" _
                                  & _FatLbl_00.Font.GdiCharSet & "¦" _
                                  & _FatLbl_00.Font.Style & "¦" _
                                  & _FatLbl_00.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_00.Top & "¦" _
                                  & _FatLbl_00.Left & "¦" _
                                  & IIf(_FatLbl_01.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_01.Font.Name & "¦" _
                                  & _FatLbl_01.Font.SizeInPoints & "¦" _
                                  & _FatLbl_01.Font.GdiCharSet & "¦" _
                                  & _FatLbl_01.Font.Style & "¦" _
                                  & _FatLbl_01.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_01.Top & "¦" _
                                  & _FatLbl_01.Left & "¦" _
                                  & IIf(_FatLbl_02.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_02.Font.Name & "¦" _
                                  & _FatLbl_02.Font.SizeInPoints & "¦" _
                                  & _FatLbl_02.Font.GdiCharSet & "¦" _
                                  & _FatLbl_02.Font.Style & "¦" _
                                  & _FatLbl_02.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_02.Top & "¦" _
                                  & _FatLbl_02.Left & "¦" _
                                  & IIf(_FatLbl_03.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_03.Font.Name & "¦" _
                                  & _FatLbl_03.Font.SizeInPoints & "¦" _
                                  & _FatLbl_03.Font.GdiCharSet & "¦" _
                                  & _FatLbl_03.Font.Style & "¦" _
                                  & _FatLbl_03.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_03.Top & "¦" _
                                  & _FatLbl_03.Left & "¦" _
                                  & IIf(_FatLbl_04.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_04.Font.Name & "¦" _
                                  & _FatLbl_04.Font.SizeInPoints & "¦" _
                                  & _FatLbl_04.Font.GdiCharSet & "¦" _
                                  & _FatLbl_04.Font.Style & "¦" _
                                  & _FatLbl_04.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_04.Top & "¦" _
                                  & _FatLbl_04.Left & "¦" _
                                  & IIf(_FatLbl_05.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_05.Font.Name & "¦" _
                                  & _FatLbl_05.Font.SizeInPoints & "¦" _
                                  & _FatLbl_05.Font.GdiCharSet & "¦" _
                                  & _FatLbl_05.Font.Style & "¦" _
                                  & _FatLbl_05.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_05.Top & "¦" _
                                  & _FatLbl_05.Left & "¦" _
                                  & IIf(_FatLbl_06.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_06.Font.Name & "¦" _
                                  & _FatLbl_06.Font.SizeInPoints & "¦" _
                                  & _FatLbl_06.Font.GdiCharSet & "¦" _
                                  & _FatLbl_06.Font.Style & "¦" _
                                  & _FatLbl_06.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_06.Top & "¦" _
                                  & _FatLbl_06.Left & "¦" _
                                  & IIf(_FatLbl_07.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_07.Font.Name & "¦" _
                                  & _FatLbl_07.Font.SizeInPoints & "¦" _
                                  & _FatLbl_07.Font.GdiCharSet & "¦" _
                                  & _FatLbl_07.Font.Style & "¦" _
                                  & _FatLbl_07.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_07.Top & "¦" _
                                  & _FatLbl_07.Left & "¦" _
                                  & IIf(_FatLbl_08.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_08.Font.Name & "¦" _
                                  & _FatLbl_08.Font.SizeInPoints & "¦" _
                                  & _FatLbl_08.Font.GdiCharSet & "¦" _
                                  & _FatLbl_08.Font.Style & "¦" _
                                  & _FatLbl_08.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_08.Top & "¦" _
                                  & _FatLbl_08.Left & "¦" _
                                  & IIf(_FatLbl_09.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_09.Font.Name & "¦" _
                                  & _FatLbl_09.Font.SizeInPoints & "¦" _
                                  & _FatLbl_09.Font.GdiCharSet & "¦" _
                                  & _FatLbl_09.Font.Style & "¦" _
                                  & _FatLbl_09.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_09.Top & "¦" _
                                  & _FatLbl_09.Left & "¦" _
                                  & IIf(_FatLbl_10.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_10.Font.Name & "¦" _
                                  & _FatLbl_10.Font.SizeInPoints & "¦" _
                                  & _FatLbl_10.Font.GdiCharSet & "¦" _
                                  & _FatLbl_10.Font.Style & "¦" _
                                  & _FatLbl_10.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_10.Top & "¦" _
                                  & _FatLbl_10.Left & "¦" _
                                  & IIf(_FatLbl_11.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_11.Font.Name & "¦" _
                                  & _FatLbl_11.Font.SizeInPoints & "¦" _
                                  & _FatLbl_11.Font.GdiCharSet & "¦" _
                                  & _FatLbl_11.Font.Style & "¦" _
                                  & _FatLbl_11.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_11.Top & "¦" _
                                  & _FatLbl_11.Left & "¦" _
                                  & IIf(_FatLbl_12.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_12.Font.Name & "¦" _
                                  & _FatLbl_12.Font.SizeInPoints & "¦" _
                                  & _FatLbl_12.Font.GdiCharSet & "¦" _
                                  & _FatLbl_12.Font.Style & "¦" _
                                  & _FatLbl_12.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_12.Top & "¦" _
                                  & _FatLbl_12.Left & "¦" _
                                  & IIf(_FatLbl_13.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_13.Font.Name & "¦" _
                                  & _FatLbl_13.Font.SizeInPoints & "¦" _
                                  & _FatLbl_13.Font.GdiCharSet & "¦" _
                                  & _FatLbl_13.Font.Style & "¦" _
                                  & _FatLbl_13.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_13.Top & "¦" _
                                  & _FatLbl_13.Left & "¦" _
                                  & IIf(_FatLbl_14.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_14.Font.Name & "¦" _
                                  & _FatLbl_14.Font.SizeInPoints & "¦" _
                                  & _FatLbl_14.Font.GdiCharSet & "¦" _
                                  & _FatLbl_14.Font.Style & "¦" _
                                  & _FatLbl_14.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_14.Top & "¦" _
                                  & _FatLbl_14.Left & "¦" _
                                  & IIf(_FatLbl_15.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_15.Font.Name & "¦" _
                                  & _FatLbl_15.Font.SizeInPoints & "¦" _
                                  & _FatLbl_15.Font.GdiCharSet & "¦" _
                                  & _FatLbl_15.Font.Style & "¦" _
                                  & _FatLbl_15.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_15.Top & "¦" _
                                  & _FatLbl_15.Left & "¦" _
                                  & IIf(_FatLbl_16.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_16.Font.Name & "¦" _
                                  & _FatLbl_16.Font.SizeInPoints & "¦" _
                                  & _FatLbl_16.Font.GdiCharSet & "¦" _
                                  & _FatLbl_16.Font.Style & "¦" _
                                  & _FatLbl_16.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_16.Top & "¦" _
                                  & _FatLbl_16.Left & "¦" _
                                  & IIf(_FatLbl_17.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_17.Font.Name & "¦" _
                                  & _FatLbl_17.Font.SizeInPoints & "¦" _
                                  & _FatLbl_17.Font.GdiCharSet & "¦" _
                                  & _FatLbl_17.Font.Style & "¦" _
                                  & _FatLbl_17.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_17.Top & "¦" _
                                  & _FatLbl_17.Left & "¦" _
                                  & IIf(_FatLbl_18.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_18.Font.Name & "¦" _
                                  & _FatLbl_18.Font.SizeInPoints & "¦" _
                                  & _FatLbl_18.Font.GdiCharSet & "¦" _
                                  & _FatLbl_18.Font.Style & "¦" _
                                  & _FatLbl_18.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_18.Top & "¦" _
                                  & _FatLbl_18.Left & "¦" _
                                  & IIf(_FatLbl_19.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_19.Font.Name & "¦" _
                                  & _FatLbl_19.Font.SizeInPoints & "¦" _
                                  & _FatLbl_19.Font.GdiCharSet & "¦" _
                                  & _FatLbl_19.Font.Style & "¦" _
                                  & _FatLbl_19.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_19.Top & "¦" _
                                  & _FatLbl_19.Left & "¦" _
                                  & IIf(_FatLbl_20.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_20.Font.Name & "¦" _
                                  & _FatLbl_20.Font.SizeInPoints & "¦" _
                                  & _FatLbl_20.Font.GdiCharSet & "¦" _
                                  & _FatLbl_20.Font.Style & "¦" _
                                  & _FatLbl_20.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_20.Top & "¦" _
                                  & _FatLbl_20.Left & "¦" _
                                  & IIf(_FatLbl_21.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_21.Font.Name & "¦" _
                                  & _FatLbl_21.Font.SizeInPoints & "¦" _
                                  & _FatLbl_21.Font.GdiCharSet & "¦" _
                                  & _FatLbl_21.Font.Style & "¦" _
                                  & _FatLbl_21.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_21.Top & "¦" _
                                  & _FatLbl_21.Left & "¦" _
                                  & IIf(_FatLbl_22.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_22.Font.Name & "¦" _
                                  & _FatLbl_22.Font.SizeInPoints & "¦" _
                                  & _FatLbl_22.Font.GdiCharSet & "¦" _
                                  & _FatLbl_22.Font.Style & "¦" _
                                  & _FatLbl_22.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_22.Top & "¦" _
                                  & _FatLbl_22.Left & "¦" _
                                  & IIf(_FatLbl_23.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_23.Font.Name & "¦" _
                                  & _FatLbl_23.Font.SizeInPoints & "¦" _
                                  & _FatLbl_23.Font.GdiCharSet & "¦" _
                                  & _FatLbl_23.Font.Style & "¦" _
                                  & _FatLbl_23.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_23.Top & "¦" _
                                  & _FatLbl_23.Left & "¦" _
                                  & IIf(_FatLbl_24.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_24.Font.Name & "¦" _
                                  & _FatLbl_24.Font.SizeInPoints & "¦" _
                                  & _FatLbl_24.Font.GdiCharSet & "¦" _
                                  & _FatLbl_24.Font.Style & "¦" _
                                  & _FatLbl_24.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_24.Top & "¦" _
                                  & _FatLbl_24.Left & "¦" _
                                  & IIf(_FatLbl_25.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_25.Font.Name & "¦" _
                                  & _FatLbl_25.Font.SizeInPoints & "¦" _
                                  & _FatLbl_25.Font.GdiCharSet & "¦" _
                                  & _FatLbl_25.Font.Style & "¦" _
                                  & _FatLbl_25.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_25.Top & "¦" _
                                  & _FatLbl_25.Left & "¦" _
                                  & IIf(_FatLbl_26.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_26.Font.Name & "¦" _
                                  & _FatLbl_26.Font.SizeInPoints & "¦" _
                                  & _FatLbl_26.Font.GdiCharSet & "¦" _
                                  & _FatLbl_26.Font.Style & "¦" _
                                  & _FatLbl_26.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_26.Top & "¦" _
                                  & _FatLbl_26.Left & "¦" _
                                  & IIf(_FatLbl_27.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_27.Font.Name & "¦" _
                                  & _FatLbl_27.Font.SizeInPoints & "¦" _
                                  & _FatLbl_27.Font.GdiCharSet & "¦" _
                                  & _FatLbl_27.Font.Style & "¦" _
                                  & _FatLbl_27.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_27.Top & "¦" _
                                  & _FatLbl_27.Left & "¦" _
                                  & IIf(_FatLbl_28.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_28.Font.Name & "¦" _
                                  & _FatLbl_28.Font.SizeInPoints & "¦" _
                                  & _FatLbl_28.Font.GdiCharSet & "¦" _
                                  & _FatLbl_28.Font.Style & "¦" _
                                  & _FatLbl_28.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_28.Top & "¦" _
                                  & _FatLbl_28.Left & "¦" _
                                  & IIf(_FatLbl_29.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_29.Font.Name & "¦" _
                                  & _FatLbl_29.Font.SizeInPoints & "¦" _
                                  & _FatLbl_29.Font.GdiCharSet & "¦" _
                                  & _FatLbl_29.Font.Style & "¦" _
                                  & _FatLbl_29.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_29.Top & "¦" _
                                  & _FatLbl_29.Left & "¦" _
                                  & IIf(_FatLbl_30.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_30.Font.Name & "¦" _
                                  & _FatLbl_30.Font.SizeInPoints & "¦" _
                                  & _FatLbl_30.Font.GdiCharSet & "¦" _
                                  & _FatLbl_30.Font.Style & "¦" _
                                  & _FatLbl_30.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_30.Top & "¦" _
                                  & _FatLbl_30.Left & "¦" _
                                  & IIf(_FatLbl_31.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_31.Font.Name & "¦" _
                                  & _FatLbl_31.Font.SizeInPoints & "¦" _
                                  & _FatLbl_31.Font.GdiCharSet & "¦" _
                                  & _FatLbl_31.Font.Style & "¦" _
                                  & _FatLbl_31.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_31.Top & "¦" _
                                  & _FatLbl_31.Left & "¦" _
                                  & IIf(_FatLbl_32.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_32.Font.Name & "¦" _
                                  & _FatLbl_32.Font.SizeInPoints & "¦" _
                                  & _FatLbl_32.Font.GdiCharSet & "¦" _
                                  & _FatLbl_32.Font.Style & "¦" _
                                  & _FatLbl_32.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_32.Top & "¦" _
                                  & _FatLbl_32.Left & "¦" _
                                  & IIf(_FatLbl_33.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_33.Font.Name & "¦" _
                                  & _FatLbl_33.Font.SizeInPoints & "¦" _
                                  & _FatLbl_33.Font.GdiCharSet & "¦" _
                                  & _FatLbl_33.Font.Style & "¦" _
                                  & _FatLbl_33.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_33.Top & "¦" _
                                  & _FatLbl_33.Left & "¦" _
                                  & IIf(_FatLbl_34.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_34.Font.Name & "¦" _
                                  & _FatLbl_34.Font.SizeInPoints & "¦" _
                                  & _FatLbl_34.Font.GdiCharSet & "¦" _
                                  & _FatLbl_34.Font.Style & "¦" _
                                  & _FatLbl_34.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_34.Top & "¦" _
                                  & _FatLbl_34.Left & "¦" _
                                  & IIf(_FatLbl_35.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_35.Font.Name & "¦" _
                                  & _FatLbl_35.Font.SizeInPoints & "¦" _
                                  & _FatLbl_35.Font.GdiCharSet & "¦" _
                                  & _FatLbl_35.Font.Style & "¦" _
                                  & _FatLbl_35.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_35.Top & "¦" _
                                  & _FatLbl_35.Left & "¦" _
                                  & IIf(_FatLbl_36.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_36.Font.Name & "¦" _
                                  & _FatLbl_36.Font.SizeInPoints & "¦" _
                                  & _FatLbl_36.Font.GdiCharSet & "¦" _
                                  & _FatLbl_36.Font.Style & "¦" _
                                  & _FatLbl_36.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_36.Top & "¦" _
                                  & _FatLbl_36.Left & "¦" _
                                  & IIf(_FatLbl_37.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_37.Font.Name & "¦" _
                                  & _FatLbl_37.Font.SizeInPoints & "¦" _
                                  & _FatLbl_37.Font.GdiCharSet & "¦" _
                                  & _FatLbl_37.Font.Style & "¦" _
                                  & _FatLbl_37.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_37.Top & "¦" _
                                  & _FatLbl_37.Left & "¦" _
                                  & IIf(_FatLbl_38.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_38.Font.Name & "¦" _
                                  & _FatLbl_38.Font.SizeInPoints & "¦" _
                                  & _FatLbl_38.Font.GdiCharSet & "¦" _
                                  & _FatLbl_38.Font.Style & "¦" _
                                  & _FatLbl_38.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_38.Top & "¦" _
                                  & _FatLbl_38.Left & "¦" _
                                  & IIf(_FatLbl_39.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_39.Font.Name & "¦" _
                                  & _FatLbl_39.Font.SizeInPoints & "¦" _
                                  & _FatLbl_39.Font.GdiCharSet & "¦" _
                                  & _FatLbl_39.Font.Style & "¦" _
                                  & _FatLbl_39.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_39.Top & "¦" _
                                  & _FatLbl_39.Left & "¦" _
                                  & IIf(_FatLbl_40.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_40.Font.Name & "¦" _
                                  & _FatLbl_40.Font.SizeInPoints & "¦" _
                                  & _FatLbl_40.Font.GdiCharSet & "¦" _
                                  & _FatLbl_40.Font.Style & "¦" _
                                  & _FatLbl_40.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_40.Top & "¦" _
                                  & _FatLbl_40.Left & "¦" _
                                  & IIf(_FatLbl_41.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_41.Font.Name & "¦" _
                                  & _FatLbl_41.Font.SizeInPoints & "¦" _
                                  & _FatLbl_41.Font.GdiCharSet & "¦" _
                                  & _FatLbl_41.Font.Style & "¦" _
                                  & _FatLbl_41.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_41.Top & "¦" _
                                  & _FatLbl_41.Left & "¦" _
                                  & IIf(_FatLbl_42.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_42.Font.Name & "¦" _
                                  & _FatLbl_42.Font.SizeInPoints & "¦" _
                                  & _FatLbl_42.Font.GdiCharSet & "¦" _
                                  & _FatLbl_42.Font.Style & "¦" _
                                  & _FatLbl_42.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_42.Top & "¦" _
                                  & _FatLbl_42.Left & "¦" _
                                  & IIf(_FatLbl_43.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_43.Font.Name & "¦" _
                                  & _FatLbl_43.Font.SizeInPoints & "¦" _
                                  & _FatLbl_43.Font.GdiCharSet & "¦" _
                                  & _FatLbl_43.Font.Style & "¦" _
                                  & _FatLbl_43.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_43.Top & "¦" _
                                  & _FatLbl_43.Left & "¦" _
                                  & IIf(_FatLbl_44.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_44.Font.Name & "¦" _
                                  & _FatLbl_44.Font.SizeInPoints & "¦" _
                                  & _FatLbl_44.Font.GdiCharSet & "¦" _
                                  & _FatLbl_44.Font.Style & "¦" _
                                  & _FatLbl_44.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_44.Top & "¦" _
                                  & _FatLbl_44.Left & "¦" _
                                  & IIf(_FatLbl_45.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_45.Font.Name & "¦" _
                                  & _FatLbl_45.Font.SizeInPoints & "¦" _
                                  & _FatLbl_45.Font.GdiCharSet & "¦" _
                                  & _FatLbl_45.Font.Style & "¦" _
                                  & _FatLbl_45.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_45.Top & "¦" _
                                  & _FatLbl_45.Left & "¦" _
                                  & IIf(_FatLbl_46.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_46.Font.Name & "¦" _
                                  & _FatLbl_46.Font.SizeInPoints & "¦" _
                                  & _FatLbl_46.Font.GdiCharSet & "¦" _
                                  & _FatLbl_46.Font.Style & "¦" _
                                  & _FatLbl_46.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_46.Top & "¦" _
                                  & _FatLbl_46.Left & "¦" _
                                  & IIf(_FatLbl_47.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_47.Font.Name & "¦" _
                                  & _FatLbl_47.Font.SizeInPoints & "¦" _
                                  & _FatLbl_47.Font.GdiCharSet & "¦" _
                                  & _FatLbl_47.Font.Style & "¦" _
                                  & _FatLbl_47.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_47.Top & "¦" _
                                  & _FatLbl_47.Left & "¦" _
                                  & IIf(_FatLbl_48.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_48.Font.Name & "¦" _
                                  & _FatLbl_48.Font.SizeInPoints & "¦" _
                                  & _FatLbl_48.Font.GdiCharSet & "¦" _
                                  & _FatLbl_48.Font.Style & "¦" _
                                  & _FatLbl_48.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_48.Top & "¦" _
                                  & _FatLbl_48.Left & "¦" _
                                  & IIf(_FatLbl_49.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_49.Font.Name & "¦" _
                                  & _FatLbl_49.Font.SizeInPoints & "¦" _
                                  & _FatLbl_49.Font.GdiCharSet & "¦" _
                                  & _FatLbl_49.Font.Style & "¦" _
                                  & _FatLbl_49.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_49.Top & "¦" _
                                  & _FatLbl_49.Left & "¦" _
                                  & IIf(_FatLbl_50.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_50.Font.Name & "¦" _
                                  & _FatLbl_50.Font.SizeInPoints & "¦" _
                                  & _FatLbl_50.Font.GdiCharSet & "¦" _
                                  & _FatLbl_50.Font.Style & "¦" _
                                  & _FatLbl_50.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_50.Top & "¦" _
                                  & _FatLbl_50.Left & "¦" _
                                  & IIf(_FatLbl_51.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_51.Font.Name & "¦" _
                                  & _FatLbl_51.Font.SizeInPoints & "¦" _
                                  & _FatLbl_51.Font.GdiCharSet & "¦" _
                                  & _FatLbl_51.Font.Style & "¦" _
                                  & _FatLbl_51.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_51.Top & "¦" _
                                  & _FatLbl_51.Left & "¦" _
                                  & IIf(_FatLbl_52.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_52.Font.Name & "¦" _
                                  & _FatLbl_52.Font.SizeInPoints & "¦" _
                                  & _FatLbl_52.Font.GdiCharSet & "¦" _
                                  & _FatLbl_52.Font.Style & "¦" _
                                  & _FatLbl_52.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_52.Top & "¦" _
                                  & _FatLbl_52.Left & "¦" _
                                  & IIf(_FatLbl_53.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_53.Font.Name & "¦" _
                                  & _FatLbl_53.Font.SizeInPoints & "¦" _
                                  & _FatLbl_53.Font.GdiCharSet & "¦" _
                                  & _FatLbl_53.Font.Style & "¦" _
                                  & _FatLbl_53.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_53.Top & "¦" _
                                  & _FatLbl_53.Left & "¦" _
                                  & IIf(_FatLbl_54.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_54.Font.Name & "¦" _
                                  & _FatLbl_54.Font.SizeInPoints & "¦" _
                                  & _FatLbl_54.Font.GdiCharSet & "¦" _
                                  & _FatLbl_54.Font.Style & "¦" _
                                  & _FatLbl_54.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_54.Top & "¦" _
                                  & _FatLbl_54.Left & "¦" _
                                  & IIf(_FatLbl_55.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_55.Font.Name & "¦" _
                                  & _FatLbl_55.Font.SizeInPoints & "¦" _
                                  & _FatLbl_55.Font.GdiCharSet & "¦" _
                                  & _FatLbl_55.Font.Style & "¦" _
                                  & _FatLbl_55.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_55.Top & "¦" _
                                  & _FatLbl_55.Left & "¦" _
                                  & IIf(_FatLbl_56.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_56.Font.Name & "¦" _
                                  & _FatLbl_56.Font.SizeInPoints & "¦" _
                                  & _FatLbl_56.Font.GdiCharSet & "¦" _
                                  & _FatLbl_56.Font.Style & "¦" _
                                  & _FatLbl_56.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_56.Top & "¦" _
                                  & _FatLbl_56.Left & "¦" _
                                  & IIf(_FatLbl_57.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_57.Font.Name & "¦" _
                                  & _FatLbl_57.Font.SizeInPoints & "¦" _
                                  & _FatLbl_57.Font.GdiCharSet & "¦" _
                                  & _FatLbl_57.Font.Style & "¦" _
                                  & _FatLbl_57.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_57.Top & "¦" _
                                  & _FatLbl_57.Left & "¦" _
                                  & IIf(_FatLbl_58.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_58.Font.Name & "¦" _
                                  & _FatLbl_58.Font.SizeInPoints & "¦" _
                                  & _FatLbl_58.Font.GdiCharSet & "¦" _
                                  & _FatLbl_58.Font.Style & "¦" _
                                  & _FatLbl_58.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_58.Top & "¦" _
                                  & _FatLbl_58.Left & "¦" _
                                  & IIf(_FatLbl_59.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_59.Font.Name & "¦" _
                                  & _FatLbl_59.Font.SizeInPoints & "¦" _
                                  & _FatLbl_59.Font.GdiCharSet & "¦" _
                                  & _FatLbl_59.Font.Style & "¦" _
                                  & _FatLbl_59.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_59.Top & "¦" _
                                  & _FatLbl_59.Left & "¦" _
                                  & IIf(_FatLbl_60.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_60.Font.Name & "¦" _
                                  & _FatLbl_60.Font.SizeInPoints & "¦" _
                                  & _FatLbl_60.Font.GdiCharSet & "¦" _
                                  & _FatLbl_60.Font.Style & "¦" _
                                  & _FatLbl_60.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_60.Top & "¦" _
                                  & _FatLbl_60.Left & "¦" _
                                  & IIf(_FatLbl_61.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_61.Font.Name & "¦" _
                                  & _FatLbl_61.Font.SizeInPoints & "¦" _
                                  & _FatLbl_61.Font.GdiCharSet & "¦" _
                                  & _FatLbl_61.Font.Style & "¦" _
                                  & _FatLbl_61.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_61.Top & "¦" _
                                  & _FatLbl_61.Left & "¦" _
                                  & IIf(_FatLbl_62.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_62.Font.Name & "¦" _
                                  & _FatLbl_62.Font.SizeInPoints & "¦" _
                                  & _FatLbl_62.Font.GdiCharSet & "¦" _
                                  & _FatLbl_62.Font.Style & "¦" _
                                  & _FatLbl_62.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_62.Top & "¦" _
                                  & _FatLbl_62.Left & "¦" _
                                  & IIf(_FatLbl_63.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_63.Font.Name & "¦" _
                                  & _FatLbl_63.Font.SizeInPoints & "¦" _
                                  & _FatLbl_63.Font.GdiCharSet & "¦" _
                                  & _FatLbl_63.Font.Style & "¦" _
                                  & _FatLbl_63.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_63.Top & "¦" _
                                  & _FatLbl_63.Left & "¦" _
                                  & IIf(_FatLbl_64.Visible = True, "2", "0") & "¦" _
                                  & _FatLbl_64.Font.Name & "¦" _
                                  & _FatLbl_64.Font.SizeInPoints & "¦" _
                                  & _FatLbl_64.Font.GdiCharSet & "¦" _
                                  & _FatLbl_64.Font.Style & "¦" _
                                  & _FatLbl_64.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_64.Top & "¦" _
                                  & _FatLbl_64.Left & "¦" _
                                  & IIf(_FatLbl_65.Visible = True, "1", "0") & "¦" _
                                  & _FatLbl_65.Font.Name & "¦" _
                                  & _FatLbl_65.Font.SizeInPoints & "¦" _
                                  & _FatLbl_65.Font.GdiCharSet & "¦" _
                                  & _FatLbl_65.Font.Style & "¦" _
                                  & _FatLbl_65.ForeColor.ToArgb & "¦" _
                                  & _FatLbl_65.Top & "¦" _
                                  & _FatLbl_65.Left & "¦" _
                                  & _FatLbl_56.Text & "¦" _
                                  & _FatLbl_57.Text & "¦" _
                                  & _FatLbl_58.Text & "¦" _
                                  & _FatLbl_59.Text & "¦" _
                                  & _FatLbl_60.Text & "¦" _
                                  & _FatLbl_61.Text & "¦" _
                                  & _FatLbl_62.Text & "¦" _
                                  & _FatLbl_63.Text & "¦" _
                                  & _FatLbl_64.Text
            ' Opens file number 1 for output at Fatura.tpl in the folder holding the running
            ' executable. OpenMode.Output creates the file if it is absent and truncates it if it
            ' is present, so the previous layout is gone as soon as this call succeeds. The file
            ' number is fixed at 1, so that number must not already be open elsewhere in the
            ' program, or FileOpen raises an error. A folder the process cannot write to also
            ' raises here. The handler has no error handling, so such an exception leaves it
            ' before Close.
            FileOpen(1, My.Application.Info.DirectoryPath & "\Fatura.tpl", OpenMode.Output)
            ' Writes the whole layout as one line followed by a line terminator, so a loader can
            ' take it with a single line read. Numeric fields become text through VB string
            ' concatenation, which follows the current culture. For example, a SizeInPoints of
            ' 8.25 is written as 8,25 when the thread culture uses a comma decimal separator, so
            ' the file should be parsed under the same culture. ForeColor.ToArgb is a signed Int32
            ' with alpha in the top byte, so any opaque colour comes out negative: opaque black is
            ' written as -16777216.
            PrintLine(1, DTplStr)
            ' Closes file number 1, which flushes the buffered line to disk and frees the number
            ' for the next FileOpen(1, …). This line is reached only when FileOpen and PrintLine
            ' both succeed. An exception in either one leaves the handler before this line and
            ' before the form is closed.
            FileClose(1)
        End If
        ' Sits outside the If, so the form closes for both answers to the prompt. Because it
        ' follows FileClose, the layout file is complete and released by the time the form begins
        ' closing.
        Close()
    End Sub

End Class
