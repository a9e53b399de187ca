Imports System.Reflection
Imports Microsoft.Win32

''' <summary>The definitions dialog (Form17, "Tanımlar"): each tab's saves, on a fresh database.</summary>
Public Class Form17Tests

    ''' <summary>
    ''' Full path form for Registry.GetValue; KeepRegistry opens the same key under LocalMachine by
    ''' its relative path.
    ''' </summary>
    Private Const RegKey = "HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro"

    ''' <summary>Opens the dialog as the program's default instance, then passes the licence check.</summary>
    Private Shared Function Open17() As Form17
        ' Disposing first means the default instance is rebuilt, so its load code rereads sabitler
        ' and the registry on every call.
        Forms.Form17.Dispose()
        ' Show rather than ShowDialog, so the test keeps control and drives the open form
        ' directly.
        Forms.Form17.Show()
        OpenLicenceGate()
        Return Forms.Form17
    End Function

    ''' <summary>A mouse click on the row of grid g whose first cell is text.</summary>
    Private Shared Sub ClickRow(ByVal g As DataGridView, ByVal text As String)
        ' First throws when no row has that text, so a missing row fails the test right here.
        Dim r = g.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(0).Value) = text).Index
        g.CurrentCell = g(0, r)
        ' OnCellMouseUp is protected and is invoked by reflection. Setting CurrentCell alone
        ' raises no CellMouseUp, and the tests rely on that event to load the clicked row into the
        ' text boxes.
        GetType(DataGridView).GetMethod("OnCellMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g,
            {New DataGridViewCellMouseEventArgs(0, r, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
    End Sub

    ''' <summary>The first cells of grid g, joined by commas.</summary>
    Private Shared Function Firsts(ByVal g As DataGridView) As String
        Return String.Join(",", g.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CStr(x.Cells(0).Value)))
    End Function

    ''' <summary>Runs body and puts the program's registry values back as they were.</summary>
    Private Shared Sub KeepRegistry(ByVal body As Action)
        ' CreateSubKey opens the key or creates it, so the snapshot also works where the program
        ' never wrote settings.
        Dim Key = Registry.LocalMachine.CreateSubKey("SOFTWARE\Zalvevex Asistan On Buro")
        ' A snapshot of every value name with its data, taken before body runs.
        Dim Saved = Key.GetValueNames().ToDictionary(Function(n) n, Function(n) Key.GetValue(n))
        Try
            body()
        Finally
            ' Values that body added are deleted, then each saved value is written back, so
            ' changed ones revert too; the Finally makes this run even when an assertion in body
            ' throws.
            For Each n In Key.GetValueNames().Where(Function(x) Not Saved.ContainsKey(x))
                Key.DeleteValue(n)
            Next
            For Each kv In Saved
                Key.SetValue(kv.Key, kv.Value)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub GeneralSettingsAreSavedAndReadBack()
        Ui(Sub() KeepRegistry(
            Sub()
                NewData()
                Dim f = Open17()
                ' The save button starts disabled, an edit enables it, and saving disables it
                ' again.
                Assert.False(f.BtnGenKay.Enabled)
                f.TxtOtelAdi.Text = "Otel Deniz"
                f.TxtOdaTmzGun.Text = "3"
                f.Check1.Checked = True
                f.CmbOtoXmlRpType.SelectedIndex = 1
                ' Read back as "/tmp/xmlrap\": the folder gets a trailing backslash both in the
                ' registry and in the reloaded text box.
                f.XmlRapDiz.Text = "/tmp/xmlrap"
                f.TxtKonakVer.Text = "2"
                Assert.True(f.BtnGenKay.Enabled)
                f.BtnGenKay.PerformClick()
                Assert.False(f.BtnGenKay.Enabled)

                Assert.Equal("Otel Deniz", Scalar("SELECT firmaadi FROM sabitler"))
                Assert.Equal(3, CInt(Scalar("SELECT OdaTmzPer FROM sabitler")))
                ' Check1 is stored as sabitler.ByPassLogin = 1, and the combo index as
                ' AutoRapType.
                Assert.Equal(1, CInt(Scalar("SELECT ByPassLogin FROM sabitler")))
                Assert.Equal(1, CInt(Scalar("SELECT AutoRapType FROM sabitler")))
                Assert.Equal("/tmp/xmlrap\", Registry.GetValue(RegKey, "XML Raporlari Dizini", Nothing))
                Assert.Equal("2", Registry.GetValue(RegKey, "Konaklama Vergisi Orani", Nothing))
                ' The module globals are refreshed at save time, not only at start-up.
                Assert.Equal("Otel Deniz", s_firmaadi)
                Assert.Equal(1S, s_AutoRpType)
                Assert.Equal(2.0, s_KonVer)

                f.Close()
                ' Reopening fills the form from the stored values; BtnGenKay stays off because
                ' loading does not count as an edit.
                f = Open17()
                Assert.Equal("Otel Deniz", f.TxtOtelAdi.Text)
                Assert.Equal("3", f.TxtOdaTmzGun.Text)
                Assert.True(f.Check1.Checked)
                Assert.Equal(1, f.CmbOtoXmlRpType.SelectedIndex)
                Assert.Equal("/tmp/xmlrap\", f.XmlRapDiz.Text)
                Assert.False(f.BtnGenKay.Enabled)
            End Sub))
    End Sub

    <Fact>
    Public Sub RoomTypesAreAddedOnceAndKeptWhileInUse()
        Ui(Sub()
               NewData()
               Dim f = Open17()
               f.SSTab1.SelectedIndex = 1
               ' "tek" differs from "Tek" only in case and is refused as a duplicate, so the type
               ' name check ignores case.
               For Each Tip In {"Tek", "Çift", "tek"}
                   f.TxtOdaTip.Text = Tip
                   f.BtnOdaTipKay.PerformClick()
               Next
               Assert.Contains("Daha Önce Girilmiş", LastMessage())
               Assert.Equal("Tek,Çift", Firsts(f.OdaTipGrd))
               ' The room tab's type combo is refilled together with the grid.
               Assert.Equal({"Tek", "Çift"}, f.CmbOdaTipi.Items.Cast(Of String)())
               Assert.False(f.BtnOdaTipKay.Enabled)

               ' Giving room 101 the id of "Tek" puts that type in use.
               Scalar("INSERT INTO oda (odano, odatipi) VALUES ('101', ?)", Scalar("SELECT odatipi FROM odatip WHERE tipadi = 'Tek'"))
               ClickRow(f.OdaTipGrd, "Tek")
               Assert.Equal("Tek", f.TxtOdaTip.Text)
               f.BtnOdaTipSil.PerformClick()
               ' A type that rooms still use is refused; the unused Çift is deleted.
               Assert.Contains("Tanımlı Odalar Var", LastMessage())
               ClickRow(f.OdaTipGrd, "Çift")
               f.BtnOdaTipSil.PerformClick()
               Assert.Equal("Tek", Firsts(f.OdaTipGrd))
               Assert.Equal(4L, Scalar("SELECT COUNT(*) FROM odatip WHERE kisi = 0"))
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomsAreAddedSinglyAndAsRangeEditedAndDeleted()
        Ui(Sub()
               NewData()
               ' Types 1 and 2 are renamed Tek and Suit with kisi 1; index 1 in the combo later
               ' saves odatipi 2, so the combo lists them in that order.
               Scalar("UPDATE odatip SET tipadi = 'Tek', kisi = 1 WHERE odatipi = 1")
               Scalar("UPDATE odatip SET tipadi = 'Suit', kisi = 1 WHERE odatipi = 2")
               Dim f = Open17()
               f.SSTab1.SelectedIndex = 1
               ' "101-103" is a range that adds 101, 102 and 103 with the same type and floor;
               ' "201" adds a single room.
               For Each No In {"101-103", "201"}
                   f.CmbOdaTipi.SelectedIndex = 0
                   f.TxtOdaNo.Text = No
                   f.TxtOdaKat.Text = "1"
                   f.BtnOdaKay.PerformClick()
               Next
               Assert.Equal("101,102,103,201", Firsts(f.OdaGrd))

               ' After the click, renaming 201 to 202 and saving edits that row rather than adding
               ' one: four rooms less the deleted 101 leaves 3.
               ClickRow(f.OdaGrd, "201")
               Assert.Equal("Tek", f.CmbOdaTipi.Text)
               f.TxtOdaNo.Text = "202"
               f.CmbOdaTipi.SelectedIndex = 1
               f.TxtOdaTel.Text = "2202"
               f.BtnOdaKay.PerformClick()
               ' The save stores the telephone and type id 2 for combo index 1.
               Assert.Equal("2202", Scalar("SELECT telefon FROM oda WHERE odano = '202' AND odatipi = 2"))

               ClickRow(f.OdaGrd, "101")
               f.BtnOdaSil.PerformClick()
               Assert.Equal("102,103,202", Firsts(f.OdaGrd))
               Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM oda"))
           End Sub)
    End Sub

    <Fact>
    Public Sub UserIsAddedLogsInThroughForm9AndIsDeleted()
        Ui(Sub()
               NewData()
               Dim f = Open17()
               f.SSTab1.SelectedIndex = 2
               ' Both users share the code AYSE, so the second is refused as a duplicate and only
               ' Ayşe Kaya is listed: the login code is what must be unique.
               For Each Adi In {"Ayşe Kaya", "Ali Kaya"}
                   f.adi.Text = Adi
                   f.kulkod.Text = "AYSE"
                   f.kulsif.Text = "s1"
                   f.supervisor.Checked = True
                   f.Command3.PerformClick()
               Next
               Assert.Contains("Daha Önce Girilmiş", LastMessage())
               Assert.Equal("Ayşe Kaya", Firsts(f.KulGrd))

               Dim Mesaj = ""
               ' The login dialog accepts the new user's code and password, and its mesaj label
               ' text is captured before the dialog is closed.
               Answer(Of Form9)(Sub(l)
                                    l.kullanici.Text = "AYSE"
                                    l.sifre.Text = "s1"
                                    l.kaydet.PerformClick()
                                    Mesaj = l.mesaj.Text
                                    l.Close()
                                End Sub)
               Forms.Form9.Dispose()
               Forms.Form9.ShowDialog()
               Assert.Equal("İyi çalışmalar...", Mesaj)

               ClickRow(f.KulGrd, "Ayşe Kaya")
               ' Selecting the user loads the stored password back into kulsif.
               Assert.Equal("s1", f.kulsif.Text)
               f.Command4.PerformClick()
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM personel"))
               Assert.Equal(0, f.KulGrd.Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceCustomerIsAddedOnceEditedAndDeleted()
        Ui(Sub()
               NewData()
               Dim f = Open17()
               f.SSTab1.SelectedIndex = 3
               ' "mavi tur" is refused as a duplicate of "Mavi Tur", so invoice customer names are
               ' compared ignoring case.
               For Each Adi In {"Mavi Tur", "mavi tur"}
                   f.TxtMusAdi.Text = Adi
                   f.TxtVerNo.Text = "123"
                   f.Button6.PerformClick()
               Next
               Assert.Contains("fatura bilgisi var", LastMessage())
               Assert.Equal("Mavi Tur", Firsts(f.GrdFatBil))

               f.Button4.PerformClick()
               ' Clicking the row reloads its tax number, and saving with a new title then updates
               ' that same acenta row, found by AcentaAdi.
               ClickRow(f.GrdFatBil, "Mavi Tur")
               Assert.Equal("123", f.TxtVerNo.Text)
               f.TxtUnvan.Text = "Mavi Turizm Ltd"
               f.Button6.PerformClick()
               Assert.Equal("Mavi Turizm Ltd", Scalar("SELECT Unvan FROM acenta WHERE AcentaAdi = 'Mavi Tur'"))

               ClickRow(f.GrdFatBil, "Mavi Tur")
               f.Button5.PerformClick()
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM acenta"))
               Assert.Equal(0, f.GrdFatBil.Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub AkbsAndWiFiTabsAreSavedToRegistry()
        Ui(Sub() KeepRegistry(
            Sub()
                NewData()
                Dim f = Open17()
                ' Both tabs write to the registry, so the test runs inside KeepRegistry to restore
                ' the machine's values.
                f.SSTab1.SelectedIndex = 4
                f.AkbsProgDiz.Text = "/opt/kbs/KBS_Lokal.exe"
                f.AkbsProgSif.Text = "gizli"
                f.OGSEnable.Checked = True
                ' "2330" is stored in sabitler.AkbsRunTime as "23:30", so the four-digit time gets
                ' a colon.
                f.XmlGonSaat.Text = "2330"
                f.OptSendWeb.Checked = True
                f.Button2.PerformClick()
                ' The check box and the option button are stored as the string "1", while the
                ' password goes to sabitler.AkbsProgPass.
                Assert.Equal("/opt/kbs/KBS_Lokal.exe", Registry.GetValue(RegKey, "AKBS Program Dizini", Nothing))
                Assert.Equal("1", Registry.GetValue(RegKey, "Otomatik Gonderme Onay", Nothing))
                Assert.Equal("1", Registry.GetValue(RegKey, "Otomatik XML Gönderiminde EGM Web Servisini Kullan", Nothing))
                Assert.Equal("gizli", Scalar("SELECT AkbsProgPass FROM sabitler"))
                Assert.Equal("23:30", Scalar("SELECT AkbsRunTime FROM sabitler"))
                Assert.Equal(1S, s_OtoXml)
                Assert.Equal("gizli", s_AkbsProgPass)

                f.SSTab1.SelectedIndex = 5
                f.TxtWiFiPass.Text = "wifi123"
                f.TxtCommLogFoldPath.Text = "/tmp/ortaklog"
                ' The WiFi tab's button writes the password to the registry and sets
                ' s_CommLogFoldPath at once.
                f.BtnWiFiKaydet.PerformClick()
                Assert.Equal("wifi123", Registry.GetValue(RegKey, "WiFi Password", Nothing))
                Assert.Equal("/tmp/ortaklog", s_CommLogFoldPath)
            End Sub))
    End Sub

    <Fact>
    Public Sub AkbsTestStartsRunAkbsOnTheTestFile()
        Ui(Sub()
               NewData()
               ' The expected text shows that RunAkbs.exe.log beside the test assembly holds the
               ' arguments the program was started with; an old log is deleted so only this run is
               ' read.
               Dim Log = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Form17).Assembly.Location), "RunAkbs.exe.log")
               IO.File.Delete(Log)
               Dim f = Open17()
               f.SSTab1.SelectedIndex = 4
               f.AkbsProgSif.Text = "12"
               f.AkbsProgDiz.Text = "/opt/kbs/KBS_Lokal.exe"
               f.OGSEnable.Checked = False
               ' The button does not wait for the started program, so the test polls for the log
               ' for up to 20 seconds.
               f.BtnOtoAkbsTest.PerformClick()
               Dim Son = Now.AddSeconds(20)
               Do Until IO.File.Exists(Log) OrElse Now > Son
                   Threading.Thread.Sleep(100)
               Loop
               ' The expected arguments are the password, the program path and "@Test@", each
               ' quoted, ending with a line feed.
               Assert.Equal("""12"" ""/opt/kbs/KBS_Lokal.exe"" ""@Test@""" & vbLf, IO.File.ReadAllText(Log))
           End Sub)
    End Sub

End Class
