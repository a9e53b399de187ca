/*
 * Main window that ties the KBS client, the Access repository and two list panels together. On
 * first show it reconnects to the last saved database path, and connecting loads settings and the
 * country list before refreshing both panels in turn. The KBS client reads the current settings
 * through a lambda, and its room-reconciliation event marks changed guests for resending. The
 * Process button works on whichever tab is selected, and the count label and log are shared by
 * both panels.
 */
using KbsOtomasyon.Core;
using KbsOtomasyon.Core.Models;
using KbsOtomasyon.Core.Repositories;
using KbsOtomasyon.Core.Repositories.Access;

namespace KbsOtomasyon.WinForms;

/// <summary>
/// Ana pencere: duyuru bandı, "Gönderilecekler" ve "KBS'ye Gönderilenler" sekmeleri, İşle / Yenile
/// butonları, sayım etiketi ve log. Veritabanı menüden seçilir ve saklanır.
/// </summary>
public class AnaForm : Form
{
    internal readonly DuyuruBandi Duyuru = new();
    internal readonly TabControl Sekmeler = new() { Dock = DockStyle.Fill };
    internal readonly SekmePaneli Gonderilecekler;
    internal readonly SekmePaneli Konaklayanlar;
    internal readonly Button BtnIsle = new() { Text = "✓ İşle", Size = new Size(120, 32), Location = new Point(12, 8) };
    internal readonly Button BtnYenile = new() { Text = "⟳ Yenile", Size = new Size(100, 32), Location = new Point(140, 8) };
    internal readonly Label LblSayim = new() { AutoSize = true, Location = new Point(256, 16), ForeColor = Tema.YaziIkincil };
    internal readonly TextBox TxtLog = new()
    {
        Dock = DockStyle.Bottom, Height = 180, Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Vertical,
        BackColor = Tema.LogArkaplan, ForeColor = Tema.LogYazi, Font = Tema.Mono, BorderStyle = BorderStyle.None
    };
    private readonly ToolStripMenuItem _mnuAyrintiliLog = new("Ayrıntılı log") { CheckOnClick = true };

    /// <summary>
    /// Null until a connection succeeds. The list and process actions check it first and log a
    /// prompt instead.
    /// </summary>
    public IKimlikRepository? Repo { get; private set; }
    public Ayarlar? Ayarlar { get; private set; }
    public List<Ulke> Ulkeler { get; private set; } = new();
    public KbsIstemci Kbs { get; }
    /// <summary>Son oda mutabakatında odası KBS'dekinden farklı çıkanlar: KimRecNo → KBS'deki oda.</summary>
    public IReadOnlyDictionary<int, string> OdaDegisenler { get; private set; } = new Dictionary<int, string>();

    /// <summary>Lisans durumu. Program hiçbir yerde bunu geçerli yapmaz: gönderim kapalı kalır.</summary>
    internal bool LisansGecerli { get; set; }

    /// <summary>
    /// Tab index 1 is the sent-to-KBS tab. Any other index, including -1 when nothing is selected,
    /// falls back to the to-send panel.
    /// </summary>
    private SekmePaneli AktifPanel => Sekmeler.SelectedIndex == 1 ? Konaklayanlar : Gonderilecekler;

    public AnaForm()
    {
        Text = "KBS Otomasyon";
        Size = new Size(1200, 760);
        StartPosition = FormStartPosition.CenterScreen;
        BackColor = Tema.Arkaplan;
        Font = Tema.Normal;

        // The lambda is evaluated on each request, so the client sees the settings of the current
        // connection, or null before one exists, without being rebuilt after a reconnect.
        Kbs = new KbsIstemci(() => Ayarlar);
        Kbs.DuyuruGeldi += d => Duyuru.Goster(d.Seviye, d.Baslik, d.Mesaj, d.Link, d.LinkMetni);
        Kbs.OturumUyarisiKalkti += Duyuru.Gizle;
        Kbs.OdaDegisenlerGuncellendi += OdaDegisenleriIsle;

        Gonderilecekler = new SekmePaneli(this, PanelModu.Gonderilecekler) { Dock = DockStyle.Fill };
        Konaklayanlar = new SekmePaneli(this, PanelModu.Konaklayanlar) { Dock = DockStyle.Fill };
        var sekme1 = new TabPage("Gönderilecekler");
        sekme1.Controls.Add(Gonderilecekler);
        var sekme2 = new TabPage("KBS'ye Gönderilenler");
        sekme2.Controls.Add(Konaklayanlar);
        Sekmeler.TabPages.Add(sekme1);
        Sekmeler.TabPages.Add(sekme2);
        foreach (var panel in new[] { Gonderilecekler, Konaklayanlar })
        {
            // Each panel reports its count text, but only the visible panel's text reaches the
            // shared label. The hidden one's text is fetched again when the tab changes.
            panel.SayimDegisti += m => { if (AktifPanel == panel) LblSayim.Text = m; };
        }
        Sekmeler.SelectedIndexChanged += (_, _) => LblSayim.Text = AktifPanel.SayimMetni();

        Tema.ButonVurgu(BtnIsle);
        Tema.ButonStandart(BtnYenile);
        // Refuses to process before a database is connected, then hands the selected rows of the
        // visible tab to that tab's panel.
        BtnIsle.Click += async (_, _) =>
        {
            if (Repo == null) { BaglantiYok(); return; }
            await AktifPanel.SecilenleriIsleAsync();
        };
        BtnYenile.Click += async (_, _) => await ListeleriYenileAsync();
        var arac = new Panel { Dock = DockStyle.Top, Height = 48, BackColor = Tema.Yuzey };
        arac.Controls.AddRange(new Control[] { BtnIsle, BtnYenile, LblSayim });

        var menu = new MenuStrip();
        var mnuVt = new ToolStripMenuItem("Veritabanı");
        mnuVt.DropDownItems.Add("A2020A.mdb seç...", null, async (_, _) => await VeritabaniSecAsync());
        var mnuGorunum = new ToolStripMenuItem("Görünüm");
        mnuGorunum.DropDownItems.Add(_mnuAyrintiliLog);
        menu.Items.AddRange(new ToolStripItem[] { mnuVt, mnuGorunum });
        MainMenuStrip = menu;

        // Sondan eklenen en dışa yerleşir: menü, bant, araç çubuğu, log; sekmeler kalan alanı doldurur.
        Controls.Add(Sekmeler);
        Controls.Add(TxtLog);
        Controls.Add(arac);
        Controls.Add(Duyuru);
        Controls.Add(menu);

        // Listeler pencere oluştuktan sonra yüklenir (GridDoldur BeginInvoke kullanır).
        Shown += async (_, _) =>
        {
            // This resolves to the static method of the settings type, not the property, so it
            // works before any connection. A missing or blank saved file yields null.
            var yol = Ayarlar.KayitliYol();
            if (yol == null) Log("Veritabanı seçilmedi: Veritabanı menüsünden A2020A.mdb dosyasını seçin.");
            else await VeritabaninaBaglanAsync(yol);
        };
    }

