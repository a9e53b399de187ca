<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form18
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        Me.MdiParent = MDIForm1
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents k_KimlikNo As System.Windows.Forms.TextBox
    Public WithEvents k_Adi As System.Windows.Forms.TextBox
    Public WithEvents k_Soyadi As System.Windows.Forms.TextBox
    Public WithEvents K_Uyrugu As System.Windows.Forms.ComboBox
    Public WithEvents k_KimTur As System.Windows.Forms.ComboBox
    Public WithEvents k_KimSeriNo As System.Windows.Forms.TextBox
    Public WithEvents k_Cinsiyet As System.Windows.Forms.ComboBox
    Public WithEvents k_Medeni As System.Windows.Forms.ComboBox
    Public WithEvents k_DogYer As System.Windows.Forms.TextBox
    Public WithEvents k_DogTar As System.Windows.Forms.MaskedTextBox
    Public WithEvents k_BabaAdi As System.Windows.Forms.TextBox
    Public WithEvents k_AnaAdi As System.Windows.Forms.TextBox
    Public WithEvents k_NfsKayIl As System.Windows.Forms.TextBox
    Public WithEvents k_NfsKayIlc As System.Windows.Forms.TextBox
    Public WithEvents k_NfsKayMah As System.Windows.Forms.TextBox
    Public WithEvents k_CiltNo As System.Windows.Forms.TextBox
    Public WithEvents k_AileSiraNo As System.Windows.Forms.TextBox
    Public WithEvents k_SiraNo As System.Windows.Forms.TextBox
    Public WithEvents k_ArcPlkNo As System.Windows.Forms.TextBox
    Public WithEvents k_Telefon As System.Windows.Forms.TextBox
    Public WithEvents k_OdaNo As System.Windows.Forms.ComboBox
    Public WithEvents k_GelTar As System.Windows.Forms.DateTimePicker
    Public WithEvents k_GitTar As System.Windows.Forms.DateTimePicker
    Public WithEvents k_OdaUcreti As System.Windows.Forms.TextBox
    Public WithEvents k_CepTel As System.Windows.Forms.TextBox
    Public WithEvents k_Email As System.Windows.Forms.TextBox
    Public WithEvents k_Rezervasyon As System.Windows.Forms.CheckBox
    Public WithEvents k_CheckOut As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents BtnKaraListe As System.Windows.Forms.Button
    Public WithEvents BtnKay As System.Windows.Forms.Button
    Public WithEvents BtnSil As System.Windows.Forms.Button
    Public WithEvents BtnTmz As System.Windows.Forms.Button
    Public WithEvents BtnCik As System.Windows.Forms.Button
    Friend WithEvents GrdMisafir As System.Windows.Forms.DataGridView
    Friend WithEvents GrdMisafirCol0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdMisafirCol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdMisafirCol2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdMisafirCol3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdMisafirCol4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdMisafirCol5 As System.Windows.Forms.DataGridViewTextBoxColumn
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.k_KimlikNo = New System.Windows.Forms.TextBox
        Me.k_Adi = New System.Windows.Forms.TextBox
        Me.k_Soyadi = New System.Windows.Forms.TextBox
        Me.K_Uyrugu = New System.Windows.Forms.ComboBox
        Me.k_KimTur = New System.Windows.Forms.ComboBox
        Me.k_KimSeriNo = New System.Windows.Forms.TextBox
        Me.k_Cinsiyet = New System.Windows.Forms.ComboBox
        Me.k_Medeni = New System.Windows.Forms.ComboBox
        Me.k_DogYer = New System.Windows.Forms.TextBox
        Me.k_DogTar = New System.Windows.Forms.MaskedTextBox
        Me.k_BabaAdi = New System.Windows.Forms.TextBox
        Me.k_AnaAdi = New System.Windows.Forms.TextBox
        Me.k_NfsKayIl = New System.Windows.Forms.TextBox
        Me.k_NfsKayIlc = New System.Windows.Forms.TextBox
        Me.k_NfsKayMah = New System.Windows.Forms.TextBox
        Me.k_CiltNo = New System.Windows.Forms.TextBox
        Me.k_AileSiraNo = New System.Windows.Forms.TextBox
        Me.k_SiraNo = New System.Windows.Forms.TextBox
        Me.k_ArcPlkNo = New System.Windows.Forms.TextBox
        Me.k_Telefon = New System.Windows.Forms.TextBox
        Me.k_OdaNo = New System.Windows.Forms.ComboBox
        Me.k_GelTar = New System.Windows.Forms.DateTimePicker
        Me.k_GitTar = New System.Windows.Forms.DateTimePicker
        Me.k_OdaUcreti = New System.Windows.Forms.TextBox
        Me.k_CepTel = New System.Windows.Forms.TextBox
        Me.k_Email = New System.Windows.Forms.TextBox
        Me.k_Rezervasyon = New System.Windows.Forms.CheckBox
        Me.k_CheckOut = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.BtnKaraListe = New System.Windows.Forms.Button
        Me.BtnKay = New System.Windows.Forms.Button
        Me.BtnSil = New System.Windows.Forms.Button
        Me.BtnTmz = New System.Windows.Forms.Button
        Me.BtnCik = New System.Windows.Forms.Button
        Me.GrdMisafir = New System.Windows.Forms.DataGridView
        Me.GrdMisafirCol0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdMisafirCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdMisafirCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdMisafirCol3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdMisafirCol4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdMisafirCol5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.GrdMisafir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "TC Kimlik No"
        '
        'k_KimlikNo
        '
        Me.k_KimlikNo.MaxLength = 11
        Me.k_KimlikNo.Location = New System.Drawing.Point(103, 10)
        Me.k_KimlikNo.Name = "k_KimlikNo"
        Me.k_KimlikNo.Size = New System.Drawing.Size(135, 20)
        Me.k_KimlikNo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Adı"
        '
        'k_Adi
        '
        Me.k_Adi.MaxLength = 50
        Me.k_Adi.Location = New System.Drawing.Point(103, 35)
        Me.k_Adi.Name = "k_Adi"
        Me.k_Adi.Size = New System.Drawing.Size(135, 20)
        Me.k_Adi.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Soyadı"
        '
        'k_Soyadi
        '
        Me.k_Soyadi.MaxLength = 50
        Me.k_Soyadi.Location = New System.Drawing.Point(103, 60)
        Me.k_Soyadi.Name = "k_Soyadi"
        Me.k_Soyadi.Size = New System.Drawing.Size(135, 20)
        Me.k_Soyadi.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Uyruğu"
        '
        'K_Uyrugu
        '
        Me.K_Uyrugu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.K_Uyrugu.Location = New System.Drawing.Point(103, 85)
        Me.K_Uyrugu.Name = "K_Uyrugu"
        Me.K_Uyrugu.Size = New System.Drawing.Size(135, 21)
        Me.K_Uyrugu.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Belge Türü"
        '
        'k_KimTur
        '
        Me.k_KimTur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_KimTur.Items.AddRange(New Object() {"", "Pasaport                P", "Avrupa Birliği Kimliği  A", "Nüfus Hüviyet Cüzdanı   N", "Ehliyet                 E", "Diğer                   D"})
        Me.k_KimTur.Location = New System.Drawing.Point(103, 110)
        Me.k_KimTur.Name = "k_KimTur"
        Me.k_KimTur.Size = New System.Drawing.Size(135, 21)
        Me.k_KimTur.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Belge Seri No"
        '
        'k_KimSeriNo
        '
        Me.k_KimSeriNo.MaxLength = 20
        Me.k_KimSeriNo.Location = New System.Drawing.Point(103, 135)
        Me.k_KimSeriNo.Name = "k_KimSeriNo"
        Me.k_KimSeriNo.Size = New System.Drawing.Size(135, 20)
        Me.k_KimSeriNo.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 164)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Cinsiyet"
        '
        'k_Cinsiyet
        '
        Me.k_Cinsiyet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_Cinsiyet.Items.AddRange(New Object() {"", "Erkek     E", "Kadın     K"})
        Me.k_Cinsiyet.Location = New System.Drawing.Point(103, 160)
        Me.k_Cinsiyet.Name = "k_Cinsiyet"
        Me.k_Cinsiyet.Size = New System.Drawing.Size(135, 21)
        Me.k_Cinsiyet.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 189)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Medeni Hali"
        '
        'k_Medeni
        '
        Me.k_Medeni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_Medeni.Items.AddRange(New Object() {"", "Evli      E", "Bekar     B"})
        Me.k_Medeni.Location = New System.Drawing.Point(103, 185)
        Me.k_Medeni.Name = "k_Medeni"
        Me.k_Medeni.Size = New System.Drawing.Size(135, 21)
        Me.k_Medeni.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Doğum Yeri"
        '
        'k_DogYer
        '
        Me.k_DogYer.MaxLength = 50
        Me.k_DogYer.Location = New System.Drawing.Point(103, 210)
        Me.k_DogYer.Name = "k_DogYer"
        Me.k_DogYer.Size = New System.Drawing.Size(135, 20)
        Me.k_DogYer.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 239)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Doğum Tarihi"
        '
        'k_DogTar
        '
        Me.k_DogTar.Location = New System.Drawing.Point(103, 235)
        Me.k_DogTar.Name = "k_DogTar"
        Me.k_DogTar.Size = New System.Drawing.Size(135, 20)
        Me.k_DogTar.TabIndex = 9
        Me.k_DogTar.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(251, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Baba Adı"
        '
        'k_BabaAdi
        '
        Me.k_BabaAdi.MaxLength = 50
        Me.k_BabaAdi.Location = New System.Drawing.Point(346, 10)
        Me.k_BabaAdi.Name = "k_BabaAdi"
        Me.k_BabaAdi.Size = New System.Drawing.Size(135, 20)
        Me.k_BabaAdi.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(251, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 13)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Ana Adı"
        '
        'k_AnaAdi
        '
        Me.k_AnaAdi.MaxLength = 50
        Me.k_AnaAdi.Location = New System.Drawing.Point(346, 35)
        Me.k_AnaAdi.Name = "k_AnaAdi"
        Me.k_AnaAdi.Size = New System.Drawing.Size(135, 20)
        Me.k_AnaAdi.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(251, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Nüfusa Kay. İl"
        '
        'k_NfsKayIl
        '
        Me.k_NfsKayIl.MaxLength = 50
        Me.k_NfsKayIl.Location = New System.Drawing.Point(346, 60)
        Me.k_NfsKayIl.Name = "k_NfsKayIl"
        Me.k_NfsKayIl.Size = New System.Drawing.Size(135, 20)
        Me.k_NfsKayIl.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(251, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Nüfusa Kay. İlçe"
        '
        'k_NfsKayIlc
        '
        Me.k_NfsKayIlc.MaxLength = 50
        Me.k_NfsKayIlc.Location = New System.Drawing.Point(346, 85)
        Me.k_NfsKayIlc.Name = "k_NfsKayIlc"
        Me.k_NfsKayIlc.Size = New System.Drawing.Size(135, 20)
        Me.k_NfsKayIlc.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(251, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "Mahalle / Köy"
        '
        'k_NfsKayMah
        '
        Me.k_NfsKayMah.MaxLength = 50
        Me.k_NfsKayMah.Location = New System.Drawing.Point(346, 110)
        Me.k_NfsKayMah.Name = "k_NfsKayMah"
        Me.k_NfsKayMah.Size = New System.Drawing.Size(135, 20)
        Me.k_NfsKayMah.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(251, 139)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Cilt No"
        '
        'k_CiltNo
        '
        Me.k_CiltNo.MaxLength = 10
        Me.k_CiltNo.Location = New System.Drawing.Point(346, 135)
        Me.k_CiltNo.Name = "k_CiltNo"
        Me.k_CiltNo.Size = New System.Drawing.Size(135, 20)
        Me.k_CiltNo.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(251, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "Aile Sıra No"
        '
        'k_AileSiraNo
        '
        Me.k_AileSiraNo.MaxLength = 10
        Me.k_AileSiraNo.Location = New System.Drawing.Point(346, 160)
        Me.k_AileSiraNo.Name = "k_AileSiraNo"
        Me.k_AileSiraNo.Size = New System.Drawing.Size(135, 20)
        Me.k_AileSiraNo.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(251, 189)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 13)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Sıra No"
        '
        'k_SiraNo
        '
        Me.k_SiraNo.MaxLength = 10
        Me.k_SiraNo.Location = New System.Drawing.Point(346, 185)
        Me.k_SiraNo.Name = "k_SiraNo"
        Me.k_SiraNo.Size = New System.Drawing.Size(135, 20)
        Me.k_SiraNo.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(251, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 13)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Araç Plaka No"
        '
        'k_ArcPlkNo
        '
        Me.k_ArcPlkNo.MaxLength = 15
        Me.k_ArcPlkNo.Location = New System.Drawing.Point(346, 210)
        Me.k_ArcPlkNo.Name = "k_ArcPlkNo"
        Me.k_ArcPlkNo.Size = New System.Drawing.Size(135, 20)
        Me.k_ArcPlkNo.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(251, 239)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 119
        Me.Label20.Text = "Telefon"
        '
        'k_Telefon
        '
        Me.k_Telefon.MaxLength = 20
        Me.k_Telefon.Location = New System.Drawing.Point(346, 235)
        Me.k_Telefon.Name = "k_Telefon"
        Me.k_Telefon.Size = New System.Drawing.Size(135, 20)
        Me.k_Telefon.TabIndex = 19
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(494, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 120
        Me.Label21.Text = "Oda No"
        '
        'k_OdaNo
        '
        Me.k_OdaNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_OdaNo.Location = New System.Drawing.Point(589, 10)
        Me.k_OdaNo.Name = "k_OdaNo"
        Me.k_OdaNo.Size = New System.Drawing.Size(135, 21)
        Me.k_OdaNo.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(494, 39)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(93, 13)
        Me.Label22.TabIndex = 121
        Me.Label22.Text = "Geliş Tarihi"
        '
        'k_GelTar
        '
        Me.k_GelTar.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.k_GelTar.Location = New System.Drawing.Point(589, 35)
        Me.k_GelTar.Name = "k_GelTar"
        Me.k_GelTar.Size = New System.Drawing.Size(135, 20)
        Me.k_GelTar.TabIndex = 21
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(494, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 13)
        Me.Label23.TabIndex = 122
        Me.Label23.Text = "Ayrılış Tarihi"
        '
        'k_GitTar
        '
        Me.k_GitTar.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.k_GitTar.Location = New System.Drawing.Point(589, 60)
        Me.k_GitTar.Name = "k_GitTar"
        Me.k_GitTar.Size = New System.Drawing.Size(135, 20)
        Me.k_GitTar.TabIndex = 22
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(494, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 13)
        Me.Label24.TabIndex = 123
        Me.Label24.Text = "Günlük Oda Ücreti"
        '
        'k_OdaUcreti
        '
        Me.k_OdaUcreti.MaxLength = 12
        Me.k_OdaUcreti.Location = New System.Drawing.Point(589, 85)
        Me.k_OdaUcreti.Name = "k_OdaUcreti"
        Me.k_OdaUcreti.Size = New System.Drawing.Size(135, 20)
        Me.k_OdaUcreti.TabIndex = 23
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(494, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(93, 13)
        Me.Label25.TabIndex = 124
        Me.Label25.Text = "Cep Telefonu"
        '
        'k_CepTel
        '
        Me.k_CepTel.MaxLength = 20
        Me.k_CepTel.Location = New System.Drawing.Point(589, 110)
        Me.k_CepTel.Name = "k_CepTel"
        Me.k_CepTel.Size = New System.Drawing.Size(135, 20)
        Me.k_CepTel.TabIndex = 24
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(494, 139)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 13)
        Me.Label26.TabIndex = 125
        Me.Label26.Text = "E-Mail"
        '
        'k_Email
        '
        Me.k_Email.MaxLength = 80
        Me.k_Email.Location = New System.Drawing.Point(589, 135)
        Me.k_Email.Name = "k_Email"
        Me.k_Email.Size = New System.Drawing.Size(135, 20)
        Me.k_Email.TabIndex = 25
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(494, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 13)
        Me.Label27.TabIndex = 126
        Me.Label27.Text = "Rezervasyon"
        '
        'k_Rezervasyon
        '
        Me.k_Rezervasyon.Text = ""
        Me.k_Rezervasyon.Location = New System.Drawing.Point(589, 160)
        Me.k_Rezervasyon.Name = "k_Rezervasyon"
        Me.k_Rezervasyon.Size = New System.Drawing.Size(20, 20)
        Me.k_Rezervasyon.TabIndex = 26
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(494, 189)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 13)
        Me.Label28.TabIndex = 127
        Me.Label28.Text = "Check Out Yapıldı"
        '
        'k_CheckOut
        '
        Me.k_CheckOut.Text = ""
        Me.k_CheckOut.Location = New System.Drawing.Point(589, 185)
        Me.k_CheckOut.Name = "k_CheckOut"
        Me.k_CheckOut.Size = New System.Drawing.Size(20, 20)
        Me.k_CheckOut.TabIndex = 27
        '
        'BtnKaraListe
        '
        Me.BtnKaraListe.Location = New System.Drawing.Point(8, 478)
        Me.BtnKaraListe.Name = "BtnKaraListe"
        Me.BtnKaraListe.Size = New System.Drawing.Size(130, 22)
        Me.BtnKaraListe.TabIndex = 28
        Me.BtnKaraListe.Text = "&Kara Listeye Ekle"
        Me.BtnKaraListe.UseVisualStyleBackColor = True
        '
        'BtnKay
        '
        Me.BtnKay.Enabled = False
        Me.BtnKay.Location = New System.Drawing.Point(436, 478)
        Me.BtnKay.Name = "BtnKay"
        Me.BtnKay.Size = New System.Drawing.Size(68, 22)
        Me.BtnKay.TabIndex = 29
        Me.BtnKay.Text = "&Kaydet"
        Me.BtnKay.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Enabled = False
        Me.BtnSil.Location = New System.Drawing.Point(510, 478)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(68, 22)
        Me.BtnSil.TabIndex = 30
        Me.BtnSil.Text = "&Sil"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnTmz
        '
        Me.BtnTmz.Location = New System.Drawing.Point(584, 478)
        Me.BtnTmz.Name = "BtnTmz"
        Me.BtnTmz.Size = New System.Drawing.Size(68, 22)
        Me.BtnTmz.TabIndex = 31
        Me.BtnTmz.Text = "&Temizle"
        Me.BtnTmz.UseVisualStyleBackColor = True
        '
        'BtnCik
        '
        Me.BtnCik.Location = New System.Drawing.Point(658, 478)
        Me.BtnCik.Name = "BtnCik"
        Me.BtnCik.Size = New System.Drawing.Size(68, 22)
        Me.BtnCik.TabIndex = 32
        Me.BtnCik.Text = "Çıkış"
        Me.BtnCik.UseVisualStyleBackColor = True
        '
        'GrdMisafir
        '
        Me.GrdMisafir.AllowUserToAddRows = False
        Me.GrdMisafir.AllowUserToDeleteRows = False
        Me.GrdMisafir.AllowUserToResizeRows = False
        Me.GrdMisafir.BackgroundColor = System.Drawing.SystemColors.Window
        Me.GrdMisafir.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrdMisafirCol0, Me.GrdMisafirCol1, Me.GrdMisafirCol2, Me.GrdMisafirCol3, Me.GrdMisafirCol4, Me.GrdMisafirCol5})
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        Me.GrdMisafir.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdMisafir.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdMisafir.Location = New System.Drawing.Point(8, 262)
        Me.GrdMisafir.MultiSelect = False
        Me.GrdMisafir.Name = "GrdMisafir"
        Me.GrdMisafir.RowHeadersVisible = False
        Me.GrdMisafir.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdMisafir.Size = New System.Drawing.Size(718, 208)
        Me.GrdMisafir.TabIndex = 33
        Me.GrdMisafir.TabStop = False
        '
        'GrdMisafirCol0
        '
        Me.GrdMisafirCol0.HeaderText = "Oda No"
        Me.GrdMisafirCol0.Name = "GrdMisafirCol0"
        Me.GrdMisafirCol0.ReadOnly = True
        Me.GrdMisafirCol0.Width = 60
        '
        'GrdMisafirCol1
        '
        Me.GrdMisafirCol1.HeaderText = "Adı"
        Me.GrdMisafirCol1.Name = "GrdMisafirCol1"
        Me.GrdMisafirCol1.ReadOnly = True
        Me.GrdMisafirCol1.Width = 120
        '
        'GrdMisafirCol2
        '
        Me.GrdMisafirCol2.HeaderText = "Soyadı"
        Me.GrdMisafirCol2.Name = "GrdMisafirCol2"
        Me.GrdMisafirCol2.ReadOnly = True
        Me.GrdMisafirCol2.Width = 120
        '
        'GrdMisafirCol3
        '
        Me.GrdMisafirCol3.HeaderText = "Geliş Tarihi"
        Me.GrdMisafirCol3.Name = "GrdMisafirCol3"
        Me.GrdMisafirCol3.ReadOnly = True
        Me.GrdMisafirCol3.Width = 90
        '
        'GrdMisafirCol4
        '
        Me.GrdMisafirCol4.HeaderText = "Ayrılış Tarihi"
        Me.GrdMisafirCol4.Name = "GrdMisafirCol4"
        Me.GrdMisafirCol4.ReadOnly = True
        Me.GrdMisafirCol4.Width = 90
        '
        'GrdMisafirCol5
        '
        Me.GrdMisafirCol5.HeaderText = "KimRecNo"
        Me.GrdMisafirCol5.Name = "GrdMisafirCol5"
        Me.GrdMisafirCol5.ReadOnly = True
        Me.GrdMisafirCol5.Visible = False
        Me.GrdMisafirCol5.Width = 60
        '
        'Form18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.GrdMisafir)
        Me.Controls.Add(Me.BtnKaraListe)
        Me.Controls.Add(Me.BtnKay)
        Me.Controls.Add(Me.BtnSil)
        Me.Controls.Add(Me.BtnTmz)
        Me.Controls.Add(Me.BtnCik)
        Me.Controls.Add(Me.k_KimlikNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.k_Adi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.k_Soyadi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.K_Uyrugu)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.k_KimTur)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.k_KimSeriNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.k_Cinsiyet)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.k_Medeni)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.k_DogYer)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.k_DogTar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.k_BabaAdi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.k_AnaAdi)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.k_NfsKayIl)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.k_NfsKayIlc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.k_NfsKayMah)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.k_CiltNo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.k_AileSiraNo)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.k_SiraNo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.k_ArcPlkNo)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.k_Telefon)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.k_OdaNo)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.k_GelTar)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.k_GitTar)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.k_OdaUcreti)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.k_CepTel)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.k_Email)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.k_Rezervasyon)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.k_CheckOut)
        Me.Controls.Add(Me.Label28)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form18"
        Me.Text = "Kimlik Bilgileri Giriş"
        CType(Me.GrdMisafir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
