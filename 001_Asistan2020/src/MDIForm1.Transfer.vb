' Opens a date-range dialog whose result selects one of two follow-ups: preparing records through
' F1FKimlikBildir, with an optional prompt to launch a separate program on the prepared output, or
' showing Form18. The shared fields RpBasTar, RpBitTar and RpAction carry the dialog's input and
' outcome. F1FKimIptal runs a transactional command on the kimlik table over that same range.
Imports System.Management
Imports System.Data.OleDb.OleDbCommand
Imports VB = Microsoft.VisualBasic

Partial Friend Class MDIForm1
	Inherits System.Windows.Forms.Form

    Public Sub veraktar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button15.Click, veraktar.Click
        ' Both bounds default to today with the time stripped, for the dialog to change.
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)
        ' Reset so that closing the dialog without setting RpAction to 1 takes the Else branch.
        RpAction = 0

        ' Disposing the default instance makes ShowDialog open a fresh Form15.
        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            ' Cleared so only a value set by F1FKimlikBildir in this call can allow the launch.
            GloImgStr = ""
            F1FKimlikBildir()

            Dim PX As Short
            If IsNumeric(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))) Then
                ' The prompt appears only when both strings are non-empty and the five-character
                ' number is greater than yesterday's OLE Automation date serial.
                If (s_AkbsProgDir <> "") And (GloImgStr <> "") And CDbl(DateTime.Now.AddDays(-1).Date.ToOADate) < CDbl(Chr(Q(W + 47)) & Chr(Q(W + 48)) & Chr(Q(W + 49)) & Chr(Q(W + 50)) & Chr(Q(W + 51))) Then
                    ' The second button, No, is the default.
                    PX = MsgBox("AKBS / KBS Uç Birim Programını Çalıştırarak" & vbCrLf & "Hazırlanmış Olan XML Dosyasını" & vbCrLf & "Göndermek İstiyormusunuz ?", vbCritical + vbYesNo + vbDefaultButton2 + vbQuestion, "AKBS / KBS Uç Birim Çalıştırma Onay")
                    If PX = vbYes Then F1FLaunchAkbs(GloImgStr)
                End If
            End If
            GloImgStr = ""
        Else
            If GloKimRecNo > 0 Then
                Form18.Dispose()
                Form18.Show()
            End If
        End If

    End Sub

    Private Sub F1FKimIptal()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Using MyConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            MyConn.Open()
            Dim Cmd As System.Data.OleDb.OleDbCommand
            Dim CSqlT As System.Data.OleDb.OleDbTransaction = MyConn.BeginTransaction()
            Cmd = New System.Data.OleDb.OleDbCommand(Chr(Q(W + 3)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " FROM kimlik WHERE GelisTarihi >= ? AND GelisTarihi <= ?", MyConn)
            ' OLE DB parameters are positional, so these must follow the order of the two
            ' placeholders.
            Cmd.Parameters.AddWithValue("?", RpBasTar.ToOADate)
            Cmd.Parameters.AddWithValue("?", RpBitTar.ToOADate)
            Cmd.Transaction = CSqlT

            Try
                Cmd.ExecuteNonQuery()
                CSqlT.Commit()
            Catch ex As Exception
                CSqlT.Rollback()
                ' Jumping out of the Using block still disposes the connection.
                GoTo SilmeHatasi
            End Try
        End Using
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub

SilmeHatasi:
        System.Windows.Forms.Cursor.Current = Cursors.Default
        MsgBox("Silme İşlemi Sırasında Bir Hata Oluştu...", MsgBoxStyle.OkOnly, "Error")

    End Sub
End Class
