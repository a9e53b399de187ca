' Stands in for the Jet OLE DB provider (System.Data.OleDb): OleDbConnection and OleDbTransaction over SQLite (Mono.Data.Sqlite).
' Data Source names the SQLite file; when it is missing and a .sql file of the same name lies beside it,
' the database is first made from that script (standing in for the empty .mdb shipped with the program).
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Sq As Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            Dim Dosya As String = JetSql.JetDosya(ConnectionString)
            Dim Betik As String = IO.Path.ChangeExtension(Dosya, ".sql")
            If Not IO.File.Exists(Dosya) AndAlso IO.File.Exists(Betik) Then
                Using Yeni As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Dosya)
                    Yeni.Open()
                    Using Kmt As Mono.Data.Sqlite.SqliteCommand = Yeni.CreateCommand()
                        Kmt.CommandText = IO.File.ReadAllText(Betik)
                        Kmt.ExecuteNonQuery()
                    End Using
                End Using
            End If
            Sq = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Dosya & ";FailIfMissing=True")
            Sq.Open()
        End Sub

        Public Sub Close()
            If Sq IsNot Nothing Then Sq.Dispose()
            Sq = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction With {.Sq = Sq.BeginTransaction()}
        End Function

    End Class

    Public Class OleDbTransaction
        Friend Sq As Mono.Data.Sqlite.SqliteTransaction

        Public Sub Commit()
            Sq.Commit()
        End Sub

        Public Sub Rollback()
            Sq.Rollback()
        End Sub
    End Class

End Namespace
