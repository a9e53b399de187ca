Imports System.Reflection

Public Class StartPageTests

    ' "Hakkında" on the main window of an unlicensed program (its start-up leaves MnuRegist
    ' shown, MDIForm1.Load.vb:145): Form4 shows 00000.mht from the program's folder and, once
    ' activated, blanks the licence cell (Form4.vb:10-38).
    <Fact>
    Public Sub AboutShowsStartPageWithLicenceCellBlanked()
        Dim Cell As String = Nothing
        Ui(Sub()
               ' The program's main window, without its start-up (database, settings, login).
               ShowMain()
               Dim Main = Forms.MDIForm1
               Main.MnuRegist.Visible = True
               Answer(Of Form4)(Sub(f)
                                    ' Xvfb has no window manager to activate the dialog.
                                    GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                                    Cell = f.WebBrowser1.Document.DomDocument.All.Tags("TD").Item(0).innerHTML
                                    f.Close()
                                End Sub)
               Main.AbPhoTrack.PerformClick()
           End Sub)
        Assert.Equal("&nbsp;&nbsp;&nbsp;", Cell)
    End Sub

End Class
