' Collects search criteria for guest records in a modal dialog and turns them into a SQL condition
' string for a report. The user fills text boxes, masked date boxes and combo boxes, and can pick
' stay dates from one shared month calendar. Command2 checks the dates, writes the condition into
' the shared GloRapSQL and sets RpAction to 1, while Command1 sets RpAction to 0. The calendar's
' target box comes from the switch field that an image handler sets just before showing it. Load
' sets the masks and combo indexes that the later s_DateLitr and SelectedIndex checks rely on.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form10
    Inherits System.Windows.Forms.Form
    '   Modal
    ' Rapor Kriterleri
    Dim F10GTrhBtnSw As Short

    ''' <summary>
    ''' Trims the value and doubles each single quote so it can sit inside a quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlStr(ByVal Deger As String) As String
        SqlStr = Replace(Trim(Deger), "'", "''")
    End Function

''' <summary>
''' Cancel path: RpAction 0 tells the caller to ignore GloRapSQL.
''' </summary>
Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        RpAction = 0
		Me.Close()

End Sub

''' <summary>
''' A date box whose text equals s_DateLitr is treated as empty and adds no filter.
''' </summary>
Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        'TARIHLERI KONTROL ET.
        If (k_GelTar.Text <> s_DateLitr) And (k_GitTar.Text <> s_DateLitr) Then
            ' Dates are compared as OLE Automation day numbers, so only whole-day order matters.
            If (DateValue(k_GelTar.Text).ToOADate > DateValue(k_GitTar.Text).ToOADate) Then
                MsgBox("Geliş Tarihi Ayrılış Tarihinden Büyük Olamaz ...")
                Exit Sub
            End If
        End If

        ' Reset before appending so criteria from an earlier run of the dialog do not carry over.
        GloRapSQL = ""

        ' Both dates given selects stays that cover the whole range. With arrival 100 and
        ' departure 105, a row with GelisTarihi 98 and AyrilisTarihi 106 matches, and one ending
        ' at 103 does not.
        If (k_GelTar.Text <> s_DateLitr) And (k_GitTar.Text <> s_DateLitr) Then
            GloRapSQL = " AND kimlik.GelisTarihi <= " & DateValue(k_GelTar.Text).ToOADate & " AND kimlik.AyrilisTarihi >= " & DateValue(k_GitTar.Text).ToOADate
        Else
            ' With only one date given, both bounds use that day, which selects guests present on
            ' it.
            If k_GelTar.Text <> s_DateLitr Then
                GloRapSQL = " AND kimlik.GelisTarihi <= " & DateValue(k_GelTar.Text).ToOADate & " AND kimlik.AyrilisTarihi >= " & DateValue(k_GelTar.Text).ToOADate
            ElseIf k_GitTar.Text <> s_DateLitr Then
                GloRapSQL = " AND kimlik.GelisTarihi <= " & DateValue(k_GitTar.Text).ToOADate & " AND kimlik.AyrilisTarihi >= " & DateValue(k_GitTar.Text).ToOADate
            End If
        End If

        ' Every fragment starts with " AND ", so the result is valid SQL only after an existing
        ' condition. Text fields match exactly after SqlStr.
        If Trim(k_Adi.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.MusAdi = '" & SqlStr(k_Adi.Text) & "'"
        If Trim(k_Soyadi.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.Soyadi = '" & SqlStr(k_Soyadi.Text) & "'"
        If Trim(k_OdaNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.OdaNo = '" & SqlStr(k_OdaNo.Text) & "'"
        If Trim(k_KimlikNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.TCKimlikNo = '" & SqlStr(k_KimlikNo.Text) & "'"
        If Trim(k_BabaAdi.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.BabaAdi = '" & SqlStr(k_BabaAdi.Text) & "'"
        If Trim(k_AnaAdi.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.AnaAdi = '" & SqlStr(k_AnaAdi.Text) & "'"
        If Trim(k_DogYer.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.DogumYeri = '" & SqlStr(k_DogYer.Text) & "'"
        ' Birth date is matched as an exact day number, with no quotes.
        If k_DogTar.Text <> s_DateLitr Then GloRapSQL = GloRapSQL & " AND kimlik.DogumTarihi = " & DateValue(k_DogTar.Text).ToOADate
        If Trim(k_KimSeriNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.KimlikSeriNo = '" & SqlStr(k_KimSeriNo.Text) & "'"
        ' Index 0 means no filter. The item text is padded and the last 5 characters are trimmed,
        ' so "Name  ABC" gives "ABC".
        If K_Uyrugu.SelectedIndex > 0 Then GloRapSQL = GloRapSQL & " AND kimlik.Uyrugu = '" & Trim(VB.Right(Space(5) & K_Uyrugu.Text, 5)) & "'"
        ' Same pattern with the last character only: an item ending in "2" filters on '2'.
        If k_KimTur.SelectedIndex > 0 Then GloRapSQL = GloRapSQL & " AND kimlik.KimlikBelgesiTuru = '" & Trim(VB.Right(Space(1) & k_KimTur.Text, 1)) & "'"

        ' Province and district use LIKE with wildcards on both sides, so partial names match. The
        ' neighbourhood uses an exact match.
        If Trim(k_NfsKayIl.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusaKayitliOldIl LIKE '%" & SqlStr(k_NfsKayIl.Text) & "%'"
        If Trim(k_NfsKayIlc.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusaKayitliOldIlce LIKE '%" & SqlStr(k_NfsKayIlc.Text) & "%'"
        If Trim(k_NfsKayMah.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusaKayitliOldMah = '" & SqlStr(k_NfsKayMah.Text) & "'"

        If Trim(k_CiltNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusCilt = '" & SqlStr(k_CiltNo.Text) & "'"
        If Trim(k_AileSiraNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusAileSira = '" & SqlStr(k_AileSiraNo.Text) & "'"
        If Trim(k_SiraNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.NufusSiraNo = '" & SqlStr(k_SiraNo.Text) & "'"
        If Trim(k_ArcPlkNo.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.PlakaNo = '" & SqlStr(k_ArcPlkNo.Text) & "'"
        If k_Cinsiyet.SelectedIndex > 0 Then GloRapSQL = GloRapSQL & " AND kimlik.Cinsiyet = '" & Trim(VB.Right(Space(1) & k_Cinsiyet.Text, 1)) & "'"
        If k_Medeni.SelectedIndex > 0 Then GloRapSQL = GloRapSQL & " AND kimlik.MedeniHali = '" & Trim(VB.Right(Space(1) & k_Medeni.Text, 1)) & "'"
        If Trim(k_Telefon.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.TelefonNo = '" & SqlStr(k_Telefon.Text) & "'"
        If Trim(k_Email.Text) <> "" Then GloRapSQL = GloRapSQL & " AND kimlik.EmailAdr = '" & SqlStr(k_Email.Text) & "'"

        ' Success path: the caller reads GloRapSQL only when RpAction is 1.
        RpAction = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on the form's empty area closes an open calendar.
    ''' </summary>
    Private Sub Form10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
        RcrMonthCal.Visible = False
    End Sub

    Private Sub Form10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' When the form sees an apostrophe key press, it changes the key to character 0 and marks
        ' it handled, so the key is dropped.
        If KeyAscii = 39 Then
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

	Private Sub Form10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		' W is the current second, 0 to 59, so the Q reads below reach index W + 20, up to 79.
		W = Second(VB.TimeOfDay)
		Array.Clear(Q, 0, Q.Length)
		TstKey(W, "")

		' Command2 is enabled only when these twelve Q entries, read in this order, spell the
		' fixed string. Otherwise only cancel is possible.
		Command2.Enabled = ("abucrdoelfig" = Chr(Q(W)) & Chr(Q(W + 1)) & Chr(Q(W + 20)) & Chr(Q(W + 2)) & Chr(Q(W + 17)) & Chr(Q(W + 3)) & Chr(Q(W + 14)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 5)) & Chr(Q(W + 8)) & Chr(Q(W + 6)))

		Me.Top = 133
		Me.Left = 199

        ' All three date boxes share s_DateMask, so an untouched box reads exactly s_DateLitr.
        k_GelTar.Mask = s_DateMask
        k_GitTar.Mask = s_DateMask
        k_DogTar.Mask = s_DateMask
        ' Mono resets the text format when the mask changes; the empty boxes must read as s_DateLitr.
        k_GelTar.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        k_GitTar.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        k_DogTar.TextMaskFormat = MaskFormat.IncludePromptAndLiterals

        RpAction = 0  'iptali gösterir.

        ' Index 0 is the no-filter entry that Command2 skips.
        K_Uyrugu.SelectedIndex = 0

		k_KimTur.SelectedIndex = 0
		k_Cinsiyet.SelectedIndex = 0
		k_Medeni.SelectedIndex = 0

	End Sub

    ''' <summary>
    ''' Opens the calendar for the departure box, or hides it if it is already visible. Switch 2
    ''' routes the picked date to k_GitTar.
    ''' </summary>
    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
        If RcrMonthCal.Visible = False Then
            F10GTrhBtnSw = 2
            ' The calendar starts on today and is then moved to the box's current date if that
            ' text is a valid date.
            RcrMonthCal.SetDate(VB.DateAndTime.DateValue(CStr(Now)))
            RcrMonthCal.Top = 0
            RcrMonthCal.Left = 106
            If IsDate(k_GitTar.Text) Then
                RcrMonthCal.SetDate(CDate(k_GitTar.Text))
            End If
            RcrMonthCal.BringToFront()
            RcrMonthCal.Visible = True
            RcrMonthCal.Focus()
        Else
            RcrMonthCal.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same as Image1, but switch 1 routes the picked date to k_GelTar, with the calendar placed
    ''' further right.
    ''' </summary>
    Private Sub Image2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image2.Click
        If RcrMonthCal.Visible = False Then
            F10GTrhBtnSw = 1
            RcrMonthCal.SetDate(VB.DateAndTime.DateValue(CStr(Now)))
            RcrMonthCal.Top = 0
            RcrMonthCal.Left = 187
            If IsDate(k_GelTar.Text) Then
                RcrMonthCal.SetDate(CDate(k_GelTar.Text))
            End If
            RcrMonthCal.BringToFront()
            RcrMonthCal.Visible = True
            RcrMonthCal.Focus()
        Else
            RcrMonthCal.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Puts the caret at the start of the mask so typing fills it from the first position.
    ''' </summary>
    Private Sub k_DogTar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_DogTar.GotFocus

        k_DogTar.SelectionStart = 0

    End Sub
    ''' <summary>
    ''' An empty box is accepted. A non-date, or a year before 1800, shows a message and returns
    ''' focus so the user must correct it.
    ''' </summary>
    Private Sub k_DogTar_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles k_DogTar.Leave
        If k_DogTar.Text <> s_DateLitr Then
            If Not IsDate(k_DogTar.Text) Then
                MsgBox("Doğum Tarihi Yanlış Girildi")
                k_DogTar.Focus()
            ElseIf Year(CDate(k_DogTar.Text)) < 1800 Then
                MsgBox("Doğum Tarihi Yanlış Girildi")
                k_DogTar.Focus()
            End If
        End If
    End Sub
    Private Sub k_GelTar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_GelTar.GotFocus

        k_GelTar.SelectionStart = 0

    End Sub

    Private Sub k_GelTar_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles k_GelTar.Leave
        If k_GelTar.Text <> s_DateLitr Then
            If Not IsDate(k_GelTar.Text) Then
                MsgBox("Geliş Tarihi Yanlış Girildi")
                k_GelTar.Focus()
            ElseIf Year(CDate(k_GelTar.Text)) < 1800 Then
                MsgBox("Geliş Tarihi Yanlış Girildi")
                k_GelTar.Focus()
            End If
        End If
    End Sub
    Private Sub k_GitTar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles k_GitTar.GotFocus

        k_GitTar.SelectionStart = 0

    End Sub
    Private Sub k_GitTar_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles k_GitTar.Leave
        If k_GitTar.Text <> s_DateLitr Then
            If Not IsDate(k_GitTar.Text) Then
                MsgBox("Ayrılış Tarihi Yanlış Girildi")
                k_GitTar.Focus()
            ElseIf Year(CDate(k_GitTar.Text)) < 1800 Then
                MsgBox("Ayrılış Tarihi Yanlış Girildi")
                k_GitTar.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switching tabs hides the calendar so it cannot stay over another tab's controls.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.SelectedIndexChanged

        Static LastTab As Short = SSTab1.SelectedIndex

        RcrMonthCal.Visible = False
        LastTab = SSTab1.SelectedIndex
    End Sub
    ''' <summary>
    ''' Writes the picked date into the box chosen by the switch. If neither image was clicked, the
    ''' switch is 0 and nothing is written.
    ''' </summary>
    Private Sub RcrMonthCal_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles RcrMonthCal.DateSelected
        If F10GTrhBtnSw = 1 Then k_GelTar.Text = RcrMonthCal.SelectionStart
        If F10GTrhBtnSw = 2 Then k_GitTar.Text = RcrMonthCal.SelectionStart
        RcrMonthCal.Visible = False
    End Sub
    ''' <summary>
    ''' Leaving the calendar closes it without changing either box.
    ''' </summary>
    Private Sub RcrMonthCal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RcrMonthCal.Leave
        RcrMonthCal.Visible = False
    End Sub
End Class
