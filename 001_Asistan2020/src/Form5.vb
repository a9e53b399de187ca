Imports System.Data.OleDb
Partial Friend Class Form5
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Row counter for the Timer1 loop, kept at form level and reset to 0 by each For.
    ''' </summary>
    Dim F5GSaatSW As Short = 0
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        MdiParent = My.Forms.MDIForm1
    End Sub
    ''' <summary>
    ''' Second(TimeOfDay) gives W a value from 0 to 59, which later serves as the base offset into Q
    ''' for every string built from it on this form.
    ''' </summary>
    Private Sub Form5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' - Şehir Saatleri *****************************************************************************
        '        - Task Tnm: Routine
        '        - Task Obj:	a) Şehir Saati Gösterilir,
        '        - Rev Date: 03/06/96
        ' - Şehir Saatleri ****************************************************************************

        W = Second(TimeOfDay)
        Array.Clear(Q, 0, Q.Length)

        Call TstKey(W, "")
        ' Unless the eight characters read from Q match this literal, loading stops here, so the
        ' grid stays empty and the timer never starts.
        If "mkigeuct" <> Chr(Q(W + 12)) & Chr(Q(W + 10)) & Chr(Q(W + 8)) & Chr(Q(W + 6)) & Chr(Q(W + 4)) & Chr(Q(W + 20)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) Then Exit Sub

        Call F5FListFlags()
        System.Windows.Forms.Application.DoEvents()
        ' The timer is enabled only after the grid is filled, because each tick reads columns 3
        ' and 4 of the existing rows.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Calistirma Zamaninin Hesaplanmasi 

        For F5GSaatSW = 0 To ShrListGrd.RowCount - 1
            ' Example: at 10:50 with an hour offset of -3 and a minute offset of 30,
            ' TimeSerial(31, 80, s) carries to 08:20 on a later day, and TimeValue keeps only
            ' 08:20. The +24 keeps the hour sum positive for offsets above -24.
            ShrListGrd.Item(2, F5GSaatSW).Value = CStr(TimeValue(TimeSerial((Hour(TimeOfDay) + (24 + ShrListGrd.Item(3, F5GSaatSW).Value)), (Minute(TimeOfDay) + ShrListGrd.Item(4, F5GSaatSW).Value), Second(TimeOfDay))))
        Next
    End Sub
    Private Sub ShrListGrd_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ShrListGrd.CellMouseUp
        'sağ tuş tıklnmışsa query çalıştırıyor.
        If e.RowIndex > -1 And e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only a right-click on a data row gets here. A cancelled or blank answer fails
            ' IsNumeric below and changes nothing.
            Dim GSrNo As String = InputBox("Lütfen Sıra Numarasını Giriniz ...", "Saat Sıra No")
            If IsNumeric(Trim(GSrNo)) Then
                ' 999 is kept as the end slot for displaced cities, so only lower numbers are
                ' accepted (compared as a Double, so a larger number is refused, not overflowed).
                If CDbl(GSrNo) < 999 Then
                    Using SqlVeriOkumaBaglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
                        SqlVeriOkumaBaglanti.Open()
                        ' This first statement moves any city already holding the requested number
                        ' to 999, freeing the slot before the clicked city takes it. Reversing the
                        ' two statements would push the clicked city to 999 too.
                        Dim SqlVeriOkumaKomut As New OleDbCommand(Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " saat" & " SET sira = 999 WHERE sira = " & CShort(GSrNo), SqlVeriOkumaBaglanti)
                        SqlVeriOkumaKomut.ExecuteNonQuery()

                        SqlVeriOkumaKomut.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " saat" & " SET sira = " & CShort(GSrNo) & " WHERE sehir = ?"
                        ' The clicked row's city name (column 1) selects the rows to renumber, so
                        ' every row with that name gets the new number.
                        SqlVeriOkumaKomut.Parameters.AddWithValue("@sehir", ShrListGrd.Item(1, e.RowIndex).Value)
                        SqlVeriOkumaKomut.ExecuteNonQuery()
                    End Using
                    ' The grid is reloaded so that it shows the new order.
                    Call F5FListFlags()
                End If
            End If
        End If
        ShrListGrd.ClearSelection() 'seçtik daha sonra seçimi kaldırdık.
    End Sub
    Private Sub F5FListFlags()
        ' ******************************************************************************************************
        '        - Task Tnm: Routine
        '        - Task Obj:	a) Oluşturulan Kayıt Listesliyor (Sıraya Göre),
        '        - Rev Date: 03.06.2004
        ' ******************************************************************************************************
        Dim E11Rd As OleDbDataReader
        ' Rows are cleared first so that a reload after renumbering does not duplicate them.
        ShrListGrd.Rows.Clear()
        Using SqlVeriOkumaBaglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            ' Sorting by sira and then by sehir puts cities displaced to 999 at the end, in
            ' alphabetical order.
            Dim SqlVeriOkumaKomut As New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " * FROM " & "saat" & " ORDER BY sira ASC, sehir ASC", SqlVeriOkumaBaglanti)

            SqlVeriOkumaBaglanti.Open()
            E11Rd = SqlVeriOkumaKomut.ExecuteReader

            While E11Rd.Read()
                ' A byte-array flag becomes an image. Any other value, such as a database null,
                ' leaves the image cell empty. The columns are flag, city, local time, hour offset
                ' and minute offset, and the timer relies on that order.
                ShrListGrd.Rows.Add(If(TypeOf E11Rd.Item("bayrak") Is Byte(), New ImageConverter().ConvertFrom(E11Rd.Item("bayrak")), Nothing),
               E11Rd.Item("sehir"),
                    CStr(TimeValue(TimeSerial((Hour(TimeOfDay) + (24 + E11Rd.Item("saatfarki"))), (Minute(TimeOfDay) + E11Rd.Item("dakikafarki")), Second(TimeOfDay)))),
                    E11Rd.Item("saatfarki"),
                    E11Rd.Item("dakikafarki")
               )
            End While

            ' Okuma Objesini Yok Et
            E11Rd.Close()
        End Using
        'İşlemden sonra seçimi kaldırdık.
        ShrListGrd.ClearSelection()
    End Sub
End Class
