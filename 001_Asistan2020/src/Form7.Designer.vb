<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
    Inherits System.Windows.Forms.Form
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
    Public WithEvents TesKod As System.Windows.Forms.TextBox
    Public WithEvents MustKod_0 As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TesKod = New System.Windows.Forms.TextBox
        Me.MustKod_0 = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChkDmo = New System.Windows.Forms.CheckBox
        Me.MustKod_1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TesKod
        '
        Me.TesKod.AcceptsReturn = True
        Me.TesKod.BackColor = System.Drawing.SystemColors.Window
        Me.TesKod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TesKod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TesKod.Location = New System.Drawing.Point(114, 40)
        Me.TesKod.MaxLength = 5
        Me.TesKod.Name = "TesKod"
        Me.TesKod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TesKod.Size = New System.Drawing.Size(51, 20)
        Me.TesKod.TabIndex = 2
        '
        'MustKod_0
        '
        Me.MustKod_0.AcceptsReturn = True
        Me.MustKod_0.BackColor = System.Drawing.SystemColors.Window
        Me.MustKod_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MustKod_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MustKod_0.Location = New System.Drawing.Point(114, 10)
        Me.MustKod_0.MaxLength = 50
        Me.MustKod_0.Name = "MustKod_0"
        Me.MustKod_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MustKod_0.Size = New System.Drawing.Size(143, 20)
        Me.MustKod_0.TabIndex = 0
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(303, 117)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(81, 29)
        Me.Command1.TabIndex = 4
        Me.Command1.Text = "Tamam"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(99, 28)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Tesis Kodu"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "EGM Kullanıcı Adı"
        '
        'ChkDmo
        '
        Me.ChkDmo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDmo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ChkDmo.ForeColor = System.Drawing.Color.Red
        Me.ChkDmo.Location = New System.Drawing.Point(5, 78)
        Me.ChkDmo.Name = "ChkDmo"
        Me.ChkDmo.Size = New System.Drawing.Size(301, 30)
        Me.ChkDmo.TabIndex = 3
        Me.ChkDmo.Text = "Programı 15 Gün Süre İle Kullanarak Denemek İstiyorum."
        Me.ChkDmo.UseVisualStyleBackColor = True
        '
        'MustKod_1
        '
        Me.MustKod_1.AcceptsReturn = True
        Me.MustKod_1.BackColor = System.Drawing.SystemColors.Window
        Me.MustKod_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MustKod_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MustKod_1.Location = New System.Drawing.Point(280, 10)
        Me.MustKod_1.MaxLength = 50
        Me.MustKod_1.Name = "MustKod_1"
        Me.MustKod_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MustKod_1.Size = New System.Drawing.Size(106, 20)
        Me.MustKod_1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(257, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(20, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "@"
        '
        'Form7
        '
        Me.AcceptButton = Me.Command1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(390, 151)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MustKod_1)
        Me.Controls.Add(Me.ChkDmo)
        Me.Controls.Add(Me.TesKod)
        Me.Controls.Add(Me.MustKod_0)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 19)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktivasyon"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChkDmo As System.Windows.Forms.CheckBox
    Public WithEvents MustKod_1 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
#End Region 
End Class
