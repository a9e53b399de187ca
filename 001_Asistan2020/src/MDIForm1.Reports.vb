' Runs the main window's report menu commands, and two routines that start an external helper and
' reload tariff tables. Each report handler sets GloRpGrShwSw to choose a report and presets
' RpAction and the RpBasTar/RpBitTar range. It then shows Form15 modally. Only if RpAction comes
' back as 1 does it put an optional SQL filter into GloRapSQL and open a fresh Form1. These values
' are shared module-level state, so they must be set before ShowDialog and read after it returns.
' F1FUpdateTarif replaces five tariff tables from a sectioned, semicolon-delimited text file
' inside one transaction.
Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form

    Private Sub KimYardim_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button18.Click, KimYardim.Click
        ' The empty keyword argument opens the help file at its default page.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\asistanonburo.chm", "")
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripMenuItem1.Click, MusKimlikBilgileriListesiToolStripMenuItem.Click
        ' RpAction is not preset here, unlike the other report handlers, so whether Form1 opens
        ' depends on the value Form10 leaves in it.
        GloRpGrShwSw = 1
        ' Disposing the default instance makes the next reference create a new Form10, so no
        ' entries from an earlier showing carry over.
        Form10.Dispose()
        Form10.ShowDialog()
        If RpAction = 1 Then
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripMenuItem4.Click, UlkeBazindaKonaklamaRaporuToolStripMenuItem.Click
        GloRpGrShwSw = 4
        ' The preset (88, 99 or 77 in these handlers) is read by Form15 and is never 1, so Form1
        ' opens only if Form15 sets RpAction to 1.
        RpAction = 88
        ' Computes the whole previous calendar month: on the 15th of month M, RpBitTar becomes the
        ' 15th of M-1 and RpBasTar the 1st of M-1. Adding a month gives the 1st of M, and
        ' subtracting one OA day gives the last day of M-1.
        RpBitTar = Date.FromOADate(DateAdd(DateInterval.Month, -1, DateValue(Now)).ToOADate)
        RpBasTar = DateSerial(Year(RpBitTar), Month(RpBitTar), 1)
        RpBitTar = Date.FromOADate(DateAdd(DateInterval.Month, 1, RpBasTar).ToOADate)
        RpBitTar = Date.FromOADate(RpBitTar.ToOADate - 1)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            GloRapSQL = ""
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripMenuItem2.Click, XMLIcerikRaporuDetayliToolStripMenuItem.Click
        GloRpGrShwSw = 2
        RpAction = 99
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' Selects stays that cover the single day RpBasTar: arrival on or before it and
            ' departure on or after it. Dates go into the SQL as OLE Automation day numbers, and
            ' RpBitTar is not used.
            GloRapSQL = " AND kimlik.GelisTarihi <= " & RpBasTar.ToOADate & " AND kimlik.AyrilisTarihi >= " & RpBasTar.ToOADate & " ORDER BY kimlik.OdaNo ASC"
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripMenuItem3.Click, XMLIcerikRaporuOzetToolStripMenuItem.Click
        GloRpGrShwSw = 3
        RpAction = 99
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' Same single-day filter as the detailed XML report; only GloRpGrShwSw differs.
            GloRapSQL = " AND kimlik.GelisTarihi <= " & RpBasTar.ToOADate & " AND kimlik.AyrilisTarihi >= " & RpBasTar.ToOADate & " ORDER BY kimlik.OdaNo ASC"
            Form1.Dispose()
            Form1.Show()
        End If

    End Sub

    Private Sub AyBazındaDolulukOranıToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AyBazındaDolulukOranıToolStripMenuItem.Click, AyBazindaDolulukOraniToolStripMenuItem1.Click
        GloRpGrShwSw = 101
        RpAction = 88
        ' Defaults the range to the 1st of January of the current year through today.
        RpBasTar = DateSerial(Year(Now), 1, 1)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' DateDiff with "yyyy" counts year boundaries crossed, not elapsed years. A range from
            ' January of year Y to December of Y+2 gives 2 and passes, while any end date in Y+3
            ' gives 3 and is refused.
            If DateDiff("yyyy", RpBasTar, RpBitTar) > 2 Then
                MsgBox("En Fazla 3 Yıllık Tarih Aralığı Seçebilirsiniz")
            Else
                GloRapSQL = ""
                Form1.Dispose()
                Form1.Show()
            End If
        End If
    End Sub

    Private Sub YaşGruplarınaGöreMüşterilerToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles YaşGruplarınaGöreMüşterilerToolStripMenuItem.Click, YasGruplarinaGoreMusterilerToolStripMenuItem1.Click
        GloRpGrShwSw = 102
        RpAction = 88
        RpBasTar = DateSerial(Year(Now), 1, 1)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' Keeps every stay that overlaps the chosen range (arrives by its end, leaves after
            ' its start), ordered by birth date with the youngest first.
            GloRapSQL = " AND GelisTarihi <= " & RpBitTar.ToOADate & " AND AyrilisTarihi >= " & RpBasTar.ToOADate & " ORDER BY DogumTarihi DESC"
            Form1.Dispose()
            Form1.Show()
        End If

    End Sub

    Private Sub MilliyetlerineGöreMüşterilerToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MilliyetlerineGöreMüşterilerToolStripMenuItem.Click, MilliyetlerineGoreMusterilerToolStripMenuItem1.Click
        GloRpGrShwSw = 103
        RpAction = 88
        RpBasTar = DateSerial(Year(Now), 1, 1)
        RpBitTar = DateValue(Now)
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' Clearing the shared filter stops a value left by an earlier report from applying to
            ' this one.
            GloRapSQL = ""
            Form1.Dispose()
            Form1.Show()
        End If

    End Sub

    ''' <summary>
    ''' Starts RunAkbs.exe with three quoted arguments: s_AkbsProgPass, s_AkbsProgDir and the given
    ''' XML path. It returns once the process goes idle or after ten seconds, without waiting for
    ''' the process to exit.
    ''' </summary>
    Private Sub F1FLaunchAkbs(ByVal F1LXmlDataPath As String)
        Dim AkbsProg As System.Diagnostics.Process
        ' Dir$ returns an empty string when the file is absent, and then the executable is
        ' restored from CryRunAkbs.bin through GloDeCrypRunAkbs.
        If Dir$(My.Application.Info.DirectoryPath & "\RunAkbs.exe") = "" Then
            ' DoEvents lets the wait cursor appear before the possibly slow restore step.
            Cursor.Current = Cursors.WaitCursor : Application.DoEvents()
            ' VB's Or does not short-circuit, so GloDeCrypRunAkbs is called even when the .bin
            ' file is missing. Either failure aborts the launch.
            If Dir$(My.Application.Info.DirectoryPath & "\CryRunAkbs.bin") = "" Or GloDeCrypRunAkbs() = False Then
                Cursor.Current = Cursors.Default
                MsgBox("RunAkbs.exe Bulunamadı...", MsgBoxStyle.OkOnly, "Error") : Exit Sub
            End If
            Cursor.Current = Cursors.Default
        End If
        AkbsProg = New System.Diagnostics.Process()
        AkbsProg.StartInfo.FileName = My.Application.Info.DirectoryPath & "\RunAkbs.exe"
        AkbsProg.StartInfo.WorkingDirectory = My.Application.Info.DirectoryPath
        ' Wrapping each value in Chr(34) keeps paths that contain spaces as single arguments.
        AkbsProg.StartInfo.Arguments = Chr(34) & s_AkbsProgPass & Chr(34) & " " & Chr(34) & s_AkbsProgDir & Chr(34) & " " & Chr(34) & F1LXmlDataPath & Chr(34)
        AkbsProg.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        AkbsProg.StartInfo.UseShellExecute = True
        AkbsProg.StartInfo.RedirectStandardInput = False
        AkbsProg.Start()
        ' Close releases only this process handle; the started program keeps running.
        AkbsProg.WaitForInputIdle(10000) : AkbsProg.Close() : AkbsProg.Dispose()
    End Sub

    Private Sub TelGorRapToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TelGorRapToolStripMenuItem.Click, TelefonGorusmeleriRaporuToolStripMenuItem1.Click
        GloRpGrShwSw = 5
        ' Unlike the other handlers, this one clears GloRapSQL before the dialog instead of after
        ' confirmation.
        RpAction = 77
        RpBasTar = DateValue(Now)
        RpBitTar = DateValue(Now)
        GloRapSQL = ""
        Form15.Dispose()
        Form15.ShowDialog()
        If RpAction = 1 Then
            ' SantralOku runs only after confirmation and finishes before Form1 is recreated.
            Call SantralOku()
            Form1.Dispose()
            Form1.Show()
        End If
    End Sub
    ''' <summary>
    ''' A line that matches a bracketed header switches SerSagPar to the target table. Every other
    ''' line is split on semicolons and inserted into the current section's table. Lines before any
    ''' header leave SerSagPar at 0 and insert nothing.
    ''' </summary>
    Private Sub F1FUpdateTarif(ByVal TarifFile As String)
        Dim YazOUT1 As String
        Dim SerSagPar As Short, TarFlds(22) As String, SubPar As Short
        Dim i As Short, LineContent As String

        ' One transaction: if a line fails to parse or insert, the handler closes the connection
        ' uncommitted, so the tables keep the rows they had before.
        On Error GoTo UpdtTarifError
        Err.Clear()
        Cursor.Current = Cursors.WaitCursor
        Dim TarOleDbConnection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>") : TarOleDbConnection.Open()
        Dim TarifOleDbCommand As New OleDb.OleDbCommand("", TarOleDbConnection)
        TarifOleDbCommand.Transaction = TarOleDbConnection.BeginTransaction
        ' Rows in servissag with sersagno 1 or lower survive the reload; the other four tables are
        ' emptied completely.
        TarifOleDbCommand.CommandText = "DELETE * FROM servissag WHERE sersagno > 1" : TarifOleDbCommand.ExecuteNonQuery()
        TarifOleDbCommand.CommandText = "DELETE * FROM tarifgrup" : TarifOleDbCommand.ExecuteNonQuery()
        TarifOleDbCommand.CommandText = "DELETE * FROM tarife" : TarifOleDbCommand.ExecuteNonQuery()
        TarifOleDbCommand.CommandText = "DELETE * FROM areagrup" : TarifOleDbCommand.ExecuteNonQuery()
        TarifOleDbCommand.CommandText = "DELETE * FROM areas" : TarifOleDbCommand.ExecuteNonQuery()
        ' UPDDIR flips between "/" and "\" on every line, so the title bar shows a spinning marker
        ' while the file is read.
        Dim UPDDIR As String = "/"
        FileOpen(1, TarifFile, OpenMode.Input, OpenAccess.Read)
        While Not EOF(1)
            LineContent = LineInput(1) : SubPar = 0 : YazOUT1 = ""
            ' Headers must match exactly; a header with extra spaces is parsed as a data line.
            Select Case LineContent
                Case "[SERVISSAGLAYICI]"
                    SerSagPar = 1
                Case "[AREAGROUP]"
                    SerSagPar = 2
                Case "[AREAS]"
                    SerSagPar = 3
                Case "[TARIF]"
                    SerSagPar = 4
                Case "[TARIFEPAKETI]"
                    SerSagPar = 5
                Case Else
                    ' Each ";" closes a trimmed field. For example, "12; Name ;34" yields "12",
                    ' "Name" and "34". TarFlds is not cleared between lines, so fields missing
                    ' from a short line keep the previous line's values. A line with more than 22
                    ' semicolons exceeds the array and jumps to the handler.
                    For i = 1 To Len(LineContent)
                        If Mid$(LineContent, i, 1) = ";" Then
                            TarFlds(SubPar) = Trim$(YazOUT1) : SubPar = SubPar + 1 : YazOUT1 = ""
                            Continue For
                        End If
                        YazOUT1 = YazOUT1 & Mid$(LineContent, i, 1)
                    Next
                    TarFlds(SubPar) = Trim$(YazOUT1)
                    If SerSagPar = 1 Then
                        TarifOleDbCommand.CommandText = "INSERT INTO servissag(sersagno, sersagadi, ssprefix, prefixuzn) VALUES(" & CInt(TarFlds(0)) & ", '" & Replace(TarFlds(1), "'", "''") & "', '" & Replace(TarFlds(2), "'", "''") & "', " & CShort(TarFlds(3)) & ")"
                        TarifOleDbCommand.ExecuteNonQuery()
                    End If
                    If SerSagPar = 2 Then
                        TarifOleDbCommand.CommandText = "INSERT INTO areagrup(grupkodu, grupadi) VALUES(" & CInt(TarFlds(0)) & ", '" & Replace(TarFlds(1), "'", "''") & "')"
                        TarifOleDbCommand.ExecuteNonQuery()
                    End If
                    If SerSagPar = 3 Then
                        TarifOleDbCommand.CommandText = "INSERT INTO areas(tarifgrupno, argrupno, areaname, areacode, fygrupno, koduzn) VALUES(" & CInt(TarFlds(0)) & ", " & CInt(TarFlds(1)) & ", '" & Replace(TarFlds(2), "'", "''") & "', '" & Replace(TarFlds(3), "'", "''") & "', " & CInt(TarFlds(4)) & ", " & CShort(TarFlds(5)) & ")"
                        TarifOleDbCommand.ExecuteNonQuery()
                    End If
                    If SerSagPar = 4 Then
                        ' Columns 5 to 12 have their first non-digit character replaced with
                        ' Chr(GloDecSpec), so "1.5" or "1,5" parses with CDbl under the current
                        ' decimal separator. Only the first such character is replaced.
                        For SubPar = 5 To 12
                            For i = 1 To Len(TarFlds(SubPar))
                                If Not IsNumeric(Mid$(TarFlds(SubPar), i, 1)) Then
                                    Mid$(TarFlds(SubPar), i, 1) = Chr(GloDecSpec) : Exit For
                                End If
                            Next
                        Next
                        ' OleDb binds parameters by position, so the AddWithValue calls must
                        ' follow the placeholder order.
                        TarifOleDbCommand.CommandText = "INSERT INTO tarife(tarifgrupno, tarifeno, tarifeadi, fiyat_cont, oran_cont, norsn, nortut, birsn, birtut, ikisn, ikitut, ucsn, uctut, zmn1, zmn2, zmn3, zmn4, zmn5, zmn6, zmn7, zmn8, zmn9, zmn10) VALUES(" & CInt(TarFlds(0)) & ", " & CInt(TarFlds(1)) & ", '" & Replace(TarFlds(2), "'", "''") & "', " & CShort(TarFlds(3)) & ", " & CShort(TarFlds(4)) & ", @Prm1, @Prm2, @Prm3, @Prm4, @Prm5, @Prm6, @Prm7, @Prm8, '" & Replace(TarFlds(13), "'", "''") & "', '" & Replace(TarFlds(14), "'", "''") & "', '" & Replace(TarFlds(15), "'", "''") & "', '" & Replace(TarFlds(16), "'", "''") & "', '" & Replace(TarFlds(17), "'", "''") & "', '" & Replace(TarFlds(18), "'", "''") & "', '" & Replace(TarFlds(19), "'", "''") & "', '" & Replace(TarFlds(20), "'", "''") & "', '" & Replace(TarFlds(21), "'", "''") & "', '" & Replace(TarFlds(22), "'", "''") & "')"
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm1", CDbl(TarFlds(5)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm2", CDbl(TarFlds(6)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm3", CDbl(TarFlds(7)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm4", CDbl(TarFlds(8)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm5", CDbl(TarFlds(9)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm6", CDbl(TarFlds(10)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm7", CDbl(TarFlds(11)))
                        TarifOleDbCommand.Parameters.AddWithValue("@Prm8", CDbl(TarFlds(12)))
                        TarifOleDbCommand.ExecuteNonQuery()
                        ' The command object is reused for every line, so its parameters are
                        ' removed after each insert; otherwise the next insert would receive
                        ' extra, stale parameters.
                        TarifOleDbCommand.Parameters.RemoveAt("@Prm1") : TarifOleDbCommand.Parameters.RemoveAt("@Prm2")
                        TarifOleDbCommand.Parameters.RemoveAt("@Prm3") : TarifOleDbCommand.Parameters.RemoveAt("@Prm4")
                        TarifOleDbCommand.Parameters.RemoveAt("@Prm5") : TarifOleDbCommand.Parameters.RemoveAt("@Prm6")
                        TarifOleDbCommand.Parameters.RemoveAt("@Prm7") : TarifOleDbCommand.Parameters.RemoveAt("@Prm8")
                    End If
                    If SerSagPar = 5 Then
                        ' Applies the same decimal-separator normalization to the kontorbrfy value
                        ' before CDbl.
                        For i = 1 To Len(TarFlds(3))
                            If Not IsNumeric(Mid$(TarFlds(3), i, 1)) Then
                                Mid$(TarFlds(3), i, 1) = Chr(GloDecSpec) : Exit For
                            End If
                        Next
                        ' defgrup is 1 only when the tarifgrupno text is exactly "2"; "02" gives
                        ' 0.
                        TarifOleDbCommand.CommandText = "INSERT INTO tarifgrup(sersagno, tarifgrupno, targrupadi, kontorbrfy, defgrup) VALUES(" & CInt(TarFlds(0)) & ", " & CInt(TarFlds(1)) & ", '" & Replace(TarFlds(2), "'", "''") & "', " & "@KonBrFy, " & IIf(TarFlds(1) = "2", 1, 0) & ")"
                        TarifOleDbCommand.Parameters.AddWithValue("@KonBrFy", CDbl(TarFlds(3)))
                        TarifOleDbCommand.ExecuteNonQuery()
                        TarifOleDbCommand.Parameters.RemoveAt("@KonBrFy")
                    End If
            End Select
            Me.Text = " Asistan Ön Büro 2020              Fiyat Tarifeleri Güncelleniyor Lütfen Bekleyiniz ...  " & UPDDIR
            If UPDDIR = "/" Then UPDDIR = "\" Else UPDDIR = "/"
        End While
        ' The commit happens only after the whole file has been read and every insert has
        ' succeeded.
        TarifOleDbCommand.Transaction.Commit()
        FileClose(1) : TarOleDbConnection.Close() : TarOleDbConnection = Nothing : Me.Text = " Asistan Ön Büro 2020"
        Cursor.Current = Cursors.Default
        MsgBox("Fiyat Tarifeleri Güncelleme İşlemi Tamamlandı")
        Exit Sub
UpdtTarifError:
        ' Any parse, conversion or insert error lands here, including CInt on an empty field from
        ' a blank data line.
        FileClose(1) : TarOleDbConnection.Close() : Me.Text = " Asistan Ön Büro 2020" : Cursor.Current = Cursors.Default
        MsgBox("Error # " & Str(Err.Number) & " was generated by " & Err.Source & Chr(13) & Err.Description, MsgBoxStyle.OkOnly, "Error")
    End Sub
End Class
