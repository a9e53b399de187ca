Partial Class Form17
    Inherits System.Windows.Forms.Form

    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents TxtOdaTmzGun As System.Windows.Forms.TextBox
    Public WithEvents BtnGenKay As System.Windows.Forms.Button
    Public WithEvents TxtOtelAdi As System.Windows.Forms.TextBox
    Public WithEvents KonTesKod As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _TamimLabel_2 As System.Windows.Forms.Label
    Public WithEvents _TamimFrame_0 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents TxtOdaOzl As System.Windows.Forms.TextBox
    Public WithEvents CmbOdaTipi As System.Windows.Forms.ComboBox
    Public WithEvents BtnOdaTmz As System.Windows.Forms.Button
    Public WithEvents BtnOdaSil As System.Windows.Forms.Button
    Public WithEvents TxtOdaNo As System.Windows.Forms.TextBox
    Public WithEvents BtnOdaKay As System.Windows.Forms.Button
    Public WithEvents _TamimLabel_20 As System.Windows.Forms.Label
    Public WithEvents _TamimLabel_18 As System.Windows.Forms.Label
    Public WithEvents _TamimLine_22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLine_21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLine_15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLabel_16 As System.Windows.Forms.Label
    Public WithEvents _TamimLabel_15 As System.Windows.Forms.Label
    Public WithEvents _TamimFrame_4 As System.Windows.Forms.GroupBox
    Public WithEvents TxtOdaTip As System.Windows.Forms.TextBox
    Public WithEvents BtnOdaTipSil As System.Windows.Forms.Button
    Public WithEvents BtnOdaTipKay As System.Windows.Forms.Button
    Public WithEvents BtnOdaTipTmz As System.Windows.Forms.Button
    Public WithEvents _TamimLabel_12 As System.Windows.Forms.Label
    Public WithEvents _TamimLine_8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLine_20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLabel_14 As System.Windows.Forms.Label
    Public WithEvents _TamimFrame_3 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents adi As System.Windows.Forms.TextBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents kulkod As System.Windows.Forms.TextBox
    Public WithEvents kulsif As System.Windows.Forms.TextBox
    Public WithEvents supervisor As System.Windows.Forms.CheckBox
    Public WithEvents _TamimLabel_0 As System.Windows.Forms.Label
    Public WithEvents _TamimLine_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _TamimLine_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me._TamimFrame_0 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtOtelAdi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.KonTesKod = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtOdaTmzGun = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CmbOtoXmlRpType = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtKonFormText = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtAnBilSif = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtAnBilTC = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtKonakVer = New System.Windows.Forms.TextBox()
        Me._TamimLabel_2 = New System.Windows.Forms.Label()
        Me.VerDiz = New System.Windows.Forms.TextBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DbBackDiz = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.XmlRapDiz = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.BtnGenKay = New System.Windows.Forms.Button()
        Me._TamimFrame_3 = New System.Windows.Forms.GroupBox()
        Me._TamimFrame_4 = New System.Windows.Forms.GroupBox()
        Me.OdaTipGrd = New System.Windows.Forms.DataGridView()
        Me._TamimLabel_14 = New System.Windows.Forms.Label()
        Me._TamimLabel_12 = New System.Windows.Forms.Label()
        Me.TxtOdaTip = New System.Windows.Forms.TextBox()
        Me.BtnOdaTipKay = New System.Windows.Forms.Button()
        Me.BtnOdaTipSil = New System.Windows.Forms.Button()
        Me.BtnOdaTipTmz = New System.Windows.Forms.Button()
        Me.OdaGrd = New System.Windows.Forms.DataGridView()
        Me._TamimLabel_15 = New System.Windows.Forms.Label()
        Me._TamimLabel_16 = New System.Windows.Forms.Label()
        Me.TxtOdaNo = New System.Windows.Forms.TextBox()
        Me._TamimLabel_18 = New System.Windows.Forms.Label()
        Me.CmbOdaTipi = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtOdaKat = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtOdaTel = New System.Windows.Forms.TextBox()
        Me._TamimLabel_20 = New System.Windows.Forms.Label()
        Me.TxtOdaOzl = New System.Windows.Forms.TextBox()
        Me.BtnOdaKay = New System.Windows.Forms.Button()
        Me.BtnOdaSil = New System.Windows.Forms.Button()
        Me.BtnOdaTmz = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.KulGrd = New System.Windows.Forms.DataGridView()
        Me._TamimLabel_0 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.adi = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.kulkod = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.kulsif = New System.Windows.Forms.TextBox()
        Me.supervisor = New System.Windows.Forms.CheckBox()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GrdFatBil = New System.Windows.Forms.DataGridView()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtMusAdi = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtVerNo = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtUnvan = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtVerDa = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtAdres1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtAdres2 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AkbsProgDiz = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AkbsProgSif = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AkbsMailAddrs = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ChckGonTar = New System.Windows.Forms.CheckBox()
        Me.OGSEnable = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.XmlGonSaat = New System.Windows.Forms.MaskedTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EgmEndPoint = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OptSendAkbs = New System.Windows.Forms.RadioButton()
        Me.OptSendWeb = New System.Windows.Forms.RadioButton()
        Me.BtnOtoAkbsTest = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtRadCliPath = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtRadLogFoldPath = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtRouterAccLogFoldPath = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtRouterWebHisLogFoldPath = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtCommLogFoldPath = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtWiFiPass = New System.Windows.Forms.TextBox()
        Me.BtnWiFiKaydet = New System.Windows.Forms.Button()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me._TamimLine_8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_20 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me._TamimLine_15 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_21 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_22 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_24 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me._TamimLine_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._TamimLine_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KulGrdCol0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KulGrdCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KulGrdCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KulGrdCol3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KulGrdCol4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdFatBilCol6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me._SSTab1_TabPage4.SuspendLayout()
        Me._SSTab1_TabPage5.SuspendLayout()
        Me._TamimFrame_0.SuspendLayout()
        Me._TamimFrame_3.SuspendLayout()
        Me._TamimFrame_4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.OdaTipGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OdaGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KulGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdFatBil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage5)
        Me.SSTab1.Location = New System.Drawing.Point(8, 8)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(620, 450)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me._TamimFrame_0)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Genel"
        Me._SSTab1_TabPage0.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me._TamimFrame_3)
        Me._SSTab1_TabPage1.Controls.Add(Me._TamimFrame_4)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Oda Tanımları"
        Me._SSTab1_TabPage1.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Controls.Add(Me.Frame1)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "Kullanıcılar"
        Me._SSTab1_TabPage2.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage3
        '
        Me._SSTab1_TabPage3.Controls.Add(Me.GroupBox2)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = "Fatura Müşterileri"
        Me._SSTab1_TabPage3.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage4
        '
        Me._SSTab1_TabPage4.Controls.Add(Me.GroupBox1)
        Me._SSTab1_TabPage4.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
        Me._SSTab1_TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage4.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage4.TabIndex = 4
        Me._SSTab1_TabPage4.Text = "AKBS"
        Me._SSTab1_TabPage4.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage5
        '
        Me._SSTab1_TabPage5.Controls.Add(Me.Label30)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtRadCliPath)
        Me._SSTab1_TabPage5.Controls.Add(Me.Button9)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label28)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtRadLogFoldPath)
        Me._SSTab1_TabPage5.Controls.Add(Me.Button10)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label26)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtRouterAccLogFoldPath)
        Me._SSTab1_TabPage5.Controls.Add(Me.Button11)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label31)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtRouterWebHisLogFoldPath)
        Me._SSTab1_TabPage5.Controls.Add(Me.Button12)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label32)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtCommLogFoldPath)
        Me._SSTab1_TabPage5.Controls.Add(Me.Button13)
        Me._SSTab1_TabPage5.Controls.Add(Me.Label29)
        Me._SSTab1_TabPage5.Controls.Add(Me.TxtWiFiPass)
        Me._SSTab1_TabPage5.Controls.Add(Me.BtnWiFiKaydet)
        Me._SSTab1_TabPage5.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage5.Name = "_SSTab1_TabPage5"
        Me._SSTab1_TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me._SSTab1_TabPage5.Size = New System.Drawing.Size(612, 424)
        Me._SSTab1_TabPage5.TabIndex = 5
        Me._SSTab1_TabPage5.Text = "WiFi / Radius"
        Me._SSTab1_TabPage5.UseVisualStyleBackColor = True
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(538, 466)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(90, 26)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "&Kapat"
        Me.Command1.UseVisualStyleBackColor = True
        '
        '_TamimFrame_0
        '
        Me._TamimFrame_0.Controls.Add(Me.Label1)
        Me._TamimFrame_0.Controls.Add(Me.TxtOtelAdi)
        Me._TamimFrame_0.Controls.Add(Me.Label2)
        Me._TamimFrame_0.Controls.Add(Me.KonTesKod)
        Me._TamimFrame_0.Controls.Add(Me.Label6)
        Me._TamimFrame_0.Controls.Add(Me.TxtOdaTmzGun)
        Me._TamimFrame_0.Controls.Add(Me.Check1)
        Me._TamimFrame_0.Controls.Add(Me.Check2)
        Me._TamimFrame_0.Controls.Add(Me.Label14)
        Me._TamimFrame_0.Controls.Add(Me.CmbOtoXmlRpType)
        Me._TamimFrame_0.Controls.Add(Me.Label24)
        Me._TamimFrame_0.Controls.Add(Me.TxtKonFormText)
        Me._TamimFrame_0.Controls.Add(Me.Label27)
        Me._TamimFrame_0.Controls.Add(Me.TxtAnBilSif)
        Me._TamimFrame_0.Controls.Add(Me.Label34)
        Me._TamimFrame_0.Controls.Add(Me.TxtAnBilTC)
        Me._TamimFrame_0.Controls.Add(Me.Label33)
        Me._TamimFrame_0.Controls.Add(Me.TxtKonakVer)
        Me._TamimFrame_0.Controls.Add(Me._TamimLabel_2)
        Me._TamimFrame_0.Controls.Add(Me.VerDiz)
        Me._TamimFrame_0.Controls.Add(Me.Command2)
        Me._TamimFrame_0.Controls.Add(Me.Label23)
        Me._TamimFrame_0.Controls.Add(Me.DbBackDiz)
        Me._TamimFrame_0.Controls.Add(Me.Button7)
        Me._TamimFrame_0.Controls.Add(Me.Label8)
        Me._TamimFrame_0.Controls.Add(Me.XmlRapDiz)
        Me._TamimFrame_0.Controls.Add(Me.Button3)
        Me._TamimFrame_0.Controls.Add(Me.Button8)
        Me._TamimFrame_0.Controls.Add(Me.BtnGenKay)
        Me._TamimFrame_0.Location = New System.Drawing.Point(6, 6)
        Me._TamimFrame_0.Name = "_TamimFrame_0"
        Me._TamimFrame_0.Size = New System.Drawing.Size(600, 412)
        Me._TamimFrame_0.TabIndex = 0
        Me._TamimFrame_0.TabStop = False
        Me._TamimFrame_0.Text = "Genel Tanımlar"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Otel Adı"
        '
        'TxtOtelAdi
        '
        Me.TxtOtelAdi.Location = New System.Drawing.Point(220, 22)
        Me.TxtOtelAdi.MaxLength = 50
        Me.TxtOtelAdi.Name = "TxtOtelAdi"
        Me.TxtOtelAdi.Size = New System.Drawing.Size(340, 20)
        Me.TxtOtelAdi.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tesis Kodu"
        '
        'KonTesKod
        '
        Me.KonTesKod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.KonTesKod.Location = New System.Drawing.Point(220, 48)
        Me.KonTesKod.Name = "KonTesKod"
        Me.KonTesKod.Size = New System.Drawing.Size(120, 20)
        Me.KonTesKod.TabIndex = 3
        Me.KonTesKod.Text = ""
        Me.KonTesKod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Oda Temizlik Periyodu (Gün)"
        '
        'TxtOdaTmzGun
        '
        Me.TxtOdaTmzGun.Location = New System.Drawing.Point(220, 74)
        Me.TxtOdaTmzGun.MaxLength = 3
        Me.TxtOdaTmzGun.Name = "TxtOdaTmzGun"
        Me.TxtOdaTmzGun.Size = New System.Drawing.Size(50, 20)
        Me.TxtOdaTmzGun.TabIndex = 5
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(12, 100)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(250, 20)
        Me.Check1.TabIndex = 6
        Me.Check1.Text = "Kullanıcı Girişini Atla"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(300, 100)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(270, 20)
        Me.Check2.TabIndex = 7
        Me.Check2.Text = "Eksik Bilgi Kontrolü Yap"
        Me.Check2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(202, 16)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Otomatik XML Raporu"
        '
        'CmbOtoXmlRpType
        '
        Me.CmbOtoXmlRpType.Items.AddRange(New Object() {"XML İçerik Raporu (Detaylı)", "XML İçerik Raporu (Özet)"})
        Me.CmbOtoXmlRpType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOtoXmlRpType.Location = New System.Drawing.Point(220, 126)
        Me.CmbOtoXmlRpType.Name = "CmbOtoXmlRpType"
        Me.CmbOtoXmlRpType.Size = New System.Drawing.Size(250, 20)
        Me.CmbOtoXmlRpType.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 155)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(202, 16)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Konaklama Belgesi Metni"
        '
        'TxtKonFormText
        '
        Me.TxtKonFormText.Location = New System.Drawing.Point(220, 152)
        Me.TxtKonFormText.MaxLength = 255
        Me.TxtKonFormText.Multiline = True
        Me.TxtKonFormText.Name = "TxtKonFormText"
        Me.TxtKonFormText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtKonFormText.Size = New System.Drawing.Size(340, 44)
        Me.TxtKonFormText.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(12, 205)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(202, 16)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "EGM Anlık Bildirim Şifresi"
        '
        'TxtAnBilSif
        '
        Me.TxtAnBilSif.Location = New System.Drawing.Point(220, 202)
        Me.TxtAnBilSif.MaxLength = 50
        Me.TxtAnBilSif.Name = "TxtAnBilSif"
        Me.TxtAnBilSif.Size = New System.Drawing.Size(150, 20)
        Me.TxtAnBilSif.TabIndex = 13
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(12, 231)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(202, 16)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "EGM Anlık Bildirim TC Kimlik No"
        '
        'TxtAnBilTC
        '
        Me.TxtAnBilTC.Location = New System.Drawing.Point(220, 228)
        Me.TxtAnBilTC.MaxLength = 11
        Me.TxtAnBilTC.Name = "TxtAnBilTC"
        Me.TxtAnBilTC.Size = New System.Drawing.Size(150, 20)
        Me.TxtAnBilTC.TabIndex = 15
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(12, 257)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(202, 16)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Konaklama Vergisi Oranı (%)"
        '
        'TxtKonakVer
        '
        Me.TxtKonakVer.Location = New System.Drawing.Point(220, 254)
        Me.TxtKonakVer.MaxLength = 6
        Me.TxtKonakVer.Name = "TxtKonakVer"
        Me.TxtKonakVer.Size = New System.Drawing.Size(60, 20)
        Me.TxtKonakVer.TabIndex = 17
        '
        '_TamimLabel_2
        '
        Me._TamimLabel_2.Location = New System.Drawing.Point(12, 283)
        Me._TamimLabel_2.Name = "_TamimLabel_2"
        Me._TamimLabel_2.Size = New System.Drawing.Size(202, 16)
        Me._TamimLabel_2.TabIndex = 18
        Me._TamimLabel_2.Text = "XML Dizini"
        '
        'VerDiz
        '
        Me.VerDiz.Location = New System.Drawing.Point(220, 280)
        Me.VerDiz.MaxLength = 255
        Me.VerDiz.Name = "VerDiz"
        Me.VerDiz.Size = New System.Drawing.Size(306, 20)
        Me.VerDiz.TabIndex = 19
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(530, 279)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(30, 22)
        Me.Command2.TabIndex = 20
        Me.Command2.Text = "..."
        Me.Command2.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(12, 309)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(202, 16)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "Veritabanı Yedek Dizini"
        '
        'DbBackDiz
        '
        Me.DbBackDiz.Location = New System.Drawing.Point(220, 306)
        Me.DbBackDiz.MaxLength = 255
        Me.DbBackDiz.Name = "DbBackDiz"
        Me.DbBackDiz.Size = New System.Drawing.Size(306, 20)
        Me.DbBackDiz.TabIndex = 22
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(530, 305)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 22)
        Me.Button7.TabIndex = 23
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 335)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(202, 16)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "XML Raporları Dizini"
        '
        'XmlRapDiz
        '
        Me.XmlRapDiz.Location = New System.Drawing.Point(220, 332)
        Me.XmlRapDiz.MaxLength = 255
        Me.XmlRapDiz.Name = "XmlRapDiz"
        Me.XmlRapDiz.Size = New System.Drawing.Size(306, 20)
        Me.XmlRapDiz.TabIndex = 25
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(530, 331)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 22)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(12, 366)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.TabIndex = 27
        Me.Button8.Text = "İl / İlçe Aktar"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'BtnGenKay
        '
        Me.BtnGenKay.Enabled = False
        Me.BtnGenKay.Location = New System.Drawing.Point(488, 366)
        Me.BtnGenKay.Name = "BtnGenKay"
        Me.BtnGenKay.Size = New System.Drawing.Size(100, 26)
        Me.BtnGenKay.TabIndex = 28
        Me.BtnGenKay.Text = "&Kaydet"
        Me.BtnGenKay.UseVisualStyleBackColor = True
        '
        '_TamimFrame_3
        '
        Me._TamimFrame_3.Controls.Add(Me.OdaTipGrd)
        Me._TamimFrame_3.Controls.Add(Me._TamimLabel_14)
        Me._TamimFrame_3.Controls.Add(Me._TamimLabel_12)
        Me._TamimFrame_3.Controls.Add(Me.TxtOdaTip)
        Me._TamimFrame_3.Controls.Add(Me.BtnOdaTipKay)
        Me._TamimFrame_3.Controls.Add(Me.BtnOdaTipSil)
        Me._TamimFrame_3.Controls.Add(Me.BtnOdaTipTmz)
        Me._TamimFrame_3.Controls.Add(Me.ShapeContainer2)
        Me._TamimFrame_3.Location = New System.Drawing.Point(6, 6)
        Me._TamimFrame_3.Name = "_TamimFrame_3"
        Me._TamimFrame_3.Size = New System.Drawing.Size(200, 412)
        Me._TamimFrame_3.TabIndex = 0
        Me._TamimFrame_3.TabStop = False
        Me._TamimFrame_3.Text = "Oda Tipleri"
        '
        '_TamimFrame_4
        '
        Me._TamimFrame_4.Controls.Add(Me.OdaGrd)
        Me._TamimFrame_4.Controls.Add(Me._TamimLabel_15)
        Me._TamimFrame_4.Controls.Add(Me._TamimLabel_16)
        Me._TamimFrame_4.Controls.Add(Me.TxtOdaNo)
        Me._TamimFrame_4.Controls.Add(Me._TamimLabel_18)
        Me._TamimFrame_4.Controls.Add(Me.CmbOdaTipi)
        Me._TamimFrame_4.Controls.Add(Me.Label11)
        Me._TamimFrame_4.Controls.Add(Me.TxtOdaKat)
        Me._TamimFrame_4.Controls.Add(Me.Label12)
        Me._TamimFrame_4.Controls.Add(Me.TxtOdaTel)
        Me._TamimFrame_4.Controls.Add(Me._TamimLabel_20)
        Me._TamimFrame_4.Controls.Add(Me.TxtOdaOzl)
        Me._TamimFrame_4.Controls.Add(Me.BtnOdaKay)
        Me._TamimFrame_4.Controls.Add(Me.BtnOdaSil)
        Me._TamimFrame_4.Controls.Add(Me.BtnOdaTmz)
        Me._TamimFrame_4.Controls.Add(Me.ShapeContainer1)
        Me._TamimFrame_4.Location = New System.Drawing.Point(212, 6)
        Me._TamimFrame_4.Name = "_TamimFrame_4"
        Me._TamimFrame_4.Size = New System.Drawing.Size(394, 412)
        Me._TamimFrame_4.TabIndex = 1
        Me._TamimFrame_4.TabStop = False
        Me._TamimFrame_4.Text = "Odalar"
        '
        'OdaTipGrd
        '
        Me.OdaTipGrd.AllowUserToAddRows = False
        Me.OdaTipGrd.AllowUserToDeleteRows = False
        Me.OdaTipGrd.AllowUserToResizeRows = False
        Me.OdaTipGrd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.OdaTipGrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OdaTipGrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.OdaTipGrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.OdaTipGrd.Location = New System.Drawing.Point(10, 20)
        Me.OdaTipGrd.MultiSelect = False
        Me.OdaTipGrd.Name = "OdaTipGrd"
        Me.OdaTipGrd.ReadOnly = True
        Me.OdaTipGrd.RowHeadersVisible = False
        Me.OdaTipGrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OdaTipGrd.Size = New System.Drawing.Size(180, 190)
        Me.OdaTipGrd.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "Oda Tipi"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "No"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        '_TamimLabel_14
        '
        Me._TamimLabel_14.ForeColor = System.Drawing.Color.Gray
        Me._TamimLabel_14.Location = New System.Drawing.Point(10, 214)
        Me._TamimLabel_14.Name = "_TamimLabel_14"
        Me._TamimLabel_14.Size = New System.Drawing.Size(180, 28)
        Me._TamimLabel_14.TabIndex = 1
        Me._TamimLabel_14.Text = "En fazla 5 oda tipi tanımlanabilir."
        '
        '_TamimLabel_12
        '
        Me._TamimLabel_12.Location = New System.Drawing.Point(10, 254)
        Me._TamimLabel_12.Name = "_TamimLabel_12"
        Me._TamimLabel_12.Size = New System.Drawing.Size(180, 16)
        Me._TamimLabel_12.TabIndex = 2
        Me._TamimLabel_12.Text = "Oda Tipi Adı"
        '
        'TxtOdaTip
        '
        Me.TxtOdaTip.Location = New System.Drawing.Point(10, 272)
        Me.TxtOdaTip.MaxLength = 30
        Me.TxtOdaTip.Name = "TxtOdaTip"
        Me.TxtOdaTip.Size = New System.Drawing.Size(180, 20)
        Me.TxtOdaTip.TabIndex = 3
        '
        'BtnOdaTipKay
        '
        Me.BtnOdaTipKay.Enabled = False
        Me.BtnOdaTipKay.Location = New System.Drawing.Point(10, 304)
        Me.BtnOdaTipKay.Name = "BtnOdaTipKay"
        Me.BtnOdaTipKay.Size = New System.Drawing.Size(58, 24)
        Me.BtnOdaTipKay.TabIndex = 4
        Me.BtnOdaTipKay.Text = "&Kaydet"
        Me.BtnOdaTipKay.UseVisualStyleBackColor = True
        '
        'BtnOdaTipSil
        '
        Me.BtnOdaTipSil.Enabled = False
        Me.BtnOdaTipSil.Location = New System.Drawing.Point(71, 304)
        Me.BtnOdaTipSil.Name = "BtnOdaTipSil"
        Me.BtnOdaTipSil.Size = New System.Drawing.Size(58, 24)
        Me.BtnOdaTipSil.TabIndex = 5
        Me.BtnOdaTipSil.Text = "&Sil"
        Me.BtnOdaTipSil.UseVisualStyleBackColor = True
        '
        'BtnOdaTipTmz
        '
        Me.BtnOdaTipTmz.Location = New System.Drawing.Point(132, 304)
        Me.BtnOdaTipTmz.Name = "BtnOdaTipTmz"
        Me.BtnOdaTipTmz.Size = New System.Drawing.Size(58, 24)
        Me.BtnOdaTipTmz.TabIndex = 6
        Me.BtnOdaTipTmz.Text = "&Temizle"
        Me.BtnOdaTipTmz.UseVisualStyleBackColor = True
        '
        'OdaGrd
        '
        Me.OdaGrd.AllowUserToAddRows = False
        Me.OdaGrd.AllowUserToDeleteRows = False
        Me.OdaGrd.AllowUserToResizeRows = False
        Me.OdaGrd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.OdaGrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OdaGrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column3, Me.Column4, Me.DataGridViewTextBoxColumn3})
        Me.OdaGrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.OdaGrd.Location = New System.Drawing.Point(10, 20)
        Me.OdaGrd.MultiSelect = False
        Me.OdaGrd.Name = "OdaGrd"
        Me.OdaGrd.ReadOnly = True
        Me.OdaGrd.RowHeadersVisible = False
        Me.OdaGrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OdaGrd.Size = New System.Drawing.Size(374, 190)
        Me.OdaGrd.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Oda No"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Oda Tipi"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'Column3
        '
        Me.Column3.HeaderText = "Kat"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 45
        '
        'Column4
        '
        Me.Column4.HeaderText = "Telefon"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Özellik"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        '_TamimLabel_15
        '
        Me._TamimLabel_15.ForeColor = System.Drawing.Color.Gray
        Me._TamimLabel_15.Location = New System.Drawing.Point(10, 214)
        Me._TamimLabel_15.Name = "_TamimLabel_15"
        Me._TamimLabel_15.Size = New System.Drawing.Size(374, 28)
        Me._TamimLabel_15.TabIndex = 1
        Me._TamimLabel_15.Text = "Birden çok oda için aralık (101-110) veya liste (101,102) yazılabilir."
        '
        '_TamimLabel_16
        '
        Me._TamimLabel_16.Location = New System.Drawing.Point(10, 257)
        Me._TamimLabel_16.Name = "_TamimLabel_16"
        Me._TamimLabel_16.Size = New System.Drawing.Size(70, 16)
        Me._TamimLabel_16.TabIndex = 2
        Me._TamimLabel_16.Text = "Oda No"
        '
        'TxtOdaNo
        '
        Me.TxtOdaNo.Location = New System.Drawing.Point(84, 254)
        Me.TxtOdaNo.MaxLength = 30
        Me.TxtOdaNo.Name = "TxtOdaNo"
        Me.TxtOdaNo.Size = New System.Drawing.Size(90, 20)
        Me.TxtOdaNo.TabIndex = 3
        '
        '_TamimLabel_18
        '
        Me._TamimLabel_18.Location = New System.Drawing.Point(190, 257)
        Me._TamimLabel_18.Name = "_TamimLabel_18"
        Me._TamimLabel_18.Size = New System.Drawing.Size(60, 16)
        Me._TamimLabel_18.TabIndex = 4
        Me._TamimLabel_18.Text = "Oda Tipi"
        '
        'CmbOdaTipi
        '
        Me.CmbOdaTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOdaTipi.Location = New System.Drawing.Point(254, 254)
        Me.CmbOdaTipi.Name = "CmbOdaTipi"
        Me.CmbOdaTipi.Size = New System.Drawing.Size(130, 21)
        Me.CmbOdaTipi.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Kat"
        '
        'TxtOdaKat
        '
        Me.TxtOdaKat.Location = New System.Drawing.Point(84, 280)
        Me.TxtOdaKat.MaxLength = 10
        Me.TxtOdaKat.Name = "TxtOdaKat"
        Me.TxtOdaKat.Size = New System.Drawing.Size(90, 20)
        Me.TxtOdaKat.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(190, 283)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 16)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Telefon"
        '
        'TxtOdaTel
        '
        Me.TxtOdaTel.Location = New System.Drawing.Point(254, 280)
        Me.TxtOdaTel.MaxLength = 20
        Me.TxtOdaTel.Name = "TxtOdaTel"
        Me.TxtOdaTel.Size = New System.Drawing.Size(130, 20)
        Me.TxtOdaTel.TabIndex = 9
        '
        '_TamimLabel_20
        '
        Me._TamimLabel_20.Location = New System.Drawing.Point(10, 309)
        Me._TamimLabel_20.Name = "_TamimLabel_20"
        Me._TamimLabel_20.Size = New System.Drawing.Size(70, 16)
        Me._TamimLabel_20.TabIndex = 10
        Me._TamimLabel_20.Text = "Özellik"
        '
        'TxtOdaOzl
        '
        Me.TxtOdaOzl.Location = New System.Drawing.Point(84, 306)
        Me.TxtOdaOzl.MaxLength = 50
        Me.TxtOdaOzl.Name = "TxtOdaOzl"
        Me.TxtOdaOzl.Size = New System.Drawing.Size(300, 20)
        Me.TxtOdaOzl.TabIndex = 11
        '
        'BtnOdaKay
        '
        Me.BtnOdaKay.Enabled = False
        Me.BtnOdaKay.Location = New System.Drawing.Point(150, 338)
        Me.BtnOdaKay.Name = "BtnOdaKay"
        Me.BtnOdaKay.Size = New System.Drawing.Size(74, 24)
        Me.BtnOdaKay.TabIndex = 12
        Me.BtnOdaKay.Text = "&Kaydet"
        Me.BtnOdaKay.UseVisualStyleBackColor = True
        '
        'BtnOdaSil
        '
        Me.BtnOdaSil.Enabled = False
        Me.BtnOdaSil.Location = New System.Drawing.Point(228, 338)
        Me.BtnOdaSil.Name = "BtnOdaSil"
        Me.BtnOdaSil.Size = New System.Drawing.Size(74, 24)
        Me.BtnOdaSil.TabIndex = 13
        Me.BtnOdaSil.Text = "&Sil"
        Me.BtnOdaSil.UseVisualStyleBackColor = True
        '
        'BtnOdaTmz
        '
        Me.BtnOdaTmz.Location = New System.Drawing.Point(306, 338)
        Me.BtnOdaTmz.Name = "BtnOdaTmz"
        Me.BtnOdaTmz.Size = New System.Drawing.Size(74, 24)
        Me.BtnOdaTmz.TabIndex = 14
        Me.BtnOdaTmz.Text = "&Temizle"
        Me.BtnOdaTmz.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.KulGrd)
        Me.Frame1.Controls.Add(Me._TamimLabel_0)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.adi)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.kulkod)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.kulsif)
        Me.Frame1.Controls.Add(Me.supervisor)
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.ShapeContainer3)
        Me.Frame1.Location = New System.Drawing.Point(6, 6)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(600, 412)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Kullanıcılar"
        '
        'KulGrd
        '
        Me.KulGrd.AllowUserToAddRows = False
        Me.KulGrd.AllowUserToDeleteRows = False
        Me.KulGrd.AllowUserToResizeRows = False
        Me.KulGrd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.KulGrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.KulGrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KulGrdCol0, Me.KulGrdCol1, Me.KulGrdCol2, Me.KulGrdCol3, Me.KulGrdCol4})
        Me.KulGrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.KulGrd.Location = New System.Drawing.Point(10, 20)
        Me.KulGrd.MultiSelect = False
        Me.KulGrd.Name = "KulGrd"
        Me.KulGrd.ReadOnly = True
        Me.KulGrd.RowHeadersVisible = False
        Me.KulGrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.KulGrd.Size = New System.Drawing.Size(580, 200)
        Me.KulGrd.TabIndex = 0
        '
        'KulGrdCol0
        '
        Me.KulGrdCol0.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.KulGrdCol0.HeaderText = "Adı Soyadı"
        Me.KulGrdCol0.Name = "KulGrdCol0"
        Me.KulGrdCol0.ReadOnly = True
        '
        'KulGrdCol1
        '
        Me.KulGrdCol1.HeaderText = "Kullanıcı Kodu"
        Me.KulGrdCol1.Name = "KulGrdCol1"
        Me.KulGrdCol1.ReadOnly = True
        Me.KulGrdCol1.Width = 140
        '
        'KulGrdCol2
        '
        Me.KulGrdCol2.HeaderText = "Şifre"
        Me.KulGrdCol2.Name = "KulGrdCol2"
        Me.KulGrdCol2.ReadOnly = True
        Me.KulGrdCol2.Visible = False
        '
        'KulGrdCol3
        '
        Me.KulGrdCol3.HeaderText = "Yönetici"
        Me.KulGrdCol3.Name = "KulGrdCol3"
        Me.KulGrdCol3.ReadOnly = True
        Me.KulGrdCol3.Width = 70
        '
        'KulGrdCol4
        '
        Me.KulGrdCol4.HeaderText = "No"
        Me.KulGrdCol4.Name = "KulGrdCol4"
        Me.KulGrdCol4.ReadOnly = True
        Me.KulGrdCol4.Visible = False
        '
        '_TamimLabel_0
        '
        Me._TamimLabel_0.ForeColor = System.Drawing.Color.Gray
        Me._TamimLabel_0.Location = New System.Drawing.Point(10, 226)
        Me._TamimLabel_0.Name = "_TamimLabel_0"
        Me._TamimLabel_0.Size = New System.Drawing.Size(580, 16)
        Me._TamimLabel_0.TabIndex = 1
        Me._TamimLabel_0.Text = "Yönetici olmayan kullanıcılar tanımlara ve veritabanı işlemlerine giremez."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Adı Soyadı"
        '
        'adi
        '
        Me.adi.Location = New System.Drawing.Point(130, 256)
        Me.adi.MaxLength = 50
        Me.adi.Name = "adi"
        Me.adi.Size = New System.Drawing.Size(250, 20)
        Me.adi.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 285)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Kullanıcı Kodu"
        '
        'kulkod
        '
        Me.kulkod.Location = New System.Drawing.Point(130, 282)
        Me.kulkod.MaxLength = 20
        Me.kulkod.Name = "kulkod"
        Me.kulkod.Size = New System.Drawing.Size(150, 20)
        Me.kulkod.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 311)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Şifre"
        '
        'kulsif
        '
        Me.kulsif.Location = New System.Drawing.Point(130, 308)
        Me.kulsif.MaxLength = 20
        Me.kulsif.Name = "kulsif"
        Me.kulsif.PasswordChar = "*"c
        Me.kulsif.Size = New System.Drawing.Size(150, 20)
        Me.kulsif.TabIndex = 7
        '
        'supervisor
        '
        Me.supervisor.Location = New System.Drawing.Point(130, 334)
        Me.supervisor.Name = "supervisor"
        Me.supervisor.Size = New System.Drawing.Size(250, 20)
        Me.supervisor.TabIndex = 8
        Me.supervisor.Text = "Yönetici (Tüm Yetkiler)"
        Me.supervisor.UseVisualStyleBackColor = True
        '
        'Command3
        '
        Me.Command3.Enabled = False
        Me.Command3.Location = New System.Drawing.Point(338, 364)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(80, 26)
        Me.Command3.TabIndex = 9
        Me.Command3.Text = "&Kaydet"
        Me.Command3.UseVisualStyleBackColor = True
        '
        'Command4
        '
        Me.Command4.Enabled = False
        Me.Command4.Location = New System.Drawing.Point(422, 364)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(80, 26)
        Me.Command4.TabIndex = 10
        Me.Command4.Text = "&Sil"
        Me.Command4.UseVisualStyleBackColor = True
        '
        'Command5
        '
        Me.Command5.Location = New System.Drawing.Point(506, 364)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(80, 26)
        Me.Command5.TabIndex = 11
        Me.Command5.Text = "&Temizle"
        Me.Command5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GrdFatBil)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TxtMusAdi)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TxtVerNo)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TxtUnvan)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TxtVerDa)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.TxtAdres1)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.TxtAdres2)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.ShapeContainer4)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 412)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fatura Müşterileri"
        '
        'GrdFatBil
        '
        Me.GrdFatBil.AllowUserToAddRows = False
        Me.GrdFatBil.AllowUserToDeleteRows = False
        Me.GrdFatBil.AllowUserToResizeRows = False
        Me.GrdFatBil.BackgroundColor = System.Drawing.SystemColors.Window
        Me.GrdFatBil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdFatBil.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrdFatBilCol0, Me.GrdFatBilCol1, Me.GrdFatBilCol2, Me.GrdFatBilCol3, Me.GrdFatBilCol4, Me.GrdFatBilCol5, Me.GrdFatBilCol6})
        Me.GrdFatBil.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdFatBil.Location = New System.Drawing.Point(10, 20)
        Me.GrdFatBil.MultiSelect = False
        Me.GrdFatBil.Name = "GrdFatBil"
        Me.GrdFatBil.ReadOnly = True
        Me.GrdFatBil.RowHeadersVisible = False
        Me.GrdFatBil.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdFatBil.Size = New System.Drawing.Size(580, 170)
        Me.GrdFatBil.TabIndex = 0
        '
        'GrdFatBilCol0
        '
        Me.GrdFatBilCol0.HeaderText = "Müşteri Adı"
        Me.GrdFatBilCol0.Name = "GrdFatBilCol0"
        Me.GrdFatBilCol0.ReadOnly = True
        Me.GrdFatBilCol0.Width = 130
        '
        'GrdFatBilCol1
        '
        Me.GrdFatBilCol1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.GrdFatBilCol1.HeaderText = "Ünvanı"
        Me.GrdFatBilCol1.Name = "GrdFatBilCol1"
        Me.GrdFatBilCol1.ReadOnly = True
        '
        'GrdFatBilCol2
        '
        Me.GrdFatBilCol2.HeaderText = "Vergi Dairesi"
        Me.GrdFatBilCol2.Name = "GrdFatBilCol2"
        Me.GrdFatBilCol2.ReadOnly = True
        Me.GrdFatBilCol2.Width = 90
        '
        'GrdFatBilCol3
        '
        Me.GrdFatBilCol3.HeaderText = "Vergi No"
        Me.GrdFatBilCol3.Name = "GrdFatBilCol3"
        Me.GrdFatBilCol3.ReadOnly = True
        Me.GrdFatBilCol3.Width = 80
        '
        'GrdFatBilCol4
        '
        Me.GrdFatBilCol4.HeaderText = "Adres 1"
        Me.GrdFatBilCol4.Name = "GrdFatBilCol4"
        Me.GrdFatBilCol4.ReadOnly = True
        Me.GrdFatBilCol4.Width = 90
        '
        'GrdFatBilCol5
        '
        Me.GrdFatBilCol5.HeaderText = "Adres 2"
        Me.GrdFatBilCol5.Name = "GrdFatBilCol5"
        Me.GrdFatBilCol5.ReadOnly = True
        Me.GrdFatBilCol5.Width = 90
        '
        'GrdFatBilCol6
        '
        Me.GrdFatBilCol6.HeaderText = "No"
        Me.GrdFatBilCol6.Name = "GrdFatBilCol6"
        Me.GrdFatBilCol6.ReadOnly = True
        Me.GrdFatBilCol6.Visible = False
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(10, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(580, 16)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Fatura kesilen müşterilerin (acente, firma) fatura bilgileri."
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 225)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Müşteri Adı"
        '
        'TxtMusAdi
        '
        Me.TxtMusAdi.Location = New System.Drawing.Point(110, 222)
        Me.TxtMusAdi.MaxLength = 50
        Me.TxtMusAdi.Name = "TxtMusAdi"
        Me.TxtMusAdi.Size = New System.Drawing.Size(250, 20)
        Me.TxtMusAdi.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(380, 225)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Vergi No"
        '
        'TxtVerNo
        '
        Me.TxtVerNo.Location = New System.Drawing.Point(454, 222)
        Me.TxtVerNo.MaxLength = 20
        Me.TxtVerNo.Name = "TxtVerNo"
        Me.TxtVerNo.Size = New System.Drawing.Size(130, 20)
        Me.TxtVerNo.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 251)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Ünvanı"
        '
        'TxtUnvan
        '
        Me.TxtUnvan.Location = New System.Drawing.Point(110, 248)
        Me.TxtUnvan.MaxLength = 100
        Me.TxtUnvan.Name = "TxtUnvan"
        Me.TxtUnvan.Size = New System.Drawing.Size(250, 20)
        Me.TxtUnvan.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(380, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 16)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Vergi Dairesi"
        '
        'TxtVerDa
        '
        Me.TxtVerDa.Location = New System.Drawing.Point(454, 248)
        Me.TxtVerDa.MaxLength = 50
        Me.TxtVerDa.Name = "TxtVerDa"
        Me.TxtVerDa.Size = New System.Drawing.Size(130, 20)
        Me.TxtVerDa.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(12, 277)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 16)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Adres 1"
        '
        'TxtAdres1
        '
        Me.TxtAdres1.Location = New System.Drawing.Point(110, 274)
        Me.TxtAdres1.MaxLength = 100
        Me.TxtAdres1.Name = "TxtAdres1"
        Me.TxtAdres1.Size = New System.Drawing.Size(474, 20)
        Me.TxtAdres1.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(12, 303)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 16)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Adres 2"
        '
        'TxtAdres2
        '
        Me.TxtAdres2.Location = New System.Drawing.Point(110, 300)
        Me.TxtAdres2.MaxLength = 100
        Me.TxtAdres2.Name = "TxtAdres2"
        Me.TxtAdres2.Size = New System.Drawing.Size(474, 20)
        Me.TxtAdres2.TabIndex = 13
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(338, 334)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 26)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "&Kaydet"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(422, 334)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 26)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "&Sil"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(506, 334)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 26)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "&Temizle"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.AkbsProgDiz)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.AkbsProgSif)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.AkbsMailAddrs)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.ChckGonTar)
        Me.GroupBox1.Controls.Add(Me.OGSEnable)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.XmlGonSaat)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.EgmEndPoint)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.OptSendAkbs)
        Me.GroupBox1.Controls.Add(Me.OptSendWeb)
        Me.GroupBox1.Controls.Add(Me.BtnOtoAkbsTest)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 412)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AKBS ve XML Gönderimi"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "AKBS Programı"
        '
        'AkbsProgDiz
        '
        Me.AkbsProgDiz.Location = New System.Drawing.Point(220, 22)
        Me.AkbsProgDiz.MaxLength = 255
        Me.AkbsProgDiz.Name = "AkbsProgDiz"
        Me.AkbsProgDiz.Size = New System.Drawing.Size(306, 20)
        Me.AkbsProgDiz.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(530, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(202, 16)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "AKBS Program Şifresi"
        '
        'AkbsProgSif
        '
        Me.AkbsProgSif.Location = New System.Drawing.Point(220, 48)
        Me.AkbsProgSif.MaxLength = 50
        Me.AkbsProgSif.Name = "AkbsProgSif"
        Me.AkbsProgSif.PasswordChar = "*"c
        Me.AkbsProgSif.Size = New System.Drawing.Size(150, 20)
        Me.AkbsProgSif.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(202, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Mail Adresi"
        '
        'AkbsMailAddrs
        '
        Me.AkbsMailAddrs.Location = New System.Drawing.Point(220, 74)
        Me.AkbsMailAddrs.MaxLength = 100
        Me.AkbsMailAddrs.Name = "AkbsMailAddrs"
        Me.AkbsMailAddrs.Size = New System.Drawing.Size(306, 20)
        Me.AkbsMailAddrs.TabIndex = 6
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(220, 100)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(340, 20)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "AKBS Şifresini Maile Ekle"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ChckGonTar
        '
        Me.ChckGonTar.Location = New System.Drawing.Point(220, 124)
        Me.ChckGonTar.Name = "ChckGonTar"
        Me.ChckGonTar.Size = New System.Drawing.Size(340, 20)
        Me.ChckGonTar.TabIndex = 8
        Me.ChckGonTar.Text = "XML Gönderiminde Tarih Seçilsin"
        Me.ChckGonTar.UseVisualStyleBackColor = True
        '
        'OGSEnable
        '
        Me.OGSEnable.Location = New System.Drawing.Point(220, 148)
        Me.OGSEnable.Name = "OGSEnable"
        Me.OGSEnable.Size = New System.Drawing.Size(340, 20)
        Me.OGSEnable.TabIndex = 9
        Me.OGSEnable.Text = "Otomatik XML Gönderimi"
        Me.OGSEnable.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 177)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(202, 16)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Otomatik Gönderim Saati"
        '
        'XmlGonSaat
        '
        Me.XmlGonSaat.Location = New System.Drawing.Point(220, 174)
        Me.XmlGonSaat.Mask = "00:00"
        Me.XmlGonSaat.Name = "XmlGonSaat"
        Me.XmlGonSaat.Size = New System.Drawing.Size(50, 20)
        Me.XmlGonSaat.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(12, 203)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(202, 16)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "EGM Web Servisi Adresi"
        '
        'EgmEndPoint
        '
        Me.EgmEndPoint.Location = New System.Drawing.Point(220, 200)
        Me.EgmEndPoint.MaxLength = 255
        Me.EgmEndPoint.Name = "EgmEndPoint"
        Me.EgmEndPoint.Size = New System.Drawing.Size(340, 20)
        Me.EgmEndPoint.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 229)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(202, 16)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Otomatik Gönderimde"
        '
        'OptSendAkbs
        '
        Me.OptSendAkbs.Location = New System.Drawing.Point(220, 226)
        Me.OptSendAkbs.Name = "OptSendAkbs"
        Me.OptSendAkbs.Size = New System.Drawing.Size(150, 20)
        Me.OptSendAkbs.TabIndex = 15
        Me.OptSendAkbs.Text = "AKBS Programı"
        Me.OptSendAkbs.UseVisualStyleBackColor = True
        '
        'OptSendWeb
        '
        Me.OptSendWeb.Location = New System.Drawing.Point(380, 226)
        Me.OptSendWeb.Name = "OptSendWeb"
        Me.OptSendWeb.Size = New System.Drawing.Size(180, 20)
        Me.OptSendWeb.TabIndex = 16
        Me.OptSendWeb.Text = "EGM Web Servisi"
        Me.OptSendWeb.UseVisualStyleBackColor = True
        '
        'BtnOtoAkbsTest
        '
        Me.BtnOtoAkbsTest.Location = New System.Drawing.Point(12, 266)
        Me.BtnOtoAkbsTest.Name = "BtnOtoAkbsTest"
        Me.BtnOtoAkbsTest.Size = New System.Drawing.Size(140, 26)
        Me.BtnOtoAkbsTest.TabIndex = 17
        Me.BtnOtoAkbsTest.Text = "Gönderim &Testi"
        Me.BtnOtoAkbsTest.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(488, 266)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "&Kaydet"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(12, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(202, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Radius Client Programı"
        '
        'TxtRadCliPath
        '
        Me.TxtRadCliPath.Location = New System.Drawing.Point(220, 16)
        Me.TxtRadCliPath.MaxLength = 255
        Me.TxtRadCliPath.Name = "TxtRadCliPath"
        Me.TxtRadCliPath.Size = New System.Drawing.Size(306, 20)
        Me.TxtRadCliPath.TabIndex = 1
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(530, 15)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 22)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "..."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(12, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(202, 16)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Radius Log Klasörü"
        '
        'TxtRadLogFoldPath
        '
        Me.TxtRadLogFoldPath.Location = New System.Drawing.Point(220, 42)
        Me.TxtRadLogFoldPath.MaxLength = 255
        Me.TxtRadLogFoldPath.Name = "TxtRadLogFoldPath"
        Me.TxtRadLogFoldPath.Size = New System.Drawing.Size(306, 20)
        Me.TxtRadLogFoldPath.TabIndex = 4
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(530, 41)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 22)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "..."
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(12, 71)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(202, 16)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Router Erişim Log Klasörü"
        '
        'TxtRouterAccLogFoldPath
        '
        Me.TxtRouterAccLogFoldPath.Location = New System.Drawing.Point(220, 68)
        Me.TxtRouterAccLogFoldPath.MaxLength = 255
        Me.TxtRouterAccLogFoldPath.Name = "TxtRouterAccLogFoldPath"
        Me.TxtRouterAccLogFoldPath.Size = New System.Drawing.Size(306, 20)
        Me.TxtRouterAccLogFoldPath.TabIndex = 7
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(530, 67)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 22)
        Me.Button11.TabIndex = 8
        Me.Button11.Text = "..."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(12, 97)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(202, 16)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Router Web Geçmişi Log Klasörü"
        '
        'TxtRouterWebHisLogFoldPath
        '
        Me.TxtRouterWebHisLogFoldPath.Location = New System.Drawing.Point(220, 94)
        Me.TxtRouterWebHisLogFoldPath.MaxLength = 255
        Me.TxtRouterWebHisLogFoldPath.Name = "TxtRouterWebHisLogFoldPath"
        Me.TxtRouterWebHisLogFoldPath.Size = New System.Drawing.Size(306, 20)
        Me.TxtRouterWebHisLogFoldPath.TabIndex = 10
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(530, 93)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 22)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "..."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(12, 123)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(202, 16)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Ortak Log Klasörü"
        '
        'TxtCommLogFoldPath
        '
        Me.TxtCommLogFoldPath.Location = New System.Drawing.Point(220, 120)
        Me.TxtCommLogFoldPath.MaxLength = 255
        Me.TxtCommLogFoldPath.Name = "TxtCommLogFoldPath"
        Me.TxtCommLogFoldPath.Size = New System.Drawing.Size(306, 20)
        Me.TxtCommLogFoldPath.TabIndex = 13
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(530, 119)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 22)
        Me.Button13.TabIndex = 14
        Me.Button13.Text = "..."
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(12, 149)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(202, 16)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "WiFi Şifresi"
        '
        'TxtWiFiPass
        '
        Me.TxtWiFiPass.Location = New System.Drawing.Point(220, 146)
        Me.TxtWiFiPass.MaxLength = 50
        Me.TxtWiFiPass.Name = "TxtWiFiPass"
        Me.TxtWiFiPass.Size = New System.Drawing.Size(150, 20)
        Me.TxtWiFiPass.TabIndex = 16
        '
        'BtnWiFiKaydet
        '
        Me.BtnWiFiKaydet.Location = New System.Drawing.Point(494, 186)
        Me.BtnWiFiKaydet.Name = "BtnWiFiKaydet"
        Me.BtnWiFiKaydet.Size = New System.Drawing.Size(100, 26)
        Me.BtnWiFiKaydet.TabIndex = 17
        Me.BtnWiFiKaydet.Text = "&Kaydet"
        Me.BtnWiFiKaydet.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._TamimLine_8, Me._TamimLine_20})
        Me.ShapeContainer2.Size = New System.Drawing.Size(194, 393)
        Me.ShapeContainer2.TabIndex = 7
        Me.ShapeContainer2.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._TamimLine_15, Me._TamimLine_21, Me._TamimLine_22, Me._TamimLine_2, Me._TamimLine_24})
        Me.ShapeContainer1.Size = New System.Drawing.Size(388, 393)
        Me.ShapeContainer1.TabIndex = 15
        Me.ShapeContainer1.TabStop = False
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._TamimLine_0, Me._TamimLine_1})
        Me.ShapeContainer3.Size = New System.Drawing.Size(594, 393)
        Me.ShapeContainer3.TabIndex = 12
        Me.ShapeContainer3.TabStop = False
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape2, Me.LineShape3})
        Me.ShapeContainer4.Size = New System.Drawing.Size(594, 393)
        Me.ShapeContainer4.TabIndex = 17
        Me.ShapeContainer4.TabStop = False
        '
        '_TamimLine_8
        '
        Me._TamimLine_8.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_8.Name = "_TamimLine_8"
        Me._TamimLine_8.X1 = 8
        Me._TamimLine_8.X2 = 188
        Me._TamimLine_8.Y1 = 248
        Me._TamimLine_8.Y2 = 248
        '
        '_TamimLine_20
        '
        Me._TamimLine_20.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_20.Name = "_TamimLine_20"
        Me._TamimLine_20.X1 = 8
        Me._TamimLine_20.X2 = 188
        Me._TamimLine_20.Y1 = 336
        Me._TamimLine_20.Y2 = 336
        '
        '_TamimLine_15
        '
        Me._TamimLine_15.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_15.Name = "_TamimLine_15"
        Me._TamimLine_15.X1 = 8
        Me._TamimLine_15.X2 = 382
        Me._TamimLine_15.Y1 = 248
        Me._TamimLine_15.Y2 = 248
        '
        '_TamimLine_21
        '
        Me._TamimLine_21.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_21.Name = "_TamimLine_21"
        Me._TamimLine_21.X1 = 8
        Me._TamimLine_21.X2 = 8
        Me._TamimLine_21.Y1 = 248
        Me._TamimLine_21.Y2 = 336
        '
        '_TamimLine_22
        '
        Me._TamimLine_22.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_22.Name = "_TamimLine_22"
        Me._TamimLine_22.X1 = 382
        Me._TamimLine_22.X2 = 382
        Me._TamimLine_22.Y1 = 248
        Me._TamimLine_22.Y2 = 336
        '
        '_TamimLine_2
        '
        Me._TamimLine_2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_2.Name = "_TamimLine_2"
        Me._TamimLine_2.X1 = 8
        Me._TamimLine_2.X2 = 382
        Me._TamimLine_2.Y1 = 336
        Me._TamimLine_2.Y2 = 336
        '
        '_TamimLine_24
        '
        Me._TamimLine_24.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_24.Name = "_TamimLine_24"
        Me._TamimLine_24.X1 = 182
        Me._TamimLine_24.X2 = 182
        Me._TamimLine_24.Y1 = 252
        Me._TamimLine_24.Y2 = 302
        '
        '_TamimLine_0
        '
        Me._TamimLine_0.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_0.Name = "_TamimLine_0"
        Me._TamimLine_0.X1 = 8
        Me._TamimLine_0.X2 = 588
        Me._TamimLine_0.Y1 = 248
        Me._TamimLine_0.Y2 = 248
        '
        '_TamimLine_1
        '
        Me._TamimLine_1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._TamimLine_1.Name = "_TamimLine_1"
        Me._TamimLine_1.X1 = 8
        Me._TamimLine_1.X2 = 588
        Me._TamimLine_1.Y1 = 358
        Me._TamimLine_1.Y2 = 358
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 8
        Me.LineShape1.X2 = 588
        Me.LineShape1.Y1 = 214
        Me.LineShape1.Y2 = 214
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 8
        Me.LineShape2.X2 = 588
        Me.LineShape2.Y1 = 328
        Me.LineShape2.Y2 = 328
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 104
        Me.LineShape3.X2 = 104
        Me.LineShape3.Y1 = 218
        Me.LineShape3.Y2 = 324
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'Form17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 500)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.Command1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form17"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tanımlar"
        CType(Me.OdaTipGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OdaGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KulGrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdFatBil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me._TamimFrame_4.ResumeLayout(False)
        Me._TamimFrame_4.PerformLayout()
        Me._TamimFrame_3.ResumeLayout(False)
        Me._TamimFrame_3.PerformLayout()
        Me._TamimFrame_0.ResumeLayout(False)
        Me._TamimFrame_0.PerformLayout()
        Me._SSTab1_TabPage5.ResumeLayout(False)
        Me._SSTab1_TabPage5.PerformLayout()
        Me._SSTab1_TabPage4.ResumeLayout(False)
        Me._SSTab1_TabPage4.PerformLayout()
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me._SSTab1_TabPage3.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._SSTab1_TabPage2.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage0.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
