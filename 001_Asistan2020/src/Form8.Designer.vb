<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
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
    Public WithEvents TxtYol As System.Windows.Forms.TextBox
    Public WithEvents BtnSec As System.Windows.Forms.Button
    Public WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents GrdBul As System.Windows.Forms.DataGridView
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtYol = New System.Windows.Forms.TextBox
        Me.BtnSec = New System.Windows.Forms.Button
        Me.BtnKapat = New System.Windows.Forms.Button
        Me.GrdBul = New System.Windows.Forms.DataGridView
        CType(Me.GrdBul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdBul
        '
        Me.GrdBul.AllowUserToAddRows = False
        Me.GrdBul.AllowUserToDeleteRows = False
        Me.GrdBul.AllowUserToResizeRows = False
        Me.GrdBul.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdBul.BackgroundColor = System.Drawing.SystemColors.Window
        Me.GrdBul.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdBul.Location = New System.Drawing.Point(12, 12)
        Me.GrdBul.MultiSelect = False
        Me.GrdBul.Name = "GrdBul"
        Me.GrdBul.ReadOnly = True
        Me.GrdBul.RowHeadersVisible = False
        Me.GrdBul.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdBul.Size = New System.Drawing.Size(520, 230)
        Me.GrdBul.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 254)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dosya Yolu"
        '
        'TxtYol
        '
        Me.TxtYol.Location = New System.Drawing.Point(95, 251)
        Me.TxtYol.Name = "TxtYol"
        Me.TxtYol.Size = New System.Drawing.Size(437, 20)
        Me.TxtYol.TabIndex = 1
        '
        'BtnSec
        '
        Me.BtnSec.Location = New System.Drawing.Point(376, 281)
        Me.BtnSec.Name = "BtnSec"
        Me.BtnSec.Size = New System.Drawing.Size(75, 23)
        Me.BtnSec.TabIndex = 2
        Me.BtnSec.Text = "&Seç"
        Me.BtnSec.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnKapat.Location = New System.Drawing.Point(457, 281)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(75, 23)
        Me.BtnKapat.TabIndex = 3
        Me.BtnKapat.Text = "&Kapat"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Form8
        '
        Me.AcceptButton = Me.BtnSec
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnKapat
        Me.ClientSize = New System.Drawing.Size(544, 314)
        Me.Controls.Add(Me.GrdBul)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtYol)
        Me.Controls.Add(Me.BtnSec)
        Me.Controls.Add(Me.BtnKapat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form8"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bul"
        CType(Me.GrdBul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
