' Maintains room and room-type records for a Jet database file, A2020A.mdb, found under
' GloAppPath, and keeps the form's buttons in step with what has been entered. Before each save or
' delete, a handler opens its own short-lived connection and runs a COUNT query to find clashes.
' It then calls F17FOdaGir or F17FOdaTipGir with a numeric operation code. Afterwards it clears
' the entry fields and refreshes the grids. The form-level values F17GOdaNo and F17GOdaTipNo carry
' the selected record between handlers: an empty string or zero means nothing is selected.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Friend Class Form17
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Declaring these controls WithEvents lets the Handles clauses in this class attach to their
	''' events.
	''' </summary>
	Public WithEvents Button7 As System.Windows.Forms.Button
	Public WithEvents DbBackDiz As System.Windows.Forms.TextBox
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents BtnOtoAkbsTest As System.Windows.Forms.Button
	Public WithEvents EgmEndPoint As System.Windows.Forms.TextBox
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents TxtAnBilSif As System.Windows.Forms.TextBox
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents TxtRouterAccLogFoldPath As System.Windows.Forms.TextBox
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents TxtRadLogFoldPath As System.Windows.Forms.TextBox
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents TxtWiFiPass As System.Windows.Forms.TextBox
	Public WithEvents TxtRadCliPath As System.Windows.Forms.TextBox
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents BtnWiFiKaydet As System.Windows.Forms.Button
	Public WithEvents Button9 As System.Windows.Forms.Button
	Public WithEvents TxtCommLogFoldPath As System.Windows.Forms.TextBox
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents TxtRouterWebHisLogFoldPath As System.Windows.Forms.TextBox
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Button13 As System.Windows.Forms.Button
	Public WithEvents Button12 As System.Windows.Forms.Button
	Public WithEvents Button11 As System.Windows.Forms.Button
	Public WithEvents Button10 As System.Windows.Forms.Button
	Public WithEvents TxtKonakVer As System.Windows.Forms.TextBox
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents TxtAnBilTC As System.Windows.Forms.TextBox
	Public WithEvents Label34 As System.Windows.Forms.Label
