<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form15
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
    Public WithEvents DtpBas As System.Windows.Forms.DateTimePicker
    Public WithEvents DtpBit As System.Windows.Forms.DateTimePicker
    Public WithEvents BtnTamam As System.Windows.Forms.Button
    Public WithEvents BtnIptal As System.Windows.Forms.Button
    Public WithEvents BtnDuzenle As System.Windows.Forms.Button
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DtpBas = New System.Windows.Forms.DateTimePicker
        Me.DtpBit = New System.Windows.Forms.DateTimePicker
        Me.BtnTamam = New System.Windows.Forms.Button
        Me.BtnIptal = New System.Windows.Forms.Button
        Me.BtnDuzenle = New System.Windows.Forms.Button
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
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Başlangıç Tarihi"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Bitiş Tarihi"
        '
        'DtpBas
        '
        Me.DtpBas.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpBas.Location = New System.Drawing.Point(110, 12)
        Me.DtpBas.Name = "DtpBas"
        Me.DtpBas.Size = New System.Drawing.Size(110, 20)
        Me.DtpBas.TabIndex = 0
        '
        'DtpBit
        '
        Me.DtpBit.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpBit.Location = New System.Drawing.Point(110, 39)
        Me.DtpBit.Name = "DtpBit"
        Me.DtpBit.Size = New System.Drawing.Size(110, 20)
        Me.DtpBit.TabIndex = 1
        '
        'BtnTamam
        '
        Me.BtnTamam.Location = New System.Drawing.Point(401, 11)
        Me.BtnTamam.Name = "BtnTamam"
        Me.BtnTamam.Size = New System.Drawing.Size(75, 23)
        Me.BtnTamam.TabIndex = 2
        Me.BtnTamam.Text = "&Tamam"
        Me.BtnTamam.UseVisualStyleBackColor = True
        '
        'BtnIptal
        '
        Me.BtnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnIptal.Location = New System.Drawing.Point(401, 38)
        Me.BtnIptal.Name = "BtnIptal"
        Me.BtnIptal.Size = New System.Drawing.Size(75, 23)
        Me.BtnIptal.TabIndex = 3
        Me.BtnIptal.Text = "İ&ptal"
        Me.BtnIptal.UseVisualStyleBackColor = True
        '
        'GrdMisafir
        '
        Me.GrdMisafir.AllowUserToAddRows = False
        Me.GrdMisafir.AllowUserToDeleteRows = False
        Me.GrdMisafir.AllowUserToResizeRows = False
        Me.GrdMisafir.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdMisafir.BackgroundColor = System.Drawing.SystemColors.Window
        Me.GrdMisafir.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrdMisafirCol0, Me.GrdMisafirCol1, Me.GrdMisafirCol2, Me.GrdMisafirCol3, Me.GrdMisafirCol4, Me.GrdMisafirCol5})
        Me.GrdMisafir.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdMisafir.Location = New System.Drawing.Point(12, 70)
        Me.GrdMisafir.MultiSelect = False
        Me.GrdMisafir.Name = "GrdMisafir"
        Me.GrdMisafir.RowHeadersVisible = False
        Me.GrdMisafir.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdMisafir.Size = New System.Drawing.Size(464, 220)
        Me.GrdMisafir.TabIndex = 4
        '
        'GrdMisafirCol0
        '
        Me.GrdMisafirCol0.HeaderText = "Kayıt No"
        Me.GrdMisafirCol0.Name = "GrdMisafirCol0"
        Me.GrdMisafirCol0.ReadOnly = True
        '
        'GrdMisafirCol1
        '
        Me.GrdMisafirCol1.HeaderText = "Oda No"
        Me.GrdMisafirCol1.Name = "GrdMisafirCol1"
        Me.GrdMisafirCol1.ReadOnly = True
        '
        'GrdMisafirCol2
        '
        Me.GrdMisafirCol2.HeaderText = "Adı"
        Me.GrdMisafirCol2.Name = "GrdMisafirCol2"
        Me.GrdMisafirCol2.ReadOnly = True
        '
        'GrdMisafirCol3
        '
        Me.GrdMisafirCol3.HeaderText = "Soyadı"
        Me.GrdMisafirCol3.Name = "GrdMisafirCol3"
        Me.GrdMisafirCol3.ReadOnly = True
        '
        'GrdMisafirCol4
        '
        Me.GrdMisafirCol4.HeaderText = "Geliş Tarihi"
        Me.GrdMisafirCol4.Name = "GrdMisafirCol4"
        Me.GrdMisafirCol4.ReadOnly = True
        '
        'GrdMisafirCol5
        '
        Me.GrdMisafirCol5.HeaderText = "Ayrılış Tarihi"
        Me.GrdMisafirCol5.Name = "GrdMisafirCol5"
        Me.GrdMisafirCol5.ReadOnly = True
        '
        'BtnDuzenle
        '
        Me.BtnDuzenle.Location = New System.Drawing.Point(12, 298)
        Me.BtnDuzenle.Name = "BtnDuzenle"
        Me.BtnDuzenle.Size = New System.Drawing.Size(120, 23)
        Me.BtnDuzenle.TabIndex = 5
        Me.BtnDuzenle.Text = "Kaydı &Düzenle"
        Me.BtnDuzenle.UseVisualStyleBackColor = True
        '
        'Form15
        '
        Me.AcceptButton = Me.BtnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnIptal
        Me.ClientSize = New System.Drawing.Size(488, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DtpBas)
        Me.Controls.Add(Me.DtpBit)
        Me.Controls.Add(Me.BtnTamam)
        Me.Controls.Add(Me.BtnIptal)
        Me.Controls.Add(Me.GrdMisafir)
        Me.Controls.Add(Me.BtnDuzenle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form15"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tarih Seçimi"
        CType(Me.GrdMisafir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
