' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control, not on this machine).
Imports System.Windows.Forms

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl
        Public ReadOnly Property LocalReport As New LocalReport()
        Public Event RenderingComplete As EventHandler(Of RenderingCompleteEventArgs)

        Public Sub Reset()
        End Sub

        Public Sub RefreshReport()
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs())
        End Sub
    End Class

    Public Class LocalReport
        Implements IDisposable
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
        End Sub

        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            Return New Byte() {}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
        Public Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String
        Public Sub New(name As String, value As String)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class Warning
        Public Property Message As String
    End Class

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

End Namespace
