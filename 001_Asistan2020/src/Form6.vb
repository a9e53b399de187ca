' Keeps room notes in the notlar table of A2020A.mdb. The grid lists the notes newest first.
' Clicking a row, or activating the form with RrActSw set to 16, loads a note into the edit
' fields. The buttons then insert, update or delete it through one transactional routine, after
' which the grid is reloaded and the fields are reset. F6GNotNo is the shared state: zero means a
' new note, and any other value is the notno of the row being edited. The leading SQL keywords are
' built at run time from characters of Q at offsets from W, and this form sets W only in Load.
Option Strict Off
Option Explicit On

Friend Class Form6
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the note being edited. It is copied from grid column 6 and set back to 0 by
    ''' F6FEkrTmz.
    ''' </summary>
    Dim F6GNotNo As Integer

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Save inserts when no row is picked and otherwise updates the picked row. The refresh and
        ' reset below also run after a failed write, so the typed fields are cleared once the
        ' error message is dismissed.
        If F6GNotNo = 0 Then
            ' Kayıt İşlemi
            F6FGirIptal((0))
        Else
            ' Güncelleme İşlemi
            F6FGirIptal((1))
        End If
        F6FGrRfrs()
        F6FEkrTmz()

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        F6FEkrTmz()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        ' İptal İşlemi
        Me.Close()
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        ' Silme İşlemi
        F6FGirIptal((2))
        F6FGrRfrs()
        F6FEkrTmz()

    End Sub

    Private Sub Form6_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Bir Önceki Ekran Doldurulacak
        If RrActSw = 16 Then
            ' A value of 16 asks for the note of room RrOdaNo. The first grid row whose column 0
            ' matches is copied into the fields and delete is enabled. RrActSw itself serves as
            ' the loop index.
            GrdNotList.CurrentCell = Nothing
            Application.DoEvents()
            For RrActSw = 0 To GrdNotList.RowCount - 1
                If GrdNotList.Item(0, RrActSw).Value = RrOdaNo Then
                    n_OdaNo.Text = GrdNotList.Item(0, RrActSw).Value
					n_Kime.Text = GrdNotList.Item(1, RrActSw).Value
					n_kimden.Text = GrdNotList.Item(2, RrActSw).Value
					n_Tarih.Text = GrdNotList.Item(3, RrActSw).Value
					If GrdNotList.Item(4, RrActSw).Value <> "" Then
						n_Saat.Text = GrdNotList.Item(4, RrActSw).Value
					Else
						n_Saat.Text = "  :  "
					End If
					n_notlar.Text = GrdNotList.Item(5, RrActSw).Value
					F6GNotNo = GrdNotList.Item(6, RrActSw).Value
					Command4.Enabled = True
					Exit For
				End If
			Next 
		ElseIf RrActSw = 17 Then
			' Kayıt Sonrası İşlem (an ElseIf: the loop above can leave its index at 17)
			Application.DoEvents()
			' A value of 17 clears the fields and prefills the room number for a new note. RrActSw
			' is then zeroed, so each request acts on one activation only.
			F6FEkrTmz()
			Application.DoEvents()
			n_OdaNo.Text = RrOdaNo
		End If
		' Reset İşaretçi
		RrActSw = 0
	End Sub

	Private Sub Form6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' An apostrophe (code 39) is replaced with character 0 and marked handled, which drops
		' that keystroke.
		If KeyAscii = 39 Then KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub Form6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Ana Menü İçin Güvenlik Kodu
		W = Second(TimeOfDay)
		System.Array.Clear(Q, 0, Q.Length)
		TstKey(W, "")
		' Pencereyi Sola Yapıştır
		Me.Left = 79
		Me.Top = 26
		' Maskeleri Belirle
		n_Tarih.Mask = s_DateMask
		' Deişkenleri Doldur
		F6GNotNo = 0
		n_Tarih.Text = DateValue(Now)
		' Hour and minute are zero-padded by prefixing "0" and keeping the last two characters, so
		' 9 and 5 become "09:05".
		n_Saat.Text = Strings.Right("0" & Hour(Now), 2) & ":" & Strings.Right("0" & Minute(Now), 2)
		' Bildirimleri Sorgula
		If "bjkoqhgm" = _
		Chr(Q(W + 1)) & _
		Chr(Q(W + 9)) & _
		Chr(Q(W + 10)) & _
		Chr(Q(W + 14)) & _
		Chr(Q(W + 16)) & _
		Chr(Q(W + 7)) & _
		Chr(Q(W + 6)) & _
		Chr(Q(W + 12)) Then
			F6FGrRfrs()
		End If
	End Sub

	Private Sub n_notlar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles n_notlar.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter (code 13) is dropped in the notes box.
		If KeyAscii = 13 Then KeyAscii = 0
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

    ''' <summary>
    ''' Reloads the grid from notlar, ordered by date and then time, descending. The column order
    ''' added here (room, to, from, date, time, note, notno) is the order that CellMouseUp and
    ''' Activated read by index 0 to 6.
    ''' </summary>
    Private Sub F6FGrRfrs()
        ' Temizlik
        GrdNotList.Rows.Clear()
        Using F6CnPr As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            ' Seçim sorgumuzu yapacağız.
            Dim F6CmSe As OleDb.OleDbCommand = New OleDb.OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " * FROM notlar ORDER BY tarih DESC, saat DESC", F6CnPr)
            ' Bağlantımızı açıyoruz
            F6CnPr.Open()
            ' Data okuyucumuzu dolduruyoruz
            Dim F6DaRe As OleDb.OleDbDataReader = F6CmSe.ExecuteReader()
            ' while döngüsüyle kayıtlarımızı adım adım okuyoruz(gridviewimize aktarıyoruz)

            Do While F6DaRe.Read()
                ' tarih is split by position: characters 1–4 are the year, 6–7 the month and 9–10
                ' the day. It is shown as a local date, or as s_DateLitr when empty (If, unlike
                ' IIf, then leaves the date unbuilt).
                GrdNotList.Rows.Add(F6DaRe("odano"), F6DaRe("kime"), F6DaRe("kimden"), If(F6DaRe("tarih") = "", s_DateLitr, CStr(DateSerial(Strings.Left(F6DaRe("tarih"), 4), Mid(F6DaRe("tarih"), 6, 2), Strings.Right(F6DaRe("tarih"), 2)))), F6DaRe("saat"), F6DaRe("birakilannot"), F6DaRe("notno"))
            Loop

            F6DaRe.Close()

        End Using
        'Seçimi kaldır
        GrdNotList.ClearSelection()

    End Sub

    ''' <summary>
    ''' Runs one write inside a transaction. A value of 0 inserts, 1 updates row F6GNotNo, and any
    ''' other value deletes that row. On any exception, including a date CDate cannot read, the
    ''' write is rolled back, the connection is disposed on leaving Using, and the error message is
    ''' shown. Callers get no result either way.
    ''' </summary>
    Private Sub F6FGirIptal(ByRef F6LTranSw As Short)
        Me.Cursor = Cursors.WaitCursor

        ' Transaction İşlem Öncesi
        ' --------------------------------------------------------------------------------------
        Using F6DbPul As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            F6DbPul.Open()
            Dim F6MbTrn As OleDb.OleDbTransaction = F6DbPul.BeginTransaction
            Dim F6MbCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("", F6DbPul)
            F6MbCmd.Transaction = F6MbTrn
            Try
                ' Ekleme Sorgusu
                If F6LTranSw = 0 Then
                    F6MbCmd.CommandText = Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO " & Chr(Q(W + 13)) & Chr(Q(W + 14)) & Chr(Q(W + 19)) & Chr(Q(W + 11)) & Chr(Q(W)) & Chr(Q(W + 17)) & " (odano, tarih, saat, kimden, kime, birakilannot) VALUES (?, ?, ?, ?, ?, ?)"
                    ' OleDb binds ? markers by position and ignores the @ names, so the values
                    ' must be added in the column order listed in the statement. The date is
                    ' stored as yyyy-MM-dd, which F6FGrRfrs splits by character position.
                    F6MbCmd.Parameters.AddWithValue("@odano", Trim(n_OdaNo.Text))
                    F6MbCmd.Parameters.AddWithValue("@tarih", Format(CDate(n_Tarih.Text), "yyyy-MM-dd"))
                    F6MbCmd.Parameters.AddWithValue("@saat", n_Saat.Text)
                    F6MbCmd.Parameters.AddWithValue("@kimden", Trim(n_kimden.Text))
                    F6MbCmd.Parameters.AddWithValue("@kime", Trim(n_Kime.Text))
                    F6MbCmd.Parameters.AddWithValue("@birakilannot", Trim(n_notlar.Text))
                    F6MbCmd.ExecuteNonQuery()
                    ' Update Sorgusu
                ElseIf F6LTranSw = 1 Then
                    F6MbCmd.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & _
                    Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " " & Chr(Q(W + 13)) & Chr(Q(W + 14)) & Chr(Q(W + 19)) & Chr(Q(W + 11)) & Chr(Q(W)) & Chr(Q(W + 17)) & " SET odano = ?, tarih = ?, saat = ?, kimden = ?, kime = ?, birakilannot = ? WHERE notno = " & F6GNotNo
                    ' These follow the same positional order as the insert. The row key is put
                    ' into the text from F6GNotNo rather than passed as a parameter.
                    F6MbCmd.Parameters.AddWithValue("@odano", Trim(n_OdaNo.Text))
                    F6MbCmd.Parameters.AddWithValue("@tarih", Format(CDate(n_Tarih.Text), "yyyy-MM-dd"))
                    F6MbCmd.Parameters.AddWithValue("@saat", n_Saat.Text)
                    F6MbCmd.Parameters.AddWithValue("@kimden", Trim(n_kimden.Text))
                    F6MbCmd.Parameters.AddWithValue("@kime", Trim(n_Kime.Text))
                    F6MbCmd.Parameters.AddWithValue("@birakilannot", Trim(n_notlar.Text))
                    F6MbCmd.ExecuteNonQuery()
                Else
                    ' Silme Sorgusu
                    F6MbCmd.CommandText = Chr(Q(W + 3)) & Chr(Q(W + 4)) & _
                    Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " FROM " & Chr(Q(W + 13)) & Chr(Q(W + 14)) & Chr(Q(W + 19)) & Chr(Q(W + 11)) & Chr(Q(W)) & Chr(Q(W + 17)) & " WHERE notno = " & F6GNotNo
                    F6MbCmd.ExecuteNonQuery()
                End If
                F6MbTrn.Commit()
            Catch ex As Exception
                F6MbTrn.Rollback()
                GoTo RmError
            End Try
        End Using
        Me.Cursor = Cursors.Default
        Exit Sub
RmError:
        Me.Cursor = Cursors.Default
        MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", MsgBoxStyle.OkOnly, "Error")

    End Sub

    ''' <summary>
    ''' Returns the form to new-note mode. With F6GNotNo at 0 the next save inserts, and delete
    ''' stays disabled until a row is picked again.
    ''' </summary>
    Private Sub F6FEkrTmz()
        ' ------- Ekranı Temizleme ------------------------
        F6GNotNo = 0
        n_OdaNo.Text = ""
        n_Tarih.Text = DateValue(Now)
        n_Saat.Text = Strings.Right("0" & Hour(Now), 2) & ":" & Strings.Right("0" & Minute(Now), 2)
        n_kimden.Text = ""
        n_Kime.Text = ""
        n_notlar.Text = ""
        GrdNotList.ClearSelection()
        Command4.Enabled = False
    End Sub

    Private Sub GrdNotList_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdNotList.CellMouseUp
        ' Clicks on the header give row index -1 and only clear the selection.
        If e.RowIndex > -1 Then
            n_OdaNo.Text = GrdNotList.Item(0, e.RowIndex).Value
            n_Kime.Text = GrdNotList.Item(1, e.RowIndex).Value
            n_kimden.Text = GrdNotList.Item(2, e.RowIndex).Value
            n_Tarih.Text = GrdNotList.Item(3, e.RowIndex).Value
            If GrdNotList.Item(4, e.RowIndex).Value <> "" Then
                n_Saat.Text = GrdNotList.Item(4, e.RowIndex).Value
            Else
                n_Saat.Text = "  :  "
            End If
            n_notlar.Text = GrdNotList.Item(5, e.RowIndex).Value
            F6GNotNo = GrdNotList.Item(6, e.RowIndex).Value
            Command4.Enabled = True
        Else
            GrdNotList.ClearSelection()
        End If
    End Sub

    Private Sub n_notlar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_notlar.TextChanged
        ' Save is enabled only when the characters from Q at offsets from W equal the literal and
        ' the note has non-blank text. Because & binds tighter than = and = tighter than And, the
        ' right side is both tests joined by And.
        Command1.Enabled = "mkigeuct" = Chr(Q(W + 12)) & Chr(Q(W + 10)) & Chr(Q(W + 8)) & Chr(Q(W + 6)) & Chr(Q(W + 4)) & Chr(Q(W + 20)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) And Trim(n_notlar.Text) <> ""
    End Sub
End Class