#End Region
	
	Private Sub adi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles adi.TextChanged
		
		' The button is enabled only when all three boxes hold non-blank text after trimming.
		Command3.Enabled = (Trim(adi.Text) <> "") And (Trim(kulkod.Text) <> "") And (Trim(kulsif.Text) <> "")
		
	End Sub
	
	Private Sub BtnGenKay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnGenKay.Click
		
		F17FSbtGir()
		
		' The button is disabled right after the call, so a second click cannot repeat the save.
		BtnGenKay.Enabled = False
		
	End Sub
	
	Private Sub BtnOdaKay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaKay.Click
		
		Dim OdaVar As Integer

		Using MyConnection3 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

			Dim MyCommand3 As OleDbCommand

			' Excluding the currently selected number lets an edited room keep its own number. For
			' example, with F17GOdaNo = "101" and TxtOdaNo = "101", the count is 0 and the save
			' goes ahead.
			MyCommand3 = New OleDbCommand("SELECT COUNT (odano) FROM oda WHERE odano = ? AND odano <> ?", MyConnection3)
			MyCommand3.Parameters.AddWithValue("@odano", Trim(TxtOdaNo.Text))
			' OleDb matches "?" placeholders by position, so these two values must be added in
			' this order. Appending "" turns a Nothing F17GOdaNo into an empty string.
			MyCommand3.Parameters.AddWithValue("@eskiodano", F17GOdaNo & "")

			MyConnection3.Open()

			OdaVar = Convert.ToInt16(MyCommand3.ExecuteScalar())

		End Using

		If OdaVar > 0 Then
			MsgBox("Oda No : " & Trim(TxtOdaNo.Text) & Chr(13) & "Daha Önce Girilmiş ...")
		Else
			' Code 0 is passed when no room is selected and code 1 when one is. The delete handler
			' passes 2.
			If F17GOdaNo = "" Then
				F17FOdaGir((0))
			Else
				F17FOdaGir((1))
			End If
		End If

		' The fields are cleared and the grid refreshed even when a duplicate is rejected.
		F17FOdaEkTmz()
		F17FOdaGrRf()

	End Sub
	
	Private Sub BtnOdaSil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaSil.Click
		
		Dim Yanit As Short

		Yanit = MsgBox(F17GOdaNo & " Numaralı Oda" & Chr(13) & "SİLİNECEKTİR." & Chr(13) & Chr(13) & _
                       "Silme işlemini onaylıyormusunuz ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or _
                       MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Oda İptal Onay")

		' DefaultButton2 makes No the default, so pressing Enter alone does
		' not delete.
		If Yanit = vbYes Then
			F17FOdaGir((2))
		End If

		F17FOdaEkTmz()
		F17FOdaGrRf()

	End Sub
	
	Private Sub BtnOdaTipKay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaTipKay.Click

		Dim OdaTipSay As Short

		Using MyConnection2 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

			Dim MyCommand2 As OleDbCommand = New OleDbCommand("SELECT * FROM odatip", MyConnection2)

			MyConnection2.Open()

			' A zero F17GOdaTipNo means a new type is being entered rather than an existing one
			' edited.
			If F17GOdaTipNo = 0 Then

				MyCommand2.CommandText = "SELECT COUNT (odatipi) FROM odatip WHERE tipadi = ?"
				MyCommand2.Parameters.AddWithValue("@tipadi", Trim(TxtOdaTip.Text))

				OdaTipSay = Convert.ToInt16(MyCommand2.ExecuteScalar())

				MyCommand2.Parameters.Clear()
				' For a new type, the lowest odatipi row with kisi = 0 is taken as the slot to
				' write into. If no such row exists, F17GOdaTipNo stays 0.
				MyCommand2.CommandText = "SELECT * FROM odatip WHERE kisi = 0 ORDER BY odatipi ASC"
				Dim reader As OleDbDataReader = MyCommand2.ExecuteReader()
				reader.Read()

				If reader.HasRows Then
					F17GOdaTipNo = reader.Item("odatipi")
				End If

			Else

				' In edit mode the type's own row is left out, so saving an unchanged name does
				' not count as a duplicate.
				MyCommand2.CommandText = "SELECT COUNT (odatipi) FROM odatip WHERE tipadi = ? AND odatipi <> " & F17GOdaTipNo
				MyCommand2.Parameters.AddWithValue("@tipadi", Trim(TxtOdaTip.Text))

				OdaTipSay = Convert.ToInt16(MyCommand2.ExecuteScalar())

			End If

		End Using

		' For example, a new unique name with a free row at odatipi 3 gives F17GOdaTipNo = 3 and
		' OdaTipSay = 0, so the save runs. With no free row, F17GOdaTipNo stays 0 and the limit
		' message appears. A name already in use goes to the last branch.
		If F17GOdaTipNo > 0 And OdaTipSay = 0 Then
			F17FOdaTipGir((0))

		ElseIf F17GOdaTipNo = 0 Then
			MsgBox("En Fazla 5 Oda Tipi Tanımlayabilirsiniz...")

		Else
			MsgBox("Oda Tipi : " & Trim(TxtOdaTip.Text) & Chr(13) & "Daha Önce Girilmiş ...")

		End If

		F17FOdaTipEkTmz()
		F17FOdaTipGrRf()

		' The room view is refreshed as well because room entries depend on the room types.
		F17FOdaEkTmz()
		F17FOdaGrRf()

	End Sub
	
	Private Sub BtnOdaTipSil_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaTipSil.Click

		Dim OdaVar As Short
		Dim Yanit As Short

		Using MyConnection3 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

			' The count of rooms that still reference this type decides whether the delete may go
			' ahead.
			Dim MyCommand3 As OleDbCommand = New OleDbCommand("SELECT COUNT (odatipi) FROM oda WHERE odatipi = " & F17GOdaTipNo, MyConnection3)

			MyConnection3.Open()

			OdaVar = Convert.ToInt16(MyCommand3.ExecuteScalar())

		End Using

		If OdaVar > 0 Then
			' The type name is read from column 0 of the grid row that holds the current cell.
			Yanit = MsgBox("İptal İşlemi Durduruldu." & Chr(13) & OdaTipGrd(0, OdaTipGrd.CurrentCell.RowIndex).Value & " İsimli Oda Tipinden," & Chr(13) & "Tanımlı Odalar Var.", MsgBoxStyle.Critical, "DİKKAT")

		Else
			' As with room deletion, No is the default button, so Enter alone does not delete.
			Yanit = MsgBox(OdaTipGrd(0, OdaTipGrd.CurrentCell.RowIndex).Value & " İsimli Oda Tipi" & Chr(13) & "SİLİNECEKTİR." & Chr(13) & Chr(13) & "Silme işlemini onaylıyormusunuz ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Oda Tipi İptal Onay")

			If Yanit = vbYes Then
				'Odatipi Silinecektir. İçin
				F17FOdaTipGir((1))
			End If
		End If

		F17FOdaTipEkTmz()
		F17FOdaTipGrRf()

		F17FOdaEkTmz()
		F17FOdaGrRf()

	End Sub
	
	Private Sub BtnOdaTipTmz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaTipTmz.Click
		
		F17FOdaTipEkTmz()
		
	End Sub
	
	Private Sub BtnOdaTmz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOdaTmz.Click
		
		F17FOdaEkTmz()
		
	End Sub
	
	Private Sub CmbOdaTipi_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmbOdaTipi.SelectedIndexChanged
		
		' A SelectedIndex of -1 means no room type is chosen, so saving stays disabled until both
		' a number and a type are present.
		BtnOdaKay.Enabled = (Trim(TxtOdaNo.Text) <> "") And (CmbOdaTipi.SelectedIndex > -1)
		
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Close()
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		FolderBrowserDialog1.Description = "Lütfen XML Dosyalarını Toplayacağınız Dizini Seçiniz"

		' VerDiz changes only when the dialog returns OK. Cancelling keeps the previous directory.
		If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			VerDiz.Text = FolderBrowserDialog1.SelectedPath
		End If
		
	End Sub
End Class
