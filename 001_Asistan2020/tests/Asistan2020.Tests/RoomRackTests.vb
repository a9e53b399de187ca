''' <summary>The Room Rack (Form2) and its hand-offs, the phone directory (Form3).</summary>
Public Class RoomRackTests

    ''' <summary>
    ''' Every date the tests write is a day offset from this one value, so a guest's -1 and 2 become
    ''' yesterday and the day after tomorrow relative to it.
    ''' </summary>
    Private Shared ReadOnly Bugun As Date = Date.Today

    Private Shared Sub Oda(ByVal No As String, ByVal Temiz As Date, Optional ByVal Tel As String = "")
        ' Each room is of type 1; temiztrh is the last cleaning date that the rack weighs against
        ' s_OdaTmzPer, and Tel fills the extension that the phone directory lists.
        Scalar("INSERT INTO oda (odano, odatipi, temiztrh, telefon) VALUES (?, 1, ?, ?)", No, Temiz, Tel)
    End Sub

    Private Shared Sub Misafir(ByVal No As String, ByVal Adi As String, ByVal Gelis As Integer, ByVal Gidis As Integer, Optional ByVal Rez As Short = 0, Optional ByVal Cikis As Short = 0)
        ' Gelis and Gidis are day offsets from Bugun. Every guest has the surname Kaya, so cells
        ' read "Ali Kaya". The fixed TC number and the nightly price 150.5 are what the invoice
        ' test reads back, and Rez and Cikis set the reservation and checked-out flags.
        Scalar("INSERT INTO kimlik (OdaNo, MusAdi, Soyadi, GelisTarihi, AyrilisTarihi, Rezervasyon, CheckOutSw, TCKimlikNo, OdaUcreti) VALUES (?, ?, 'Kaya', ?, ?, ?, ?, '12345678901', 150.5)",
               No, Adi, Bugun.AddDays(Gelis), Bugun.AddDays(Gidis), Rez, Cikis)
    End Sub

    ''' <summary>Opens the rack on a fresh database with rooms 101-103 and chooses the cell of room i (0-based).</summary>
    Private Shared Sub Rack(Optional ByVal i As Integer = 0)
        ShowMain()
        ' The rack's grid holds one row with one column per room, so Item(i, 0) is room i. The
        ' rack's menu items act on whichever cell is current.
        Forms.MDIForm1.MnuSubRr.PerformClick()
        Forms.Form2.GrdOdaRack.CurrentCell = Forms.Form2.GrdOdaRack.Item(i, 0)
    End Sub

    ''' <summary>A cell's lines joined with "|".</summary>
    Private Shared Function Hucre(ByVal i As Integer) As String
        ' A cell's text is several vbCrLf-separated lines. Joining them with "|" lets one
        ' assertion check the whole cell, e.g. "101 - Standart|Dolu: Ali Kaya, Can Kaya|Temizlik
        ' Zamanı".
        Return Replace(CStr(Forms.Form2.GrdOdaRack.Item(i, 0).Value), vbCrLf, "|")
    End Function

    <Fact>
    Public Sub RoomRack_ShowsEachRoomAsItIsAndCleaningClearsTheDueMark()
        Ui(Sub()
               NewData()
               ' Naming room type 1 gives each cell its first line, "No - Standart".
               Scalar("UPDATE odatip SET tipadi = 'Standart', kisi = 2 WHERE odatipi = 1")
               ' Room 101 was cleaned three days ago, so with a period of 2 it is due; room 102
               ' was cleaned today and is not.
               Oda("101", Bugun.AddDays(-3))
               Oda("102", Bugun)
               Oda("103", Date.FromOADate(401769))
               Misafir("101", "Ali", -1, 2)
               ' Can arrives and leaves today and still counts as staying, beside Ali.
               Misafir("101", "Can", 0, 0)
               Misafir("102", "Rez", 0, 1, Rez:=1)
               ' Of room 103's guests, one has checked out, one left yesterday and one holds a
               ' reservation from tomorrow, so the cell reads Boş.
               Misafir("103", "Cikti", -1, 1, Cikis:=1)
               Misafir("103", "Dun", -3, -1)
               Misafir("103", "Yarin", 1, 3, Rez:=1)
               ' s_OdaTmzPer is shared global state, which is why the Finally block puts it back
               ' to 0 for the other tests.
               s_OdaTmzPer = 2
               Try
                   Rack()
                   Assert.Equal("101 - Standart|Dolu: Ali Kaya, Can Kaya|Temizlik Zamanı", Hucre(0))
                   Assert.Equal("102 - Standart|Rezervasyon: Rez Kaya", Hucre(1))
                   Assert.Equal("103 - Standart|Boş", Hucre(2))
                   Assert.Equal(System.Drawing.Color.LightCoral, Forms.Form2.GrdOdaRack.Item(0, 0).Style.BackColor)

                   ' MnuTemiz acts on the current cell, room 101, and writes today as its cleaning
                   ' date; after that the due line is gone from the cell.
                   Forms.Form2.MnuTemiz.PerformClick()
                   Assert.Equal(Bugun, CDate(Scalar("SELECT temiztrh FROM oda WHERE odano = '101'")))
                   Assert.Equal("101 - Standart|Dolu: Ali Kaya, Can Kaya", Hucre(0))

                   ' A guest added straight to the table shows only after BtnYenile re-reads the
                   ' rooms.
                   Misafir("103", "Yeni", 0, 2)
                   Forms.Form2.BtnYenile.PerformClick()
                   Assert.Equal("103 - Standart|Dolu: Yeni Kaya", Hucre(2))
               Finally
                   s_OdaTmzPer = 0
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_CleaningFallsDueAfterThePeriodAndNeverWithPeriodZero()
        Ui(Sub()
               NewData()
               ' With a period of 2, a room cleaned two days ago is due and one cleaned yesterday
               ' is not.
               Oda("101", Bugun.AddDays(-2))
               Oda("102", Bugun.AddDays(-1))
               Try
                   s_OdaTmzPer = 2
                   Rack()
                   Assert.EndsWith("Temizlik Zamanı", Hucre(0))
                   Assert.DoesNotContain("Temizlik", Hucre(1))
                   ' Period 0 turns the mark off even for room 101, which is two days past its
                   ' cleaning.
                   s_OdaTmzPer = 0
                   Forms.Form2.BtnYenile.PerformClick()
                   Assert.DoesNotContain("Temizlik", Hucre(0))
               Finally
                   s_OdaTmzPer = 0
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_NotesOpenOnTheRoom()
        Ui(Sub()
               NewData()
               Oda("101", Bugun) : Oda("102", Bugun)
               ' Column 1 selects room 102, which the new-note menu item copies into Form6.
               Rack(1)
               Forms.Form2.MnuNotYeni.PerformClick()
               Assert.Equal("102", Forms.Form6.n_OdaNo.Text)
               ' Saving and listing notes run behind the licence check, so the gate is opened
               ' first.
               OpenLicenceGate()
               ' 17 newer notes put the room's own at row 17 of the list; one note has no date.
               For i = 1 To 17
                   Scalar("INSERT INTO notlar (odano, tarih, saat, birakilannot) VALUES ('101', '2099-01-01', '09:00', 'Eski')")
               Next
               Scalar("INSERT INTO notlar (odano, tarih, saat, birakilannot) VALUES ('101', '', '', 'Tarihsiz')")
               Forms.Form6.n_notlar.Text = "Havlu istendi"
               Forms.Form6.Command1.PerformClick()
               Assert.Equal("102", Scalar("SELECT odano FROM notlar WHERE birakilannot = 'Havlu istendi'"))
               ' The 17 future-dated notes fill rows 0 to 16 and the new note sits at row 17. The
               ' undated note comes last, at row 18, with s_DateLitr in its date column.
               Assert.Equal({"Havlu istendi", s_DateLitr}, {Forms.Form6.GrdNotList.Item(5, 17).Value, Forms.Form6.GrdNotList.Item(3, 18).Value})

               ' Form6 was opened over the rack, so the rack is activated again before its
               ' last-note item reloads room 102's latest note into Form6.
               Forms.Form2.Activate()
               Forms.Form2.MnuNotSon.PerformClick()
               Assert.Equal("102", Forms.Form6.n_OdaNo.Text)
               Assert.Equal("Havlu istendi", Forms.Form6.n_notlar.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_GuestRecordOpensTheStayingGuestBeforeAReservation()
        Ui(Sub()
               NewData()
               Oda("101", Bugun) : Oda("102", Bugun)
               ' The reservation is written before Veli, yet the record opened shows the staying
               ' guest, so insertion order does not decide which guest opens.
               Misafir("102", "Rez", 0, 1, Rez:=1) : Misafir("102", "Veli", -1, 1)
               Rack(1)
               Forms.Form2.MnuMisafir.PerformClick()
               Assert.Equal({"Veli", "102"}, {Forms.Form18.k_Adi.Text, Forms.Form18.k_OdaNo.Text})
               Assert.Equal(0, GloKimRecNo)
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_ExtraSpendingSelectsTheRoom()
        Ui(Sub()
               NewData()
               Oda("101", Bugun) : Oda("102", Bugun)
               Misafir("101", "Ali", 0, 1) : Misafir("102", "Veli", 0, 1)
               Rack(1)
               ' Form11 calls no TstKey: its list runs on the gate the licensed main window opened.
               OpenLicenceGate()
               Forms.Form2.MnuEkstra.PerformClick()
               ' Form11's room combo comes up on the rack's current room.
               Assert.Equal("102", Forms.Form11.CmbOdaNo.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_InvoiceBillsTheGuestsNightsAtTheDailyPrice()
        Ui(Sub()
               NewData()
               Oda("101", Bugun)
               Misafir("101", "Ali", -1, 2)
               Rack()
               Forms.Form2.MnuFatura.PerformClick()
               Dim F = Forms.Form23
               Assert.Equal("Ali Kaya", F.unvan.Text)
               Assert.Equal("12345678901", F.verno.Text)
               Assert.Equal("Oda No : 101", F.dipnot1.Text)
               ' Ali stays from yesterday to two days ahead, which is 3 nights, at his nightly
               ' price of 150.5.
               Assert.Equal({"Konaklama Ücreti", "3", "150.5"}, {F.kalem.Text, F.adet.Text, F.brfiyat.Text})
               OpenLicenceGate()
               ' With Check1 cleared and 0 % VAT, the item line is the plain product: 3 × 150.5 =
               ' 451.50.
               F.Check1.Checked = False
               F.kdvor.Text = "0"
               F.Command3.PerformClick()
               Assert.Equal({"Konaklama Ücreti", "451.50"}, {CStr(F.GrdFatList.Item(0, 0).Value), CStr(F.GrdFatList.Item(4, 0).Value)})
           End Sub)
    End Sub

    <Fact>
    Public Sub RoomRack_InvoiceWantsAStayingGuest()
        Ui(Sub()
               NewData()
               Oda("101", Bugun)
               ' A guest who only holds a reservation leaves the invoice nobody to bill, so a
               ' message is shown and Form23 never opens.
               Misafir("101", "Rez", 0, 2, Rez:=1)
               Rack()
               Forms.Form2.MnuFatura.PerformClick()
               Assert.Contains("Kalan Misafir Yok", LastMessage())
               Assert.False(Application.OpenForms.OfType(Of Form23)().Any())
           End Sub)
    End Sub

    <Fact>
    Public Sub PhoneDirectory_ListsRoomsPhonesAndGuestsAndFindsByName()
        Ui(Sub()
               NewData()
               Oda("101", Bugun, "2101") : Oda("102", Bugun, "2102")
               ' Eski left yesterday, so room 102's guest column is empty, while the two staying
               ' guests of 101 are joined with ", ".
               Misafir("101", "Ali", -1, 1) : Misafir("101", "Ayşe", 0, 1) : Misafir("102", "Eski", -3, -1)
               ShowMain()
               Forms.MDIForm1.MnuTelRehber.PerformClick()
               Dim Satirlar = Function() Forms.Form3.GrdRehber.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
               Assert.Equal({"101|2101|Ali Kaya, Ayşe Kaya", "102|2102|"}, Satirlar())
               ' Setting the search text filters at once; the match ignores case for names and
               ' also takes a room number.
               Forms.Form3.TxtAra.Text = "ayşe"
               Assert.Equal({"101|2101|Ali Kaya, Ayşe Kaya"}, Satirlar())
               Forms.Form3.TxtAra.Text = "102"
               Assert.Equal({"102|2102|"}, Satirlar())
           End Sub)
    End Sub

End Class
