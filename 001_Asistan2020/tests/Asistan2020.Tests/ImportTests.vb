Imports System.IO
Imports System.Reflection

''' <summary>Importing an earlier database (F1FImportDB) and the finder Form8.</summary>
Public Class ImportTests

    ''' <summary>
    ''' An earlier database in a folder of its own (A2020APrv.mdb, made from the shipped schema) with two
    ''' guests and a row in each other kept table; GloAppPath is left as it was.
    ''' </summary>
    Private Shared Function EskiDb(ByVal dir As String) As String
        Dim Cari = GloAppPath
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(ShippedData(), "A2020A.sql"), Path.Combine(dir, "A2020A.sql"))
        GloAppPath = dir
        Scalar("INSERT INTO kimlik (TCKimlikNo, MusAdi, Soyadi, OdaNo, GelisTarihi, AyrilisTarihi) VALUES ('11111111110', 'Ali', 'Eski', '101', ?, ?)", #3/1/2024#, #3/4/2024#)
        Scalar("INSERT INTO kimlik (TCKimlikNo, MusAdi, Soyadi, OdaNo, GelisTarihi, AyrilisTarihi) VALUES ('22222222220', 'Veli', 'Eski', '102', ?, ?)", #3/2/2024#, #3/5/2024#)
        Scalar("INSERT INTO notlar (odano, tarih, saat, kime, birakilannot) VALUES ('101', '2024-03-02', '10:00', 'Ali', 'Not')")
        Scalar("INSERT INTO karaliste (KaraListeVip, TcKimlikNo, Adi, Soyadi) VALUES (0, '33333333330', 'Kara', 'Liste')")
        Scalar("INSERT INTO acenta (AcentaAdi, Unvan) VALUES ('ABC', 'ABC Ltd')")
        Scalar("INSERT INTO cari (tarih, odano, borc, aciklama) VALUES (?, '101', 50, 'Minibar')", #3/2/2024#)
        ' The stand-in made A2020A.mdb from the .sql beside it; only the renamed .mdb stays.
        File.Delete(Path.Combine(dir, "A2020A.sql"))
        File.Move(Path.Combine(dir, "A2020A.mdb"), Path.Combine(dir, "A2020APrv.mdb"))
        GloAppPath = Cari
        Return Path.Combine(dir, "A2020APrv.mdb")
    End Function

    ''' <summary>Row counts of the kept tables of the current database, as one text.</summary>
    Private Shared Function Sayilar() As String
        Return String.Join(",", {"kimlik", "notlar", "karaliste", "acenta", "cari"}.Select(Function(t) CStr(Scalar("SELECT COUNT(*) FROM " & t))))
    End Function

    <Fact>
    Public Sub BulVeAl_OncekiMisafirlerBirKezGelir()
        Ui(Sub()
               Dim Data = NewData()
               s_DbBackDiz = Path.Combine(Data, "Yedek") & "\"
               EskiDb(Path.Combine(Data, "Yedek"))
               ' A guest of the current database that the earlier one also holds stays one row.
               Scalar("INSERT INTO kimlik (TCKimlikNo, MusAdi, Soyadi, OdaNo, GelisTarihi, AyrilisTarihi) VALUES ('11111111110', 'Ali', 'Eski', '101', ?, ?)", #3/1/2024#, #3/4/2024#)
               Dim Satir As Integer, Ana = Form15Tests.YeniAna()
               For i = 1 To 2
                   Answer(Of Form8)(Sub(f)
                                        Satir = f.GrdBul.RowCount
                                        f.GrdBul.CurrentCell = Nothing
                                        f.GrdBul.CurrentCell = f.GrdBul.Rows(0).Cells(0)
                                        f.BtnSec.PerformClick()
                                    End Sub)
                   Ana.ArcPrvDbBulAl.PerformClick()
                   Assert.Equal("2,1,1,1,1", Sayilar())
               Next
               ' Listed: the earlier database in the backup folder, not the one in use.
               Assert.Equal(1, Satir)
               Assert.Equal(0, RrActSw)
               Assert.Equal("Veli", Scalar("SELECT MusAdi FROM kimlik WHERE TCKimlikNo = '22222222220'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub VeritabaniAl_DosyaSorulur()
        Ui(Sub()
               Dim Eski = EskiDb(Path.Combine(NewData(), "Eski"))
               Dim Ana = Form15Tests.YeniAna()
               ' Mono's file dialog window (its first start may say the Desktop folder is missing).
               Answer(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic), Sub(f)
                                   Dim Fld = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ana.OpenFileDialog1)
                                   CType(Fld("fileNameComboBox"), ComboBox).Text = Eski
                                   CType(Fld("openSaveButton"), Button).PerformClick()
                               End Sub)
               Ana.ArcPrvDbBul.PerformClick()
               Assert.Equal("2,1,1,1,1", Sayilar())
           End Sub)
    End Sub

    <Fact>
    Public Sub AktivasyonSonrasi_OncekiVeritabaniAlinir()
        Ui(Sub()
               Dim Data = NewData()
               Dim Eski = EskiDb(Path.Combine(Data, "Eski"))
               Const Anahtar = "HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro"
               My.Computer.Registry.SetValue(Anahtar, "Guncel Database Dosyasi", Eski)
               s_DbImpSw = 0 : s_MusKodu = ""
               ' Stands where activation succeeded: the licensed program hides the item (MDIForm1.Load.vb:145).
               Dim Ana = Form15Tests.YeniAna()
               Ana.MnuRegist.Visible = False
               Answer(Of Form7)(Sub(f) f.Close())
               Ana.MnuRegist_Click(Nothing, Nothing)
               Assert.Equal("2,1,1,1,1", Sayilar())
               Assert.Equal(1, s_DbImpSw)
               Assert.Equal(Data & "\A2020A.mdb", My.Computer.Registry.GetValue(Anahtar, "Guncel Database Dosyasi", Nothing))
           End Sub)
    End Sub

    <Fact>
    Public Sub FaturaMusteriBul_MusteriBilgileriniDoldurur()
        Ui(Sub()
               NewData()
               Scalar("INSERT INTO acenta (AcentaAdi, Unvan, VergiDairesi, VergiNo, Adres1, Adres2) VALUES ('ABD', 'Abd AŞ', 'Kadıköy', '999', 'Cad. 2', 'İstanbul')")
               Scalar("INSERT INTO acenta (AcentaAdi, Unvan, VergiDairesi, VergiNo, Adres1, Adres2) VALUES ('ABC', 'ABC Ltd', 'Beyoğlu', '123', 'Sok. 1', 'İstanbul')")
               Scalar("INSERT INTO acenta (AcentaAdi, Unvan) VALUES ('XYZ', 'Xyz')")
               Form15Tests.YeniAna()
               ShowMain()
               Dim F23 = Forms.Form23
               F23.Show()
               Dim Bul = Sub() F23.BtnMusKodBul.PerformClick()
               Dim Satir As Integer
               F23.TxtMusKod.Text = "AB"
               Answer(Of Form8)(Sub(f)
                                    Satir = f.GrdBul.RowCount
                                    f.GrdBul.CurrentCell = f.GrdBul.Rows(0).Cells(0)
                                    f.BtnSec.PerformClick()
                                End Sub)
               Bul()
               Assert.Equal(2, Satir)
               Assert.Equal({"ABC", "ABC Ltd", "Beyoğlu", "123", "Sok. 1", "İstanbul"}, {F23.TxtMusKod.Text, F23.unvan.Text, F23.verda.Text, F23.verno.Text, F23.adrs1.Text, F23.adrs2.Text})
               Assert.Equal(0, RrActSw)

               ' Closing the finder chooses nothing.
               F23.TxtMusKod.Text = "AB"
               Answer(Of Form8)(Sub(f) f.BtnKapat.PerformClick())
               Bul()
               Assert.Equal("", F23.TxtMusKod.Text)
           End Sub)
    End Sub

End Class
