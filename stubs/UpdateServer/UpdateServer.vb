' Stand-in for the vendor's update server, from which the front-office program downloads the
' province/district list and the phone tariffs: an HTTP server on 127.0.0.1 serving the files of a
' folder by the path of the URL asked for (host and query are not looked at). The program reaches
' it as its HTTP proxy (http_proxy=http://127.0.0.1:<port>), so the vendor's host names end here.
' Start: UpdateServer.exe <port> <folder>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Server

    Sub Main(args As String())
        If args.Length <> 2 Then
            Console.Error.WriteLine("Start: UpdateServer.exe <port> <folder>")
            Environment.Exit(2)
        End If
        Serve(CInt(args(0)), args(1))
        Console.WriteLine("Serving " & Path.GetFullPath(args(1)) & " on http://127.0.0.1:" & args(0) & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Serves folder on 127.0.0.1:port (0: a free port) until the listener is stopped.</summary>
    Public Function Serve(port As Integer, folder As String) As TcpListener
        Dim Listener As New TcpListener(IPAddress.Loopback, port)
        Listener.Start()
        Dim Loop_ As New Thread(Sub()
                                    Try
                                        Do
                                            Dim Client = Listener.AcceptTcpClient()
                                            ThreadPool.QueueUserWorkItem(Sub() Answer(Client, folder))
                                        Loop
                                    Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
                                        ' Stopped.
                                    End Try
                                End Sub) With {.IsBackground = True}
        Loop_.Start()
        Return Listener
    End Function

    ' Answers one request: the file under folder at the URL's path, or 404.
    Private Sub Answer(client As TcpClient, folder As String)
        Using client
            Dim Stream = client.GetStream()
            Dim Reader As New StreamReader(Stream, Encoding.ASCII)
            Dim RequestLine = Reader.ReadLine()
            Do While Reader.ReadLine() <> ""
            Loop
            ' A proxy request names the whole URL, a plain one only its path.
            Dim Url As New Uri(New Uri("http://127.0.0.1/"), RequestLine.Split(" "c)(1))
            Dim FilePath = Path.Combine(folder, Uri.UnescapeDataString(Url.AbsolutePath).TrimStart("/"c))
            Dim Status = "200 OK"
            Dim Body As Byte()
            If File.Exists(FilePath) Then
                Body = File.ReadAllBytes(FilePath)
            Else
                Status = "404 Not Found"
                Body = Encoding.ASCII.GetBytes("Not found")
            End If
            Dim Head = Encoding.ASCII.GetBytes("HTTP/1.0 " & Status & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            Stream.Write(Head, 0, Head.Length)
            Stream.Write(Body, 0, Body.Length)
        End Using
    End Sub

End Module
