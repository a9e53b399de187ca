Partial Friend Module Module1
    Public Sub F1FImportDB(ByVal F1LDbPath As String)
    End Sub
End Module
