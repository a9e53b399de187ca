Partial Friend Module Module1
    Public Sub F1FKimlikBildir()
    End Sub
End Module
