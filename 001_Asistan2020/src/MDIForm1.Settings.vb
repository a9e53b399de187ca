' Prepares the main MDI window's shared settings and handles some menu and toolbar commands.
' sabit_oku checks that the short-date pattern pads day and month and separates them with a slash
' or dash. If it does not, it rewrites the system pattern and ends the program. Otherwise it loads
' the settings row and room count from the Access database into globals. It then derives a date
' mask and date literal from the current culture.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Microsoft.Reporting.WinForms
Imports System.Runtime.CompilerServices
Imports System.Data.Sql
Imports System.Management

Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuNotlar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuTelRehber As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuYerSaat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuFatBas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents FatFormDiz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWebXml As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuSubRr As System.Windows.Forms.ToolStripMenuItem

	''' <summary>
	''' Disposing first makes the default instance come back new, so the form opens without state
	''' left from an earlier use.
	''' </summary>
	Public Sub dbsislem_Click( ByVal eventSender As System.Object,  ByVal eventArgs As System.EventArgs) Handles dbsislem.Click, _Toolbar1_Button6.Click
		Form18.Dispose()
		Form18.Show()
	End Sub

    Private Sub sabit_oku()

        Dim s_var, a_var, dumdate, var As String
        Dim x As Short

        ' Connects to the Jet database file in the application folder; the Using block below
        ' closes it.
        Dim s_connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & (GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"))
        Dim s_command As System.Data.OleDb.OleDbCommand
        Dim s_reader As OleDbDataReader

        'start kontrollerine temel yonerge
        x = 0
        ' Probes the short-date pattern with fixed dates (date literals, so no culture parses
        ' them). 22 Nov 1998 gives 10 characters under dd/MM/yyyy or yyyy/MM/dd, so a shorter
        ' result means the day, month or year is not padded.
        s_var = #11/22/1998#.ToString("d")
        a_var = #9/6/2012#.ToString("d")
        If s_var.Length <> a_var.Length Then x += 1
        ' A pattern that writes month names has no digit 9 for September, so it also forces the
        ' correction.
        If a_var.IndexOf("9") = -1 Then x += 1
        If s_var.Length < 10 Then x += 1

        ' A digit at index 4 followed by a non-digit means the year is not first, as in
        ' 22.11.1998. Then index 2 must hold a slash or dash, so dots count as a mismatch. A
        ' year-first value such as 1998-11-22 needs its separator at index 4 instead.
        If IsNumeric(s_var.Substring(4, 1)) And Not IsNumeric(s_var.Substring(5, 1)) Then
            If (s_var.Substring(2, 1) <> "/" And s_var.Substring(2, 1) <> "-") Then x += 1
        Else
            If (s_var.Substring(4, 1) <> "/" And s_var.Substring(4, 1) <> "-") Then x += 1
        End If
        'end kontrollerine temel yonerge

        If x <> 0 Then  'tarih formatlari arasinda uyusmazlik varsa duzelt
            Cursor.Current = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            ' Changes the system default short-date pattern. Only if that succeeds is every
            ' top-level window told of the change, waiting up to 5000 ms each. The program then
            ' stops, because it was started under the old pattern.
            If SetLocaleInfo(&H800, &H1F, "dd/MM/yyyy") Then
                SendMessageTimeout(CType(&HFFFF, IntPtr), &H1A, IntPtr.Zero, IntPtr.Zero, &HA, 5000, IntPtr.Zero)
                Cursor.Current = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                MsgBox("Bölgesel Ayarlar Düzeltildi." & vbNewLine & "Lütfen Programı Yeniden Başlatınız...")
                End
            End If
        End If

        'parametreleri oku
        Using s_connection
            s_command = New System.Data.OleDb.OleDbCommand("SELECT * FROM sabitler", s_connection)
            s_connection.Open()
            s_reader = s_command.ExecuteReader
            ' Only the first row of sabitler is read.
            s_reader.Read()
            s_firmaadi = s_reader("firmaadi")
            s_TesKodu = s_reader("TesisKodu")
            s_MusKodu = s_reader("MusteriKodu")
            s_AkbsProgPass = s_reader("AkbsProgPass")
            s_OdaTmzPer = s_reader("OdaTmzPer")
            s_ByPasLog = s_reader("ByPassLogin")
            s_MusListSw = s_reader("MusListSw")
            s_DbImpSw = s_reader("DbImpSw")
            s_ChckFields = s_reader("CheckFields")
            s_AutoRpType = s_reader("AutoRapType")
            s_FotoGrupNoCount = s_reader("FotoGrupNoCount")
            s_FotoItemNoCount = s_reader("FotoItemNoCount")
            s_XmlGonSaat = s_reader("AkbsRunTime")
            s_KonFormText = s_reader("KonFormText")
            s_EgmAnBilSif = s_reader("EgmAnBilSif")
            s_reader.Close()

            s_command.CommandText = "SELECT COUNT (odano) FROM oda"
            ' Convert.ToInt16 throws OverflowException for a count above 32767.
            s_odatop = Convert.ToInt16(s_command.ExecuteScalar)

        End Using

        'start format issueleri

        'standart format uzunlugu her iki modda da sabit
        dumdate = Format(DateSerial(1998, 11, 22), "d")
        'kullanici aktif duzen
        var = Format(DateSerial(2012, 9, 16), "d")

        'uzunluk farkliysa ay hanesinin onune 0 ekle
        If Len(dumdate) <> Len(var) Then
            ' Under d/M/yyyy, 16/9/2012 has its 9 at position 4, so 16/ is kept and the text
            ' becomes 16/09/2012, ten characters like 22/11/1998. A 9 at position 1 means the
            ' month comes first, so only a leading 0 is added.
            x = InStr(var, "9")
            If x > 1 Then
                s_DateLitr = Strings.Left(var, x - 1)
                var = s_DateLitr & "0" & Strings.Right(var, Len(var) - x + 1)
            Else
                var = "0" & var
            End If
        End If

        ' Both strings start as spaces of the reference length, which overwrites the prefix stored
        ' in s_DateLitr above.
        s_DateMask = Space(Len(dumdate)) : s_DateLitr = s_DateMask

        ' For 22/11/1998 against 16/09/2012, the mask becomes 00/00/0000 and the literal keeps
        ' only the slashes.
        For x = 1 To Len(dumdate)
            'iki tarihde farkli olan haneler icin maskeye 0 yaz
            If Mid(dumdate, x, 1) <> Mid(var, x, 1) Then
                Mid(s_DateMask, x, 1) = "0"
            Else 'ayni olan kismlari sonuc maskesine set et
                Mid(s_DateMask, x, 1) = Mid(dumdate, x, 1)
                Mid(s_DateLitr, x, 1) = Mid(dumdate, x, 1)
            End If
        Next

        'ay hanelerinde farkli olan yerlere maskede ? koy
        dumdate = Format(DateSerial(2012, 11, 22), "d")
        var = Format(DateSerial(2012, 9, 22), "d")

        'tarihde hangi ay hanelerinin degistigini tespit et
        If InStr(var, "9") = 0 Then
            For x = 1 To Len(dumdate)
                If Mid(dumdate, x, 1) <> Mid(var, x, 1) Then Mid(s_DateMask, x, 1) = "?"
            Next
        End If

        'ondalik ayiraci karakterini al
        GloDecSpec = Asc(Mid(3.3333333333333335, 2, 1))
        'end format issueleri

    End Sub
    Private Sub MDIForm1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Public Sub FyTarGun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FyTarGun.Click, _Toolbar1_Button7.Click
        Dim ans As Short
        RpBasTar = DateValue(Microsoft.VisualBasic.Now)
        RpBitTar = DateValue(Microsoft.VisualBasic.Now)
        ' Presetting 9 means the deletion prompt appears only if RpAction is 1 after Form15
        ' closes.
        RpAction = 9
        Form15.Dispose() : Form15.ShowDialog()
        If RpAction = 1 Then
            ans = MsgBox(RpBasTar & "---" & RpBitTar & "  Tarih Aralığında Gelen Tüm Müşterilerin Kimlik Kayıtları Silinecektir. Silme İşlemini Onaylıyormusunuz ?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Kimlik Bilgileri İptal Onay")
            If ans = MsgBoxResult.Yes Then
                F1FKimIptal()
                MsgBox("İşlem Tamamlandı")
            End If
        End If
    End Sub

End Class
