Partial Public Class FatForm
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FtItemCkDpNtII = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FtItemCkDpNtI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkKdvIki = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtMnuDmy = New System.Windows.Forms.ToolStripSeparator()
        Me.FtItemCkYzUc = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkKdvUc = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkYzIki = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtMnuA4Def = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkYzBir = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtMnuA5Def = New System.Windows.Forms.ToolStripMenuItem()
        Me._FatLbl_10 = New System.Windows.Forms.Label()
        Me.FtHdMnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FtFntName = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtCommYz = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkSyn = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkAdBrFy = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkYzUc = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkYzIki = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkYzBir = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkKdvUc = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkKdvIki = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkDpNtII = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkDpNtI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtII = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtIII = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtIV = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtV = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemEkTxtVI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCikar = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkSyn = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkAdBrFy = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtII = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtIII = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtIV = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtV = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtVI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtMnuDmy2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FtMnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me._FatLbl_09 = New System.Windows.Forms.Label()
        Me._FatLbl_08 = New System.Windows.Forms.Label()
        Me._FatLbl_07 = New System.Windows.Forms.Label()
        Me.BtnExt = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.TxtInVsbl = New System.Windows.Forms.TextBox()
        Me._FatLbl_57 = New System.Windows.Forms.Label()
        Me._FatLbl_56 = New System.Windows.Forms.Label()
        Me._FatLbl_55 = New System.Windows.Forms.Label()
        Me._FatLbl_54 = New System.Windows.Forms.Label()
        Me._FatLbl_52 = New System.Windows.Forms.Label()
        Me._FatLbl_53 = New System.Windows.Forms.Label()
        Me._FatLbl_50 = New System.Windows.Forms.Label()
        Me._FatLbl_51 = New System.Windows.Forms.Label()
        Me._FatLbl_48 = New System.Windows.Forms.Label()
        Me._FatLbl_49 = New System.Windows.Forms.Label()
        Me._FatLbl_04 = New System.Windows.Forms.Label()
        Me._FatLbl_03 = New System.Windows.Forms.Label()
        Me._FatLbl_47 = New System.Windows.Forms.Label()
        Me._FatLbl_46 = New System.Windows.Forms.Label()
        Me._FatLbl_45 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me._FatLbl_44 = New System.Windows.Forms.Label()
        Me._FatLbl_43 = New System.Windows.Forms.Label()
        Me._FatLbl_42 = New System.Windows.Forms.Label()
        Me._FatLbl_40 = New System.Windows.Forms.Label()
        Me._FatLbl_41 = New System.Windows.Forms.Label()
        Me._FatLbl_39 = New System.Windows.Forms.Label()
        Me._FatLbl_38 = New System.Windows.Forms.Label()
        Me._FatLbl_37 = New System.Windows.Forms.Label()
        Me._FatLbl_36 = New System.Windows.Forms.Label()
        Me._FatLbl_35 = New System.Windows.Forms.Label()
        Me._FatLbl_34 = New System.Windows.Forms.Label()
        Me._FatLbl_33 = New System.Windows.Forms.Label()
        Me._FatLbl_32 = New System.Windows.Forms.Label()
        Me._FatLbl_31 = New System.Windows.Forms.Label()
        Me._FatLbl_30 = New System.Windows.Forms.Label()
        Me._FatLbl_29 = New System.Windows.Forms.Label()
        Me._FatLbl_28 = New System.Windows.Forms.Label()
        Me._FatLbl_27 = New System.Windows.Forms.Label()
        Me._FatLbl_26 = New System.Windows.Forms.Label()
        Me._FatLbl_25 = New System.Windows.Forms.Label()
        Me._FatLbl_24 = New System.Windows.Forms.Label()
        Me._FatLbl_23 = New System.Windows.Forms.Label()
        Me._FatLbl_22 = New System.Windows.Forms.Label()
        Me._FatLbl_21 = New System.Windows.Forms.Label()
        Me._FatLbl_19 = New System.Windows.Forms.Label()
        Me._FatLbl_05 = New System.Windows.Forms.Label()
        Me._FatLbl_00 = New System.Windows.Forms.Label()
        Me._FatLbl_06 = New System.Windows.Forms.Label()
        Me._FatLbl_02 = New System.Windows.Forms.Label()
        Me._FatLbl_01 = New System.Windows.Forms.Label()
        Me._FatLbl_20 = New System.Windows.Forms.Label()
        Me._FatLbl_18 = New System.Windows.Forms.Label()
        Me._FatLbl_17 = New System.Windows.Forms.Label()
        Me._FatLbl_16 = New System.Windows.Forms.Label()
        Me._FatLbl_15 = New System.Windows.Forms.Label()
        Me._FatLbl_14 = New System.Windows.Forms.Label()
        Me._FatLbl_13 = New System.Windows.Forms.Label()
        Me._FatLbl_12 = New System.Windows.Forms.Label()
        Me._FatLbl_11 = New System.Windows.Forms.Label()
        Me._FatLbl_63 = New System.Windows.Forms.Label()
        Me._FatLbl_62 = New System.Windows.Forms.Label()
        Me._FatLbl_61 = New System.Windows.Forms.Label()
        Me._FatLbl_60 = New System.Windows.Forms.Label()
        Me._FatLbl_59 = New System.Windows.Forms.Label()
        Me._FatLbl_58 = New System.Windows.Forms.Label()
        Me._FatLbl_64 = New System.Windows.Forms.Label()
        Me._FatLbl_65 = New System.Windows.Forms.Label()
        Me.FtItemEkTxtKvYz = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtItemCkTxtKvYz = New System.Windows.Forms.ToolStripMenuItem()
        Me.FtHdMnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'FtItemCkDpNtII
        '
        Me.FtItemCkDpNtII.Name = "FtItemCkDpNtII"
        Me.FtItemCkDpNtII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkDpNtII.Tag = "99"
        Me.FtItemCkDpNtII.Text = "Dip Not II"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.Tag = "99"
        Me.PrintDialog1.UseEXDialog = True
        '
        'FtItemCkDpNtI
        '
        Me.FtItemCkDpNtI.Name = "FtItemCkDpNtI"
        Me.FtItemCkDpNtI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkDpNtI.Tag = "99"
        Me.FtItemCkDpNtI.Text = "Dip Not I"
        '
        'FtItemCkKdvIki
        '
        Me.FtItemCkKdvIki.Name = "FtItemCkKdvIki"
        Me.FtItemCkKdvIki.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkKdvIki.Tag = "99"
        Me.FtItemCkKdvIki.Text = "KDV II"
        '
        'FtMnuDmy
        '
        Me.FtMnuDmy.Name = "FtMnuDmy"
        Me.FtMnuDmy.Size = New System.Drawing.Size(199, 6)
        Me.FtMnuDmy.Tag = "99"
        '
        'FtItemCkYzUc
        '
        Me.FtItemCkYzUc.Name = "FtItemCkYzUc"
        Me.FtItemCkYzUc.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkYzUc.Tag = "99"
        Me.FtItemCkYzUc.Text = "% III"
        '
        'FtItemCkKdvUc
        '
        Me.FtItemCkKdvUc.Name = "FtItemCkKdvUc"
        Me.FtItemCkKdvUc.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkKdvUc.Tag = "99"
        Me.FtItemCkKdvUc.Text = "KDV III"
        '
        'FtItemCkYzIki
        '
        Me.FtItemCkYzIki.Name = "FtItemCkYzIki"
        Me.FtItemCkYzIki.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkYzIki.Tag = "99"
        Me.FtItemCkYzIki.Text = "% II"
        '
        'FtMnuA4Def
        '
        Me.FtMnuA4Def.Name = "FtMnuA4Def"
        Me.FtMnuA4Def.Size = New System.Drawing.Size(202, 22)
        Me.FtMnuA4Def.Tag = "99"
        Me.FtMnuA4Def.Text = "A4 Varsayılanlarını Yükle"
        '
        'FtItemCkYzBir
        '
        Me.FtItemCkYzBir.Name = "FtItemCkYzBir"
        Me.FtItemCkYzBir.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkYzBir.Tag = "99"
        Me.FtItemCkYzBir.Text = "% I"
        '
        'FtMnuA5Def
        '
        Me.FtMnuA5Def.Name = "FtMnuA5Def"
        Me.FtMnuA5Def.Size = New System.Drawing.Size(202, 22)
        Me.FtMnuA5Def.Tag = "99"
        Me.FtMnuA5Def.Text = "A5 Varsayılanlarını Yükle"
        '
        '_FatLbl_10
        '
        Me._FatLbl_10.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_10.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_10.Location = New System.Drawing.Point(282, 171)
        Me._FatLbl_10.Name = "_FatLbl_10"
        Me._FatLbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_10.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_10.TabIndex = 70
        Me._FatLbl_10.Tag = "20013"
        Me._FatLbl_10.Text = "Tutar 1"
        Me._FatLbl_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FtHdMnu
        '
        Me.FtHdMnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FtFntName, Me.FtCommYz, Me.FtItemEkle, Me.FtItemCikar, Me.FtMnuDmy, Me.FtMnuA4Def, Me.FtMnuA5Def, Me.FtMnuDmy2, Me.FtMnuExit})
        Me.FtHdMnu.Name = "ContextMenuStrip1"
        Me.FtHdMnu.Size = New System.Drawing.Size(203, 170)
        Me.FtHdMnu.Tag = "99"
        Me.FtHdMnu.Text = "FatHdnMnu"
        '
        'FtFntName
        '
        Me.FtFntName.Name = "FtFntName"
        Me.FtFntName.Size = New System.Drawing.Size(202, 22)
        Me.FtFntName.Tag = "99"
        Me.FtFntName.Text = "Font"
        '
        'FtCommYz
        '
        Me.FtCommYz.Name = "FtCommYz"
        Me.FtCommYz.Size = New System.Drawing.Size(202, 22)
        Me.FtCommYz.Text = "Common Yazı"
        Me.FtCommYz.Visible = False
        '
        'FtItemEkle
        '
        Me.FtItemEkle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FtItemEkSyn, Me.FtItemEkAdBrFy, Me.FtItemEkYzUc, Me.FtItemEkYzIki, Me.FtItemEkYzBir, Me.FtItemEkKdvUc, Me.FtItemEkKdvIki, Me.FtItemEkDpNtII, Me.FtItemEkDpNtI, Me.FtItemEkTxtI, Me.FtItemEkTxtII, Me.FtItemEkTxtIII, Me.FtItemEkTxtIV, Me.FtItemEkTxtV, Me.FtItemEkTxtVI, Me.FtItemEkTxtKvYz})
        Me.FtItemEkle.Name = "FtItemEkle"
        Me.FtItemEkle.Size = New System.Drawing.Size(202, 22)
        Me.FtItemEkle.Tag = "99"
        Me.FtItemEkle.Text = "Ekle"
        '
        'FtItemEkSyn
        '
        Me.FtItemEkSyn.Name = "FtItemEkSyn"
        Me.FtItemEkSyn.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkSyn.Tag = "99"
        Me.FtItemEkSyn.Text = "Sayın"
        '
        'FtItemEkAdBrFy
        '
        Me.FtItemEkAdBrFy.Name = "FtItemEkAdBrFy"
        Me.FtItemEkAdBrFy.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkAdBrFy.Tag = "99"
        Me.FtItemEkAdBrFy.Text = "Adet + Birim Fiyat"
        '
        'FtItemEkYzUc
        '
        Me.FtItemEkYzUc.Name = "FtItemEkYzUc"
        Me.FtItemEkYzUc.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkYzUc.Tag = "99"
        Me.FtItemEkYzUc.Text = "% III"
        '
        'FtItemEkYzIki
        '
        Me.FtItemEkYzIki.Name = "FtItemEkYzIki"
        Me.FtItemEkYzIki.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkYzIki.Tag = "99"
        Me.FtItemEkYzIki.Text = "% II"
        '
        'FtItemEkYzBir
        '
        Me.FtItemEkYzBir.Name = "FtItemEkYzBir"
        Me.FtItemEkYzBir.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkYzBir.Tag = "99"
        Me.FtItemEkYzBir.Text = "% I"
        '
        'FtItemEkKdvUc
        '
        Me.FtItemEkKdvUc.Name = "FtItemEkKdvUc"
        Me.FtItemEkKdvUc.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkKdvUc.Tag = "99"
        Me.FtItemEkKdvUc.Text = "KDV III"
        '
        'FtItemEkKdvIki
        '
        Me.FtItemEkKdvIki.Name = "FtItemEkKdvIki"
        Me.FtItemEkKdvIki.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkKdvIki.Tag = "99"
        Me.FtItemEkKdvIki.Text = "KDV II"
        '
        'FtItemEkDpNtII
        '
        Me.FtItemEkDpNtII.Name = "FtItemEkDpNtII"
        Me.FtItemEkDpNtII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkDpNtII.Tag = "99"
        Me.FtItemEkDpNtII.Text = "Dip Not II"
        '
        'FtItemEkDpNtI
        '
        Me.FtItemEkDpNtI.Name = "FtItemEkDpNtI"
        Me.FtItemEkDpNtI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkDpNtI.Tag = "99"
        Me.FtItemEkDpNtI.Text = "Dip Not I"
        '
        'FtItemEkTxtI
        '
        Me.FtItemEkTxtI.Name = "FtItemEkTxtI"
        Me.FtItemEkTxtI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtI.Text = "Text I"
        '
        'FtItemEkTxtII
        '
        Me.FtItemEkTxtII.Name = "FtItemEkTxtII"
        Me.FtItemEkTxtII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtII.Text = "Text II"
        '
        'FtItemEkTxtIII
        '
        Me.FtItemEkTxtIII.Name = "FtItemEkTxtIII"
        Me.FtItemEkTxtIII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtIII.Text = "Text III"
        '
        'FtItemEkTxtIV
        '
        Me.FtItemEkTxtIV.Name = "FtItemEkTxtIV"
        Me.FtItemEkTxtIV.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtIV.Text = "Text IV"
        '
        'FtItemEkTxtV
        '
        Me.FtItemEkTxtV.Name = "FtItemEkTxtV"
        Me.FtItemEkTxtV.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtV.Text = "Text V"
        '
        'FtItemEkTxtVI
        '
        Me.FtItemEkTxtVI.Name = "FtItemEkTxtVI"
        Me.FtItemEkTxtVI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtVI.Text = "Text VI"
        '
        'FtItemCikar
        '
        Me.FtItemCikar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FtItemCkSyn, Me.FtItemCkAdBrFy, Me.FtItemCkYzUc, Me.FtItemCkYzIki, Me.FtItemCkYzBir, Me.FtItemCkKdvUc, Me.FtItemCkKdvIki, Me.FtItemCkDpNtII, Me.FtItemCkDpNtI, Me.FtItemCkTxtI, Me.FtItemCkTxtII, Me.FtItemCkTxtIII, Me.FtItemCkTxtIV, Me.FtItemCkTxtV, Me.FtItemCkTxtVI, Me.FtItemCkTxtKvYz})
        Me.FtItemCikar.Name = "FtItemCikar"
        Me.FtItemCikar.Size = New System.Drawing.Size(202, 22)
        Me.FtItemCikar.Tag = "99"
        Me.FtItemCikar.Text = "Çıkar"
        '
        'FtItemCkSyn
        '
        Me.FtItemCkSyn.Name = "FtItemCkSyn"
        Me.FtItemCkSyn.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkSyn.Tag = "99"
        Me.FtItemCkSyn.Text = "Sayın"
        '
        'FtItemCkAdBrFy
        '
        Me.FtItemCkAdBrFy.Name = "FtItemCkAdBrFy"
        Me.FtItemCkAdBrFy.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkAdBrFy.Tag = "99"
        Me.FtItemCkAdBrFy.Text = "Adet + Birim Fiyat"
        '
        'FtItemCkTxtI
        '
        Me.FtItemCkTxtI.Name = "FtItemCkTxtI"
        Me.FtItemCkTxtI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtI.Text = "Text I"
        '
        'FtItemCkTxtII
        '
        Me.FtItemCkTxtII.Name = "FtItemCkTxtII"
        Me.FtItemCkTxtII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtII.Text = "Text II"
        '
        'FtItemCkTxtIII
        '
        Me.FtItemCkTxtIII.Name = "FtItemCkTxtIII"
        Me.FtItemCkTxtIII.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtIII.Text = "Text III"
        '
        'FtItemCkTxtIV
        '
        Me.FtItemCkTxtIV.Name = "FtItemCkTxtIV"
        Me.FtItemCkTxtIV.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtIV.Text = "Text IV"
        '
        'FtItemCkTxtV
        '
        Me.FtItemCkTxtV.Name = "FtItemCkTxtV"
        Me.FtItemCkTxtV.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtV.Text = "Text V"
        '
        'FtItemCkTxtVI
        '
        Me.FtItemCkTxtVI.Name = "FtItemCkTxtVI"
        Me.FtItemCkTxtVI.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtVI.Text = "Text VI"
        '
        'FtMnuDmy2
        '
        Me.FtMnuDmy2.Name = "FtMnuDmy2"
        Me.FtMnuDmy2.Size = New System.Drawing.Size(199, 6)
        Me.FtMnuDmy2.Tag = "99"
        '
        'FtMnuExit
        '
        Me.FtMnuExit.Name = "FtMnuExit"
        Me.FtMnuExit.Size = New System.Drawing.Size(202, 22)
        Me.FtMnuExit.Tag = "99"
        Me.FtMnuExit.Text = "Exit Menu"
        '
        '_FatLbl_09
        '
        Me._FatLbl_09.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_09.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_09.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_09.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_09.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_09.Location = New System.Drawing.Point(199, 171)
        Me._FatLbl_09.Name = "_FatLbl_09"
        Me._FatLbl_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_09.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_09.TabIndex = 69
        Me._FatLbl_09.Tag = "20012"
        Me._FatLbl_09.Text = "Birim Fy. 1"
        Me._FatLbl_09.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_08
        '
        Me._FatLbl_08.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_08.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_08.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_08.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_08.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_08.Location = New System.Drawing.Point(65, 171)
        Me._FatLbl_08.Name = "_FatLbl_08"
        Me._FatLbl_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_08.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_08.TabIndex = 68
        Me._FatLbl_08.Tag = "20011"
        Me._FatLbl_08.Text = "Açıklama 1"
        '
        '_FatLbl_07
        '
        Me._FatLbl_07.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_07.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_07.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_07.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_07.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_07.Location = New System.Drawing.Point(9, 171)
        Me._FatLbl_07.Name = "_FatLbl_07"
        Me._FatLbl_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_07.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_07.TabIndex = 67
        Me._FatLbl_07.Tag = "20010"
        Me._FatLbl_07.Text = "Adet 1"
        '
        'BtnExt
        '
        Me.BtnExt.BackColor = System.Drawing.SystemColors.Control
        Me.BtnExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnExt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnExt.Location = New System.Drawing.Point(62, 41)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnExt.Size = New System.Drawing.Size(19, 20)
        Me.BtnExt.TabIndex = 119
        Me.BtnExt.Tag = "99"
        Me.BtnExt.Text = "X"
        Me.BtnExt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExt.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(96, 40)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(153, 25)
        Me.Command1.TabIndex = 118
        Me.Command1.Tag = "20002"
        Me.Command1.Text = "Sınama Sayfası Yazdır"
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Command1.UseVisualStyleBackColor = False
        '
        'TxtInVsbl
        '
        Me.TxtInVsbl.AcceptsReturn = True
        Me.TxtInVsbl.BackColor = System.Drawing.Color.White
        Me.TxtInVsbl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInVsbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtInVsbl.ForeColor = System.Drawing.Color.White
        Me.TxtInVsbl.Location = New System.Drawing.Point(715, 478)
        Me.TxtInVsbl.MaxLength = 0
        Me.TxtInVsbl.Name = "TxtInVsbl"
        Me.TxtInVsbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInVsbl.Size = New System.Drawing.Size(28, 22)
        Me.TxtInVsbl.TabIndex = 61
        Me.TxtInVsbl.Tag = "20067"
        '
        '_FatLbl_57
        '
        Me._FatLbl_57.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_57.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_57.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_57.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_57.Location = New System.Drawing.Point(9, 420)
        Me._FatLbl_57.Name = "_FatLbl_57"
        Me._FatLbl_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_57.Size = New System.Drawing.Size(178, 20)
        Me._FatLbl_57.TabIndex = 121
        Me._FatLbl_57.Tag = "20051"
        Me._FatLbl_57.Text = "Dip Not II"
        '
        '_FatLbl_56
        '
        Me._FatLbl_56.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_56.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_56.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_56.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_56.Location = New System.Drawing.Point(9, 398)
        Me._FatLbl_56.Name = "_FatLbl_56"
        Me._FatLbl_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_56.Size = New System.Drawing.Size(178, 20)
        Me._FatLbl_56.TabIndex = 120
        Me._FatLbl_56.Tag = "20050"
        Me._FatLbl_56.Text = "Dip Not I"
        '
        '_FatLbl_55
        '
        Me._FatLbl_55.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_55.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_55.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_55.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_55.Location = New System.Drawing.Point(9, 508)
        Me._FatLbl_55.Name = "_FatLbl_55"
        Me._FatLbl_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_55.Size = New System.Drawing.Size(240, 20)
        Me._FatLbl_55.TabIndex = 117
        Me._FatLbl_55.Tag = "20058"
        Me._FatLbl_55.Text = "Yazı İle"
        '
        '_FatLbl_54
        '
        Me._FatLbl_54.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_54.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_54.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_54.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_54.Location = New System.Drawing.Point(282, 486)
        Me._FatLbl_54.Name = "_FatLbl_54"
        Me._FatLbl_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_54.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_54.TabIndex = 116
        Me._FatLbl_54.Tag = "20066"
        Me._FatLbl_54.Text = "Gen. Top."
        Me._FatLbl_54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_52
        '
        Me._FatLbl_52.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_52.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_52.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_52.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_52.Location = New System.Drawing.Point(227, 464)
        Me._FatLbl_52.Name = "_FatLbl_52"
        Me._FatLbl_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_52.Size = New System.Drawing.Size(35, 20)
        Me._FatLbl_52.TabIndex = 115
        Me._FatLbl_52.Tag = "20061"
        Me._FatLbl_52.Text = "% I"
        '
        '_FatLbl_53
        '
        Me._FatLbl_53.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_53.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_53.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_53.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_53.Location = New System.Drawing.Point(282, 464)
        Me._FatLbl_53.Name = "_FatLbl_53"
        Me._FatLbl_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_53.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_53.TabIndex = 114
        Me._FatLbl_53.Tag = "20065"
        Me._FatLbl_53.Text = "KDV I"
        Me._FatLbl_53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_50
        '
        Me._FatLbl_50.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_50.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_50.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_50.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_50.Location = New System.Drawing.Point(227, 442)
        Me._FatLbl_50.Name = "_FatLbl_50"
        Me._FatLbl_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_50.Size = New System.Drawing.Size(35, 20)
        Me._FatLbl_50.TabIndex = 113
        Me._FatLbl_50.Tag = "20060"
        Me._FatLbl_50.Text = "% II"
        '
        '_FatLbl_51
        '
        Me._FatLbl_51.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_51.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_51.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_51.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_51.Location = New System.Drawing.Point(282, 442)
        Me._FatLbl_51.Name = "_FatLbl_51"
        Me._FatLbl_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_51.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_51.TabIndex = 112
        Me._FatLbl_51.Tag = "20064"
        Me._FatLbl_51.Text = "KDV II"
        Me._FatLbl_51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_48
        '
        Me._FatLbl_48.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_48.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_48.Location = New System.Drawing.Point(227, 420)
        Me._FatLbl_48.Name = "_FatLbl_48"
        Me._FatLbl_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_48.Size = New System.Drawing.Size(35, 20)
        Me._FatLbl_48.TabIndex = 111
        Me._FatLbl_48.Tag = "20059"
        Me._FatLbl_48.Text = "% III"
        '
        '_FatLbl_49
        '
        Me._FatLbl_49.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_49.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_49.Location = New System.Drawing.Point(282, 420)
        Me._FatLbl_49.Name = "_FatLbl_49"
        Me._FatLbl_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_49.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_49.TabIndex = 110
        Me._FatLbl_49.Tag = "20063"
        Me._FatLbl_49.Text = "KDV III"
        Me._FatLbl_49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_04
        '
        Me._FatLbl_04.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_04.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_04.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_04.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_04.Location = New System.Drawing.Point(58, 115)
        Me._FatLbl_04.Name = "_FatLbl_04"
        Me._FatLbl_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_04.Size = New System.Drawing.Size(178, 20)
        Me._FatLbl_04.TabIndex = 109
        Me._FatLbl_04.Tag = "20007"
        Me._FatLbl_04.Text = "Adres 2"
        '
        '_FatLbl_03
        '
        Me._FatLbl_03.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_03.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_03.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_03.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_03.Location = New System.Drawing.Point(58, 93)
        Me._FatLbl_03.Name = "_FatLbl_03"
        Me._FatLbl_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_03.Size = New System.Drawing.Size(178, 20)
        Me._FatLbl_03.TabIndex = 108
        Me._FatLbl_03.Tag = "20006"
        Me._FatLbl_03.Text = "Adres 1"
        '
        '_FatLbl_47
        '
        Me._FatLbl_47.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_47.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_47.Location = New System.Drawing.Point(282, 376)
        Me._FatLbl_47.Name = "_FatLbl_47"
        Me._FatLbl_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_47.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_47.TabIndex = 107
        Me._FatLbl_47.Tag = "20062"
        Me._FatLbl_47.Text = "Top. Tutar"
        Me._FatLbl_47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_46
        '
        Me._FatLbl_46.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_46.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_46.Enabled = False
        Me._FatLbl_46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_46.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_46.Location = New System.Drawing.Point(282, 351)
        Me._FatLbl_46.Name = "_FatLbl_46"
        Me._FatLbl_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_46.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_46.TabIndex = 106
        Me._FatLbl_46.Tag = "20049"
        Me._FatLbl_46.Text = "Tutar 10"
        Me._FatLbl_46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_45
        '
        Me._FatLbl_45.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_45.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_45.Enabled = False
        Me._FatLbl_45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_45.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_45.Location = New System.Drawing.Point(199, 351)
        Me._FatLbl_45.Name = "_FatLbl_45"
        Me._FatLbl_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_45.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_45.TabIndex = 105
        Me._FatLbl_45.Tag = "20048"
        Me._FatLbl_45.Text = "Birim Fy. 10"
        Me._FatLbl_45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowColor = True
        Me.FontDialog1.Tag = "99"
        '
        '_FatLbl_44
        '
        Me._FatLbl_44.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_44.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_44.Enabled = False
        Me._FatLbl_44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_44.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_44.Location = New System.Drawing.Point(65, 351)
        Me._FatLbl_44.Name = "_FatLbl_44"
        Me._FatLbl_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_44.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_44.TabIndex = 104
        Me._FatLbl_44.Tag = "20047"
        Me._FatLbl_44.Text = "Açıklama 10"
        '
        '_FatLbl_43
        '
        Me._FatLbl_43.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_43.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_43.Enabled = False
        Me._FatLbl_43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_43.Location = New System.Drawing.Point(9, 351)
        Me._FatLbl_43.Name = "_FatLbl_43"
        Me._FatLbl_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_43.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_43.TabIndex = 103
        Me._FatLbl_43.Tag = "20046"
        Me._FatLbl_43.Text = "Adet 10"
        '
        '_FatLbl_42
        '
        Me._FatLbl_42.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_42.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_42.Enabled = False
        Me._FatLbl_42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_42.Location = New System.Drawing.Point(282, 331)
        Me._FatLbl_42.Name = "_FatLbl_42"
        Me._FatLbl_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_42.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_42.TabIndex = 102
        Me._FatLbl_42.Tag = "20045"
        Me._FatLbl_42.Text = "Tutar 9"
        Me._FatLbl_42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_40
        '
        Me._FatLbl_40.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_40.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_40.Enabled = False
        Me._FatLbl_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_40.Location = New System.Drawing.Point(65, 331)
        Me._FatLbl_40.Name = "_FatLbl_40"
        Me._FatLbl_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_40.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_40.TabIndex = 100
        Me._FatLbl_40.Tag = "20043"
        Me._FatLbl_40.Text = "Açıklama 9"
        '
        '_FatLbl_41
        '
        Me._FatLbl_41.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_41.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_41.Enabled = False
        Me._FatLbl_41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_41.Location = New System.Drawing.Point(199, 331)
        Me._FatLbl_41.Name = "_FatLbl_41"
        Me._FatLbl_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_41.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_41.TabIndex = 101
        Me._FatLbl_41.Tag = "20044"
        Me._FatLbl_41.Text = "Birim Fy. 9"
        Me._FatLbl_41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_39
        '
        Me._FatLbl_39.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_39.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_39.Enabled = False
        Me._FatLbl_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_39.Location = New System.Drawing.Point(9, 331)
        Me._FatLbl_39.Name = "_FatLbl_39"
        Me._FatLbl_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_39.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_39.TabIndex = 99
        Me._FatLbl_39.Tag = "20042"
        Me._FatLbl_39.Text = "Adet 9"
        '
        '_FatLbl_38
        '
        Me._FatLbl_38.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_38.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_38.Enabled = False
        Me._FatLbl_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_38.Location = New System.Drawing.Point(282, 311)
        Me._FatLbl_38.Name = "_FatLbl_38"
        Me._FatLbl_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_38.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_38.TabIndex = 98
        Me._FatLbl_38.Tag = "20041"
        Me._FatLbl_38.Text = "Tutar 8"
        Me._FatLbl_38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_37
        '
        Me._FatLbl_37.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_37.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_37.Enabled = False
        Me._FatLbl_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_37.Location = New System.Drawing.Point(199, 311)
        Me._FatLbl_37.Name = "_FatLbl_37"
        Me._FatLbl_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_37.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_37.TabIndex = 97
        Me._FatLbl_37.Tag = "20040"
        Me._FatLbl_37.Text = "Birim Fy. 8"
        Me._FatLbl_37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_36
        '
        Me._FatLbl_36.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_36.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_36.Enabled = False
        Me._FatLbl_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_36.Location = New System.Drawing.Point(65, 311)
        Me._FatLbl_36.Name = "_FatLbl_36"
        Me._FatLbl_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_36.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_36.TabIndex = 96
        Me._FatLbl_36.Tag = "20039"
        Me._FatLbl_36.Text = "Açıklama 8"
        '
        '_FatLbl_35
        '
        Me._FatLbl_35.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_35.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_35.Enabled = False
        Me._FatLbl_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_35.Location = New System.Drawing.Point(9, 311)
        Me._FatLbl_35.Name = "_FatLbl_35"
        Me._FatLbl_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_35.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_35.TabIndex = 95
        Me._FatLbl_35.Tag = "20038"
        Me._FatLbl_35.Text = "Adet 8"
        '
        '_FatLbl_34
        '
        Me._FatLbl_34.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_34.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_34.Enabled = False
        Me._FatLbl_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_34.Location = New System.Drawing.Point(282, 291)
        Me._FatLbl_34.Name = "_FatLbl_34"
        Me._FatLbl_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_34.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_34.TabIndex = 94
        Me._FatLbl_34.Tag = "20037"
        Me._FatLbl_34.Text = "Tutar 7"
        Me._FatLbl_34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_33
        '
        Me._FatLbl_33.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_33.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_33.Enabled = False
        Me._FatLbl_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_33.Location = New System.Drawing.Point(199, 291)
        Me._FatLbl_33.Name = "_FatLbl_33"
        Me._FatLbl_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_33.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_33.TabIndex = 93
        Me._FatLbl_33.Tag = "20036"
        Me._FatLbl_33.Text = "Birim Fy. 7"
        Me._FatLbl_33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_32
        '
        Me._FatLbl_32.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_32.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_32.Enabled = False
        Me._FatLbl_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_32.Location = New System.Drawing.Point(65, 291)
        Me._FatLbl_32.Name = "_FatLbl_32"
        Me._FatLbl_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_32.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_32.TabIndex = 92
        Me._FatLbl_32.Tag = "20035"
        Me._FatLbl_32.Text = "Açıklama 7"
        '
        '_FatLbl_31
        '
        Me._FatLbl_31.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_31.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_31.Enabled = False
        Me._FatLbl_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_31.Location = New System.Drawing.Point(9, 291)
        Me._FatLbl_31.Name = "_FatLbl_31"
        Me._FatLbl_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_31.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_31.TabIndex = 91
        Me._FatLbl_31.Tag = "20034"
        Me._FatLbl_31.Text = "Adet 7"
        '
        '_FatLbl_30
        '
        Me._FatLbl_30.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_30.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_30.Enabled = False
        Me._FatLbl_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_30.Location = New System.Drawing.Point(282, 271)
        Me._FatLbl_30.Name = "_FatLbl_30"
        Me._FatLbl_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_30.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_30.TabIndex = 90
        Me._FatLbl_30.Tag = "20033"
        Me._FatLbl_30.Text = "Tutar 6"
        Me._FatLbl_30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_29
        '
        Me._FatLbl_29.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_29.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_29.Enabled = False
        Me._FatLbl_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_29.Location = New System.Drawing.Point(199, 271)
        Me._FatLbl_29.Name = "_FatLbl_29"
        Me._FatLbl_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_29.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_29.TabIndex = 89
        Me._FatLbl_29.Tag = "20032"
        Me._FatLbl_29.Text = "Birim Fy. 6"
        Me._FatLbl_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_28
        '
        Me._FatLbl_28.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_28.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_28.Enabled = False
        Me._FatLbl_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_28.Location = New System.Drawing.Point(65, 271)
        Me._FatLbl_28.Name = "_FatLbl_28"
        Me._FatLbl_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_28.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_28.TabIndex = 88
        Me._FatLbl_28.Tag = "20031"
        Me._FatLbl_28.Text = "Açıklama 6"
        '
        '_FatLbl_27
        '
        Me._FatLbl_27.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_27.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_27.Enabled = False
        Me._FatLbl_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_27.Location = New System.Drawing.Point(9, 271)
        Me._FatLbl_27.Name = "_FatLbl_27"
        Me._FatLbl_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_27.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_27.TabIndex = 87
        Me._FatLbl_27.Tag = "20030"
        Me._FatLbl_27.Text = "Adet 6"
        '
        '_FatLbl_26
        '
        Me._FatLbl_26.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_26.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_26.Enabled = False
        Me._FatLbl_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_26.Location = New System.Drawing.Point(282, 251)
        Me._FatLbl_26.Name = "_FatLbl_26"
        Me._FatLbl_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_26.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_26.TabIndex = 86
        Me._FatLbl_26.Tag = "20029"
        Me._FatLbl_26.Text = "Tutar 5"
        Me._FatLbl_26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_25
        '
        Me._FatLbl_25.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_25.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_25.Enabled = False
        Me._FatLbl_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_25.Location = New System.Drawing.Point(199, 251)
        Me._FatLbl_25.Name = "_FatLbl_25"
        Me._FatLbl_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_25.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_25.TabIndex = 85
        Me._FatLbl_25.Tag = "20028"
        Me._FatLbl_25.Text = "Birim Fy. 5"
        Me._FatLbl_25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_24
        '
        Me._FatLbl_24.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_24.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_24.Enabled = False
        Me._FatLbl_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_24.Location = New System.Drawing.Point(65, 251)
        Me._FatLbl_24.Name = "_FatLbl_24"
        Me._FatLbl_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_24.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_24.TabIndex = 84
        Me._FatLbl_24.Tag = "20027"
        Me._FatLbl_24.Text = "Açıklama 5"
        '
        '_FatLbl_23
        '
        Me._FatLbl_23.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_23.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_23.Enabled = False
        Me._FatLbl_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_23.Location = New System.Drawing.Point(9, 251)
        Me._FatLbl_23.Name = "_FatLbl_23"
        Me._FatLbl_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_23.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_23.TabIndex = 83
        Me._FatLbl_23.Tag = "20026"
        Me._FatLbl_23.Text = "Adet 5"
        '
        '_FatLbl_22
        '
        Me._FatLbl_22.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_22.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_22.Enabled = False
        Me._FatLbl_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_22.Location = New System.Drawing.Point(282, 231)
        Me._FatLbl_22.Name = "_FatLbl_22"
        Me._FatLbl_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_22.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_22.TabIndex = 82
        Me._FatLbl_22.Tag = "20025"
        Me._FatLbl_22.Text = "Tutar 4"
        Me._FatLbl_22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_21
        '
        Me._FatLbl_21.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_21.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_21.Enabled = False
        Me._FatLbl_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_21.Location = New System.Drawing.Point(199, 231)
        Me._FatLbl_21.Name = "_FatLbl_21"
        Me._FatLbl_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_21.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_21.TabIndex = 81
        Me._FatLbl_21.Tag = "20024"
        Me._FatLbl_21.Text = "Birim Fy. 4"
        Me._FatLbl_21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_19
        '
        Me._FatLbl_19.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_19.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_19.Enabled = False
        Me._FatLbl_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_19.Location = New System.Drawing.Point(9, 231)
        Me._FatLbl_19.Name = "_FatLbl_19"
        Me._FatLbl_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_19.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_19.TabIndex = 79
        Me._FatLbl_19.Tag = "20022"
        Me._FatLbl_19.Text = "Adet 4"
        '
        '_FatLbl_05
        '
        Me._FatLbl_05.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_05.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_05.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_05.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_05.Location = New System.Drawing.Point(9, 140)
        Me._FatLbl_05.Name = "_FatLbl_05"
        Me._FatLbl_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_05.Size = New System.Drawing.Size(85, 20)
        Me._FatLbl_05.TabIndex = 65
        Me._FatLbl_05.Tag = "20008"
        Me._FatLbl_05.Text = "Vergi Dairesi"
        '
        '_FatLbl_00
        '
        Me._FatLbl_00.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_00.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_00.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_00.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_00.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_00.Location = New System.Drawing.Point(289, 32)
        Me._FatLbl_00.Name = "_FatLbl_00"
        Me._FatLbl_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_00.Size = New System.Drawing.Size(59, 20)
        Me._FatLbl_00.TabIndex = 64
        Me._FatLbl_00.Tag = "20003"
        Me._FatLbl_00.Text = "Tarih"
        '
        '_FatLbl_06
        '
        Me._FatLbl_06.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_06.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_06.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_06.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_06.Location = New System.Drawing.Point(274, 140)
        Me._FatLbl_06.Name = "_FatLbl_06"
        Me._FatLbl_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_06.Size = New System.Drawing.Size(85, 20)
        Me._FatLbl_06.TabIndex = 66
        Me._FatLbl_06.Tag = "20009"
        Me._FatLbl_06.Text = "Vergi No"
        '
        '_FatLbl_02
        '
        Me._FatLbl_02.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_02.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_02.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_02.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_02.Location = New System.Drawing.Point(58, 71)
        Me._FatLbl_02.Name = "_FatLbl_02"
        Me._FatLbl_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_02.Size = New System.Drawing.Size(178, 20)
        Me._FatLbl_02.TabIndex = 63
        Me._FatLbl_02.Tag = "20005"
        Me._FatLbl_02.Text = "Ünvan"
        '
        '_FatLbl_01
        '
        Me._FatLbl_01.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_01.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_01.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_01.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_01.Location = New System.Drawing.Point(9, 70)
        Me._FatLbl_01.Name = "_FatLbl_01"
        Me._FatLbl_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_01.Size = New System.Drawing.Size(43, 20)
        Me._FatLbl_01.TabIndex = 62
        Me._FatLbl_01.Tag = "20004"
        Me._FatLbl_01.Text = "Sayın"
        '
        '_FatLbl_20
        '
        Me._FatLbl_20.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_20.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_20.Enabled = False
        Me._FatLbl_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_20.Location = New System.Drawing.Point(65, 231)
        Me._FatLbl_20.Name = "_FatLbl_20"
        Me._FatLbl_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_20.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_20.TabIndex = 80
        Me._FatLbl_20.Tag = "20023"
        Me._FatLbl_20.Text = "Açıklama 4"
        '
        '_FatLbl_18
        '
        Me._FatLbl_18.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_18.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_18.Enabled = False
        Me._FatLbl_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_18.Location = New System.Drawing.Point(282, 211)
        Me._FatLbl_18.Name = "_FatLbl_18"
        Me._FatLbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_18.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_18.TabIndex = 78
        Me._FatLbl_18.Tag = "20021"
        Me._FatLbl_18.Text = "Tutar 3"
        Me._FatLbl_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_17
        '
        Me._FatLbl_17.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_17.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_17.Enabled = False
        Me._FatLbl_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_17.Location = New System.Drawing.Point(199, 211)
        Me._FatLbl_17.Name = "_FatLbl_17"
        Me._FatLbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_17.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_17.TabIndex = 77
        Me._FatLbl_17.Tag = "20020"
        Me._FatLbl_17.Text = "Birim Fy. 3"
        Me._FatLbl_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_16
        '
        Me._FatLbl_16.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_16.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_16.Enabled = False
        Me._FatLbl_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_16.Location = New System.Drawing.Point(65, 211)
        Me._FatLbl_16.Name = "_FatLbl_16"
        Me._FatLbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_16.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_16.TabIndex = 76
        Me._FatLbl_16.Tag = "20019"
        Me._FatLbl_16.Text = "Açıklama 3"
        '
        '_FatLbl_15
        '
        Me._FatLbl_15.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_15.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_15.Enabled = False
        Me._FatLbl_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_15.Location = New System.Drawing.Point(9, 211)
        Me._FatLbl_15.Name = "_FatLbl_15"
        Me._FatLbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_15.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_15.TabIndex = 75
        Me._FatLbl_15.Tag = "20018"
        Me._FatLbl_15.Text = "Adet 3"
        '
        '_FatLbl_14
        '
        Me._FatLbl_14.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_14.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_14.Enabled = False
        Me._FatLbl_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_14.Location = New System.Drawing.Point(282, 191)
        Me._FatLbl_14.Name = "_FatLbl_14"
        Me._FatLbl_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_14.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_14.TabIndex = 74
        Me._FatLbl_14.Tag = "20017"
        Me._FatLbl_14.Text = "Tutar 2"
        Me._FatLbl_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_13
        '
        Me._FatLbl_13.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_13.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_13.Enabled = False
        Me._FatLbl_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_13.Location = New System.Drawing.Point(199, 191)
        Me._FatLbl_13.Name = "_FatLbl_13"
        Me._FatLbl_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_13.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_13.TabIndex = 73
        Me._FatLbl_13.Tag = "20016"
        Me._FatLbl_13.Text = "Birim Fy. 2"
        Me._FatLbl_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_FatLbl_12
        '
        Me._FatLbl_12.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_12.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_12.Enabled = False
        Me._FatLbl_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_12.Location = New System.Drawing.Point(65, 191)
        Me._FatLbl_12.Name = "_FatLbl_12"
        Me._FatLbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_12.Size = New System.Drawing.Size(128, 20)
        Me._FatLbl_12.TabIndex = 72
        Me._FatLbl_12.Tag = "20015"
        Me._FatLbl_12.Text = "Açıklama 2"
        '
        '_FatLbl_11
        '
        Me._FatLbl_11.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_11.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_11.Enabled = False
        Me._FatLbl_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_11.Location = New System.Drawing.Point(9, 191)
        Me._FatLbl_11.Name = "_FatLbl_11"
        Me._FatLbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_11.Size = New System.Drawing.Size(50, 20)
        Me._FatLbl_11.TabIndex = 71
        Me._FatLbl_11.Tag = "20014"
        Me._FatLbl_11.Text = "Adet 2"
        '
        '_FatLbl_63
        '
        Me._FatLbl_63.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_63.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_63.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_63.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_63.Location = New System.Drawing.Point(118, 486)
        Me._FatLbl_63.Name = "_FatLbl_63"
        Me._FatLbl_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_63.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_63.TabIndex = 127
        Me._FatLbl_63.Tag = "20057"
        Me._FatLbl_63.Text = "Text VI"
        '
        '_FatLbl_62
        '
        Me._FatLbl_62.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_62.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_62.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_62.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_62.Location = New System.Drawing.Point(9, 486)
        Me._FatLbl_62.Name = "_FatLbl_62"
        Me._FatLbl_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_62.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_62.TabIndex = 126
        Me._FatLbl_62.Tag = "20056"
        Me._FatLbl_62.Text = "Text V"
        '
        '_FatLbl_61
        '
        Me._FatLbl_61.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_61.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_61.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_61.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_61.Location = New System.Drawing.Point(118, 464)
        Me._FatLbl_61.Name = "_FatLbl_61"
        Me._FatLbl_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_61.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_61.TabIndex = 125
        Me._FatLbl_61.Tag = "20055"
        Me._FatLbl_61.Text = "Text IV"
        '
        '_FatLbl_60
        '
        Me._FatLbl_60.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_60.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_60.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_60.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_60.Location = New System.Drawing.Point(9, 464)
        Me._FatLbl_60.Name = "_FatLbl_60"
        Me._FatLbl_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_60.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_60.TabIndex = 124
        Me._FatLbl_60.Tag = "20054"
        Me._FatLbl_60.Text = "Text III"
        '
        '_FatLbl_59
        '
        Me._FatLbl_59.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_59.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_59.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_59.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_59.Location = New System.Drawing.Point(118, 442)
        Me._FatLbl_59.Name = "_FatLbl_59"
        Me._FatLbl_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_59.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_59.TabIndex = 123
        Me._FatLbl_59.Tag = "20053"
        Me._FatLbl_59.Text = "Text II"
        '
        '_FatLbl_58
        '
        Me._FatLbl_58.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_58.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_58.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_58.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_58.Location = New System.Drawing.Point(9, 442)
        Me._FatLbl_58.Name = "_FatLbl_58"
        Me._FatLbl_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_58.Size = New System.Drawing.Size(69, 20)
        Me._FatLbl_58.TabIndex = 122
        Me._FatLbl_58.Tag = "20052"
        Me._FatLbl_58.Text = "Text I"
        '
        '_FatLbl_64
        '
        Me._FatLbl_64.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_64.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_64.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_64.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_64.Location = New System.Drawing.Point(227, 398)
        Me._FatLbl_64.Name = "_FatLbl_64"
        Me._FatLbl_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_64.Size = New System.Drawing.Size(35, 20)
        Me._FatLbl_64.TabIndex = 131
        Me._FatLbl_64.Tag = "20057"
        Me._FatLbl_64.Text = "Konaklama Ver. %1"
        '
        '_FatLbl_65
        '
        Me._FatLbl_65.BackColor = System.Drawing.Color.Transparent
        Me._FatLbl_65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._FatLbl_65.ContextMenuStrip = Me.FtHdMnu
        Me._FatLbl_65.Cursor = System.Windows.Forms.Cursors.Default
        Me._FatLbl_65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me._FatLbl_65.ForeColor = System.Drawing.SystemColors.WindowText
        Me._FatLbl_65.Location = New System.Drawing.Point(282, 398)
        Me._FatLbl_65.Name = "_FatLbl_65"
        Me._FatLbl_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FatLbl_65.Size = New System.Drawing.Size(77, 20)
        Me._FatLbl_65.TabIndex = 130
        Me._FatLbl_65.Tag = "20067"
        Me._FatLbl_65.Text = "Konak. Ver."
        Me._FatLbl_65.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FtItemEkTxtKvYz
        '
        Me.FtItemEkTxtKvYz.Name = "FtItemEkTxtKvYz"
        Me.FtItemEkTxtKvYz.Size = New System.Drawing.Size(169, 22)
        Me.FtItemEkTxtKvYz.Text = "% Konaklama Ver."
        '
        'FtItemCkTxtKvYz
        '
        Me.FtItemCkTxtKvYz.Name = "FtItemCkTxtKvYz"
        Me.FtItemCkTxtKvYz.Size = New System.Drawing.Size(169, 22)
        Me.FtItemCkTxtKvYz.Text = "% Konaklama Ver."
        '
        'FatForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me._FatLbl_64)
        Me.Controls.Add(Me._FatLbl_65)
        Me.Controls.Add(Me._FatLbl_63)
        Me.Controls.Add(Me._FatLbl_62)
        Me.Controls.Add(Me._FatLbl_61)
        Me.Controls.Add(Me._FatLbl_60)
        Me.Controls.Add(Me._FatLbl_59)
        Me.Controls.Add(Me._FatLbl_58)
        Me.Controls.Add(Me._FatLbl_10)
        Me.Controls.Add(Me._FatLbl_09)
        Me.Controls.Add(Me._FatLbl_08)
        Me.Controls.Add(Me._FatLbl_07)
        Me.Controls.Add(Me.BtnExt)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.TxtInVsbl)
        Me.Controls.Add(Me._FatLbl_57)
        Me.Controls.Add(Me._FatLbl_56)
        Me.Controls.Add(Me._FatLbl_55)
        Me.Controls.Add(Me._FatLbl_54)
        Me.Controls.Add(Me._FatLbl_52)
        Me.Controls.Add(Me._FatLbl_53)
        Me.Controls.Add(Me._FatLbl_50)
        Me.Controls.Add(Me._FatLbl_51)
        Me.Controls.Add(Me._FatLbl_48)
        Me.Controls.Add(Me._FatLbl_49)
        Me.Controls.Add(Me._FatLbl_04)
        Me.Controls.Add(Me._FatLbl_03)
        Me.Controls.Add(Me._FatLbl_47)
        Me.Controls.Add(Me._FatLbl_46)
        Me.Controls.Add(Me._FatLbl_45)
        Me.Controls.Add(Me._FatLbl_44)
        Me.Controls.Add(Me._FatLbl_43)
        Me.Controls.Add(Me._FatLbl_42)
        Me.Controls.Add(Me._FatLbl_40)
        Me.Controls.Add(Me._FatLbl_41)
        Me.Controls.Add(Me._FatLbl_39)
        Me.Controls.Add(Me._FatLbl_38)
        Me.Controls.Add(Me._FatLbl_37)
        Me.Controls.Add(Me._FatLbl_36)
        Me.Controls.Add(Me._FatLbl_35)
        Me.Controls.Add(Me._FatLbl_34)
        Me.Controls.Add(Me._FatLbl_33)
        Me.Controls.Add(Me._FatLbl_32)
        Me.Controls.Add(Me._FatLbl_31)
        Me.Controls.Add(Me._FatLbl_30)
        Me.Controls.Add(Me._FatLbl_29)
        Me.Controls.Add(Me._FatLbl_28)
        Me.Controls.Add(Me._FatLbl_27)
        Me.Controls.Add(Me._FatLbl_26)
        Me.Controls.Add(Me._FatLbl_25)
        Me.Controls.Add(Me._FatLbl_24)
        Me.Controls.Add(Me._FatLbl_23)
        Me.Controls.Add(Me._FatLbl_22)
        Me.Controls.Add(Me._FatLbl_21)
        Me.Controls.Add(Me._FatLbl_19)
        Me.Controls.Add(Me._FatLbl_05)
        Me.Controls.Add(Me._FatLbl_00)
        Me.Controls.Add(Me._FatLbl_06)
        Me.Controls.Add(Me._FatLbl_02)
        Me.Controls.Add(Me._FatLbl_01)
        Me.Controls.Add(Me._FatLbl_20)
        Me.Controls.Add(Me._FatLbl_18)
        Me.Controls.Add(Me._FatLbl_17)
        Me.Controls.Add(Me._FatLbl_16)
        Me.Controls.Add(Me._FatLbl_15)
        Me.Controls.Add(Me._FatLbl_14)
        Me.Controls.Add(Me._FatLbl_13)
        Me.Controls.Add(Me._FatLbl_12)
        Me.Controls.Add(Me._FatLbl_11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FatForm"
        Me.Tag = "20001"
        Me.FtHdMnu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
End Class
