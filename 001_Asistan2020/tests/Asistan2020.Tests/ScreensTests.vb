Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' The remaining screens: world clocks (Form5), notes (Form6), extra spending (Form11),
''' black and VIP lists (Form12), phone monitor (Form19), invoice (Form23) and its layout (FatForm).
''' </summary>
Public Class ScreensTests

    ''' <summary>Runs Body on the UI thread on a fresh database; the tax rate is put back afterwards.</summary>
    Private Shared Sub Ekran(ByVal Body As Action)
        Ui(Sub()
               NewData()
               ' RrActSw is set to 0 before each body so every test starts from the same value of
               ' this shared switch.
               RrActSw = 0
               Try
                   Body()
               Finally
                   ' Form23Ac sets s_KonVer to 2, the accommodation tax percent. Restoring 0 here
                   ' keeps that value out of later tests, even when an assertion fails.
                   s_KonVer = 0
               End Try
           End Sub)
    End Sub

    Private Shared Function Ana() As MDIForm1
        ' ShowMain runs before each access, so the menu items are always clicked on a shown main
        ' window.
        ShowMain()
        Return Forms.MDIForm1
    End Function

    ''' <summary>Raises a form's own handler by name.</summary>
    Private Shared Function Cagir(ByVal f As Object, ByVal Ad As String, ParamArray Args() As Object) As Object
        ' Grid mouse and key handlers are private and have no PerformClick. They are therefore
        ' looked up by name among non-public instance methods and invoked with the sender and
        ' event arguments given.
        Return f.GetType().GetMethod(Ad, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Args)
    End Function

    Private Shared Function Tik(ByVal Satir As Integer, Optional ByVal Tus As MouseButtons = MouseButtons.Left) As DataGridViewCellMouseEventArgs
        ' Builds mouse-up arguments for column 0 of row Satir, with one click of button Tus, the
        ' shape the CellMouseUp handlers read.
        Return New DataGridViewCellMouseEventArgs(0, Satir, 0, 0, New MouseEventArgs(Tus, 1, 0, 0, 0))
    End Function

    ''' <summary>Runs Islem on the next visible form Kosul accepts (a dialog with no type of its own).</summary>
    Private Shared Sub Yanitla(ByVal Kosul As Func(Of Form, Boolean), ByVal Islem As Action(Of Form))
        ' A modal dialog blocks the test inside ShowDialog, so the answer has to come from this
        ' WinForms timer, which ticks every 50 ms on the UI thread while the dialog's own message
        ' loop runs.
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso Kosul(x))
                               If f Is Nothing Then Return
                               ' The timer is disposed before Islem so the answer is given only
                               ' once. Until a matching visible form appears, each tick just
                               ' returns and the timer keeps polling.
                               T.Dispose()
                               Islem(f)
                           End Sub
        T.Start()
    End Sub

    ''' <summary>Types Deger into the next InputBox titled Baslik and presses OK.</summary>
    Private Shared Sub Girdi(ByVal Baslik As String, ByVal Deger As String)
        Yanitla(Function(x) x.Text = Baslik, Sub(x)
                                                   x.Controls.OfType(Of TextBox)().First().Text = Deger
                                                   ' Setting DialogResult on a form shown modally
                                                   ' closes it, so the InputBox caller gets OK together
                                                   ' with the typed text.
                                                   x.DialogResult = DialogResult.OK
                                               End Sub)
    End Sub

    ''' <summary>The grid's first Satir rows (all by default) as "a,b|c,d", of the columns given.</summary>
    Private Shared Function Izgara(ByVal g As DataGridView, ByVal Sutun() As Integer, Optional ByVal Satir As Integer = -1) As String
        ' Satir -1 takes every row. For example, columns {0, 3} over two rows give "a,b|c,d"; Item
        ' is indexed column first, then row.
        Return String.Join("|", Enumerable.Range(0, If(Satir < 0, g.RowCount, Satir)).Select(Function(i) String.Join(",", Sutun.Select(Function(c) CStr(g.Item(c, i).Value)))))
    End Function

    Private Shared Function Tablo(ByVal Sql As String) As String
        ' Same shape as Izgara, but over the rows of a query: fields are joined with "," and rows
        ' with "|".
        Return String.Join("|", Rows(Sql).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ''' <summary>What a PrintPage handler draws, on an A4 bitmap (no printer here).</summary>
    Private Shared Function Ciz(ByVal d As PrintDocument) As Bitmap
        ' 827 × 1169 pixels is an A4 sheet (8.27 × 11.69 in) at 100 pixels per inch.
        Dim b As New Bitmap(827, 1169)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.White)
            ' OnPrintPage is protected, so reflection raises the document's PrintPage handlers
            ' directly, passing the bitmap's Graphics and the whole sheet as both the margin and
            ' page bounds.
            Cagir(d, "OnPrintPage", New PrintPageEventArgs(g, New Rectangle(0, 0, 827, 1169), New Rectangle(0, 0, 827, 1169), Nothing))
        End Using
        Return b
    End Function

    Private Shared Function Koyu(ByVal b As Bitmap, ByVal r As Rectangle) As Integer
        ' Counts the pixels darker than half brightness inside r, with the right and bottom edges
        ' excluded. On the white sheet, any nonzero count means something was drawn there.
        Koyu = 0
        For x = r.Left To r.Right - 1
            For y = r.Top To r.Bottom - 1
                If b.GetPixel(x, y).GetBrightness() < 0.5 Then Koyu += 1
            Next
        Next
    End Function

    ' ---- World clocks ----

    <Fact>
    Public Sub Form5_ShowsTheCitiesTimesInTheirPlacesAndMovesOne()
        Ekran(Sub()
               Ana().MnuYerSaat.PerformClick()
               Dim f = Forms.Form5
               Dim g = f.ShrListGrd
               ' Behind the licence check the list stays empty; past it, what Load runs next.
               Assert.Equal(0, g.RowCount)
               OpenLicenceGate()
               ' F5FListFlags is called by hand because Load stopped at the licence check before
               ' reaching it.
               Cagir(f, "F5FListFlags")
               Assert.Equal("Londra|Berlin|Moskova|Dubai|Yeni Delhi|Tokyo|New York|Sidney", Izgara(g, {1}))
               ' Rows too low for their font show no text under Mono.
               Assert.InRange(g.Rows(0).Height, g.RowsDefaultCellStyle.Font.Height + 2, 40)
               ' Each city's time is the time now moved by its offset (to the minute).
               For i = 0 To 7
                   ' Fark is the shown time minus now, in minutes, minus the row's hour offset
                   ' (column 3) times 60 and its minute offset (column 4).
                   Dim Fark As Double = (TimeSpan.Parse(CStr(g.Item(2, i).Value)) - Date.Now.TimeOfDay).TotalMinutes - 60 * g.Item(3, i).Value - g.Item(4, i).Value
                   ' VB's Mod keeps the sign of its left operand, so two days are added first, and
                   ' the extra minute allows one minute either way. For example, Fark -1 gives (−1
                   ' + 2880 + 1) Mod 1440 = 0 and Fark 1 gives 2; both are in range.
                   Assert.InRange((Fark + 1440 * 2 + 1) Mod 1440, 0, 2)
               Next

               ' Sidney takes place 2; Berlin, which held it, is parked at 999.
               Girdi("Saat Sıra No", "2")
               ' The answer is queued before the right-click on row 7 (Sidney) because that click
               ' opens the InputBox and blocks until it closes.
               Cagir(f, "ShrListGrd_CellMouseUp", g, Tik(7, MouseButtons.Right))
               Assert.Equal("Londra|Sidney|Moskova|Dubai|Yeni Delhi|Tokyo|New York|Berlin", Izgara(g, {1}))
               Assert.Equal("Berlin,999|Sidney,2", Tablo("SELECT sehir, sira FROM saat WHERE sehir IN ('Berlin', 'Sidney') ORDER BY sehir"))
           End Sub)
    End Sub

    <Fact>
    Public Sub Form5_TakesOnlyAPlaceNumberBelow999()
        Ekran(Sub()
               Ana().MnuYerSaat.PerformClick()
               OpenLicenceGate()
               Cagir(Forms.Form5, "F5FListFlags")
               Dim Once = Tablo("SELECT sehir, sira FROM saat")
               For Each Deger In {"999", "iki", ""}
                   ' Each value gets its own queued answer and its own right-click, since each
                   ' Yanitla timer answers one dialog only.
                   Girdi("Saat Sıra No", Deger)
                   Cagir(Forms.Form5, "ShrListGrd_CellMouseUp", Forms.Form5.ShrListGrd, Tik(0, MouseButtons.Right))
               Next
               ' 999, a word and an empty answer are all refused, so no place number changes.
               Assert.Equal(Once, Tablo("SELECT sehir, sira FROM saat"))
           End Sub)
    End Sub

    ' ---- Notes ----

    Private Shared Sub Not6(ByVal f As Form6, ByVal Oda As String, ByVal Tarih As String, ByVal Saat As String, ByVal Metin As String)
        f.n_OdaNo.Text = Oda : f.n_Kime.Text = "Ali" : f.n_kimden.Text = "Resepsiyon"
        ' Dates are typed as MM/dd/yyyy text; the table keeps them as yyyy-MM-dd, as the next
        ' assertion shows.
        f.n_Tarih.Text = Tarih : f.n_Saat.Text = Saat : f.n_notlar.Text = Metin
        f.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub Form6_AddsEditsAndDeletesNotesNewestFirst()
        Ekran(Sub()
               Ana().MnuNotlar.PerformClick()
               Dim f = Forms.Form6
               OpenLicenceGate()
               Not6(f, "101", "12/01/2024", "09:05", "Arayın")
               Not6(f, "102", "12/03/2024", "08:00", "Uyandırın")
               Assert.Equal("101,2024-12-01,09:05,Resepsiyon,Ali,Arayın|102,2024-12-03,08:00,Resepsiyon,Ali,Uyandırın",
                            Tablo("SELECT odano, tarih, saat, kimden, kime, birakilannot FROM notlar ORDER BY notno"))
               ' The grid lists the newest date first, so the 102 note dated 12/03 is row 0.
               Assert.Equal("102,12/03/2024,08:00,Uyandırın|101,12/01/2024,09:05,Arayın", Izgara(f.GrdNotList, {0, 3, 4, 5}))
               ' The form is cleared for the next note.
               Assert.Equal({"", "", False}, {f.n_OdaNo.Text, f.n_notlar.Text, f.Command4.Enabled})

               ' Row 1 is the 101 note. Picking it loads its fields, and saving then updates that
               ' note in place, leaving two rows in notno order.
               Cagir(f, "GrdNotList_CellMouseUp", f.GrdNotList, Tik(1))
               Assert.Equal({"101", "12/01/2024", "09:05", "Arayın"}, {f.n_OdaNo.Text, f.n_Tarih.Text, f.n_Saat.Text, f.n_notlar.Text})
               f.n_notlar.Text = "Aradı"
               f.Command1.PerformClick()
               Assert.Equal("101,Aradı|102,Uyandırın", Tablo("SELECT odano, birakilannot FROM notlar ORDER BY notno"))

               ' Row 0 is now the 102 note; Command4, which stays disabled until a row is picked,
               ' deletes it.
               Cagir(f, "GrdNotList_CellMouseUp", f.GrdNotList, Tik(0))
               f.Command4.PerformClick()
               Assert.Equal("101,Aradı", Tablo("SELECT odano, birakilannot FROM notlar"))
               Assert.Equal(1, f.GrdNotList.RowCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub Form6_SavingNeedsANoteAndAWholeDate()
        Ekran(Sub()
               Ana().MnuNotlar.PerformClick()
               Dim f = Forms.Form6
               OpenLicenceGate()
               f.n_notlar.Text = "   "
               ' A note made only of spaces keeps the save button disabled.
               Assert.False(f.Command1.Enabled)
               ' Month 13, day 45 is not a date. The save fails with the general error message,
               ' recorded as title|text, and nothing is inserted.
               Not6(f, "101", "13/45/2024", "09:05", "Arayın")
               Assert.Equal("Error|Bu İşlem Sırasında Bir Hata Oluştu", LastMessage())
               Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM notlar")))
           End Sub)
    End Sub

    ' ---- Extra spending and partial payments ----

    Private Shared Sub Kalem11(ByVal f As Form11, ByVal Oda As Integer, ByVal Odeme As Boolean, ByVal Tutar As String)
        ' Oda is an index into the combo, whose items are "", İşletme and 101, so 1 is the
        ' business and 2 is room 101. OptIslTur2 marks a payment (Gelir) and OptIslTur1 a charge
        ' (Gider).
        f.CmbOdaNo.SelectedIndex = Oda
        If Odeme Then f.OptIslTur2.Checked = True Else f.OptIslTur1.Checked = True
        f.TxtTutar.Text = Tutar : f.TxtAciklama.Text = "Not " & Tutar
        f.CmdKaydet.PerformClick()
    End Sub

    Private Shared Function Form11Ac() As Form11
        ' There is one staying guest in 101, a checked-out one in 102 and a reservation in 103;
        ' only 101 reaches the room combo.
        Scalar("INSERT INTO kimlik (OdaNo, CheckOutSw, Rezervasyon) VALUES ('101', 0, 0), ('102', 1, 0), ('103', 0, 1)")
        ' Form11 makes no check of its own: it runs behind the main window's.
        OpenLicenceGate()
        Ana().MnuEkstaHar.PerformClick()
        Return Forms.Form11
    End Function

    <Fact>
    Public Sub Form11_ChargesAndPaymentsForARoomAndTheBusinessEditedAndDeleted()
        Ekran(Sub()
               Dim f = Form11Ac()
               ' The staying rooms follow the blank entry (all rooms) and the business.
               Assert.Equal({"", "İşletme", "101"}, f.CmbOdaNo.Items.Cast(Of String)().ToArray())
               Kalem11(f, 2, False, "12.5")
               Kalem11(f, 2, True, "10")
               Kalem11(f, 1, False, "1,250.00")
               Assert.Equal({"Gider", "Gelir"}, {f.OptIslTur1.Text, f.OptIslTur2.Text})
               Kalem11(f, 1, True, "70")
               ' cari.tarih is kept as an OLE date number, so today's midnight as a number matches
               ' the rows saved today.
               Dim Bugun = DateValue(Now).ToOADate()
               ' A room charge is saved as ekstrakodu 3 with borc and islemturu 3; a room payment
               ' as 2 with alacak and 4. Business rows take islemturu 4, with 3 for Gider and 2
               ' for Gelir. "1,250.00" is read as 1250.
               Assert.Equal("3,12.5,12.5,0,3,101,Not 12.5,0|2,10,0,10,4,101,Not 10,0|3,1250,1250,0,4,İşletme,Not 1,250.00,0|2,70,0,70,4,İşletme,Not 70,0",
                            Tablo("SELECT ekstrakodu, birimfiyat, borc, alacak, islemturu, odano, aciklama, deletesw FROM cari WHERE tarih = " & Bugun & " ORDER BY carino"))
               ' The list shows only the İşletme rows, the combo entry chosen last.
               Assert.Equal("İşletme,Gider,1250|İşletme,Gelir,70", Izgara(f.HarListGrd, {0, 2, 3}))
               ' Room, date and amount are as wide as .NET makes a column with no width of its own.
               Assert.Equal({100, 100, 100}, {f.HarListGrd.Columns(0).Width, f.HarListGrd.Columns(1).Width, f.HarListGrd.Columns(3).Width})

               ' A row clicked is edited in place.
               Cagir(f, "HarListGrd_CellMouseUp", f.HarListGrd, Tik(0))
               ' The clicked amount comes back formatted with a thousands separator.
               Assert.Equal({"İşletme", "1,250.00", "Not 1,250.00"}, {f.CmbOdaNo.Text, f.TxtTutar.Text, f.TxtAciklama.Text})
               Assert.True(f.OptIslTur1.Checked)
               f.TxtTutar.Text = "15"
               f.CmdKaydet.PerformClick()
               ' Row carino 3 is rewritten, not added to: the amount becomes 15 in both birimfiyat
               ' and borc.
               Assert.Equal("3,15,15,0,4", Tablo("SELECT ekstrakodu, birimfiyat, borc, alacak, islemturu FROM cari WHERE carino = 3"))

               ' Deleting marks the row and hides it.
               Cagir(f, "HarListGrd_CellMouseUp", f.HarListGrd, Tik(0))
               f.CmdSil.PerformClick()
               Assert.StartsWith("Ekstra Harcama / Kısmi Ödeme Silme Onay|", LastMessage())
               ' Only carino 3 is marked deleted. The row stays in the table, and the grid keeps
               ' the 70 payment.
               Assert.Equal("0|0|1|0", Tablo("SELECT deletesw FROM cari ORDER BY carino"))
               Assert.Equal(1, f.HarListGrd.RowCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub Form11_AmountBoxTakesDigitsAndOneDecimalPointAndSavingNeedsARoomAndAnAmount()
        Ekran(Sub()
               Dim f = Form11Ac()
               Dim Tus = Function(c As Char) As Boolean
                             Dim e As New KeyPressEventArgs(c)
                             Cagir(f, "TxtTutar_KeyPress", f.TxtTutar, e)
                             ' The handler rejects a key by setting Handled, so True here means
                             ' the key was accepted.
                             Return Not e.Handled
                         End Function
               f.TxtTutar.Text = "12"
               ' With "12" typed, digits, a first point and backspace pass; letters, minus and
               ' comma are refused.
               Assert.Equal({True, True, True, False, False, False}, {Tus("5"c), Tus("."c), Tus(ControlChars.Back), Tus("a"c), Tus("-"c), Tus(","c)})
               f.TxtTutar.Text = "12.5"
               Assert.False(Tus("."c))
               f.TxtTutar.Text = "1234.5"
               Cagir(f, "TxtTutar_Leave", f.TxtTutar, EventArgs.Empty)
               ' Leaving the box formats it with a thousands separator and two decimals; entering
               ' it strips the value back to the plain number for editing.
               Assert.Equal("1,234.50", f.TxtTutar.Text)
               Cagir(f, "TxtTutar_Enter", f.TxtTutar, EventArgs.Empty)
               Assert.Equal("1234.5", f.TxtTutar.Text)
               ' No room chosen, then no amount.
               Assert.False(f.CmdKaydet.Enabled)
               ' Index 2 is room 101. With it chosen and an amount present, saving is enabled; a
               ' blank amount disables it again.
               f.CmbOdaNo.SelectedIndex = 2
               Assert.True(f.CmdKaydet.Enabled)
               f.TxtTutar.Text = " "
               Assert.False(f.CmdKaydet.Enabled)
           End Sub)
    End Sub

    ' ---- Black list and VIP list ----

    Private Shared Sub Kisi12(ByVal f As Form12, ByVal Tc As String, ByVal Adi As String)
        f.TxtTcKimNo.Text = Tc : f.TxtAdi.Text = Adi : f.TxtSoyadi.Text = "Kaya" : f.TxtAciklama.Text = Adi & " notu"
        f.BtnKay.PerformClick()
    End Sub

    <Fact>
    Public Sub Form12_BothListsAddEditAndDeleteAndRefuseATcAlreadyListed()
        Ekran(Sub()
               For Each Vip In {0, 1}
                   ' One form serves both lists, opened by different menu items; the Vip flag is
                   ' stored in the KaraListeVip column.
                   If Vip = 0 Then Ana().MnuKaraListe.PerformClick() Else Ana().MnuVip.PerformClick()
                   Dim f = Forms.Form12
                   Dim Ad = If(Vip = 0, "Kara Liste", "VIP Listesi")
                   Assert.Equal({Ad, Ad}, {f.Label16.Text, f.Text})
                   If Vip = 1 Then Assert.Equal({Color.White, Color.Blue}, {f.GrdKaraListeVip.RowsDefaultCellStyle.BackColor, f.GrdKaraListeVip.RowsDefaultCellStyle.ForeColor})
                   OpenLicenceGate()
                   ' TC numbers are "01" and "02" on the black list, and "11" and "12" on the VIP
                   ' list.
                   Kisi12(f, Vip & "1", "Veli")
                   Kisi12(f, Vip & "2", "Ali")
                   ' Cleared so that only the refusals below are counted.
                   Messages.Clear()
                   ' The same TC, on this list or the other, is refused.
                   Kisi12(f, Vip & "1", "Can")
                   ' "01" is already on the black list, so on the VIP pass it is refused as well,
                   ' giving 1 + Vip refusals in all.
                   If Vip = 1 Then Kisi12(f, "01", "Can")
                   Assert.Equal(1 + Vip, Messages.Count)
                   Assert.All(Messages, Sub(m) Assert.Contains("Bu TC Kimlik No İle Tanımlanmış Kayıt Var", m))
                   ' The grid is in name order, so Ali comes before Veli.
                   Assert.Equal("Ali|Veli", Izgara(f.GrdKaraListeVip, {1}))

                   ' Veli (second in name order) is edited, keeping his own TC, then Ali deleted.
                   Cagir(f, "GrdKaraListeVip_CellMouseUp", f.GrdKaraListeVip, Tik(1))
                   Assert.Equal({Vip & "1", "Veli notu"}, {f.TxtTcKimNo.Text, f.TxtAciklama.Text})
                   f.TxtAciklama.Text = "Yeni not"
                   f.BtnKay.PerformClick()
                   Cagir(f, "GrdKaraListeVip_CellMouseUp", f.GrdKaraListeVip, Tik(0))
                   f.BtnSil.PerformClick()
                   ' After the edit and the delete, only Veli remains in each list, with the new
                   ' note.
                   Assert.Equal(Vip & "1,Veli,Kaya,Yeni not", Tablo("SELECT TcKimlikNo, Adi, Soyadi, Aciklama FROM karaliste WHERE KaraListeVip = " & Vip))
                   Assert.Equal(1, f.GrdKaraListeVip.RowCount)
               Next
           End Sub)
    End Sub

    ' ---- Phone monitor ----

    <Fact>
    Public Sub Form19_ShowsTheExchangesCallLinesOnLineAndIsOffLineWithoutItAndLetsItGoWhenClosed()
        Ekran(Sub()
               Ana().PhoneMonitor.PerformClick()
               ' Nothing listens on loopback port 1962 yet, so the monitor opens off line.
               Assert.Equal("Telefon Görüşmeleri Monitör (Off Line)", Forms.Form19.Text)
               Dim Santral As New TcpListener(IPAddress.Loopback, 1962)
               Santral.Start()
               Try
                   ' The accept is started before the menu click so that the monitor's connection
                   ' to port 1962 is taken and the newly opened monitor shows On Line.
                   Dim Baglanti = Santral.AcceptTcpClientAsync()
                   Ana().PhoneMonitor.PerformClick()
                   Dim f = Forms.Form19
                   Assert.Equal("Telefon Görüşmeleri Monitör (On Line)", f.Text)
                   Dim Yazanlar As New List(Of Integer)
                   ' Records the thread of each text change, so the check below can confirm that
                   ' received data is written on the UI thread.
                   AddHandler f.TextBox1.TextChanged, Sub() Yazanlar.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                   Dim Satirlar = "05.03.2021 14:07 101 02125551234 95" & vbCrLf & "05.03.2021 14:09 102 05321112233 30" & vbCrLf
                   ' Received text reaches the form through its message loop, so waiting means
                   ' pumping messages until the condition holds or 10 seconds pass.
                   Dim Bekle = Sub(Kosul As Func(Of Boolean))
                                   Dim Son = Date.Now.AddSeconds(10)
                                   Do Until Kosul() Or Date.Now > Son
                                       Application.DoEvents()
                                   Loop
                               End Sub
                   Using c = Baglanti.Result
                       Dim b = System.Text.Encoding.Default.GetBytes(Satirlar)
                       c.GetStream().Write(b, 0, b.Length)
                       Bekle(Function() f.TextBox1.Text = Satirlar)
                       Assert.Equal(Satirlar, f.TextBox1.Text)
                       ' Set on the form's own thread only.
                       Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, Yazanlar.Distinct())
                   End Using
                   ' The exchange closing the link leaves it off line.
                   Bekle(Function() f.Text.EndsWith("(Off Line)"))
                   Assert.Equal("Telefon Görüşmeleri Monitör (Off Line)", f.Text)
                   ' Disposed by the menu when opened again, or closed, the monitor closes its
                   ' link: the exchange reads its end, and the receive left waiting changes
                   ' nothing on the closed window.
                   Baglanti = Santral.AcceptTcpClientAsync()
                   Ana().PhoneMonitor.PerformClick()
                   Dim Eski = Forms.Form19
                   ' Each pass takes the current monitor's connection and starts the next accept,
                   ' for the monitor that the menu click opens, before closing. A Read of 0 bytes
                   ' is the orderly end of the stream, and the 5-second timeout turns a hang into
                   ' a failure.
                   For Each Kapat As Action In {Sub() Ana().PhoneMonitor.PerformClick(), Sub() Forms.Form19.Close()}
                       Using c = Baglanti.Result
                           Baglanti = Santral.AcceptTcpClientAsync()
                           Kapat()
                           c.ReceiveTimeout = 5000
                           Assert.Equal(0, c.GetStream().Read(New Byte(0) {}, 0, 1))
                       End Using
                   Next
                   ' The wait and the message pump let any late callback of the first monitor run
                   ' before its title is read.
                   Threading.Thread.Sleep(500)
                   Application.DoEvents()
                   Assert.Equal("Telefon Görüşmeleri Monitör (On Line)", Eski.Text)
               Finally
                   Santral.Stop()
               End Try
           End Sub)
    End Sub

    ' ---- Invoice and its layout ----

    Private Shared ReadOnly Property Sablon As String
        Get
            ' The saved layout file lives beside the program; tests delete it before and after so
            ' each one starts with no layout.
            Return Path.Combine(ProgramDir(), "Fatura.tpl")
        End Get
    End Property

    Private Shared Sub Kalem23(ByVal f As Form23, ByVal Kalem As String, ByVal Adet As String, ByVal Fiyat As String, ByVal Kdv As String)
        f.kalem.Text = Kalem : f.adet.Text = Adet : f.brfiyat.Text = Fiyat : f.kdvor.Text = Kdv
        f.Command3.PerformClick()
    End Sub

    Private Shared Function Form23Ac() As Form23
        ' 2 is the accommodation tax percent that the invoice lines show as "Konaklama Ver. %2".
        s_KonVer = 2
        Ana().MnuFatBas.PerformClick()
        ' The gate is opened after the form is shown, for the item and print actions that follow.
        OpenLicenceGate()
        Return Forms.Form23
    End Function

    ''' <summary>Fatura Bas, answering the printer dialog with OK; the page goes to a bitmap.</summary>
    Private Shared Function Bas(ByVal f As Form23) As Bitmap
        ' Command1 shows the printer dialog, so its OK answer is queued first.
        Yanitla(Function(x) x.GetType().Name = "DialogForm", Sub(x) x.DialogResult = DialogResult.OK)
        Try
            ' With no printer, the print call throws and is caught; the page is then drawn from
            ' the same document.
            f.Command1.PerformClick()
        Catch ex As InvalidPrinterException
            ' No printer here: the page is drawn below instead.
        End Try
        Return Ciz(f.FatPrtDoc)
    End Function

    ''' <summary>Opens the layout designer from the menu and runs Islem on it (before it is closed).</summary>
    Private Shared Sub Dizayn(ByVal Islem As Action(Of FatForm), Optional ByVal Kaydet As Boolean = True)
        Answer(Of FatForm)(Sub(ff)
                               Islem(ff)
                               ' Answering No to the save prompt leaves the layout file as it was.
                               If Not Kaydet Then MsgAnswers.Enqueue(MsgBoxResult.No)
                               ff.BtnExt.PerformClick()
                           End Sub)
        Ana().FatFormDiz.PerformClick()
    End Sub

    <Fact>
    Public Sub Form23_ItemsTaxesTotalsInWordsCustomerAndPrintingByTheLayout()
        Ekran(Sub()
               File.Delete(Sablon)
               Try
                   Dim f = Form23Ac()
                   Kalem23(f, "Konaklama", "2", "120", "8")
                   Kalem23(f, "Minibar", "1", "59", "18")
                   Kalem23(f, "Telefon", "3", "10", "18")
                   Cagir(f, "GrdFatList_CellMouseUp", f.GrdFatList, Tik(2))
                   ' Row 2 is Telefon, and Command4 removes it.
                   f.Command4.PerformClick()
                   ' Prices include VAT and the 2 % accommodation tax; the parts add up to them.
                   Assert.Equal("Konaklama,2,120,8|Minibar,1,59,18", Izgara(f.GrdFatList, {0, 1, 2, 5}, 2))
                   Assert.Equal("109.09,218.18|49.17,49.17|=================,=================|Toplam,267.35|Konaklama Ver. %2,5.34|KDV %8,17.46|KDV %18,8.85|Genel Toplam,299.00|,",
                                Izgara(f.GrdFatList, {3, 4}, 9))

                   ' Without a layout it asks for one first.
                   Bas(f)
                   ' The first Bas finds no layout and names the designer in its message.
                   Assert.Contains("Fatura Formu Dizayn", LastMessage())
                   ' On exit, the designer saves an A4 default layout with FtItemCkYzBir toggled.
                   Dizayn(Sub(ff)
                              ff.FtMnuA4Def.PerformClick()
                              ff.FtItemCkYzBir.PerformClick()
                          End Sub)
                   Dim Sayfa = Bas(f)
                   ' This private array holds each layout field's text in column 8, indexed by
                   ' field number: 55 is the total in words, 54 the grand total, 47 the subtotal,
                   ' 50 to 53 the two VAT rates and amounts (18 % first) and 65 the accommodation
                   ' tax.
                   Dim Alan = CType(GetType(Form23).GetField("F23GFatFrmAry", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), String(,))
                   Assert.Equal({"İkiYüz Doksan Dokuz  TL ", "299.00", "267.35", "KDV % 18", "8.85", "KDV % 8", "17.46", "5.34"},
                                {Alan(55, 8), Alan(54, 8), Alan(47, 8), Alan(50, 8), Alan(51, 8), Alan(52, 8), Alan(53, 8), Alan(65, 8)})
                   ' A4: the grand total ends at x 562 on line 922, the first item starts at 16, 292;
                   ' field 52 (the first VAT rate) was hidden in the layout.
                   Assert.InRange(Koyu(Sayfa, New Rectangle(482, 922, 80, 20)), 20, 2000)
                   Assert.InRange(Koyu(Sayfa, New Rectangle(16, 292, 80, 20)), 1, 2000)
                   Assert.Equal(0, Koyu(Sayfa, New Rectangle(452, 878, 60, 20)))

                   ' The customer is saved by its code, updated under it and found again.
                   f.TxtMusKod.Text = "ACME" : f.unvan.Text = "Acme Ltd" : f.verda.Text = "Kadıköy" : f.verno.Text = "123" : f.adrs1.Text = "Cad. 1" : f.adrs2.Text = "İstanbul"
                   ' Saving the same code twice updates the single acenta row instead of adding a
                   ' second one.
                   f.BtnMusKay.PerformClick()
                   f.unvan.Text = "Acme AŞ"
                   f.BtnMusKay.PerformClick()
                   Assert.Equal("ACME,Acme AŞ,Kadıköy,123,Cad. 1,İstanbul", Tablo("SELECT AcentaAdi, Unvan, VergiDairesi, VergiNo, Adres1, Adres2 FROM acenta"))
                   ' Command6 clears every item row.
                   f.Command6.PerformClick()
                   Assert.Equal(0, f.GrdFatList.Rows.Cast(Of DataGridViewRow)().Count(Function(r) CStr(r.Cells(0).Value) <> ""))
                   f.TxtMusKod.Text = "AC"
                   Answer(Of Form8)(Sub(x)
                                        x.GrdBul.CurrentCell = x.GrdBul.Rows(0).Cells(0)
                                        x.BtnSec.PerformClick()
                                    End Sub)
                   ' A partial code opens the Form8 search; its first row is chosen and fills the
                   ' customer fields.
                   f.BtnMusKodBul.PerformClick()
                   Assert.Equal({"ACME", "Acme AŞ", "Kadıköy", "Cad. 1"}, {f.TxtMusKod.Text, f.unvan.Text, f.verda.Text, f.adrs1.Text})
               Finally
                   File.Delete(Sablon)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Form23_AtMostTenItemsAndThreeRatesOnlyItemRowsSelectableTaxesAddedWhenPricesExcludeThem()
        Ekran(Sub()
               Dim f = Form23Ac()
               For i = 1 To 11
                   ' Rates cycle through 16, 24 and 8 (8 × (i Mod 3 + 1)), so ten items use three
                   ' rates and the eleventh is refused by the item limit.
                   Kalem23(f, "K" & i, "1", "100", CStr(8 * (i Mod 3 + 1)))
               Next
               ' LastMessage is title|text, and only the text part is compared.
               Assert.Equal("En Fazla 10 Kalem Girebilirsiniz ...", LastMessage().Split("|"c)(1))
               ' The separator and summary rows can't be picked for removal.
               Cagir(f, "GrdFatList_CellMouseUp", f.GrdFatList, Tik(10))
               Assert.False(f.Command4.Enabled)
               Cagir(f, "GrdFatList_CellMouseUp", f.GrdFatList, Tik(0))
               ' Replacing K1 still leaves K4, K7 and K10 at 16 %, so rate 1 would be a fourth
               ' rate and is refused.
               Kalem23(f, "K1", "1", "100", "1")
               Assert.Equal("En Fazla 3 Farklı KDV Oranı Girebilirsiniz...", LastMessage().Split("|"c)(1))

               ' Cleared after a row was picked, the next item is a new one; prices without taxes.
               f.Command6.PerformClick()
               ' With the box unchecked, prices exclude taxes: 2 × 100 = 200.00, plus 2 % (4.00)
               ' and 18 % VAT (36.00), gives 240.00.
               f.Check1.Checked = False
               Kalem23(f, "Oda", "2", "100", "18")
               ' Replace drops the empty first column of the non-item rows; for example,
               ' ",Toplam,200.00" becomes "Toplam,200.00".
               Assert.Equal("Oda,100.00,200.00|=================,=================|Toplam,200.00|Konaklama Ver. %2,4.00|KDV %18,36.00|Genel Toplam,240.00",
                            Izgara(f.GrdFatList, {0, 3, 4}, 6).Replace("|,", "|"))
           End Sub)
    End Sub

    <Fact>
    Public Sub FatForm_MovesAndHidesFieldsSavesTheLayoutAndShowsItAgainAndDefaults()
        ' These are collected on the UI thread and checked after Ekran returns.
        Dim Yer As New List(Of String)
        Dim Dolu As Integer
        Ekran(Sub()
               File.Delete(Sablon)
               Try
                   ' L records a label as "left,top,visible".
                   Dim L = Function(x As Label) x.Left & "," & x.Top & "," & x.Visible
                   Dizayn(Sub(ff)
                              ff.FtMnuA4Def.PerformClick()
                              ' Half the A4 page, with every field at least partly inside the window.
                              Assert.Equal(New Size(414, 584), ff.Size)
                              Assert.Empty(ff.Controls.OfType(Of Label)().Where(Function(x) x.Visible AndAlso Not ff.ClientRectangle.IntersectsWith(x.Bounds)).Select(Function(x) x.Name))
                              ' Cancel in the printer dialog prints nothing (here, with no printer, Print would throw).
                              Yanitla(Function(x) x.GetType().Name = "DialogForm", Sub(x) x.DialogResult = DialogResult.Cancel)
                              ff.Command1.PerformClick()
                              ' The A4 default places of fields 54 and 48 make up the first entry
                              ' of Yer.
                              Yer.Add(L(ff._FatLbl_54) & " " & L(ff._FatLbl_48))
                              ' A field picked moves by 41 with Shift, else by 1; a column header
                              ' moves its whole column.
                              Cagir(ff, "TumAlanlarClick", ff._FatLbl_54, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                              ' Shift+Right moves field 54 by 41 and Down moves it by 1: 281 + 41
                              ' = 322 and 461 + 1 = 462, as the second entry of Yer shows.
                              Cagir(ff, "TxtInVsbl_KeyUp", ff.TxtInVsbl, New KeyEventArgs(Keys.Right Or Keys.Shift))
                              Cagir(ff, "TxtInVsbl_KeyUp", ff.TxtInVsbl, New KeyEventArgs(Keys.Down))
                              Cagir(ff, "TumAlanlarClick", ff._FatLbl_07, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                              Cagir(ff, "TxtInVsbl_KeyUp", ff.TxtInVsbl, New KeyEventArgs(Keys.Up))
                              ' After FtItemCkSyn, field 01 is recorded as not visible.
                              ff.FtItemCkSyn.PerformClick()
                              Yer.Add(L(ff._FatLbl_54) & " " & L(ff._FatLbl_07) & " " & L(ff._FatLbl_46) & " " & L(ff._FatLbl_47) & " " & L(ff._FatLbl_01))
                              ' The designer shows the page at half scale, so field 54's spot on
                              ' the printed page lies at twice its form coordinates.
                              Dim Sayfa = Ciz(ff.PrintDocument1)
                              Dolu = Koyu(Sayfa, New Rectangle(ff._FatLbl_54.Left * 2, ff._FatLbl_54.Top * 2, ff._FatLbl_54.Width * 2, 20))
                          End Sub)
                   ' Exiting saved the layout as one "¦"-separated line of 537 pieces.
                   Assert.Equal(537, File.ReadAllText(Sablon).TrimEnd().Split("¦"c).Length)
                   Dizayn(Sub(ff)
                              ' Reopened, the designer shows the saved places (322,462 and 8,145)
                              ' with field 01 still hidden; the A5 defaults then move them.
                              Yer.Add(L(ff._FatLbl_54) & " " & L(ff._FatLbl_07) & " " & L(ff._FatLbl_01))
                              ff.FtMnuA5Def.PerformClick()
                              Yer.Add(L(ff._FatLbl_54) & " " & L(ff._FatLbl_48) & " " & L(ff._FatLbl_01))
                              ' With the six text lines shown too, no two fields share a place and
                              ' all lie on A5 across (8.27 x 5.83 in), at half scale.
                              For Each m In {ff.FtItemEkTxtI, ff.FtItemEkTxtII, ff.FtItemEkTxtIII, ff.FtItemEkTxtIV, ff.FtItemEkTxtV, ff.FtItemEkTxtVI}
                                  m.PerformClick()
                              Next
                              Dim Gorunen = ff.Controls.OfType(Of Label)().Where(Function(x) x.Visible AndAlso x.Name.StartsWith("_FatLbl_"))
                              Assert.Empty(Gorunen.GroupBy(Function(x) x.Location).Where(Function(g) g.Count() > 1).Select(Function(g) String.Join("=", g.Select(Function(x) x.Name))))
                              ' A5 across is 8.27 × 5.83 in; at 100 pixels per inch and half scale
                              ' that is 413.5 × 291.5, hence Left ≤ 413 and Bottom ≤ 291.
                              Assert.Empty(Gorunen.Where(Function(x) x.Bottom > 291 OrElse x.Left > 413).Select(Function(x) x.Name))
                          End Sub, False)
                   ' The A5 layout was not saved, so the last opening shows the A4 place 322,462
                   ' again.
                   Dizayn(Sub(ff) Yer.Add(L(ff._FatLbl_54)))
               Finally
                   File.Delete(Sablon)
               End Try
           End Sub)
        Assert.Equal({"281,461,True 226,395,True",
                      "322,462,True 8,145,True 281,325,True 281,351,True 8,45,False",
                      "322,462,True 8,145,True 8,45,False",
                      "281,222,True 226,159,False 8,5,True",
                      "322,462,True"}, Yer.ToArray())
        ' The test page draws the fields where they are.
        Assert.InRange(Dolu, 20, 2000)
    End Sub

End Class
