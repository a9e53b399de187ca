' Handles the main window's tool menu: it removes duplicate records from the application's Jet
' database, starts helper programs and opens report and other forms. Duplicate removal is the
' largest path. The click handler asks which mode to use and calls F1FDelDuplicate, which backs up
' the database file and marks duplicates table by table. It then deletes the marked rows with one
' reused command, compacts the file into a new one and swaps it in. The report handler passes
' values to other forms through shared variables such as RpAction and GloRapSQL, set before a
' dialog opens and read after it closes.
Imports JRO
Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form


#Region "MENU ÇALIŞMALARI"

    ''' <summary>
    ''' Removes duplicate rows from the kimlik, acenta, notlar and karaliste tables, then compacts
    ''' the database. F1LFullDel True treats every row of the same guest as a duplicate; False
    ''' treats only rows of the same guest with the same arrival date as duplicates. Any runtime
    ''' error jumps to L0.
    ''' </summary>
    Private Sub F1FDelDuplicate(ByVal F1LFullDel As Boolean)
        Cursor.Current = Cursors.WaitCursor
        Dim Jet As JetEngine
        Dim varGUID As Guid
        Err.Clear()
        On Error GoTo L0
        Dim strBackUpFile As String
        Dim intFileNumber As Integer = 0
        strBackUpFile = GloAppPath & "\A2020AORG.mdb"
        ' Copies the database to the first free backup name before any change. If A2020AORG.mdb
        ' and A2020AORG_1.mdb both exist, the copy goes to A2020AORG_2.mdb. Setting the variable
        ' to "OK" ends the loop.
        Do
            If My.Computer.FileSystem.FileExists(strBackUpFile) = False Then
                My.Computer.FileSystem.CopyFile(GloAppPath & "\A2020A.mdb", strBackUpFile)
                strBackUpFile = "OK"
            Else
                intFileNumber = intFileNumber + 1
                strBackUpFile = GloAppPath & "\A2020AORG_" & intFileNumber.ToString & ".mdb"
            End If
        Loop While strBackUpFile <> "OK"
        Dim cmdSet As OleDb.OleDbCommand
        Dim daF1 As OleDb.OleDbDataAdapter
        Dim dtF1 As System.Data.DataTable
        Dim cmbF1 As OleDb.OleDbCommandBuilder
        Dim F1FotoGrNo As Integer
        Dim SilSayac As Integer
        Dim F1KayitId As String
        Using cnn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            cnn1.Open()
            ' This command object is reused for every table's final DELETE; only its CommandText
            ' changes further down.
            cmdSet = New OleDb.OleDbCommand("DELETE FROM kimlik WHERE CepTel = 'SIL'", cnn1)

            daF1 = New OleDb.OleDbDataAdapter()
            dtF1 = New System.Data.DataTable("kimlik")
            cmbF1 = New OleDb.OleDbCommandBuilder(daF1)
            ' The starting key is a text no real row is expected to build, so the first row always
            ' opens a new group.
            F1KayitId = "BASLANGICDUMYKAYIT"
            SilSayac = 0
            F1FotoGrNo = 0
            If F1LFullDel = True Then
                ' Newest arrival first, so the first row of each guest group is the one kept.
                daF1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM kimlik ORDER BY TCKimlikNo+MusAdi+Soyadi ASC, GelisTarihi DESC", cnn1)
                daF1.Fill(dtF1)
                If dtF1.Rows.Count > 0 Then
                    For a = 0 To dtF1.Rows.Count - 1
                        ' The key joins the three values with a tab between them, so "Ali Can" and
                        ' "Alic An" differ. The ORDER BY joins the same columns without tabs, so
                        ' equal keys come out next to each other unless rows of such a look-alike
                        ' guest fall between them; those rows are then kept, not deleted.
                        If F1KayitId <> dtF1.Rows(a).Item("TCKimlikNo") & vbTab & dtF1.Rows(a).Item("MusAdi") & vbTab & dtF1.Rows(a).Item("Soyadi") Then
                            F1KayitId = dtF1.Rows(a).Item("TCKimlikNo") & vbTab & dtF1.Rows(a).Item("MusAdi") & vbTab & dtF1.Rows(a).Item("Soyadi")
                            ' Remembers the kept row's photo group number, so a later row that has
                            ' photos can be spared when this one has none.
                            F1FotoGrNo = dtF1.Rows(a).Item("FotoGrupNo")
                        Else
                            ' Trace for one guest, newest first, with FotoGrupNo 0, 7, 3: row 1
                            ' opens the group with 0; row 2 is kept because 7 > 0 and becomes the
                            ' remembered value; row 3 is marked. At most two rows per group
                            ' survive.
                            If F1FotoGrNo = 0 And dtF1.Rows(a).Item("FotoGrupNo") > 0 Then
                                F1FotoGrNo = dtF1.Rows(a).Item("FotoGrupNo")
                            Else
                                ' Rows are marked in the CepTel column instead of being removed
                                ' from the DataTable. The loop indices stay valid, and the real
                                ' DELETE runs once after the loop.
                                dtF1.Rows(a).Item("CepTel") = "SIL"
                                daF1.UpdateCommand = cmbF1.GetUpdateCommand
                                ' The update is pushed right after each mark, so every marked row
                                ' is written before the next one is examined.
                                daF1.Update(dtF1)
                                SilSayac += 1
                                ' The title bar shows a running count that spans all four tables.
                                Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz Silinen Kayıt Sayısı :  " & SilSayac
                            End If
                        End If
                    Next
                End If
            Else

                ' Ascending arrival date. The key below includes the date, so a group holds only
                ' one guest's rows for a single arrival date.
                daF1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM kimlik ORDER BY TCKimlikNo+MusAdi+Soyadi ASC, GelisTarihi ASC", cnn1)
                daF1.Fill(dtF1)
                If dtF1.Rows.Count > 0 Then
                    For b = 0 To dtF1.Rows.Count - 1
                        ' Here the arrival date text follows the surname with no tab between them,
                        ' unlike the name parts.
                        If F1KayitId <> dtF1.Rows(b).Item("TCKimlikNo") & vbTab & dtF1.Rows(b).Item("MusAdi") & vbTab & dtF1.Rows(b).Item("Soyadi") & dtF1.Rows(b).Item("GelisTarihi").ToString Then
                            F1KayitId = dtF1.Rows(b).Item("TCKimlikNo") & vbTab & dtF1.Rows(b).Item("MusAdi") & vbTab & dtF1.Rows(b).Item("Soyadi") & dtF1.Rows(b).Item("GelisTarihi").ToString
                            F1FotoGrNo = dtF1.Rows(b).Item("FotoGrupNo")
                        Else
                            If F1FotoGrNo = 0 And dtF1.Rows(b).Item("FotoGrupNo") > 0 Then
                                F1FotoGrNo = dtF1.Rows(b).Item("FotoGrupNo")
                            Else
                                dtF1.Rows(b).Item("CepTel") = "SIL"
                                daF1.UpdateCommand = cmbF1.GetUpdateCommand
                                daF1.Update(dtF1)
                                SilSayac += 1
                                Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz Silinen Kayıt Sayısı :  " & SilSayac
                            End If
                        End If
                    Next
                End If
            End If
            ' Deletes every kimlik row whose CepTel now holds the marker.
            cmdSet.ExecuteNonQuery()

            ' A new adapter and command builder are made for each table, because the builder
            ' derives its UPDATE from the adapter's current SELECT.
            daF1 = New OleDb.OleDbDataAdapter()
            dtF1 = New System.Data.DataTable("acenta")
            cmbF1 = New OleDb.OleDbCommandBuilder(daF1)
            F1KayitId = "BASLANGICDUMYKAYIT"
            daF1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM acenta ORDER BY AcentaAdi ASC", cnn1)
            daF1.Fill(dtF1)
            If dtF1.Rows.Count > 0 Then
                For a = 0 To dtF1.Rows.Count - 1
                    ' Agencies are grouped by name alone. The first row of each name is kept and
                    ' later ones are marked in Unvan. Which row comes first among equal names
                    ' depends on the order the database returns them.
                    If F1KayitId <> dtF1.Rows(a).Item("AcentaAdi") Then
                        F1KayitId = dtF1.Rows(a).Item("AcentaAdi")
                    Else
                        dtF1.Rows(a).Item("Unvan") = "SIL"
                        daF1.UpdateCommand = cmbF1.GetUpdateCommand
                        daF1.Update(dtF1)
                        SilSayac += 1
                        Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz Silinen Kayıt Sayısı :  " & SilSayac
                    End If
                Next
            End If
            cmdSet.CommandText = "DELETE FROM acenta WHERE Unvan = 'SIL'"
            cmdSet.ExecuteNonQuery()

            daF1 = New OleDb.OleDbDataAdapter()
            dtF1 = New System.Data.DataTable("notlar")
            cmbF1 = New OleDb.OleDbCommandBuilder(daF1)
            F1KayitId = "BASLANGICDUMYKAYIT"
            ' Notes count as duplicates only when room, date, time, sender, recipient and note
            ' text all match.
            daF1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM notlar ORDER BY odano+tarih+saat+kimden+kime ASC, birakilannot ASC", cnn1)
            daF1.Fill(dtF1)
            If dtF1.Rows.Count > 0 Then
                For a = 0 To dtF1.Rows.Count - 1
                    ' The six values are joined without separators, so the key is one long string.
                    If F1KayitId <> dtF1.Rows(a).Item("odano") & dtF1.Rows(a).Item("tarih") & dtF1.Rows(a).Item("saat") & dtF1.Rows(a).Item("kimden") & dtF1.Rows(a).Item("kime") & dtF1.Rows(a).Item("birakilannot") Then
                        F1KayitId = dtF1.Rows(a).Item("odano") & dtF1.Rows(a).Item("tarih") & dtF1.Rows(a).Item("saat") & dtF1.Rows(a).Item("kimden") & dtF1.Rows(a).Item("kime") & dtF1.Rows(a).Item("birakilannot")
                    Else
                        ' The recipient column carries the marker for this table.
                        dtF1.Rows(a).Item("kime") = "SIL"
                        daF1.UpdateCommand = cmbF1.GetUpdateCommand
                        daF1.Update(dtF1)
                        SilSayac += 1
                        Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz Silinen Kayıt Sayısı :  " & SilSayac
                    End If
                Next
            End If
            cmdSet.CommandText = "DELETE FROM notlar WHERE kime = 'SIL'"
            cmdSet.ExecuteNonQuery()

            daF1 = New OleDb.OleDbDataAdapter()
            dtF1 = New System.Data.DataTable("karaliste")
            cmbF1 = New OleDb.OleDbCommandBuilder(daF1)
            F1KayitId = "BASLANGICDUMYKAYIT"
            daF1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM karaliste ORDER BY TcKimlikNo+Adi+Soyadi+Aciklama ASC, KaraListeVip ASC", cnn1)
            daF1.Fill(dtF1)
            If dtF1.Rows.Count > 0 Then
                For a = 0 To dtF1.Rows.Count - 1
                    ' For blacklist rows the VIP flag is part of the key, so the same person with
                    ' different flag values is not merged.
                    If F1KayitId <> dtF1.Rows(a).Item("TcKimlikNo") & dtF1.Rows(a).Item("Adi") & dtF1.Rows(a).Item("Soyadi") & dtF1.Rows(a).Item("Aciklama") & dtF1.Rows(a).Item("KaraListeVip").ToString Then
                        F1KayitId = dtF1.Rows(a).Item("TcKimlikNo") & dtF1.Rows(a).Item("Adi") & dtF1.Rows(a).Item("Soyadi") & dtF1.Rows(a).Item("Aciklama") & dtF1.Rows(a).Item("KaraListeVip").ToString
                    Else
                        ' The description column carries the marker for this table.
                        dtF1.Rows(a).Item("Aciklama") = "SIL"
                        daF1.UpdateCommand = cmbF1.GetUpdateCommand
                        daF1.Update(dtF1)
                        SilSayac += 1
                        Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz Silinen Kayıt Sayısı :  " & SilSayac
                    End If
                Next
            End If
            cmdSet.CommandText = "DELETE FROM karaliste WHERE Aciklama = 'SIL'"
            cmdSet.ExecuteNonQuery()

        End Using

        ' Deletes a leftover target from an earlier run, because compaction cannot write into an
        ' existing file.
        If System.IO.File.Exists(GloAppPath & "\A2020AComp.mdb") Then
            System.IO.File.Delete(GloAppPath & "\A2020AComp.mdb")
        End If
        varGUID = New Guid("DE88C160-FF2C-11D1-BB6F-00C04FAE22DA")
        ' Creates the engine object (the JRO stand-in; COM activation from the class id aborts Mono).
        Dim typ As Type = Type.GetTypeFromCLSID(varGUID)
        Jet = New JetEngine
        ' Compaction runs after the Using block has closed the connection. It writes a new
        ' database file with the given password, locale and engine type.
        Jet.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER",
                            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020AComp.mdb" & ";Locale Identifier=0x0000041f" & _
                            ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5")
        ' The original is replaced by the compacted copy. The backup made at the start keeps the
        ' earlier state.
        System.IO.File.Delete(GloAppPath & "\A2020A.mdb")
        System.IO.File.Move(GloAppPath & "\A2020AComp.mdb", GloAppPath & "\A2020A.mdb")
        Text = " Asistan Ön Büro 2020"
        Cursor.Current = Cursors.Default

        MsgBox("İşlem Tamamlandı...")
        Return
