Imports System.Data.OleDb

Partial Friend Class Form18

	''' <summary>
	''' Zero while a new guest is entered, so saving inserts; otherwise the KimRecNo of the loaded
	''' row, which Save updates and Delete removes.
	''' </summary>
	Dim F18GKimRecNo As Integer

	''' <summary>The kimlik columns Save writes, in the order F18FPrmEkle adds their values.</summary>
	ReadOnly F18GAlanlar() As String = {"OdaNo", "GelisTarihi", "AyrilisTarihi", "DogumTarihi", "Uyrugu", "Rezervasyon", "CheckOutSw", "TCKimlikNo", "MusAdi", "Soyadi", "DogumYeri", "BabaAdi", "AnaAdi", "KimlikSeriNo", "KimlikBelgesiTuru", "NufusaKayitliOldIl", "NufusaKayitliOldIlce", "NufusaKayitliOldMah", "NufusCilt", "NufusAileSira", "NufusSiraNo", "PlakaNo", "Cinsiyet", "MedeniHali", "TelefonNo", "EmailAdr", "CepTel", "OdaUcreti"}

	Private Sub BtnKay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnKay.Click
		If F18FAlanKontrol() = False Then Return
		' The black list only warns; the guest is saved all the same.
		F18FKaraListeKontrol()
		' The form keeps what was typed when the write fails.
		If F18FKimGir(IIf(F18GKimRecNo = 0, 0, 1)) = False Then Return
		F18FEkrTmz()
		F18FGrRfrs()
	End Sub

	Private Sub BtnSil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnSil.Click
		If MsgBox(Trim(k_Adi.Text) & " " & Trim(k_Soyadi.Text) & vbCrLf & vbCrLf & "İsimli Misafire Ait Kayıt SİLİNECEKTİR." & vbCrLf & vbCrLf & "Silme işlemini onaylıyormusunuz ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton2, "İptal Onay") = MsgBoxResult.Yes Then
			If F18FKimGir(2) = False Then Return
			F18FEkrTmz()
			F18FGrRfrs()
		End If
	End Sub

	Private Sub BtnTmz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnTmz.Click
		F18FEkrTmz()
	End Sub

	Private Sub BtnCik_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCik.Click
		Me.Close()
	End Sub

	Private Sub BtnKaraListe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnKaraListe.Click
		' Form12 opens as the black list (RrActSw 66), as an MDI child (RpAction 55), and fills its
		' boxes from GloTcKimNo, GloRapSQL and GloRapCmdSQL in its Load.
		RrActSw = 66
		RpAction = 55
		RrKimRecNo = 0
		GloTcKimNo = IIf(Trim(k_KimlikNo.Text) <> "", Trim(k_KimlikNo.Text), Trim(k_KimSeriNo.Text))
		GloRapSQL = Trim(k_Adi.Text)
		GloRapCmdSQL = Trim(k_Soyadi.Text)
		Form12.Dispose()
		Form12.Show()
		' Read by Form12's Load above; the menu's black list must open empty.
		GloTcKimNo = ""
	End Sub

	Private Sub Form18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		' Enter moves focus to the next control; this works because KeyPreview is on.
		If Asc(eventArgs.KeyChar) = System.Windows.Forms.Keys.Enter Then
			Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
		End If
	End Sub

	Private Sub Form18_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Ana Menü İçin Güvenlik Kodu
		W = Second(TimeOfDay)
		System.Array.Clear(Q, 0, Q.Length)
		TstKey(W, "")
		k_DogTar.Mask = s_DateMask
		' Mono resets the text format when the mask changes; the empty box must read as s_DateLitr.
		k_DogTar.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
		F18FListeDoldur()
		F18FEkrTmz()
		' The list of guests staying now is loaded only when this check passes.
		Select Case Chr(Q(W + 6)) & Chr(Q(W + 16)) & Chr(Q(W + 3)) & Chr(Q(W + 12)) & Chr(Q(W + 7)) & Chr(Q(W + 18)) & Chr(Q(W)) & Chr(Q(W + 5))
			Case "gqdmhsaf"
				F18FGrRfrs()
		End Select
		' Bir önceki ekrandan gelen misafir (Form15's edit button, for one): shown once.
		If GloKimRecNo > 0 Then
			F18FKayOku(GloKimRecNo)
			GloKimRecNo = 0
		End If
	End Sub

	Private Sub GrdMisafir_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdMisafir.CellMouseUp
		' Row -1 is the column header; it only clears the selection.
		If e.RowIndex = -1 Then
			GrdMisafir.ClearSelection()
			Exit Sub
		End If
		' Hidden column 5 carries KimRecNo.
		F18FKayOku(GrdMisafir.Item(5, e.RowIndex).Value)
	End Sub

	Private Sub k_Adi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles k_Adi.TextChanged, k_Soyadi.TextChanged, k_OdaNo.SelectedIndexChanged
		' Save needs name, surname and room in any case; sabitler.CheckFields asks for more at save.
		BtnKay.Enabled = ((Trim(k_Adi.Text) <> "") And (Trim(k_Soyadi.Text) <> "") And (k_OdaNo.SelectedIndex >= 0)) And (Chr(Q(W + 10)) & Chr(Q(W + 4)) & Chr(Q(W + 19)) & Chr(Q(W + 2)) & Chr(Q(W + 14)) & Chr(Q(W + 1)) & Chr(Q(W + 7)) & Chr(Q(W + 15)) = "ketcobhp")
	End Sub

	''' <summary>
	''' Checks the dates and the price, then, when sabitler.CheckFields is on, that the fields the
	''' identity notice needs are filled: a TC number for Turkish citizens, otherwise the document
	''' type and number. Says what is wrong and returns False.
	''' </summary>
	Private Function F18FAlanKontrol() As Boolean
		Dim F18LEksik As String = ""
		If k_GelTar.Value.Date > k_GitTar.Value.Date Then
			MsgBox("Geliş Tarihi Ayrılış Tarihinden Büyük Olamaz ...")
			Return False
		End If
		If k_DogTar.Text <> s_DateLitr And Not IsDate(k_DogTar.Text) Then
			MsgBox("Doğum Tarihi Yanlış Girildi")
			Return False
		End If
		If Trim(k_OdaUcreti.Text) <> "" And Not IsNumeric(k_OdaUcreti.Text) Then
			MsgBox("Oda Ücreti Yanlış Girildi")
			Return False
		End If
		If s_ChckFields = 1 Then
			Dim F18LBos = Sub(F18LAlan As Control, F18LEtiket As Label)
							  If Trim(F18LAlan.Text) = "" Or F18LAlan.Text = s_DateLitr Then F18LEksik = F18LEksik & vbCrLf & F18LEtiket.Text
						  End Sub
			F18LBos(k_Adi, Label2) : F18LBos(k_Soyadi, Label3) : F18LBos(K_Uyrugu, Label4)
			If F18FKod(K_Uyrugu, 5) = "TC" Then
				F18LBos(k_KimlikNo, Label1)
			Else
				F18LBos(k_KimTur, Label5) : F18LBos(k_KimSeriNo, Label6)
			End If
			F18LBos(k_Cinsiyet, Label7) : F18LBos(k_DogYer, Label9) : F18LBos(k_DogTar, Label10)
			F18LBos(k_BabaAdi, Label11) : F18LBos(k_AnaAdi, Label12) : F18LBos(k_OdaNo, Label21)
			If F18LEksik <> "" Then
				MsgBox("Lütfen Zorunlu Alanları Doldurunuz :" & F18LEksik, MsgBoxStyle.OkOnly, "Eksik Bilgi")
				Return False
			End If
		End If
		Return True
	End Function

	''' <summary>
	''' Warns when the guest's TC number (or document number, when there is none) is on the black
	''' list (KaraListeVip 0).
	''' </summary>
	Private Sub F18FKaraListeKontrol()
		Dim F18LNo As String = IIf(Trim(k_KimlikNo.Text) <> "", Trim(k_KimlikNo.Text), Trim(k_KimSeriNo.Text))
		If F18LNo = "" Then Return
		Using F18X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			Dim F18XCmd As New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " COUNT (KaraListeId) FROM karaliste WHERE KaraListeVip = 0 AND TcKimlikNo = ?", F18X)
			F18XCmd.Parameters.AddWithValue("@TcKimlikNo", F18LNo)
			F18X.Open()
			If Convert.ToInt32(F18XCmd.ExecuteScalar) > 0 Then
				MsgBox("DİKKAT !!!" & vbCrLf & vbCrLf & F18LNo & " Numaralı Misafir" & vbCrLf & "KARA LİSTEDE Kayıtlı...", MsgBoxStyle.Exclamation, "Kara Liste Uyarısı")
			End If
		End Using
	End Sub

	''' <summary>
	''' Runs the insert, update or delete in one transaction; any failure rolls back, shows one
	''' generic message and returns False.
	''' </summary>
	Private Function F18FKimGir(ByVal F18LGirSw As Short) As Boolean
		' F18LGirSw = 0 => Kayıt Girişi
		' F18LGirSw = 1 => Kayıt Güncellemesi
		' F18LGirSw = 2 => Kayıt Silme
		Dim F18TrnStr As OleDbTransaction
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		Using F18X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			F18X.Open()
			F18TrnStr = F18X.BeginTransaction
			Dim F18XCmd As New OleDbCommand("", F18X)
			F18XCmd.Transaction = F18TrnStr
			Try
				If F18LGirSw = 0 Then
					F18XCmd.CommandText = Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO kimlik (" & Join(F18GAlanlar, ", ") & ") VALUES (" & Join(Enumerable.Repeat("?", F18GAlanlar.Length).ToArray, ", ") & ")"
					F18FPrmEkle(F18XCmd)
				ElseIf F18LGirSw = 1 Then
					F18XCmd.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " kimlik SET " & Join(F18GAlanlar, " = ?, ") & " = ? WHERE KimRecNo = " & F18GKimRecNo
					F18FPrmEkle(F18XCmd)
				Else
					F18XCmd.CommandText = Chr(Q(W + 3)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " FROM kimlik WHERE KimRecNo = " & F18GKimRecNo
				End If
				F18XCmd.ExecuteNonQuery()
				F18TrnStr.Commit()
			Catch ex As Exception
				F18TrnStr.Rollback()
				System.Windows.Forms.Cursor.Current = Cursors.Default
				MsgBox("Bu İşlem Sırasında Bir Hata Oluştu", MsgBoxStyle.OkOnly, "Error")
				Return False
			End Try
		End Using
		System.Windows.Forms.Cursor.Current = Cursors.Default
		Return True
	End Function

	''' <summary>Adds the form's values in the order of F18GAlanlar ("?" binds by position).</summary>
	Private Sub F18FPrmEkle(ByVal F18LCmd As OleDbCommand)
		With F18LCmd.Parameters
			.AddWithValue("@OdaNo", Trim(k_OdaNo.Text))
			.AddWithValue("@GelisTarihi", k_GelTar.Value.Date)
			.AddWithValue("@AyrilisTarihi", k_GitTar.Value.Date)
			' 401769 (3000-01-01) stands for an unknown birth date.
			.AddWithValue("@DogumTarihi", If(k_DogTar.Text = s_DateLitr, Date.FromOADate(401769), DateValue(k_DogTar.Text)))
			.AddWithValue("@Uyrugu", F18FKod(K_Uyrugu, 5))
			.AddWithValue("@Rezervasyon", CShort(IIf(k_Rezervasyon.Checked, 1, 0)))
			.AddWithValue("@CheckOutSw", CShort(IIf(k_CheckOut.Checked, 1, 0)))
			.AddWithValue("@TCKimlikNo", Trim(k_KimlikNo.Text))
			.AddWithValue("@MusAdi", Trim(k_Adi.Text))
			.AddWithValue("@Soyadi", Trim(k_Soyadi.Text))
			.AddWithValue("@DogumYeri", Trim(k_DogYer.Text))
			.AddWithValue("@BabaAdi", Trim(k_BabaAdi.Text))
			.AddWithValue("@AnaAdi", Trim(k_AnaAdi.Text))
			.AddWithValue("@KimlikSeriNo", Trim(k_KimSeriNo.Text))
			.AddWithValue("@KimlikBelgesiTuru", F18FKod(k_KimTur, 1))
			.AddWithValue("@NufusaKayitliOldIl", Trim(k_NfsKayIl.Text))
			.AddWithValue("@NufusaKayitliOldIlce", Trim(k_NfsKayIlc.Text))
			.AddWithValue("@NufusaKayitliOldMah", Trim(k_NfsKayMah.Text))
			.AddWithValue("@NufusCilt", Trim(k_CiltNo.Text))
			.AddWithValue("@NufusAileSira", Trim(k_AileSiraNo.Text))
			.AddWithValue("@NufusSiraNo", Trim(k_SiraNo.Text))
			.AddWithValue("@PlakaNo", Trim(k_ArcPlkNo.Text))
			.AddWithValue("@Cinsiyet", F18FKod(k_Cinsiyet, 1))
			.AddWithValue("@MedeniHali", F18FKod(k_Medeni, 1))
			.AddWithValue("@TelefonNo", Trim(k_Telefon.Text))
			.AddWithValue("@EmailAdr", Trim(k_Email.Text))
			.AddWithValue("@CepTel", Trim(k_CepTel.Text))
			.AddWithValue("@OdaUcreti", If(Trim(k_OdaUcreti.Text) = "", 0.0, CDbl(k_OdaUcreti.Text)))
		End With
	End Sub

	''' <summary>
	''' The code in the last n characters of the chosen item, as in Form10: "Türkiye … TC" gives
	''' "TC", "Pasaport … P" gives "P"; the blank item gives "".
	''' </summary>
	Private Function F18FKod(ByVal F18LKutu As ComboBox, ByVal F18LUzn As Integer) As String
		Return Trim(Strings.Right(Space(F18LUzn) & F18LKutu.Text, F18LUzn))
	End Function

	''' <summary>The index of the item whose code is F18LKod, or 0 (the blank item).</summary>
	Private Function F18FKodBul(ByVal F18LKutu As ComboBox, ByVal F18LKod As String, ByVal F18LUzn As Integer) As Integer
		For F18LSira = 0 To F18LKutu.Items.Count - 1
			If Trim(Strings.Right(Space(F18LUzn) & F18LKutu.Items(F18LSira), F18LUzn)) = F18LKod Then Return F18LSira
		Next
		Return 0
	End Function

	''' <summary>
	''' Fills the nationality list from milliyet (name, then the code in the last five characters)
	''' and the room list from oda.
	''' </summary>
	Private Sub F18FListeDoldur()
		Dim F18XOku As OleDbDataReader
		K_Uyrugu.Items.Clear()
		K_Uyrugu.Items.Add("")
		k_OdaNo.Items.Clear()
		Using F18X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			F18X.Open()
			F18XOku = New OleDbCommand("SELECT KisaKod, UlkeAdi FROM milliyet ORDER BY UlkeAdi ASC", F18X).ExecuteReader
			Do While F18XOku.Read
				K_Uyrugu.Items.Add(Strings.Left(F18XOku("UlkeAdi") & Space(40), 40) & Strings.Right(Space(5) & F18XOku("KisaKod"), 5))
			Loop
			F18XOku.Close()
			F18XOku = New OleDbCommand("SELECT odano FROM oda ORDER BY odano ASC", F18X).ExecuteReader
			Do While F18XOku.Read
				k_OdaNo.Items.Add(F18XOku("odano"))
			Loop
			F18XOku.Close()
		End Using
	End Sub

	''' <summary>Shows guest F18LKimRecNo; Save then updates that row and Delete removes it.</summary>
	Private Sub F18FKayOku(ByVal F18LKimRecNo As Integer)
		Using F18X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			Dim F18XCmd As New OleDbCommand("SELECT * FROM kimlik WHERE KimRecNo = ?", F18X)
			F18XCmd.Parameters.AddWithValue("@KimRecNo", F18LKimRecNo)
			F18X.Open()
			Dim F18XOku As OleDbDataReader = F18XCmd.ExecuteReader
			If F18XOku.Read Then
				F18FEkrTmz()
				' A room no longer in oda is added, so saving keeps it.
				If k_OdaNo.FindStringExact(F18XOku("OdaNo")) < 0 Then k_OdaNo.Items.Add(F18XOku("OdaNo"))
				k_OdaNo.SelectedIndex = k_OdaNo.FindStringExact(F18XOku("OdaNo"))
				k_GelTar.Value = F18XOku("GelisTarihi")
				k_GitTar.Value = F18XOku("AyrilisTarihi")
				If F18XOku("DogumTarihi") <> Date.FromOADate(401769) Then k_DogTar.Text = DateValue(F18XOku("DogumTarihi"))
				K_Uyrugu.SelectedIndex = F18FKodBul(K_Uyrugu, F18XOku("Uyrugu"), 5)
				k_KimTur.SelectedIndex = F18FKodBul(k_KimTur, F18XOku("KimlikBelgesiTuru"), 1)
				k_Cinsiyet.SelectedIndex = F18FKodBul(k_Cinsiyet, F18XOku("Cinsiyet"), 1)
				k_Medeni.SelectedIndex = F18FKodBul(k_Medeni, F18XOku("MedeniHali"), 1)
				k_Rezervasyon.Checked = F18XOku("Rezervasyon") <> 0
				k_CheckOut.Checked = F18XOku("CheckOutSw") <> 0
				k_KimlikNo.Text = F18XOku("TCKimlikNo")
				k_Adi.Text = F18XOku("MusAdi")
				k_Soyadi.Text = F18XOku("Soyadi")
				k_DogYer.Text = F18XOku("DogumYeri")
				k_BabaAdi.Text = F18XOku("BabaAdi")
				k_AnaAdi.Text = F18XOku("AnaAdi")
				k_KimSeriNo.Text = F18XOku("KimlikSeriNo")
				k_NfsKayIl.Text = F18XOku("NufusaKayitliOldIl")
				k_NfsKayIlc.Text = F18XOku("NufusaKayitliOldIlce")
				k_NfsKayMah.Text = F18XOku("NufusaKayitliOldMah")
				k_CiltNo.Text = F18XOku("NufusCilt")
				k_AileSiraNo.Text = F18XOku("NufusAileSira")
				k_SiraNo.Text = F18XOku("NufusSiraNo")
				k_ArcPlkNo.Text = F18XOku("PlakaNo")
				k_Telefon.Text = F18XOku("TelefonNo")
				k_Email.Text = F18XOku("EmailAdr")
				k_CepTel.Text = F18XOku("CepTel")
				k_OdaUcreti.Text = F18XOku("OdaUcreti")
				F18GKimRecNo = F18LKimRecNo
				BtnSil.Enabled = True
			End If
			F18XOku.Close()
		End Using
	End Sub

	Private Sub F18FEkrTmz()
		' ------- Ekranı Temizleme ------------------------
		For Each F18LKutu In {k_KimlikNo, k_Adi, k_Soyadi, k_KimSeriNo, k_DogYer, k_BabaAdi, k_AnaAdi, k_NfsKayIl, k_NfsKayIlc, k_NfsKayMah, k_CiltNo, k_AileSiraNo, k_SiraNo, k_ArcPlkNo, k_Telefon, k_CepTel, k_Email, k_OdaUcreti}
			F18LKutu.Text = ""
		Next
		k_DogTar.Text = ""
		' A new guest is taken to be a Turkish citizen.
		K_Uyrugu.SelectedIndex = F18FKodBul(K_Uyrugu, "TC", 5)
		k_KimTur.SelectedIndex = 0
		k_Cinsiyet.SelectedIndex = 0
		k_Medeni.SelectedIndex = 0
		k_OdaNo.SelectedIndex = -1
		k_GelTar.Value = DateValue(Now)
		k_GitTar.Value = DateValue(Now).AddDays(1)
		k_Rezervasyon.Checked = False
		k_CheckOut.Checked = False
		' With the record number back at 0, the next save is an insert.
		F18GKimRecNo = 0
		BtnSil.Enabled = False
		GrdMisafir.ClearSelection()
		k_KimlikNo.Focus()
	End Sub

	''' <summary>The guests staying now: not checked out and not a reservation, by room.</summary>
	Private Sub F18FGrRfrs()
		Dim F18XOku As OleDbDataReader
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		' Cleared first so a refresh does not duplicate rows.
		GrdMisafir.Rows.Clear()
		Using F18X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			Dim F18XCmd As New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " KimRecNo, OdaNo, MusAdi, Soyadi, GelisTarihi, AyrilisTarihi FROM kimlik WHERE CheckOutSw = 0 AND Rezervasyon = 0 ORDER BY OdaNo ASC, MusAdi ASC", F18X)
			F18X.Open()
			F18XOku = F18XCmd.ExecuteReader
			Do While F18XOku.Read
				' Values follow the grid column order; index 5 is the hidden KimRecNo.
				GrdMisafir.Rows.Add(F18XOku("OdaNo"), F18XOku("MusAdi"), F18XOku("Soyadi"), CStr(F18XOku("GelisTarihi")), CStr(F18XOku("AyrilisTarihi")), F18XOku("KimRecNo"))
			Loop
			F18XOku.Close()
		End Using
		GrdMisafir.ClearSelection()
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
End Class
