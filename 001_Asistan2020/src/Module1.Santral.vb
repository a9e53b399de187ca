Imports System.Data.OleDb
Imports System.IO
Imports System.Net.Sockets

Partial Friend Module Module1

    ''' <summary>
    ''' Reads the call records the telephone exchange sends on 127.0.0.1:1962 (the text Form19
    ''' shows) into table santral, each with its price from the phone tariffs. One call a line,
    ''' fields split by spaces: "dd.MM.yyyy HH:mm dahili numara saniye", for example
    ''' "05.03.2021 14:07 101 02125551234 95". Reading stops when the exchange closes the link or
    ''' sends nothing for a second; without an exchange nothing is read. Lines of another shape
    ''' are skipped.
    ''' </summary>
    Public Sub SantralOku()
        Dim SntLSatirlar As New List(Of String)
        Try
            Using SntLIstemci As New TcpClient()
                If Not SntLIstemci.ConnectAsync("127.0.0.1", 1962).Wait(1000) Then Exit Sub
                SntLIstemci.ReceiveTimeout = 1000
                Using SntLOku As New StreamReader(SntLIstemci.GetStream(), System.Text.Encoding.Default)
                    Dim SntLSatir As String = SntLOku.ReadLine()
                    Do While SntLSatir IsNot Nothing
                        SntLSatirlar.Add(SntLSatir)
                        SntLSatir = SntLOku.ReadLine()
                    Loop
                End Using
            End Using
        Catch ex As Exception When TypeOf ex Is IOException Or TypeOf ex Is SocketException Or TypeOf ex Is AggregateException
            ' No exchange, or it went quiet: the lines read so far are kept.
        End Try
        If SntLSatirlar.Count = 0 Then Exit Sub

        Using SntLBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            SntLBag.Open()
            ' The areas of the default tariff group, each with its tariff: nortut for every norsn
            ' seconds begun.
            Dim SntLBolge As New List(Of Tuple(Of String, Double, Double))
            Dim SntLKmt As New OleDbCommand("SELECT areas.areacode, tarife.norsn, tarife.nortut FROM areas, tarife, tarifgrup WHERE tarifgrup.defgrup = 1 AND areas.tarifgrupno = tarifgrup.tarifgrupno AND tarife.tarifgrupno = areas.tarifgrupno AND tarife.tarifeno = areas.fygrupno", SntLBag)
            Dim SntLDR As OleDbDataReader = SntLKmt.ExecuteReader()
            Do While SntLDR.Read()
                If SntLDR.Item("areacode") <> "" Then SntLBolge.Add(Tuple.Create(CStr(SntLDR.Item("areacode")), CDbl(SntLDR.Item("norsn")), CDbl(SntLDR.Item("nortut"))))
            Loop
            SntLDR.Close()

            SntLKmt.CommandText = "INSERT INTO santral (tarih, saat, dahili, numara, sure, ucret) VALUES (?, ?, ?, ?, ?, ?)"
            For Each SntLSatir In SntLSatirlar
                Dim SntLAlan = SntLSatir.Split(New Char() {" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
                Dim SntLTarih As Date, SntLSure As Integer
                If SntLAlan.Length <> 5 OrElse Not Date.TryParseExact(SntLAlan(0) & " " & SntLAlan(1), "dd.MM.yyyy HH:mm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, SntLTarih) OrElse Not Integer.TryParse(SntLAlan(4), SntLSure) Then Continue For
                ' The area whose code is the longest start of the dialled number sets the price.
                Dim SntLUcret As Double = 0
                Dim SntLEnUzun = SntLBolge.Where(Function(b) SntLAlan(3).StartsWith(b.Item1)).OrderByDescending(Function(b) b.Item1.Length).FirstOrDefault()
                If SntLEnUzun IsNot Nothing AndAlso SntLEnUzun.Item2 > 0 Then SntLUcret = Math.Ceiling(SntLSure / SntLEnUzun.Item2) * SntLEnUzun.Item3
                SntLKmt.Parameters.Clear()
                SntLKmt.Parameters.AddWithValue("?", SntLTarih.Date)
                SntLKmt.Parameters.AddWithValue("?", SntLAlan(1))
                SntLKmt.Parameters.AddWithValue("?", SntLAlan(2))
                SntLKmt.Parameters.AddWithValue("?", SntLAlan(3))
                SntLKmt.Parameters.AddWithValue("?", SntLSure)
                SntLKmt.Parameters.AddWithValue("?", SntLUcret)
                SntLKmt.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Posts the nightly room charge (kimlik.OdaUcreti) of every staying guest into cari as a
    ''' debit of the room (ekstrakodu 1, islemturu 3), one row a night from arrival up to today
    ''' and before departure (a stay that leaves on its arrival day is one night). adisyonno holds
    ''' the guest's KimRecNo, so a night already posted is not posted again.
    ''' </summary>
    Public Sub OdaUcretiUpdate()
        Dim OuLBugun As Date = DateValue(Now)
        Using OuLBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            OuLBag.Open()
            Dim OuLMisafir As New DataTable()
            Dim OuLAdp As New OleDbDataAdapter()
            OuLAdp.SelectCommand = New OleDbCommand("SELECT KimRecNo, OdaNo, MusAdi, Soyadi, GelisTarihi, AyrilisTarihi, OdaUcreti FROM kimlik WHERE Rezervasyon = 0 AND CheckOutSw = 0 AND OdaUcreti > 0 AND GelisTarihi < ?", OuLBag)
            OuLAdp.SelectCommand.Parameters.AddWithValue("?", OuLBugun.AddDays(1))
            OuLAdp.Fill(OuLMisafir)
            Dim OuLVarmi As New OleDbCommand("SELECT COUNT(*) FROM cari WHERE ekstrakodu = 1 AND deletesw = 0 AND adisyonno = ? AND tarih = ?", OuLBag)
            Dim OuLEkle As New OleDbCommand("INSERT INTO cari (ekstrakodu, adet, birimfiyat, borc, alacak, dvzborc, dvzalacak, tarih, islemturu, parakodu, islyapan, evrakno, aciklama, odano, adsoyad, adisyonno, deletesw) VALUES (1, 1, ?, ?, 0, 0, 0, ?, 3, 1, '', '', 'Oda Ücreti', ?, ?, ?, 0)", OuLBag)
            For Each OuLSatir As DataRow In OuLMisafir.Rows
                Dim OuLGece As Date = CDate(OuLSatir("GelisTarihi")).Date
                Dim OuLSon As Date = CDate(OuLSatir("AyrilisTarihi")).Date.AddDays(-1)
                If OuLSon < OuLGece Then OuLSon = OuLGece
                If OuLSon > OuLBugun Then OuLSon = OuLBugun
                Do While OuLGece <= OuLSon
                    OuLVarmi.Parameters.Clear()
                    OuLVarmi.Parameters.AddWithValue("?", CStr(OuLSatir("KimRecNo")))
                    OuLVarmi.Parameters.AddWithValue("?", OuLGece)
                    If CInt(OuLVarmi.ExecuteScalar()) = 0 Then
                        OuLEkle.Parameters.Clear()
                        OuLEkle.Parameters.AddWithValue("?", CDbl(OuLSatir("OdaUcreti")))
                        OuLEkle.Parameters.AddWithValue("?", CDbl(OuLSatir("OdaUcreti")))
                        OuLEkle.Parameters.AddWithValue("?", OuLGece)
                        OuLEkle.Parameters.AddWithValue("?", CStr(OuLSatir("OdaNo")))
                        OuLEkle.Parameters.AddWithValue("?", OuLSatir("MusAdi") & " " & OuLSatir("Soyadi"))
                        OuLEkle.Parameters.AddWithValue("?", CStr(OuLSatir("KimRecNo")))
                        OuLEkle.ExecuteNonQuery()
                    End If
                    OuLGece = OuLGece.AddDays(1)
                Loop
            Next
        End Using
    End Sub

End Module
