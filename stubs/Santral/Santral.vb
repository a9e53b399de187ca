''' <summary>
''' Stands in for the hotel's telephone exchange (santral): a TCP server on 127.0.0.1:1962 that
''' sends every connected client the call record lines it is given, one call a line, in the form
''' "dd.MM.yyyy HH:mm dahili numara saniye" (for example "05.03.2021 14:07 101 02125551234 95").
''' The lines come from the file named as the first argument, else from standard input. A line
''' given while no client is connected waits for the next one that connects. The server keeps
''' running after the input ends, until it is stopped.
''' Usage: mono Santral.exe [calls.txt]
''' </summary>
Module Santral

    Private ReadOnly SntGIstemciler As New List(Of TcpClient)
    Private ReadOnly SntGBekleyen As New List(Of String)

    Sub Main(ByVal args() As String)
        Dim SntLDinleyici As New TcpListener(IPAddress.Loopback, 1962)
        SntLDinleyici.Start()
        Dim SntLKabul As New Thread(Sub()
                                        Do
                                            Dim SntLIstemci = SntLDinleyici.AcceptTcpClient()
                                            SyncLock SntGIstemciler
                                                SntGIstemciler.Add(SntLIstemci)
                                                Dim SntLSatirlar = SntGBekleyen.ToArray()
                                                SntGBekleyen.Clear()
                                                For Each SntLSatir In SntLSatirlar
                                                    Gonder(SntLSatir)
                                                Next
                                            End SyncLock
                                        Loop
                                    End Sub) With {.IsBackground = True}
        SntLKabul.Start()
        Console.Error.WriteLine("Santral: 127.0.0.1:1962")
        Using SntLKaynak As TextReader = If(args.Length > 0, New StreamReader(args(0), Encoding.Default), Console.In)
            Dim SntLSatir = SntLKaynak.ReadLine()
            Do While SntLSatir IsNot Nothing
                If SntLSatir.Trim() <> "" Then
                    SyncLock SntGIstemciler
                        Gonder(SntLSatir.Trim())
                    End SyncLock
                End If
                SntLSatir = SntLKaynak.ReadLine()
            Loop
        End Using
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Sends one line to every connected client (callers hold the list's lock).</summary>
    Private Sub Gonder(ByVal SntLSatir As String)
        Dim SntLVeri = Encoding.Default.GetBytes(SntLSatir & vbCrLf)
        For Each SntLIstemci In SntGIstemciler.ToArray()
            ' A client that has closed its end (readable with nothing to read) would swallow the
            ' line: it is dropped first.
            If SntLIstemci.Client.Poll(0, SelectMode.SelectRead) AndAlso SntLIstemci.Client.Available = 0 Then
                SntGIstemciler.Remove(SntLIstemci)
                SntLIstemci.Close()
                Continue For
            End If
            Try
                SntLIstemci.GetStream().Write(SntLVeri, 0, SntLVeri.Length)
            Catch ex As Exception When TypeOf ex Is IOException Or TypeOf ex Is InvalidOperationException Or TypeOf ex Is ObjectDisposedException
                SntGIstemciler.Remove(SntLIstemci)
            End Try
        Next
        If SntGIstemciler.Count = 0 Then SntGBekleyen.Add(SntLSatir)
    End Sub

End Module
