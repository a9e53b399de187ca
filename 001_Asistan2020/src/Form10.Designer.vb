<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents k_DogTar As System.Windows.Forms.MaskedTextBox
    Public WithEvents k_GelTar As System.Windows.Forms.MaskedTextBox
    Public WithEvents k_GitTar As System.Windows.Forms.MaskedTextBox
    Public WithEvents k_Adi As System.Windows.Forms.TextBox
    Public WithEvents k_Soyadi As System.Windows.Forms.TextBox
    Public WithEvents k_OdaNo As System.Windows.Forms.TextBox
    Public WithEvents k_KimlikNo As System.Windows.Forms.TextBox
    Public WithEvents k_BabaAdi As System.Windows.Forms.TextBox
    Public WithEvents k_AnaAdi As System.Windows.Forms.TextBox
    Public WithEvents k_DogYer As System.Windows.Forms.TextBox
    Public WithEvents k_KimSeriNo As System.Windows.Forms.TextBox
    Public WithEvents K_Uyrugu As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents k_Email As System.Windows.Forms.TextBox
    Public WithEvents k_Medeni As System.Windows.Forms.ComboBox
    Public WithEvents k_Cinsiyet As System.Windows.Forms.ComboBox
    Public WithEvents k_ArcPlkNo As System.Windows.Forms.TextBox
    Public WithEvents k_SiraNo As System.Windows.Forms.TextBox
    Public WithEvents k_KimTur As System.Windows.Forms.ComboBox
    Public WithEvents k_Telefon As System.Windows.Forms.TextBox
    Public WithEvents k_NfsKayIl As System.Windows.Forms.TextBox
    Public WithEvents k_NfsKayIlc As System.Windows.Forms.TextBox
    Public WithEvents k_CiltNo As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents RcrMonthCal As System.Windows.Forms.MonthCalendar
    Public WithEvents k_AileSiraNo As System.Windows.Forms.ComboBox
    Public WithEvents k_NfsKayMah As System.Windows.Forms.ComboBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form10))
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.k_DogTar = New System.Windows.Forms.MaskedTextBox
        Me.k_GelTar = New System.Windows.Forms.MaskedTextBox
        Me.k_GitTar = New System.Windows.Forms.MaskedTextBox
        Me.k_Adi = New System.Windows.Forms.TextBox
        Me.k_Soyadi = New System.Windows.Forms.TextBox
        Me.k_OdaNo = New System.Windows.Forms.TextBox
        Me.k_KimlikNo = New System.Windows.Forms.TextBox
        Me.k_BabaAdi = New System.Windows.Forms.TextBox
        Me.k_AnaAdi = New System.Windows.Forms.TextBox
        Me.k_DogYer = New System.Windows.Forms.TextBox
        Me.k_KimSeriNo = New System.Windows.Forms.TextBox
        Me.K_Uyrugu = New System.Windows.Forms.ComboBox
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.k_Email = New System.Windows.Forms.TextBox
        Me.k_Medeni = New System.Windows.Forms.ComboBox
        Me.k_Cinsiyet = New System.Windows.Forms.ComboBox
        Me.k_ArcPlkNo = New System.Windows.Forms.TextBox
        Me.k_SiraNo = New System.Windows.Forms.TextBox
        Me.k_KimTur = New System.Windows.Forms.ComboBox
        Me.k_Telefon = New System.Windows.Forms.TextBox
        Me.k_NfsKayIl = New System.Windows.Forms.TextBox
        Me.k_NfsKayIlc = New System.Windows.Forms.TextBox
        Me.k_CiltNo = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.RcrMonthCal = New System.Windows.Forms.MonthCalendar
        Me.k_AileSiraNo = New System.Windows.Forms.ComboBox
        Me.k_NfsKayMah = New System.Windows.Forms.ComboBox
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(3, 3)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(498, 209)
        Me.SSTab1.TabIndex = 2
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.Label1)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label5)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label7)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label13)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label14)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label17)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label18)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label19)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label20)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label21)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label22)
        Me._SSTab1_TabPage0.Controls.Add(Me.Image2)
        Me._SSTab1_TabPage0.Controls.Add(Me.Image1)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_DogTar)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_GelTar)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_GitTar)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_Adi)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_Soyadi)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_OdaNo)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_KimlikNo)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_BabaAdi)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_AnaAdi)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_DogYer)
        Me._SSTab1_TabPage0.Controls.Add(Me.k_KimSeriNo)
        Me._SSTab1_TabPage0.Controls.Add(Me.K_Uyrugu)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(490, 183)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Genel"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Geliş Tarihi"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(279, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(67, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Ayrılış Tarihi"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(62, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Adı"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(279, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(71, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Soyadı"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(6, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(62, 15)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Oda No"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(279, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(70, 15)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "TC Kimlik No"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(6, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(62, 15)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Baba Adı"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(279, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(70, 15)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Ana Adı"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(279, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(73, 18)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Doğum Tarihi"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Doğum Yeri"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 151)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(69, 16)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Kim. Seri No"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(279, 151)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(70, 18)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Uyruğu"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(181, 93)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(19, 22)
        Me.Image2.TabIndex = 27
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(461, 93)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(19, 22)
        Me.Image1.TabIndex = 28
        Me.Image1.TabStop = False
        '
        'k_DogTar
        '
        Me.k_DogTar.AllowPromptAsInput = False
        Me.k_DogTar.Culture = New System.Globalization.CultureInfo("")
        Me.k_DogTar.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_DogTar.Location = New System.Drawing.Point(355, 121)
        Me.k_DogTar.Mask = "00/00/0000"
        Me.k_DogTar.Name = "k_DogTar"
        Me.k_DogTar.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.k_DogTar.Size = New System.Drawing.Size(125, 20)
        Me.k_DogTar.TabIndex = 19
        Me.k_DogTar.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_DogTar.ValidatingType = GetType(Date)
        '
        'k_GelTar
        '
        Me.k_GelTar.AllowPromptAsInput = False
        Me.k_GelTar.Culture = New System.Globalization.CultureInfo("")
        Me.k_GelTar.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_GelTar.Location = New System.Drawing.Point(75, 94)
        Me.k_GelTar.Mask = "00/00/0000"
        Me.k_GelTar.Name = "k_GelTar"
        Me.k_GelTar.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.k_GelTar.Size = New System.Drawing.Size(106, 20)
        Me.k_GelTar.TabIndex = 4
        Me.k_GelTar.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_GelTar.ValidatingType = GetType(Date)
        '
        'k_GitTar
        '
        Me.k_GitTar.AllowPromptAsInput = False
        Me.k_GitTar.Culture = New System.Globalization.CultureInfo("")
        Me.k_GitTar.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_GitTar.Location = New System.Drawing.Point(355, 94)
        Me.k_GitTar.Mask = "00/00/0000"
        Me.k_GitTar.Name = "k_GitTar"
        Me.k_GitTar.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.k_GitTar.Size = New System.Drawing.Size(106, 20)
        Me.k_GitTar.TabIndex = 3
        Me.k_GitTar.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.k_GitTar.ValidatingType = GetType(Date)
        '
        'k_Adi
        '
        Me.k_Adi.AcceptsReturn = True
        Me.k_Adi.BackColor = System.Drawing.SystemColors.Window
        Me.k_Adi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_Adi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_Adi.Location = New System.Drawing.Point(75, 13)
        Me.k_Adi.MaxLength = 0
        Me.k_Adi.Name = "k_Adi"
        Me.k_Adi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Adi.Size = New System.Drawing.Size(125, 20)
        Me.k_Adi.TabIndex = 7
        '
        'k_Soyadi
        '
        Me.k_Soyadi.AcceptsReturn = True
        Me.k_Soyadi.BackColor = System.Drawing.SystemColors.Window
        Me.k_Soyadi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_Soyadi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_Soyadi.Location = New System.Drawing.Point(355, 13)
        Me.k_Soyadi.MaxLength = 0
        Me.k_Soyadi.Name = "k_Soyadi"
        Me.k_Soyadi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Soyadi.Size = New System.Drawing.Size(125, 20)
        Me.k_Soyadi.TabIndex = 9
        '
        'k_OdaNo
        '
        Me.k_OdaNo.AcceptsReturn = True
        Me.k_OdaNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_OdaNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_OdaNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_OdaNo.Location = New System.Drawing.Point(75, 40)
        Me.k_OdaNo.MaxLength = 0
        Me.k_OdaNo.Name = "k_OdaNo"
        Me.k_OdaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_OdaNo.Size = New System.Drawing.Size(125, 20)
        Me.k_OdaNo.TabIndex = 11
        '
        'k_KimlikNo
        '
        Me.k_KimlikNo.AcceptsReturn = True
        Me.k_KimlikNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_KimlikNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_KimlikNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_KimlikNo.Location = New System.Drawing.Point(355, 40)
        Me.k_KimlikNo.MaxLength = 0
        Me.k_KimlikNo.Name = "k_KimlikNo"
        Me.k_KimlikNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_KimlikNo.Size = New System.Drawing.Size(125, 20)
        Me.k_KimlikNo.TabIndex = 13
        '
        'k_BabaAdi
        '
        Me.k_BabaAdi.AcceptsReturn = True
        Me.k_BabaAdi.BackColor = System.Drawing.SystemColors.Window
        Me.k_BabaAdi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_BabaAdi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_BabaAdi.Location = New System.Drawing.Point(75, 67)
        Me.k_BabaAdi.MaxLength = 0
        Me.k_BabaAdi.Name = "k_BabaAdi"
        Me.k_BabaAdi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_BabaAdi.Size = New System.Drawing.Size(125, 20)
        Me.k_BabaAdi.TabIndex = 15
        '
        'k_AnaAdi
        '
        Me.k_AnaAdi.AcceptsReturn = True
        Me.k_AnaAdi.BackColor = System.Drawing.SystemColors.Window
        Me.k_AnaAdi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_AnaAdi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_AnaAdi.Location = New System.Drawing.Point(355, 67)
        Me.k_AnaAdi.MaxLength = 0
        Me.k_AnaAdi.Name = "k_AnaAdi"
        Me.k_AnaAdi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_AnaAdi.Size = New System.Drawing.Size(125, 20)
        Me.k_AnaAdi.TabIndex = 17
        '
        'k_DogYer
        '
        Me.k_DogYer.AcceptsReturn = True
        Me.k_DogYer.BackColor = System.Drawing.SystemColors.Window
        Me.k_DogYer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_DogYer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_DogYer.Location = New System.Drawing.Point(75, 121)
        Me.k_DogYer.MaxLength = 0
        Me.k_DogYer.Name = "k_DogYer"
        Me.k_DogYer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_DogYer.Size = New System.Drawing.Size(125, 20)
        Me.k_DogYer.TabIndex = 22
        '
        'k_KimSeriNo
        '
        Me.k_KimSeriNo.AcceptsReturn = True
        Me.k_KimSeriNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_KimSeriNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_KimSeriNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_KimSeriNo.Location = New System.Drawing.Point(75, 148)
        Me.k_KimSeriNo.MaxLength = 0
        Me.k_KimSeriNo.Name = "k_KimSeriNo"
        Me.k_KimSeriNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_KimSeriNo.Size = New System.Drawing.Size(125, 20)
        Me.k_KimSeriNo.TabIndex = 24
        '
        'K_Uyrugu
        '
        Me.K_Uyrugu.BackColor = System.Drawing.SystemColors.Window
        Me.K_Uyrugu.Cursor = System.Windows.Forms.Cursors.Default
        Me.K_Uyrugu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.K_Uyrugu.ForeColor = System.Drawing.Color.Black
        Me.K_Uyrugu.Items.AddRange(New Object() {"",
            "Türkiye                                    TC",
            "Kuzey Kıbrıs Türk Cum.                   KKTC",
            "Afghanistan                               AFG",
            "Albania                                   ALB",
            "Algeria                                   DZA",
            "American Samoa                            ASM",
            "Andorra                                   AND",
            "Angola                                    AGO",
            "Anguilla                                  AIA",
            "Antarctica                                ATA",
            "Antigua And Barbuda                       ATG",
            "Argentina                                 ARG",
            "Armenia                                   ARM",
            "Aruba                                     ABW",
            "Australia                                 AUS",
            "Austria                                   AUT",
            "Azerbaijan                                AZE",
            "Bahamas                                   BHS",
            "Bahrain                                   BHR",
            "Bangladesh                                BGD",
            "Barbados                                  BRB",
            "Belarus                                   BLR",
            "Belgium                                   BEL",
            "Belize                                    BLZ",
            "Benin                                     BEN",
            "Bermuda                                   BMU",
            "Bhutan                                    BTN",
            "Bolivia                                   BOL",
            "Bosnia And Herzegovina                    BIH",
            "Botswana                                  BWA",
            "Bouvet Island                             BVT",
            "Brazil                                    BRA",
            "British Indian Ocean Territory            IOT",
            "Brunei Darussalam                         BRN",
            "Bulgaria                                  BGR",
            "Burkina Faso                              BFA",
            "Burundi                                   BDI",
            "Cambodia                                  KHM",
            "Cameroon                                  CMR",
            "Canada                                    CAN",
            "Cape Verde                                CPV",
            "Cayman Islands                            CYM",
            "Central African Republic                  CAF",
            "Chad                                      TCD",
            "Chile                                     CHL",
            "China                                     CHN",
            "Christmas Island                          CXR",
            "Cocos (Keeling) Islands                   CCK",
            "Colombia                                  COL",
            "Comoros                                   COM",
            "Congo Republic Of                         COG",
            "Congo Dem. Rep. Of(Zaire)                 COD",
            "Cook Islands                              COK",
            "Costa Rica                                CRI",
            "Cote Divoire                              CIV",
            "Croatia (Hrvatska)                        HRV",
            "Cuba                                      CUB",
            "Cyprus                                    CYP",
            "Czech Republic                            CZE",
            "Denmark                                   DNK",
            "Djibouti                                  DJI",
            "Dominica                                  DMA",
            "Dominican Republic                        DOM",
            "Ecuador                                   ECU",
            "Egypt                                     EGY",
            "El Salvador                               SLV",
            "Equatorial Guinea                         GNQ",
            "Eritrea                                   ERI",
            "Estonia                                   EST",
            "Ethiopia                                  ETH",
            "Faeroe Islands                            FRO",
            "Falkland Islands (Malvinas)               FLK",
            "Fiji                                      FJI",
            "Finland                                   FIN",
            "France                                    FRA",
            "French Guiana                             GUF",
            "French Polynesia                          PYF",
            "French Southern Territories               ATF",
            "Gabon                                     GAB",
            "Gambia                                    GMB",
            "Georgia                                   GEO",
            "Germany                                   DEU",
            "Ghana                                     GHA",
            "Gibraltar                                 GIB",
            "Greece                                    GRC",
            "Greenland                                 GRL",
            "Grenada                                   GRD",
            "Guadeloupe                                GLP",
            "Guam                                      GUM",
            "Guatemala                                 GTM",
            "Guernsey                                  GBG",
            "Guinea                                    GIN",
            "Guinea-Bissau                             GNB",
            "Guyana                                    GUY",
            "Haiti                                     HTI",
            "Heard And Mcdonald Islands                HMD",
            "Honduras                                  HND",
            "Hong Kong                                 HKG",
            "Hungary                                   HUN",
            "Iceland                                   ISL",
            "India                                     IND",
            "Indonesia                                 IDN",
            "Iran                                      IRN",
            "Iraq                                      IRQ",
            "Ireland                                   IRL",
            "Israel                                    ISR",
            "Italy                                     ITA",
            "Jamaica                                   JAM",
            "Japan                                     JPN",
            "Jersey                                    GBJ",
            "Jordan                                    JOR",
            "Kazakhstan                                KAZ",
            "Kenya                                     KEN",
            "Kiribati                                  KIR",
            "Korea (North Korea)                       PRK",
            "Korea (South Korea)                       KOR",
            "Kuwait                                    KWT",
            "Kyrgyzstan                                KGZ",
            "Lao People's Dem. Rep.                    LAO",
            "Latvia                                    LVA",
            "Lebanon                                   LBN",
            "Lesotho                                   LSO",
            "Liberia                                   LBR",
            "Libya                                     LBY",
            "Liechtenstein                             LIE",
            "Lithuania                                 LTU",
            "Luxembourg                                LUX",
            "Macao                                     MAC",
            "Macedonia                                 MKD",
            "Madagascar                                MDG",
            "Malawi                                    MWI",
            "Malaysia                                  MYS",
            "Maldives                                  MDV",
            "Mali                                      MLI",
            "Malta                                     MLT",
            "Marshall Islands                          MHL",
            "Martinique                                MTQ",
            "Mauritania                                MRT",
            "Mauritius                                 MUS",
            "Mayotte                                   MYT",
            "Mexico                                    MEX",
            "Micronesia                                FSM",
            "Moldova                                   MDA",
            "Monaco                                    MCO",
            "Mongolia                                  MNG",
            "Montserrat                                MSR",
            "Morocco                                   MAR",
            "Mozambique                                MOZ",
            "Myanmar (Burma)                           MMR",
            "Namibia                                   NAM",
            "Nauru                                     NRU",
            "Nepal                                     NPL",
            "Netherlands                               NLD",
            "Netherlands Antilles                      ANT",
            "New Caledonia                             NCL",
            "New Zealand                               NZL",
            "Nicaragua                                 NIC",
            "Niger                                     NER",
            "Nigeria                                   NGA",
            "Niue                                      NIU",
            "Norfolk Island                            NFK",
            "Northern Mariana Islands                  MNP",
            "Norway                                    NOR",
            "Oman                                      OMN",
            "Pakistan                                  PAK",
            "Palau                                     PLW",
            "Palestinian Territories                   PSE",
            "Panama                                    PAN",
            "Papua New Guinea                          PNG",
            "Paraguay                                  PRY",
            "Peru                                      PER",
            "Philippines                               PHL",
            "Pitcairn                                  PCN",
            "Poland                                    POL",
            "Portugal                                  PRT",
            "Puerto Rico                               PRI",
            "Qatar                                     QAT",
            "Réunion                                   REU",
            "Romania                                   ROU",
            "Russian Federation                        RUS",
            "Rwanda                                    RWA",
            "Saint Helena                              SHN",
            "Saint Kitts And Nevis                     KNA",
            "Saint Lucia                               LCA",
            "Saint Pierre And Miquelon                 SPM",
            "Saint Vincent & The Grenadines            VCT",
            "Samoa (Western Samoa)                     WSM",
            "San Marino                                SMR",
            "Sao Tome And Principe                     STP",
            "Saudi Arabia                              SAU",
            "Senegal                                   SEN",
            "Serbia And Montenegro                     SCG",
            "Seychelles                                SYC",
            "Sierra Leone                              SLE",
            "Singapore                                 SGP",
            "Slovakia                                  SVK",
            "Slovenia                                  SVN",
            "Solomon Islands                           SLB",
            "Somalia                                   SOM",
            "South Africa                              ZAF",
            "South Georgia & Sandwich Islands          SGS",
            "Spain                                     ESP",
            "Sri Lanka                                 LKA",
            "Sudan                                     SDN",
            "Suriname                                  SUR",
            "Svalbard And Jan Mayen                    SJM",
            "Swaziland                                 SWZ",
            "Sweden                                    SWE",
            "Switzerland                               CHE",
            "Syrian Arab Republic                      SYR",
            "Taiwan                                    TWN",
            "Tajikistan                                TJK",
            "Tanzania                                  TZA",
            "Thailand                                  THA",
            "Timor-Leste (East Timor)                  TLS",
            "Togo                                      TGO",
            "Tokelau                                   TKL",
            "Tonga                                     TON",
            "Trinidad And Tobago                       TTO",
            "Tunisia                                   TUN",
            "Turkmenistan                              TKM",
            "Turks And Caicos Islands                  TCA",
            "Tuvalu                                    TUV",
            "Uganda                                    UGA",
            "Ukraine                                   UKR",
            "United Arab Emirates                      ARE",
            "United Kingdom                            GBR",
            "United States                             USA",
            "United States Minor Outlying Islands      UMI",
            "Uruguay                                   URY",
            "Uzbekistan                                UZB",
            "Vanuatu                                   VUT",
            "Vatican City                              VAT",
            "Venezuela                                 VEN",
            "Viet Nam                                  VNM",
            "Virgin Islands( British)                  VGB",
            "Virgin Islands( U.S.)                     VIR",
            "Wallis And Futuna                         WLF",
            "Western Sahara (Spanish Sahara)           ESH",
            "Yemen                                     YEM",
            "Zambia                                    ZMB",
            "Zimbabwe                                  ZIM"})
        Me.K_Uyrugu.Location = New System.Drawing.Point(355, 148)
        Me.K_Uyrugu.Name = "K_Uyrugu"
        Me.K_Uyrugu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.K_Uyrugu.Size = New System.Drawing.Size(125, 21)
        Me.K_Uyrugu.TabIndex = 25
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.k_AileSiraNo)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_NfsKayMah)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_Email)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_Medeni)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_Cinsiyet)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_ArcPlkNo)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_SiraNo)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_KimTur)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_Telefon)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_NfsKayIl)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_NfsKayIlc)
        Me._SSTab1_TabPage1.Controls.Add(Me.k_CiltNo)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label24)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label23)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label16)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label15)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label12)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label11)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label10)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label9)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label8)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label3)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(490, 183)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Detay"
        '
        'k_Email
        '
        Me.k_Email.AcceptsReturn = True
        Me.k_Email.BackColor = System.Drawing.SystemColors.Window
        Me.k_Email.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_Email.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_Email.Location = New System.Drawing.Point(361, 149)
        Me.k_Email.MaxLength = 0
        Me.k_Email.Name = "k_Email"
        Me.k_Email.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Email.Size = New System.Drawing.Size(125, 20)
        Me.k_Email.TabIndex = 50
        '
        'k_Medeni
        '
        Me.k_Medeni.BackColor = System.Drawing.SystemColors.Window
        Me.k_Medeni.Cursor = System.Windows.Forms.Cursors.Default
        Me.k_Medeni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_Medeni.ForeColor = System.Drawing.Color.Black
        Me.k_Medeni.Items.AddRange(New Object() {"", "Evli      E", "Bekar     B"})
        Me.k_Medeni.Location = New System.Drawing.Point(361, 122)
        Me.k_Medeni.Name = "k_Medeni"
        Me.k_Medeni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Medeni.Size = New System.Drawing.Size(125, 21)
        Me.k_Medeni.TabIndex = 49
        '
        'k_Cinsiyet
        '
        Me.k_Cinsiyet.BackColor = System.Drawing.SystemColors.Window
        Me.k_Cinsiyet.Cursor = System.Windows.Forms.Cursors.Default
        Me.k_Cinsiyet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_Cinsiyet.ForeColor = System.Drawing.Color.Black
        Me.k_Cinsiyet.Items.AddRange(New Object() {"", "Erkek     E", "Kadın     K"})
        Me.k_Cinsiyet.Location = New System.Drawing.Point(113, 122)
        Me.k_Cinsiyet.Name = "k_Cinsiyet"
        Me.k_Cinsiyet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Cinsiyet.Size = New System.Drawing.Size(125, 21)
        Me.k_Cinsiyet.TabIndex = 48
        '
        'k_ArcPlkNo
        '
        Me.k_ArcPlkNo.AcceptsReturn = True
        Me.k_ArcPlkNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_ArcPlkNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_ArcPlkNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_ArcPlkNo.Location = New System.Drawing.Point(361, 95)
        Me.k_ArcPlkNo.MaxLength = 0
        Me.k_ArcPlkNo.Name = "k_ArcPlkNo"
        Me.k_ArcPlkNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_ArcPlkNo.Size = New System.Drawing.Size(125, 20)
        Me.k_ArcPlkNo.TabIndex = 47
        '
        'k_SiraNo
        '
        Me.k_SiraNo.AcceptsReturn = True
        Me.k_SiraNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_SiraNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_SiraNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_SiraNo.Location = New System.Drawing.Point(113, 95)
        Me.k_SiraNo.MaxLength = 0
        Me.k_SiraNo.Name = "k_SiraNo"
        Me.k_SiraNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_SiraNo.Size = New System.Drawing.Size(125, 20)
        Me.k_SiraNo.TabIndex = 46
        '
        'k_KimTur
        '
        Me.k_KimTur.BackColor = System.Drawing.SystemColors.Window
        Me.k_KimTur.Cursor = System.Windows.Forms.Cursors.Default
        Me.k_KimTur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.k_KimTur.ForeColor = System.Drawing.Color.Black
        Me.k_KimTur.Items.AddRange(New Object() {"", "Pasaport                P", "Avrupa Birliği Kimliği  A", "Nüfus Hüviyet Cüzdanı   N", "Ehliyet                 E", "Diğer                   D"})
        Me.k_KimTur.Location = New System.Drawing.Point(113, 14)
        Me.k_KimTur.Name = "k_KimTur"
        Me.k_KimTur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_KimTur.Size = New System.Drawing.Size(125, 21)
        Me.k_KimTur.TabIndex = 45
        '
        'k_Telefon
        '
        Me.k_Telefon.AcceptsReturn = True
        Me.k_Telefon.BackColor = System.Drawing.SystemColors.Window
        Me.k_Telefon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_Telefon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_Telefon.Location = New System.Drawing.Point(113, 149)
        Me.k_Telefon.MaxLength = 0
        Me.k_Telefon.Name = "k_Telefon"
        Me.k_Telefon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_Telefon.Size = New System.Drawing.Size(125, 20)
        Me.k_Telefon.TabIndex = 43
        '
        'k_NfsKayIl
        '
        Me.k_NfsKayIl.AcceptsReturn = True
        Me.k_NfsKayIl.BackColor = System.Drawing.SystemColors.Window
        Me.k_NfsKayIl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_NfsKayIl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_NfsKayIl.Location = New System.Drawing.Point(361, 14)
        Me.k_NfsKayIl.MaxLength = 0
        Me.k_NfsKayIl.Name = "k_NfsKayIl"
        Me.k_NfsKayIl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_NfsKayIl.Size = New System.Drawing.Size(125, 20)
        Me.k_NfsKayIl.TabIndex = 31
        '
        'k_NfsKayIlc
        '
        Me.k_NfsKayIlc.AcceptsReturn = True
        Me.k_NfsKayIlc.BackColor = System.Drawing.SystemColors.Window
        Me.k_NfsKayIlc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_NfsKayIlc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_NfsKayIlc.Location = New System.Drawing.Point(113, 41)
        Me.k_NfsKayIlc.MaxLength = 0
        Me.k_NfsKayIlc.Name = "k_NfsKayIlc"
        Me.k_NfsKayIlc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_NfsKayIlc.Size = New System.Drawing.Size(125, 20)
        Me.k_NfsKayIlc.TabIndex = 30
        '
        'k_CiltNo
        '
        Me.k_CiltNo.AcceptsReturn = True
        Me.k_CiltNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_CiltNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.k_CiltNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.k_CiltNo.Location = New System.Drawing.Point(113, 68)
        Me.k_CiltNo.MaxLength = 0
        Me.k_CiltNo.Name = "k_CiltNo"
        Me.k_CiltNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_CiltNo.Size = New System.Drawing.Size(125, 20)
        Me.k_CiltNo.TabIndex = 28
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(247, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(72, 18)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "E-Mail"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(7, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(62, 16)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Telefon No"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 125)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(62, 16)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Cinsiyet"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(247, 125)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(72, 18)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Medeni Hali"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(7, 98)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(62, 16)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Sıra No"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(247, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(78, 18)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Araç Plaka No "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(62, 15)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Kimlik Türü"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(247, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(114, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Son 14 Gün. Bul.  Ülk."
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(105, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Kon. Son. Sey. Planı"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(247, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(105, 15)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Covid-19 geçirdi mi?"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Ateşi"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(247, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Maske"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(351, 218)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(67, 23)
        Me.Command2.TabIndex = 0
        Me.Command2.Text = "&Tamam"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(426, 218)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(67, 23)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "&Vazgeç"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'RcrMonthCal
        '
        Me.RcrMonthCal.BackColor = System.Drawing.Color.White
        Me.RcrMonthCal.ForeColor = System.Drawing.Color.Black
        Me.RcrMonthCal.Location = New System.Drawing.Point(18, 60)
        Me.RcrMonthCal.MaxSelectionCount = 1
        Me.RcrMonthCal.Name = "RcrMonthCal"
        Me.RcrMonthCal.ShowToday = False
        Me.RcrMonthCal.ShowTodayCircle = False
        Me.RcrMonthCal.TabIndex = 74
        Me.RcrMonthCal.TabStop = False
        Me.RcrMonthCal.TitleBackColor = System.Drawing.Color.CornflowerBlue
        Me.RcrMonthCal.TitleForeColor = System.Drawing.Color.White
        Me.RcrMonthCal.Visible = False
        '
        'k_AileSiraNo
        '
        Me.k_AileSiraNo.BackColor = System.Drawing.SystemColors.Window
        Me.k_AileSiraNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.k_AileSiraNo.ForeColor = System.Drawing.Color.Black
        Me.k_AileSiraNo.Items.AddRange(New Object() {"", "Verildi", "Verilmedi"})
        Me.k_AileSiraNo.Location = New System.Drawing.Point(361, 68)
        Me.k_AileSiraNo.Name = "k_AileSiraNo"
        Me.k_AileSiraNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_AileSiraNo.Size = New System.Drawing.Size(125, 21)
        Me.k_AileSiraNo.TabIndex = 93
        '
        'k_NfsKayMah
        '
        Me.k_NfsKayMah.BackColor = System.Drawing.SystemColors.Window
        Me.k_NfsKayMah.Cursor = System.Windows.Forms.Cursors.Default
        Me.k_NfsKayMah.ForeColor = System.Drawing.Color.Black
        Me.k_NfsKayMah.Items.AddRange(New Object() {"", "Evet", "Hayır"})
        Me.k_NfsKayMah.Location = New System.Drawing.Point(361, 41)
        Me.k_NfsKayMah.Name = "k_NfsKayMah"
        Me.k_NfsKayMah.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.k_NfsKayMah.Size = New System.Drawing.Size(125, 21)
        Me.k_NfsKayMah.TabIndex = 92
        '
        'Form10
        '
        Me.AcceptButton = Me.Command2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(501, 247)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.RcrMonthCal)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(119, 92)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rapor Kriterleri"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage0.PerformLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
