Imports System.Data.OleDb

''' <summary>
''' Telefon Rehberi: each room's telephone number (oda.telefon) with the guests staying in it
''' today, narrowed by the room number or a guest's name typed into TxtAra.
''' </summary>
Friend Class Form3

    Public Sub New()
        InitializeComponent()
        MdiParent = MDIForm1
    End Sub

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        F3FGrRfrs()
    End Sub

    Private Sub TxtAra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAra.TextChanged
        F3FGrRfrs()
    End Sub

    Private Sub BtnKapat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>Lists the rooms whose number or guests' names hold the searched text.</summary>
    Private Sub F3FGrRfrs()
        Dim F3LAra As String = Trim(TxtAra.Text)
        Dim F3LMisafir As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        GrdRehber.Rows.Clear()
        Using F3LBag As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            F3LBag.Open()
            ' Guests staying today: arrived before tomorrow, leaving today or later, not checked out.
            Dim F3LKmt As New OleDbCommand("SELECT OdaNo, MusAdi, Soyadi FROM kimlik WHERE Rezervasyon = 0 AND CheckOutSw = 0 AND GelisTarihi < ? AND AyrilisTarihi >= ? ORDER BY KimRecNo", F3LBag)
            F3LKmt.Parameters.AddWithValue("@GelisTarihi", DateValue(Now).AddDays(1))
            F3LKmt.Parameters.AddWithValue("@AyrilisTarihi", DateValue(Now))
            Dim F3LOku As OleDbDataReader = F3LKmt.ExecuteReader
            Do While F3LOku.Read
                Dim F3LOdaNo As String = Trim(F3LOku("OdaNo"))
                Dim F3LAd As String = Trim(F3LOku("MusAdi") & " " & F3LOku("Soyadi"))
                F3LMisafir(F3LOdaNo) = If(F3LMisafir.ContainsKey(F3LOdaNo), F3LMisafir(F3LOdaNo) & ", " & F3LAd, F3LAd)
            Loop
            F3LOku.Close()

            F3LKmt = New OleDbCommand("SELECT odano, telefon FROM oda ORDER BY odano", F3LBag)
            F3LOku = F3LKmt.ExecuteReader
            Do While F3LOku.Read
                Dim F3LOdaNo As String = Trim(F3LOku("odano"))
                Dim F3LAdlar As String = If(F3LMisafir.ContainsKey(F3LOdaNo), F3LMisafir(F3LOdaNo), "")
                If F3LAra = "" Or InStr(1, F3LOdaNo, F3LAra, CompareMethod.Text) > 0 Or InStr(1, F3LAdlar, F3LAra, CompareMethod.Text) > 0 Then
                    GrdRehber.Rows.Add(F3LOdaNo, Trim(F3LOku("telefon")), F3LAdlar)
                End If
            Loop
            F3LOku.Close()
        End Using
        GrdRehber.ClearSelection()
    End Sub

End Class
