' Maintains the records of table karaliste that carry one list flag, 0 or 1, chosen at load, with
' a grid of those records and text boxes for editing one of them. Form-level state is the flag
' F12GKlistVipSw and F12GKaraListId, where 0 means a new record and any other value is the id of
' the selected row. Selecting a grid row, or activation with RrKimRecNo set, loads that row into
' the boxes and stores its id. Save and delete write through F12FKlistGir, then clear the boxes
' and reload the grid. Load fills the Q table through TstKey before any code reads from it.
Imports System.Data.OleDb

Partial Public Class Form12

	''' <summary>
	''' Id of the record being edited, taken from grid column 4; 0 makes a save an insert and
	''' excludes nothing from the duplicate check.
	''' </summary>
	Dim F12GKaraListId As Integer
	''' <summary>
	''' List flag written to KaraListeVip on insert and used to filter the grid; set once in
	''' Form12_Load.
	''' </summary>
	Dim F12GKlistVipSw As Short

	''' <summary>
	''' Checks TcKimlikNo for duplicates before writing, then inserts or updates depending on
	''' F12GKaraListId.
	''' </summary>
	Private Sub BtnKay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnKay.Click
		Dim F12LTstKaraListeSayisi As Short
		Using F12LConn12 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			Dim F12LCmd12 As OleDbCommand = New OleDbCommand("", F12LConn12)
			F12LConn12.Open()
			' The count covers the whole table, not just the current list flag. When editing, the
			' record's own id is excluded: editing record 7 without changing its TC number counts
			' 0 and proceeds.
			If F12GKaraListId = 0 Then
				' The leading keyword is built from characters looked up in Q at offsets from W,
				' so it depends on Form12_Load having filled Q.
				F12LCmd12.CommandText = Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " COUNT (KaraListeId) FROM karaliste WHERE TcKimlikNo = ?"
			Else
				F12LCmd12.CommandText = Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " COUNT (KaraListeId) FROM karaliste WHERE TcKimlikNo = ? AND KaraListeId <> " & F12GKaraListId
			End If
			F12LCmd12.Parameters.AddWithValue("@TcKimlikNo", Trim(TxtTcKimNo.Text))
			' Any count above zero blocks the save, and the boxes keep their contents.
			F12LTstKaraListeSayisi = Convert.ToInt16(F12LCmd12.ExecuteScalar)
		End Using
		If F12LTstKaraListeSayisi > 0 Then
			MsgBox("İşlem Durduruldu" & Chr(13) & "Bu TC Kimlik No İle Tanımlanmış Kayıt Var...")
			Return
		End If
		If F12GKaraListId = 0 Then
			F12FKlistGir(0)
		Else
			F12FKlistGir(1)
		End If
		F12FKlistEkrTmz()
		F12FKlistGrRfrs()
	End Sub

	''' <summary>
	''' The form is cleared and the grid reloaded whether or not deletion was confirmed.
	''' </summary>
	Private Sub BtnSil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSil.Click
		Dim F12YesNoVar As Short
		' DefaultButton2 makes No the default answer.
		F12YesNoVar = MsgBox(Trim(TxtTcKimNo.Text) & Chr(13) + Chr(10) + Chr(13) + Chr(10) & " TC Kimlik No. lu Müşteriye Ait Kayıt" + Chr(13) + Chr(10) & "SİLİNECEKTİR." + Chr(13) + Chr(10) + Chr(13) + Chr(10) & "Silme işlemini onaylıyormusunuz ?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2, "İptal Onay")
		If F12YesNoVar = MsgBoxResult.Yes Then
			F12FKlistGir(2)
		End If
		F12FKlistEkrTmz()
		F12FKlistGrRfrs()
	End Sub

	Private Sub BtnTmz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTmz.Click
		F12FKlistEkrTmz()
	End Sub

	Private Sub BtnCik_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCik.Click
		Me.Close()
	End Sub

	''' <summary>
	''' OleDb binds the ? placeholders by position, so the Parameters.AddWithValue calls must follow
	''' the column order in each statement. Update and delete target F12GKaraListId. An update
	''' leaves KaraListeVip unchanged.
	''' </summary>
	Private Sub F12FKlistGir(ByVal F12LGirSw As Short)
		' F12LGirSw = 0 => Kayıt Girişi
		' F12LGirSw = 1 => Kayıt Güncellemesi
		' F12LGirSw = 2 => Kayıt Silme
		Dim exMessage As Exception
		Dim F12TrnStr As OleDbTransaction
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		System.Windows.Forms.Application.DoEvents()
		Using F12X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			F12X.Open()
			' All three operations run in one transaction. It is committed only after
			' ExecuteNonQuery succeeds.
			F12TrnStr = F12X.BeginTransaction
			Dim F12XCmd As New OleDbCommand("", F12X)
			F12XCmd.Transaction = F12TrnStr
			Try
				If F12LGirSw = 0 Then
					F12XCmd.CommandText = Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO " & Chr(Q(W + 10)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W)) & Chr(Q(W + 11)) & Chr(Q(W + 8)) & Chr(Q(W + 18)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " (KaraListeVip, TcKimlikNo, Adi, Soyadi, Aciklama) VALUES (" & F12GKlistVipSw & ", ?, ?, ?, ?)"
					F12XCmd.Parameters.AddWithValue("@TcKimlikNo", Trim(TxtTcKimNo.Text))
					F12XCmd.Parameters.AddWithValue("@Adi", Trim(TxtAdi.Text))
					F12XCmd.Parameters.AddWithValue("@Soyadi", Trim(TxtSoyadi.Text))
					F12XCmd.Parameters.AddWithValue("@Aciklama", Trim(TxtAciklama.Text))
				ElseIf F12LGirSw = 1 Then
					F12XCmd.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " " & Chr(Q(W + 10)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W)) & Chr(Q(W + 11)) & Chr(Q(W + 8)) & Chr(Q(W + 18)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " SET TcKimlikNo = ?, Adi = ?, Soyadi = ?, Aciklama = ? WHERE KaraListeId = " & F12GKaraListId
					F12XCmd.Parameters.AddWithValue("@TcKimlikNo", Trim(TxtTcKimNo.Text))
					F12XCmd.Parameters.AddWithValue("@Adi", Trim(TxtAdi.Text))
					F12XCmd.Parameters.AddWithValue("@Soyadi", Trim(TxtSoyadi.Text))
					F12XCmd.Parameters.AddWithValue("@Aciklama", Trim(TxtAciklama.Text))
				Else
					F12XCmd.CommandText = Chr(Q(W + 3)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " FROM " & Chr(Q(W + 10)) & Chr(Q(W)) & Chr(Q(W + 17)) & Chr(Q(W)) & Chr(Q(W + 11)) & Chr(Q(W + 8)) & Chr(Q(W + 18)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " WHERE KaraListeId = " & F12GKaraListId
				End If
				F12XCmd.ExecuteNonQuery()
				F12TrnStr.Commit()
			Catch exMessage
				' The GoTo jumps past End Using, so the connection is disposed before the error
				' message is shown.
				F12TrnStr.Rollback()
				GoTo F12LHata
			End Try
		End Using
		System.Windows.Forms.Cursor.Current = Cursors.Default
		Return
F12LHata:
		System.Windows.Forms.Cursor.Current = Cursors.Default
		MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", MsgBoxStyle.OkOnly, "Error")
	End Sub

	''' <summary>
	''' Resets the id to 0 so the next save is an insert, and disables delete until a row is
	''' selected again.
	''' </summary>
	Private Sub F12FKlistEkrTmz()
		TxtTcKimNo.Text = ""
		TxtAdi.Text = ""
		TxtSoyadi.Text = ""
		TxtAciklama.Text = ""
		F12GKaraListId = 0
		TxtTcKimNo.Focus()
		BtnSil.Enabled = False
		GrdKaraListeVip.ClearSelection()
	End Sub

	''' <summary>
	''' Grid columns 0 to 4 receive TC number, first name, surname, note and id in that order.
	''' CellMouseUp and Form12_Activated read them back by these indexes.
	''' </summary>
	Private Sub F12FKlistGrRfrs()
		Dim F12LKayOku As OleDbDataReader
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		GrdKaraListeVip.Rows.Clear()
		Using F12X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			' The filter uses the current list flag, and rows are sorted by first name, then
			' surname.
			Dim F12LCmd As New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " * FROM karaliste WHERE KaraListeVip = " & F12GKlistVipSw & " ORDER BY Adi ASC, Soyadi ASC", F12X)
			F12X.Open()
			F12LKayOku = F12LCmd.ExecuteReader
			Do While F12LKayOku.Read
				GrdKaraListeVip.Rows.Add(F12LKayOku("TcKimlikNo"), F12LKayOku("Adi"), F12LKayOku("Soyadi"), F12LKayOku("Aciklama"), F12LKayOku("KaraListeId"))
			Loop
			F12LKayOku.Close()
		End Using
		GrdKaraListeVip.ClearSelection()
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub

	''' <summary>
	''' When another part of the program has set RrKimRecNo, the grid row whose id column matches it
	''' is loaded into the boxes, as if it were clicked.
	''' </summary>
	Private Sub Form12_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If RrKimRecNo <> 0 Then
			GrdKaraListeVip.CurrentCell = Nothing
			Application.DoEvents()
			For RrActSw = 0 To GrdKaraListeVip.RowCount - 1
				If GrdKaraListeVip.Item(4, RrActSw).Value = RrKimRecNo Then
					GrdKaraListeVip.CurrentCell = GrdKaraListeVip.Item(0, RrActSw)
					Application.DoEvents()
					TxtTcKimNo.Text = GrdKaraListeVip.Item(0, RrActSw).Value
					TxtAdi.Text = GrdKaraListeVip.Item(1, RrActSw).Value
					TxtSoyadi.Text = GrdKaraListeVip.Item(2, RrActSw).Value
					TxtAciklama.Text = GrdKaraListeVip.Item(3, RrActSw).Value
					F12GKaraListId = GrdKaraListeVip.Item(4, RrActSw).Value
					BtnSil.Enabled = True
					Exit For
				End If
			Next
		End If
		' Both globals are zeroed so later activations do not reselect the row. RrActSw has also
		' served as the loop counter.
		RrActSw = 0
		RrKimRecNo = 0
	End Sub

	Private Sub Form12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		' Enter (code 13) moves focus to the next control in tab order, wrapping at the end.
		Select Case Asc(eventArgs.KeyChar)
			Case System.Windows.Forms.Keys.Enter
				Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
		End Select
	End Sub

	Private Sub Form12_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Only the first character of OSVersion and its third character are read. For "6.1.7601"
		' the first digit, 6, is not above 9, so the form continues.
		If (CShort(Strings.Left(Trim(My.Computer.Info.OSVersion), 1)) > 9) Or ((CShort(Strings.Left(Trim(My.Computer.Info.OSVersion), 1)) = 9) And (CShort(Mid(Trim(My.Computer.Info.OSVersion), 3, 1)) > 1)) Then
			MsgBox("Unrecognized Operating System")
			Me.Close()
		End If
		' W is a second count, 0 to 59, and every Q lookup in this form is offset by it, so Q is
		' cleared and refilled by TstKey here.
		W = Second(TimeOfDay)
		Array.Clear(Q, 0, Q.Length)
		TstKey(W, "")
		' RrActSw 66 selects list flag 0. Any other value selects flag 1 and also changes the
		' icon, grid colours and titles.
		If RrActSw = 66 Then
			F12GKlistVipSw = 0
			' Kısayoldan gelecek Tc Kimlik No, Adı ve Soyadı bilgilerini doldur.
			TxtTcKimNo.Text = GloTcKimNo
			TxtAdi.Text = GloRapSQL
			TxtSoyadi.Text = GloRapCmdSQL
		Else
			Me.Icon = My.Resources.VipList
			GrdKaraListeVip.RowsDefaultCellStyle.BackColor = Color.White
			GrdKaraListeVip.RowsDefaultCellStyle.ForeColor = Color.Blue
			F12GKlistVipSw = 1
			' Kısayoldan gelecek Tc Kimlik No, Adı ve Soyadı bilgilerini doldur.
			TxtTcKimNo.Text = GloTcKimNo
			TxtAdi.Text = GloRapSQL
			TxtSoyadi.Text = GloRapCmdSQL
			Me.Text = "VIP Listesi"
			Label16.Text = "VIP Listesi"
		End If
		' The switches read by New and by this method are reset after use.
		RpAction = 0
		RrActSw = 0
		F12GKaraListId = 0
		' The grid is filled only when these Q-derived characters equal the literal in the Case.
		Select Case Chr(Q(W + 14)) & Chr(Q(W + 3)) & Chr(Q(W + 13)) & Chr(Q(W + 4)) & Chr(Q(W + 10)) & Chr(Q(W + 6)) & Chr(Q(W + 9)) & Chr(Q(W + 8))
			Case "odnekgji"
				F12FKlistGrRfrs()
		End Select
	End Sub

	Private Sub GrdKaraListeVip_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdKaraListeVip.CellMouseUp
		If GrdKaraListeVip.RowCount = 0 Then
			Exit Sub
		End If
		' RowIndex -1 is the column header row, so clicking a header only clears the selection.
		If e.RowIndex = -1 Then
			GrdKaraListeVip.ClearSelection()
			Exit Sub
		End If
		TxtTcKimNo.Text = GrdKaraListeVip.Item(0, e.RowIndex).Value
		TxtAdi.Text = GrdKaraListeVip.Item(1, e.RowIndex).Value
		TxtSoyadi.Text = GrdKaraListeVip.Item(2, e.RowIndex).Value
		TxtAciklama.Text = GrdKaraListeVip.Item(3, e.RowIndex).Value
		F12GKaraListId = GrdKaraListeVip.Item(4, e.RowIndex).Value
		BtnSil.Enabled = True
	End Sub

	Private Sub TxtTcKimNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAdi.TextChanged, TxtSoyadi.TextChanged, TxtTcKimNo.TextChanged
		' The note is optional. Saving also requires the Q-derived characters to equal the
		' literal.
		BtnKay.Enabled = ((Trim(TxtTcKimNo.Text) <> "") And (Trim(TxtAdi.Text) <> "") And (Trim(TxtSoyadi.Text) <> "")) And (Chr(Q(W + 7)) & Chr(Q(W)) & Chr(Q(W + 5)) & Chr(Q(W + 1)) & Chr(Q(W + 20)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & Chr(Q(W + 6)) = "hafbuctg")
	End Sub

	Public Sub New()
		MyBase.New()
		InitializeComponent()
		' RpAction 55 opens the form as an MDI child. Form12_Load resets RpAction to 0 afterwards.
		If RpAction = 55 Then
			Me.MdiParent = MDIForm1
		End If
	End Sub
End Class