' Error exit: it restores the plain title and shows the error number, source and description.
L0:
        Text = " Asistan Ön Büro 2020"
        MsgBox("Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description, , "Error")
    End Sub


    ''' <summary>
    ''' Asks first for a mode, then for a confirmation whose default button is No. Cancel at either
    ''' step does nothing.
    ''' </summary>
    Private Sub MnuDelDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDelDuplicate.Click
        Dim UyariVer As MsgBoxResult = MsgBoxResult.Cancel
        UyariVer = MsgBox("(Evet/Yes) Butonuna basarak, aynı misafire ait;" & vbCrLf &
               "AYNI GELİŞ TARİHİNDEKİ mükerrer kayıtları" & vbCrLf &
               "veya" & vbCrLf &
               "(Hayır/No) Butonuna basarak, aynı misafire ait;" & vbCrLf &
               "TÜM mükerrer kayıtları silebilirsiniz." & vbCrLf &
               "veya" & vbCrLf &
               "(Vazgeç/Cancel) Butonuna basarak, silme işleminden vazgeçebilirsiniz." & vbCrLf & vbCrLf &
               "Lütfen Uygulamak İstediğiniz İşlemi Seçiniz...", vbYesNoCancel + vbQuestion, "Silmek İstediğiniz Kayıtları Seçiniz...")
        ' Yes selects same-arrival-date cleanup, which is the False argument; No selects full
        ' cleanup, which is True.
        If UyariVer = MsgBoxResult.Yes Then
            If MsgBox("Dikkat !!!" & vbCrLf & vbCrLf &
                "Bu işlem, Akçam Asistan Ön Büro Programı veritabanında, aynı misafire" & vbCrLf &
                " ait, AYNI GELİŞ TARİHİNDE, birden fazla kimlik kaydı varsa, bunların" & vbCrLf &
                "mükerrer olanlarını silerek, her misafir için, AYNI GELİŞ TARİHİNDE, bir tek kimlik kaydı kalmasını sağlar." & vbCrLf & vbCrLf &
                "Orijinal veritabanı dosyanız" & vbCrLf & GloAppPath & "\A2020AORG.mdb isminde yedeklenecektir" & vbCrLf & vbCrLf &
                "DİKKAT !!! BU İŞLEM UZUN SÜREBİLİR" & vbCrLf & vbCrLf &
                "İşlemi Onaylıyor musunuz ?", vbYesNo + vbExclamation + vbDefaultButton2, "Mükerrer Misafir Kimlik Bilgileri Silme Onay") = MsgBoxResult.Yes Then
                ' The waiting title is set before the long call; F1FDelDuplicate resets it at its
                ' end.
                Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz"
                F1FDelDuplicate(False)
            End If
        ElseIf UyariVer = MsgBoxResult.No Then
            If MsgBox("Dikkat !!!" & vbCrLf & vbCrLf &
                   "Bu işlem, Akçam Asistan Ön Büro Programı veritabanında" & vbCrLf &
                   "aynı misafire ait birden fazla kimlik kaydı varsa, bunların eski" & vbCrLf &
                   "tarihlilerini silerek, her misafir için bir tek kimlik kaydı kalmasını sağlar." & vbCrLf & vbCrLf &
                   "Orijinal veritabanı dosyanız" & vbCrLf & GloAppPath & "\A2020AORG.mdb isminde yedeklenecektir" & vbCrLf & vbCrLf &
                   "DİKKAT !!! BU İŞLEM UZUN SÜREBİLİR" & vbCrLf & vbCrLf &
                   "İşlemi Onaylıyor musunuz ?", vbYesNo + vbExclamation + vbDefaultButton2, "Mükerrer Misafir Kimlik Bilgileri Silme Onay") = MsgBoxResult.Yes Then
                Text = " Asistan Ön Büro 2020" & "   Lütfen Bekleyiniz"
                F1FDelDuplicate(True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts an executable expected in the application folder with normal focus.
    ''' </summary>
    Private Sub KimRemoteHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KimRemoteHelp.Click
        Shell(My.Application.Info.DirectoryPath & "\TeamViewerQS.exe", vbNormalFocus)
    End Sub


    Private Sub MnuWebXml_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuWebXml.Click
        ' Opens a support web page through the desktop's default opener command.
        System.Diagnostics.Process.Start("xdg-open", "http://www.zalvevex.com.tr/destek/webxml.aspx")
    End Sub

    ''' <summary>
    ''' Stops every running process with this name and then starts a fresh minimized copy from the
    ''' application folder.
    ''' </summary>
    Private Sub ReStartOtoAkbs()
        For Each aProc As Process In Process.GetProcesses()
            ' The comparison is in lower case, so the match ignores the case of the process name.
            If aProc.ProcessName.ToLower = "asistanautoakbs" Then
                ' A close request is sent first, but Kill follows at once without waiting for it.
                aProc.CloseMainWindow()
                aProc.Kill()
            End If
        Next
        Shell(My.Application.Info.DirectoryPath & "\AsistanAutoAkbs.exe", AppWinStyle.MinimizedFocus)
    End Sub


    ''' <summary>
    ''' Presets the dialog state and today's date, then shows Form15 modally. The report form opens
    ''' only if the dialog leaves RpAction at 1.
    ''' </summary>
    Private Sub MnuKasRap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RpMnuKasRap.Click, MnuKasRap.Click
        GloRpGrShwSw = 13
        RpAction = 44
        ' DateValue drops the time, so the start date is today at midnight.
        RpBasTar = DateValue(Now)
        ' Disposing the default form instance makes the next access create a fresh one, so the
        ' dialog opens without earlier state.
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' The date is written as its OLE Automation day number, so the SQL text needs no date
            ' literal format. A midnight date gives a whole number.
            GloRapSQL = " AND cari.islemturu = 4 AND cari.tarih = " & RpBasTar.ToOADate
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub

    Private Sub MnuEkstaHar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuEkstaHar.Click
        ' Disposing first makes Show open a newly created default instance.
        Form11.Dispose()
        Form11.Show()
    End Sub

    Private Sub MnuSubRr_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSubRr.Click
        ' Same pattern: disposing before Show gives a fresh instance each time.
        Form2.Dispose()
        Form2.Show()
    End Sub


#End Region


End Class
