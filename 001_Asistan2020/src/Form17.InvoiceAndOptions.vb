' Runs Form17's customer invoice-detail handlers and its settings handlers, and defines a grid
' cell and column that draw an image beside the text. Invoice records in the acenta table follow
' one path. Button6 checks the trimmed name for duplicates and then calls F17FFatGir with 0 to
' insert or 1 to update. Button5 asks for confirmation and calls it with 2 to delete, and both
' buttons then call F17FFatEkrTmz and F17FFatGrRfrs. F17GMusNo is the shared state: 0 selects
' insert, and any other value names the MusteriNo to update or delete. The remaining handlers
' store paths and options in the registry and in module variables, launch RunAkbs.exe, import
' province and district rows from a text file, and enable BtnGenKay when a related field changes.
Imports System.Data.OleDb
Partial Class Form17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the record identified by F17GMusNo, but only after the user confirms.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim F17LRetVal As Short

        ' DefaultButton2 makes No the preselected answer, so pressing Enter on the dialog cancels
        ' instead of deleting.
        F17LRetVal = MsgBox(Trim(TxtMusAdi.Text) & vbNewLine & vbNewLine &
                            " İsimli Müşteriye Ait Fatura Bilgileri" & vbNewLine &
                            "SİLİNECEKTİR." & vbNewLine & vbNewLine &
                            "Silme işlemini onaylıyormusunuz ?",
                            MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Fatura Bilgileri İptal Onay")

        ' Only an explicit Yes reaches F17FFatGir(2); answering No leaves the table untouched.
        If F17LRetVal <> vbYes Then
        Else
            F17FFatGir(2)
        End If

        ' Runs for both answers, so the form is reset even when the user declined the delete.
        F17FFatEkrTmz()
        F17FFatGrRfrs()

    End Sub
    ''' <summary>
    ''' The duplicate-name check runs on its own connection. Only when it finds nothing does
    ''' F17FFatGir write, using a second connection and a transaction.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim F17LvAcSayisi As Short

        Using F17LvAcConnObj As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER") 'A2020 Asistan

            Dim F17LvAcComObj As New OleDb.OleDbCommand("", F17LvAcConnObj)

            F17LvAcConnObj.Open()

            ' When no record is loaded (F17GMusNo is 0), any existing row with this name blocks
            ' the save. When editing, the record's own row is excluded. Example: editing MusteriNo
            ' 5 without renaming it matches only row 5, which the MusteriNo <> 5 clause drops, so
            ' the count is 0 and the update proceeds.
            If F17GMusNo = 0 Then
                F17LvAcComObj.CommandText = Chr(GloAscii(GloWAdd + 18)) & Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 11)) &
                                            Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 2)) & Chr(GloAscii(GloWAdd + 19)) &
                                            " COUNT (AcentaAdi) FROM acenta" & " WHERE AcentaAdi = ?"
            Else
                F17LvAcComObj.CommandText = Chr(GloAscii(GloWAdd + 18)) & Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 11)) &
                                            Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 2)) & Chr(GloAscii(GloWAdd + 19)) &
                                            " COUNT (AcentaAdi) FROM acenta" & " WHERE AcentaAdi = ?" &
                                            " AND MusteriNo <> " & F17GMusNo
            End If

            ' The single ? is bound to this parameter by position, and OleDb ignores the name. The
            ' value is trimmed the same way F17FFatGir trims it, so the check compares the exact
            ' string that will be stored.
            F17LvAcComObj.Parameters.AddWithValue("@AcentaAdi", Trim(TxtMusAdi.Text))

            ' ExecuteScalar returns the count, which is narrowed to Short. The Using block closes
            ' the connection before the result is acted on.
            F17LvAcSayisi = Convert.ToInt16(F17LvAcComObj.ExecuteScalar())

        End Using

        ' A positive count stops the save before any write, and the user only sees a message box.
        If F17LvAcSayisi > 0 Then
            MsgBox("İşlem Durduruldu" & vbCr & "Bu müşteri adına tanımlanmış fatura bilgisi var...")
            Exit Sub
        End If

        ' 0 inserts a new row; any other value updates the row with that MusteriNo.
        If F17GMusNo = 0 Then
            F17FFatGir(0)
        Else
            F17FFatGir(1)
        End If

        F17FFatEkrTmz()
        F17FFatGrRfrs()

    End Sub
    ''' <summary>
    ''' Writes one acenta change inside a transaction: 0 inserts, 1 updates the row whose MusteriNo
    ''' is F17GMusNo, and any other value deletes that row. Errors from the statement are caught and
    ''' rolled back here, and the user learns of them through the success flag.
    ''' </summary>
    Private Sub F17FFatGir(ByVal F17LGirSw As Short)

        ' DoEvents lets the wait cursor appear before the database work blocks the UI thread.
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        Dim F17LvAcComObj As OleDb.OleDbCommand
        Dim F17LvAcTraObj As OleDb.OleDbTransaction

        Dim F17LvTraOk As Boolean

        Using F17LvAcConnObj As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER") 'A2020 Asistan

            ' Open and BeginTransaction sit outside the Try, so a failure there propagates to the
            ' calling click handler instead of producing the error box below.
            F17LvAcConnObj.Open()

            F17LvAcTraObj = F17LvAcConnObj.BeginTransaction()
            F17LvTraOk = False

            F17LvAcComObj = New OleDb.OleDbCommand("", F17LvAcConnObj)
            ' A command on a connection with a pending local transaction must be enlisted in that
            ' transaction, otherwise executing it throws.
            F17LvAcComObj.Transaction = F17LvAcTraObj

            Try

                If F17LGirSw = 0 Then
                    F17LvAcComObj.CommandText = Chr(GloAscii(GloWAdd + 8)) & Chr(GloAscii(GloWAdd + 13)) & Chr(GloAscii(GloWAdd + 18)) &
                                            Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 17)) & Chr(GloAscii(GloWAdd + 19)) &
                                            " INTO acenta (AcentaAdi, Unvan, VergiDairesi, VergiNo, Adres1, Adres2) VALUES (?, ?, ?, ?, ?, ?)"
                    ' OleDb binds ? placeholders by position, so these six AddWithValue calls must
                    ' stay in the same order as the column list; the @ names are not matched.
                    F17LvAcComObj.Parameters.AddWithValue("@AcentaAdi", Trim(TxtMusAdi.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Unvan", Trim(TxtUnvan.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@VergiDairesi", Trim(TxtVerDa.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@VergiNo", Trim(TxtVerNo.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Adres1", Trim(TxtAdres1.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Adres2", Trim(TxtAdres2.Text))
                ElseIf F17LGirSw = 1 Then
                    F17LvAcComObj.CommandText = Chr(GloAscii(GloWAdd + 20)) & Chr(GloAscii(GloWAdd + 15)) & Chr(GloAscii(GloWAdd + 3)) & Chr(GloAscii(GloWAdd + 0)) &
                                            Chr(GloAscii(GloWAdd + 19)) & Chr(GloAscii(GloWAdd + 4)) & " acenta SET AcentaAdi = ?, Unvan = ?, VergiDairesi = ?, VergiNo = ?, Adres1 = ?, Adres2 = ? WHERE MusteriNo = " & F17GMusNo
                    ' Same positional order as the SET list. The WHERE key is concatenated from
                    ' F17GMusNo, so it needs no parameter.
                    F17LvAcComObj.Parameters.AddWithValue("@AcentaAdi", Trim(TxtMusAdi.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Unvan", Trim(TxtUnvan.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@VergiDairesi", Trim(TxtVerDa.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@VergiNo", Trim(TxtVerNo.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Adres1", Trim(TxtAdres1.Text))
                    F17LvAcComObj.Parameters.AddWithValue("@Adres2", Trim(TxtAdres2.Text))
                Else
                    ' The delete takes no parameters; the row is chosen by F17GMusNo alone.
                    F17LvAcComObj.CommandText = Chr(GloAscii(GloWAdd + 3)) & Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 11)) &
                                                Chr(GloAscii(GloWAdd + 4)) & Chr(GloAscii(GloWAdd + 19)) & Chr(GloAscii(GloWAdd + 4)) &
                                                " FROM acenta WHERE MusteriNo = " & F17GMusNo
                End If

                ' A statement that matches no rows still succeeds, so the commit runs and no error
                ' is shown.
                F17LvAcComObj.ExecuteNonQuery()
                F17LvAcTraObj.Commit()
                ' Set only after Commit returns, so any exception from the statement or the commit
                ' leaves the flag False.
                F17LvTraOk = True

            Catch ex As Exception

                ' Undoes the statement. The exception itself is discarded and reported only
                ' through the False flag below.
                F17LvAcTraObj.Rollback()

            End Try

        End Using

        ' Reset after the Using block has closed the connection, so the wait cursor covers the
        ' whole write.
        Cursor.Current = Cursors.Default

        If F17LvTraOk = True Then
        Else
            MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", , "Error")
        End If

    End Sub
    ''' <summary>
    ''' Saving needs a non-blank name. The text is trimmed first, so a name of spaces alone disables
    ''' Button6.
    ''' </summary>
    Private Sub TxtMusAdi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMusAdi.TextChanged

        Button6.Enabled = (Trim(TxtMusAdi.Text) <> "")

    End Sub
    ''' <summary>
    ''' Only an OK result changes DbBackDiz; its TextChanged handler then enables BtnGenKay.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        FolderBrowserDialog1.Description = "Lütfen XML Dosyalarını Toplayacağınız Dizini Seçiniz"

        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            DbBackDiz.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub
    ''' <summary>
    ''' BtnGenKay is enabled by this and several other TextChanged handlers in this form, and none
    ''' of them disables it again.
    ''' </summary>
    Private Sub DbBackDiz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DbBackDiz.TextChanged
        BtnGenKay.Enabled = True
    End Sub
    ''' <summary>
    ''' Same enabling rule as DbBackDiz_TextChanged.
    ''' </summary>
    Private Sub TxtKonFormText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtKonFormText.TextChanged
        BtnGenKay.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs RunAkbs.exe in test mode, first recreating it from CryRunAkbs.bin when it is missing.
    ''' When OGSEnable is checked, it writes a registry flag instead of launching.
    ''' </summary>
    Private Sub BtnOtoAkbsTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOtoAkbsTest.Click

        ' Dir returns an empty string when no matching file exists, so this branch runs only when
        ' the program file is absent.
        If Dir(My.Application.Info.DirectoryPath & "\RunAkbs.exe", FileAttribute.Normal) = "" Then

            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Or, unlike OrElse, evaluates both sides, so GloDeCrypRunAkbs is called even when
            ' CryRunAkbs.bin is absent. The branch aborts if the source file is missing or that
            ' call returns False.
            If Dir(My.Application.Info.DirectoryPath & "\CryRunAkbs.bin", FileAttribute.Normal) = "" _
                Or GloDeCrypRunAkbs() = False Then

                Cursor.Current = Cursors.Default

                MsgBox("RunAkbs.exe Bulunamadı...", MsgBoxStyle.OkOnly, "Error")

                Exit Sub

            End If

            Cursor.Current = Cursors.Default

        End If

        ' When checked, nothing is launched here: the value "1" is written under the application's
        ' key in HKEY_LOCAL_MACHINE and the handler returns. The RunAkbs.exe check above still
        ' runs before this.
        If OGSEnable.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Otomatik Gonderme Test", "1")
            MsgBox("Otomatik Gonderme Test İşlemi 1 Dk. İçinde Başlayacak...")
            Exit Sub
        End If

        Dim cmdhan As New Process

        cmdhan.StartInfo.FileName = My.Application.Info.DirectoryPath & "\RunAkbs.exe"
        cmdhan.StartInfo.WorkingDirectory = My.Application.Info.DirectoryPath

        ' Passes three arguments, each wrapped in double quotes so embedded spaces stay inside one
        ' argument: the trimmed AkbsProgSif, the trimmed AkbsProgDiz and the literal @Test@.
        ' Example: AkbsProgSif "ab" and AkbsProgDiz "D 1" give "ab" "D 1" "@Test@".
        cmdhan.StartInfo.Arguments = """" & Me.AkbsProgSif.Text.Trim & """" & " """ & Me.AkbsProgDiz.Text.Trim & """" & " ""@Test@"""
        cmdhan.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        cmdhan.StartInfo.UseShellExecute = True
        cmdhan.StartInfo.RedirectStandardInput = False
        cmdhan.Start()
        ' Blocks for up to 30000 ms until the started program is waiting for input. Close then
        ' releases only this Process handle and leaves the program running.
        cmdhan.WaitForInputIdle(30000)
        cmdhan.Close()
        cmdhan.Dispose()

    End Sub
    ''' <summary>
    ''' The file is read as plain text lines in two sections. Lines before the first header are
    ''' ignored because F17FIBolum is 0. No transaction is used, so an exception partway through keeps
    ''' the rows inserted so far.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Dim a2017Command As OleDb.OleDbCommand

        Dim F17FIOkuStr As String
        Dim F17FIBolum As Short

        Dim F17FIRowDat() As String

        Using a2017Connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=D:\Kimlik2017\Data\Kimlik2017SifirDataBase\A2017A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")

            a2017Connection.Open()
            a2017Command = New OleDb.OleDbCommand("", a2017Connection)

            F17FIBolum = 0

            ' File number 1 is fixed; the Finally below closes it even if an insert throws.
            FileOpen(1, "D:\Kimlik2017\Data\Kimlik2017SifirDataBase\IlIlce.zip", Microsoft.VisualBasic.OpenMode.Input)

            Try
                Do While Not EOF(1)

                    F17FIOkuStr = LineInput(1)

                    ' Padding with spaces before Left keeps short lines comparable. The test
                    ' matches a prefix, so text after a header on the same line is ignored.
                    ' [İller] is 7 characters and [İlceler] is 9.
                    If Strings.Left((F17FIOkuStr & Space(7)), 7) = "[İller]" Then

                        ' Both tables are emptied only at the [İller] header. A file with an
                        ' [İlceler] section but no [İller] header therefore adds districts to the
                        ' existing rows.
                        a2017Command.CommandText = "DELETE * FROM iller"
                        a2017Command.ExecuteNonQuery()

                        a2017Command.CommandText = "DELETE * FROM ilceler"
                        a2017Command.ExecuteNonQuery()

                        F17FIBolum = 1
                        F17FIRowDat = Nothing

                    ElseIf Strings.Left((F17FIOkuStr & Space(9)), 9) = "[İlceler]" Then

                        F17FIBolum = 2
                        F17FIRowDat = Nothing

                    Else

                        If F17FIBolum = 1 Then

                            ' A province line is ilkodu|iladi. CShort converts the code, so a
                            ' blank line, a non-numeric first field or a value outside
                            ' -32768..32767 throws and ends the import. The name goes in as a
                            ' parameter.
                            F17FIRowDat = Split(F17FIOkuStr, "|", , CompareMethod.Text)

                            a2017Command.CommandText = "INSERT INTO iller (ilkodu, iladi) VALUES (" & CShort(F17FIRowDat(0)) & ", ?)"
                            ' The command object is reused for every row, so the previous row's
                            ' parameter must be cleared before this one is added.
                            a2017Command.Parameters.Clear()
                            a2017Command.Parameters.AddWithValue("@iladi", F17FIRowDat(1))
                            a2017Command.ExecuteNonQuery()

                        ElseIf F17FIBolum = 2 Then

                            ' A district line is ilkodu|ilcekodu|ilceadi: the second field becomes
                            ' ilcekodu and the first becomes ilkodu. Example: 6|1231|X inserts
                            ' ilcekodu 1231, ilkodu 6, name X. A line with fewer than three fields
                            ' throws IndexOutOfRangeException.
                            F17FIRowDat = Split(F17FIOkuStr, "|", , CompareMethod.Text)

                            a2017Command.CommandText = "INSERT INTO ilceler (ilcekodu, ilkodu, ilceadi) VALUES (" & CShort(F17FIRowDat(1)) & ", " & CShort(F17FIRowDat(0)) & ", ?)"
                            a2017Command.Parameters.Clear()
                            a2017Command.Parameters.AddWithValue("@ilceadi", F17FIRowDat(2))
                            a2017Command.ExecuteNonQuery()

                        End If

                    End If

                Loop
            Finally
                FileClose(1)
            End Try

        End Using

        ' Reached only when the whole file was read without an exception.
        MsgBox("tamam")

    End Sub

    Private Sub TxtAnBilSif_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnBilSif.TextChanged
        BtnGenKay.Enabled = True
    End Sub
    Private Sub TxtRouterPort_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' A port number's filter: only backspace (8) and digits 48–57 pass. Setting Chr(0)
        ' together with Handled suppresses the key. The path boxes take any text, so no box of
        ' this form has it.
        If (Asc(e.KeyChar) <> 8) And ((Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57)) Then
            e.KeyChar = Chr(0)
            e.Handled = True
        End If
    End Sub
    Private Sub TxtRouterIp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' An IP address's filter: backspace, '.' (46) and digits pass. 47 ('/') lies between them
        ' and is excluded explicitly. No box of this form has it either.
        If (Asc(e.KeyChar) <> 8) And ((Asc(e.KeyChar) < 46) Or (Asc(e.KeyChar) = 47) Or (Asc(e.KeyChar) > 57)) Then
            e.KeyChar = Chr(0)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Persists six path and password settings to the registry and mirrors them into the s_ module
    ''' variables.
    ''' </summary>
    Private Sub BtnWiFiKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWiFiKaydet.Click

        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        Try
            ' All registry writes come before any module variable is set. A failing write
            ' therefore leaves every s_ variable unchanged, although values written before it stay
            ' in the registry.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radius Client Path", TxtRadCliPath.Text.Trim)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Radios Log Folder Path", TxtRadLogFoldPath.Text.Trim)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Access Log Folder Path", TxtRouterAccLogFoldPath.Text.Trim)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Router Web History Log Folder Path", TxtRouterWebHisLogFoldPath.Text.Trim)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Common Log Folder Path", TxtCommLogFoldPath.Text.Trim)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "WiFi Password", TxtWiFiPass.Text.Trim)

            s_RadCliPath = TxtRadCliPath.Text.Trim
            s_RadLogFoldPath = TxtRadLogFoldPath.Text.Trim
            s_RouterAccLogFoldPath = TxtRouterAccLogFoldPath.Text.Trim
            s_RouterWebHisLogFoldPath = TxtRouterWebHisLogFoldPath.Text.Trim
            s_CommLogFoldPath = TxtCommLogFoldPath.Text.Trim
            s_WiFiPwd = TxtWiFiPass.Text.Trim

        Catch ex As Exception

            ' The cursor is restored before the message box so the error is not shown under a wait
            ' cursor.
            Cursor.Current = Cursors.Default
            Application.DoEvents()

            MsgBox(ex.Message)

        End Try

        Cursor.Current = Cursors.Default

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The dialog belongs to MDIForm1, so the title, extension and filter set here remain on it
        ' for its next use elsewhere.
        My.Forms.MDIForm1.OpenFileDialog1.Title = "Lütfen Radius Client Program Dosyasını Seçiniz"
        My.Forms.MDIForm1.OpenFileDialog1.DefaultExt = "exe"
        My.Forms.MDIForm1.OpenFileDialog1.Filter = "Program Dosyaları (*.exe)|*.exe|All Files (*.*)|*.*"
        My.Forms.MDIForm1.OpenFileDialog1.FilterIndex = 0

        If (My.Forms.MDIForm1.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Cancel leaves TxtRadCliPath unchanged, and nothing is persisted until BtnWiFiKaydet
            ' is clicked.
            TxtRadCliPath.Text = My.Forms.MDIForm1.OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Button7 and Buttons 10 to 13 share FolderBrowserDialog1, so each sets its own Description
    ''' first. Only an OK result overwrites the matching path box, and BtnWiFiKaydet later stores
    ''' it.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        FolderBrowserDialog1.Description = "Radios Log Folder Path"

        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtRadLogFoldPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Button10_Click, for the router access log folder.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        FolderBrowserDialog1.Description = "Router Access Log Folder Path"

        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtRouterAccLogFoldPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Button10_Click, for the router web history log folder.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        FolderBrowserDialog1.Description = "Router Web History Log Folder Path"

        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtRouterWebHisLogFoldPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Button10_Click, for the common log folder.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        FolderBrowserDialog1.Description = "Common Log Folder Path"

        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TxtCommLogFoldPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Allows backspace, digits and the character whose code is GloDecSpec, that character at most
    ''' once. And binds tighter than Or, so the test reads (not backspace and not separator and not
    ''' digit) Or (separator typed while the text already has one). Example: with one separator
    ''' already present, another is suppressed while digits still pass.
    ''' </summary>
    Private Sub TxtKonakVer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKonakVer.KeyPress
        If (Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> GloDecSpec) And ((Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57)) Or
           (Asc(e.KeyChar) = GloDecSpec) And (TxtKonakVer.Text.IndexOf(Chr(GloDecSpec)) > -1) Then
            e.KeyChar = Chr(0)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same enabling rule as DbBackDiz_TextChanged.
    ''' </summary>
    Private Sub TxtKonakVer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtKonakVer.TextChanged
        BtnGenKay.Enabled = True
    End Sub
    ''' <summary>
    ''' Same enabling rule as DbBackDiz_TextChanged.
    ''' </summary>
    Private Sub TxtAnBilTC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAnBilTC.TextChanged
        BtnGenKay.Enabled = True
    End Sub
End Class

''' <summary>
''' A text cell that draws an image at its left edge and shifts the text right by the image width.
''' The image can be set on the cell or inherited from a TextAndImageColumn.
''' </summary>
Public Class TextAndImageCell
    Inherits DataGridViewTextBoxCell
    ' Used to make custom cell consistent with a DataGridViewImageCell
    Private imageValue As Image
    ''' <summary>
    ''' Kept with the image so Clone can copy it; the left padding is derived from its width.
    ''' </summary>
    Private imageSize As Size
    ''' <summary>
    ''' The base Clone copies only DataGridViewTextBoxCell state, so the image fields are copied by
    ''' hand. The grid clones CellTemplate for each new row, which is how a template's image reaches
    ''' new cells.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim dataGridViewCell As TextAndImageCell =
        TryCast(MyBase.Clone(), TextAndImageCell)
        dataGridViewCell.imageValue = Me.imageValue
        dataGridViewCell.imageSize = Me.imageSize
        Return dataGridViewCell
    End Function

    ''' <summary>
    ''' The getter prefers the cell's own image. It falls back to the column's image only when the
    ''' cell has none and its column is a TextAndImageColumn. A detached cell or a plain column
    ''' yields imageValue, which may be Nothing.
    ''' </summary>
    Public Property Image() As Image

        Get

            If Me.OwningColumn Is Nothing OrElse OwningTextAndImageColumn Is Nothing Then
                Return Me.imageValue
            Else
                If Not (imageValue Is Nothing) Then
                    Return imageValue
                Else
                    Return OwningTextAndImageColumn.Image
                End If
            End If

        End Get

        Set(ByVal value As Image)

            ' Passing Nothing throws NullReferenceException at value.Size.
            imageValue = value
            imageSize = value.Size
            With Me.InheritedStyle
                ' Starts from InheritedStyle so the top, right and bottom padding keep their
                ' effective values, and only the left side becomes the image width. Example: a
                ' 16-pixel-wide image with inherited padding 2,2,2,2 gives 16,2,2,2. The result
                ' goes into the cell's own Style and overrides the column's padding.
                Dim padding As Padding = .Padding
                padding = New Padding(imageSize.Width, _
                 padding.Top, padding.Right, padding.Bottom)
                Me.Style.Padding = padding

            End With

        End Set

    End Property

    ''' <summary>
    ''' Draws the text first and the image over it, so the left padding set with the image is what
    ''' keeps the two from overlapping.
    ''' </summary>
    Protected Overrides Sub Paint(ByVal graphics As Graphics, _
       ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, _
       ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, _
       ByVal value As Object, ByVal formattedValue As Object, _
       ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, _
       ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, _
       ByVal paintParts As DataGridViewPaintParts)

        ' Paint the base content
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, _
            value, formattedValue, errorText, cellStyle, _
            advancedBorderStyle, paintParts)
        If Not Me.Image Is Nothing Then
            ' BeginContainer saves the graphics state, so EndContainer undoes the SetClip below
            ' and other cells paint unaffected.
            Dim container As System.Drawing.Drawing2D.GraphicsContainer = _
                          graphics.BeginContainer()
            graphics.SetClip(cellBounds)
            ' Drawn at the cell's top-left corner at native size; any part beyond the cell bounds
            ' is clipped away, not scaled down.
            graphics.DrawImageUnscaled(Me.Image, cellBounds.Location)
            graphics.EndContainer(container)
        End If

    End Sub

    Private ReadOnly Property OwningTextAndImageColumn() As _
        TextAndImageColumn

        Get
            ' TryCast yields Nothing when the column is some other type, which the Image getter
            ' checks for.
            Return TryCast(Me.OwningColumn, TextAndImageColumn)

        End Get

    End Property

End Class

''' <summary>
''' A column whose new cells are TextAndImageCell instances and whose Image serves as the default
''' for cells without their own image.
''' </summary>
Public Class TextAndImageColumn
    Inherits DataGridViewTextBoxColumn

    Private imageValue As Image
    Private m_imageSize As Size

    Public Sub New()
        ' The grid clones this template for each new row, so every cell added to this column is a
        ' TextAndImageCell.
        Me.CellTemplate = New TextAndImageCell()
    End Sub

    ''' <summary>
    ''' Copies the image fields, which the base column Clone does not copy.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim dataGridViewColumn As TextAndImageColumn =
            TryCast(MyBase.Clone(), TextAndImageColumn)
        dataGridViewColumn.imageValue = Me.imageValue
        dataGridViewColumn.m_imageSize = Me.m_imageSize
        Return dataGridViewColumn
    End Function

    Public Property Image() As Image

        Get
            Return Me.imageValue

        End Get

        Set(ByVal value As Image)

            ' Passing Nothing throws at value.Size. The left padding goes into DefaultCellStyle,
            ' so cells that have not set their own image or padding indent their text by the
            ' column image's width.
            Me.imageValue = value
            Me.m_imageSize = value.Size
            With Me.DefaultCellStyle
                Dim padding As Padding = .Padding
                padding = New Padding(Me.ImageSize.Width, _
                  padding.Top, padding.Right, padding.Bottom)
                Me.DefaultCellStyle.Padding = padding

            End With

        End Set

    End Property

    Private ReadOnly Property TextAndImageCellTemplate() As _
        TextAndImageCell

        Get
            Return TryCast(Me.CellTemplate, TextAndImageCell)

        End Get

    End Property

    ''' <summary>
    ''' Holds the width and height of the last image assigned; the Image setter reads the width for
    ''' the padding.
    ''' </summary>
    Friend ReadOnly Property ImageSize() As Size
        Get
            Return Me.m_imageSize
        End Get
    End Property
End Class
