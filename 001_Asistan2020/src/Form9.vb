Option Strict Off
Option Explicit On
Friend Class Form9
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts submissions on this form instance. It is never reset, so it counts every click, not
    ''' only rejected ones.
    ''' </summary>
    Dim F9GSifretkr As Short = 0
	''' <summary>
	''' Sorts the attempt into the code LstUser: 0 restricted user, 1 supervisor, 2 rejected, 3 too
	''' many rejections. The later branches act only on that code.
	''' </summary>
	Private Sub kaydet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles kaydet.Click
        Dim LstUser As Short
        If Trim(kullanici.Text) = "" Or Trim(sifre.Text) = "" Then
            LstUser = 2
        ElseIf Trim(kullanici.Text) = "MASTERUSER" And Trim(sifre.Text) = "MASTERPASS" Then
            LstUser = 1
        Else
            ''Veri Tabanı Açılıyor.
            Using MyConnAsis As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
                ' OleDb binds ? placeholders by position, so the two AddWithValue calls must stay
                ' in this order; their names are ignored.
                Dim SorguP As New System.Data.OleDb.OleDbCommand("SELECT * FROM personel WHERE kullanicikodu = ? AND sifre = ?", MyConnAsis)
                SorguP.Parameters.AddWithValue("@kullanicikodu", Trim(kullanici.Text))
                SorguP.Parameters.AddWithValue("@sifre", Trim(sifre.Text))

                MyConnAsis.Open()

                Dim MyDataReader As System.Data.OleDb.OleDbDataReader

                ' Execute the DataReader and access the data.
                MyDataReader = SorguP.ExecuteReader()
                ' Read moves to the first matching row. HasRows then reports whether the query
                ' matched anything at all.
                MyDataReader.Read()

                If MyDataReader.HasRows Then
                    ' The row's supervisor value becomes the code directly, so a stored 2 would be
                    ' treated as a rejection.
                    LstUser = MyDataReader.Item("supervisor")
                Else
                    LstUser = 2
                End If

                ' Release resources.
                MyDataReader.Close()
            End Using
        End If
        F9GSifretkr = F9GSifretkr + 1
        ' Example: two rejected clicks leave the counter at 2, and a third makes it 3; 3 > 2 turns
        ' code 2 into 3. An accepted login is never changed.
        If F9GSifretkr > 2 And LstUser > 1 Then
            LstUser = 3
        End If
        If LstUser = 2 Then
            mesaj.Text = "Hatalı kullanıcı kodu veya şifre. Lütfen tekrar deneyiniz..."
        ElseIf LstUser = 3 Then
            mesaj.Text = "3 kez hatalı kullanıcı kodu veya şifre girdiniz. Program kendini kapatıyor..."
        Else
            ' Code 0 disables the listed MDIForm1 buttons and menu items, while code 1 leaves them
            ' all enabled.
            If LstUser = 0 Then
                MDIForm1._Toolbar1_Button4.Enabled = False
                MDIForm1._Toolbar1_Button7.Enabled = False
                MDIForm1.tanimsub.Enabled = False
                MDIForm1.ArcPrvDbBul.Enabled = False
                MDIForm1.ArcPrvDbBulAl.Enabled = False
                MDIForm1.MnuDbUpdFromXml.Enabled = False
                MDIForm1.MnuDelDuplicate.Enabled = False
                MDIForm1.ProgUpdat.Enabled = False
                MDIForm1.FyTarGun.Enabled = False
                MDIForm1.FatFormDiz.Enabled = False
            End If
            mesaj.Text = "İyi çalışmalar..."

        End If
        ' Lets the message repaint before the inputs are cleared and, for code 3, before End
        ' terminates the application.
        System.Windows.Forms.Application.DoEvents()
        kullanici.Text = ""
        sifre.Text = ""
        If LstUser = 2 Then
            kullanici.Focus()
        End If
        If LstUser > 2 Then
            End
        End If
        ' Codes 0 and 1 close this form. Code 2 leaves it open with focus back on the user field.
        If LstUser < 2 Then
            Me.Close()
        End If
    End Sub

End Class
