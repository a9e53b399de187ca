Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports HarmonyLib

''' <summary>
''' Reports: each report item of MDIForm1 opens Form1 with the rows of the data made
''' here; Form10's filters, the phone calls the exchange sends, the folio's room charges, the
''' accommodation certificate's room-mates and the occupancy limit.
''' </summary>
Public Class RaporTests

    Private Shared ReadOnly T As Date = Date.Today
    Private Shared Ali As Integer

    ''' <summary>
    ''' Runs body with the main window shown, on a fresh database holding five guests and two
    ''' payments, behind the licence check. Form1 and Form10 test the licence inside their own Load,
    ''' right after TstKey, so here the gate opens after every TstKey call (a postfix on it).
    ''' </summary>
    Private Shared Sub Rapor(ByVal body As Action)
        Ui(Sub()
               NewData()
               ShowMain()
               s_firmaadi = "Deneme Otel" : s_odatop = 5 : s_KonFormText = "Belge metni"
               Ali = Misafir("Ali", "101", "11111111110", "TC", T.AddDays(-2), T.AddDays(2), DateSerial(Year(T) - 40, 1, 1))
               Misafir("Ayşe", "101", "22222222220", "TC", T.AddDays(-2), T.AddDays(1), DateSerial(Year(T) - 35, 1, 1))
               Misafir("Hans", "202", "", "DEU", T.AddDays(3), T.AddDays(5), DateSerial(1970, 1, 1))
               Misafir("Eva", "303", "", "DEU", T.AddDays(-10), T.AddDays(-5), DateSerial(3000, 1, 1))
               Misafir("Mia", "404", "", "TC", DateSerial(2024, 2, 10), DateSerial(2024, 2, 20), DateSerial(1990, 1, 1))
               Scalar("UPDATE kimlik SET OdaUcreti = 100 WHERE MusAdi = 'Ali'")
               Scalar("UPDATE kimlik SET OdaUcreti = 80, CheckOutSw = 1 WHERE MusAdi = 'Eva'")
               Cari(2, 4, "101", "Nakit", 0, 250, T)
               Cari(2, 4, "101", "Nakit", 0, 50, T.AddDays(-1))
               Dim Yama As New Harmony("rapor.tests")
               Yama.Patch(GetType(Form1).Assembly.GetType("Asistan2020.Module1").GetMethod("TstKey"), postfix:=New HarmonyMethod(GetType(TestEnv).GetMethod("OpenLicenceGate")))
               Try
                   body()
               Finally
                   Yama.UnpatchAll("rapor.tests")
               End Try
           End Sub)
    End Sub

    Private Shared Function Misafir(ByVal Ad As String, ByVal Oda As String, ByVal Tc As String, ByVal Uyruk As String, ByVal Gel As Date, ByVal Git As Date, ByVal Dogum As Date) As Integer
        Scalar("INSERT INTO kimlik (MusAdi, Soyadi, OdaNo, TCKimlikNo, Uyrugu, GelisTarihi, AyrilisTarihi, DogumTarihi) VALUES (?, 'Kaya', ?, ?, ?, ?, ?, ?)", Ad, Oda, Tc, Uyruk, Gel, Git, Dogum)
        Return CInt(Scalar("SELECT MAX(KimRecNo) FROM kimlik"))
    End Function

    Private Shared Sub Cari(ByVal Ekstra As Integer, ByVal Islem As Integer, ByVal Oda As String, ByVal Aciklama As String, ByVal Borc As Double, ByVal Alacak As Double, ByVal Tarih As Date)
        Scalar("INSERT INTO cari (ekstrakodu, islemturu, odano, aciklama, borc, alacak, tarih, deletesw) VALUES (?, ?, ?, ?, ?, ?, ?, 0)", Ekstra, Islem, Oda, Aciklama, Borc, Alacak, Tarih)
    End Sub

    ''' <summary>Clicks a menu item of the main window, as the user does.</summary>
    Private Shared Sub Tikla(ByVal Oge As String)
        Dim Ana = Forms.MDIForm1
        CType(Ana.GetType().GetProperty(Oge, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Ana), ToolStripItem).PerformClick()
    End Sub

    ''' <summary>Answers the next Form15 with the range bas .. bit and OK.</summary>
    Private Shared Sub Aralik(ByVal Bas As Date, ByVal Bit As Date)
        Answer(Of Form15)(Sub(f)
                              f.DtpBas.Value = Bas : f.DtpBit.Value = Bit
                              f.BtnTamam.PerformClick()
                          End Sub)
    End Sub

    Private Shared Function Acik() As Form1
        Return Application.OpenForms.OfType(Of Form1)().SingleOrDefault()
    End Function

    ''' <summary>The rows of the report on screen, each its cells' text.</summary>
    Private Shared Function Satirlar() As String()()
        Return Acik().ReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()).ToArray()
    End Function

    ''' <summary>The header lines (title and parameters) of the report on screen.</summary>
    Private Shared Function Ust() As String
        Return Acik().ReportViewer1.Controls.OfType(Of Label)().Single().Text
    End Function

    ''' <summary>Each row holds one of the values and together they are the values (any order).</summary>
    Private Shared Sub Gosterir(ByVal ParamArray Degerler() As String)
        Dim Bulunan = Satirlar().Select(Function(s) s.FirstOrDefault(Function(h) Degerler.Contains(h))).OrderBy(Function(x) x).ToArray()
        Assert.Equal(Degerler.OrderBy(Function(x) x).ToArray(), Bulunan)
    End Sub

    <Theory>
    <InlineData("ToolStripMenuItem2", 0, 0, "Ali|Ayşe")>
    <InlineData("ToolStripMenuItem3", 0, 0, "Ali|Ayşe")>
    <InlineData("ToolStripMenuItem4", -10, 0, "Türkiye|Türkiye|Germany")>
    <InlineData("MnuGelMisList", -2, -2, "Ali|Ayşe")>
    <InlineData("MnuKonMisList", 0, 0, "Ali|Ayşe")>
    <InlineData("MnuGlcMisList", 1, 5, "Hans")>
    <InlineData("MnuGidMisList", -6, -5, "Eva")>
    <InlineData("MnuGunMusList", 0, 0, "Ali|Ayşe")>
    <InlineData("MnuKasRap", 0, 0, "250")>
    Public Sub RaporOgesiSatirlariGosterir(ByVal Oge As String, ByVal Bas As Integer, ByVal Bit As Integer, ByVal Beklenen As String)
        Rapor(Sub()
                  Aralik(T.AddDays(Bas), T.AddDays(Bit))
                  Tikla(Oge)
                  Gosterir(Beklenen.Split("|"c))
                  Assert.Contains("Deneme Otel", Ust())
              End Sub)
    End Sub

    <Fact>
    Public Sub KimlikListesiSuzgecleriDaraltirIptalRaporAcmaz()
        Rapor(Sub()
                  Dim Suz = Sub(Ayar As Action(Of Form10))
                                Answer(Of Form10)(Sub(f)
                                                      Ayar(f)
                                                      f.Command2.PerformClick()
                                                  End Sub)
                                Tikla("ToolStripMenuItem1")
                            End Sub
                  Suz(Sub(f) Return)
                  Gosterir("Ali", "Ayşe", "Hans", "Eva", "Mia")
                  Suz(Sub(f) f.k_Adi.Text = "Ali")
                  Gosterir("Ali")
                  Suz(Sub(f) f.k_KimlikNo.Text = "22222222220")
                  Gosterir("Ayşe")
                  Suz(Sub(f) f.K_Uyrugu.SelectedIndex = f.K_Uyrugu.FindString("Germany"))
                  Gosterir("Hans", "Eva")
                  Suz(Sub(f)
                          f.k_GelTar.Text = T.AddDays(-1).ToString("MM/dd/yyyy")
                          f.k_GitTar.Text = T.AddDays(2).ToString("MM/dd/yyyy")
                      End Sub)
                  Gosterir("Ali")

                  Acik().Dispose()
                  Answer(Of Form10)(Sub(f) f.Command1.PerformClick())
                  Tikla("ToolStripMenuItem1")
                  Assert.Null(Acik())
                  Answer(Of Form15)(Sub(f) f.BtnIptal.PerformClick())
                  Tikla("MnuGelMisList")
                  Assert.Null(Acik())
              End Sub)
    End Sub

    ''' <summary>
    ''' The calls the exchange sends are stored with their tariff price (the longest area code
    ''' that starts the number), and the report lists those of the range.
    ''' </summary>
    <Fact>
    Public Sub TelefonRaporuSantralinGonderdigiGorusmeleri()
        Rapor(Sub()
                  Scalar("INSERT INTO tarifgrup (sersagno, tarifgrupno, targrupadi, kontorbrfy, defgrup) VALUES (1, 2, 'Genel', 0, 1)")
                  Scalar("INSERT INTO tarife (tarifgrupno, tarifeno, tarifeadi, norsn, nortut) VALUES (2, 1, 'Şehir', 60, 0.5)")
                  Scalar("INSERT INTO tarife (tarifgrupno, tarifeno, tarifeadi, norsn, nortut) VALUES (2, 2, 'Şehirlerarası', 60, 2)")
                  Scalar("INSERT INTO areas (tarifgrupno, argrupno, areaname, areacode, fygrupno, koduzn) VALUES (2, 1, 'İstanbul', '0212', 1, 4)")
                  Scalar("INSERT INTO areas (tarifgrupno, argrupno, areaname, areacode, fygrupno, koduzn) VALUES (2, 1, 'Yurt içi', '0', 2, 1)")
                  Dim Santral As New TcpListener(IPAddress.Loopback, 1962)
                  Santral.Start()
                  Dim Gonder = Task.Run(Sub()
                                            Using c = Santral.AcceptTcpClient(), y As New StreamWriter(c.GetStream())
                                                y.WriteLine(T.ToString("dd.MM.yyyy") & " 10:15 101 02125551234 61")
                                                y.WriteLine(T.AddDays(-1).ToString("dd.MM.yyyy") & " 09:00 102 03125550000 30")
                                                y.WriteLine("SANTRAL HAZIR")
                                            End Using
                                        End Sub)
                  Try
                      Aralik(T, T)
                      Tikla("TelGorRapToolStripMenuItem")
                  Finally
                      Santral.Stop()
                  End Try
                  Gonder.Wait()
                  Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM santral")))
                  Assert.Equal(2, CDbl(Scalar("SELECT ucret FROM santral WHERE dahili = '102'")))
                  Dim Satir = Satirlar().Single()
                  Assert.Contains("02125551234", Satir)
                  Assert.Contains("1", Satir)
              End Sub)
    End Sub

    ''' <summary>
    ''' The folio shows the staying guests' nightly room charges (posted once a night up to
    ''' today) beside the extras and payments of the range; a checked-out guest gets none.
    ''' </summary>
    <Fact>
    Public Sub MusteriFoliosuOdaUcretleriyle()
        Rapor(Sub()
                  Cari(3, 3, "101", "Minibar", 40, 0, T.AddDays(-1))
                  Cari(3, 4, "İşletme", "Elektrik", 999, 0, T)
                  For i = 1 To 2
                      Aralik(T.AddDays(-2), T)
                      Tikla("MnuMusFol")
                  Next
                  Gosterir("Oda Ücreti", "Oda Ücreti", "Oda Ücreti", "Minibar", "Nakit", "Nakit")
                  Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM cari WHERE ekstrakodu = 1 AND islemturu = 3 AND borc = 100 AND odano = '101'")))
              End Sub)
    End Sub

    <Fact>
    Public Sub KonaklamaBelgesiOdaArkadaslariniListeler()
        Rapor(Sub()
                  Answer(Of Form15)(Sub(f)
                                        f.GrdMisafir.CurrentCell = f.GrdMisafir.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = Ali).Cells(0)
                                        f.BtnTamam.PerformClick()
                                    End Sub)
                  Tikla("MnuKonBel")
                  Gosterir("Ali")
                  Assert.Contains("22222222220", Ust())
                  Assert.Contains("Ayşe Kaya", Ust())
                  Assert.Contains("Belge metni", Ust())
              End Sub)
    End Sub

    ''' <summary>
    ''' The by-country report shows the clipped stay as dates; the cash report the day's total and
    ''' the cash total (carry-over 50 from yesterday's payment, today's 250).
    ''' </summary>
    <Fact>
    Public Sub UlkeRaporuTarihleriKasaRaporuToplamlari()
        Rapor(Sub()
                  Aralik(DateSerial(2024, 2, 1), DateSerial(2024, 2, 15))
                  Tikla("ToolStripMenuItem4")
                  Assert.Equal("Türkiye|TC|02/10/2024|02/15/2024", String.Join("|", Satirlar().Single()))
                  Aralik(T, T)
                  Tikla("MnuKasRap")
                  Dim Satir = Ust().Split({vbCrLf, vbLf}, StringSplitOptions.None)
                  Assert.Equal("250", Satir(Array.FindIndex(Satir, Function(u) u.EndsWith("Hareketler Toplamı")) + 1))
                  Assert.Equal("300", Satir(Array.FindIndex(Satir, Function(u) u.EndsWith("Kasa Toplamı")) + 1))
              End Sub)
    End Sub

    ''' <summary>The age and nationality charts count the guests of each ten-year group and country.</summary>
    <Fact>
    Public Sub YasVeMilliyetGruplariniSayar()
        Rapor(Sub()
                  Scalar("UPDATE kimlik SET DogumTarihi = ? WHERE MusAdi = 'Eva'", DateSerial(Year(T) - 38, 6, 1))
                  Aralik(T.AddDays(-10), T)
                  Tikla("YaşGruplarınaGöreMüşterilerToolStripMenuItem")
                  Assert.Equal({"30–39|2", "40–49|1"}, Satirlar().Select(Function(s) String.Join("|", s)).ToArray())
                  Aralik(T.AddDays(-10), T)
                  Tikla("MilliyetlerineGöreMüşterilerToolStripMenuItem")
                  Assert.Equal({"Germany|1", "Türkiye|2"}, Satirlar().Select(Function(s) String.Join("|", s)).ToArray())
              End Sub)
    End Sub

    <Fact>
    Public Sub DolulukOraniAylaraGoreUcYildanUzunAralikReddedilir()
        Rapor(Sub()
                  Aralik(DateSerial(2021, 1, 1), DateSerial(2024, 12, 31))
                  Tikla("AyBazındaDolulukOranıToolStripMenuItem")
                  Assert.Null(Acik())
                  Assert.Contains("3 Yıllık", LastMessage())
                  Aralik(DateSerial(2023, 11, 1), DateSerial(2024, 2, 29))
                  Tikla("AyBazındaDolulukOranıToolStripMenuItem")
                  ' 10 nights of February 2024 over 5 rooms and 29 days: 6 %; the months in calendar order.
                  Assert.Equal({"2023|11|Kasım|0", "2023|12|Aralık|0", "2024|1|Ocak|0", "2024|2|Şubat|6"}, Satirlar().Select(Function(s) String.Join("|", s)).ToArray())
              End Sub)
    End Sub

End Class
