Partial Friend Class MDIForm1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm1))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.progsub = New System.Windows.Forms.ToolStripMenuItem
        Me.veraktar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tanimsub = New System.Windows.Forms.ToolStripMenuItem
        Me.ArcPrvDbBul = New System.Windows.Forms.ToolStripMenuItem
        Me.ArcPrvDbBulAl = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuDbUpdFromXml = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuDelDuplicate = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgUpdat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.progexit = New System.Windows.Forms.ToolStripMenuItem
        Me.kimbilana = New System.Windows.Forms.ToolStripMenuItem
        Me.dbsislem = New System.Windows.Forms.ToolStripMenuItem
        Me.FyTarGun = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAraclar = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuNotlar = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuTelRehber = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuYerSaat = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuKaraListe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVip = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEkstaHar = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSubRr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuWebXml = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuFatBas = New System.Windows.Forms.ToolStripMenuItem
        Me.FatFormDiz = New System.Windows.Forms.ToolStripMenuItem
        Me.YarProg = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuIlIlceGnc = New System.Windows.Forms.ToolStripMenuItem
        Me.AracSprt = New System.Windows.Forms.ToolStripSeparator
        Me.PhoneMonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuUpdTarif = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.DsSurUzt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuRapAna = New System.Windows.Forms.ToolStripMenuItem
        Me.MusKimlikBilgileriListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MusteriFoliosuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XMLIcerikRaporuOzetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XMLIcerikRaporuDetayliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TelefonGorusmeleriRaporuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuGelMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuKonMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuGlcMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuGidMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuGunMusList = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuKonBel = New System.Windows.Forms.ToolStripMenuItem
        Me.RpMnuKasRap = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuGraphAna = New System.Windows.Forms.ToolStripMenuItem
        Me.AyBazindaDolulukOraniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.YasGruplarinaGoreMusterilerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MilliyetlerineGoreMusterilerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.KimYardimAna = New System.Windows.Forms.ToolStripMenuItem
        Me.KimYardim = New System.Windows.Forms.ToolStripMenuItem
        Me.KimRemoteHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.AbPhoTrack = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuRegist = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me._Toolbar1_Button3 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button4 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button5 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button6 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button7 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button8 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button9 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button10 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button12 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button13 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button22 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button15 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button16 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button17 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button18 = New System.Windows.Forms.ToolStripButton
        Me._Toolbar1_Button19 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button20 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuMusFol = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.TelGorRapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuGelMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuKonMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuGlcMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuGidMisList = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuGunMusList = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuKonBel = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuKasRap = New System.Windows.Forms.ToolStripMenuItem
        Me._Toolbar1_Button21 = New System.Windows.Forms.ToolStripDropDownButton
        Me.AyBazındaDolulukOranıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._Toolbar1_Button1 = New System.Windows.Forms.ToolStripSeparator
        Me._Toolbar1_Button2 = New System.Windows.Forms.ToolStripButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Control
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progsub, Me.kimbilana, Me.MnuAraclar, Me.YarProg, Me.MnuRapAna, Me.MnuGraphAna, Me.KimYardimAna, Me.MnuRegist})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.MdiWindowListItem = Me.KimYardimAna
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1101, 24)
        Me.MainMenu1.Stretch = False
        Me.MainMenu1.TabIndex = 1
        '
        'progsub
        '
        Me.progsub.BackColor = System.Drawing.SystemColors.Control
        Me.progsub.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.veraktar, Me.ToolStripSeparator1, Me.tanimsub, Me.ArcPrvDbBul, Me.ArcPrvDbBulAl, Me.MnuDbUpdFromXml, Me.MnuDelDuplicate, Me.ProgUpdat, Me.ToolStripSeparator2, Me.progexit})
        Me.progsub.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.progsub.Name = "progsub"
        Me.progsub.Size = New System.Drawing.Size(65, 20)
        Me.progsub.Text = "&Program"
        '
        'veraktar
        '
        Me.veraktar.Image = CType(resources.GetObject("veraktar.Image"), System.Drawing.Image)
        Me.veraktar.Name = "veraktar"
        Me.veraktar.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.veraktar.Size = New System.Drawing.Size(281, 22)
        Me.veraktar.Text = "&XML Dosyası Hazırla"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(278, 6)
        '
        'tanimsub
        '
        Me.tanimsub.Image = CType(resources.GetObject("tanimsub.Image"), System.Drawing.Image)
        Me.tanimsub.Name = "tanimsub"
        Me.tanimsub.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.tanimsub.Size = New System.Drawing.Size(281, 22)
        Me.tanimsub.Text = "&Tanımlar"
        '
        'ArcPrvDbBul
        '
        Me.ArcPrvDbBul.Image = CType(resources.GetObject("ArcPrvDbBul.Image"), System.Drawing.Image)
        Me.ArcPrvDbBul.Name = "ArcPrvDbBul"
        Me.ArcPrvDbBul.Size = New System.Drawing.Size(281, 22)
        Me.ArcPrvDbBul.Text = "&Veritabanı Al"
        '
        'ArcPrvDbBulAl
        '
        Me.ArcPrvDbBulAl.Image = CType(resources.GetObject("ArcPrvDbBulAl.Image"), System.Drawing.Image)
        Me.ArcPrvDbBulAl.Name = "ArcPrvDbBulAl"
        Me.ArcPrvDbBulAl.Size = New System.Drawing.Size(281, 22)
        Me.ArcPrvDbBulAl.Text = "Veritabanı Bul Ve Al"
        '
        'MnuDbUpdFromXml
        '
        Me.MnuDbUpdFromXml.Image = CType(resources.GetObject("MnuDbUpdFromXml.Image"), System.Drawing.Image)
        Me.MnuDbUpdFromXml.Name = "MnuDbUpdFromXml"
        Me.MnuDbUpdFromXml.Size = New System.Drawing.Size(281, 22)
        Me.MnuDbUpdFromXml.Text = "XML Dosyalarından Veritabanı Güncelle"
        '
        'MnuDelDuplicate
        '
        Me.MnuDelDuplicate.Image = CType(resources.GetObject("MnuDelDuplicate.Image"), System.Drawing.Image)
        Me.MnuDelDuplicate.Name = "MnuDelDuplicate"
        Me.MnuDelDuplicate.Size = New System.Drawing.Size(281, 22)
        Me.MnuDelDuplicate.Text = "Mükerrer Misafir Kimlik Bilgilerini Sil"
        '
        'ProgUpdat
        '
        Me.ProgUpdat.Image = CType(resources.GetObject("ProgUpdat.Image"), System.Drawing.Image)
        Me.ProgUpdat.Name = "ProgUpdat"
        Me.ProgUpdat.Size = New System.Drawing.Size(281, 22)
        Me.ProgUpdat.Text = "Program &Güncelleme"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(278, 6)
        '
        'progexit
        '
        Me.progexit.Image = CType(resources.GetObject("progexit.Image"), System.Drawing.Image)
        Me.progexit.Name = "progexit"
        Me.progexit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.progexit.Size = New System.Drawing.Size(281, 22)
        Me.progexit.Text = "Programdan Çıkış"
        '
        'kimbilana
        '
        Me.kimbilana.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dbsislem, Me.FyTarGun})
        Me.kimbilana.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.kimbilana.Name = "kimbilana"
        Me.kimbilana.Size = New System.Drawing.Size(94, 20)
        Me.kimbilana.Text = "&Kimlik Bilgileri"
        '
        'dbsislem
        '
        Me.dbsislem.Image = CType(resources.GetObject("dbsislem.Image"), System.Drawing.Image)
        Me.dbsislem.Name = "dbsislem"
        Me.dbsislem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.dbsislem.Size = New System.Drawing.Size(194, 22)
        Me.dbsislem.Text = "Kimlik Bilgileri &Giriş"
        '
        'FyTarGun
        '
        Me.FyTarGun.Image = CType(resources.GetObject("FyTarGun.Image"), System.Drawing.Image)
        Me.FyTarGun.Name = "FyTarGun"
        Me.FyTarGun.Size = New System.Drawing.Size(194, 22)
        Me.FyTarGun.Text = "Kimlik Bilgileri &İptal"
        '
        'MnuAraclar
        '
        Me.MnuAraclar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNotlar, Me.MnuTelRehber, Me.MnuYerSaat, Me.MnuKaraListe, Me.MnuVip, Me.MnuEkstaHar, Me.MnuSubRr, Me.MnuWebXml, Me.ToolStripSeparator3, Me.MnuFatBas, Me.FatFormDiz})
        Me.MnuAraclar.Name = "MnuAraclar"
        Me.MnuAraclar.Size = New System.Drawing.Size(56, 20)
        Me.MnuAraclar.Text = "&Araçlar"
        '
        'MnuNotlar
        '
        Me.MnuNotlar.Image = CType(resources.GetObject("MnuNotlar.Image"), System.Drawing.Image)
        Me.MnuNotlar.Name = "MnuNotlar"
        Me.MnuNotlar.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.MnuNotlar.Size = New System.Drawing.Size(277, 22)
        Me.MnuNotlar.Text = "&Notlar"
        '
        'MnuTelRehber
        '
        Me.MnuTelRehber.Image = CType(resources.GetObject("MnuTelRehber.Image"), System.Drawing.Image)
        Me.MnuTelRehber.Name = "MnuTelRehber"
        Me.MnuTelRehber.Size = New System.Drawing.Size(277, 22)
        Me.MnuTelRehber.Text = "&Telefon Rehberi"
        '
        'MnuYerSaat
        '
        Me.MnuYerSaat.Image = CType(resources.GetObject("MnuYerSaat.Image"), System.Drawing.Image)
        Me.MnuYerSaat.Name = "MnuYerSaat"
        Me.MnuYerSaat.Size = New System.Drawing.Size(277, 22)
        Me.MnuYerSaat.Text = "Dünya &Saatleri"
        '
        'MnuKaraListe
        '
        Me.MnuKaraListe.Image = CType(resources.GetObject("MnuKaraListe.Image"), System.Drawing.Image)
        Me.MnuKaraListe.Name = "MnuKaraListe"
        Me.MnuKaraListe.Size = New System.Drawing.Size(277, 22)
        Me.MnuKaraListe.Text = "Kara Liste"
        '
        'MnuVip
        '
        Me.MnuVip.Image = CType(resources.GetObject("MnuVip.Image"), System.Drawing.Image)
        Me.MnuVip.Name = "MnuVip"
        Me.MnuVip.Size = New System.Drawing.Size(277, 22)
        Me.MnuVip.Text = "Vip Listesi"
        '
        'MnuEkstaHar
        '
        Me.MnuEkstaHar.Image = CType(resources.GetObject("MnuEkstaHar.Image"), System.Drawing.Image)
        Me.MnuEkstaHar.Name = "MnuEkstaHar"
        Me.MnuEkstaHar.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.MnuEkstaHar.Size = New System.Drawing.Size(277, 22)
        Me.MnuEkstaHar.Text = "Ekstra Harcama ve Kısmi Ödemeler"
        '
        'MnuSubRr
        '
        Me.MnuSubRr.Image = CType(resources.GetObject("MnuSubRr.Image"), System.Drawing.Image)
        Me.MnuSubRr.Name = "MnuSubRr"
        Me.MnuSubRr.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.MnuSubRr.Size = New System.Drawing.Size(277, 22)
        Me.MnuSubRr.Text = "&Room Rack"
        '
        'MnuWebXml
        '
        Me.MnuWebXml.Image = CType(resources.GetObject("MnuWebXml.Image"), System.Drawing.Image)
        Me.MnuWebXml.Name = "MnuWebXml"
        Me.MnuWebXml.Size = New System.Drawing.Size(277, 22)
        Me.MnuWebXml.Text = "Web &XML Servisi"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(274, 6)
        '
        'MnuFatBas
        '
        Me.MnuFatBas.Image = CType(resources.GetObject("MnuFatBas.Image"), System.Drawing.Image)
        Me.MnuFatBas.Name = "MnuFatBas"
        Me.MnuFatBas.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.MnuFatBas.Size = New System.Drawing.Size(277, 22)
        Me.MnuFatBas.Text = "Fatura &Bas"
        '
        'FatFormDiz
        '
        Me.FatFormDiz.Image = CType(resources.GetObject("FatFormDiz.Image"), System.Drawing.Image)
        Me.FatFormDiz.Name = "FatFormDiz"
        Me.FatFormDiz.Size = New System.Drawing.Size(277, 22)
        Me.FatFormDiz.Text = "Fatura F&ormu Düzenle"
        '
        'YarProg
        '
        Me.YarProg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuIlIlceGnc, Me.AracSprt, Me.PhoneMonitor, Me.MnuUpdTarif, Me.ToolStripSeparator4, Me.DsSurUzt})
        Me.YarProg.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.YarProg.Name = "YarProg"
        Me.YarProg.Size = New System.Drawing.Size(110, 20)
        Me.YarProg.Text = "&Yardımcı İşlemler"
        '
        'MnuIlIlceGnc
        '
        Me.MnuIlIlceGnc.Image = CType(resources.GetObject("MnuIlIlceGnc.Image"), System.Drawing.Image)
        Me.MnuIlIlceGnc.Name = "MnuIlIlceGnc"
        Me.MnuIlIlceGnc.Size = New System.Drawing.Size(257, 22)
        Me.MnuIlIlceGnc.Text = "İl / İlçe Bilgileri &Güncelleme"
        '
        'AracSprt
        '
        Me.AracSprt.Name = "AracSprt"
        Me.AracSprt.Size = New System.Drawing.Size(254, 6)
        '
        'PhoneMonitor
        '
        Me.PhoneMonitor.Image = CType(resources.GetObject("PhoneMonitor.Image"), System.Drawing.Image)
        Me.PhoneMonitor.Name = "PhoneMonitor"
        Me.PhoneMonitor.Size = New System.Drawing.Size(257, 22)
        Me.PhoneMonitor.Text = "Telefon Görüşmeleri &Monitör"
        '
        'MnuUpdTarif
        '
        Me.MnuUpdTarif.Image = CType(resources.GetObject("MnuUpdTarif.Image"), System.Drawing.Image)
        Me.MnuUpdTarif.Name = "MnuUpdTarif"
        Me.MnuUpdTarif.Size = New System.Drawing.Size(257, 22)
        Me.MnuUpdTarif.Text = "Telefon &Fiyat Tarifeleri Güncelleme"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(254, 6)
        '
        'DsSurUzt
        '
        Me.DsSurUzt.Image = CType(resources.GetObject("DsSurUzt.Image"), System.Drawing.Image)
        Me.DsSurUzt.Name = "DsSurUzt"
        Me.DsSurUzt.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.DsSurUzt.Size = New System.Drawing.Size(257, 22)
        Me.DsSurUzt.Text = "Destek Paketini &Etkinleştir"
        Me.DsSurUzt.Visible = False
        '
        'MnuRapAna
        '
        Me.MnuRapAna.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MusKimlikBilgileriListesiToolStripMenuItem, Me.MusteriFoliosuToolStripMenuItem, Me.XMLIcerikRaporuOzetToolStripMenuItem, Me.XMLIcerikRaporuDetayliToolStripMenuItem, Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem, Me.TelefonGorusmeleriRaporuToolStripMenuItem1, Me.RpMnuGelMisList, Me.RpMnuKonMisList, Me.RpMnuGlcMisList, Me.RpMnuGidMisList, Me.RpMnuGunMusList, Me.RpMnuKonBel, Me.RpMnuKasRap})
        Me.MnuRapAna.Name = "MnuRapAna"
        Me.MnuRapAna.Size = New System.Drawing.Size(63, 20)
        Me.MnuRapAna.Text = "&Raporlar"
        '
        'MusKimlikBilgileriListesiToolStripMenuItem
        '
        Me.MusKimlikBilgileriListesiToolStripMenuItem.Image = CType(resources.GetObject("MusKimlikBilgileriListesiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MusKimlikBilgileriListesiToolStripMenuItem.Name = "MusKimlikBilgileriListesiToolStripMenuItem"
        Me.MusKimlikBilgileriListesiToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.MusKimlikBilgileriListesiToolStripMenuItem.Text = "&Misafir Kimlik Bilgileri Listesi"
        '
        'MusteriFoliosuToolStripMenuItem
        '
        Me.MusteriFoliosuToolStripMenuItem.Image = CType(resources.GetObject("MusteriFoliosuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MusteriFoliosuToolStripMenuItem.Name = "MusteriFoliosuToolStripMenuItem"
        Me.MusteriFoliosuToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.MusteriFoliosuToolStripMenuItem.Text = "Müşteri Foliosu"
        '
        'XMLIcerikRaporuOzetToolStripMenuItem
        '
        Me.XMLIcerikRaporuOzetToolStripMenuItem.Image = CType(resources.GetObject("XMLIcerikRaporuOzetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.XMLIcerikRaporuOzetToolStripMenuItem.Name = "XMLIcerikRaporuOzetToolStripMenuItem"
        Me.XMLIcerikRaporuOzetToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.XMLIcerikRaporuOzetToolStripMenuItem.Text = "XML İçerik Raporu (&Özet)"
        '
        'XMLIcerikRaporuDetayliToolStripMenuItem
        '
        Me.XMLIcerikRaporuDetayliToolStripMenuItem.Image = CType(resources.GetObject("XMLIcerikRaporuDetayliToolStripMenuItem.Image"), System.Drawing.Image)
        Me.XMLIcerikRaporuDetayliToolStripMenuItem.Name = "XMLIcerikRaporuDetayliToolStripMenuItem"
        Me.XMLIcerikRaporuDetayliToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.XMLIcerikRaporuDetayliToolStripMenuItem.Text = "XML İçerik Raporu (&Detaylı)"
        '
        'UlkeBazindaKonaklamaRaporuToolStripMenuItem
        '
        Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem.Image = CType(resources.GetObject("UlkeBazindaKonaklamaRaporuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem.Name = "UlkeBazindaKonaklamaRaporuToolStripMenuItem"
        Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.UlkeBazindaKonaklamaRaporuToolStripMenuItem.Text = "&Ülke Bazında Konaklama Raporu"
        '
        'TelefonGorusmeleriRaporuToolStripMenuItem1
        '
        Me.TelefonGorusmeleriRaporuToolStripMenuItem1.Image = CType(resources.GetObject("TelefonGorusmeleriRaporuToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TelefonGorusmeleriRaporuToolStripMenuItem1.Name = "TelefonGorusmeleriRaporuToolStripMenuItem1"
        Me.TelefonGorusmeleriRaporuToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.TelefonGorusmeleriRaporuToolStripMenuItem1.Text = "&Telefon Görüşmeleri Raporu"
        '
        'RpMnuGelMisList
        '
        Me.RpMnuGelMisList.Name = "RpMnuGelMisList"
        Me.RpMnuGelMisList.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuGelMisList.Text = "Gelen Misafirler Listesi"
        '
        'RpMnuKonMisList
        '
        Me.RpMnuKonMisList.Name = "RpMnuKonMisList"
        Me.RpMnuKonMisList.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuKonMisList.Text = "Konaklamakta Olan Misafirler Listesi"
        '
        'RpMnuGlcMisList
        '
        Me.RpMnuGlcMisList.Name = "RpMnuGlcMisList"
        Me.RpMnuGlcMisList.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuGlcMisList.Text = "Gelecek Misafirler Listesi"
        '
        'RpMnuGidMisList
        '
        Me.RpMnuGidMisList.Name = "RpMnuGidMisList"
        Me.RpMnuGidMisList.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuGidMisList.Text = "Giden Misafirler Listesi"
        '
        'RpMnuGunMusList
        '
        Me.RpMnuGunMusList.Name = "RpMnuGunMusList"
        Me.RpMnuGunMusList.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuGunMusList.Text = "Maliye Listesi (Günlük Müşteri Listesi)"
        '
        'RpMnuKonBel
        '
        Me.RpMnuKonBel.Name = "RpMnuKonBel"
        Me.RpMnuKonBel.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuKonBel.Text = "Konaklama Belgesi"
        '
        'RpMnuKasRap
        '
        Me.RpMnuKasRap.Name = "RpMnuKasRap"
        Me.RpMnuKasRap.Size = New System.Drawing.Size(271, 22)
        Me.RpMnuKasRap.Text = "Kasa Raporu"
        '
        'MnuGraphAna
        '
        Me.MnuGraphAna.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AyBazindaDolulukOraniToolStripMenuItem1, Me.YasGruplarinaGoreMusterilerToolStripMenuItem1, Me.MilliyetlerineGoreMusterilerToolStripMenuItem1})
        Me.MnuGraphAna.Name = "MnuGraphAna"
        Me.MnuGraphAna.Size = New System.Drawing.Size(63, 20)
        Me.MnuGraphAna.Text = "&Grafikler"
        '
        'AyBazindaDolulukOraniToolStripMenuItem1
        '
        Me.AyBazindaDolulukOraniToolStripMenuItem1.Image = CType(resources.GetObject("AyBazindaDolulukOraniToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AyBazindaDolulukOraniToolStripMenuItem1.Name = "AyBazindaDolulukOraniToolStripMenuItem1"
        Me.AyBazindaDolulukOraniToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.AyBazindaDolulukOraniToolStripMenuItem1.Text = "&Ay Bazında Doluluk Oranı"
        '
        'YasGruplarinaGoreMusterilerToolStripMenuItem1
        '
        Me.YasGruplarinaGoreMusterilerToolStripMenuItem1.Image = CType(resources.GetObject("YasGruplarinaGoreMusterilerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.YasGruplarinaGoreMusterilerToolStripMenuItem1.Name = "YasGruplarinaGoreMusterilerToolStripMenuItem1"
        Me.YasGruplarinaGoreMusterilerToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.YasGruplarinaGoreMusterilerToolStripMenuItem1.Text = "&Yaş Gruplarına Göre Müşteriler"
        '
        'MilliyetlerineGoreMusterilerToolStripMenuItem1
        '
        Me.MilliyetlerineGoreMusterilerToolStripMenuItem1.Image = CType(resources.GetObject("MilliyetlerineGoreMusterilerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MilliyetlerineGoreMusterilerToolStripMenuItem1.Name = "MilliyetlerineGoreMusterilerToolStripMenuItem1"
        Me.MilliyetlerineGoreMusterilerToolStripMenuItem1.Size = New System.Drawing.Size(234, 22)
        Me.MilliyetlerineGoreMusterilerToolStripMenuItem1.Text = "&Milliyetlerine Göre Müşteriler"
        '
        'KimYardimAna
        '
        Me.KimYardimAna.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KimYardim, Me.KimRemoteHelp, Me.AbPhoTrack})
        Me.KimYardimAna.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.KimYardimAna.Name = "KimYardimAna"
        Me.KimYardimAna.Size = New System.Drawing.Size(57, 20)
        Me.KimYardimAna.Text = "&Yardım"
        '
        'KimYardim
        '
        Me.KimYardim.Image = CType(resources.GetObject("KimYardim.Image"), System.Drawing.Image)
        Me.KimYardim.Name = "KimYardim"
        Me.KimYardim.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.KimYardim.Size = New System.Drawing.Size(240, 22)
        Me.KimYardim.Text = "&Program Yardımı"
        '
        'KimRemoteHelp
        '
        Me.KimRemoteHelp.Name = "KimRemoteHelp"
        Me.KimRemoteHelp.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.KimRemoteHelp.Size = New System.Drawing.Size(240, 22)
        Me.KimRemoteHelp.Text = "Uzak Bağlantı İle Yardım Al"
        '
        'AbPhoTrack
        '
        Me.AbPhoTrack.Image = CType(resources.GetObject("AbPhoTrack.Image"), System.Drawing.Image)
        Me.AbPhoTrack.Name = "AbPhoTrack"
        Me.AbPhoTrack.Size = New System.Drawing.Size(240, 22)
        Me.AbPhoTrack.Text = "Asistan Ön Büro &Hakkında"
        '
        'MnuRegist
        '
        Me.MnuRegist.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.MnuRegist.Name = "MnuRegist"
        Me.MnuRegist.Size = New System.Drawing.Size(146, 20)
        Me.MnuRegist.Text = "                       Aktivasyon"
        Me.MnuRegist.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.SystemColors.Menu
        Me.ImageList1.Images.SetKeyName(0, "BtnTlbrExit.ico")
        Me.ImageList1.Images.SetKeyName(1, "BtnTlbrTdl.ico")
        Me.ImageList1.Images.SetKeyName(2, "MisafirKBG32.ico")
        Me.ImageList1.Images.SetKeyName(3, "TlbrDel.ico")
        Me.ImageList1.Images.SetKeyName(4, "BtnTlbrSaat.ico")
        Me.ImageList1.Images.SetKeyName(5, "TlbrAdr.ico")
        Me.ImageList1.Images.SetKeyName(6, "BtnTlbrNot.ico")
        Me.ImageList1.Images.SetKeyName(7, "BtnTlbrFat.ico")
        Me.ImageList1.Images.SetKeyName(8, "BtnTlbrRr.ico")
        Me.ImageList1.Images.SetKeyName(9, "XML32.ico")
        Me.ImageList1.Images.SetKeyName(10, "TlbrUpDate.ico")
        Me.ImageList1.Images.SetKeyName(11, "BtnTlbrHlp2.ico")
        Me.ImageList1.Images.SetKeyName(12, "TlbrRapor.ico")
        Me.ImageList1.Images.SetKeyName(13, "BtnTlbrGraf.ico")
        Me.ImageList1.Images.SetKeyName(14, "TlbrHarcaOde.ico")
        Me.ImageList1.Images.SetKeyName(15, "BlackList32x32.ico")
        Me.ImageList1.Images.SetKeyName(16, "preferences_contact_list.ico")
        '
        'Toolbar1
        '
        Me.Toolbar1.CanOverflow = False
        Me.Toolbar1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._Toolbar1_Button3, Me._Toolbar1_Button4, Me._Toolbar1_Button5, Me._Toolbar1_Button6, Me._Toolbar1_Button7, Me._Toolbar1_Button8, Me._Toolbar1_Button9, Me._Toolbar1_Button10, Me._Toolbar1_Button11, Me.ToolStripButton1, Me.ToolStripButton2, Me._Toolbar1_Button12, Me._Toolbar1_Button13, Me._Toolbar1_Button22, Me._Toolbar1_Button15, Me._Toolbar1_Button16, Me._Toolbar1_Button17, Me._Toolbar1_Button18, Me._Toolbar1_Button19, Me._Toolbar1_Button20, Me._Toolbar1_Button21, Me._Toolbar1_Button1, Me._Toolbar1_Button2})
        Me.Toolbar1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Padding = New System.Windows.Forms.Padding(0)
        Me.Toolbar1.Size = New System.Drawing.Size(1101, 42)
        Me.Toolbar1.TabIndex = 3
        '
        '_Toolbar1_Button3
        '
        Me._Toolbar1_Button3.Name = "_Toolbar1_Button3"
        Me._Toolbar1_Button3.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button4
        '
        Me._Toolbar1_Button4.AutoSize = False
        Me._Toolbar1_Button4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button4.ImageIndex = 1
        Me._Toolbar1_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button4.Name = "_Toolbar1_Button4"
        Me._Toolbar1_Button4.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button4.ToolTipText = "Tanımlar"
        '
        '_Toolbar1_Button5
        '
        Me._Toolbar1_Button5.Name = "_Toolbar1_Button5"
        Me._Toolbar1_Button5.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button6
        '
        Me._Toolbar1_Button6.AutoSize = False
        Me._Toolbar1_Button6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button6.ImageIndex = 2
        Me._Toolbar1_Button6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button6.Name = "_Toolbar1_Button6"
        Me._Toolbar1_Button6.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button6.ToolTipText = "Kimlik Bilgileri Giriş"
        '
        '_Toolbar1_Button7
        '
        Me._Toolbar1_Button7.AutoSize = False
        Me._Toolbar1_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button7.ImageIndex = 3
        Me._Toolbar1_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button7.Name = "_Toolbar1_Button7"
        Me._Toolbar1_Button7.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button7.ToolTipText = "Kimlik Bilgileri İptal"
        '
        '_Toolbar1_Button8
        '
        Me._Toolbar1_Button8.Name = "_Toolbar1_Button8"
        Me._Toolbar1_Button8.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button9
        '
        Me._Toolbar1_Button9.AutoSize = False
        Me._Toolbar1_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button9.ImageIndex = 4
        Me._Toolbar1_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button9.Name = "_Toolbar1_Button9"
        Me._Toolbar1_Button9.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button9.ToolTipText = "Dünya Saatleri"
        '
        '_Toolbar1_Button10
        '
        Me._Toolbar1_Button10.AutoSize = False
        Me._Toolbar1_Button10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button10.ImageIndex = 5
        Me._Toolbar1_Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button10.Name = "_Toolbar1_Button10"
        Me._Toolbar1_Button10.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button10.ToolTipText = "Telefon Rehberi"
        '
        '_Toolbar1_Button11
        '
        Me._Toolbar1_Button11.AutoSize = False
        Me._Toolbar1_Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button11.ImageIndex = 6
        Me._Toolbar1_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button11.Name = "_Toolbar1_Button11"
        Me._Toolbar1_Button11.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button11.ToolTipText = "Notlar"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.ImageIndex = 15
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Kara Liste"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.ImageIndex = 16
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "VIP Listesi"
        '
        '_Toolbar1_Button12
        '
        Me._Toolbar1_Button12.AutoSize = False
        Me._Toolbar1_Button12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button12.ImageIndex = 7
        Me._Toolbar1_Button12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button12.Name = "_Toolbar1_Button12"
        Me._Toolbar1_Button12.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button12.ToolTipText = "Fatura Bas"
        '
        '_Toolbar1_Button13
        '
        Me._Toolbar1_Button13.AutoSize = False
        Me._Toolbar1_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button13.ImageIndex = 8
        Me._Toolbar1_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button13.Name = "_Toolbar1_Button13"
        Me._Toolbar1_Button13.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button13.ToolTipText = "Room Rack"
        '
        '_Toolbar1_Button22
        '
        Me._Toolbar1_Button22.AutoSize = False
        Me._Toolbar1_Button22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button22.ImageIndex = 14
        Me._Toolbar1_Button22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button22.Name = "_Toolbar1_Button22"
        Me._Toolbar1_Button22.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button22.ToolTipText = "Ekstra Harcama ve Kısmi Ödemeler"
        '
        '_Toolbar1_Button15
        '
        Me._Toolbar1_Button15.AutoSize = False
        Me._Toolbar1_Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button15.ImageIndex = 9
        Me._Toolbar1_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button15.Name = "_Toolbar1_Button15"
        Me._Toolbar1_Button15.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button15.ToolTipText = "XML Dosyası Hazırla"
        '
        '_Toolbar1_Button16
        '
        Me._Toolbar1_Button16.Name = "_Toolbar1_Button16"
        Me._Toolbar1_Button16.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button17
        '
        Me._Toolbar1_Button17.AutoSize = False
        Me._Toolbar1_Button17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button17.ImageIndex = 10
        Me._Toolbar1_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button17.Name = "_Toolbar1_Button17"
        Me._Toolbar1_Button17.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button17.ToolTipText = "Program Güncelleme"
        '
        '_Toolbar1_Button18
        '
        Me._Toolbar1_Button18.AutoSize = False
        Me._Toolbar1_Button18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button18.ImageIndex = 11
        Me._Toolbar1_Button18.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button18.Name = "_Toolbar1_Button18"
        Me._Toolbar1_Button18.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button18.ToolTipText = "Program Yardımı"
        '
        '_Toolbar1_Button19
        '
        Me._Toolbar1_Button19.Name = "_Toolbar1_Button19"
        Me._Toolbar1_Button19.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button20
        '
        Me._Toolbar1_Button20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.MnuMusFol, Me.ToolStripMenuItem3, Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.TelGorRapToolStripMenuItem, Me.MnuGelMisList, Me.MnuKonMisList, Me.MnuGlcMisList, Me.MnuGidMisList, Me.MnuGunMusList, Me.MnuKonBel, Me.MnuKasRap})
        Me._Toolbar1_Button20.ImageIndex = 12
        Me._Toolbar1_Button20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button20.Name = "_Toolbar1_Button20"
        Me._Toolbar1_Button20.Size = New System.Drawing.Size(96, 39)
        Me._Toolbar1_Button20.Text = "Raporlar"
        Me._Toolbar1_Button20.ToolTipText = "Raporlar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem1.Text = "Misafir Kimlik Bilgileri Listesi"
        '
        'MnuMusFol
        '
        Me.MnuMusFol.Image = CType(resources.GetObject("MnuMusFol.Image"), System.Drawing.Image)
        Me.MnuMusFol.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MnuMusFol.Name = "MnuMusFol"
        Me.MnuMusFol.Size = New System.Drawing.Size(271, 22)
        Me.MnuMusFol.Text = "Müşteri Foliosu"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem3.Text = "XML İçerik Raporu (Özet)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem2.Text = "XML İçerik Raporu (Detaylı)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem4.Text = "Ülke Bazında Konaklama Raporu"
        '
        'TelGorRapToolStripMenuItem
        '
        Me.TelGorRapToolStripMenuItem.Image = CType(resources.GetObject("TelGorRapToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TelGorRapToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TelGorRapToolStripMenuItem.Name = "TelGorRapToolStripMenuItem"
        Me.TelGorRapToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.TelGorRapToolStripMenuItem.Text = "Telefon Görüşmeleri Raporu"
        '
        'MnuGelMisList
        '
        Me.MnuGelMisList.Name = "MnuGelMisList"
        Me.MnuGelMisList.Size = New System.Drawing.Size(271, 22)
        Me.MnuGelMisList.Text = "Gelen Misafirler Listesi"
        '
        'MnuKonMisList
        '
        Me.MnuKonMisList.Name = "MnuKonMisList"
        Me.MnuKonMisList.Size = New System.Drawing.Size(271, 22)
        Me.MnuKonMisList.Text = "Konaklamakta Olan Misafirler Listesi"
        '
        'MnuGlcMisList
        '
        Me.MnuGlcMisList.Name = "MnuGlcMisList"
        Me.MnuGlcMisList.Size = New System.Drawing.Size(271, 22)
        Me.MnuGlcMisList.Text = "Gelecek Misafirler Listesi"
        '
        'MnuGidMisList
        '
        Me.MnuGidMisList.Name = "MnuGidMisList"
        Me.MnuGidMisList.Size = New System.Drawing.Size(271, 22)
        Me.MnuGidMisList.Text = "Giden Misafirler Listesi"
        '
        'MnuGunMusList
        '
        Me.MnuGunMusList.Name = "MnuGunMusList"
        Me.MnuGunMusList.Size = New System.Drawing.Size(271, 22)
        Me.MnuGunMusList.Text = "Maliye Listesi (Günlük Müşteri Listesi)"
        '
        'MnuKonBel
        '
        Me.MnuKonBel.Name = "MnuKonBel"
        Me.MnuKonBel.Size = New System.Drawing.Size(271, 22)
        Me.MnuKonBel.Text = "Konaklama Belgesi"
        '
        'MnuKasRap
        '
        Me.MnuKasRap.Name = "MnuKasRap"
        Me.MnuKasRap.Size = New System.Drawing.Size(271, 22)
        Me.MnuKasRap.Text = "Kasa Raporu"
        '
        '_Toolbar1_Button21
        '
        Me._Toolbar1_Button21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AyBazındaDolulukOranıToolStripMenuItem, Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem, Me.MilliyetlerineGöreMüşterilerToolStripMenuItem})
        Me._Toolbar1_Button21.ImageIndex = 13
        Me._Toolbar1_Button21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button21.Name = "_Toolbar1_Button21"
        Me._Toolbar1_Button21.Size = New System.Drawing.Size(96, 39)
        Me._Toolbar1_Button21.Text = "Grafikler"
        Me._Toolbar1_Button21.ToolTipText = "Grafikler"
        '
        'AyBazındaDolulukOranıToolStripMenuItem
        '
        Me.AyBazındaDolulukOranıToolStripMenuItem.Image = CType(resources.GetObject("AyBazındaDolulukOranıToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AyBazındaDolulukOranıToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AyBazındaDolulukOranıToolStripMenuItem.Name = "AyBazındaDolulukOranıToolStripMenuItem"
        Me.AyBazındaDolulukOranıToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AyBazındaDolulukOranıToolStripMenuItem.Text = "Ay Bazında Doluluk Oranı"
        '
        'YaşGruplarınaGöreMüşterilerToolStripMenuItem
        '
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem.Image = CType(resources.GetObject("YaşGruplarınaGöreMüşterilerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem.Name = "YaşGruplarınaGöreMüşterilerToolStripMenuItem"
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.YaşGruplarınaGöreMüşterilerToolStripMenuItem.Text = "Yaş Gruplarına Göre Müşteriler"
        '
        'MilliyetlerineGöreMüşterilerToolStripMenuItem
        '
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem.Image = CType(resources.GetObject("MilliyetlerineGöreMüşterilerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem.Name = "MilliyetlerineGöreMüşterilerToolStripMenuItem"
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.MilliyetlerineGöreMüşterilerToolStripMenuItem.Text = "Milliyetlerine Göre Müşteriler"
        '
        '_Toolbar1_Button1
        '
        Me._Toolbar1_Button1.Name = "_Toolbar1_Button1"
        Me._Toolbar1_Button1.Size = New System.Drawing.Size(6, 42)
        '
        '_Toolbar1_Button2
        '
        Me._Toolbar1_Button2.AutoSize = False
        Me._Toolbar1_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._Toolbar1_Button2.ImageIndex = 0
        Me._Toolbar1_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._Toolbar1_Button2.Name = "_Toolbar1_Button2"
        Me._Toolbar1_Button2.Size = New System.Drawing.Size(40, 39)
        Me._Toolbar1_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._Toolbar1_Button2.ToolTipText = "Çıkış"
        '
        'OpenFileDialog1
        '
        '
        'SaveFileDialog1
        '
        '
        'MDIForm1
        '
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1101, 521)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(10, 10)
        Me.MainMenuStrip = Me.MainMenu1
        Me.Name = "MDIForm1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = " Asistan Ön Büro 2020"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
