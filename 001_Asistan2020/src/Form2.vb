Imports System.Data.OleDb

''' <summary>
''' Room Rack: one cell per room of oda, in odano order, showing its type, the guests staying
''' today, a reservation due and whether the room is due for cleaning. The right-click menu hands
''' the room on to the guest record, notes, extra spending and invoice forms.
''' </summary>
Friend Class Form2

    ''' <summary>Rooms in one row of the rack.</summary>
    Private Const F2GKolSay As Integer = 8

    Public Sub New()
        InitializeComponent()
        MdiParent = MDIForm1
    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        GrdOdaRack.ColumnCount = F2GKolSay
        For Each F2LKol As DataGridViewColumn In GrdOdaRack.Columns
            F2LKol.Width = 96
            F2LKol.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        F2FRackDoldur()
    End Sub

    Private Sub BtnYenile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnYenile.Click
        F2FRackDoldur()
    End Sub

    Private Sub BtnKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Guests who have not checked out and whose stay covers today, oldest record first:
    ''' Rezervasyon 0 are staying, others are reservations due. An empty room gives every room's.
    ''' </summary>
    Private Function F2FMisafirler(ByVal F2LOdaNo As String) As DataTable
        Dim F2LTablo As New DataTable
        Using F2LBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim F2LKmt As New OleDbCommand("SELECT KimRecNo, OdaNo, MusAdi, Soyadi, Rezervasyon, TCKimlikNo, KimlikSeriNo, GelisTarihi, AyrilisTarihi, OdaUcreti FROM kimlik WHERE CheckOutSw = 0 AND GelisTarihi < ? AND AyrilisTarihi >= ?" & IIf(F2LOdaNo = "", "", " AND OdaNo = ?") & " ORDER BY Rezervasyon, KimRecNo", F2LBag)
            ' Arrival any time before tomorrow, departure today or later.
            F2LKmt.Parameters.AddWithValue("@GelisTarihi", DateValue(Now).AddDays(1))
            F2LKmt.Parameters.AddWithValue("@AyrilisTarihi", DateValue(Now))
            If F2LOdaNo <> "" Then F2LKmt.Parameters.AddWithValue("@OdaNo", F2LOdaNo)
            Dim F2LAdp As New OleDbDataAdapter
            F2LAdp.SelectCommand = F2LKmt
            F2LAdp.Fill(F2LTablo)
        End Using
        Return F2LTablo
    End Function

    Private Sub F2FRackDoldur()
        Dim F2LMisafir As DataTable = F2FMisafirler("")
        Dim F2LSira As Integer = 0
        ' The chosen cell stays chosen across a refresh.
        Dim F2LSecili As Integer = -1
        If GrdOdaRack.CurrentCell IsNot Nothing Then F2LSecili = GrdOdaRack.CurrentCell.RowIndex * F2GKolSay + GrdOdaRack.CurrentCell.ColumnIndex
        GrdOdaRack.Rows.Clear()
        Using F2LBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim F2LKmt As New OleDbCommand("SELECT oda.odano, oda.temiztrh, odatip.tipadi FROM oda LEFT JOIN odatip ON oda.odatipi = odatip.odatipi ORDER BY oda.odano", F2LBag)
            F2LBag.Open()
            Dim F2LOku As OleDbDataReader = F2LKmt.ExecuteReader
            Do While F2LOku.Read
                If F2LSira Mod F2GKolSay = 0 Then GrdOdaRack.Rows.Add()
                F2FHucreYaz(GrdOdaRack.Item(F2LSira Mod F2GKolSay, F2LSira \ F2GKolSay), Trim(F2LOku("odano")), Trim("" & F2LOku("tipadi")), F2LOku("temiztrh"), F2LMisafir)
                F2LSira += 1
            Loop
            F2LOku.Close()
        End Using
        ' Cells past the last room stay blank.
        For F2LBos = F2LSira To GrdOdaRack.RowCount * F2GKolSay - 1
            GrdOdaRack.Item(F2LBos Mod F2GKolSay, F2LBos \ F2GKolSay).Style.BackColor = SystemColors.Control
        Next
        If F2LSecili >= 0 And F2LSecili < F2LSira Then GrdOdaRack.CurrentCell = GrdOdaRack.Item(F2LSecili Mod F2GKolSay, F2LSecili \ F2GKolSay)
    End Sub

    ''' <summary>
    ''' Fills a room's cell: red when guests stay, yellow with only a reservation due, green when
    ''' free; blue text once OdaTmzPer days have passed since temiztrh (never when the period is 0).
    ''' </summary>
    Private Sub F2FHucreYaz(ByVal F2LHucre As DataGridViewCell, ByVal F2LOdaNo As String, ByVal F2LTipAdi As String, ByVal F2LTemizTrh As Date, ByVal F2LMisafir As DataTable)
        Dim F2LKalan As String = ""
        Dim F2LRez As String = ""
        For Each F2LSatir As DataRow In F2LMisafir.Rows
            If StrComp(Trim(F2LSatir("OdaNo")), F2LOdaNo, CompareMethod.Text) = 0 Then
                If F2LSatir("Rezervasyon") = 0 Then
                    F2LKalan = F2LKalan & IIf(F2LKalan = "", "", ", ") & Trim(F2LSatir("MusAdi") & " " & F2LSatir("Soyadi"))
                Else
                    F2LRez = F2LRez & IIf(F2LRez = "", "", ", ") & Trim(F2LSatir("MusAdi") & " " & F2LSatir("Soyadi"))
                End If
            End If
        Next
        Dim F2LYazi As String = F2LOdaNo & IIf(F2LTipAdi = "", "", " - " & F2LTipAdi)
        If F2LKalan <> "" Then
            F2LYazi = F2LYazi & vbCrLf & "Dolu: " & F2LKalan
            F2LHucre.Style.BackColor = Color.LightCoral
        ElseIf F2LRez <> "" Then
            F2LHucre.Style.BackColor = Color.Khaki
        Else
            F2LYazi = F2LYazi & vbCrLf & "Boş"
            F2LHucre.Style.BackColor = Color.LightGreen
        End If
        If F2LRez <> "" Then F2LYazi = F2LYazi & vbCrLf & "Rezervasyon: " & F2LRez
        If s_OdaTmzPer > 0 AndAlso DateAdd(DateInterval.Day, s_OdaTmzPer, F2LTemizTrh) <= DateValue(Now) Then
            F2LYazi = F2LYazi & vbCrLf & "Temizlik Zamanı"
            F2LHucre.Style.ForeColor = Color.Blue
        End If
        F2LHucre.Value = F2LYazi
        F2LHucre.Tag = F2LOdaNo
    End Sub

    ''' <summary>The room of the chosen cell, "" on a blank cell.</summary>
    Private Function F2FSeciliOda() As String
        If GrdOdaRack.CurrentCell Is Nothing OrElse GrdOdaRack.CurrentCell.Tag Is Nothing Then Return ""
        Return GrdOdaRack.CurrentCell.Tag
    End Function

    Private Sub GrdOdaRack_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdOdaRack.CellMouseDown
        ' The right button chooses the cell too, so the menu acts on the room under the mouse.
        If e.Button = MouseButtons.Right And e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            GrdOdaRack.CurrentCell = GrdOdaRack.Item(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub CmsOda_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmsOda.Opening
        e.Cancel = F2FSeciliOda() = ""
    End Sub

    Private Sub MnuMisafir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuMisafir.Click
        If F2FSeciliOda() = "" Then Exit Sub
        ' The first guest staying, else the reservation; an empty record for a free room.
        Dim F2LMisafir As DataTable = F2FMisafirler(F2FSeciliOda())
        GloKimRecNo = If(F2LMisafir.Rows.Count > 0, F2LMisafir.Rows(0)("KimRecNo"), 0)
        Form18.Dispose()
        Form18.Show()
    End Sub

    Private Sub MnuNot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuNotSon.Click, MnuNotYeni.Click
        If F2FSeciliOda() = "" Then Exit Sub
        RrOdaNo = F2FSeciliOda()
        ' 16 shows the room's latest note, 17 a new note for the room.
        RrActSw = IIf(sender Is MnuNotSon, 16, 17)
        ' An open notes window keeps its list and comes forward; its Activated reads RrActSw.
        Form6.Show()
        Form6.Activate()
    End Sub

    Private Sub MnuEkstra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEkstra.Click
        If F2FSeciliOda() = "" Then Exit Sub
        RrOdaNo = F2FSeciliOda()
        RrActSw = 21
        Form11.Dispose()
        Form11.Show()
    End Sub

    Private Sub MnuFatura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuFatura.Click
        If F2FSeciliOda() = "" Then Exit Sub
        Dim F2LMisafir As DataTable = F2FMisafirler(F2FSeciliOda())
        If F2LMisafir.Rows.Count = 0 OrElse F2LMisafir.Rows(0)("Rezervasyon") <> 0 Then
            MsgBox("Bu Odada Kalan Misafir Yok ...")
            Exit Sub
        End If
        Dim F2LSatir As DataRow = F2LMisafir.Rows(0)
        GloTcKimBulAry(0) = Trim(F2LSatir("MusAdi") & " " & F2LSatir("Soyadi"))
        GloTcKimBulAry(1) = IIf(Trim(F2LSatir("TCKimlikNo")) <> "", Trim(F2LSatir("TCKimlikNo")), Trim(F2LSatir("KimlikSeriNo")))
        GloTcKimBulAry(2) = ""
        GloTcKimBulAry(3) = "Oda No : " & F2FSeciliOda()
        Dim F2LGelis As Date = CDate(F2LSatir("GelisTarihi")).Date
        Dim F2LGidis As Date = CDate(F2LSatir("AyrilisTarihi")).Date
        GloTcKimBulAry(4) = "Giriş : " & F2LGelis & "  Çıkış : " & F2LGidis
        ' Nights between arrival and departure (a day's stay counts as one) at the daily price.
        RrBasTarih = Math.Max(1, DateDiff(DateInterval.Day, F2LGelis, F2LGidis))
        RrBitTarih = F2LSatir("OdaUcreti")
        RrActSw = 22
        Form23.Dispose()
        Form23.Show()
    End Sub

    Private Sub MnuTemiz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuTemiz.Click
        If F2FSeciliOda() = "" Then Exit Sub
        Using F2LBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim F2LKmt As New OleDbCommand("UPDATE oda SET temiztrh = ? WHERE odano = ?", F2LBag)
            F2LKmt.Parameters.AddWithValue("@temiztrh", DateValue(Now))
            F2LKmt.Parameters.AddWithValue("@odano", F2FSeciliOda())
            F2LBag.Open()
            F2LKmt.ExecuteNonQuery()
        End Using
        F2FRackDoldur()
    End Sub

End Class
