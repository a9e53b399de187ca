<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form23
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
    Public WithEvents unvan As System.Windows.Forms.TextBox
    Public WithEvents verda As System.Windows.Forms.TextBox
    Public WithEvents verno As System.Windows.Forms.TextBox
    Public WithEvents adrs1 As System.Windows.Forms.TextBox
    Public WithEvents adrs2 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents kdvor As System.Windows.Forms.TextBox
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents brfiyat As System.Windows.Forms.TextBox
    Public WithEvents adet As System.Windows.Forms.TextBox
    Public WithEvents kalem As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents dipnot1 As System.Windows.Forms.TextBox
    Public WithEvents dipnot2 As System.Windows.Forms.TextBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form23))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.BtnMusKodBul = New System.Windows.Forms.Button()
        Me.TxtMusKod = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.unvan = New System.Windows.Forms.TextBox()
        Me.verda = New System.Windows.Forms.TextBox()
        Me.verno = New System.Windows.Forms.TextBox()
        Me.adrs1 = New System.Windows.Forms.TextBox()
        Me.adrs2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.kdvor = New System.Windows.Forms.TextBox()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.brfiyat = New System.Windows.Forms.TextBox()
        Me.adet = New System.Windows.Forms.TextBox()
        Me.kalem = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbParaTuru = New System.Windows.Forms.ComboBox()
        Me.fattarih = New System.Windows.Forms.DateTimePicker()
        Me.dipnot1 = New System.Windows.Forms.TextBox()
        Me.dipnot2 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.GrdFatList = New System.Windows.Forms.DataGridView()
        Me.FatPrtDlg = New System.Windows.Forms.PrintDialog()
        Me.FatPrtDoc = New System.Drawing.Printing.PrintDocument()
        Me.BtnMusKay = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.GrdFatList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.BtnMusKodBul)
        Me.Frame1.Controls.Add(Me.TxtMusKod)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.unvan)
        Me.Frame1.Controls.Add(Me.verda)
        Me.Frame1.Controls.Add(Me.verno)
        Me.Frame1.Controls.Add(Me.adrs1)
        Me.Frame1.Controls.Add(Me.adrs2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.Color.Red
        Me.Frame1.Location = New System.Drawing.Point(2, 1)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(596, 109)
        Me.Frame1.TabIndex = 27
        Me.Frame1.TabStop = False
        '
        'BtnMusKodBul
        '
        Me.BtnMusKodBul.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMusKodBul.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMusKodBul.Enabled = False
        Me.BtnMusKodBul.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMusKodBul.Image = CType(resources.GetObject("BtnMusKodBul.Image"), System.Drawing.Image)
        Me.BtnMusKodBul.Location = New System.Drawing.Point(265, 13)
        Me.BtnMusKodBul.Name = "BtnMusKodBul"
        Me.BtnMusKodBul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMusKodBul.Size = New System.Drawing.Size(22, 22)
        Me.BtnMusKodBul.TabIndex = 101
        Me.BtnMusKodBul.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnMusKodBul.UseVisualStyleBackColor = False
        '
        'TxtMusKod
        '
        Me.TxtMusKod.AcceptsReturn = True
        Me.TxtMusKod.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMusKod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMusKod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMusKod.Location = New System.Drawing.Point(76, 14)
        Me.TxtMusKod.MaxLength = 30
        Me.TxtMusKod.Name = "TxtMusKod"
        Me.TxtMusKod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMusKod.Size = New System.Drawing.Size(188, 20)
        Me.TxtMusKod.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Müşteri Kodu"
        '
        'unvan
        '
        Me.unvan.AcceptsReturn = True
        Me.unvan.BackColor = System.Drawing.SystemColors.Window
        Me.unvan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.unvan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.unvan.Location = New System.Drawing.Point(76, 37)
        Me.unvan.MaxLength = 100
        Me.unvan.Name = "unvan"
        Me.unvan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.unvan.Size = New System.Drawing.Size(515, 20)
        Me.unvan.TabIndex = 1
        '
        'verda
        '
        Me.verda.AcceptsReturn = True
        Me.verda.BackColor = System.Drawing.SystemColors.Window
        Me.verda.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.verda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.verda.Location = New System.Drawing.Point(76, 60)
        Me.verda.MaxLength = 30
        Me.verda.Name = "verda"
        Me.verda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.verda.Size = New System.Drawing.Size(212, 20)
        Me.verda.TabIndex = 2
        '
        'verno
        '
        Me.verno.AcceptsReturn = True
        Me.verno.BackColor = System.Drawing.SystemColors.Window
        Me.verno.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.verno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.verno.Location = New System.Drawing.Point(76, 83)
        Me.verno.MaxLength = 30
        Me.verno.Name = "verno"
        Me.verno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.verno.Size = New System.Drawing.Size(212, 20)
        Me.verno.TabIndex = 3
        '
        'adrs1
        '
        Me.adrs1.AcceptsReturn = True
        Me.adrs1.BackColor = System.Drawing.SystemColors.Window
        Me.adrs1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.adrs1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.adrs1.Location = New System.Drawing.Point(336, 60)
        Me.adrs1.MaxLength = 100
        Me.adrs1.Name = "adrs1"
        Me.adrs1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.adrs1.Size = New System.Drawing.Size(255, 20)
        Me.adrs1.TabIndex = 4
        '
        'adrs2
        '
        Me.adrs2.AcceptsReturn = True
        Me.adrs2.BackColor = System.Drawing.SystemColors.Window
        Me.adrs2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.adrs2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.adrs2.Location = New System.Drawing.Point(336, 83)
        Me.adrs2.MaxLength = 100
        Me.adrs2.Name = "adrs2"
        Me.adrs2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.adrs2.Size = New System.Drawing.Size(255, 20)
        Me.adrs2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(56, 11)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Ünvan"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(85, 16)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Vergi Dairesi"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(77, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Vergi No"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(297, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Adres"
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(444, 476)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(75, 23)
        Me.Command6.TabIndex = 17
        Me.Command6.Text = "&Temizle"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.kdvor)
        Me.Frame3.Controls.Add(Me.Command4)
        Me.Frame3.Controls.Add(Me.Command3)
        Me.Frame3.Controls.Add(Me.brfiyat)
        Me.Frame3.Controls.Add(Me.adet)
        Me.Frame3.Controls.Add(Me.kalem)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.ForeColor = System.Drawing.Color.Red
        Me.Frame3.Location = New System.Drawing.Point(2, 205)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(596, 62)
        Me.Frame3.TabIndex = 29
        Me.Frame3.TabStop = False
        '
        'kdvor
        '
        Me.kdvor.AcceptsReturn = True
        Me.kdvor.BackColor = System.Drawing.SystemColors.Window
        Me.kdvor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kdvor.ForeColor = System.Drawing.Color.Black
        Me.kdvor.Location = New System.Drawing.Point(408, 37)
        Me.kdvor.MaxLength = 6
        Me.kdvor.Name = "kdvor"
        Me.kdvor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kdvor.Size = New System.Drawing.Size(36, 20)
        Me.kdvor.TabIndex = 13
        Me.kdvor.Tag = "0"
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Enabled = False
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(454, 37)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(129, 21)
        Me.Command4.TabIndex = 15
        Me.Command4.Text = "Çık&ar"
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Enabled = False
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(454, 14)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(129, 21)
        Me.Command3.TabIndex = 14
        Me.Command3.Text = "&Ekle"
        Me.Command3.UseVisualStyleBackColor = False
        '
        'brfiyat
        '
        Me.brfiyat.AcceptsReturn = True
        Me.brfiyat.BackColor = System.Drawing.SystemColors.Window
        Me.brfiyat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.brfiyat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.brfiyat.Location = New System.Drawing.Point(210, 37)
        Me.brfiyat.MaxLength = 13
        Me.brfiyat.Multiline = True
        Me.brfiyat.Name = "brfiyat"
        Me.brfiyat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.brfiyat.Size = New System.Drawing.Size(106, 21)
        Me.brfiyat.TabIndex = 12
        Me.brfiyat.Tag = "0"
        Me.brfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'adet
        '
        Me.adet.AcceptsReturn = True
        Me.adet.BackColor = System.Drawing.SystemColors.Window
        Me.adet.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.adet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.adet.Location = New System.Drawing.Point(76, 37)
        Me.adet.MaxLength = 3
        Me.adet.Multiline = True
        Me.adet.Name = "adet"
        Me.adet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.adet.Size = New System.Drawing.Size(36, 21)
        Me.adet.TabIndex = 11
        Me.adet.Tag = "0"
        Me.adet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'kalem
        '
        Me.kalem.AcceptsReturn = True
        Me.kalem.BackColor = System.Drawing.SystemColors.Window
        Me.kalem.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kalem.ForeColor = System.Drawing.SystemColors.WindowText
        Me.kalem.Location = New System.Drawing.Point(76, 14)
        Me.kalem.MaxLength = 0
        Me.kalem.Name = "kalem"
        Me.kalem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kalem.Size = New System.Drawing.Size(368, 20)
        Me.kalem.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(360, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(49, 14)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "% KDV"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(152, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Birim Fiyat"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(5, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(65, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Adet"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(65, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Açıklama"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.CmbParaTuru)
        Me.Frame2.Controls.Add(Me.fattarih)
        Me.Frame2.Controls.Add(Me.dipnot1)
        Me.Frame2.Controls.Add(Me.dipnot2)
        Me.Frame2.Controls.Add(Me.Check1)
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.ForeColor = System.Drawing.Color.Red
        Me.Frame2.Location = New System.Drawing.Point(2, 116)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(596, 83)
        Me.Frame2.TabIndex = 28
        Me.Frame2.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(395, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(58, 16)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Para Birimi"
        '
        'CmbParaTuru
        '
        Me.CmbParaTuru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbParaTuru.FormattingEnabled = True
        Me.CmbParaTuru.Items.AddRange(New Object() {"TL - Türk Lirası", "USD - Amerikan Doları", "EUR - EURO"})
        Me.CmbParaTuru.Location = New System.Drawing.Point(458, 12)
        Me.CmbParaTuru.Name = "CmbParaTuru"
        Me.CmbParaTuru.Size = New System.Drawing.Size(132, 21)
        Me.CmbParaTuru.TabIndex = 28
        Me.CmbParaTuru.TabStop = False
        '
        'fattarih
        '
        Me.fattarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fattarih.Location = New System.Drawing.Point(76, 12)
        Me.fattarih.Name = "fattarih"
        Me.fattarih.Size = New System.Drawing.Size(173, 20)
        Me.fattarih.TabIndex = 6
        '
        'dipnot1
        '
        Me.dipnot1.AcceptsReturn = True
        Me.dipnot1.BackColor = System.Drawing.SystemColors.Window
        Me.dipnot1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dipnot1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dipnot1.Location = New System.Drawing.Point(76, 35)
        Me.dipnot1.MaxLength = 50
        Me.dipnot1.Name = "dipnot1"
        Me.dipnot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dipnot1.Size = New System.Drawing.Size(326, 20)
        Me.dipnot1.TabIndex = 7
        '
        'dipnot2
        '
        Me.dipnot2.AcceptsReturn = True
        Me.dipnot2.BackColor = System.Drawing.SystemColors.Window
        Me.dipnot2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dipnot2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dipnot2.Location = New System.Drawing.Point(76, 58)
        Me.dipnot2.MaxLength = 50
        Me.dipnot2.Name = "dipnot2"
        Me.dipnot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dipnot2.Size = New System.Drawing.Size(326, 20)
        Me.dipnot2.TabIndex = 8
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(459, 59)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(118, 16)
        Me.Check1.TabIndex = 9
        Me.Check1.TabStop = False
        Me.Check1.Text = "Vergiler Dahil"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(5, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(55, 14)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Dip Not II"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(5, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 14)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Dip Not I"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(5, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Fatura Tarihi"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(363, 476)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(75, 23)
        Me.Command1.TabIndex = 16
        Me.Command1.Text = "&Fatura Bas"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(526, 476)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(75, 23)
        Me.Command2.TabIndex = 18
        Me.Command2.Text = "Çı&kış"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'GrdFatList
        '
        Me.GrdFatList.AllowUserToAddRows = False
        Me.GrdFatList.AllowUserToDeleteRows = False
        Me.GrdFatList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdFatList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdFatList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdFatList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.GrdFatList.Location = New System.Drawing.Point(1, 280)
        Me.GrdFatList.Name = "GrdFatList"
        Me.GrdFatList.ReadOnly = True
        Me.GrdFatList.RowHeadersVisible = False
        Me.GrdFatList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdFatList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdFatList.Size = New System.Drawing.Size(598, 190)
        Me.GrdFatList.TabIndex = 28
        Me.GrdFatList.TabStop = False
        '
        'FatPrtDlg
        '
        Me.FatPrtDlg.Document = Me.FatPrtDoc
        Me.FatPrtDlg.UseEXDialog = True
        '
        'FatPrtDoc
        '
        '
        'BtnMusKay
        '
        Me.BtnMusKay.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMusKay.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnMusKay.Enabled = False
        Me.BtnMusKay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnMusKay.Location = New System.Drawing.Point(0, 476)
        Me.BtnMusKay.Name = "BtnMusKay"
        Me.BtnMusKay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnMusKay.Size = New System.Drawing.Size(158, 23)
        Me.BtnMusKay.TabIndex = 30
        Me.BtnMusKay.Text = "&Müşteri Bilgilerini Kaydet"
        Me.BtnMusKay.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Açıklama"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 180
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Adet"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Birim Fiyat"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Birim Fiyat (KDV' siz)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 128
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tutar (KDV' siz)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 128
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Açıklama"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 180
        '
        'Column2
        '
        Me.Column2.HeaderText = "Adet"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 40
        '
        'Column3
        '
        Me.Column3.HeaderText = "Birim Fiyat"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "          Birim Fiyat          (Vergiler Hariç)"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 128
        '
        'Column5
        '
        Me.Column5.HeaderText = "             Tutar              (Vergiler Hariç)"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 128
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Visible = False
        '
        'Form23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(602, 502)
        Me.Controls.Add(Me.BtnMusKay)
        Me.Controls.Add(Me.GrdFatList)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Command2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(13, 61)
        Me.MaximizeBox = False
        Me.Name = "Form23"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Fatura Basım"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.GrdFatList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrdFatList As System.Windows.Forms.DataGridView
    Friend WithEvents FatPrtDlg As System.Windows.Forms.PrintDialog
    Friend WithEvents FatPrtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents fattarih As System.Windows.Forms.DateTimePicker
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents BtnMusKay As System.Windows.Forms.Button
    Public WithEvents TxtMusKod As System.Windows.Forms.TextBox
    Public WithEvents BtnMusKodBul As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbParaTuru As System.Windows.Forms.ComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
