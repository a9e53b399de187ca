<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub _
        Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents sifre As System.Windows.Forms.TextBox
    Public WithEvents kullanici As System.Windows.Forms.TextBox
    Public WithEvents kaydet As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents mesaj As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sifre = New System.Windows.Forms.TextBox
        Me.kullanici = New System.Windows.Forms.TextBox
        Me.kaydet = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.mesaj = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sifre
        '
        Me.sifre.AcceptsReturn = True
        Me.sifre.BackColor = System.Drawing.SystemColors.Window
        Me.sifre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sifre.ForeColor = System.Drawing.Color.Black
        Me.sifre.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.sifre.Location = New System.Drawing.Point(138, 45)
        Me.sifre.MaxLength = 10
        Me.sifre.Name = "sifre"
        Me.sifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.sifre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sifre.Size = New System.Drawing.Size(134, 20)
        Me.sifre.TabIndex = 1
        '
        'kullanici
        '
        Me.kullanici.AcceptsReturn = True
        Me.kullanici.BackColor = System.Drawing.SystemColors.Window
        Me.kullanici.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.kullanici.ForeColor = System.Drawing.Color.Black
        Me.kullanici.Location = New System.Drawing.Point(138, 16)
        Me.kullanici.MaxLength = 10
        Me.kullanici.Name = "kullanici"
        Me.kullanici.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kullanici.Size = New System.Drawing.Size(134, 20)
        Me.kullanici.TabIndex = 0
        '
        'kaydet
        '
        Me.kaydet.BackColor = System.Drawing.SystemColors.Control
        Me.kaydet.Cursor = System.Windows.Forms.Cursors.Default
        Me.kaydet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.kaydet.Location = New System.Drawing.Point(208, 127)
        Me.kaydet.Name = "kaydet"
        Me.kaydet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.kaydet.Size = New System.Drawing.Size(64, 23)
        Me.kaydet.TabIndex = 2
        Me.kaydet.Text = "&Tamam"
        Me.kaydet.UseVisualStyleBackColor = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(8, 9)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(48, 48)
        Me.Image1.TabIndex = 3
        Me.Image1.TabStop = False
        '
        'mesaj
        '
        Me.mesaj.BackColor = System.Drawing.Color.Transparent
        Me.mesaj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mesaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.mesaj.ForeColor = System.Drawing.Color.Black
        Me.mesaj.Location = New System.Drawing.Point(8, 83)
        Me.mesaj.Name = "mesaj"
        Me.mesaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mesaj.Size = New System.Drawing.Size(264, 37)
        Me.mesaj.TabIndex = 5
        Me.mesaj.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(63, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Şifre"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(63, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Kullanıcı Kodu"
        '
        'Form9
        '
        Me.AcceptButton = Me.kaydet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(278, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.sifre)
        Me.Controls.Add(Me.kullanici)
        Me.Controls.Add(Me.kaydet)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.mesaj)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(277, 217)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form9"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Asistan Ön Büro 2020       LOGIN"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
