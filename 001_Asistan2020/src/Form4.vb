' Shows a local MHT page in a WebBrowser and rewrites its license-expiry table cell each time the
' form is activated. Load waits for the page using the shared RrActSw as a flag that
' DocumentCompleted clears. Activated then reuses RrActSw as its loop index over the TD cells, and
' Escape closes the form.
Option Strict Off
Option Explicit On

Friend Class Form4
	Inherits System.Windows.Forms.Form
	Private Sub Form4_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
        For RrActSw = 0 To CInt(WebBrowser1.Document.DomDocument.All.Tags("TD").length - 1)
            ' Only cells whose HTML begins with the license-date label are changed.
            If Strings.Left(WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).innerHTML & Space(20), 19) = "Lisans Bitim Tarihi" Then
                ' The five characters from Q at offsets W+47 to W+51 are read as an OLE Automation
                ' date serial. If they don't form a number, the cell is blanked or shows an
                ' expired message, depending on whether MnuRegist is visible.
                If IsNumeric(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))) = False Then
                    If MDIForm1.MnuRegist.Visible = True Then
                        WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).innerHTML = "&nbsp;&nbsp;&nbsp;"
                    Else
                        WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).innerHTML = "&nbsp;&nbsp;&nbsp;Lisans Süreniz Dolmuştur"
                        WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).Style.Color = "#FF0000"
                    End If
                Else
                    If Q(W + 46) = 120 Then
                        WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).innerHTML = "<FONT SIZE=""4"" COLOR=Green><MARQUEE BEHAVIOR=SCROLL WIDTH=450>*** " & Chr(220) & "cretsiz Deneme Modu ***</MARQUEE></FONT>"
                    Else
                        WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).innerHTML = "&nbsp;&nbsp;&nbsp;Lisans Bitim Tarihi : " & Date.FromOADate(CDbl(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))))
                        ' The date turns red within 7 days of expiry and magenta within 30. With a
                        ' stored serial of 45000 and today at 44980, 44987 is not past it but
                        ' 45010 is, so the date is magenta.
                        If Now.ToOADate + 7 > (CDbl(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51)))) Then
                            WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).Style.Color = "#FF0000"
                        Else
                            If Now.ToOADate + 30 > (CDbl(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51)))) Then
                                WebBrowser1.Document.DomDocument.All.Tags("TD").Item(RrActSw).Style.Color = "#FF00FF"
                            End If
                        End If
                    End If
                End If
            End If
        Next RrActSw
        ' Leaves the shared variable at 0 rather than at the loop's end count.
        RrActSw = 0
	End Sub
	
	
	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(New System.Uri(My.Application.Info.DirectoryPath & "\00000.mht"))
        Call System.Windows.Forms.Application.DoEvents()
        WebBrowser1.Refresh(WebBrowserRefreshOption.Completely)
        Call System.Windows.Forms.Application.DoEvents()
        ' 88 marks the page as still loading, and the deadline is 0.0001 day, about 8.6 seconds.
        RrActSw = 88
        RrBasTarih = Now.ToOADate + 0.0001
        WebBrowser1.Navigate(New System.Uri(My.Application.Info.DirectoryPath & "\00000.mht"))
        Call System.Windows.Forms.Application.DoEvents()
        ' Pumps messages until DocumentCompleted resets RrActSw or the deadline passes.
        Do
            If Now.ToOADate > RrBasTarih Then Exit Do
            Call System.Windows.Forms.Application.DoEvents()
        Loop While RrActSw = 88
        RrBasTarih = 0
    End Sub
	
	Private Sub WebBrowser1_DocumentCompleted(ByVal eventSender As System.Object, ByVal eventArgs As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' DocumentCompleted events that arrive while ReadyState is not Complete leave the flag
        ' set.
        If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then RrActSw = 0
	End Sub
	
    Private Sub WebBrowser1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebBrowser1.PreviewKeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Call Me.Close()
        End If
    End Sub
End Class
