' Builds a small invoice on a Windows form. Typed item lines go into the string table F23GFatDizi,
' and F23FFytBul splits each price into net amount, VAT and accommodation tax and appends summary
' rows below the items. F23GrRfrs then copies the table into the grid. Clicking a grid item loads
' it for editing, with F23GTmpSw holding its row, so Command3 overwrites it and Command4 removes
' it through F23FDiziIpt. Printing reads a layout from Fatura.tpl, fills F23GFatFrmAry with
' header, lines, totals and the total written in Turkish words, and the PrintPage handler draws
' each slot. F23FFytBul must run after every change to the item rows, because refresh and print
' read summary rows at positions it derives from F23GFatSr and F23GKDVDiz.
Imports System.Data.OleDb
Partial Class Form23
    ''' <summary>
    ''' Invoice table of 23 rows by 6 columns: 0 item text, 1 quantity, 2 unit price as typed, 3 net
    ''' unit price or a summary label, 4 line total or summary amount, 5 VAT rate. Ten items plus at
    ''' most seven summary rows (separator, total, accommodation tax, three VAT rates, grand total)
    ''' fit in it.
    ''' </summary>
    Private F23GFatDizi(22, 5) As String
    ''' <summary>
    ''' Number of item rows in use; items occupy rows 0 to F23GFatSr-1 and the summary block starts
    ''' at row F23GFatSr.
    ''' </summary>
    Private F23GFatSr As Short
    ''' <summary>
    ''' Row chosen for editing in the grid, or 999 when none is chosen; below 999 makes Command3
    ''' overwrite that row instead of appending.
    ''' </summary>
    Private F23GTmpSw As Short
    ''' <summary>
    ''' Sum of VAT amounts over all items, rebuilt by F23FFytBul.
    ''' </summary>
    Private F23GKDV As Double
    ''' <summary>
    ''' Sum of net line totals, rebuilt by F23FFytBul.
    ''' </summary>
    Private F23Gtoplam As Double
    ''' <summary>
    ''' Sum of accommodation tax amounts, rebuilt by F23FFytBul and printed only when s_KonVer is
    ''' nonzero.
    ''' </summary>
    Private F23GKonVer As Double
    ''' <summary>
    ''' Per-rate VAT table: row 0 holds a distinct VAT rate, row 1 the VAT summed for it; the second
    ''' dimension grows by one per new rate.
    ''' </summary>
    Private F23GKDVDiz(,) As Double
    Private F23GDpNt1 As String
    Private F23GDpNt2 As String

    ''' <summary>
    ''' Command3 is enabled only while all four item inputs hold text; when any is empty, Command4
    ''' is disabled as well, so deleting again needs a fresh grid click.
    ''' </summary>
    Private Sub adet_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles adet.TextChanged
        If kalem.Text <> "" And adet.Text <> "" And brfiyat.Text <> "" And kdvor.Text <> "" Then
            Command3.Enabled = True
        Else
            Command3.Enabled = False
            Command4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Quantity accepts only digits and backspace (code 8); any other key is changed to 0 and
    ''' marked handled so it never reaches the box.
    ''' </summary>
    Private Sub adet_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles adet.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If KeyAscii < 48 Or KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub brfiyat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles brfiyat.TextChanged
        If kalem.Text <> "" And adet.Text <> "" And brfiyat.Text <> "" And kdvor.Text <> "" Then
            Command3.Enabled = True
        Else
            Command3.Enabled = False
            Command4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' On entry the price is shown without grouping so it can be edited; brfiyat_Leave reapplies
    ''' the two-decimal Standard format.
    ''' </summary>
    Private Sub brfiyat_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles brfiyat.Enter
        brfiyat.Text = Format(brfiyat.Text, "General Number")
    End Sub

    ''' <summary>
    ''' Price accepts digits, backspace and the decimal separator whose character code is in
    ''' GloDecSpec; a second separator is refused when the text already holds one.
    ''' </summary>
    Private Sub brfiyat_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles brfiyat.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If KeyAscii <> GloDecSpec Then
                If KeyAscii < 48 Or KeyAscii > 57 Then
                    KeyAscii = 0
                End If
            End If
        End If
        If KeyAscii = GloDecSpec Then
            If (InStr(brfiyat.Text, Chr(GloDecSpec))) > 0 Then
                KeyAscii = 0
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub brfiyat_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles brfiyat.Leave
        brfiyat.Text = Format(brfiyat.Text, "Standard")
    End Sub

    ''' <summary>
    ''' Switches whether typed prices include VAT and accommodation tax; existing items are
    ''' recalculated and redrawn at once.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        If F23GFatSr > 0 Then
            F23FFytBul()
            F23GrRfrs()
        End If
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' The printer chosen in the dialog is copied to the print document before F23FFatBas fills
        ' the layout and starts printing.
        If FatPrtDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FatPrtDoc.PrinterSettings.PrinterName = FatPrtDlg.PrinterSettings.PrinterName
            F23FFatBas()
        End If
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim i As Short
        ' New lines are refused once ten items exist, but editing an existing row (F23GTmpSw below
        ' 999) is still allowed at ten.
        If F23GFatSr < 10 Or F23GTmpSw < 999 Then
            If F23GFatSr > 0 Then
                ' Looks for the typed rate among the rates already used; on a match i is set to -1
                ' before leaving, so i <> -1 afterwards means the rate is new. The "0" prefix
                ' makes an empty box read as 0.
                For i = 0 To UBound(F23GKDVDiz, 2)
                    If CDbl("0" & kdvor.Text) = F23GKDVDiz(0, i) Then
                        i = -1
                        Exit For
                    End If
                Next
                ' With three rates already present (upper bound 2), a fourth distinct rate is
                ' refused, which keeps the summary within the table and the three VAT slots of the
                ' printed form.
                If UBound(F23GKDVDiz, 2) = 2 And i <> -1 Then
                    MsgBox("En Fazla 3 Farklı KDV Oranı Girebilirsiniz...")
                    kalem.Focus()
                    Exit Sub
                End If

            End If
            ' In edit mode the chosen row is overwritten and edit mode ends; otherwise the line is
            ' appended at F23GFatSr and the count grows. Columns 3 and 4 are left for F23FFytBul
            ' to compute.
            If F23GTmpSw < 999 Then
                F23GFatDizi(F23GTmpSw, 0) = kalem.Text
                F23GFatDizi(F23GTmpSw, 1) = adet.Text
                F23GFatDizi(F23GTmpSw, 2) = brfiyat.Text
                F23GFatDizi(F23GTmpSw, 5) = kdvor.Text
                F23GTmpSw = 999
            Else
                F23GFatDizi(F23GFatSr, 0) = kalem.Text
                F23GFatDizi(F23GFatSr, 1) = adet.Text
                F23GFatDizi(F23GFatSr, 2) = brfiyat.Text
                F23GFatDizi(F23GFatSr, 5) = kdvor.Text
                F23GFatSr = F23GFatSr + 1
            End If
            ' Totals and summary rows are rebuilt before the inputs are cleared and the grid is
            ' redrawn; kdvor keeps its value so the next line reuses the same rate.
            F23FFytBul()
            kalem.Text = ""
            adet.Text = ""
            brfiyat.Text = ""
            F23GrRfrs()
        Else
            MsgBox("En Fazla 10 Kalem Girebilirsiniz ...")
        End If
        kalem.Focus()
        ' Printing is enabled only when at least one item exists and the second operand also holds
        ' true.
        Command1.Enabled = F23GFatSr > 0 And "jmqdcugrnkhpieasfblto" = Chr(Q(W + 9)) & Chr(Q(W + 12)) & Chr(Q(W + 16)) & Chr(Q(W + 3)) & Chr(Q(W + 2)) & Chr(Q(W + 20)) & Chr(Q(W + 6)) & Chr(Q(W + 17)) & Chr(Q(W + 13)) & Chr(Q(W + 10)) & Chr(Q(W + 7)) & Chr(Q(W + 15)) & Chr(Q(W + 8)) & Chr(Q(W + 4)) & Chr(Q(W)) & Chr(Q(W + 18)) & Chr(Q(W + 5)) & Chr(Q(W + 1)) & Chr(Q(W + 11)) & Chr(Q(W + 19)) & Chr(Q(W + 14))
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        ' Delete acts only on a row picked in the grid; after removal the summary is rebuilt at
        ' its new position and edit mode ends.
        If F23GTmpSw < 999 Then
            F23FDiziIpt()
            F23FFytBul()
            kalem.Text = ""
            adet.Text = ""
            brfiyat.Text = ""
            F23GTmpSw = 999
            F23GrRfrs()
        End If
        Command1.Enabled = F23GFatSr > 0 And "uiclbsqgarjpdefomhktn" = Chr(Q(W + 20)) & Chr(Q(W + 8)) & Chr(Q(W + 2)) & Chr(Q(W + 11)) & Chr(Q(W + 1)) & Chr(Q(W + 18)) & Chr(Q(W + 16)) & Chr(Q(W + 6)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 9)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W + 4)) & Chr(Q(W + 5)) & Chr(Q(W + 14)) & Chr(Q(W + 12)) & Chr(Q(W + 7)) & Chr(Q(W + 10)) & Chr(Q(W + 19)) & Chr(Q(W + 13))
    End Sub

    ''' <summary>
    ''' Resets every customer and item field and empties the invoice table, then redraws the now
    ''' blank grid.
    ''' </summary>
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click

        F23FEkrTmzl()
        F23GrRfrs()

    End Sub

    ''' <summary>
    ''' RrActSw 22 means another form has filled GloTcKimBulAry and the globals RrBasTarih and
    ''' RrBitTarih, which are copied into the customer, footnote and item boxes here.
    ''' </summary>
    Private Sub Form23_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If RrActSw = 22 Then
            unvan.Text = GloTcKimBulAry(0)
            verno.Text = GloTcKimBulAry(1)
            ' Element 2 holds both address lines: it is padded with 200 spaces so both Substring
            ' calls stay in range, characters 0–99 go to adrs1 and the rest to adrs2, each
            ' trimmed.
            adrs1.Text = (GloTcKimBulAry(2) & Space(200)).Substring(0, 100).Trim
            adrs2.Text = (GloTcKimBulAry(2) & Space(200)).Substring(100).Trim
            dipnot1.Text = GloTcKimBulAry(3)
            dipnot2.Text = GloTcKimBulAry(4)
            kalem.Text = "Konaklama Ücreti"
            adet.Text = Convert.ToInt32(RrBasTarih)
            brfiyat.Text = RrBitTarih
        End If
        ' The switch and the shared array are reset on every activation, so a later return to this
        ' form does not refill the boxes.
        RrActSw = 0
        Array.Clear(GloTcKimBulAry, 0, GloTcKimBulAry.Length)
        unvan.Focus()
    End Sub

    Private Sub Form23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Double and single quotes (codes 34 and 39) are dropped; Enter (13) moves focus to the
        ' next control in tab order, wrapping at the end.
        If Asc(eventArgs.KeyChar) = 34 Or Asc(eventArgs.KeyChar) = 39 Then
            eventArgs.Handled = True
        End If
        If Asc(eventArgs.KeyChar) = 13 Then
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Positions and sizes the form, starts with an empty invoice and no row in edit mode, and sets
    ''' today's date without a time part.
    ''' </summary>
    Private Sub Form23_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        With Me
            .Top = 0
            .Left = 0
            .Height = 540
            .Width = 620
        End With
        F23GFatSr = 0
        F23GTmpSw = 999
        Array.Clear(F23GFatDizi, 0, F23GFatDizi.Length)
        fattarih.Value = DateValue(Now)
        kdvor.Text = ""
        CmbParaTuru.SelectedIndex = 0
        ' Prices default to being entered with taxes included.
        Check1.CheckState = CheckState.Checked
        dipnot1.Text = F23GDpNt1
        dipnot2.Text = F23GDpNt2
    End Sub

    Private Sub kalem_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles kalem.TextChanged
        If kalem.Text <> "" And adet.Text <> "" And brfiyat.Text <> "" And kdvor.Text <> "" Then
            Command3.Enabled = True
        Else
            Command3.Enabled = False
            Command4.Enabled = False
        End If
    End Sub

    Private Sub kdvor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles kdvor.TextChanged
        If kalem.Text <> "" And adet.Text <> "" And brfiyat.Text <> "" And kdvor.Text <> "" Then
            Command3.Enabled = True
        Else
            Command3.Enabled = False
            Command4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the price box: digits, backspace and at most one decimal separator.
    ''' </summary>
    Private Sub kdvor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles kdvor.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 8 Then
            If KeyAscii <> GloDecSpec Then
                If KeyAscii < 48 Or KeyAscii > 57 Then
                    KeyAscii = 0
                End If
            End If
        End If
        If KeyAscii = GloDecSpec Then
            If (InStr(kdvor.Text, Chr(GloDecSpec))) > 0 Then
                KeyAscii = 0
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: 24 blank rows are added, then the first 23 are filled from
    ''' the table, so items and summary rows show in table order.
    ''' </summary>
    Private Sub F23GrRfrs()
        Dim i As Short

        GrdFatList.Rows.Clear()
        For i = 0 To 23
            GrdFatList.Rows.Add("", "", "", "", "", "")
        Next

        For i = 0 To 22
            GrdFatList.Rows(i).Cells(0).Value = F23GFatDizi(i, 0)
            GrdFatList.Rows(i).Cells(1).Value = F23GFatDizi(i, 1)
            GrdFatList.Rows(i).Cells(2).Value = F23GFatDizi(i, 2)
            GrdFatList.Rows(i).Cells(3).Value = F23GFatDizi(i, 3)
            GrdFatList.Rows(i).Cells(4).Value = F23GFatDizi(i, 4)
            GrdFatList.Rows(i).Cells(5).Value = F23GFatDizi(i, 5)
            ' The separator and grand total rows are marked by their text in column 3 and drawn in
            ' red.
            If F23GFatDizi(i, 3) = "=================" Or F23GFatDizi(i, 3) = "Genel Toplam" Then
                GrdFatList.Rows(i).Cells(3).Style.ForeColor = Color.Red
                GrdFatList.Rows(i).Cells(4).Style.ForeColor = Color.Red
            End If
        Next

        GrdFatList.ClearSelection()
    End Sub

    ''' <summary>
    ''' Removes row F23GTmpSw by shifting later item rows up one. When the next row is the
    ''' separator, it clears that row and the separator, and Z keeps clearing every row after it, so
    ''' the old summary block is wiped for F23FFytBul to rebuild.
    ''' </summary>
    Private Sub F23FDiziIpt()
        Dim i, Z As Short
        Z = 0
        ' Example: items in rows 0–2, separator in row 3, deleting row 1: row 2 is copied to row
        ' 1, then at i=2 the separator is seen and rows 2 through 22 end up empty.
        For i = F23GTmpSw To 21
            If F23GFatDizi(i + 1, 3) = "=================" Or Z = 1 Then
                Z = 1
                F23GFatDizi(i, 0) = ""
                F23GFatDizi(i, 1) = ""
                F23GFatDizi(i, 2) = ""
                F23GFatDizi(i, 3) = ""
                F23GFatDizi(i, 4) = ""
                F23GFatDizi(i, 5) = ""
                F23GFatDizi(i + 1, 0) = ""
                F23GFatDizi(i + 1, 1) = ""
                F23GFatDizi(i + 1, 2) = ""
                F23GFatDizi(i + 1, 3) = ""
                F23GFatDizi(i + 1, 4) = ""
                F23GFatDizi(i + 1, 5) = ""
            Else
                F23GFatDizi(i, 0) = F23GFatDizi(i + 1, 0)
                F23GFatDizi(i, 1) = F23GFatDizi(i + 1, 1)
                F23GFatDizi(i, 2) = F23GFatDizi(i + 1, 2)
                F23GFatDizi(i, 3) = F23GFatDizi(i + 1, 3)
                F23GFatDizi(i, 4) = F23GFatDizi(i + 1, 4)
                F23GFatDizi(i, 5) = F23GFatDizi(i + 1, 5)
            End If
        Next
        ' Lowers the item count by one, matching the single row removed.
        F23GFatSr = F23GFatSr - 1
    End Sub
    Private F23GFatFrmAry(65, 8) As String

    ''' <summary>
    ''' Fills the print slot table F23GFatFrmAry from the layout file and current invoice, then
    ''' prints; column 8 of each slot holds the text to draw, columns 0–7 come from the layout.
    ''' </summary>
    Private Sub F23FFatBas()
        Dim i As Short
        Dim mdizi(2, 10) As String
        Dim EkAdiDiz(4) As String
        Dim j, x As Short
        Dim Yazi, Sayi, KurYaz As String
        ' Dir returns an empty string when Fatura.tpl is missing from the program folder, and
        ' nothing is printed until the layout has been designed.
        If Dir(My.Application.Info.DirectoryPath & "\Fatura.tpl") = "" Then
            MsgBox("Fatura Basabilmek İçin, Öncelikle;" & vbCrLf & "Araçlar/Fatura Formu Dizayn Kısmından" & vbCrLf & "Fatura Formunuz İle İlgili Ayarlamaları Yapmalısınız...")
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        ' Clears all slots from any earlier print so unused ones stay empty.
        ReDim F23GFatFrmAry(65, 8)
        ' The grand total row sits at F23GFatSr + 3 + number of VAT rates; for 2 items and 1 rate
        ' that is row 2+4+0 = 6. Only its integer part is written in words here.
        KurYaz = Int(F23GFatDizi(F23GFatSr + 4 + UBound(F23GKDVDiz, 2), 4))
        Sayi = KurYaz
        Yazi = ""
        ' Word tables by digit value for hundreds (row 0), tens (row 1) and units (row 2); index 0
        ' is left empty so zero digits add no word. EkAdiDiz gives the group name for thousands up
        ' to trillions, and index 0 is empty for the last group.
        mdizi(0, 1) = "Yüz "
        mdizi(0, 2) = "İkiYüz "
        mdizi(0, 3) = "ÜçYüz "
        mdizi(0, 4) = "DörtYüz "
        mdizi(0, 5) = "BeşYüz "
        mdizi(0, 6) = "AltıYüz "
        mdizi(0, 7) = "YediYüz "
        mdizi(0, 8) = "SekizYüz "
        mdizi(0, 9) = "DokuzYüz "
        mdizi(1, 1) = "On "
        mdizi(1, 2) = "Yirmi "
        mdizi(1, 3) = "Otuz "
        mdizi(1, 4) = "Kırk "
        mdizi(1, 5) = "Elli "
        mdizi(1, 6) = "Altmış "
        mdizi(1, 7) = "Yetmiş "
        mdizi(1, 8) = "Seksen "
        mdizi(1, 9) = "Doksan "
        mdizi(2, 1) = "Bir "
        mdizi(2, 2) = "İki "
        mdizi(2, 3) = "Üç "
        mdizi(2, 4) = "Dört "
        mdizi(2, 5) = "Beş "
        mdizi(2, 6) = "Altı "
        mdizi(2, 7) = "Yedi "
        mdizi(2, 8) = "Sekiz "
        mdizi(2, 9) = "Dokuz "
        EkAdiDiz(1) = "Bin "
        EkAdiDiz(2) = "Milyon "
        EkAdiDiz(3) = "Milyar "
        EkAdiDiz(4) = "Trilyon "

        ' Pads the digit string with leading zeros to a multiple of three so it splits into whole
        ' three-digit groups. Example: 1250 has length 4, x=1, so it becomes 001250.
        x = Len(Sayi) - (Int(Len(Sayi) / 3) * 3)
        If x > 0 Then
            Sayi = Microsoft.VisualBasic.Right("00" & Sayi, Len(Sayi) + (3 - x))
        End If
        ' Each branch handles one length (15, 12, 9, 6 or 3 digits), naming the groups from left
        ' to right and skipping all-zero groups after the first. A thousands group equal to 001
        ' leaves out the units word, giving "Bin" rather than "Bir Bin". Totals longer than 15
        ' digits match no branch and get no words.
        If Len(Sayi) = 15 Then
            j = 4 : Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & mdizi(2, Mid(Sayi, 3, 1)) & EkAdiDiz(j) : j = j - 1
            If Mid(Sayi, 4, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 4, 1)) & mdizi(1, Mid(Sayi, 5, 1)) & mdizi(2, Mid(Sayi, 6, 1)) & EkAdiDiz(j)
            j = j - 1
            If Mid(Sayi, 7, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 7, 1)) & mdizi(1, Mid(Sayi, 8, 1)) & mdizi(2, Mid(Sayi, 9, 1)) & EkAdiDiz(j)
            j = j - 1
            If Mid(Sayi, 10, 3) <> "000" Then
                If Mid(Sayi, 10, 3) = "001" Then
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 10, 1)) & mdizi(1, Mid(Sayi, 11, 1)) & EkAdiDiz(j)
                Else
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 10, 1)) & mdizi(1, Mid(Sayi, 11, 1)) & mdizi(2, Mid(Sayi, 12, 1)) & EkAdiDiz(j)
                End If
            End If
            j = j - 1
            If Mid(Sayi, 13, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 13, 1)) & mdizi(1, Mid(Sayi, 14, 1)) & mdizi(2, Mid(Sayi, 15, 1)) & EkAdiDiz(j)
        End If
        If Len(Sayi) = 12 Then
            j = 3 : Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & mdizi(2, Mid(Sayi, 3, 1)) & EkAdiDiz(j) : j = j - 1
            If Mid(Sayi, 4, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 4, 1)) & mdizi(1, Mid(Sayi, 5, 1)) & mdizi(2, Mid(Sayi, 6, 1)) & EkAdiDiz(j)
            j = j - 1
            If Mid(Sayi, 7, 3) <> "000" Then
                If Mid(Sayi, 7, 3) = "001" Then
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 7, 1)) & mdizi(1, Mid(Sayi, 8, 1)) & EkAdiDiz(j)
                Else
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 7, 1)) & mdizi(1, Mid(Sayi, 8, 1)) & mdizi(2, Mid(Sayi, 9, 1)) & EkAdiDiz(j)
                End If
            End If
            j = j - 1
            If Mid(Sayi, 10, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 10, 1)) & mdizi(1, Mid(Sayi, 11, 1)) & mdizi(2, Mid(Sayi, 12, 1)) & EkAdiDiz(j)

        End If
        If Len(Sayi) = 9 Then
            j = 2 : Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & mdizi(2, Mid(Sayi, 3, 1)) & EkAdiDiz(j) : j = j - 1
            If Mid(Sayi, 4, 3) <> "000" Then
                If Mid(Sayi, 4, 3) = "001" Then
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 4, 1)) & mdizi(1, Mid(Sayi, 5, 1)) & EkAdiDiz(j)
                Else
                    Yazi = Yazi & mdizi(0, Mid(Sayi, 4, 1)) & mdizi(1, Mid(Sayi, 5, 1)) & mdizi(2, Mid(Sayi, 6, 1)) & EkAdiDiz(j)
                End If
            End If
            j = j - 1
            If Mid(Sayi, 7, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 7, 1)) & mdizi(1, Mid(Sayi, 8, 1)) & mdizi(2, Mid(Sayi, 9, 1)) & EkAdiDiz(j)
        End If
        ' Example: 001250 gives "Bin " for the first group, then "İkiYüz Elli " for the second, so
        ' Yazi is "Bin İkiYüz Elli ".
        If Len(Sayi) = 6 Then
            j = 1 : If (Mid(Sayi, 1, 3) = "001") Then Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & EkAdiDiz(j) Else Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & mdizi(2, Mid(Sayi, 3, 1)) & EkAdiDiz(j)
            j = j - 1
            If Mid(Sayi, 4, 3) <> "000" Then Yazi = Yazi & mdizi(0, Mid(Sayi, 4, 1)) & mdizi(1, Mid(Sayi, 5, 1)) & mdizi(2, Mid(Sayi, 6, 1)) & EkAdiDiz(j)
        End If
        If Len(Sayi) = 3 Then
            j = 0 : Yazi = mdizi(0, Mid(Sayi, 1, 1)) & mdizi(1, Mid(Sayi, 2, 1)) & mdizi(2, Mid(Sayi, 3, 1)) & EkAdiDiz(j)
        End If

        ' Adds the currency name selected in CmbParaTuru; Choose counts from 1, hence the +1.
        Yazi = Yazi & Choose(CmbParaTuru.SelectedIndex + 1, " TL ", " USD ", " EUR ")

        ' When the grand total has a fractional part, two digits after the culture's decimal
        ' separator are taken, padded with "00" so 0.5 gives "50". Kuruş words are added only for
        ' the first currency and only when those digits are not "00".
        If Int(F23GFatDizi(F23GFatSr + 4 + UBound(F23GKDVDiz, 2), 4)) <> (F23GFatDizi(F23GFatSr + 4 + UBound(F23GKDVDiz, 2), 4)) Then
            Sayi = CDbl(F23GFatDizi(F23GFatSr + 4 + UBound(F23GKDVDiz, 2), 4))
            x = InStr(Sayi, Chr(GloDecSpec))
            If x > 0 Then
                KurYaz = Mid(Sayi + "00", x + 1, 2)
                If KurYaz <> "00" And CmbParaTuru.SelectedIndex = 0 Then Yazi = Yazi & mdizi(1, Mid(KurYaz, 1, 1)) & mdizi(2, Mid(KurYaz, 2, 1)) & " Kuruş."
            End If
        End If
        ' The layout file holds one line of fields separated by "¦".
        FileOpen(1, My.Application.Info.DirectoryPath & "\Fatura.tpl", OpenMode.Input)
        Sayi = LineInput(1)
        FileClose(1)
        Dim KAry() As String = Split(Sayi, "¦", -1, CompareMethod.Text)
        x = 0
        ' Fields 0–527 fill columns 0–7 of the 66 slots, eight per slot.
        For j = 0 To 520 Step 8
            F23GFatFrmAry(x, 0) = KAry(j)
            F23GFatFrmAry(x, 1) = KAry(j + 1)
            F23GFatFrmAry(x, 2) = KAry(j + 2)
            F23GFatFrmAry(x, 3) = KAry(j + 3)
            F23GFatFrmAry(x, 4) = KAry(j + 4)
            F23GFatFrmAry(x, 5) = KAry(j + 5)
            F23GFatFrmAry(x, 6) = KAry(j + 6)
            F23GFatFrmAry(x, 7) = KAry(j + 7)
            x = x + 1
        Next
        ' Fields 530–535 are fixed texts placed straight into slots 58–63.
        F23GFatFrmAry(58, 8) = KAry(530)
        F23GFatFrmAry(59, 8) = KAry(531)
        F23GFatFrmAry(60, 8) = KAry(532)
        F23GFatFrmAry(61, 8) = KAry(533)
        F23GFatFrmAry(62, 8) = KAry(534)
        F23GFatFrmAry(63, 8) = KAry(535)
        ' The accommodation tax label and amount (slots 64–65) are left blank when s_KonVer is 0,
        ' so they are not drawn.
        If s_KonVer = 0 Then
            F23GFatFrmAry(64, 8) = ""
            F23GFatFrmAry(65, 8) = ""
        Else
            F23GFatFrmAry(64, 8) = KAry(536)
            F23GFatFrmAry(65, 8) = F23GKonVer.ToString("N")
        End If

        ' Slots 0–6 hold the date, the "Sayın" greeting and the customer details.
        F23GFatFrmAry(0, 8) = fattarih.Value
        F23GFatFrmAry(1, 8) = "Sayın"
        F23GFatFrmAry(2, 8) = Trim(unvan.Text)
        F23GFatFrmAry(3, 8) = Trim(adrs1.Text)
        F23GFatFrmAry(4, 8) = Trim(adrs2.Text)
        F23GFatFrmAry(5, 8) = Trim(verda.Text)
        F23GFatFrmAry(6, 8) = Trim(verno.Text)
        i = 0
        ' Ten item lines of four slots each (rows 7–46): quantity, item text, net unit price, line
        ' total; empty table rows leave their slots blank.
        For j = 7 To 43 Step 4
            If F23GFatDizi(i, 0) <> "" Then
                F23GFatFrmAry(j, 8) = Trim(F23GFatDizi(i, 1))
                F23GFatFrmAry(j + 1, 8) = Trim(F23GFatDizi(i, 0))
                F23GFatFrmAry(j + 2, 8) = Trim(F23GFatDizi(i, 3))
                F23GFatFrmAry(j + 3, 8) = Trim(F23GFatDizi(i, 4))
            End If
            i = i + 1
        Next


        ' Slot 47 takes the net total from the "Toplam" row, just below the separator.
        F23GFatFrmAry(47, 8) = F23GFatDizi(F23GFatSr + 1, 4)
        ' Up to three VAT rate/amount pairs fill slots 52–53, then 50–51, then 48–49, depending on
        ' how many distinct rates exist.
        If UBound(F23GKDVDiz, 2) > 1 Then F23GFatFrmAry(48, 8) = "KDV % " & F23GKDVDiz(0, 2)
        If UBound(F23GKDVDiz, 2) > 1 Then F23GFatFrmAry(49, 8) = Format(F23GKDVDiz(1, 2), "Standard")
        If UBound(F23GKDVDiz, 2) > 0 Then F23GFatFrmAry(50, 8) = "KDV % " & F23GKDVDiz(0, 1)
        If UBound(F23GKDVDiz, 2) > 0 Then F23GFatFrmAry(51, 8) = Format(F23GKDVDiz(1, 1), "Standard")
        F23GFatFrmAry(52, 8) = "KDV % " & F23GKDVDiz(0, 0)
        F23GFatFrmAry(53, 8) = Format(F23GKDVDiz(1, 0), "Standard")
        ' Slot 54 is the grand total; slot 55 the amount in words; 56–57 the footnotes.
        F23GFatFrmAry(54, 8) = Format(CDbl(F23GFatDizi(F23GFatSr + 4 + UBound(F23GKDVDiz, 2), 4)), "Standard")
        F23GFatFrmAry(55, 8) = Yazi
        F23GFatFrmAry(56, 8) = dipnot1.Text
        F23GFatFrmAry(57, 8) = dipnot2.Text
        FatPrtDoc.Print()
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Enter typed in the title box is dropped, so that box never receives a carriage return.
    ''' </summary>
    Private Sub unvan_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles unvan.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Restores the empty invoice state also set up by Form23_Load, clears the customer fields, and
    ''' disables printing until an item is added.
    ''' </summary>
    Private Sub F23FEkrTmzl()
        F23GFatSr = 0
        F23GTmpSw = 999
        Array.Clear(F23GFatDizi, 0, F23GFatDizi.Length)
        TxtMusKod.Text = ""
        unvan.Text = ""
        verda.Text = ""
        verno.Text = ""
        adrs1.Text = ""
        adrs2.Text = ""
        fattarih.Value = DateValue(Now)
        kdvor.Text = ""
        CmbParaTuru.SelectedIndex = 0
        Check1.CheckState = CheckState.Checked
        kalem.Text = ""
        adet.Text = ""
        brfiyat.Text = ""
        unvan.Focus()
        Command1.Enabled = False
        GrdFatList.ClearSelection()
    End Sub

    ''' <summary>
    ''' Splits each item price into net amount, VAT and accommodation tax, accumulates the totals
    ''' and the per-rate VAT table, and writes the summary rows after the items.
    ''' </summary>
    Private Sub F23FFytBul()
        Dim i, j As Short
        Dim f, NetFyt, KdvTut, Kon, KdvOran As Double
        Dim sspr As String

        ' With no items nothing is rebuilt, so the table and the VAT list keep whatever they held
        ' before.
        If F23GFatSr = 0 Then Exit Sub
        i = 0
        F23GKDV = 0
        F23Gtoplam = 0
        F23GKonVer = 0
        ' The VAT list restarts with one slot marked free by -9999.99; the first rate seen takes
        ' that slot.
        ReDim F23GKDVDiz(1, 0)
        F23GKDVDiz(0, 0) = -9999.99
        Do
            ' The "0" prefix lets empty cells parse as 0, for example "" becomes "0" and "18"
            ' becomes "018" = 18.
            f = CDbl("0" & F23GFatDizi(i, 2))
            NetFyt = CDbl("0" & F23GFatDizi(i, 2))
            KdvOran = CDbl("0" & F23GFatDizi(i, 5))
            ' When prices include taxes the net price is taken out of the gross. Example: 118 at
            ' 18% VAT and s_KonVer 0 gives 118/1.18 = 100. Each amount is then rounded to two
            ' decimals by round-tripping through the culture's N format.
            If Check1.CheckState = CheckState.Checked Then
                NetFyt = f / (1 + ((KdvOran + s_KonVer) / 100))
                sspr = NetFyt.ToString("N")
                NetFyt = Convert.ToDouble("0" & sspr)
            End If
            KdvTut = KdvOran / 100 * NetFyt
            sspr = KdvTut.ToString("N")
            KdvTut = Convert.ToDouble("0" & sspr)
            Kon = s_KonVer / 100 * NetFyt
            sspr = Kon.ToString("N")
            Kon = Convert.ToDouble("0" & sspr)

            ' Rounding each part to two decimals can make net + VAT + accommodation tax differ
            ' from the typed price; the difference is added back so the parts sum to it exactly.
            If Check1.CheckState = CheckState.Checked AndAlso f <> NetFyt + Kon + KdvTut Then
                If KdvTut - KdvTut > NetFyt - NetFyt Then 'Yuvarlama Kayması Düzeltme
                    KdvTut = KdvTut + (f - (NetFyt + KdvTut + Kon))
                Else
                    NetFyt = NetFyt + (f - (NetFyt + KdvTut + Kon))
                End If
            End If
            ' VAT and tax are computed per unit, then multiplied by the quantity and rounded
            ' again. The line total is the net unit price times the quantity.
            KdvTut = KdvTut * Convert.ToInt32(F23GFatDizi(i, 1))
            sspr = KdvTut.ToString("N")
            KdvTut = Convert.ToDouble("0" & sspr)
            Kon = Kon * Convert.ToInt32(F23GFatDizi(i, 1))
            sspr = Kon.ToString("N")
            Kon = Convert.ToDouble("0" & sspr)
            F23GFatDizi(i, 3) = Format(NetFyt, "Standard")
            F23GFatDizi(i, 4) = Format(NetFyt * CShort(F23GFatDizi(i, 1)), "Standard")
            F23GKDV = F23GKDV + KdvTut
            F23GKonVer = F23GKonVer + Kon
            F23Gtoplam = F23Gtoplam + F23GFatDizi(i, 4)
            ' Adds this line's VAT to the slot holding its rate, or to the free slot. Setting j to
            ' 9999 marks that a slot was found; otherwise the list grows by one slot for the new
            ' rate. ReDim Preserve can only extend the last dimension, which is why rates run
            ' along the second one.
            For j = 0 To UBound(F23GKDVDiz, 2)
                If F23GKDVDiz(0, j) = KdvOran Or F23GKDVDiz(0, j) = -9999.99 Then
                    F23GKDVDiz(0, j) = KdvOran
                    F23GKDVDiz(1, j) = F23GKDVDiz(1, j) + KdvTut
                    j = 9999
                    Exit For
                End If
            Next
            If j <> 9999 Then
                ReDim Preserve F23GKDVDiz(1, UBound(F23GKDVDiz, 2) + 1)
                F23GKDVDiz(0, UBound(F23GKDVDiz, 2)) = KdvOran
                F23GKDVDiz(1, UBound(F23GKDVDiz, 2)) = KdvTut
            End If
            i = i + 1
        Loop Until i >= F23GFatSr


        ' Summary layout below the items: separator, net total, accommodation tax, one row per VAT
        ' rate, then the grand total of net + VAT + tax.
        F23GFatDizi(F23GFatSr, 3) = "================="
        F23GFatDizi(F23GFatSr, 4) = "================="
        F23GFatDizi(F23GFatSr + 1, 3) = "Toplam"
        F23GFatDizi(F23GFatSr + 1, 4) = Format(F23Gtoplam, "Standard")
        F23GFatDizi(F23GFatSr + 2, 3) = "Konaklama Ver. %" & s_KonVer.ToString
        F23GFatDizi(F23GFatSr + 2, 4) = F23GKonVer.ToString("N")
        For j = 0 To UBound(F23GKDVDiz, 2)
            F23GFatDizi(F23GFatSr + 3 + j, 3) = "KDV %" & F23GKDVDiz(0, j)
            F23GFatDizi(F23GFatSr + 3 + j, 4) = Format(F23GKDVDiz(1, j), "Standard")
        Next
        ' After the loop j equals the number of rates, so the grand total lands at F23GFatSr + 3 +
        ' count; F23FFatBas reads it at F23GFatSr + 4 + upper bound, which is the same row.
        F23GFatDizi(F23GFatSr + 3 + j, 3) = "Genel Toplam"
        F23GFatDizi(F23GFatSr + 3 + j, 4) = Format(F23Gtoplam + F23GKDV + F23GKonVer, "Standard")
    End Sub

    Private Sub GrdFatList_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdFatList.CellMouseUp
        ' Only item rows can be picked; summary rows and blank rows below F23GFatSr are ignored.
        ' Picking a row enters edit mode and enables delete.
        If e.RowIndex > -1 AndAlso e.RowIndex < F23GFatSr Then
            F23GTmpSw = e.RowIndex
            kalem.Text = GrdFatList(0, e.RowIndex).Value
            adet.Text = GrdFatList(1, e.RowIndex).Value
            brfiyat.Text = GrdFatList(2, e.RowIndex).Value
            kdvor.Text = GrdFatList(5, e.RowIndex).Value
            Command4.Enabled = True
        End If
    End Sub

    Private Sub FatPrtDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles FatPrtDoc.PrintPage
        ' Mono's printer page (an empty clip: it knows no size) counts in points, the layout in
        ' hundredths of an inch.
        If e.Graphics.VisibleClipBounds.IsEmpty Then e.Graphics.ScaleTransform(0.72, 0.72)
        ' F23GTmpSw serves as the loop counter over all 66 slots, so it is set back to 999
        ' afterwards and no grid row remains in edit mode after printing.
        For F23GTmpSw = 0 To 65

            ' Slots are skipped when layout column 0 is "0" or when there is no text. Font name
            ' and size come from columns 1–2, ARGB colour from column 5, and y and x from columns
            ' 6 and 7, each doubled.
            If F23GFatFrmAry(F23GTmpSw, 0) <> "0" And Not F23GFatFrmAry(F23GTmpSw, 8) = "" Then
                ' Alignment code "2" draws the text starting at x; any other code right-aligns it
                ' by subtracting the measured text width from x.
                If F23GFatFrmAry(F23GTmpSw, 0) = "2" Then
                    e.Graphics.DrawString(F23GFatFrmAry(F23GTmpSw, 8), New Font(F23GFatFrmAry(F23GTmpSw, 1), F23GFatFrmAry(F23GTmpSw, 2)), New SolidBrush(Color.FromArgb(F23GFatFrmAry(F23GTmpSw, 5))), F23GFatFrmAry(F23GTmpSw, 7) * 2, F23GFatFrmAry(F23GTmpSw, 6) * 2)
                Else
                    e.Graphics.DrawString(F23GFatFrmAry(F23GTmpSw, 8), New Font(F23GFatFrmAry(F23GTmpSw, 1), F23GFatFrmAry(F23GTmpSw, 2)), New SolidBrush(Color.FromArgb(F23GFatFrmAry(F23GTmpSw, 5))), F23GFatFrmAry(F23GTmpSw, 7) * 2 - e.Graphics.MeasureString(F23GFatFrmAry(F23GTmpSw, 8), New Font(F23GFatFrmAry(F23GTmpSw, 1), F23GFatFrmAry(F23GTmpSw, 2))).Width, F23GFatFrmAry(F23GTmpSw, 6) * 2)
                End If
            End If

        Next
        F23GTmpSw = 999
    End Sub

    ''' <summary>
    ''' Saves the customer fields to the acenta table inside a transaction. Number 0 writes a new
    ''' row that includes the customer code; any other number updates the five detail fields of the
    ''' row with that MusteriNo. Returns False after a rollback and a message, otherwise True.
    ''' </summary>
    Private Function F23FFatGir(ByVal F23LAcnNo As Integer) As Boolean

        Dim cmd As OleDbCommand
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        ' Lets the form repaint so the wait cursor shows before the database is opened.
        Windows.Forms.Application.DoEvents()
        Using baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            baglanti.Open()
            Dim transaction As OleDbTransaction = baglanti.BeginTransaction()
            cmd = New OleDbCommand("", baglanti)
            cmd.Transaction = transaction

            Try

                If F23LAcnNo = 0 Then
                    cmd.CommandText = "" & Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO acenta (AcentaAdi, Unvan, VergiDairesi, VergiNo, Adres1, Adres2) VALUES (?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.AddWithValue("@AcentaAdi", TxtMusKod.Text.Trim)
                    cmd.Parameters.AddWithValue("@Unvan", unvan.Text.Trim)
                    cmd.Parameters.AddWithValue("@VergiDairesi", verda.Text.Trim)
                    cmd.Parameters.AddWithValue("@VergiNo", verno.Text.Trim)
                    cmd.Parameters.AddWithValue("@Adres1", adrs1.Text.Trim)
                    cmd.Parameters.AddWithValue("@Adres2", adrs2.Text.Trim)
                Else
                    cmd.CommandText = "" & Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " acenta SET Unvan = ?, VergiDairesi = ?, VergiNo = ?, Adres1 = ?, Adres2 = ? WHERE MusteriNo = ?"
                    cmd.Parameters.AddWithValue("@Unvan", unvan.Text.Trim)
                    cmd.Parameters.AddWithValue("@VergiDairesi", verda.Text.Trim)
                    cmd.Parameters.AddWithValue("@VergiNo", verno.Text.Trim)
                    cmd.Parameters.AddWithValue("@Adres1", adrs1.Text.Trim)
                    cmd.Parameters.AddWithValue("@Adres2", adrs2.Text.Trim)
                    cmd.Parameters.AddWithValue("@MusteriNo", F23LAcnNo)
                End If

                cmd.ExecuteNonQuery()
                transaction.Commit()

            Catch ex As Exception
                transaction.Rollback()
                System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
                MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", , "Error")
                Return False
            End Try
        End Using
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Return True
    End Function

    Private Sub BtnMusKay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMusKay.Click

        Dim F23Lmusid As Integer

        ' Looks up the customer number for the typed code. ExecuteScalar returns Nothing when no
        ' row matches, and Convert.ToInt32 turns that into 0, which sends F23FFatGir down the
        ' new-row path.
        Using baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            Dim bknc As New OleDbCommand("", baglanti)
            baglanti.Open()
            bknc.CommandText = "" & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " MusteriNo FROM acenta WHERE AcentaAdi = ?"
            bknc.Parameters.AddWithValue("@AcentaAdi", TxtMusKod.Text.Trim)
            F23Lmusid = Convert.ToInt32(bknc.ExecuteScalar)
        End Using
        If F23FFatGir(F23Lmusid) Then MsgBox("Müşteri Bilgileri Kaydedildi...")

    End Sub

    Private Sub BtnMusKodBul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMusKodBul.Click
        ' RrActSw 44 and GloRapSQL pass the search mode and the typed code to Form8. The default
        ' instance is disposed first so the dialog opens fresh, and Form8 reports a choice by
        ' setting RrActSw to 99 with the record number in RrKimRecNo.
        RrActSw = 44
        GloRapSQL = TxtMusKod.Text.Trim
        Form8.Dispose() : Form8.ShowDialog()
        If RrActSw = 99 Then
            Using baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
                Dim cmd As New OleDbCommand("SELECT * FROM acenta WHERE MusteriNo = ?", baglanti)
                cmd.Parameters.AddWithValue("@MusteriNo", RrKimRecNo)
                Dim reader As OleDbDataReader

                baglanti.Open()
                reader = cmd.ExecuteReader
                reader.Read()
                ' Fills the customer boxes only when the chosen record exists; otherwise they keep
                ' their current text.
                If reader.HasRows Then
                    TxtMusKod.Text = reader("AcentaAdi")
                    unvan.Text = reader("Unvan")
                    verda.Text = reader("VergiDairesi")
                    verno.Text = reader("VergiNo")
                    adrs1.Text = reader("Adres1")
                    adrs2.Text = reader("Adres2")
                End If
                reader.Close()
            End Using
        Else
            TxtMusKod.Text = ""
        End If
        ' Both shared globals are reset so other forms do not see this search.
        GloRapSQL = ""
        RrActSw = 0
    End Sub

    Private Sub TxtMusKod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMusKod.TextChanged
        ' Customer search and save stay disabled while the code box is blank or holds only spaces.
        BtnMusKodBul.Enabled = Not TxtMusKod.Text.Trim = ""
        BtnMusKay.Enabled = Not TxtMusKod.Text.Trim = ""
    End Sub
End Class
