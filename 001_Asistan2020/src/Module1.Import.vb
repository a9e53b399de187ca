Imports System.Data.OleDb

Partial Friend Module Module1

    ''' <summary>
    ''' Brings the kept data of an earlier database (guests, notes, black / VIP list, invoice
    ''' customers, folio rows) into the current one. A row counts as already there when its table's
    ''' key columns below match a current row, so importing the same file again adds nothing. An
    ''' earlier database lacking one of the tables (an older program) gives the others. With ""
    ''' the file is asked for.
    ''' </summary>
    Public Sub F1FImportDB(ByVal F1LDbPath As String)
        ' Table | autonumber | columns that tell one row from another.
        Dim F1LTablolar() As String = {"kimlik|KimRecNo|TCKimlikNo,KimlikSeriNo,MusAdi,Soyadi,GelisTarihi,OdaNo", "notlar|notno|odano,tarih,saat,kime,birakilannot", "karaliste|KaraListeId|KaraListeVip,TcKimlikNo,Adi,Soyadi", "acenta|MusteriNo|AcentaAdi", "cari|carino|tarih,odano,ekstrakodu,islemturu,borc,alacak,aciklama"}
        Dim F1LSayi As Integer = 0

        If F1LDbPath = "" Then
            MDIForm1.OpenFileDialog1.Title = "Lütfen Aktarılacak Veritabanı Dosyasını Seçiniz"
            MDIForm1.OpenFileDialog1.DefaultExt = "mdb"
            MDIForm1.OpenFileDialog1.Filter = "Veritabanı Dosyaları (*.mdb)|*.mdb|All Files (*.*)|*.*"
            MDIForm1.OpenFileDialog1.FilterIndex = 0
            MDIForm1.OpenFileDialog1.FileName = ""
            If MDIForm1.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            F1LDbPath = MDIForm1.OpenFileDialog1.FileName
        End If
        If Not My.Computer.FileSystem.FileExists(F1LDbPath) Then
            MsgBox("Veritabanı Dosyası Bulunamadı ...", MsgBoxStyle.OkOnly, "Veri Tabanı Import")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Using F1LEskiConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & F1LDbPath), F1LConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb")
            F1LEskiConn.Open()
            F1LConn.Open()
            Dim F1LTrn As OleDbTransaction = F1LConn.BeginTransaction()
            Try
                For Each F1LTanim As String In F1LTablolar
                    Dim F1LTablo() As String = F1LTanim.Split("|"c)
                    Dim F1LAnahtar() As String = F1LTablo(2).Split(","c)
                    Dim F1LEski As New DataTable(), F1LYeni As New DataTable()
                    Dim F1LAdp As New OleDbDataAdapter()
                    F1LAdp.SelectCommand = New OleDbCommand("SELECT * FROM " & F1LTablo(0), F1LEskiConn)
                    Try
                        F1LAdp.Fill(F1LEski)
                    Catch ex As Exception
                        Continue For
                    End Try
                    F1LAdp.SelectCommand = New OleDbCommand("SELECT * FROM " & F1LTablo(0), F1LConn)
                    F1LAdp.SelectCommand.Transaction = F1LTrn
                    F1LAdp.Fill(F1LYeni)

                    Dim F1LVarOlan As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                    For Each F1LSatir As DataRow In F1LYeni.Rows
                        F1LVarOlan.Add(F1FImportAnahtar(F1LSatir, F1LAnahtar))
                    Next
                    For Each F1LSatir As DataRow In F1LEski.Rows
                        If F1LVarOlan.Add(F1FImportAnahtar(F1LSatir, F1LAnahtar)) Then
                            ' The columns both databases share, less the autonumber; a NULL
                            ' takes the column's default.
                            Dim F1LKolonlar As New List(Of String)
                            Dim F1LCmd As New OleDbCommand("", F1LConn)
                            F1LCmd.Transaction = F1LTrn
                            For Each F1LKolon As DataColumn In F1LEski.Columns
                                If UCase(F1LKolon.ColumnName) <> UCase(F1LTablo(1)) And F1LYeni.Columns.Contains(F1LKolon.ColumnName) And Not IsDBNull(F1LSatir(F1LKolon)) Then
                                    F1LKolonlar.Add(F1LKolon.ColumnName)
                                    F1LCmd.Parameters.AddWithValue("?", F1LSatir(F1LKolon))
                                End If
                            Next
                            F1LCmd.CommandText = "INSERT INTO " & F1LTablo(0) & " (" & String.Join(", ", F1LKolonlar) & ") VALUES (" & String.Join(", ", F1LKolonlar.Select(Function(k) "?")) & ")"
                            F1LCmd.ExecuteNonQuery()
                            If F1LTablo(0) = "kimlik" Then F1LSayi += 1
                        End If
                    Next
                Next
                F1LTrn.Commit()
            Catch ex As Exception
                F1LTrn.Rollback()
                Cursor.Current = Cursors.Default
                MsgBox("Veritabanı Aktarımı Sırasında Bir Hata Oluştu..." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End Try
        End Using
        Cursor.Current = Cursors.Default
        MsgBox("Veritabanı Aktarımı Tamamlandı." & vbCrLf & F1LSayi & " Misafir Kimlik Kaydı Aktarıldı.", MsgBoxStyle.OkOnly, "Veri Tabanı Import")
    End Sub

    ''' <summary>The values of the key columns of a row, as one text.</summary>
    Private Function F1FImportAnahtar(ByVal F1LSatir As DataRow, ByVal F1LAnahtar() As String) As String
        Return String.Join(ChrW(1), F1LAnahtar.Select(Function(k) If(F1LSatir.Table.Columns.Contains(k), Convert.ToString(F1LSatir(k)), "")))
    End Function

End Module
