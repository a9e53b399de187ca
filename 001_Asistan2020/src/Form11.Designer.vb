<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form11))
        Me.TxtTutar = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CmbOdaNo = New System.Windows.Forms.ComboBox()
        Me.HarListGrd = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtAciklama = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.IslTarih = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.CmdKaydet = New System.Windows.Forms.Button()
        Me.CmdSil = New System.Windows.Forms.Button()
        Me.CmdClear = New System.Windows.Forms.Button()
        Me.OptIslTur1 = New System.Windows.Forms.RadioButton()
        Me.OptIslTur2 = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.HarListGrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtTutar
        '
        Me.TxtTutar.AcceptsReturn = True
        Me.TxtTutar.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTutar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTutar.ForeColor = System.Drawing.Color.Black
        Me.TxtTutar.Location = New System.Drawing.Point(131, 95)
        Me.TxtTutar.MaxLength = 10
        Me.TxtTutar.Name = "TxtTutar"
        Me.TxtTutar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTutar.Size = New System.Drawing.Size(165, 20)
        Me.TxtTutar.TabIndex = 2
        Me.TxtTutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(10, 97)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(134, 14)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Tutar (TL)"
        '
        'CmbOdaNo
        '
        Me.CmbOdaNo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbOdaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbOdaNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOdaNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmbOdaNo.ForeColor = System.Drawing.Color.Black
        Me.CmbOdaNo.Location = New System.Drawing.Point(131, 10)
        Me.CmbOdaNo.Name = "CmbOdaNo"
        Me.CmbOdaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbOdaNo.Size = New System.Drawing.Size(165, 21)
        Me.CmbOdaNo.TabIndex = 0
        '
        'HarListGrd
        '
        Me.HarListGrd.AllowUserToAddRows = False
        Me.HarListGrd.AllowUserToDeleteRows = False
        Me.HarListGrd.AllowUserToOrderColumns = True
        Me.HarListGrd.AllowUserToResizeRows = False
        Me.HarListGrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.HarListGrd.BackgroundColor = System.Drawing.SystemColors.Window
        Me.HarListGrd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HarListGrd.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HarListGrd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.HarListGrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.HarListGrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HarListGrd.DefaultCellStyle = DataGridViewCellStyle5
        Me.HarListGrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.HarListGrd.Location = New System.Drawing.Point(10, 185)
        Me.HarListGrd.MultiSelect = False
        Me.HarListGrd.Name = "HarListGrd"
        Me.HarListGrd.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        Me.HarListGrd.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.HarListGrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HarListGrd.Size = New System.Drawing.Size(776, 300)
        Me.HarListGrd.TabIndex = 78
        Me.HarListGrd.TabStop = False
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "Oda No"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 100
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "Tarih"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 100
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.HeaderText = "İşlem Türü"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 150
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "Tutar (TL)"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 100
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.HeaderText = "Açıklama"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 300
        '
        'Column6
        '
        Me.Column6.HeaderText = "Record Number"
        Me.Column6.Name = "Column6"
        Me.Column6.Visible = False
        Me.Column6.Width = 120
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Oda No"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(114, 13)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "İşlem Türü"
        '
        'TxtAciklama
        '
        Me.TxtAciklama.AcceptsReturn = True
        Me.TxtAciklama.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAciklama.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAciklama.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAciklama.Location = New System.Drawing.Point(131, 122)
        Me.TxtAciklama.MaxLength = 255
        Me.TxtAciklama.Multiline = True
        Me.TxtAciklama.Name = "TxtAciklama"
        Me.TxtAciklama.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAciklama.Size = New System.Drawing.Size(655, 20)
        Me.TxtAciklama.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(10, 125)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(104, 13)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "Açıklama"
        '
        'IslTarih
        '
        Me.IslTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.IslTarih.Location = New System.Drawing.Point(131, 39)
        Me.IslTarih.Name = "IslTarih"
        Me.IslTarih.Size = New System.Drawing.Size(165, 20)
        Me.IslTarih.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(10, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "İşlem Tarihi"
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 785
        Me.Line4.X2 = 785
        Me.Line4.Y1 = 165
        Me.Line4.Y2 = 190
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.Color.White
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 10
        Me.Line2.X2 = 10
        Me.Line2.Y1 = 165
        Me.Line2.Y2 = 190
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.Color.White
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 10
        Me.Line1.X2 = 785
        Me.Line1.Y1 = 163
        Me.Line1.Y2 = 163
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1, Me.Line2, Me.Line4})
        Me.ShapeContainer1.Size = New System.Drawing.Size(795, 521)
        Me.ShapeContainer1.TabIndex = 87
        Me.ShapeContainer1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(268, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(304, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Mevcut Harcama / Ödeme Kayıtları"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdExit.Location = New System.Drawing.Point(718, 492)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(68, 22)
        Me.CmdExit.TabIndex = 7
        Me.CmdExit.Text = "&Çıkış"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdKaydet
        '
        Me.CmdKaydet.BackColor = System.Drawing.SystemColors.Control
        Me.CmdKaydet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdKaydet.Enabled = False
        Me.CmdKaydet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdKaydet.Location = New System.Drawing.Point(495, 492)
        Me.CmdKaydet.Name = "CmdKaydet"
        Me.CmdKaydet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdKaydet.Size = New System.Drawing.Size(68, 22)
        Me.CmdKaydet.TabIndex = 4
        Me.CmdKaydet.Text = "&Kaydet"
        Me.CmdKaydet.UseVisualStyleBackColor = False
        '
        'CmdSil
        '
        Me.CmdSil.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSil.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSil.Enabled = False
        Me.CmdSil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSil.Location = New System.Drawing.Point(569, 492)
        Me.CmdSil.Name = "CmdSil"
        Me.CmdSil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSil.Size = New System.Drawing.Size(68, 22)
        Me.CmdSil.TabIndex = 5
        Me.CmdSil.Text = "&Sil"
        Me.CmdSil.UseVisualStyleBackColor = False
        '
        'CmdClear
        '
        Me.CmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.CmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClear.Location = New System.Drawing.Point(644, 492)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdClear.Size = New System.Drawing.Size(68, 22)
        Me.CmdClear.TabIndex = 6
        Me.CmdClear.Text = "&Temizle"
        Me.CmdClear.UseVisualStyleBackColor = False
        '
        'OptIslTur1
        '
        Me.OptIslTur1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptIslTur1.Checked = True
        Me.OptIslTur1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OptIslTur1.Location = New System.Drawing.Point(131, 65)
        Me.OptIslTur1.Name = "OptIslTur1"
        Me.OptIslTur1.Size = New System.Drawing.Size(64, 24)
        Me.OptIslTur1.TabIndex = 77
        Me.OptIslTur1.TabStop = True
        Me.OptIslTur1.Text = "Harcama"
        Me.OptIslTur1.UseVisualStyleBackColor = True
        '
        'OptIslTur2
        '
        Me.OptIslTur2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptIslTur2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OptIslTur2.Location = New System.Drawing.Point(232, 65)
        Me.OptIslTur2.Name = "OptIslTur2"
        Me.OptIslTur2.Size = New System.Drawing.Size(64, 24)
        Me.OptIslTur2.TabIndex = 94
        Me.OptIslTur2.Text = "Ödeme"
        Me.OptIslTur2.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.HeaderText = "Oda No"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 75
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tarih"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 61
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.HeaderText = "İşlem Türü"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 91
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tutar (TL)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 89
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.HeaderText = "Açıklama"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 83
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Record Number"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 521)
        Me.Controls.Add(Me.OptIslTur2)
        Me.Controls.Add(Me.OptIslTur1)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.CmdKaydet)
        Me.Controls.Add(Me.CmdSil)
        Me.Controls.Add(Me.CmdClear)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.IslTarih)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtAciklama)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtTutar)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CmbOdaNo)
        Me.Controls.Add(Me.HarListGrd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form11"
        Me.Text = "Misafir Harcama ve Ödemeleri"
        CType(Me.HarListGrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TxtTutar As System.Windows.Forms.TextBox
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents CmbOdaNo As System.Windows.Forms.ComboBox
    Friend WithEvents HarListGrd As System.Windows.Forms.DataGridView
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents TxtAciklama As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents IslTarih As System.Windows.Forms.DateTimePicker
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents CmdKaydet As System.Windows.Forms.Button
    Public WithEvents CmdSil As System.Windows.Forms.Button
    Public WithEvents CmdClear As System.Windows.Forms.Button
    Friend WithEvents OptIslTur1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptIslTur2 As System.Windows.Forms.RadioButton
End Class
