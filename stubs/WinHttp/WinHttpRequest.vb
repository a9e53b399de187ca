' Stand-in for the WinHTTP COM library (WinHttp.WinHttpRequest), a Windows DLL: the members the
' activation dialog calls, over HttpWebRequest.
Imports System.IO
Imports System.Net

Namespace Global.WinHttp

    Public Class WinHttpRequest
        Private Request As HttpWebRequest
        Private TimeoutMs As Integer = 30000
        Public Status As Integer
        Public ResponseText As String = ""

        Public Sub SetTimeouts(resolveTimeout As Integer, connectTimeout As Integer, sendTimeout As Integer, receiveTimeout As Integer)
            ' Resolve and send timeouts are ignored, and the larger of the connect and receive
            ' timeouts covers the whole request, unlike WinHTTP, which applies each one
            ' separately.
            TimeoutMs = Math.Max(connectTimeout, receiveTimeout)
        End Sub

        Public Sub Open(method As String, url As String, async As Boolean)
            Request = CType(WebRequest.Create(url), HttpWebRequest)
            Request.Method = method
            Request.Timeout = TimeoutMs
            Status = 0 : ResponseText = ""
        End Sub

        ''' <summary>Sends the request; no answer leaves Status 0.</summary>
        Public Sub Send()
            Dim Response As HttpWebResponse
            Try
                Response = CType(Request.GetResponse(), HttpWebResponse)
            Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse
                Response = CType(ex.Response, HttpWebResponse)
            Catch ex As WebException
                Exit Sub
            End Try
            Using Reader As New StreamReader(Response.GetResponseStream())
                Status = CInt(Response.StatusCode)
                ResponseText = Reader.ReadToEnd()
            End Using
            Response.Close()
        End Sub

        Public Sub Abort()
            If Request IsNot Nothing Then Request.Abort()
        End Sub
    End Class

End Namespace
