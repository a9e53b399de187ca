Imports System.IO
Imports System.Net
Imports Microsoft.Win32

''' <summary>Start-up, login, activation and exit of the main window.</summary>
Public Class StartupTests

    ''' <summary>
    ''' Registry key where the program keeps its settings. The first test deletes it so start-up has
    ''' to write defaults, and reads them back through Registry.GetValue with this full path.
    ''' </summary>
    Private Const Key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro"

    <Fact>
    Public Sub StartUpOnAFreshDataFolderWritesDefaultsLogsInAndAsksForActivation()
        Ui(Sub()
               ' The program's own rule: its folder less the last 6 characters, plus \Data.
               Dim Data = Path.GetDirectoryName(ProgramDir()) & "/Data"
               ' Recreating the folder empty means every run starts with only the shipped
               ' A2020A.sql in it, so the later check for A2020A.mdb proves that start-up produced
               ' that file.
               If Directory.Exists(Data) Then Directory.Delete(Data, True)
               Directory.CreateDirectory(Data)
               File.Copy(ShippedData() & "/A2020A.sql", Data & "/A2020A.sql")
               ' Passing False makes this a no-op when the key is already absent. Removing it
               ' sends start-up down the fresh-settings path whose defaults are asserted below.
               Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Zalvevex Asistan On Buro", False)
               ' Cleared here so the final Assert.Empty sees only messages raised during this
               ' start-up.
               Messages.Clear()
               Dim Shown As New List(Of String)
               ' The dialogs open while MDIForm1.Show runs, so their handlers must be registered
               ' before it. Each handler records its name in Shown so the order can be checked.
               Answer(Of Form9)(Sub(f)
                                    Shown.Add("login")
                                    f.kullanici.Text = "MASTERUSER" : f.sifre.Text = "MASTERPASS"
                                    f.kaydet.PerformClick()
                                End Sub)
               Answer(Of Form4)(Sub(f)
                                    Shown.Add("start page")
                                    f.Close()
                                End Sub)
               Answer(Of Form7)(Sub(f)
                                    Shown.Add("activation " & f.Text)
                                    f.Close()
                                End Sub)
               Forms.MDIForm1.Show()
               ' The activation dialog's title tells this mode apart from the support-pack mode
               ' checked in the activation test.
               Assert.Equal({"login", "start page", "activation Aktivasyon"}, Shown)
               Assert.Equal("C:\Program Files (x86)\JGNK\KBS\KBS_Lokal.exe", Registry.GetValue(Key, "AKBS Program Dizini", Nothing))
               Assert.Equal("", Registry.GetValue(Key, "Database Dizini", Nothing))
               ' GloAppPath uses backslashes. Swapping them and normalising both sides with
               ' GetFullPath lets the two paths compare equal on this host.
               Assert.Equal(Path.GetFullPath(Data), Path.GetFullPath(GloAppPath.Replace("\", "/")))
               Assert.True(File.Exists(Data & "/A2020A.mdb"))
               Assert.True(Forms.MDIForm1.Visible)
               ' An unlicensed start leaves MnuRegist shown and ArcPrvDbBul hidden.
               Assert.True(Forms.MDIForm1.MnuRegist.Visible)
               Assert.False(Forms.MDIForm1.ArcPrvDbBul.Visible)
               Assert.Empty(Messages)
               ' Exit closes the main window.
               Forms.MDIForm1._Toolbar1_Button2.PerformClick()
               Assert.False(Forms.MDIForm1.Visible)
           End Sub)
    End Sub

    ' Day first with slashes (en-GB) is a pattern the date check accepts: the settings are read.
    <Fact>
    Public Sub StartUpReadsTheSettingsUnderADayFirstCulture()
        Ui(Sub()
               Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
               ' NewData throws if start-up cannot read the settings, so reaching the end of this
               ' block is the whole assertion.
               Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
               Try
                   NewData()
               Finally
                   ' Restored in Finally so later tests on this thread run under the original
                   ' culture even when NewData fails.
                   Threading.Thread.CurrentThread.CurrentCulture = Culture
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub LoginRefusesEmptyAndWrongEntriesAndLetsUsersInByTheirRights()
        Ui(Sub()
               NewData()
               ' ayse is an ordinary user (supervisor 0) and mehmet a supervisor (1). The two get
               ' different menu rights below.
               Scalar("INSERT INTO personel (kullanicikodu, sifre, supervisor) VALUES ('ayse', '1234', 0)")
               Scalar("INSERT INTO personel (kullanicikodu, sifre, supervisor) VALUES ('mehmet', '5678', 1)")
               ' Each call opens a new Form9, so its wrong-try count starts afresh.
               Dim Login = Function(user As String, pass As String) As Form9
                               Dim f = New Form9()
                               f.Show()
                               f.kullanici.Text = user : f.sifre.Text = pass
                               f.kaydet.PerformClick()
                               Return f
                           End Function

               Dim Wrong = Login("", "")
               Assert.Equal("Hatalı kullanıcı kodu veya şifre. Lütfen tekrar deneyiniz...", Wrong.mesaj.Text)
               Assert.True(Wrong.Visible)
               ' Wrong takes only two failed tries in all, one short of the third that ends the
               ' program.
               Wrong.kullanici.Text = "ayse" : Wrong.sifre.Text = "yanlis"
               Wrong.kaydet.PerformClick()
               Assert.Equal("Hatalı kullanıcı kodu veya şifre. Lütfen tekrar deneyiniz...", Wrong.mesaj.Text)
               Assert.True(Wrong.Visible)

               ' A successful login hides the form. Master and supervisor logins both leave
               ' tanimsub enabled.
               Assert.False(Login("MASTERUSER", "MASTERPASS").Visible)
               Assert.True(Forms.MDIForm1.tanimsub.Enabled)
               Assert.False(Login("mehmet", "5678").Visible)
               Assert.True(Forms.MDIForm1.tanimsub.Enabled)
               ' Upper-case "AYSE" is expected to match the stored 'ayse'.
               Dim Restricted = Login("AYSE", "1234")
               Assert.False(Restricted.Visible)
               Assert.Equal("İyi çalışmalar...", Restricted.mesaj.Text)
               For Each Item In {Forms.MDIForm1.tanimsub, Forms.MDIForm1.ArcPrvDbBul, Forms.MDIForm1.ArcPrvDbBulAl, Forms.MDIForm1.MnuDbUpdFromXml, Forms.MDIForm1.MnuDelDuplicate, Forms.MDIForm1.ProgUpdat, Forms.MDIForm1.FyTarGun, Forms.MDIForm1.FatFormDiz}
                   ' Item.Name is the assertion message, so a failure names the menu item that
                   ' stayed enabled.
                   Assert.False(Item.Enabled, Item.Name)
               Next
               Assert.False(Forms.MDIForm1._Toolbar1_Button4.Enabled)
               Assert.False(Forms.MDIForm1._Toolbar1_Button7.Enabled)
           End Sub)
    End Sub

    ''' <summary>Stands for the process ending: End reaches ProjectData.EndApp.</summary>
    Private Class ProgramEnded
        Inherits Exception
    End Class

    ''' <summary>
    ''' Used as a Harmony prefix. It throws instead of returning, so the real EndApp never runs and
    ''' the exception surfaces from the click that triggered End.
    ''' </summary>
    Private Shared Function EndApp() As Boolean
        Throw New ProgramEnded()
    End Function

    <Fact>
    Public Sub LoginEndsTheProgramAtTheThirdWrongTry()
        Dim Hook As New HarmonyLib.Harmony("login.end")
        ' Without this patch, the third wrong login would end the test process itself.
        Hook.Patch(GetType(CompilerServices.ProjectData).GetMethod("EndApp"), prefix:=New HarmonyLib.HarmonyMethod(GetType(StartupTests).GetMethod("EndApp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)))
        Try
            Ui(Sub()
                   NewData()
                   Dim f = New Form9()
                   f.Show()
                   ' Two wrong tries on the same form, so the next click is the third.
                   For i = 1 To 2
                       f.kullanici.Text = "x" : f.sifre.Text = "y"
                       f.kaydet.PerformClick()
                   Next
                   f.kullanici.Text = "x" : f.sifre.Text = "y"
                   Assert.Throws(Of ProgramEnded)(Sub() f.kaydet.PerformClick())
                   Assert.Equal("3 kez hatalı kullanıcı kodu veya şifre girdiniz. Program kendini kapatıyor...", f.mesaj.Text)
               End Sub)
        Finally
            ' Removes only the patches made under this id, in Finally so later tests get the real
            ' EndApp.
            Hook.UnpatchAll("login.end")
        End Try
    End Sub

    <Fact>
    Public Sub ActivationChecksTheMailAddressAndFailsWithNoServer()
        ' Saved so the Finally block can put the machine-wide default proxy back.
        Dim Proxy = WebRequest.DefaultWebProxy
        ' The activation server can't be reached from here: a closed port on this machine.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Try
            Ui(Sub()
                   NewData()
                   ' Clears the activation globals so the dialog opens in plain activation mode.
                   RrActSw = 0 : s_TesKodu = "" : s_MusKodu = ""
                   Dim f As New Form7()
                   f.Show()
                   Assert.Equal("Aktivasyon", f.Text)
                   ' The first part already holds an @, so the joined address is refused before
                   ' any network call.
                   f.MustKod_0.Text = "otel@x" : f.MustKod_1.Text = "posta.com" : f.TesKod.Text = "12345"
                   f.Command1.PerformClick()
                   Assert.EndsWith("|Hatalı Mail Adresi", LastMessage())
                   f.MustKod_0.Text = "otel"
                   f.Command1.PerformClick()
                   ' With a valid address the dialog tries the server, and the closed proxy port
                   ' makes that attempt fail.
                   Assert.EndsWith("|Internet Bağlantısı Kurulamadı Lütfen Tekrar Deneyin", LastMessage())
                   ' A failed activation stores no facility code.
                   Assert.Equal("", Scalar("SELECT TesisKodu FROM sabitler"))
                   ' The support-pack mode of the same dialog (DsSurUzt, F2).
                   f.Close()
                   ShowMain()
                   Answer(Of Form7)(Sub(d)
                                        Assert.Equal("Destek Paketi Etkinleştirme", d.Text)
                                        Assert.False(d.ChkDmo.Visible)
                                        d.Close()
                                    End Sub)
                   Forms.MDIForm1.DsSurUzt.PerformClick()
                   ' Opening the dialog through DsSurUzt sets RrActSw to 999, the value that gives
                   ' it the support-pack title and hides ChkDmo.
                   Assert.Equal(999, RrActSw)
               End Sub)
        Finally
            WebRequest.DefaultWebProxy = Proxy
        End Try
    End Sub

End Class
