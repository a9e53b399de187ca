Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class Form19

    Private GloConnectDone As New ManualResetEvent(False)
    Private CliSock As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
    Private GloSockGelDat As String

    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        If CliSock.Connected Then
            CliSock.EndConnect(ar)
        End If

        GloConnectDone.Set()
    End Sub

    Private Sub ReceiveCallback(ByVal ar As IAsyncResult)
        Try
            Dim State1 As StateObject = CType(ar.AsyncState, StateObject)
            Dim ReceiveDataLen1 As Integer = CliSock.EndReceive(ar)

            ' Zero bytes means the service closed the link; no further receive is posted, so the
            ' title stays off line.
            If ReceiveDataLen1 = 0 Then
                OffLineGoster()
                Exit Sub
            End If

            GloSockGelDat = Encoding.Default.GetString(State1.buffer, 0, ReceiveDataLen1)
            ' Shown on the form's own thread (controls are not safe from this one), in the order
            ' received.
            Me.BeginInvoke(New Action(Of String)(Sub(GelDat) TextBox1.Text = TextBox1.Text & GelDat), GloSockGelDat)
            ' The bytes are already decoded into GloSockGelDat, so the next receive can reuse the
            ' same buffer.
            CliSock.BeginReceive(State1.buffer, 0, StateObject.BufferSize, SocketFlags.None, New AsyncCallback(AddressOf ReceiveCallback), State1)
        Catch ex As Exception
            OffLineGoster()
        End Try

    End Sub

    ' Set on the form's own thread. A receive that ends after the window has closed (closing it
    ' closes CliSock) leaves the window alone.
    Private Sub OffLineGoster()
        If Not IsDisposed Then BeginInvoke(New Action(Sub() Me.Text = "Telefon Görüşmeleri Monitör (Off Line)"))
    End Sub

    Private Sub Monitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        Me.Width = My.Computer.Screen.Bounds.Width - 30
        Me.Height = My.Computer.Screen.Bounds.Height - 140
        Control.CheckForIllegalCrossThreadCalls = False
        GloSockGelDat = ""

        CliSock.BeginConnect(New Net.IPEndPoint(Net.IPAddress.Parse("127.0.0.1"), 1962), New AsyncCallback(AddressOf ConnectCallback), CliSock)

        ' Blocks the UI thread until ConnectCallback signals, which it does whether the connect
        ' succeeded or failed, so Connected below shows the outcome.
        GloConnectDone.WaitOne()

        If CliSock.Connected = True Then
            Me.Text = "Telefon Görüşmeleri Monitör (On Line)"
            Dim NetHlpState As New StateObject
            NetHlpState.workSocket = CliSock
            CliSock.BeginReceive(NetHlpState.buffer, 0, StateObject.BufferSize, SocketFlags.None, New AsyncCallback(AddressOf ReceiveCallback), NetHlpState)
        Else
            Me.Text = "Telefon Görüşmeleri Monitör (Off Line)"
        End If
    End Sub


    Private Sub Monitor_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Closed (or disposed by the menu before it shows again), the monitor lets the exchange go,
        ' so its calls reach the phone-calls report.
        CliSock.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Len(TextBox1.Text) > 10000 Then
            ' Clearing raises TextChanged again, but the empty text is under the limit, so it
            ' stops there.
            TextBox1.Text = ""
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = MDIForm1

    End Sub


End Class

Public Class StateObject

    Public workSocket As Socket = Nothing
    Public Const BufferSize As Integer = 1024
    ''' <summary>
    ''' buffer(BufferSize) holds 1025 bytes, indices 0 to 1024; receives fill only 1024.
    ''' </summary>
    Public buffer(BufferSize) As Byte
    Public sb As New StringBuilder

End Class
