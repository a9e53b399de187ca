Imports System.Data.OleDb
Imports System.Xml

Partial Friend Class Form21

	Private Sub BtnCik_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCik.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Applies every listed file in one transaction: a guest not in kimlik is inserted, one that
	''' is there with other values is updated, the rest are left alone. Any failure rolls all back.
	''' </summary>
	Private Sub BtnGuncelle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGuncelle.Click
		Dim F21LEklenen, F21LGuncel As Integer
		Dim F21TrnStr As OleDbTransaction
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		Using F21X As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
			F21X.Open()
			F21TrnStr = F21X.BeginTransaction
			Try
				For Each F21LDosya As String In LstXml.Items
					Dim F21LXml As New XmlDocument
					Using F21LAkis As New IO.FileStream(TxtXmlDiz.Text & F21LDosya, IO.FileMode.Open, IO.FileAccess.Read)
						F21LXml.Load(F21LAkis)
					End Using
					' Only the files F1FKimlikBildir writes.
					If F21LXml.DocumentElement.Name <> "KimlikBildirim" Then Continue For
					For Each F21LMis As XmlNode In F21LXml.DocumentElement.SelectNodes("Misafir")
						Select Case F21FMisafirYaz(F21X, F21TrnStr, F21LMis)
							Case 1 : F21LEklenen += 1
							Case 2 : F21LGuncel += 1
						End Select
					Next
				Next
				F21TrnStr.Commit()
			Catch ex As Exception
				F21TrnStr.Rollback()
				System.Windows.Forms.Cursor.Current = Cursors.Default
				MsgBox("Bu İşlem Sırasında Bir Hata Oluştu" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error")
				Return
			End Try
		End Using
		System.Windows.Forms.Cursor.Current = Cursors.Default
		LblSonuc.Text = F21LEklenen & " Misafir Eklendi, " & F21LGuncel & " Misafir Güncellendi"
		MsgBox("İşlem Tamamlandı..." & vbCrLf & vbCrLf & LblSonuc.Text)
	End Sub

	''' <summary>
	''' Brings one guest of the file into kimlik: 1 when inserted, 2 when updated, 0 when the row
	''' already holds the same values. The same guest is the one with the same arrival and the same
	''' TC number, else document number, else name and surname.
	''' </summary>
	Private Function F21FMisafirYaz(ByVal F21X As OleDbConnection, ByVal F21TrnStr As OleDbTransaction, ByVal F21LMis As XmlNode) As Integer
		Dim F21LDeger = Function(F21LAlan As String) If(F21LMis(F21LAlan) Is Nothing, "", F21LMis(F21LAlan).InnerText)
		Dim F21XCmd As New OleDbCommand("", F21X)
		Dim F21LAnahtar As String
		Dim F21LKimRecNo As Integer = 0
		Dim F21LAyni As Boolean = False
		F21XCmd.Transaction = F21TrnStr
		If F21LDeger("TCKimlikNo") <> "" Then
			F21LAnahtar = "TCKimlikNo = ?"
			F21XCmd.Parameters.AddWithValue("@TCKimlikNo", F21LDeger("TCKimlikNo"))
		ElseIf F21LDeger("KimlikSeriNo") <> "" Then
			F21LAnahtar = "KimlikSeriNo = ?"
			F21XCmd.Parameters.AddWithValue("@KimlikSeriNo", F21LDeger("KimlikSeriNo"))
		Else
			F21LAnahtar = "MusAdi = ? AND Soyadi = ?"
			F21XCmd.Parameters.AddWithValue("@MusAdi", F21LDeger("MusAdi"))
			F21XCmd.Parameters.AddWithValue("@Soyadi", F21LDeger("Soyadi"))
		End If
		F21XCmd.CommandText = Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " * FROM kimlik WHERE " & F21LAnahtar & " AND GelisTarihi = ?"
		F21XCmd.Parameters.AddWithValue("@GelisTarihi", F21FDeger("GelisTarihi", F21LDeger("GelisTarihi")))
		Dim F21XOku As OleDbDataReader = F21XCmd.ExecuteReader
		If F21XOku.Read Then
			F21LKimRecNo = F21XOku("KimRecNo")
			F21LAyni = F1GKimXmlAlan.All(Function(F21LAlan) F1FXmlDeger(F21XOku(F21LAlan)) = F21LDeger(F21LAlan))
		End If
		F21XOku.Close()
		If F21LAyni Then Return 0
		F21XCmd.Parameters.Clear()
		If F21LKimRecNo = 0 Then
			F21XCmd.CommandText = Chr(Q(W + 8)) & Chr(Q(W + 13)) & Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 17)) & Chr(Q(W + 19)) & " INTO kimlik (" & Join(F1GKimXmlAlan, ", ") & ") VALUES (" & Join(Enumerable.Repeat("?", F1GKimXmlAlan.Length).ToArray, ", ") & ")"
		Else
			F21XCmd.CommandText = Chr(Q(W + 20)) & Chr(Q(W + 15)) & Chr(Q(W + 3)) & Chr(Q(W)) & Chr(Q(W + 19)) & Chr(Q(W + 4)) & " kimlik SET " & Join(F1GKimXmlAlan, " = ?, ") & " = ? WHERE KimRecNo = " & F21LKimRecNo
		End If
		For Each F21LAlan In F1GKimXmlAlan
			F21XCmd.Parameters.AddWithValue("@" & F21LAlan, F21FDeger(F21LAlan, F21LDeger(F21LAlan)))
		Next
		F21XCmd.ExecuteNonQuery()
		Return IIf(F21LKimRecNo = 0, 1, 2)
	End Function

	''' <summary>
	''' The value of a column from its text in the file: dates from yyyy-MM-dd (none gives 401769,
	''' the unknown date), numbers with a point, the rest as text.
	''' </summary>
	Private Function F21FDeger(ByVal F21LAlan As String, ByVal F21LYazi As String) As Object
		Select Case F21LAlan
			Case "GelisTarihi", "AyrilisTarihi", "DogumTarihi"
				If F21LYazi = "" Then Return Date.FromOADate(401769)
				Return Date.ParseExact(F21LYazi, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
			Case "Rezervasyon", "CheckOutSw"
				Return CShort(Val(F21LYazi))
			Case "OdaUcreti"
				Return Val(F21LYazi)
			Case Else
				Return F21LYazi
		End Select
	End Function

	''' <summary>Lists the KBS_*.xml files F1FKimlikBildir writes in the folder (s_DataDiz).</summary>
	Private Sub F21FListe()
		LstXml.Items.Clear()
		If TxtXmlDiz.Text <> "" AndAlso IO.Directory.Exists(TxtXmlDiz.Text) Then
			For Each F21LDosya In IO.Directory.GetFiles(TxtXmlDiz.Text, "KBS_*.xml")
				LstXml.Items.Add(IO.Path.GetFileName(F21LDosya))
			Next
		End If
		BtnGuncelle.Enabled = LstXml.Items.Count > 0
	End Sub

	Private Sub Form21_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Ana Menü İçin Güvenlik Kodu
		W = Second(TimeOfDay)
		System.Array.Clear(Q, 0, Q.Length)
		TstKey(W, "")
		' Like s_DataDiz, the folder ends with "\" and file names are joined to it; TextChanged
		' lists its files.
		TxtXmlDiz.Text = s_DataDiz
	End Sub

	Private Sub TxtXmlDiz_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtXmlDiz.TextChanged
		F21FListe()
	End Sub
End Class
