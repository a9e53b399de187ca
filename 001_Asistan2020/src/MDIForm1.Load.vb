' Prepares the main MDI window on load: it rejects some OS versions, builds the data folder path,
' and creates any missing settings groups under the application's HKLM key. It then copies every
' setting into shared globals, runs the start-up routines and validates the license from the Q
' buffer, which TstKey fills. Depending on that result it shows login, Form4 and Form2, or it
' reports expiry and closes. The registry step must run before the reads, and the reads must run
' before the routines that follow. Any runtime error after the handler is installed shows a
' message and ends the process.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Math
Imports System.IO
Partial Friend Class MDIForm1
	Inherits System.Windows.Forms.Form

    Private Sub MDIForm1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' This runs before On Error is installed, so a failure in the CShort conversions here is
        ' not caught by the handler below. The test reads the first character of the version
        ' string and, when that is 9, also its third character.
        If CShort(Strings.Left(Trim(My.Computer.Info.OSVersion), 1)) > 9 Or (CShort(Strings.Left(Trim(My.Computer.Info.OSVersion), 1)) = 9 And CShort(Mid(Trim(My.Computer.Info.OSVersion), 3, 1)) > 1) Then
            MsgBox("Unrecognized Operating System")
            Me.Close()
        End If

        Dim errrr As String
        ' Starts as Ignore so that the check near the end opens the support page only when the
        ' expiry warning was shown and Ok was clicked.
        Dim YanitA As MsgBoxResult = MsgBoxResult.Ignore
        errrr = ""
        Err.Clear()
        ' From here on, any runtime error jumps to the handler at the end, including a missing
        ' registry value, because ToString on Nothing throws.
        On Error GoTo errrrrrr

        ' Drops the last six characters of the executable folder and appends \Data; for example,
        ' D:\Prog\Debug becomes D:\Prog\Data. A path shorter than six characters makes Left throw.
        GloAppPath = Strings.Left(My.Application.Info.DirectoryPath, Len(My.Application.Info.DirectoryPath) - 6) & "\Data"

        ' Each settings group is keyed on one sentinel value and written only when that sentinel
        ' is missing. A value added later to an existing group is not created on machines where
        ' the sentinel already exists. Writing under HKLM needs rights to that hive; a refusal
        ' lands in the error handler.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Dizini", Nothing) Is Nothing Then
            'Registry key doesn't exist

            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Zalvevex Asistan On Buro")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "AKBS Program Dizini", "C:\Program Files (x86)\JGNK\KBS\KBS_Lokal.exe")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "AKBS Sifresini Maile Ekle", "1")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Backup Dizini", "D:\")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Dizini", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Default Capture Device", "0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Mail Address", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik Gonderme Onay", "0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik Gonderme Test", "0")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Dizini", "C:\")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Raporlari Dizini", "C:\")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Tarih Secimi", "0")

        Else
            'Registry key exists
        End If

        ' This second group has its own sentinel, so older installs that already have the first
        ' group still receive these two values.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Web Servisi Endpoint Adresi", Nothing) Is Nothing Then
            'Registry key doesn't exist
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Web Servisi Endpoint Adresi", "http://giykimbil.egm.gov.tr/giykimbil/Paket/AkbsWebService.asmx")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik XML Gönderiminde EGM Web Servisini Kullan", "0")
        Else
            'Registry key exists
        End If
        ' The log-path and WiFi values are created together, only when Radius Client Path is
        ' absent.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radius Client Path", Nothing) Is Nothing Then
            'Registry key doesn't exist
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radius Client Path", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radios Log Folder Path", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Access Log Folder Path", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Web History Log Folder Path", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Common Log Folder Path", "")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "WiFi Password", "")
        Else
            'Registry key exists
        End If


        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Konaklama Vergisi Orani", Nothing) Is Nothing Then
            'Registry key doesn't exist
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Konaklama Vergisi Orani", "0")
        Else
            'Registry key exists
        End If
        'EGM Anlik Bildirim TC Kimlik No
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Anlik Bildirim TC Kimlik No", Nothing) Is Nothing Then
            'Registry key doesn't exist
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Anlik Bildirim TC Kimlik No", "")
        Else
            'Registry key exists
        End If

        ' Every value read from here on must exist. The Int16 and Double conversions throw on text
        ' that does not parse, and the error handler then ends the application.
        s_AkbsProgDir = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "AKBS Program Dizini", Nothing).ToString.Trim
        s_AtchAkbsPass = Convert.ToInt16(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "AKBS Sifresini Maile Ekle", Nothing).ToString.Trim)
        s_DbBackDiz = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Backup Dizini", Nothing).ToString.Trim
        ' A non-empty Database Dizini replaces the path derived from the executable folder. An
        ' empty value keeps the derived path.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Dizini", Nothing).ToString.Trim <> "" Then
            GloAppPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Database Dizini", Nothing).ToString.Trim
        End If

        s_DefCapDev = Convert.ToInt16(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Default Capture Device", Nothing).ToString.Trim)
        s_AkbsMailAdr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Mail Address", Nothing).ToString.Trim
        s_OtoXml = Convert.ToInt16(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik Gonderme Onay", Nothing).ToString.Trim)
        s_DataDiz = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Dizini", Nothing).ToString.Trim
        s_XmlRpDiz = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Raporlari Dizini", Nothing).ToString.Trim
        s_XMLGonTar = Convert.ToInt16(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "XML Tarih Secimi", Nothing).ToString.Trim)

        s_EgmEndPoint = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Web Servisi Endpoint Adresi", Nothing).ToString.Trim
        s_UseAkbs = Convert.ToInt16(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik XML Gönderiminde EGM Web Servisini Kullan", Nothing).ToString.Trim)

        s_RadCliPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radius Client Path", Nothing).ToString.Trim
        s_RadLogFoldPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radios Log Folder Path", Nothing).ToString.Trim
        s_RouterAccLogFoldPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Access Log Folder Path", Nothing).ToString.Trim
        s_RouterWebHisLogFoldPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Web History Log Folder Path", Nothing).ToString.Trim
        s_CommLogFoldPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Common Log Folder Path", Nothing).ToString.Trim
        s_WiFiPwd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "WiFi Password", Nothing).ToString.Trim
        s_KonVer = Convert.ToDouble(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Konaklama Vergisi Orani", Nothing).ToString.Trim)
        s_EgmAnBilTC = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Anlik Bildirim TC Kimlik No", Nothing).ToString.Trim

        ' The last check time starts four hours before now, not at now.
        GloLastDateChkTime = Date.Now.AddHours(-4.0)

        ' These routines run only after every setting above has been loaded into the globals.
        F1FBackupDb()
        GloRadiusLogBack()

        sabit_oku()

        ' The automatic-send routine restarts only when the stored flag is exactly 1.
        If s_OtoXml = 1 Then
            ReStartOtoAkbs()
        End If


        ' W is the current second, 0 to 59, and is used as a base offset into Q. The reads below
        ' reach W+51, so Q needs at least 111 elements.
        W = Second(TimeOfDay)

        ' Q is zeroed before TstKey runs, so no bytes from an earlier run can affect the
        ' comparison.
        Array.Clear(Q, 0, (Q.Length))
        TstKey(W, "")
        ' The registration menu stays visible unless 21 bytes of Q, taken at fixed offsets from W
        ' in a scrambled order, spell the literal exactly.
        MnuRegist.Visible = ("uiclbsqgarjpdefomhktn" <> Chr(Q(W + 20)) & Chr(Q(W + 8)) & Chr(Q(W + 2)) & Chr(Q(W + 11)) & Chr(Q(W + 1)) & Chr(Q(W + 18)) & Chr(Q(W + 16)) & Chr(Q(W + 6)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 9)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W + 4)) & Chr(Q(W + 5)) & Chr(Q(W + 14)) & Chr(Q(W + 12)) & Chr(Q(W + 7)) & Chr(Q(W + 10)) & Chr(Q(W + 19)) & Chr(Q(W + 13)))


        ' When the menu is hidden and the stored current-database entry differs from A2020A.mdb in
        ' GloAppPath, the entry is rewritten to that path.
        If MnuRegist.Visible = False And My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", Nothing).ToString.Trim <> GloAppPath & "\A2020A.mdb" Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", GloAppPath & "\A2020A.mdb")
        End If

        ' The archive-database menu item is shown exactly when the registration menu is hidden.
        ArcPrvDbBul.Visible = Not (MnuRegist.Visible)


        ' Pending window messages are processed before the modal dialogs open.
        System.Windows.Forms.Application.DoEvents()

        If s_ByPasLog = 0 Then
            ' Disposing a default form instance makes the next access create a fresh one, so each
            ' ShowDialog starts from a new form.
            Form9.Dispose()
            Form9.ShowDialog()

        End If
        System.Windows.Forms.Application.DoEvents()

        Form4.Dispose()
        Form4.ShowDialog()


        ' The five characters at W+47 to W+51 are read as an OLE Automation date serial. With
        ' Option Strict Off, the comparisons below convert that string to a number.
        If IsNumeric(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))) Then

            Dim tOday As Date = Date.Now.AddDays(-1)
            ' Example: if today's serial is 100 and the stored one is 103, then yesterday (99) is
            ' below 103 and this branch runs. The end day is 106, which is above 103, so the
            ' warning appears when the byte at W+46 equals 117.
            If tOday.Date.ToOADate < Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51)) Then


                Dim tOday1 As Date = Date.Now.Date
                Dim endDay As Date = tOday1.AddDays(6)

                If endDay.ToOADate > Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51)) And Q(W + 46) = 117 Then
                    Dim MesSTR = "Dikkat !!!" & vbNewLine & vbNewLine

                    ' The answer is only stored here; the support page opens near the end of the
                    ' method, after any registration dialog.
                    YanitA = MsgBox(MesSTR & Date.FromOADate(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))) & " Tarihinde Lisans Süreniz Sona Erecektir." & vbNewLine &
                "Bu Tarihten İtibaren, Program Fonksiyonları Çalışmayacaktır." & vbNewLine & vbNewLine &
                "Programı Kullanmaya Devam Etmek İstiyorsanız," & vbNewLine &
                "Destek Paketi Satın Alabilirsiniz." & vbNewLine & vbNewLine &
                "Ok/Tamam Butonuna Basarak Internet Sitemizden Ayrıntılı Bilgi Alabilirsiniz...", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Lisans Süreniz Sona Eriyor")


                End If

                ' Form2 opens modelessly, and only when the stored date is still ahead of
                ' yesterday.
                Form2.Dispose()
                Form2.Show()

            ElseIf "jmqdcugrnkhpieasfblto" = Chr(Q(W + 9)) & Chr(Q(W + 12)) & Chr(Q(W + 16)) & Chr(Q(W + 3)) & Chr(Q(W + 2)) & Chr(Q(W + 20)) & Chr(Q(W + 6)) & Chr(Q(W + 17)) & Chr(Q(W + 13)) & Chr(Q(W + 10)) & Chr(Q(W + 7)) & Chr(Q(W + 15)) & Chr(Q(W + 8)) & Chr(Q(W + 4)) & Chr(Q(W)) & Chr(Q(W + 18)) & Chr(Q(W + 5)) & Chr(Q(W + 1)) & Chr(Q(W + 11)) & Chr(Q(W + 19)) & Chr(Q(W + 14)) Then

                If MsgBox("Dikkat !!!" & vbNewLine & vbNewLine &
                "Lisans Süreniz Sona Ermiştir." & vbNewLine & vbNewLine &
                "Programı Kullanmaya Devam Etmek İstiyorsanız," & vbNewLine &
                "Destek Paketi Satın Alabilirsiniz." & vbNewLine & vbNewLine &
                "Ok/Tamam Butonuna Basarak Internet Sitemizden Ayrıntılı Bilgi Alabilirsiniz...", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Lisans Süreniz Sona Erdi") = MsgBoxResult.Ok Then

                    ' The query parameter is the five characters at W+21 to W+25, trimmed.
                    System.Diagnostics.Process.Start("xdg-open", "http://www.vendor.example/destekpaketi.aspx?CallPrmI=" & Trim(Chr(Q(W + 21)) & Chr(Q(W + 22)) & Chr(Q(W + 23)) & Chr(Q(W + 24)) & Chr(Q(W + 25))))

                    System.Windows.Forms.Application.DoEvents()
                End If
                ' Closing the main form here ends the application after the expiry notice.
                Me.Close()

            End If

        End If


        If MnuRegist.Visible = True Then

            ' The click handler is called directly with Nothing as its event arguments, so it must
            ' not use them.
            Call MnuRegist_Click(MnuRegist, Nothing)

        End If
        System.Windows.Forms.Application.DoEvents()

        If YanitA = MsgBoxResult.Ok Then



            ' Reached only when the expiry warning was shown and Ok was clicked.
            System.Diagnostics.Process.Start("xdg-open", "http://www.vendor.example/destekpaketi.aspx?CallPrmI=" & Trim(Chr(Q(W + 21)) & Chr(Q(W + 22)) & Chr(Q(W + 23)) & Chr(Q(W + 24)) & Chr(Q(W + 25))))

        End If


        ' Keeps the normal path from falling into the error handler.
        Exit Sub

errrrrrr:

        ' The message combines the error number, its source and its description. The End that
        ' follows stops the whole process at once, without closing the forms first.
        errrr = "Error # " & Str(Err.Number) & " Kaynak : " & Err.Source & Chr(13) & Err.Description
        MsgBox(errrr, , "Hata")
        End

    End Sub
End Class
