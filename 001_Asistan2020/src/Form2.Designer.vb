<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GrdOdaRack = New System.Windows.Forms.DataGridView()
        Me.CmsOda = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuMisafir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNotSon = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNotYeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEkstra = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFatura = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTemiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnYenile = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.LblAciklama = New System.Windows.Forms.Label()
        CType(Me.GrdOdaRack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsOda.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdOdaRack
        '
        Me.GrdOdaRack.AllowUserToAddRows = False
        Me.GrdOdaRack.AllowUserToDeleteRows = False
        Me.GrdOdaRack.AllowUserToResizeRows = False
        Me.GrdOdaRack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdOdaRack.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GrdOdaRack.ColumnHeadersVisible = False
        Me.GrdOdaRack.ContextMenuStrip = Me.CmsOda
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdOdaRack.DefaultCellStyle = DataGridViewCellStyle1
        Me.GrdOdaRack.Location = New System.Drawing.Point(8, 8)
        Me.GrdOdaRack.MultiSelect = False
        Me.GrdOdaRack.Name = "GrdOdaRack"
        Me.GrdOdaRack.ReadOnly = True
        Me.GrdOdaRack.RowHeadersVisible = False
        Me.GrdOdaRack.RowTemplate.Height = 76
        Me.GrdOdaRack.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrdOdaRack.Size = New System.Drawing.Size(784, 480)
        Me.GrdOdaRack.TabIndex = 0
        '
        'CmsOda
        '
        Me.CmsOda.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMisafir, Me.MnuNotSon, Me.MnuNotYeni, Me.MnuEkstra, Me.MnuFatura, Me.MnuTemiz})
        Me.CmsOda.Name = "CmsOda"
        Me.CmsOda.Size = New System.Drawing.Size(200, 136)
        '
        'MnuMisafir
        '
        Me.MnuMisafir.Name = "MnuMisafir"
        Me.MnuMisafir.Size = New System.Drawing.Size(199, 22)
        Me.MnuMisafir.Text = "Misafir Bilgileri"
        '
        'MnuNotSon
        '
        Me.MnuNotSon.Name = "MnuNotSon"
        Me.MnuNotSon.Size = New System.Drawing.Size(199, 22)
        Me.MnuNotSon.Text = "Odanın Son Notu"
        '
        'MnuNotYeni
        '
        Me.MnuNotYeni.Name = "MnuNotYeni"
        Me.MnuNotYeni.Size = New System.Drawing.Size(199, 22)
        Me.MnuNotYeni.Text = "Odaya Yeni Not"
        '
        'MnuEkstra
        '
        Me.MnuEkstra.Name = "MnuEkstra"
        Me.MnuEkstra.Size = New System.Drawing.Size(199, 22)
        Me.MnuEkstra.Text = "Ekstra Harcamalar"
        '
        'MnuFatura
        '
        Me.MnuFatura.Name = "MnuFatura"
        Me.MnuFatura.Size = New System.Drawing.Size(199, 22)
        Me.MnuFatura.Text = "Fatura"
        '
        'MnuTemiz
        '
        Me.MnuTemiz.Name = "MnuTemiz"
        Me.MnuTemiz.Size = New System.Drawing.Size(199, 22)
        Me.MnuTemiz.Text = "Oda Temizlendi"
        '
        'BtnYenile
        '
        Me.BtnYenile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYenile.Location = New System.Drawing.Point(608, 496)
        Me.BtnYenile.Name = "BtnYenile"
        Me.BtnYenile.Size = New System.Drawing.Size(88, 28)
        Me.BtnYenile.TabIndex = 1
        Me.BtnYenile.Text = "Yenile"
        Me.BtnYenile.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(704, 496)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(88, 28)
        Me.BtnKapat.TabIndex = 2
        Me.BtnKapat.Text = "Kapat"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'LblAciklama
        '
        Me.LblAciklama.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblAciklama.AutoSize = True
        Me.LblAciklama.Location = New System.Drawing.Point(8, 504)
        Me.LblAciklama.Name = "LblAciklama"
        Me.LblAciklama.Size = New System.Drawing.Size(420, 13)
        Me.LblAciklama.TabIndex = 3
        Me.LblAciklama.Text = "Kırmızı: Dolu   Sarı: Rezervasyon   Yeşil: Boş   Mavi Yazı: Temizlik Zamanı Geldi   (Sağ Tuş: İşlemler)"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 532)
        Me.Controls.Add(Me.LblAciklama)
        Me.Controls.Add(Me.BtnKapat)
        Me.Controls.Add(Me.BtnYenile)
        Me.Controls.Add(Me.GrdOdaRack)
        Me.Name = "Form2"
        Me.Text = "Room Rack"
        CType(Me.GrdOdaRack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsOda.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdOdaRack As System.Windows.Forms.DataGridView
    Friend WithEvents CmsOda As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuMisafir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNotSon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNotYeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEkstra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFatura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTemiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnYenile As System.Windows.Forms.Button
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents LblAciklama As System.Windows.Forms.Label
End Class
