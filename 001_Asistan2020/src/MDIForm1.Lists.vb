Imports System.Data.OleDb
Imports WinHttp

Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form


    Private Sub MnuUpdTarif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUpdTarif.Click
        Dim J As Integer
        Dim DmmMyStr As String

        Cursor.Current = Cursors.WaitCursor
        Me.Text = " Asistan Ön Büro 2020          Bağlanıyor...  http://www.vendor.example"

        ' Any earlier download is removed first. That way the existence check after the download
        ' can only pass for a file written by this call.
        If Dir$(My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp") <> "" Then Kill(My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp")

        J = URLDownloadToFile(0, "http://www.vendor.example/update/updtarif.asp?action=validate&code=DEMO&status=ok", My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp", 16, 0)
        ' A nonzero return from URLDownloadToFile or a missing file is treated as a failed
        ' connection, and nothing is read.
        If J <> 0 Or Dir$(My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp") = "" Then
            Me.Text = " Asistan Ön Büro 2020"
            Cursor.Current = Cursors.Default
            MsgBox("Bağlantı Kurulamadı..." & vbNewLine & "Internet Bağlantınızda Bir Problem Olabilir." & vbNewLine & "Lütfen Bağlantınızı Kontrol Ettikten Sonra Tekrar Deneyiniz...")
            Exit Sub

        Else
            Me.Text = " Asistan Ön Büro 2020          Bağlantı Kuruldu...  http://www.vendor.example"
        End If
        FileOpen(1, My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        ' Only the first line is read here; the whole file is handed to F1FUpdateTarif.
        DmmMyStr = LineInput(1)
        FileClose(1)
        Cursor.Current = Cursors.Default
        Application.DoEvents()
        ' "UPDATE TARİHİ :" is exactly 15 characters and position 16 is the following space.
        ' Mid(..., 17, 10) therefore takes the 10 characters after it. A first line in any other
        ' form ends the Sub silently.
        If Microsoft.VisualBasic.Left(DmmMyStr, 15) = "UPDATE TARİHİ :" Then
            ' J is reused to hold the answer of the question.
            J = MsgBox("Phone Tracker Fiyat Tarife Güncellemeleri Bulundu..." & vbNewLine & "En Son Güncelleme Tarihi : " & Mid(DmmMyStr, 17, 10) & vbNewLine & vbNewLine & "Güncelleme İşlemini Başlatmak İstiyor musunuz ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Fiyat Tarifeleri Güncelleme Onay")
            If J = MsgBoxResult.Yes Then
                F1FUpdateTarif(My.Application.Info.DirectoryPath & "\Temp\Pt3L2U8.tmp")
            End If
        End If

    End Sub

    Private Sub MonitorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoneMonitor.Click

        ' Disposing the default instance before Show opens a freshly loaded form each time, not a
        ' hidden earlier one.
        Form19.Dispose()
        Form19.Show()
    End Sub

    Private Sub ArcPrvDbBul_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArcPrvDbBul.Click
        ' This passes an empty path. ArcPrvDbBulAl passes the file chosen in Form8 instead.
        F1FImportDB("")
    End Sub

    Private Sub AbPhoTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbPhoTrack.Click
        Form4.Dispose()
        Form4.ShowDialog()
    End Sub

    Private Sub DsSurUzt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DsSurUzt.Click
        ' RrActSw is set before the dialog opens and is not reset here afterwards.
        RrActSw = 999
        Form7.Dispose()
        Form7.ShowDialog()
    End Sub

    Private Sub _Toolbar1_Button22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Toolbar1_Button22.Click
        Form11.Dispose()
        Form11.Show()
    End Sub

    Private Sub MnuGelMisList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGelMisList.Click, RpMnuGelMisList.Click
        GloRpGrShwSw = 7
        ' The four guest lists share one pattern. GloRpGrShwSw picks the list, and RpAction is set
        ' to 88 before Form15. Form1 opens only when RpAction is 1 afterwards. RpBasTar and
        ' RpBitTar default to today and come back as the chosen range.
        RpAction = 88
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)

        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            ' Dates go into the SQL as OLE Automation serials. For example, a range of one day
            ' with serial 43900 gives " AND kimlik.GelisTarihi >= 43900 AND kimlik.GelisTarihi <=
            ' 43900".
            GloRapSQL = " AND kimlik.GelisTarihi >= " & RpBasTar.ToOADate & " AND kimlik.GelisTarihi <= " & RpBitTar.ToOADate
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub

    Private Sub MnuKonMisList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuKonMisList.Click, RpMnuKonMisList.Click
        GloRpGrShwSw = 8
        RpAction = 88
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)

        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            ' This selects stays that overlap the range: arrived by its end and leaving after its
            ' start. For example, a range of 43900 to 43902 includes a guest from 43899 to 43901.
            ' It excludes one leaving on 43900.
            GloRapSQL = " AND kimlik.GelisTarihi <= " & RpBitTar.ToOADate & " AND kimlik.AyrilisTarihi > " & RpBasTar.ToOADate
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub

    Private Sub MnuGlcMisList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGlcMisList.Click, RpMnuGlcMisList.Click
        GloRpGrShwSw = 9
        RpAction = 88
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)

        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            ' Unlike the other lists, this condition has no leading " AND".
            GloRapSQL = " kimlik.GelisTarihi >= " & RpBasTar.ToOADate & " AND kimlik.GelisTarihi <= " & RpBitTar.ToOADate
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub

    Private Sub MnuGidMisList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGidMisList.Click, RpMnuGidMisList.Click
        GloRpGrShwSw = 10
        RpAction = 88
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)

        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            ' This selects departures that fall within the range.
            GloRapSQL = " AND kimlik.AyrilisTarihi >= " & RpBasTar.ToOADate & " AND kimlik.AyrilisTarihi <= " & RpBitTar.ToOADate
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub

    Private Sub MnuMusFol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMusFol.Click, MusteriFoliosuToolStripMenuItem.Click
        GloRpGrShwSw = 6
        ' RpAction 66 and an empty GloRapSQL are set for Form15. After a confirmed choice,
        ' OdaUcretiUpdate runs before Form1 opens.
        RpAction = 66
        GloRapSQL = ""

        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)

        Form15.Dispose()
        Form15.ShowDialog()

        If RpAction = 1 Then
            OdaUcretiUpdate()
            Form1.Dispose()
            Form1.Show()
        End If

    End Sub

    Private Sub MnuNotlar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuNotlar.Click, _Toolbar1_Button11.Click
        Form6.Dispose()
        Form6.Show()
    End Sub


    Private Sub MnuTelRehber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTelRehber.Click, _Toolbar1_Button10.Click
        Form3.Dispose()
        Form3.Show()
    End Sub

    Private Sub MnuYerSaat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuYerSaat.Click, _Toolbar1_Button9.Click
        Form5.Dispose()
        Form5.Show()
    End Sub

    Private Sub MnuKaraListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuKaraListe.Click, ToolStripButton1.Click
        RrActSw = 66
        ' The black list and VIP list share Form12, and only RrActSw differs (66 here, 77 in
        ' MnuVip). The other shared values are reset so nothing from an earlier screen carries
        ' over.
        RrKimRecNo = 0
        GloRapSQL = ""
        GloRapCmdSQL = ""
        RrOdaNo = ""
        RpAction = 55
        Form12.Dispose()
        Form12.Show()

    End Sub

    Private Sub MnuVip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuVip.Click, ToolStripButton2.Click
        RrActSw = 77
        RrKimRecNo = 0
        GloRapSQL = ""
        GloRapCmdSQL = ""
        RrOdaNo = ""
        RpAction = 55
        Form12.Dispose()
        Form12.Show()
    End Sub

    Private Sub F1FBackupDb()

        Cursor.Current = Cursors.WaitCursor
        Me.Text = " Asistan Ön Büro 2020        Database Yedekleniyor Lütfen Bekleyiniz ..."
        Application.DoEvents()

        Try

            ' s_DbBackDiz is joined straight to file names, so it must end with "\", as the
            ' default "D:\" does. If the folder does not exist, no backup is made.
            If My.Computer.FileSystem.DirectoryExists(s_DbBackDiz) Then

                ' The order rotates the copies. The old A2020APrv2 is deleted, A2020APrv becomes
                ' A2020APrv2, the last A2020A becomes A2020APrv, then the live file is copied.
                ' Each rename would fail if its target still existed.
                If My.Computer.FileSystem.FileExists(s_DbBackDiz & "A2020APrv2.mdb") Then
                    My.Computer.FileSystem.DeleteFile(s_DbBackDiz & "A2020APrv2.mdb")
                End If

                If My.Computer.FileSystem.FileExists(s_DbBackDiz & "A2020APrv.mdb") Then
                    My.Computer.FileSystem.RenameFile(s_DbBackDiz & "A2020APrv.mdb", "A2020APrv2.mdb")
                End If

                If My.Computer.FileSystem.FileExists(s_DbBackDiz & "A2020A.mdb") Then
                    My.Computer.FileSystem.RenameFile(s_DbBackDiz & "A2020A.mdb", "A2020APrv.mdb")
                End If

                My.Computer.FileSystem.CopyFile(GloAppPath & "\A2020A.mdb", s_DbBackDiz & "A2020A.mdb")

                ' After a successful copy the folder holds the current copy and the one before it.
                ' Any exception skips this step and is swallowed, so after a failed copy only
                ' A2020APrv and A2020APrv2 remain.
                If My.Computer.FileSystem.FileExists(s_DbBackDiz & "A2020APrv2.mdb") Then
                    My.Computer.FileSystem.DeleteFile(s_DbBackDiz & "A2020APrv2.mdb")
                End If

            End If

        Catch ex As Exception
        End Try

        Me.Text = " Asistan Ön Büro 2020"
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub ArcPrvDbBulAl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArcPrvDbBulAl.Click
        ' 55 puts Form8 in database-file mode. Both shared values are reset afterwards whether or
        ' not a file was chosen.
        RrActSw = 55
        Form8.Dispose()
        Form8.ShowDialog()
        If RrActSw = 99 Then
            F1FImportDB(RrOdaNo)
        End If
        RrActSw = 0
        RrOdaNo = ""
    End Sub

    Private Sub RpMnuGunMusList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RpMnuGunMusList.Click, MnuGunMusList.Click
        GloRpGrShwSw = 11

        RpBasTar = Date.Now.Date
        RpBitTar = RpBasTar
        ' Before 12:00, guests leaving today are still counted; after 12:00 only those leaving
        ' later are. For example, at 10:00 a guest with AyrilisTarihi of today is listed, and at
        ' 13:00 that guest is not. No Form15 range is asked for here.
        If Date.Now > New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, 12, 0, 0) Then
            GloRapSQL = " AND kimlik.GelisTarihi <= " & RpBasTar.ToOADate & " AND kimlik.AyrilisTarihi > " & RpBasTar.ToOADate
        Else
            GloRapSQL = " AND kimlik.GelisTarihi <= " & RpBasTar.ToOADate & " AND kimlik.AyrilisTarihi >= " & RpBasTar.ToOADate
        End If


        Form1.Dispose()
        Form1.Show()

    End Sub

    Private Sub MnuKonBel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuKonBel.Click, RpMnuKonBel.Click
        RpAction = 67
        GloRapSQL = ""
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' Here GloRpGrShwSw is set only after Form15 confirms, whereas the other report menus
            ' set it before the dialog.
            GloRpGrShwSw = 12
            GloRapSQL = ""
            Form1.Dispose()
            Form1.Show()
        End If

    End Sub

    Private Sub MnuDbUpdFromXml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDbUpdFromXml.Click
        Form21.Dispose()
        Form21.Show()
    End Sub

    Private Sub FatFormDiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FatFormDiz.Click
        FatForm.Dispose()
        FatForm.ShowDialog()

    End Sub

    Private Sub MnuFatBas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFatBas.Click, _Toolbar1_Button12.Click
        Form23.Dispose()
        Form23.Show()

    End Sub
End Class