    private async Task VeritabaniSecAsync()
    {
        using var dlg = new OpenFileDialog { Title = "A2020A.mdb dosyasını seçin", Filter = "Access veritabanı (*.mdb)|*.mdb|Tüm dosyalar|*.*" };
        if (dlg.ShowDialog(this) == DialogResult.OK) await VeritabaninaBaglanAsync(dlg.FileName);
    }

    /// <summary>
    /// Settings, repository and country list are built in locals and assigned only after all three
    /// succeed. A failure therefore leaves the previous connection and window title untouched.
    /// Loading the settings also saves the path for the next start, and the lists are refreshed
    /// only after a successful connect.
    /// </summary>
    internal async Task VeritabaninaBaglanAsync(string yol)
    {
        try
        {
            var ayar = Ayarlar.Yukle(yol);
            var repo = new AccessKimlikRepository(ayar);
            Ulkeler = repo.UlkeleriGetir();
            Ayarlar = ayar;
            Repo = repo;
            Text = "KBS Otomasyon — " + yol;
            Log($"🔌 Veritabanı: {yol}");
        }
        catch (Exception ex)
        {
            Log($"✗ Veritabanına bağlanılamadı: {ex.Message}");
            return;
        }
        await ListeleriYenileAsync();
    }

    public async Task ListeleriYenileAsync()
    {
        if (Repo == null) { BaglantiYok(); return; }
        await Gonderilecekler.YenileAsync(Repo);
        await Konaklayanlar.YenileAsync(Repo);
    }

    private void BaglantiYok() => Log("⚠ Veritabanı bağlantısı yok: Veritabanı menüsünden A2020A.mdb dosyasını seçin.");

    /// <summary>Odası KBS'dekinden farklı misafirler yeniden gönderilmek üzere Gönderilecekler'e alınır (EgmBilSw = 2).</summary>
    private void OdaDegisenleriIsle(IReadOnlyDictionary<int, string> degisenler)
    {
        // The map is stored even when no repository exists, in which case nothing is written.
        // Setting EgmBilSw to 2 puts each guest back on the to-send list. A failure on one record
        // is logged and the loop continues with the rest.
        OdaDegisenler = degisenler;
        foreach (var kimRecNo in degisenler.Keys)
        {
            try { Repo?.EgmBilSwGuncelle(kimRecNo, 2); }
            catch (Exception ex) { Log($"⚠ Oda değişimi işaretlenemedi (KimRecNo {kimRecNo}): {ex.Message}"); }
        }
    }

    /// <summary>
    /// Returns true when sending must be blocked. In that case it also shows a critical banner and
    /// logs the reason, so callers proceed only on false.
    /// </summary>
    public bool LisansGonderimEngeli()
    {
        if (LisansGecerli) return false;
        const string neden = "Lisans doğrulanamadı: KBS'ye gönderim kapalı.";
        Duyuru.Goster("kritik", "Lisans", neden, "", "");
        Log("⛔ " + neden);
        return true;
    }

    public void IsleButonunuKilitle(bool kilitli) => BtnIsle.Enabled = !kilitli;

    public void Log(string mesaj)
    {
        // Re-posts itself to the UI thread when called from elsewhere, so background work can log
        // directly. Each line is stamped with HH:mm:ss.
        if (InvokeRequired) { BeginInvoke(new Action(() => Log(mesaj))); return; }
        TxtLog.AppendText($"{DateTime.Now:HH:mm:ss}  {mesaj}{Environment.NewLine}");
    }

    public void LogDebug(string mesaj)
    {
        // Detail lines are dropped unless the menu option is checked. Accepted lines get a dot
        // prefix and go through Log.
        if (_mnuAyrintiliLog.Checked) Log("· " + mesaj);
    }

    public void LogAyrac()
    {
        if (InvokeRequired) { BeginInvoke(new Action(LogAyrac)); return; }
        TxtLog.AppendText(Environment.NewLine);
    }
}
