<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form21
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
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TxtXmlDiz As System.Windows.Forms.TextBox
    Public WithEvents LstXml As System.Windows.Forms.ListBox
    Public WithEvents LblSonuc As System.Windows.Forms.Label
    Public WithEvents BtnGuncelle As System.Windows.Forms.Button
    Public WithEvents BtnCik As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtXmlDiz = New System.Windows.Forms.TextBox
        Me.LstXml = New System.Windows.Forms.ListBox
        Me.LblSonuc = New System.Windows.Forms.Label
        Me.BtnGuncelle = New System.Windows.Forms.Button
        Me.BtnCik = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "XML Dizini"
        '
        'TxtXmlDiz
        '
        Me.TxtXmlDiz.Location = New System.Drawing.Point(90, 10)
        Me.TxtXmlDiz.MaxLength = 255
        Me.TxtXmlDiz.Name = "TxtXmlDiz"
        Me.TxtXmlDiz.Size = New System.Drawing.Size(380, 20)
        Me.TxtXmlDiz.TabIndex = 0
        '
        'LstXml
        '
        Me.LstXml.FormattingEnabled = True
        Me.LstXml.Location = New System.Drawing.Point(8, 38)
        Me.LstXml.Name = "LstXml"
        Me.LstXml.Size = New System.Drawing.Size(462, 160)
        Me.LstXml.Sorted = True
        Me.LstXml.TabIndex = 1
        Me.LstXml.TabStop = False
        '
        'LblSonuc
        '
        Me.LblSonuc.BackColor = System.Drawing.Color.Transparent
        Me.LblSonuc.ForeColor = System.Drawing.Color.Blue
        Me.LblSonuc.Location = New System.Drawing.Point(8, 208)
        Me.LblSonuc.Name = "LblSonuc"
        Me.LblSonuc.Size = New System.Drawing.Size(462, 16)
        Me.LblSonuc.TabIndex = 11
        '
        'BtnGuncelle
        '
        Me.BtnGuncelle.Enabled = False
        Me.BtnGuncelle.Location = New System.Drawing.Point(328, 230)
        Me.BtnGuncelle.Name = "BtnGuncelle"
        Me.BtnGuncelle.Size = New System.Drawing.Size(68, 22)
        Me.BtnGuncelle.TabIndex = 2
        Me.BtnGuncelle.Text = "&Güncelle"
        Me.BtnGuncelle.UseVisualStyleBackColor = True
        '
        'BtnCik
        '
        Me.BtnCik.Location = New System.Drawing.Point(402, 230)
        Me.BtnCik.Name = "BtnCik"
        Me.BtnCik.Size = New System.Drawing.Size(68, 22)
        Me.BtnCik.TabIndex = 3
        Me.BtnCik.Text = "Çıkış"
        Me.BtnCik.UseVisualStyleBackColor = True
        '
        'Form21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 262)
        Me.Controls.Add(Me.BtnCik)
        Me.Controls.Add(Me.BtnGuncelle)
        Me.Controls.Add(Me.LblSonuc)
        Me.Controls.Add(Me.LstXml)
        Me.Controls.Add(Me.TxtXmlDiz)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form21"
        Me.Text = "XML Dosyalarından Veritabanı Güncelle"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
