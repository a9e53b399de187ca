' Holds protocol version numbers as public constants: major 1, minor 9.
Namespace TwainLib

    Public Class TwProtocol
        Public Const Major As Int16 = 1
        Public Const Minor As Int16 = 9
    End Class

End Namespace
