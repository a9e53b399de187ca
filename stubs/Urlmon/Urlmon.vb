' Stand-in for URLDownloadToFile of urlmon.dll (a Windows DLL), over WebClient.
Imports System.Net

Friend Module Urlmon

    ''' <summary>Downloads url into file; 0 on success, otherwise an error code.</summary>
    Public Function URLDownloadToFile(ByVal caller As Integer, ByVal url As String, ByVal file As String, ByVal reserved As Integer, ByVal callback As Integer) As Integer
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file.Replace("\", "/")))
            Using Client As New WebClient()
                Client.DownloadFile(url, file)
            End Using
            Return 0
        Catch ex As Exception
            Return &H800C0005
        End Try
    End Function

End Module
