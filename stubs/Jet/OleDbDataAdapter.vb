' Stands in for the Jet OLE DB provider (System.Data.OleDb): OleDbDataAdapter and OleDbCommandBuilder.
' Fill reads through OleDbDataReader; Update writes the added, changed and deleted rows of the table named
' after FROM in the SelectCommand back by its primary key.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            If Not dataSet.Tables.Contains("Table") Then dataSet.Tables.Add("Table")
            Return Fill(dataSet.Tables("Table"))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim Bag As OleDbConnection = SelectCommand.Connection
            Dim Acik As Boolean = Bag.Sq IsNot Nothing
            If Not Acik Then Bag.Open()
            Try
                Dim Sayi As Integer = 0
                Using Oku As OleDbDataReader = SelectCommand.ExecuteReader()
                    For i As Integer = 0 To Oku.R.FieldCount - 1
                        If Not dataTable.Columns.Contains(Oku.R.GetName(i)) Then dataTable.Columns.Add(Oku.R.GetName(i), Oku.Tip(i))
                    Next
                    While Oku.Read()
                        Dim Satir As DataRow = dataTable.NewRow()
                        For i As Integer = 0 To Oku.R.FieldCount - 1
                            Satir(Oku.R.GetName(i)) = Oku.Deger(i)
                        Next
                        dataTable.Rows.Add(Satir)
                        Sayi += 1
                    End While
                End Using
                dataTable.AcceptChanges()
                Return Sayi
            Finally
                If Not Acik Then Bag.Close()
            End Try
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim Bag As OleDbConnection = SelectCommand.Connection
            Dim Acik As Boolean = Bag.Sq IsNot Nothing
            If Not Acik Then Bag.Open()
            Try
                Dim Tablo As String = Nothing
                Dim Anahtar As String = TabloAnahtari(Tablo, Nothing)
                Dim Sayi As Integer = 0
                For Each Satir As DataRow In dataTable.Rows
                    Dim Kmt As New OleDbCommand("", Bag)
                    Select Case Satir.RowState
                        Case DataRowState.Added
                            Dim Adlar As New List(Of String)
                            For Each Sutun As DataColumn In dataTable.Columns
                                If Not Satir.IsNull(Sutun) Then Adlar.Add("[" & Sutun.ColumnName & "]") : Kmt.Parameters.AddWithValue("?", Satir(Sutun))
                            Next
                            Kmt.CommandText = "INSERT INTO [" & Tablo & "] (" & String.Join(", ", Adlar) & ") VALUES (" & String.Join(", ", Adlar.Select(Function(A) "?")) & ")"
                            If Adlar.Count = 0 Then Kmt.CommandText = "INSERT INTO [" & Tablo & "] DEFAULT VALUES"
                        Case DataRowState.Modified
                            Dim Adlar As New List(Of String)
                            For Each Sutun As DataColumn In dataTable.Columns
                                Adlar.Add("[" & Sutun.ColumnName & "] = ?") : Kmt.Parameters.AddWithValue("?", Satir(Sutun))
                            Next
                            Kmt.CommandText = "UPDATE [" & Tablo & "] SET " & String.Join(", ", Adlar) & " WHERE [" & Anahtar & "] = ?"
                            Kmt.Parameters.AddWithValue("?", Satir(Anahtar, DataRowVersion.Original))
                        Case DataRowState.Deleted
                            Kmt.CommandText = "DELETE FROM [" & Tablo & "] WHERE [" & Anahtar & "] = ?"
                            Kmt.Parameters.AddWithValue("?", Satir(Anahtar, DataRowVersion.Original))
                        Case Else
                            Continue For
                    End Select
                    Sayi += Kmt.ExecuteNonQuery()
                    If Satir.RowState = DataRowState.Added AndAlso dataTable.Columns.Contains(Anahtar) AndAlso Satir.IsNull(Anahtar) Then
                        Satir(Anahtar) = New OleDbCommand("SELECT last_insert_rowid()", Bag).ExecuteScalar()
                    End If
                Next
                dataTable.AcceptChanges()
                Return Sayi
            Finally
                If Not Acik Then Bag.Close()
            End Try
        End Function

        ' The table after FROM in the SelectCommand and its primary key column (the command builder needs one).
        ' Sutunlar gets the table's columns.
        Friend Function TabloAnahtari(ByRef Tablo As String, ByVal Sutunlar As List(Of String)) As String
            Tablo = Text.RegularExpressions.Regex.Match(SelectCommand.CommandText, "\bFROM\s+\[?(\w+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            Dim Anahtar As String = Nothing
            Using Oku As OleDbDataReader = New OleDbCommand("PRAGMA table_info([" & Tablo & "])", SelectCommand.Connection).ExecuteReader()
                While Oku.Read()
                    If Sutunlar IsNot Nothing Then Sutunlar.Add(CStr(Oku("name")))
                    If CInt(Oku("pk")) = 1 Then Anahtar = CStr(Oku("name"))
                End While
            End Using
            If Anahtar IsNot Nothing Then Return Anahtar
            Throw New InvalidOperationException("Dynamic SQL generation for the UpdateCommand is not supported against a SelectCommand that does not return any key column information.")
        End Function

    End Class

    Public Class OleDbCommandBuilder
        Private Adaptor As OleDbDataAdapter

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Adaptor = adapter
        End Sub

        Public Function GetUpdateCommand() As OleDbCommand
            Dim Tablo As String = Nothing
            Dim Sutunlar As New List(Of String)
            Dim Anahtar As String = Adaptor.TabloAnahtari(Tablo, Sutunlar)
            Return New OleDbCommand("UPDATE [" & Tablo & "] SET " & String.Join(", ", Sutunlar.Select(Function(S) "[" & S & "] = ?")) & " WHERE [" & Anahtar & "] = ?", Adaptor.SelectCommand.Connection)
        End Function
    End Class

End Namespace
