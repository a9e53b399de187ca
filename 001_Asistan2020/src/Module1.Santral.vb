Partial Friend Module Module1
    Public Sub SantralOku()
    End Sub
    Public Sub OdaUcretiUpdate()
    End Sub
End Module
