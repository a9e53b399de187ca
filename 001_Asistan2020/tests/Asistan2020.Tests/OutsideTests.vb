Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' Downloads from the update server, outside programs (web pages, help, remote help, the automatic
''' sender) and the start-up backups.
''' </summary>
Public Class OutsideTests

    ''' <summary>
    ''' The registry key whose values the program reads as its settings. The start-up test removes
    ''' it and writes it afresh.
    ''' </summary>
    Private Const Key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro"

    ''' <summary>
    ''' The main window without its start-up, behind the licence gate, with the update server's
    ''' stand-in serving files (URL path, text) as the program's HTTP proxy.
    ''' </summary>
    Private Sub WithServer(ByVal files As String(), ByVal body As Action(Of MDIForm1))
        ' A new temp folder for each call holds the served files. `files` alternates URL path and
        ' text, so its length must be even; an empty array serves nothing, which makes every
        ' download fail.
        Dim Folder = Path.Combine(Path.GetTempPath(), "a2020srv_" & Guid.NewGuid().ToString("N"))
        ' Pairs are read two at a time: {"/update/updmht.aspx", text} writes text to Folder &
        ' "/update/updmht.aspx", creating the folders under it.
        For i = 0 To files.Length - 1 Step 2
            Directory.CreateDirectory(Path.GetDirectoryName(Folder & files(i)))
            File.WriteAllText(Folder & files(i), files(i + 1))
        Next
        ' Port 0 lets the system choose a free port. LocalEndpoint then gives the real address
        ' used for the proxy.
        Dim Listener = UpdateServer.Server.Serve(0, Folder)
        ' The earlier default proxy is kept. Every WebRequest then goes through the local server,
        ' so requests to the update server are answered from Folder.
        Dim Proxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://" & Listener.LocalEndpoint.ToString())
        Try
            Ui(Sub()
                   NewData()
                   ShowMain()
                   Dim Main = Forms.MDIForm1
                   OpenLicenceGate()
                   body(Main)
               End Sub)
        Finally
            ' Restored in Finally, so a failing assertion in body does not leave the proxy
            ' pointing at a stopped listener.
            WebRequest.DefaultWebProxy = Proxy
            Listener.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' What the stand-in program name beside the program recorded since the last call (waits for
    ''' it to start); its log is taken away.
    ''' </summary>
    Private Function Recorded(ByVal name As String) As String
        ' Polls up to 200 × 100 ms, about twenty seconds. Deleting the log makes the next call for
        ' the same name wait for a new run. Instead of throwing, it returns a marker text, so the
        ' failing assertion shows which program never started.
        Dim Log = Path.Combine(ProgramDir(), name & ".log")
        For i = 1 To 200
            If File.Exists(Log) AndAlso File.ReadAllText(Log).EndsWith(vbLf) Then
                Dim Text = File.ReadAllText(Log)
                File.Delete(Log)
                Return Text
            End If
            Threading.Thread.Sleep(100)
        Next
        Return "(" & name & " not started)"
    End Function

    ''' <summary>The rows of sql, as "field field,field field".</summary>
    Private Function Table(ByVal sql As String) As String
        ' Each row's fields are joined with spaces and the rows with commas. An empty field
        ' therefore leaves doubled spaces, as in "1   0,5 Mobil 05 2".
        Return String.Join(",", Rows(sql).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)))
    End Function

    <Fact>
    Public Sub ProvinceUpdateReplacesProvincesAndDistricts()
        WithServer({"/update/updmht.aspx", "[İller]" & vbCrLf & "34|İstanbul" & vbCrLf & "6|Ankara" & vbCrLf &
                    "[İlceler]" & vbCrLf & "34|1|Kadıköy" & vbCrLf & "34|2|Üsküdar" & vbCrLf & "6|3|Çankaya" & vbCrLf},
                   Sub(Main)
                       ' Province 99 is not in the download, and its absence afterwards shows the
                       ' tables are replaced, not merged.
                       Scalar("INSERT INTO iller (ilkodu, iladi) VALUES (99, 'Eski')")
                       Main.MnuIlIlceGnc.PerformClick()
                       Assert.EndsWith("|Güncelleme İşlemi Tamamlandı...", LastMessage())
                       Assert.Equal("6 Ankara,34 İstanbul", Table("SELECT ilkodu, iladi FROM iller ORDER BY ilkodu"))
                       ' District lines read province|district|name: "34|1|Kadıköy" becomes
                       ' ilcekodu 1, ilkodu 34, giving "1 34 Kadıköy".
                       Assert.Equal("1 34 Kadıköy,2 34 Üsküdar,3 6 Çankaya", Table("SELECT ilcekodu, ilkodu, ilceadi FROM ilceler ORDER BY ilcekodu"))
                   End Sub)
    End Sub

    ' A row in each section; servissag rows numbered 1 or lower stay, the other tables are emptied.
    <Fact>
    Public Sub TariffUpdateReloadsTheTariffTables()
        WithServer({"/update/updtarif.asp", "UPDATE TARİHİ : 01.02.2024" & vbCrLf &
                    "[SERVISSAGLAYICI]" & vbCrLf & "5;Mobil;05;2" & vbCrLf &
                    "[AREAGROUP]" & vbCrLf & "3;Şehirlerarası" & vbCrLf &
                    "[AREAS]" & vbCrLf & "2;3;Ankara;0312;1;4" & vbCrLf &
                    "[TARIF]" & vbCrLf & "2;1;Normal;1;0;60;2;30;1;0;0;0;0;08:00;18:00;;;;;;;;" & vbCrLf &
                    "[TARIFEPAKETI]" & vbCrLf & "5;2;Standart;3" & vbCrLf},
                   Sub(Main)
                       ' Rows 7 and 9 are gone afterwards; only the downloaded rows remain in the
                       ' table assertions.
                       Scalar("INSERT INTO servissag (sersagno, sersagadi) VALUES (7, 'Eski')")
                       Scalar("INSERT INTO tarife (tarifgrupno, tarifeadi) VALUES (9, 'Eski')")
                       Main.MnuUpdTarif.PerformClick()
                       ' The confirmation carries the date from the file's first line; the second
                       ' message reports completion. Carriage returns are removed so that only
                       ' vbLf separates the lines.
                       Assert.Equal({"Fiyat Tarifeleri Güncelleme Onay|Phone Tracker Fiyat Tarife Güncellemeleri Bulundu..." & vbLf & "En Son Güncelleme Tarihi : 01.02.2024" & vbLf & vbLf & "Güncelleme İşlemini Başlatmak İstiyor musunuz ?",
                                     "Asistan2020|Fiyat Tarifeleri Güncelleme İşlemi Tamamlandı"}, Messages.Select(Function(m) m.Replace(vbCr, "")))
                       Assert.Equal("1   0,5 Mobil 05 2", Table("SELECT * FROM servissag ORDER BY sersagno"))
                       Assert.Equal("3 Şehirlerarası", Table("SELECT * FROM areagrup"))
                       Assert.Equal("2 3 Ankara 0312 1 4", Table("SELECT * FROM areas"))
                       ' Only the named tarife columns are compared; the empty fields at the end
                       ' of the TARIF line are not checked.
                       Assert.Equal("2 1 Normal 60 2 30 1 08:00 18:00", Table("SELECT tarifgrupno, tarifeno, tarifeadi, norsn, nortut, birsn, birtut, zmn1, zmn2 FROM tarife"))
                       ' The tarifgrup row holds a fifth value, 1, that is not in the downloaded
                       ' line.
                       Assert.Equal("5 2 Standart 3 1", Table("SELECT * FROM tarifgrup"))
                   End Sub)
    End Sub

    ' A line that doesn't convert stops the update and leaves the tariffs as they were.
    <Fact>
    Public Sub TariffUpdateWithABadLineKeepsTheOldTariffs()
        ' The second AREAS line has "iki" where a number stands in the first.
        WithServer({"/update/updtarif.asp", "UPDATE TARİHİ : 01.02.2024" & vbCrLf & "[AREAS]" & vbCrLf & "2;3;Ankara;0312;1;4" & vbCrLf & "iki;3;Bursa;0224;1;4" & vbCrLf},
                   Sub(Main)
                       Scalar("INSERT INTO areas (tarifgrupno, argrupno, areaname, areacode, fygrupno, koduzn) VALUES (1, 1, 'Eski', '0212', 1, 4)")
                       Main.MnuUpdTarif.PerformClick()
                       ' An error is shown, and the first valid line is not kept either: areas
                       ' still holds only the old row.
                       Assert.StartsWith("Error|Error # ", LastMessage())
                       Assert.Equal("Eski", Table("SELECT areaname FROM areas"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub FailedDownloadsSayTheConnectionFailed()
        ' With nothing served, each of the two downloads fails and gives exactly one message.
        WithServer({}, Sub(Main)
                           Main.MnuIlIlceGnc.PerformClick()
                           Main.MnuUpdTarif.PerformClick()
                           Assert.Equal(2, Messages.Count)
                           Assert.All(Messages, Sub(m) Assert.StartsWith("Asistan2020|Bağlantı Kurulamadı..." & vbCrLf & "Internet Bağlantınızda Bir Problem Olabilir.", m))
                       End Sub)
    End Sub

    ' Web pages go to the desktop's opener (xdg-open, found in PATH), help to Mono's help viewer
    ' (MONO_HELP_VIEWER), remote help starts TeamViewerQS.exe beside the program.
    <Fact>
    Public Sub WebPagesHelpAndRemoteHelpOpenInTheirPrograms()
        ' Env holds name/value pairs. ProgramDir is put at the head of PATH with ':' so the
        ' xdg-open.exe there is found first.
        Dim Env = {"PATH", ProgramDir() & ":" & Environment.GetEnvironmentVariable("PATH"), "MONO_HELP_VIEWER", ProgramDir() & "/HelpViewer.exe"}
        For Each Name In {"xdg-open.exe", "HelpViewer.exe", "TeamViewerQS.exe"}
            File.Delete(Path.Combine(ProgramDir(), Name & ".log"))
        Next
        ' The earlier values are kept and set back in Finally, so later tests see the environment
        ' as before.
        Dim Old = {Environment.GetEnvironmentVariable(Env(0)), Environment.GetEnvironmentVariable(Env(2))}
        Environment.SetEnvironmentVariable(Env(0), Env(1)) : Environment.SetEnvironmentVariable(Env(2), Env(3))
        Try
            WithServer({}, Sub(Main)
                               Main.ProgUpdat.PerformClick()
                               Assert.Equal("""http://www.zalvevex.com.tr/kimlikbildirimupdate.htm""" & vbLf, Recorded("xdg-open.exe"))
                               Main.MnuWebXml.PerformClick()
                               Assert.Equal("""http://www.zalvevex.com.tr/destek/webxml.aspx""" & vbLf, Recorded("xdg-open.exe"))
                               Main.KimYardim.PerformClick()
                               Assert.Equal("""" & ProgramDir() & "/asistanonburo.chm""" & vbLf, Recorded("HelpViewer.exe"))
                               Main.KimRemoteHelp.PerformClick()
                               ' TeamViewerQS.exe is started with no arguments; its record is only
                               ' a line feed.
                               Assert.Equal(vbLf, Recorded("TeamViewerQS.exe"))
                           End Sub)
        Finally
            Environment.SetEnvironmentVariable(Env(0), Old(0)) : Environment.SetEnvironmentVariable(Env(2), Old(1))
        End Try
    End Sub

    ' With the backup folder set, start-up copies the database there (the last copy kept as
    ' A2020APrv.mdb); with log folders set, their files go to the common log folder; with automatic
    ' sending on, it starts AsistanAutoAkbs.exe beside the program.
    <Fact>
    Public Sub StartUpBacksUpTheDatabaseCopiesTheLogsAndStartsTheAutomaticSender()
        Ui(Sub()
               Dim Data = NewData()
               ' A query is run first so that the current A2020A.mdb is in place in Data. Its size
               ' is compared with the backup's later.
               Scalar("SELECT 1")
               ' A folder of Data holding one file whose text is the folder's name.
               Dim Folder = Function(name As String, entry As String) As String
                                Dim Yol = Directory.CreateDirectory(Path.Combine(Data, name)).FullName
                                File.WriteAllText(Path.Combine(Yol, entry), name)
                                Return Yol
                            End Function
               ' The backup folder starts with an A2020A.mdb whose text is "yedek". Start-up
               ' renames it to A2020APrv.mdb and puts a fresh copy of the current database in its
               ' place.
               Dim Backup = Folder("yedek", "A2020A.mdb")
               File.Delete(Path.Combine(ProgramDir(), "AsistanAutoAkbs.exe.log"))
               ' The key is removed so that only the values written here apply. False means no
               ' error when the key is absent. It is removed again at the end.
               Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Zalvevex Asistan On Buro", False)
               ' Name/value pairs. The radius and router folders each hold one file; "ortak" is
               ' not created here.
               Dim Settings = {"AKBS Program Dizini", "", "AKBS Sifresini Maile Ekle", "0", "Database Backup Dizini", Backup & "\",
                               "Database Dizini", Data, "Default Capture Device", "0", "Guncel Database Dosyasi", "", "Mail Address", "",
                               "Otomatik Gonderme Onay", "1", "XML Dizini", "", "XML Raporlari Dizini", "", "XML Tarih Secimi", "0",
                               "Radius Client Path", "", "Radios Log Folder Path", Folder("radius", "rad.log"),
                               "Router Access Log Folder Path", Folder("router", "acc.log"), "Router Web History Log Folder Path", "",
                               "Common Log Folder Path", Path.Combine(Data, "ortak"), "WiFi Password", ""}
               For i = 0 To Settings.Length - 1 Step 2
                   Registry.SetValue(Key, Settings(i), Settings(i + 1))
               Next
               ' The start-up windows are answered in advance: Form9 gets the master user and
               ' password and saves, then Form4 and Form7 are closed.
               Answer(Of Form9)(Sub(f)
                                    f.kullanici.Text = "MASTERUSER" : f.sifre.Text = "MASTERPASS"
                                    f.kaydet.PerformClick()
                                End Sub)
               Answer(Of Form4)(Sub(f) f.Close())
               Answer(Of Form7)(Sub(f) f.Close())
               Forms.MDIForm1.Show()
               ' A start-up with these settings raises no message box.
               Assert.Empty(Messages)
               Assert.Equal("yedek", File.ReadAllText(Path.Combine(Backup, "A2020APrv.mdb")))
               Assert.Equal(New FileInfo(Path.Combine(Data, "A2020A.mdb")).Length, New FileInfo(Path.Combine(Backup, "A2020A.mdb")).Length)
               ' One file from each log folder reaches the common folder; the names are sorted
               ' before comparing.
               Assert.Equal({"acc.log", "rad.log"}, Directory.GetFiles(Path.Combine(Data, "ortak")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
               ' The automatic sender is started with no arguments.
               Assert.Equal(vbLf, Recorded("AsistanAutoAkbs.exe"))
               Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Zalvevex Asistan On Buro", False)
           End Sub)
    End Sub

End Class
