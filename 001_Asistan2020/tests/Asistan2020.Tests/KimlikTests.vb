Imports System.IO
Imports System.Xml.Linq

''' <summary>Guest identity records: Form18, the XML file for the KBS end unit, Form21, duplicates.</summary>
Public Class KimlikTests

    ''' <summary>
    ''' Fixed reference day for the whole class. Each guest's stay is placed around it, so the
    ''' one-day range Gun..Gun picks out some guests and leaves out others.
    ''' </summary>
    Private Shared ReadOnly Gun As Date = New Date(2024, 5, 10)

    ''' <summary>
    ''' Inserts one guest in room 101 with surname Kaya and nationality TC. The identity number is
    ''' the name's length followed by ten zeros, so "Ali" gets "30000000000". Names of equal length
    ''' share a number: "Veli" and "Eski" both get "40000000000". Rez fills Rezervasyon and is 0
    ''' unless given.
    ''' </summary>
    Private Shared Sub Misafir(ByVal Adi As String, ByVal Gelis As Date, ByVal Gidis As Date, Optional ByVal Rez As Short = 0)
        Scalar("INSERT INTO kimlik (TCKimlikNo, MusAdi, Soyadi, OdaNo, GelisTarihi, AyrilisTarihi, DogumTarihi, Rezervasyon, Uyrugu) VALUES (?, ?, 'Kaya', '101', ?, ?, ?, ?, 'TC')",
               Adi.Length & "0000000000", Adi, Gelis, Gidis, Date.FromOADate(401769), Rez)
    End Sub

    ''' <summary>
    ''' The table name is joined into the SQL text as it is, so callers pass only fixed table names.
    ''' </summary>
    Private Shared Function Sayi(ByVal Tablo As String) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM " & Tablo))
    End Function

    <Fact>
    Public Sub Form18_SavesReopensEditsAndDeletesAGuest()
        Ui(Sub()
               NewData()
               ' A room row is added before Form18 opens, so that "101" can be chosen in k_OdaNo.
               Scalar("INSERT INTO oda (odano) VALUES ('101')")
               ShowMain()
               Forms.Form18.Show()
               ' The licence gate is opened again after each Show and before each button action in
               ' these tests.
               OpenLicenceGate()
               Forms.Form18.k_KimlikNo.Text = "12345678901"
               Forms.Form18.k_Adi.Text = "Ali"
               Forms.Form18.k_Soyadi.Text = "Kaya"
               Forms.Form18.k_OdaNo.SelectedItem = "101"
               Forms.Form18.k_OdaUcreti.Text = "150.5"
               Forms.Form18.BtnKay.PerformClick()
               ' The query also checks what was stored without being typed: Uyrugu is 'TC', and
               ' the text "150.5" is saved as the number 150.5.
               Dim Id = CInt(Scalar("SELECT KimRecNo FROM kimlik WHERE TCKimlikNo = '12345678901' AND Uyrugu = 'TC' AND OdaUcreti = 150.5"))
               Assert.Equal(1, Forms.Form18.GrdMisafir.RowCount)

               ' A record number set before the form is shown makes the form load that guest. The
               ' form then resets GloKimRecNo to 0, which the next assertions check along with the
               ' loaded fields.
               GloKimRecNo = Id
               Forms.Form18.Dispose()
               Forms.Form18.Show()
               Assert.Equal(0, GloKimRecNo)
               Assert.Equal("Kaya", Forms.Form18.k_Soyadi.Text)
               Assert.Equal("101", Forms.Form18.k_OdaNo.Text)
               OpenLicenceGate()
               Forms.Form18.k_Soyadi.Text = "Kara"
               Forms.Form18.BtnKay.PerformClick()
               Assert.Equal("Kara", Scalar("SELECT Soyadi FROM kimlik WHERE KimRecNo = ?", Id))
               ' The edit changed the existing row: there is still exactly one guest.
               Assert.Equal(1, Sayi("kimlik"))

               GloKimRecNo = Id
               Forms.Form18.Dispose()
               Forms.Form18.Show()
               OpenLicenceGate()
               ' BtnSil deletes the guest that was loaded through GloKimRecNo.
               Forms.Form18.BtnSil.PerformClick()
               Assert.Equal(0, Sayi("kimlik"))
           End Sub)
    End Sub

    <Fact>
    Public Sub Form18_RequiredFieldsBlackListWarningAndShortcut()
        Ui(Sub()
               NewData()
               Scalar("INSERT INTO oda (odano) VALUES ('101')")
               Scalar("INSERT INTO karaliste (KaraListeVip, TcKimlikNo, Adi, Soyadi, Aciklama) VALUES (0, '11111111111', 'Ali', 'Kaya', '')")
               ShowMain()
               Forms.Form18.Show()
               OpenLicenceGate()
               Forms.Form18.k_KimlikNo.Text = "11111111111"
               Forms.Form18.k_Adi.Text = "Ali"
               Forms.Form18.k_Soyadi.Text = "Kaya"
               Forms.Form18.k_OdaNo.SelectedItem = "101"
               Try
                   ' Turns on the required-field check for this one save. The Finally block sets
                   ' it back to 0 even if the click throws, so later tests run without the check.
                   s_ChckFields = 1
                   Forms.Form18.BtnKay.PerformClick()
               Finally
                   s_ChckFields = 0
               End Try
               ' The check stops the save. Its message names the missing fields (among them
               ' "Baba"), and no row is written.
               Assert.Contains("Zorunlu", LastMessage())
               Assert.Contains("Baba", LastMessage())
               Assert.Equal(0, Sayi("kimlik"))

               ' BtnKaraListe carries the identity number and surname over to Form12 and leaves
               ' GloTcKimNo empty.
               Forms.Form18.BtnKaraListe.PerformClick()
               Assert.Equal("11111111111", Forms.Form12.TxtTcKimNo.Text)
               Assert.Equal("Kaya", Forms.Form12.TxtSoyadi.Text)
               Assert.Equal("", GloTcKimNo)
               OpenLicenceGate()

               ' With the check off, the save goes through. The guest's number is on the
               ' blacklist, so a "Kara Liste" warning appears, yet the row is still saved.
               Forms.Form18.BtnKay.PerformClick()
               Assert.Contains("KARA LİSTEDE", Messages.Single(Function(m) m.StartsWith("Kara Liste")))
               Assert.Equal(1, Sayi("kimlik"))
           End Sub)
    End Sub

    <Fact>
    Public Sub KimlikBildir_WritesTheRangesGuestsToOneFile()
        Ui(Sub()
               Dim Dizin = NewData()
               s_DataDiz = Dizin & "\"
               ' Ali arrives on Gun and Veli leaves on Gun, so both fall in the range. "Rez" is a
               ' reservation and Eski left days before; neither of them appears in the file.
               Misafir("Ali", Gun, Gun.AddDays(2))
               Misafir("Veli", Gun.AddDays(-3), Gun)
               Misafir("Rez", Gun, Gun.AddDays(1), 1)
               Misafir("Eski", Gun.AddDays(-9), Gun.AddDays(-5))
               ' "XML Dosyası Hazırla": the range in Form15, then the file.
               ShowMain()
               OpenLicenceGate()
               Answer(Of Form15)(Sub(f)
                                     f.DtpBas.Value = Gun : f.DtpBit.Value = Gun
                                     f.BtnTamam.PerformClick()
                                 End Sub)
               Forms.MDIForm1.veraktar.PerformClick()
               Dim Adlar = XDocument.Load(Directory.GetFiles(Dizin, "KBS_*.xml").Single()).Descendants("MusAdi").Select(Function(x) x.Value)
               ' Only Veli and Ali are written, in that order.
               Assert.Equal({"Veli", "Ali"}, Adlar)

               ' A range thirty days later holds no guest. No text is produced and no second KBS
               ' file appears, as the Single check shows.
               RpBasTar = Gun.AddDays(30) : RpBitTar = RpBasTar
               F1FKimlikBildir()
               Assert.Equal("", GloImgStr)
               Assert.Single(Directory.GetFiles(Dizin, "KBS_*.xml"))
           End Sub)
    End Sub

    <Fact>
    Public Sub LaunchAkbs_StartsRunAkbsWithPasswordProgramAndFile()
        ' RunAkbs.exe beside the program writes this log. It is deleted first so that text from an
        ' earlier run is not read.
        Dim Kayit = Path.Combine(ProgramDir(), "RunAkbs.exe.log")
        File.Delete(Kayit)
        Ui(Sub()
               s_AkbsProgPass = "sifre"
               s_AkbsProgDir = "C:\KBS\KBS_Lokal.exe"
               ' Behind the licence's expiry date in veraktar_Click, so called as that handler does.
               GetType(MDIForm1).GetMethod("F1FLaunchAkbs", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.MDIForm1, {"C:\XML\KBS_1.xml"})
           End Sub)
        ' The stand-in runs on its own; its line is complete once it ends with a line feed.
        For i = 1 To 100
            ' Waits up to about ten seconds (100 × 100 ms) until the line ends with a line feed.
            If File.Exists(Kayit) AndAlso File.ReadAllText(Kayit).EndsWith(vbLf) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The three arguments arrive quoted, in this order: password, KBS program path, XML file.
        Assert.Equal("""sifre"" ""C:\KBS\KBS_Lokal.exe"" ""C:\XML\KBS_1.xml""", File.ReadAllText(Kayit).Trim())
    End Sub

    <Fact>
    Public Sub Form21_AddsTheFilesGuestsOnceAndRestoresChangedOnes()
        Ui(Sub()
               ' The first database writes a KBS file holding Ali and Veli. Form21 later reads its
               ' guests from that file.
               s_DataDiz = NewData() & "\"
               Misafir("Ali", Gun, Gun.AddDays(2))
               Misafir("Veli", Gun.AddDays(-3), Gun)
               RpBasTar = Gun : RpBitTar = Gun
               OpenLicenceGate()
               F1FKimlikBildir()

               ' Another NewData starts a new database, so the two guests can reach it only from
               ' the file.
               NewData()
               ShowMain()
               Forms.Form21.Show()
               OpenLicenceGate()
               Forms.Form21.BtnGuncelle.PerformClick()
               Assert.Equal(2, Sayi("kimlik"))
               Assert.Contains("2 Misafir Eklendi, 0 Misafir Güncellendi", LastMessage())
               ' A second run finds both guests already present and adds none.
               Forms.Form21.BtnGuncelle.PerformClick()
               Assert.Equal(2, Sayi("kimlik"))
               Assert.Contains("0 Misafir Eklendi, 0 Misafir Güncellendi", LastMessage())

               ' Ali's room is changed by hand. The next run counts him as updated and restores
               ' room 101 from the file.
               Scalar("UPDATE kimlik SET OdaNo = '999' WHERE MusAdi = 'Ali'")
               Forms.Form21.BtnGuncelle.PerformClick()
               Assert.Contains("0 Misafir Eklendi, 1 Misafir Güncellendi", LastMessage())
               Assert.Equal("101", Scalar("SELECT OdaNo FROM kimlik WHERE MusAdi = 'Ali'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub DelDuplicate_KeepsOneOfTwoIdenticalGuestsAndABackup()
        Ui(Sub()
               NewData()
               ' The two rows are alike in every inserted field, including the identity number.
               Misafir("Ali", Gun, Gun.AddDays(2))
               Misafir("Ali", Gun, Gun.AddDays(2))
               ' Yes: the duplicates of the same arrival; Yes: confirmed.
               Forms.MDIForm1.MnuDelDuplicate.PerformClick()
               Assert.EndsWith("|İşlem Tamamlandı...", LastMessage())
               Assert.Equal(1, Sayi("kimlik"))
               ' Before deleting, the operation keeps a copy of the database as A2020AORG.mdb in
               ' GloAppPath.
               Assert.True(File.Exists(GloAppPath & "\A2020AORG.mdb"))
           End Sub)
    End Sub

End Class
