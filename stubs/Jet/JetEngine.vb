' Stands in for JRO.JetEngine (Jet and Replication Objects): CompactDatabase copies the SQLite file named by
' the first connection string, compacted, to the file named by the second (VACUUM INTO).
Namespace Global.JRO

    Public Class JetEngine
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Using Bag As New System.Data.OleDb.OleDbConnection(SourceConnection)
                Bag.Open()
                Dim Kmt As New System.Data.OleDb.OleDbCommand("VACUUM INTO '" & System.Data.OleDb.JetSql.JetDosya(Destconnection).Replace("'", "''") & "'", Bag)
                Kmt.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace
