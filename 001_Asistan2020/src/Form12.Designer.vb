<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents TxtAciklama As System.Windows.Forms.TextBox
    Public WithEvents TxtAdi As System.Windows.Forms.TextBox
    Public WithEvents TxtSoyadi As System.Windows.Forms.TextBox
    Public WithEvents TxtTcKimNo As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents t_baslik1 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GrdKaraListeVip As System.Windows.Forms.DataGridView
    Public WithEvents BtnTmz As System.Windows.Forms.Button
    Public WithEvents BtnSil As System.Windows.Forms.Button
    Public WithEvents BtnKay As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents GrdKaraListeVipCol0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdKaraListeVip1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdKaraListeVip2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdKaraListeVip3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdKaraListeVip4 As System.Windows.Forms.DataGridViewTextBoxColumn
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.TxtAciklama = New System.Windows.Forms.TextBox
        Me.TxtAdi = New System.Windows.Forms.TextBox
        Me.TxtSoyadi = New System.Windows.Forms.TextBox
        Me.TxtTcKimNo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_baslik1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GrdKaraListeVip = New System.Windows.Forms.DataGridView
        Me.GrdKaraListeVipCol0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdKaraListeVip1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdKaraListeVip2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdKaraListeVip3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrdKaraListeVip4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnTmz = New System.Windows.Forms.Button
        Me.BtnSil = New System.Windows.Forms.Button
        Me.BtnKay = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.BtnCik = New System.Windows.Forms.Button
        CType(Me.GrdKaraListeVip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtAciklama
        '
        Me.TxtAciklama.AcceptsReturn = True
        Me.TxtAciklama.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAciklama.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAciklama.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAciklama.Location = New System.Drawing.Point(100, 59)
        Me.TxtAciklama.MaxLength = 255
        Me.TxtAciklama.Multiline = True
        Me.TxtAciklama.Name = "TxtAciklama"
        Me.TxtAciklama.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAciklama.Size = New System.Drawing.Size(525, 60)
        Me.TxtAciklama.TabIndex = 3
        '
        'TxtAdi
        '
        Me.TxtAdi.AcceptsReturn = True
        Me.TxtAdi.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdi.ForeColor = System.Drawing.Color.Black
        Me.TxtAdi.Location = New System.Drawing.Point(100, 34)
        Me.TxtAdi.MaxLength = 80
        Me.TxtAdi.Name = "TxtAdi"
        Me.TxtAdi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdi.Size = New System.Drawing.Size(199, 20)
        Me.TxtAdi.TabIndex = 1
        '
        'TxtSoyadi
        '
        Me.TxtSoyadi.AcceptsReturn = True
        Me.TxtSoyadi.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSoyadi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSoyadi.ForeColor = System.Drawing.Color.Black
        Me.TxtSoyadi.Location = New System.Drawing.Point(426, 34)
        Me.TxtSoyadi.MaxLength = 80
        Me.TxtSoyadi.Name = "TxtSoyadi"
        Me.TxtSoyadi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSoyadi.Size = New System.Drawing.Size(199, 20)
        Me.TxtSoyadi.TabIndex = 2
        '
        'TxtTcKimNo
        '
        Me.TxtTcKimNo.AcceptsReturn = True
        Me.TxtTcKimNo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTcKimNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTcKimNo.ForeColor = System.Drawing.Color.Black
        Me.TxtTcKimNo.Location = New System.Drawing.Point(100, 8)
        Me.TxtTcKimNo.MaxLength = 20
        Me.TxtTcKimNo.Name = "TxtTcKimNo"
        Me.TxtTcKimNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTcKimNo.Size = New System.Drawing.Size(199, 20)
        Me.TxtTcKimNo.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(118, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Adı"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(118, 13)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "TC. Kimlik No"
        '
        't_baslik1
        '
        Me.t_baslik1.BackColor = System.Drawing.Color.Transparent
        Me.t_baslik1.Cursor = System.Windows.Forms.Cursors.Default
        Me.t_baslik1.ForeColor = System.Drawing.Color.Black
        Me.t_baslik1.Location = New System.Drawing.Point(355, 39)
        Me.t_baslik1.Name = "t_baslik1"
        Me.t_baslik1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.t_baslik1.Size = New System.Drawing.Size(48, 16)
        Me.t_baslik1.TabIndex = 49
        Me.t_baslik1.Text = "Soyadı"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "Açıklama"
        '
        'GrdKaraListeVip
        '
        Me.GrdKaraListeVip.AllowUserToAddRows = False
        Me.GrdKaraListeVip.AllowUserToDeleteRows = False
        Me.GrdKaraListeVip.AllowUserToOrderColumns = True
        Me.GrdKaraListeVip.AllowUserToResizeRows = False
        Me.GrdKaraListeVip.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdKaraListeVip.BackgroundColor = System.Drawing.SystemColors.Window
        Me.GrdKaraListeVip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrdKaraListeVip.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdKaraListeVip.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GrdKaraListeVip.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdKaraListeVip.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrdKaraListeVipCol0, Me.GrdKaraListeVip1, Me.GrdKaraListeVip2, Me.GrdKaraListeVip3, Me.GrdKaraListeVip4})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdKaraListeVip.DefaultCellStyle = DataGridViewCellStyle8
        Me.GrdKaraListeVip.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdKaraListeVip.Location = New System.Drawing.Point(8, 161)
        Me.GrdKaraListeVip.MultiSelect = False
        Me.GrdKaraListeVip.Name = "GrdKaraListeVip"
        Me.GrdKaraListeVip.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        Me.GrdKaraListeVip.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.GrdKaraListeVip.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdKaraListeVip.Size = New System.Drawing.Size(621, 233)
        Me.GrdKaraListeVip.TabIndex = 78
        Me.GrdKaraListeVip.TabStop = False
        '
        'GrdKaraListeVipCol0
        '
        Me.GrdKaraListeVipCol0.HeaderText = "TC Kimlik No"
        Me.GrdKaraListeVipCol0.Name = "GrdKaraListeVipCol0"
        Me.GrdKaraListeVipCol0.ReadOnly = True
        Me.GrdKaraListeVipCol0.Width = 105
        '
        'GrdKaraListeVip1
        '
        Me.GrdKaraListeVip1.HeaderText = "Adı"
        Me.GrdKaraListeVip1.Name = "GrdKaraListeVip1"
        Me.GrdKaraListeVip1.ReadOnly = True
        Me.GrdKaraListeVip1.Width = 50
        '
        'GrdKaraListeVip2
        '
        Me.GrdKaraListeVip2.HeaderText = "Soyadı"
        Me.GrdKaraListeVip2.Name = "GrdKaraListeVip2"
        Me.GrdKaraListeVip2.ReadOnly = True
        Me.GrdKaraListeVip2.Width = 70
        '
        'GrdKaraListeVip3
        '
        Me.GrdKaraListeVip3.HeaderText = "Açıklama"
        Me.GrdKaraListeVip3.Name = "GrdKaraListeVip3"
        Me.GrdKaraListeVip3.Width = 83
        '
        'GrdKaraListeVip4
        '
        Me.GrdKaraListeVip4.HeaderText = "Kara Liste Id"
        Me.GrdKaraListeVip4.Name = "GrdKaraListeVip4"
        Me.GrdKaraListeVip4.Visible = False
        Me.GrdKaraListeVip4.Width = 104
        '
        'BtnTmz
        '
        Me.BtnTmz.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTmz.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTmz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTmz.Location = New System.Drawing.Point(487, 400)
        Me.BtnTmz.Name = "BtnTmz"
        Me.BtnTmz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTmz.Size = New System.Drawing.Size(68, 22)
        Me.BtnTmz.TabIndex = 6
        Me.BtnTmz.Text = "&Temizle"
        Me.BtnTmz.UseVisualStyleBackColor = False
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSil.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSil.Enabled = False
        Me.BtnSil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSil.Location = New System.Drawing.Point(412, 400)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSil.Size = New System.Drawing.Size(68, 22)
        Me.BtnSil.TabIndex = 5
        Me.BtnSil.Text = "&Sil"
        Me.BtnSil.UseVisualStyleBackColor = False
        '
        'BtnKay
        '
        Me.BtnKay.BackColor = System.Drawing.SystemColors.Control
        Me.BtnKay.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnKay.Enabled = False
        Me.BtnKay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnKay.Location = New System.Drawing.Point(338, 400)
        Me.BtnKay.Name = "BtnKay"
        Me.BtnKay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnKay.Size = New System.Drawing.Size(68, 22)
        Me.BtnKay.TabIndex = 4
        Me.BtnKay.Text = "&Kaydet"
        Me.BtnKay.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(180, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(280, 18)
        Me.Label16.TabIndex = 77
        Me.Label16.Tag = "17098"
        Me.Label16.Text = "Kara Liste"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.White
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 8
        Me.LineShape2.X2 = 8
        Me.LineShape2.Y1 = 142
        Me.LineShape2.Y2 = 162
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.White
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 8
        Me.LineShape1.X2 = 628
        Me.LineShape1.Y1 = 142
        Me.LineShape1.Y2 = 142
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 628
        Me.LineShape3.X2 = 628
        Me.LineShape3.Y1 = 142
        Me.LineShape3.Y2 = 162
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape1, Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(637, 431)
        Me.ShapeContainer1.TabIndex = 79
        Me.ShapeContainer1.TabStop = False
        '
        'BtnCik
        '
        Me.BtnCik.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCik.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnCik.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCik.Location = New System.Drawing.Point(561, 400)
        Me.BtnCik.Name = "BtnCik"
        Me.BtnCik.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnCik.Size = New System.Drawing.Size(68, 22)
        Me.BtnCik.TabIndex = 7
        Me.BtnCik.Text = "Çıkış"
        Me.BtnCik.UseVisualStyleBackColor = False
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 431)
        Me.Controls.Add(Me.BtnCik)
        Me.Controls.Add(Me.GrdKaraListeVip)
        Me.Controls.Add(Me.BtnTmz)
        Me.Controls.Add(Me.BtnSil)
        Me.Controls.Add(Me.BtnKay)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtAciklama)
        Me.Controls.Add(Me.TxtAdi)
        Me.Controls.Add(Me.TxtSoyadi)
        Me.Controls.Add(Me.TxtTcKimNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.t_baslik1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kara Liste"
        CType(Me.GrdKaraListeVip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents BtnCik As System.Windows.Forms.Button
#End Region
End Class
