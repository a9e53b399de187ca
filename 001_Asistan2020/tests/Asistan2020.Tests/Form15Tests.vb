''' <summary>Form15, the date/record dialog, and identity deletion through it.</summary>
Public Class Form15Tests

    ''' <summary>
    ''' Fixed reference day; every arrival, departure and folio date below is an offset from it, so
    ''' the expected ranges never depend on the clock.
    ''' </summary>
    Private Shared ReadOnly Gun As Date = New Date(2024, 3, 10)

    ''' <summary>A guest arriving on gelis, leaving on gidis; returns its KimRecNo.</summary>
    Private Shared Function Misafir(ByVal adi As String, ByVal gelis As Date, ByVal gidis As Date, Optional ByVal oda As String = "101") As Integer
        Scalar("INSERT INTO kimlik (MusAdi, Soyadi, OdaNo, GelisTarihi, AyrilisTarihi) VALUES (?, 'Test', ?, ?, ?)", adi, oda, gelis, gidis)
        ' The lookup is by MusAdi alone, so every guest in a test needs a distinct first name, or
        ' the KimRecNo of whichever row Jet returns first comes back.
        Return CInt(Scalar("SELECT KimRecNo FROM kimlik WHERE MusAdi = ?", adi))
    End Function

    ''' <summary>A fresh main window: an earlier test may have left its items disabled (a restricted login).</summary>
    Friend Shared Function YeniAna() As MDIForm1
        ' Disposing the default instance makes the next Forms.MDIForm1 access build a new window,
        ' so menu items left disabled by an earlier test are back as designed.
        Forms.MDIForm1.Dispose()
        Return Forms.MDIForm1
    End Function

    Private Shared Function Adlar() As String
        ' Sorted by name, so assertions compare a stable comma-joined list such as "Ali,Can,Veli"
        ' whatever the insert order.
        Return String.Join(",", Rows("SELECT MusAdi FROM kimlik ORDER BY MusAdi").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Function

    ''' <summary>
    ''' Ali arrives on day -3, Veli on -1 and Can on +1. The range -2..+1 covers the arrivals of
    ''' Veli and Can, and only Ali is left at the end, although Ali leaves on Gun inside the range,
    ''' so deletion goes by arrival date.
    ''' </summary>
    <Fact>
    Public Sub KimlikIptal_SilerAraliktaGelenleri_IptalHicbirSeySilmez()
        Ui(Sub()
               NewData()
               Misafir("Ali", Gun.AddDays(-3), Gun)
               Misafir("Veli", Gun.AddDays(-1), Gun.AddDays(2))
               Misafir("Can", Gun.AddDays(1), Gun.AddDays(3))
               Dim Ana = YeniAna()
               ' Kept as a lambda because the same range and OK press answer the dialog twice:
               ' once unlicensed and once licensed.
               Dim Aralik = Sub(f As Form15)
                                f.DtpBas.Value = Gun.AddDays(-2)
                                f.DtpBit.Value = Gun.AddDays(1)
                                f.BtnTamam.PerformClick()
                            End Sub

               ' Unlicensed, the statement is refused as Jet refuses it: an error, nothing deleted.
               Array.Clear(Q, 0, Q.Length)
               Answer(Of Form15)(Aralik)
               Ana.FyTarGun.PerformClick()
               Assert.Equal("Ali,Can,Veli", Adlar())
               ' Messages entries read "title|text"; they are cleared so the empty check after the
               ' cancel sees only new messages.
               Assert.Contains("Error|Silme İşlemi Sırasında Bir Hata Oluştu...", Messages)
               Messages.Clear()

               ' With the licence gate open, cancelling must delete nothing and show no message at
               ' all.
               OpenLicenceGate()
               Answer(Of Form15)(Sub(f) f.BtnIptal.PerformClick())
               Ana.FyTarGun.PerformClick()
               Assert.Equal("Ali,Can,Veli", Adlar())
               Assert.Empty(Messages)

               Answer(Of Form15)(Aralik)
               Ana.FyTarGun.PerformClick()
               ' The same range confirmed now removes Veli and Can, and the first message carries
               ' the confirmation title.
               Assert.Equal("Ali", Adlar())
               Assert.Contains("Kimlik Bilgileri İptal Onay|", Messages(0))
           End Sub)
    End Sub

    <Fact>
    Public Sub TekGun_VeIptal()
        Ui(Sub()
               NewData()
               ' 99: one day, no end date; OK gives the day without time, RpAction 1.
               RpAction = 99 : RpBasTar = Gun : RpBitTar = Gun.AddDays(5)
               ' Gorunen starts True, so the False assertion proves the dialog hid DtpBit; Ilk
               ' records that DtpBas opened on RpBasTar.
               Dim Gorunen As Boolean = True, Ilk As Date
               Answer(Of Form15)(Sub(f)
                                        Gorunen = f.DtpBit.Visible : Ilk = f.DtpBas.Value
                                        ' 15:00 on day +1 is entered, yet both RpBasTar and
                                        ' RpBitTar are expected at midnight of day +1: the time is
                                        ' dropped and the end is set equal to the start.
                                        f.DtpBas.Value = Gun.AddDays(1).AddHours(15)
                                        f.BtnTamam.PerformClick()
                                    End Sub)
               ' Dispose and then ShowDialog gives a fresh default instance, so its load code runs
               ' again with the RpAction just set.
               Forms.Form15.Dispose() : Forms.Form15.ShowDialog()
               Assert.False(Gorunen)
               Assert.Equal(Gun, Ilk)
               Assert.Equal(1, RpAction)
               Assert.Equal(Gun.AddDays(1), RpBasTar)
               Assert.Equal(Gun.AddDays(1), RpBitTar)

               ' A range ending before it starts is refused; cancel leaves RpAction and the dates.
               RpAction = 88 : RpBasTar = Gun : RpBitTar = Gun
               Answer(Of Form15)(Sub(f)
                                        Gorunen = f.DtpBit.Visible
                                        ' A start of +2 against an end of Gun makes the end fall
                                        ' before the start.
                                        f.DtpBas.Value = Gun.AddDays(2)
                                        ' Later, so the message box it shows is answered.
                                        f.BeginInvoke(Sub()
                                                          f.BtnTamam.PerformClick()
                                                          f.BtnIptal.PerformClick()
                                                      End Sub)
                                    End Sub)
               Forms.Form15.Dispose() : Forms.Form15.ShowDialog()
               Assert.True(Gorunen)
               ' After the refusal the dialog is cancelled, so RpAction stays 88 and RpBasTar
               ' stays Gun.
               Assert.Equal(88, RpAction)
               Assert.Equal(Gun, RpBasTar)
               Assert.Contains("Büyük Olamaz", LastMessage())
           End Sub)
    End Sub

    ''' <summary>
    ''' Ali stayed -9..-8 and Veli -1..+2. A one-day range on Gun lists nobody, and moving only the
    ''' start to -1 lists Veli alone, so the grid refills on a date change and filters on arrival
    ''' inside the range.
    ''' </summary>
    <Fact>
    Public Sub XmlHazirla_DuzenleSecilenMisafiriForm18deAcar()
        Ui(Sub()
               NewData()
               Misafir("Ali", Gun.AddDays(-9), Gun.AddDays(-8))
               Dim Veli = Misafir("Veli", Gun.AddDays(-1), Gun.AddDays(2))
               Dim Opened As Integer = -1
               Answer(Of Form15)(Sub(f)
                                     f.DtpBas.Value = Gun : f.DtpBit.Value = Gun
                                     Assert.Equal(0, f.GrdMisafir.RowCount)
                                     f.DtpBas.Value = Gun.AddDays(-1)
                                     Assert.Equal(1, f.GrdMisafir.RowCount)
                                     f.GrdMisafir.CurrentCell = f.GrdMisafir.Rows(0).Cells(0)
                                     ' BtnDuzenle leaves the chosen guest's KimRecNo in
                                     ' GloKimRecNo, and the assertions below show it opens Form18.
                                     f.BtnDuzenle.PerformClick()
                                     Opened = GloKimRecNo
                                 End Sub)
               YeniAna()
               ShowMain()
               ' Here the dialog is reached through the veraktar item of a fresh, shown main
               ' window.
               Forms.MDIForm1.veraktar.PerformClick()
               Assert.Equal(Veli, Opened)
               Assert.True(Application.OpenForms.OfType(Of Form18)().Any())
           End Sub)
    End Sub

    <Fact>
    Public Sub KonaklamaBelgesi_SecilenMisafir()
        Ui(Sub()
               NewData()
               Misafir("Ali", Gun.AddDays(-3), Gun, "101")
               Dim Veli = Misafir("Veli", Gun.AddDays(-1), Gun.AddDays(2), "205")
               Misafir("Can", Gun.AddDays(1), Gun.AddDays(3), "101")
               ' RpAction 67 lists guests staying on RpBasTar. Ali leaves on Gun and Can arrives
               ' on +1, so only Veli (-1..+2) is in the grid; the departure day does not count as
               ' staying.
               RpAction = 67 : RpBasTar = Gun
               Answer(Of Form15)(Sub(f)
                                     Assert.Equal(1, f.GrdMisafir.RowCount)
                                     f.GrdMisafir.CurrentCell = f.GrdMisafir.Rows(0).Cells(0)
                                     f.BtnTamam.PerformClick()
                                 End Sub)
               Forms.Form15.Dispose() : Forms.Form15.ShowDialog()
               ' OK turns RpAction to 1 and hands over the selected guest's number and room, with
               ' RpBasTarih holding RpBasTar as an OLE date number.
               Assert.Equal(1, RpAction)
               Assert.Equal(Veli, RrKimRecNo)
               Assert.Equal("205", RrOdaNo)
               Assert.Equal(Gun.ToOADate(), RrBasTarih)
           End Sub)
    End Sub

    <Fact>
    Public Sub Folyo_AralikSuzgeci()
        Ui(Sub()
               NewData()
               ' The rows fall on -1, Gun, +1 at 20:00 and +2. For the range Gun..+1 a count of 2
               ' shows the whole end day is included, evening row too.
               For Each t In {Gun.AddDays(-1), Gun, Gun.AddDays(1).AddHours(20), Gun.AddDays(2)}
                   Scalar("INSERT INTO cari (tarih, odano, aciklama) VALUES (?, '101', 'x')", t)
               Next
               ' RpAction 66 makes OK write a filter into GloRapSQL; it is cleared first so only
               ' this run's filter is there.
               RpAction = 66 : RpBasTar = Gun : RpBitTar = Gun.AddDays(1) : GloRapSQL = ""
               Answer(Of Form15)(Sub(f) f.BtnTamam.PerformClick())
               Forms.Form15.Dispose() : Forms.Form15.ShowDialog()
               ' GloRapSQL is appended straight after "WHERE deletesw = 0", so its text has to
               ' continue that WHERE clause.
               Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM cari WHERE deletesw = 0" & GloRapSQL)))
           End Sub)
    End Sub

End Class
