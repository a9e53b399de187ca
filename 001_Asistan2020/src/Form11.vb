' Records and lists extra charges and payments, keyed by odano, in the A2020A.mdb Access database
' through Jet OLE DB. On load the form fills CmbOdaNo with a blank entry, "İşletme" and open odano
' values from kimlik, then fills HarListGrd. Clicking a grid row copies it into the editor and
' stores its carino in F11GCariNo. Saving then inserts a row when F11GCariNo is 0, or updates that
' row otherwise. Deleting only flags the row with deletesw. F11GEvntSw stops the grid from
' reloading while the code itself changes the combo.
Imports System.Data.OleDb

Public Class Form11

    ''' <summary>
    ''' carino of the grid row loaded into the editor. 0 means no row is loaded, so Save inserts. It
    ''' is set by HarListGrd_CellMouseUp and reset by F11FEkrTmz.
    ''' </summary>
    Private F11GCariNo As Integer
    ''' <summary>
    ''' When False, CmbOdaNo_SelectedIndexChanged skips the grid reload. It is False during load and
    ''' while a grid row is copied into the controls, and becomes True again at the end of load and
    ''' in F11FEkrTmz.
    ''' </summary>
    Private F11GEvntSw As Boolean

    Private Sub Form11_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' When RrActSw is 21, the CmbOdaNo entry equal to RrOdaNo is selected, or index 0 (blank)
        ' if no entry matches. RrActSw is then reset, so this runs only on the first activation
        ' after it is set. Each change of selection fires SelectedIndexChanged, which reloads the
        ' grid because F11GEvntSw is True by then.
        If RrActSw = 21 Then
            Application.DoEvents()
            CmbOdaNo.SelectedIndex = 0
            For L = 0 To CmbOdaNo.Items.Count - 1
                If CmbOdaNo.Items(L) = RrOdaNo Then
                    CmbOdaNo.SelectedIndex = L
                    Exit For
                End If
            Next
        End If
        RrActSw = 0
    End Sub

    Private Sub Form11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Enter (code 13) moves focus to the next tab-stop control, wrapping at the end.
        If (Asc(e.KeyChar) = 13) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub Ekstrahar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = 0
        Me.Left = 0
        ' With event handling off, filling the combo does not reload the grid. The single
        ' F11FGrRfrs call below loads it once.
        F11GEvntSw = False
        IslTarih.Value = DateValue(Now)
        OptIslTur1.Checked = True

        F11FOdaList()
        F11FGrRfrs()
        F11GEvntSw = True
    End Sub

    Private Sub F11FOdaList()

        ' Index 0 is a blank entry meaning every odano, and index 1 is "İşletme". F11FGrRfrs and
        ' CmbOdaNo_SelectedIndexChanged rely on these fixed positions. Values read from kimlik
        ' start at index 2.
        CmbOdaNo.Items.Add("")
        CmbOdaNo.Items.Add("İşletme")

        Using F11VBaglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<password>")
            ' Only kimlik rows with CheckOutSw = 0 and Rezervasyon = 0 are listed, each odano once
            ' and sorted. Blank values are skipped.
            Dim F11VKmt = New OleDbCommand("SELECT DISTINCT odano FROM kimlik WHERE CheckOutSw = 0 AND Rezervasyon = 0 ORDER BY odano ASC", F11VBaglanti)
            F11VBaglanti.Open()

            Dim F11VDR As OleDbDataReader
            F11VDR = F11VKmt.ExecuteReader
            Do While F11VDR.Read
                If Not Trim(F11VDR.Item("odano")) = "" Then
                    CmbOdaNo.Items.Add(Trim(F11VDR.Item("odano")))
                End If
            Loop
            F11VDR.Close()

        End Using

    End Sub

    Public Sub New()
        Me.InitializeComponent()
        Me.MdiParent = MDIForm1
    End Sub

    ''' <summary>
    ''' Writes one row inside a transaction. F11LGirSw 0 inserts, 1 updates the row F11GCariNo, and
    ''' any other value sets deletesw = 1 on that row. The argument is ByRef but is never changed.
    ''' </summary>
    Private Sub F11FGirIptal(ByRef F11LGirSw As Int16)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Using F11VBaglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<password>")

            F11VBaglanti.Open()
            Dim F11VTrn As OleDbTransaction = F11VBaglanti.BeginTransaction
            Dim F11VKomut As OleDbCommand = New OleDbCommand("", F11VBaglanti)
            F11VKomut.Transaction = F11VTrn

            Dim F11LAlc As String
            Dim F11LBrc As String
            Dim F11LTrh As Int16

            ' OptIslTur1 puts the amount in borc and OptIslTur2 puts it in alacak; the other side
            ' is "0". The "0" prefix turns an empty box into 0. The number is then rewritten with
            ' "." as decimal separator for the SQL literal: if GloDecSpec is the code of ",",
            ' "12,5" becomes "012,5", then 12.5, then "12.5". islemturu is 3 only for a borc entry
            ' on an odano other than "İşletme", and 4 otherwise.
            If OptIslTur1.Checked Then
                F11LBrc = Replace(CStr(CDbl("0" & Trim(TxtTutar.Text))), Chr(GloDecSpec), ".", 1, -1, CompareMethod.Text)
                F11LAlc = "0"
                If CmbOdaNo.Text = "İşletme" Then
                    F11LTrh = 4
                Else
                    F11LTrh = 3
                End If
            Else
                F11LBrc = "0"
                F11LAlc = Replace(CStr(CDbl("0" & Trim(TxtTutar.Text))), Chr(GloDecSpec), ".", 1, -1, CompareMethod.Text)
                F11LTrh = 4
            End If

            Try
                If F11LGirSw = 0 Then

                    ' ekstrakodu is 3 for OptIslTur1 and 2 otherwise. birimfiyat takes whichever
                    ' of borc and alacak is non-zero. Numbers and the date, as an OLE Automation
                    ' double, are concatenated into the text. aciklama and odano go in as
                    ' positional ? parameters, so the AddWithValue order must match the
                    ' placeholders.
                    F11VKomut.CommandText = Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO " & Chr(Q(W + 2)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 8)) & " (ekstrakodu, adet, birimfiyat, borc, alacak, dvzborc, dvzalacak, tarih, islemturu, parakodu, islyapan, evrakno, aciklama, odano, adsoyad, adisyonno, deletesw) VALUES (" & IIf(OptIslTur1.Checked, 3, 2) & ", 1, " & IIf(F11LBrc = "0", F11LAlc, F11LBrc) & ", " & F11LBrc & ", " & F11LAlc & ", 0, 0, " & IslTarih.Value.ToOADate & ", " & F11LTrh & ", 1, '', '', ?, ?, '', '', 0)"
                    F11VKomut.Parameters.AddWithValue("@aciklama", Trim(TxtAciklama.Text))
                    F11VKomut.Parameters.AddWithValue("@odano", CmbOdaNo.Text)
                    F11VKomut.ExecuteNonQuery()

                ElseIf F11LGirSw = 1 Then

                    ' Rewrites the same fields as the insert for carino = F11GCariNo, leaving
                    ' adet, parakodu and the other columns as they were.
                    F11VKomut.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " " & Chr(Q(W + 2)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 8)) & " SET ekstrakodu = " & IIf(OptIslTur1.Checked, 3, 2) & ", birimfiyat = " & IIf(F11LBrc = "0", F11LAlc, F11LBrc) & ", borc = " & F11LBrc & ", alacak = " & F11LAlc & ", tarih = " & IslTarih.Value.ToOADate & ", islemturu = " & F11LTrh & ", aciklama = ?, odano = ? WHERE carino = " & F11GCariNo
                    F11VKomut.Parameters.AddWithValue("@aciklama", Trim(TxtAciklama.Text))
                    F11VKomut.Parameters.AddWithValue("@odano", CmbOdaNo.Text)
                    F11VKomut.ExecuteNonQuery()

                Else

                    ' Rows are only flagged, never removed. F11FGrRfrs reads only deletesw = 0, so
                    ' the row drops out of the grid.
                    F11VKomut.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " " & Chr(Q(W + 2)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 8)) & " SET deletesw = 1 WHERE carino = " & F11GCariNo
                    F11VKomut.ExecuteNonQuery()

                End If
                F11VTrn.Commit()
            Catch ex As Exception
                F11VTrn.Rollback()
                GoTo Hata1
            End Try

        End Using

        Cursor.Current = System.Windows.Forms.Cursors.Default

        ' The success path returns here so it never reaches the Hata1 error message.
        Return

Hata1:
        Cursor.Current = System.Windows.Forms.Cursors.Default
        MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", MsgBoxStyle.OkOnly, "Error")

    End Sub

    Private Sub CmdKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdKaydet.Click

        ' The grid is reloaded and the editor cleared even after a failed write, because
        ' F11FGirIptal reports its own errors.
        If F11GCariNo = 0 Then
            F11FGirIptal(0)
        Else
            F11FGirIptal(1)
        End If
        F11FGrRfrs()
        F11FEkrTmz()
    End Sub

    ''' <summary>
    ''' With SelectedIndex 0 or -1, every row is shown, ordered by odano and then newest tarih. Any
    ''' other index filters on CmbOdaNo.Text, "İşletme" included. ekstrakodu &gt; 1 covers codes 2
    ''' and 3, which this form writes.
    ''' </summary>
    Private Sub F11FGrRfrs()

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        HarListGrd.Rows.Clear()
        Dim F11VislTur As String

        Using F11VBaglanti As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<password>")
            Dim F11VKmt = New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " carino, ekstrakodu, birimfiyat, borc, alacak, tarih, aciklama, odano FROM " & Chr(Q(W + 2)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 8)) & " WHERE ekstrakodu > 1 AND deletesw = 0 ORDER BY odano ASC, tarih DESC", F11VBaglanti)
            If CmbOdaNo.SelectedIndex > 0 Then
                F11VKmt.CommandText = Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " carino, ekstrakodu, birimfiyat, borc, alacak, tarih, aciklama, odano FROM " & Chr(Q(W + 2)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W + 8)) & " WHERE odano = ? AND ekstrakodu > 1 AND deletesw = 0 ORDER BY tarih DESC"
                F11VKmt.Parameters.AddWithValue("@odano", CmbOdaNo.Text)
            End If
            F11VBaglanti.Open()

            Dim F11VDR As OleDbDataReader
            F11VDR = F11VKmt.ExecuteReader
            ' For "İşletme" rows the label is Gelir when alacak > borc and Gider otherwise; for
            ' example, borc 50 and alacak 0 shows Gider. For other rows ekstrakodu 2 shows Ödeme
            ' and anything else shows Harcama.
            Do While F11VDR.Read
                If F11VDR.Item("odano") = "İşletme" Then
                    If F11VDR.Item("alacak") > F11VDR.Item("borc") Then
                        F11VislTur = "Gelir"
                    Else
                        F11VislTur = "Gider"
                    End If
                Else
                    If F11VDR.Item("ekstrakodu") = 2 Then
                        F11VislTur = "Ödeme"
                    Else
                        F11VislTur = "Harcama"
                    End If
                End If
                With HarListGrd.Rows
                    ' Column order is odano, tarih, label, birimfiyat, aciklama, carino.
                    ' HarListGrd_CellMouseUp reads them back by indexes 0 to 5.
                    .Add(F11VDR.Item("odano"), F11VDR.Item("tarih"), F11VislTur, F11VDR.Item("birimfiyat"), F11VDR.Item("aciklama"), F11VDR.Item("carino"))
                End With
            Loop
            F11VDR.Close()

        End Using

        HarListGrd.ClearSelection()
        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' A click on the header row (RowIndex -1) only clears the selection. A data row is copied into
    ''' the editor, and its carino makes the next Save an update. F11GEvntSw goes False first so
    ''' setting CmbOdaNo.Text does not reload the grid while it is being read, and it stays False
    ''' until F11FEkrTmz.
    ''' </summary>
    Private Sub HarListGrd_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles HarListGrd.CellMouseUp

        If Not HarListGrd.RowCount = 0 Then
            If e.RowIndex = -1 Then
                HarListGrd.ClearSelection()
            Else
                F11GEvntSw = False
                CmbOdaNo.Text = CType(HarListGrd.Item(0, e.RowIndex).Value, String)
                IslTarih.Value = CType(HarListGrd.Item(1, e.RowIndex).Value, Date)
                ' Harcama and Gider map back to OptIslTur1, the borc side, and Ödeme and Gelir to
                ' OptIslTur2, mirroring F11FGirIptal.
                If HarListGrd.Item(2, e.RowIndex).Value = "Harcama" Or HarListGrd.Item(2, e.RowIndex).Value = "Gider" Then
                    OptIslTur1.Checked = True
                Else
                    OptIslTur2.Checked = True
                End If
                TxtTutar.Text = Format(HarListGrd.Item(3, e.RowIndex).Value, "Standard")
                TxtAciklama.Text = CType(HarListGrd.Item(4, e.RowIndex).Value, String)
                F11GCariNo = CType(HarListGrd.Item(5, e.RowIndex).Value, Integer)
                CmdSil.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the editor to new-entry state while keeping the CmbOdaNo selection, and turns grid
    ''' refresh back on.
    ''' </summary>
    Private Sub F11FEkrTmz()
        IslTarih.Value = DateValue(Now)
        OptIslTur1.Checked = True
        TxtTutar.Text = ""
        TxtAciklama.Text = ""
        F11GCariNo = 0
        CmbOdaNo.Focus()
        HarListGrd.ClearSelection()
        CmdSil.Enabled = False
        F11GEvntSw = True
    End Sub

    Private Sub CmdSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSil.Click
        Dim ChkSil As Int16
        ' Only a Yes answer proceeds; code 2 makes F11FGirIptal set deletesw.
        ChkSil = MsgBox("Silme işlemini onaylıyormusunuz ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Ekstra Harcama / Kısmi Ödeme Silme Onay")
        If ChkSil = MsgBoxResult.Yes Then
            F11FGirIptal(2)
            F11FGrRfrs()
            F11FEkrTmz()
        End If
    End Sub

    Private Sub TxtTutar_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTutar.Enter
        ' On entry the amount is shown without grouping for editing. TxtTutar_Leave applies the
        ' "Standard" format again.
        TxtTutar.Text = Format(TxtTutar.Text, "General Number")
    End Sub

    Private Sub TxtTutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTutar.KeyPress
        ' Accepts only codes 8 and 9, the GloDecSpec character and digits. Keys.D0 to D9 are 48 to
        ' 57, the same as "0" to "9". A second decimal separator is rejected.
        If (Asc(e.KeyChar) < 8 Or Asc(e.KeyChar) > 9) And Not (Asc(e.KeyChar) = GloDecSpec) And (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
            e.Handled = True
        Else
            If Asc(e.KeyChar) = GloDecSpec And InStr(TxtTutar.Text, Chr(GloDecSpec)) > 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtTutar_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTutar.Leave
        TxtTutar.Text = Format(TxtTutar.Text, "Standard")
    End Sub

    Private Sub TxtTutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTutar.TextChanged
        ' Save is enabled only when an entry other than the blank one is selected and an amount is
        ' present. CmbOdaNo_SelectedIndexChanged applies the same rule.
        CmdKaydet.Enabled = CmbOdaNo.SelectedIndex > 0 And Not (Trim(TxtTutar.Text) = "")
    End Sub

    Private Sub CmbOdaNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbOdaNo.SelectedIndexChanged
        If F11GEvntSw Then F11FGrRfrs()
        ' Index 1 is "İşletme", whose options read Gider and Gelir. Every other entry reads
        ' Harcama and Ödeme, matching the labels F11FGrRfrs shows.
        If CmbOdaNo.SelectedIndex = 1 Then
            OptIslTur1.Text = "Gider"
            OptIslTur2.Text = "Gelir"
        Else
            OptIslTur1.Text = "Harcama"
            OptIslTur2.Text = "Ödeme"
        End If
        CmdKaydet.Enabled = CmbOdaNo.SelectedIndex > 0 And Not (Trim(TxtTutar.Text) = "")
    End Sub


    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClear.Click
        ' Reloads the grid before clearing, so the editor ends empty and grid refresh is turned
        ' back on.
        F11FGrRfrs()
        F11FEkrTmz()
    End Sub
End Class
