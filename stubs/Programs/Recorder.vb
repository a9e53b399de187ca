' Stand-in for the outside programs the front-office program starts (the KBS end-unit program
' RunAkbs.exe, the automatic sender AsistanAutoAkbs.exe, the remote-help client TeamViewerQS.exe)
' and for the desktop's openers of what it shows (xdg-open.exe, started by the xdg-open script for
' web pages; HelpViewer.exe, Mono's help viewer for the .chm help): each records the arguments it
' was started with, one line a start, in "<its file>.log".
Imports System.IO

Module Recorder
    Sub Main(args As String())
        File.AppendAllText(Reflection.Assembly.GetEntryAssembly().Location & ".log", String.Join(" ", args.Select(Function(a) """" & a & """")) & vbLf)
    End Sub
End Module
