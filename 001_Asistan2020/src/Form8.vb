Imports System.Data.OleDb

Partial Friend Class Form8
    Inherits System.Windows.Forms.Form
    '   Modal
    ' Bul. RrActSw on entry picks the mode: 44 an invoice customer (acenta rows whose AcentaAdi
    ' starts with GloRapSQL; gives RrKimRecNo = MusteriNo), 55 an earlier database file (gives
    ' RrOdaNo = its path). A choice sets RrActSw = 99; closing otherwise leaves it.
    Dim F8GMod As Integer

    ''' <summary>
    ''' F8GMod is the only mode the other handlers read. It is copied from RrActSw here, so BtnSec
    ''' can later overwrite RrActSw with 99 without changing how the form behaves.
    ''' </summary>
    Private Sub Form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        F8GMod = RrActSw
        If F8GMod = 44 Then
            Me.Text = "Müşteri Bul"
            Label1.Visible = False
            TxtYol.Visible = False
            GrdBul.Columns.Add("MusteriNo", "No")
            GrdBul.Columns.Add("AcentaAdi", "Müşteri Kodu")
            GrdBul.Columns.Add("Unvan", "Ünvan")
            GrdBul.Columns.Add("VergiDairesi", "Vergi Dairesi")
            GrdBul.Columns.Add("VergiNo", "Vergi No")
            Using F8LConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb")
                Dim F8LCmd As New OleDbCommand("SELECT MusteriNo, AcentaAdi, Unvan, VergiDairesi, VergiNo FROM acenta WHERE AcentaAdi LIKE ? ORDER BY AcentaAdi ASC", F8LConn)
                ' The appended "%" makes this a prefix match. For example, "AB" matches "ABC Tur"
                ' but not "XAB". An empty GloRapSQL lists every customer whose AcentaAdi is not
                ' null.
                F8LCmd.Parameters.AddWithValue("@AcentaAdi", GloRapSQL & "%")
                F8LConn.Open()
                Dim F8LKayOku As OleDbDataReader = F8LCmd.ExecuteReader
                Do While F8LKayOku.Read
                    GrdBul.Rows.Add(F8LKayOku("MusteriNo"), F8LKayOku("AcentaAdi"), F8LKayOku("Unvan"), F8LKayOku("VergiDairesi"), F8LKayOku("VergiNo"))
                Loop
                F8LKayOku.Close()
            End Using
        ElseIf F8GMod = 55 Then
            Me.Text = "Önceki Veritabanını Bul"
            GrdBul.Columns.Add("Yol", "Veritabanı Dosyası")
            GrdBul.Columns.Add("Tarih", "Son Değişiklik")
            ' The backup folder (F1FBackupDb) and the data folder; the database in use is left out.
            For Each F8LDiz As String In New String() {s_DbBackDiz, GloAppPath}
                If F8LDiz <> "" AndAlso My.Computer.FileSystem.DirectoryExists(F8LDiz) Then
                    For Each F8LDosya As String In My.Computer.FileSystem.GetFiles(F8LDiz, FileIO.SearchOption.SearchTopLevelOnly, "*.mdb")
                        ' The in-use file is skipped only in GloAppPath, and the name is compared
                        ' after upper-casing. The backup folder's own A2020A.mdb, which
                        ' F1FBackupDb copies there, is still listed.
                        If F8LDiz = GloAppPath And UCase(IO.Path.GetFileName(F8LDosya)) = "A2020A.MDB" Then Continue For
                        ' Column 0 holds the full path. GrdBul_CurrentCellChanged and BtnSec both
                        ' rely on that position.
                        GrdBul.Rows.Add(F8LDosya, IO.File.GetLastWriteTime(F8LDosya))
                    Next
                End If
            Next
        End If
    End Sub

    Private Sub GrdBul_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdBul.CurrentCellChanged
        ' Moving the current row overwrites TxtYol with that row's path. Text typed into TxtYol
        ' stays until the row changes.
        If F8GMod = 55 And GrdBul.CurrentRow IsNot Nothing Then TxtYol.Text = GrdBul.CurrentRow.Cells(0).Value
    End Sub

    Private Sub BtnSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSec.Click
        If F8GMod = 44 Then
            If GrdBul.CurrentRow Is Nothing Then Exit Sub
            ' Column 0 is MusteriNo, which goes back to the caller in RrKimRecNo.
            RrKimRecNo = GrdBul.CurrentRow.Cells(0).Value
        ElseIf F8GMod = 55 Then
            ' A typed path must also exist as a file. On failure the form stays open and RrActSw
            ' is unchanged, so the caller sees no choice.
            If Trim(TxtYol.Text) = "" OrElse Not My.Computer.FileSystem.FileExists(Trim(TxtYol.Text)) Then
                MsgBox("Veritabanı Dosyası Bulunamadı ...")
                Exit Sub
            End If
            RrOdaNo = Trim(TxtYol.Text)
        Else
            ' Any mode other than 44 or 55 makes this button do nothing.
            Exit Sub
        End If
        ' This is set only after a valid choice. ArcPrvDbBulAl treats 99 as the sign that RrOdaNo
        ' holds a file.
        RrActSw = 99
        Me.Close()
    End Sub

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
