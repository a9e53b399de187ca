/*
 * Shows guest identity records in a grid, lets the user tick rows, and sends them to KBS or marks
 * them by hand, all through the main form's repository, KBS client and log. YenileAsync reads
 * records on worker threads into _satirlar. GridDoldur then rebuilds every column and row from
 * that list, and each row links back to its list entry only through the hidden KimRecNo column. A
 * header checkbox floats over the Sec column header and is kept in step with the row ticks under
 * the _headerSenkronEdiliyor guard, while SayimDegisti reports the counts. The mode chosen at
 * construction decides which records load, which columns appear and whether sending covers entries
 * and check-outs or check-outs only.
 */
using KbsOtomasyon.Core;
using KbsOtomasyon.Core.Models;
using KbsOtomasyon.Core.Repositories;
using KbsOtomasyon.Core.Repositories.Access;

namespace KbsOtomasyon.WinForms;

/// <summary>
/// Bir sekmenin (Gönderilecek / Gönderilen) içeriği; DataGridView + işaretleme
/// + aksiyon butonları. Form üzerinde sekme container'ına eklenip yönetilir.
/// </summary>
public class SekmePaneli : Panel
{
    /// <summary>
    /// Every data action goes through the main form: its repository, KBS client, settings, country
    /// list, log and list refresh.
    /// </summary>
    private readonly AnaForm _anaForm;
    /// <summary>
    /// Fixed at construction. It selects the data source, the colour palette, the extra columns,
    /// the manual button text and how ticked rows are split when sending.
    /// </summary>
    private readonly PanelModu _mod;

    // UI kontrolleri (dinamik yaratılıyor, designer değil)
    private DataGridView _grid = null!;
    /// <summary>
    /// Kept so that a second "Fatura Verileri" click refills the open window instead of opening
    /// another one. Its FormClosed handler sets it back to null.
    /// </summary>
    private EFaturaYuzerPanel? _yuzerPanel;   // "Yüzer Panel" modeli: faturalandırma Access tarafında işletilir
    /// <summary>
    /// This checkbox is a child of the panel, not of the grid, so it has to be moved by hand
    /// whenever the Sec header cell moves on screen.
    /// </summary>
    private CheckBox _headerCheckBox = null!; // yalnızca sol Sec sütunu başlığında görünür
    private Label _lblGecmisUyari = null!; // ayrılış tarihi geçmiş kayıt uyarı şeridi
    /// <summary>
    /// Created once, from the panel font, on the first Gonderilecekler fill. The ??= in GridDoldur
    /// then reuses it on every rebuild.
    /// </summary>
    private Font? _durumFontu;             // Durum sütununun kalın yazısı; her yenilemede yeniden kullanılır

    /// <summary>
    /// These names are used both to add columns and to look them up in event handlers. Looking up a
    /// name whose column is absent in the current mode gives null, and those handler checks are
    /// written to skip that case.
    /// </summary>
    private const string COL_SEC = "Sec";
    private const string COL_TUR = "Tur";
    private const string COL_KIMRECNO = "KimRecNo";
    private const string COL_DURUM = "Durum";
    private const string COL_DUZENLE = "Duzenle";
    private const string COL_MANUEL = "Manuel";
    private const string COL_PANEL = "PaneleAl";

    /// <summary>
    /// True while a YenileAsync run is in progress; a call arriving meanwhile only sets
    /// _yenilemeBekliyor.
    /// </summary>
    private bool _yenileniyor;
    /// <summary>
    /// Set by a call that arrived during a run; the running call then reloads once more when it
    /// finishes.
    /// </summary>
    private bool _yenilemeBekliyor;
    /// <summary>
    /// Raised while the code itself writes the header checkbox or the Sec cells, so that the
    /// resulting change events do not feed back into each other.
    /// </summary>
    private bool _headerSenkronEdiliyor;

    public PanelModu Mod => _mod;

    /// <summary>
    /// The warning colours are the same in both modes.
    /// </summary>
    private Color RenkUyari      => Tema.GridUyari;
    private Color SecimUyari     => Tema.GridUyariSecili;
    /// <summary>
    /// The Konaklayanlar mode uses the alternate "2" palette for rows, selection and header.
    /// </summary>
    private Color RenkSatir      => _mod == PanelModu.Gonderilecekler ? Tema.GridSatir    : Tema.GridSatir2;
    private Color RenkSatirAlt   => _mod == PanelModu.Gonderilecekler ? Tema.GridSatirAlt : Tema.GridSatirAlt2;
    private Color SecimNormal    => _mod == PanelModu.Gonderilecekler ? Tema.GridSecili   : Tema.GridSecili2;
    /// <summary>
    /// The room-change colours are fixed values rather than Tema entries; OdaDegisimEtiketleYerel
    /// applies them over whatever background GridDoldur chose.
    /// </summary>
    private static Color RenkOdaDegisim => Color.FromArgb(208, 233, 255);
    private static Color SecimOdaDegisim => Color.FromArgb(160, 205, 250);
    private Color RenkBaslik     => _mod == PanelModu.Gonderilecekler ? Tema.GridBaslik    : Tema.GridBaslik2;
    private Color RenkBaslikYazi => _mod == PanelModu.Gonderilecekler ? Tema.GridBaslikYazi : Tema.GridBaslikYazi2;

    /// <summary>
    /// Pairs a record with the operation it is listed for. In Konaklayanlar mode every row is
    /// Cikis.
    /// </summary>
    private record Satir(Kimlik Kimlik, IslemTuru Tur);

    /// <summary>
    /// The list the current grid was built from. Row handlers find their entry by matching
    /// KimRecNo, so the list and the grid rows must describe the same records.
    /// </summary>
    private readonly List<Satir> _satirlar = new();

    /// <summary>
    /// The controls are built at once, but the grid has no columns until the first GridDoldur;
    /// column lookups return null until then.
    /// </summary>
    public SekmePaneli(AnaForm anaForm, PanelModu mod = PanelModu.Gonderilecekler)
    {
        _anaForm = anaForm;
        _mod = mod;
        BuildUI();
    }

    /// <summary>
    /// Adds the warning label, the grid and the header checkbox, wires all grid events, then fixes
    /// the child order that docking depends on.
    /// </summary>
    private void BuildUI()
    {
        BackColor = Tema.Arkaplan;

        // Üst uyarı şeridi — minimize (yükseklik 0) başlar, uyarılı kayıt varsa açılır.
        _lblGecmisUyari = new Label
        {
            Dock = DockStyle.Top,
            Height = 0,
            BackColor = Tema.GridUyari,
            ForeColor = Color.FromArgb(120, 90, 0),
            Font = Tema.Normal,
            TextAlign = ContentAlignment.MiddleLeft,
            Padding = new Padding(16, 4, 16, 4),
            Visible = false,
            AutoEllipsis = true
        };
        // The label starts hidden with zero height. GridDoldur opens it to 44 pixels only in
        // Gonderilecekler mode when some row carries a warning.
        Controls.Add(_lblGecmisUyari);

        // DataGridView
        _grid = new DataGridView
        {
            Dock = DockStyle.Fill,
            ReadOnly = false,
            AllowUserToAddRows = false,
            AllowUserToDeleteRows = false,
            AllowUserToResizeRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            MultiSelect = false,
            // Sütunlar dolgu modu — buton dışı genişlikler bu modda FillWeight ile orantılanıyor.
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
            AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None,
            RowHeadersVisible = false,
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing,
            ColumnHeadersHeight = 36,
            RowTemplate = { Height = 30 },
            ScrollBars = ScrollBars.Both,
            EditMode = DataGridViewEditMode.EditOnEnter,
            BackgroundColor = Tema.Yuzey,
            GridColor = Tema.Cizgi,
            BorderStyle = BorderStyle.FixedSingle,
            CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal,
            EnableHeadersVisualStyles = false,
            Font = Tema.Normal
        };

        // The header's selection colours equal its normal colours, so clicking a header does not
        // change how it looks.
        _grid.ColumnHeadersDefaultCellStyle = new DataGridViewCellStyle
        {
            BackColor = RenkBaslik,
            ForeColor = RenkBaslikYazi,
            Font = Tema.Vurgulu,
            Alignment = DataGridViewContentAlignment.MiddleLeft,
            Padding = new Padding(8, 0, 8, 0),
            SelectionBackColor = RenkBaslik,
            SelectionForeColor = RenkBaslikYazi
        };

        // These are grid-wide defaults; GridDoldur overrides the background and selection colour
        // on each row.
        _grid.DefaultCellStyle = new DataGridViewCellStyle
        {
            BackColor = RenkSatir,
            ForeColor = Tema.Yazi,
            Font = Tema.Normal,
            Alignment = DataGridViewContentAlignment.MiddleLeft,
            Padding = new Padding(8, 0, 8, 0),
            SelectionBackColor = SecimNormal,
            SelectionForeColor = Tema.Yazi
        };

        // Checkbox hücre değerini değiştirince hemen commit
        _grid.CurrentCellDirtyStateChanged += (s, e) =>
        {
            // A tick is committed as soon as the checkbox cell becomes dirty, so CellValueChanged
            // fires on the click itself rather than when focus leaves the cell.
            if (_grid.IsCurrentCellDirty && _grid.CurrentCell is DataGridViewCheckBoxCell)
                _grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
        };
        // Mono never raises CurrentCellDirtyStateChanged for a checkbox click; the click itself
        // commits the tick, so CellValueChanged and the count follow at once.
        _grid.CellContentClick += (s, e) => { if (e.ColumnIndex == _grid.Columns[COL_SEC]?.Index) _grid.CommitEdit(DataGridViewDataErrorContexts.Commit); };

        // Only Sec changes update the count, because every other column is made read-only in
        // GridDoldur.
        _grid.CellValueChanged += (s, e) =>
        {
            if (e.RowIndex >= 0 && _grid.Columns[COL_SEC] != null && e.ColumnIndex == _grid.Columns[COL_SEC].Index)
                SayimGuncelle();
        };

        // Satırdaki buton sütunları: Düzenle / Manuel / Fatura Verileri
        _grid.CellClick += async (s, e) =>
        {
            // Clicks on the column header row (-1) or on the row header area are ignored.
            if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
            // Gives null when the row has no readable KimRecNo or no matching list entry, and the
            // click is then ignored.
            var satir = RowToSatir(e.RowIndex);
            if (satir == null) return;
            // The action is picked by comparing the clicked column index with the named button
            // columns; clicks on data columns fall through all three checks and do nothing.
            if (_grid.Columns[COL_DUZENLE] != null && e.ColumnIndex == _grid.Columns[COL_DUZENLE].Index)
                await KaydiDuzenleAsync(satir.Kimlik);
            else if (_grid.Columns[COL_MANUEL] != null && e.ColumnIndex == _grid.Columns[COL_MANUEL].Index)
                await ManuelIsaretleAsync(satir.Kimlik);
            else if (_grid.Columns[COL_PANEL] != null && e.ColumnIndex == _grid.Columns[COL_PANEL].Index)
                PaneleAlAc(satir.Kimlik);
        };

        Controls.Add(_grid);

        // Grid üzerine oturtulan CheckBox — yalnız Sec kolon header'ının üstünde görünür.
        _headerCheckBox = new CheckBox
        {
            Size = new Size(15, 15),
            BackColor = _grid.ColumnHeadersDefaultCellStyle.BackColor,
            Padding = new Padding(0),
            Margin = new Padding(0),
            FlatStyle = FlatStyle.Standard
        };
        // The guard stops a programmatic Checked change from ticking or unticking every row.
        _headerCheckBox.CheckedChanged += (_, _) =>
        {
            if (_headerSenkronEdiliyor) return;
            TumSatirlariIsaretle(_headerCheckBox.Checked);
        };
        Controls.Add(_headerCheckBox);
        // Without this the grid, added earlier and docked to fill the panel, would cover the
        // checkbox.
        _headerCheckBox.BringToFront();

        _grid.CellPainting += (s, e) =>
        {
            // Repainting the Sec header cell can draw over the checkbox, so it is raised again
            // each time that cell is painted.
            if (e.RowIndex == -1 && _grid.Columns[COL_SEC] != null && e.ColumnIndex == _grid.Columns[COL_SEC].Index)
                _headerCheckBox.BringToFront();
        };
        // Width changes, scrolling, resizing and moving can all shift the Sec header cell, so the
        // checkbox is placed again after each of them.
        _grid.ColumnWidthChanged += (_, _) => HeaderCheckBoxKonumla();
        _grid.Scroll += (_, _) => HeaderCheckBoxKonumla();
        _grid.SizeChanged += (_, _) => HeaderCheckBoxKonumla();
        _grid.LocationChanged += (_, _) => HeaderCheckBoxKonumla();

        // A second CellValueChanged handler. On a Sec change both handlers run: the first reports
        // the count, this one syncs the header checkbox.
        _grid.CellValueChanged += (s, e) =>
        {
            if (e.RowIndex >= 0 && _grid.Columns[COL_SEC] != null && e.ColumnIndex == _grid.Columns[COL_SEC].Index)
                HeaderDurumGuncelle();
        };

        // Dock=Fill kontrolü Top Dock'lu uyarı şeridinin ÜSTÜNÜ kaplamasın.
        Controls.SetChildIndex(_grid, 0);
        // Docking runs from the highest child index down, so the Top label docks first and the
        // Fill grid, at index 0, takes only the space left over. This also puts the grid ahead of
        // the checkbox in z-order until HeaderCheckBoxKonumla or CellPainting raises the checkbox
        // again.
        Controls.SetChildIndex(_lblGecmisUyari, 1);
    }

    /// <summary>Verilen repo üzerinden DataGridView'i yeniler — aynı anda en fazla 1 yenileme çalışır,
    /// çalışırken yeni bir yenileme isteği gelirse bitince bir kez daha çalıştırılır (son halini görsün diye).</summary>
    public async Task YenileAsync(IKimlikRepository repo)
    {
        // A call made during a run returns at once, and its await completes before any data is
        // reloaded. Several such calls collapse into one extra run.
        if (_yenileniyor) { _yenilemeBekliyor = true; return; }
        _yenileniyor = true;
        // Used only for the log suffix, which appears when the refresh takes one second or more.
        var t0 = DateTime.Now;

        try
        {
            // The list is cleared before the reads. Until GridDoldur runs, the grid still shows
            // the old rows while row lookups find nothing.
            _satirlar.Clear();

            if (_mod == PanelModu.Gonderilecekler)
            {
                // Repository reads run on the thread pool. The await resumes on the UI thread, so
                // the grid can be touched afterwards. SonOkumaLog is read straight after each
                // read, which keeps each log line with its own read.
                var girisler  = await Task.Run(() => repo.BekleyenleriGetir(IslemTuru.Giris));
                _anaForm.LogDebug(repo.SonOkumaLog);
                var cikislar  = await Task.Run(() => repo.BekleyenleriGetir(IslemTuru.Cikis));
                _anaForm.LogDebug(repo.SonOkumaLog);
                // Rows with an arrival date come first, oldest first; undated rows go last; ties
                // are broken by KimRecNo. Example: dates of the 5th, none and the 3rd are ordered
                // 3rd, 5th, none. All entry rows come before all exit rows.
                foreach (var k in girisler
                    .OrderBy(x => x.GelisTarihi.HasValue ? 0 : 1)
                    .ThenBy(x => x.GelisTarihi ?? DateTime.MaxValue)
                    .ThenBy(x => x.KimRecNo))
                    _satirlar.Add(new Satir(k, IslemTuru.Giris));

                // Exit rows use the same ordering and are appended after every entry row.
                foreach (var k in cikislar
                    .OrderBy(x => x.GelisTarihi.HasValue ? 0 : 1)
                    .ThenBy(x => x.GelisTarihi ?? DateTime.MaxValue)
                    .ThenBy(x => x.KimRecNo))
                    _satirlar.Add(new Satir(k, IslemTuru.Cikis));
            }
            else
            {
                // Sadece fiilen içeride olan, henüz çıkış yaptırılmamışlar görünür.
                var konaklayanlar = await Task.Run(() => repo.AktifKonaklayanlariGetir());
                _anaForm.LogDebug(repo.SonOkumaLog);
                // Guests in the house are ordered by departure date in the same way, with undated
                // rows last.
                foreach (var k in konaklayanlar
                    .OrderBy(x => x.AyrilisTarihi.HasValue ? 0 : 1)
                    .ThenBy(x => x.AyrilisTarihi ?? DateTime.MaxValue)
                    .ThenBy(x => x.KimRecNo))
                    _satirlar.Add(new Satir(k, IslemTuru.Cikis));
            }

            // GridDoldur must run before OdaDegisimEtiketleYerel, which writes into the Durum
            // cells of the newly built rows.
            GridDoldur();

            // Gönderilecekler listesi dolar dolmaz oda değişimlerini yerelden etiketle.
            if (_mod == PanelModu.Gonderilecekler)
                OdaDegisimEtiketleYerel();

            var sure = (DateTime.Now - t0).TotalSeconds;
            // Example: 1.34 seconds gives "  (1.3 sn)", while 0.8 seconds gives no suffix.
            var sureStr = sure >= 1 ? $"  ({sure:0.0} sn)" : "";
            if (_mod == PanelModu.Gonderilecekler)
            {
                // These counts are taken from the list, not from the grid, so they include rows
                // regardless of whether they are ticked.
                var giris = _satirlar.Count(s => s.Tur == IslemTuru.Giris);
                var cikis = _satirlar.Count(s => s.Tur == IslemTuru.Cikis);
                if (_satirlar.Count == 0)
                    _anaForm.Log($"📤 Gönderilecek kayıt yok.{sureStr}");
                else
                    _anaForm.Log($"📤 Gönderilecek: {giris} giriş, {cikis} çıkış bildirimi.{sureStr}");
            }
            else
            {
                if (_satirlar.Count == 0)
                    _anaForm.Log($"📋 KBS'ye gönderilmiş bekleyen kayıt yok.{sureStr}");
                else
                    _anaForm.Log($"📋 KBS'ye gönderilmiş: {_satirlar.Count} kayıt.{sureStr}");
            }
        }
        catch (Exception ex)
        {
            // The grid is not rebuilt on failure, so it keeps the previous rows while _satirlar
            // may already be empty or only partly filled.
            _anaForm.Log($"✗ Liste yüklenemedi: {ex.Message}");
            MessageBox.Show(_anaForm, ex.Message, "Listeleme hatası", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
        finally
        {
            // Cleared in finally so that a failed run does not block later refreshes.
            _yenileniyor = false;
        }

        // Yenileme sürerken yeni bir istek geldiyse kuyrukta tutuluyordu — şimdi en son durumu bir kez daha yükle.
        if (_yenilemeBekliyor)
        {
            // The flag is cleared before the rerun, so the rerun can itself queue one more. The
            // rerun uses the repository passed to this call.
            _yenilemeBekliyor = false;
            await YenileAsync(repo);
        }
    }

    // Ayrılış tarihi bugünden önce olan kayıtlar.
    private static bool AyrilisGecmis(Kimlik k) => k.AyrilisTarihi.HasValue && k.AyrilisTarihi.Value.Date < DateTime.Today;

    /// <summary>
    /// Centres the checkbox on the Sec header cell, or hides it when there is no Sec column or the
    /// cell is out of view.
    /// </summary>
    private void HeaderCheckBoxKonumla()
    {
        if (_grid.Columns[COL_SEC] == null) { _headerCheckBox.Visible = false; return; }
        // With cutOverflow true only the visible part of the cell is returned, so a partly
        // scrolled column gives a narrower rectangle.
        var bounds = _grid.GetCellDisplayRectangle(_grid.Columns[COL_SEC].Index, -1, true);
        // The size is zero when the column is scrolled out of view or the grid has not been laid
        // out yet.
        if (bounds.Width == 0 || bounds.Height == 0) { _headerCheckBox.Visible = false; return; }
        // The point is converted from grid coordinates through screen coordinates into panel
        // coordinates, because the checkbox belongs to the panel. Example: a 40-pixel cell and a
        // 15-pixel box give an offset of (40-15)/2 = 12.
        var merkez = _grid.PointToScreen(new Point(
            bounds.Left + (bounds.Width - _headerCheckBox.Width) / 2,
            bounds.Top + (bounds.Height - _headerCheckBox.Height) / 2));
        _headerCheckBox.Location = PointToClient(merkez);
        _headerCheckBox.Visible = true;
        _headerCheckBox.BringToFront();
    }

    /// <summary>
    /// Sets every row's Sec cell to the header's state.
    /// </summary>
    private void TumSatirlariIsaretle(bool isaretli)
    {
        if (_grid.Columns[COL_SEC] == null) return;
        // While the guard is up, HeaderDurumGuncelle skips the per-cell events. The count handler
        // is not guarded, so SayimDegisti still fires for each row and once more at the end.
        _headerSenkronEdiliyor = true;
        try
        {
            for (int i = 0; i < _grid.Rows.Count; i++)
                _grid.Rows[i].Cells[COL_SEC].Value = isaretli;
        }
        finally { _headerSenkronEdiliyor = false; }
        SayimGuncelle();
    }

    /// <summary>
    /// Makes the header checkbox reflect the current row ticks.
    /// </summary>
    private void HeaderDurumGuncelle()
    {
        if (_headerSenkronEdiliyor) return;     // kendi tetiklediğimiz check değişiminde tekrar atlama olsun
        // An empty grid leaves the header state as it was.
        if (_grid.Rows.Count == 0) return;
        // The header is ticked only when every row is ticked; a single unticked row clears it.
        bool hepsi = IsaretliRowIndexleri().Count == _grid.Rows.Count;
        _headerSenkronEdiliyor = true;
        // The guard keeps CheckedChanged from pushing this state back onto all rows.
        try { _headerCheckBox.Checked = hepsi; }
        finally { _headerSenkronEdiliyor = false; }
    }

    /// <summary>Bellekteki listeyi ve grid'i temizler.</summary>
    public void Temizle()
    {
        // The columns are removed too, so every column lookup gives null and the handlers do
        // nothing until the next GridDoldur.
        _satirlar.Clear();
        _grid.DataSource = null;
        _grid.Rows.Clear();
        _grid.Columns.Clear();
        // An empty string tells listeners to clear their count text.
        SayimDegisti?.Invoke("");
        _lblGecmisUyari.Visible = false;
        _lblGecmisUyari.Height = 0;
        _headerSenkronEdiliyor = true;
        // The guard keeps the untick from reaching TumSatirlariIsaretle.
        try { _headerCheckBox.Checked = false; }
        finally { _headerSenkronEdiliyor = false; }
        _headerCheckBox.Visible = false;
    }

    /// <summary>
    /// Rebuilds all columns and rows from _satirlar, pre-ticks rows with no warning, colours each
    /// row, and sets the warning strip and the count.
    /// </summary>
    private void GridDoldur()
    {
        _anaForm.LogDebug($"GridDoldur: bellekteki liste = {_satirlar.Count} kayıt " +
                          $"({_satirlar.Count(s => s.Tur == IslemTuru.Giris)} giriş, {_satirlar.Count(s => s.Tur == IslemTuru.Cikis)} çıkış)");
        // The grid is unbound before its rows and columns are cleared; rows are added unbound
        // below.
        _grid.DataSource = null;
        _grid.Rows.Clear();
        _grid.Columns.Clear();

        // Sec kolon: header checkbox hizası için kolon genişliği sabit tutulur.
        var secCol = new DataGridViewCheckBoxColumn
        {
            Name = COL_SEC,
            HeaderText = "",
            Width = 40,
            AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
            ReadOnly = false,
            Resizable = DataGridViewTriState.False,
            SortMode = DataGridViewColumnSortMode.NotSortable
        };
        // Sec is the first column, and its fixed 40-pixel width is what the header checkbox is
        // centred on.
        _grid.Columns.Add(secCol);
        _grid.Columns.Add("OdaNo", "Oda");
        // The only link from a grid row back to its Satir; the column is hidden further down.
        _grid.Columns.Add(COL_KIMRECNO, COL_KIMRECNO);
        _grid.Columns.Add("Ad", "Ad");
        _grid.Columns.Add("Soyadi", "Soyad");
        _grid.Columns.Add("BelgeNo", "Belge No");
        _grid.Columns.Add("Uyrugu", "Uyruk");
        _grid.Columns.Add("Giris", "Giriş");
        _grid.Columns.Add("Cikis", "Çıkış");

        // Sütun genişliklerini içerikle orantılayan FillWeight (Fill modunda).
        _grid.Columns["OdaNo"].FillWeight  = 45f;
        _grid.Columns["Ad"].FillWeight     = 95f;
        _grid.Columns["Soyadi"].FillWeight = 95f;
        _grid.Columns["BelgeNo"].FillWeight = 95f;   // TC/Pasaport no kutucuğu
        _grid.Columns["Uyrugu"].FillWeight = 55f;
        _grid.Columns["Giris"].FillWeight  = 60f;
        _grid.Columns["Cikis"].FillWeight  = 60f;

        // The Durum column exists only in Gonderilecekler mode, and each row there gets one extra
        // empty value for it.
        if (_mod == PanelModu.Gonderilecekler)
        {
            // Durum sütunu — oda değişimi uyarısı burada gösterilir.
            var durCol = new DataGridViewTextBoxColumn
            {
                Name = COL_DURUM, HeaderText = COL_DURUM, ReadOnly = true, FillWeight = 220,
                AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill,
                DefaultCellStyle = new DataGridViewCellStyle { WrapMode = DataGridViewTriState.True, Font = _durumFontu ??= new Font(this.Font, FontStyle.Bold) }
            };
            _grid.Columns.Add(durCol);
        }

        // Düzenle ve Manuel butonları — sabit boyut, satıra tam oturur
        var duzenleCol = new DataGridViewButtonColumn
        {
            Name = COL_DUZENLE,
            HeaderText = "",                        // başlıksız
            Text = "Düzenle",
            UseColumnTextForButtonValue = true,
            Width = 80,
            AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
            Resizable = DataGridViewTriState.False,
            SortMode = DataGridViewColumnSortMode.NotSortable,
            FlatStyle = FlatStyle.Flat,
            DefaultCellStyle = new DataGridViewCellStyle  // sabit renk — seçiliyken de aynı; satırın seçili halinden bağımsız kalsın
            {
                BackColor = Tema.Yuzey,
                ForeColor = Tema.YaziIkincil,
                SelectionBackColor = Tema.Yuzey,                 // seçili satır rengine uymasın — bu butonun rengi hep aynı
                SelectionForeColor = Tema.YaziIkincil,
                Font = Tema.Normal,
                Alignment = DataGridViewContentAlignment.MiddleCenter
            }
        };
        _grid.Columns.Add(duzenleCol);

        // The button's text follows the mode; its clicks go to ManuelIsaretleAsync.
        var manuelText = _mod == PanelModu.Gonderilecekler ? "Manuel giriş yap" : "Manuel çıkış yap";
        var manuelCol = new DataGridViewButtonColumn
        {
            Name = COL_MANUEL,
            HeaderText = "",
            Text = manuelText,
            UseColumnTextForButtonValue = true,
            Width = 130,
            AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
            Resizable = DataGridViewTriState.False,
            SortMode = DataGridViewColumnSortMode.NotSortable,
            FlatStyle = FlatStyle.Flat,
            DefaultCellStyle = new DataGridViewCellStyle  // sabit — hangi satır seçiliyken de değişmesin
            {
                BackColor = Tema.AksanSoluk,
                ForeColor = Tema.AksanKoyu,
                SelectionBackColor = Tema.AksanSoluk,
                SelectionForeColor = Tema.AksanKoyu,
                Font = Tema.Normal,
                Alignment = DataGridViewContentAlignment.MiddleCenter
            }
        };
        _grid.Columns.Add(manuelCol);

        // The invoice-data button appears only in Konaklayanlar mode, and its clicks go to
        // PaneleAlAc.
        if (_mod == PanelModu.Konaklayanlar)
        {
            var folyoCol = new DataGridViewButtonColumn
            {
                Name = COL_PANEL,
                HeaderText = "",
                Text = "Fatura Verileri",
                UseColumnTextForButtonValue = true,
                Width = 160,
                AutoSizeMode = DataGridViewAutoSizeColumnMode.None,
                Resizable = DataGridViewTriState.False,
                SortMode = DataGridViewColumnSortMode.NotSortable,
                FlatStyle = FlatStyle.Flat,
                DefaultCellStyle = new DataGridViewCellStyle
                {
                    BackColor = Color.FromArgb(255, 176, 32), ForeColor = Color.FromArgb(40, 28, 6),
                    SelectionBackColor = Color.FromArgb(245, 158, 11), SelectionForeColor = Color.FromArgb(40, 28, 6),
                    Font = new Font(Tema.Normal, FontStyle.Bold), Alignment = DataGridViewContentAlignment.MiddleCenter
                }
            };
            _grid.Columns.Add(folyoCol);
        }

        // Kolonlar hazır; KimRecNo gizli ve Sec dışındaki tüm sütunlar read-only.
        _grid.Columns[COL_KIMRECNO].Visible = false;
        // This runs after all columns are added, so Sec ticks are the only user-editable cells in
        // every mode.
        foreach (DataGridViewColumn col in _grid.Columns)
        {
            if (col.Name != COL_SEC)
                col.ReadOnly = true;
        }

        // KimRecNo: integer tür olarak ayarla — sayısal sorgu.
        _grid.Columns[COL_KIMRECNO].ValueType = typeof(int);

        // gecmisSayisi feeds the debug log, and eksikSayisi feeds the warning strip.
        int gecmisSayisi = 0;
        int eksikSayisi = 0;
        int girisSayisi = 0;
        int cikisSayisi = 0;
        for (int i = 0; i < _satirlar.Count; i++)
        {
            var satir = _satirlar[i];
            var k = satir.Kimlik;
            // A past departure counts as a warning only on entry rows; exit rows with a past
            // departure are not flagged.
            bool gecmis = AyrilisGecmis(k) && satir.Tur == IslemTuru.Giris;
            // Only the value 1 marks missing information.
            bool eksik = k.EksikBilgi == 1;
            // TC uyruklu (ya da uyruğu boş) kayıtlarda T.C. kimlik no geçerli olmalı; geçersizler burada yakalanır.
            bool kimlikhatali = false;
            // The ID check runs only in Gonderilecekler mode, for a blank or "TC" nationality,
            // after trimming and upper-casing. Example: " tc " becomes "TC" and is checked, while
            // "DE" is skipped.
            if (_mod == PanelModu.Gonderilecekler)
            {
                var uyruk = k.Uyrugu?.Trim().ToUpperInvariant();
                if (string.IsNullOrEmpty(uyruk) || uyruk == "TC")
                {
                    if (!KayitDuzenleForm.TCKimlikGecerliMi(k.TCKimlikNo)) kimlikhatali = true;
                }
            }
            if (gecmis) gecmisSayisi++;
            // A row with several problems still counts once.
            if (gecmis || eksik || kimlikhatali) eksikSayisi++;
            if (satir.Tur == IslemTuru.Giris) girisSayisi++;
            else cikisSayisi++;
            // Belge no: T.C. boşsa kimlik seri no gösterilir.
            // Konaklayanlarda hiçbir satır önceden işaretlenmez.
            bool isaretli = _mod != PanelModu.Konaklayanlar && !gecmis && !eksik && !kimlikhatali;
            // Values must follow the column order: Sec, OdaNo, KimRecNo, Ad, Soyadi, BelgeNo,
            // Uyrugu, Giris, Cikis, then Durum. The button columns take their text from the
            // column.
            var degerler = new List<object>
            {
                isaretli,   // uyarısız kayıtlar işaretli gelir
                k.OdaNo ?? "",
                k.KimRecNo,
                k.MusAdi ?? "",
                k.Soyadi ?? "",
                string.IsNullOrWhiteSpace(k.TCKimlikNo) ? (k.KimlikSeriNo ?? "") : k.TCKimlikNo,
                k.Uyrugu ?? "",
                k.GelisTarihi?.ToString("dd.MM.yyyy") ?? "",
                k.AyrilisTarihi?.ToString("dd.MM.yyyy") ?? ""
            };
            if (_mod == PanelModu.Gonderilecekler) degerler.Add("");   // Durum sütunu
            // Rows.Add returns the new row's index, which is used both for the striping below and
            // to fetch the row.
            int idx = _grid.Rows.Add(degerler.ToArray());
            var row = _grid.Rows[idx];

            // Satır arka planı
            if (gecmis || eksik || kimlikhatali)
            {
                // A warning row always takes the warning colour, whatever its position.
                row.DefaultCellStyle.BackColor = RenkUyari;
                row.DefaultCellStyle.SelectionBackColor = SecimUyari;
            }
            else
            {
                // Stripes follow the grid index: rows 0 and 2 get RenkSatir, rows 1 and 3 the
                // alternate colour. A warning row does not shift the parity of the rows after it.
                row.DefaultCellStyle.BackColor = (idx % 2 == 0) ? RenkSatir : RenkSatirAlt;
                row.DefaultCellStyle.SelectionBackColor = SecimNormal;
            }

            row.DefaultCellStyle.SelectionForeColor = Tema.Yazi;
        }

        _anaForm.LogDebug($"GridDoldur: DataGridView'e {_grid.Rows.Count} satır eklendi" +
                          (gecmisSayisi > 0 ? $" (geçmiş ayrılışlı: {gecmisSayisi})" : "") + ".");

        // The strip opens only in Gonderilecekler mode. In Konaklayanlar mode it stays hidden even
        // when rows have missing information.
        if (_mod == PanelModu.Gonderilecekler && eksikSayisi > 0)
        {
            _lblGecmisUyari.Text =
                $"⚠ Listedeki kayıtlardan {eksikSayisi} tanesinin; bilgileri eksik, " +
                $"ayrılış tarihi bugünden önce ya da T.C. kimlik no hatalı olabilir. " +
                $"İlgili kayıtları düzenledikten sonra \"✓\" ile işaretleyip gönderin.";
            _lblGecmisUyari.Height = 44;
            _lblGecmisUyari.Visible = true;
        }
        else
        {
            _lblGecmisUyari.Visible = false;
            _lblGecmisUyari.Height = 0;
        }

        // The count is reported once, after every row has been added.
        SayimGuncelle();

        if (_grid.Rows.Count > 0)
        {
            // Mono opens the Sec cell of the first added row for editing before its value is set;
            // cancelling keeps that stale edit from being committed over the row's tick below.
            _grid.CancelEdit();
            _grid.ClearSelection();
            _grid.Rows[0].Selected = true;
            // Ad is read-only, so making it the current cell under EditOnEnter opens no editor on
            // a tick cell.
            _grid.CurrentCell = _grid.Rows[0].Cells["Ad"];
        }

        // UI thread hazır olunca header checkbox yeni kolon düzenine göre konumlansın.
        BeginInvoke(new Action(() => { HeaderCheckBoxKonumla(); HeaderDurumGuncelle(); }));
    }

    /// <summary>
    /// Raised with the SayimMetni text, or with an empty string from Temizle.
    /// </summary>
    public event Action<string>? SayimDegisti;

    /// <summary>
    /// Totals come from the list and the ticked count from the grid. Example: 5 rows with 3 entries
    /// and 2 exits, 4 of them ticked, give "5 kayıt (3 giriş, 2 çıkış) / 4 işaretli".
    /// </summary>
    public string SayimMetni()
    {
        int isaretli = IsaretliRowIndexleri().Count;
        if (_mod == PanelModu.Gonderilecekler)
        {
            int giris = _satirlar.Count(s => s.Tur == IslemTuru.Giris);
            int cikis = _satirlar.Count(s => s.Tur == IslemTuru.Cikis);
            return $"{_satirlar.Count} kayıt ({giris} giriş, {cikis} çıkış) / {isaretli} işaretli";
        }
        return $"{_satirlar.Count} kayıt / {isaretli} işaretli";
    }

    private void SayimGuncelle()
    {
        SayimDegisti?.Invoke(SayimMetni());
    }

    /// <summary>
    /// Returns the grid indices of rows whose Sec value is exactly true; null or false values are
    /// skipped. With no Sec column the list is empty.
    /// </summary>
    private List<int> IsaretliRowIndexleri()
    {
        var liste = new List<int>();
        if (_grid.Columns[COL_SEC] == null) return liste;
        for (int i = 0; i < _grid.Rows.Count; i++)
        {
            var c = _grid.Rows[i].Cells[COL_SEC].Value;
            if (c is bool b && b) liste.Add(i);
        }
        return liste;
    }

    private Kimlik? RowToKimlik(int rowIndex) => RowToSatir(rowIndex)?.Kimlik;

    /// <summary>"Yüzer Panel" akışı: satırın fatura verilerini okuyup yüzer pencerede gösterir;
    /// pencere zaten açıksa yeni satırla yenilenir.</summary>
    private void PaneleAlAc(Kimlik k)
    {
        var ayar = _anaForm.Ayarlar;
        // Without connection settings the user is told to connect first, and nothing else happens.
        if (ayar == null) { MessageBox.Show(this, "Önce Veritabanı menüsünden A2020A.mdb dosyasına bağlanın.", "E-Faturaya Aktar", MessageBoxButtons.OK, MessageBoxIcon.Information); return; }

        EFaturaSatiri satir;
        // The invoice row is read before any window is touched, so a failed read leaves an already
        // open window unchanged.
        try { satir = new AccessEFaturaRepository(ayar, false).SatirOlustur(k); }
        catch (Exception ex) { MessageBox.Show(this, "Folyo okunamadı: " + ex.Message, "E-Faturaya Aktar", MessageBoxButtons.OK, MessageBoxIcon.Warning); return; }

        // A new window is made when none exists or the previous one has been disposed after
        // closing.
        if (_yuzerPanel == null || _yuzerPanel.IsDisposed)
        {
            _yuzerPanel = new EFaturaYuzerPanel(satir, ayar);
            // Kapatılınca ana forma dönülür.
            _yuzerPanel.FormClosed += (_, _) =>
            {
                _yuzerPanel = null;
                try
                {
                    if (_anaForm.WindowState == FormWindowState.Minimized) _anaForm.WindowState = FormWindowState.Normal;
                    _anaForm.Activate();
                    _anaForm.BringToFront();
                }
                catch { }
            };
            _yuzerPanel.Show();
        }
        else
        {
            // The open window is refilled with the new row and brought back if it was minimized.
            _yuzerPanel.Yenile(satir);
            if (_yuzerPanel.WindowState == FormWindowState.Minimized) _yuzerPanel.WindowState = FormWindowState.Normal;
            _yuzerPanel.BringToFront();
        }

        // Ana form küçültülür, yüzer panel önde kalır.
        _anaForm.WindowState = FormWindowState.Minimized;
    }

    /// <summary>
    /// Maps a grid row to its list entry by KimRecNo. If a KimRecNo appears twice in the list, the
    /// first entry wins, and in Gonderilecekler mode entry rows come before exit rows.
    /// </summary>
    private Satir? RowToSatir(int rowIndex)
    {
        if (rowIndex < 0 || rowIndex >= _grid.Rows.Count) return null;
        var kimRecNoObj = _grid.Rows[rowIndex].Cells[COL_KIMRECNO].Value;
        if (kimRecNoObj == null) return null;
        if (!int.TryParse(kimRecNoObj.ToString(), out int kimRecNo)) return null;
        return _satirlar.FirstOrDefault(s => s.Kimlik.KimRecNo == kimRecNo);
    }

    // ===== Edit Form =====
    private async Task KaydiDuzenleAsync(Kimlik kimlik)
    {
        // With no repository the click does nothing.
        if (_anaForm.Repo == null) return;
        using var form = new KayitDuzenleForm(kimlik, _anaForm.Repo, _anaForm.Ulkeler, _anaForm.Log);
        // The dialog is modal; only this panel is refreshed, and only when the form reports it
        // saved.
        form.ShowDialog(_anaForm);
        if (form.Kaydedildi)
            await YenileAsync(_anaForm.Repo!);
    }

    // ===== Manuel İşaretleme (Gönderilecekler: giriş yapıldı / Konaklayanlar: çıkış yapıldı) =====
    private async Task ManuelIsaretleAsync(Kimlik kimlik)
    {
        if (_anaForm.Repo == null) return;
        // Example: OdaNo "12" gives " (Oda 12)"; a blank room gives no suffix.
        var oda = string.IsNullOrWhiteSpace(kimlik.OdaNo) ? "" : $" (Oda {kimlik.OdaNo})";

        string baslik, mesaj;
        if (_mod == PanelModu.Gonderilecekler)
        {
            baslik = "Manuel giriş işaretleme";
            mesaj = $"{kimlik.TamAd}{oda} için KBS GİRİŞ işleminin elle yapıldığını işaretliyorsunuz.\r\n\r\n" +
                    "Bu kayıt artık \"KBS'ye Gönderilen\" sekmesine geçecek.\r\n\r\n" +
                    "Emin misiniz?";
        }
        else
        {
            baslik = "Manuel çıkış işaretleme";
            mesaj = $"{kimlik.TamAd}{oda} için KBS ÇIKIŞ işleminin elle yapıldığını işaretliyorsunuz.\r\n\r\n" +
                    "Bu kayıt listeden kalkacak (işlemi tamamlanmış sayılacak).\r\n\r\n" +
                    "Emin misiniz?";
        }

        // No is the default button, so pressing Enter does not confirm.
        var sonuc = MessageBox.Show(_anaForm, mesaj, baslik, MessageBoxButtons.YesNo,
            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2);
        if (sonuc != DialogResult.Yes) return;

        try
        {
            if (_mod == PanelModu.Gonderilecekler)
            {
                // The repository write runs off the UI thread.
                await Task.Run(() => _anaForm.Repo.GirisManuelIsaretle(kimlik.KimRecNo));
                _anaForm.Log($"✓ Manuel giriş işaretlendi: {kimlik.TamAd}{oda}");
            }
            else
            {
                await Task.Run(() => _anaForm.Repo.CikisManuelIsaretle(kimlik.KimRecNo));
                _anaForm.Log($"✓ Manuel çıkış işaretlendi: {kimlik.TamAd}{oda}");
            }
            // Every list is refreshed through the main form, because the mark moves the record out
            // of this tab's list. On an error the lists are not refreshed.
            await _anaForm.ListeleriYenileAsync();
        }
        catch (Exception ex)
        {
            _anaForm.Log($"✗ Manuel işaretleme başarısız: {kimlik.TamAd}{oda} — {ex.Message}");
            MessageBox.Show(_anaForm, ex.Message, "İşaretleme hatası", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
    }

    /// <summary>
    /// Ticked rows whose KimRecNo cannot be read or has no list entry are dropped without a
    /// message.
    /// </summary>
    private List<Satir> IsaretliSatirlar()
    {
        var liste = new List<Satir>();
        foreach (var idx in IsaretliRowIndexleri())
        {
            var kimRecNoObj = _grid.Rows[idx].Cells[COL_KIMRECNO].Value;
            if (kimRecNoObj == null) continue;
            if (!int.TryParse(kimRecNoObj.ToString(), out int kimRecNo)) continue;
            var satir = _satirlar.FirstOrDefault(x => x.Kimlik.KimRecNo == kimRecNo);
            if (satir != null) liste.Add(satir);
        }
        return liste;
    }

    // ===== Gönder: işaretlileri KBS'ye yolla =====
    public async Task SecilenleriIsleAsync()
    {
        // The checks run in this order: ticked rows, licence, repository. The send button is
        // locked only after all three have passed.
        var isaretliler = IsaretliSatirlar();
        if (isaretliler.Count == 0)
        {
            var islem = _mod == PanelModu.Gonderilecekler ? "göndermek" : "çıkış yaptırmak";
            // Upper-cases the first letter. Example: "göndermek" becomes "Göndermek".
            _anaForm.Log($"⚠ İşaretli kayıt yok. {char.ToUpper(islem[0]) + islem[1..]} istediğiniz satırların solundaki kutucuğu işaretleyin.");
            return;
        }

        if (_anaForm.LisansGonderimEngeli()) return;

        if (_anaForm.Repo == null) { _anaForm.Log("⚠ Veritabanı bağlantısı yok."); return; }

        int basari = 0;
        int hata = 0;
        // The finally block unlocks the button even when the session check returns early.
        _anaForm.IsleButonunuKilitle(true);
        try
        {
            _anaForm.Log("🔎 KBS oturumu hazırlanıyor...");
            var (hazir, hazirMesaj) = await _anaForm.Kbs.OturumHazirlaAsync();
            // Returning here skips the summary and the list refresh, but still unlocks the button.
            if (!hazir)
            {
                _anaForm.Log($"⚠ KBS oturumu hazırlanamadı: {hazirMesaj}");
                return;
            }

            // Uyruk kısa kodu → ülke kodu haritası.
            var kodHaritasi = _anaForm.Ulkeler
                .Where(u => !string.IsNullOrWhiteSpace(u.KisaKod))
                .GroupBy(u => u.KisaKod.Trim(), StringComparer.OrdinalIgnoreCase)
                .ToDictionary(g => g.Key, g => g.First().UlkeKodu, StringComparer.OrdinalIgnoreCase);
            _anaForm.Kbs.UyrukKodMapAyarla(kodHaritasi);
            _anaForm.LogAyrac();            // önceki işlem ↔ bu işlem arasına boş satır

            if (_mod == PanelModu.Gonderilecekler)
                _anaForm.Log($"▶ Gönderim başladı: {isaretliler.Count} kayıt " +
                    $"({isaretliler.Count(x => x.Tur == IslemTuru.Giris)} giriş, {isaretliler.Count(x => x.Tur == IslemTuru.Cikis)} çıkış)");
            else
                _anaForm.Log($"🚪 Çıkış işlemi başladı: {isaretliler.Count} kayıt");

            // Girişler tek tek gönderilir, çıkışlar toplu yapılır.
            var girisListe = new List<Satir>();
            var cikisListe = new List<Satir>();
            foreach (var satir in isaretliler)
            {
                // In Konaklayanlar mode every ticked row goes to the check-out batch, whatever its
                // type.
                if (_mod == PanelModu.Konaklayanlar || satir.Tur == IslemTuru.Cikis)
                    cikisListe.Add(satir);
                else
                    girisListe.Add(satir);
            }

            // Entries are sent one at a time. A failure or an exception is counted and the loop
            // moves on to the next record.
            foreach (var satir in girisListe)
            {
                var k = satir.Kimlik;
                string oda = string.IsNullOrWhiteSpace(k.OdaNo) ? "(oda?)" : "Oda " + k.OdaNo;

                try
                {
                    var sonuc = await _anaForm.Kbs.KimlikGonderAsync(k);

                    if (sonuc.Basarili)
                    {
                        // The database flag is set only after KBS reports success; ZATEN_KAYITLI
                        // still counts as success.
                        await Task.Run(() => _anaForm.Repo!.EgmBilSwGuncelle(k.KimRecNo, 1));
                        basari++;
                        _anaForm.Log($"  ✓ {k.TamAd} ({oda}) — giriş bildirildi" +
                            (sonuc.HataKodu == "ZATEN_KAYITLI" ? " (zaten kayıtlıydı)" : ""));

                        // MERNIS'ten getirilen baba/ana/cinsiyet/doğum tarihi/doğum yerini Access'e işle —
                        // yalnızca ilgili alanı boş olanlar için (Access'teki mevcut bilgi korunuyor).
                        if (sonuc.Mernis is { } mernis && mernis.DoluMu())
                        {
                            try
                            {
                                var islenen = await Task.Run(() => _anaForm.Repo!.MernisBilgileriniGuncelle(
                                    k.KimRecNo, mernis.BabaAdi, mernis.AnaAdi, mernis.Cinsiyet, mernis.Dogum, mernis.DogumYeri));
                                _anaForm.Log(islenen > 0
                                    ? "    ↳ MERNIS bilgileri Access'e işlendi (yalnızca boş alanlar dolduruldu)."
                                    : "    ↳ MERNIS: doldurulacak boş alan yok (mevcut veri korundu).");
                            }
                            catch (Exception exMernis)
                            {
                                _anaForm.Log($"    ⚠ MERNIS bilgileri Access'e yazılamadı: {exMernis.Message}");
                            }
                        }
                    }
                    else
                    {
                        hata++;
                        _anaForm.Log($"  ✗ {k.TamAd} ({oda}) — giriş başarısız: {sonuc.Mesaj}{(string.IsNullOrEmpty(sonuc.HataKodu) ? "" : " [" + sonuc.HataKodu + "]")}");
                    }
                }
                catch (Exception exRow)
                {
                    hata++;
                    _anaForm.Log($"  ✗ {k.TamAd} ({oda}) — beklenmedik hata: {exRow.Message}");
                }
            }

            if (cikisListe.Count > 0)
            {
                // Records how much was counted before the batch. Example: with 3 check-outs and an
                // exception after one has been counted, 3 - 1 = 2 are added to the failures.
                int oncekiSayim = basari + hata;
                try
                {
                    // One call covers all check-outs. Results are matched by KimRecNo, and a
                    // record with no result is treated as failed.
                    var cikisResults = await _anaForm.Kbs.TopluCikisYapAsync(cikisListe.Select(x => x.Kimlik).ToList());
                    foreach (var item in cikisListe)
                    {
                        var k = item.Kimlik;
                        string oda = string.IsNullOrWhiteSpace(k.OdaNo) ? "(oda?)" : "Oda " + k.OdaNo;
                        var satirSonuc = cikisResults.Sonuclar.FirstOrDefault(x => x.KimRecNo == k.KimRecNo);
                        bool ok = satirSonuc?.Basarili == true;
                        // The database is updated with each row's outcome, success or failure.
                        // When no row is updated a warning is logged, and counting carries on.
                        var guncellenen = await Task.Run(() => _anaForm.Repo!.CikisIslemiTamamla(k.KimRecNo, ok));
                        if (guncellenen == 0)
                            _anaForm.Log($"  ⚠ {k.TamAd}: Access çıkış kaydı güncellenemedi (KimRecNo {k.KimRecNo} eşleşmedi).");

                        if (ok)
                        {
                            basari++;
                            _anaForm.Log($"  ✓ {k.TamAd} ({oda}) — çıkış bildirildi{(satirSonuc?.HataKodu == "ZATEN_CIKIS" ? " (zaten çıkmıştı)" : "")}");
                        }
                        else
                        {
                            hata++;
                            _anaForm.Log($"  ✗ {k.TamAd} ({oda}) — çıkış başarısız: {satirSonuc?.Mesaj}{(string.IsNullOrEmpty(satirSonuc?.HataKodu) ? "" : " [" + satirSonuc!.HataKodu + "]")}");
                        }
                    }
                }
                catch (Exception exRow)
                {
                    // If the batch call or a database update throws, the check-outs not yet
                    // counted count as failed; those counted before the throw stay as they are.
                    hata += cikisListe.Count - (basari + hata - oncekiSayim);
                    _anaForm.Log($"  ✗ Toplu çıkış beklenmedik hata: {exRow.Message}");
                }
            }

            // İşlem bitince KBS'deki odalar Access ile karşılaştırılır.
            await OdaMutabakatiCalistirAsync();
        }
        finally
        {
            _anaForm.IsleButonunuKilitle(false);
        }
        _anaForm.Log($"Tamamlandı: {basari} başarılı, {hata} başarısız.");
        _anaForm.LogAyrac();
        // The summary and the refresh of every list run only when the session was prepared.
        await _anaForm.ListeleriYenileAsync();
    }

    /// <summary>KBS'deki misafir listesi ile Access'teki oda numarası karşılaştırılır; aradaki farklar
    /// log'a yazılır. Hata alınırsa yalnızca log'a uyarı düşülür.</summary>
    private async Task OdaMutabakatiCalistirAsync()
    {
        if (_anaForm.Repo == null) return;
        try
        {
            var aktifler = await Task.Run(() => _anaForm.Repo.AktifKonaklayanlariGetir());
            // With no active guests the method returns without logging anything.
            if (aktifler.Count == 0) return;
            _anaForm.Log($"🏠 Oda mutabakatı kontrol ediliyor ({aktifler.Count} aktif misafir)...");
            var sonuc = await _anaForm.Kbs.OdaMutabakatiYapAsync(aktifler);
            // A zero change count logs "no change", but any detail lines are still written.
            if (sonuc.Degisen == 0)
                _anaForm.Log($"  ↳ Oda değişikliği yok.");
            else
                _anaForm.Log($"  ↳ {sonuc.Mesaj}");
            foreach (var d in sonuc.Detaylar)
                _anaForm.Log($"     • {d}");
        }
        catch (Exception ex)
        {
            _anaForm.Log($"  ⚠ Oda mutabakatı çalıştırılamadı: {ex.Message}");
        }
    }

    /// <summary>Ana formdaki oda değişimi listesine göre, odası değişen satırlar Durum sütununda
    /// ayırt edici uyarıyla işaretlenir.</summary>
    private void OdaDegisimEtiketleYerel()
    {
        try
        {
            // Returns when there is no Durum column, so Konaklayanlar grids are never labelled.
            if (!_grid.Columns.Contains(COL_DURUM)) return;

            // A map from KimRecNo to the room number KBS holds.
            var degisenler = _anaForm.OdaDegisenler;
            if (degisenler.Count == 0) return;

            foreach (DataGridViewRow row in _grid.Rows)
            {
                if (row.IsNewRow) continue;
                var kimRecNoObj = row.Cells[COL_KIMRECNO].Value;
                if (kimRecNoObj == null ||
                    !int.TryParse(kimRecNoObj.ToString(), out int kimRecNo) ||
                    !degisenler.TryGetValue(kimRecNo, out var eskiOda))
                {
                    continue;
                }

                // The new room comes from the list, trimmed, and is empty when no entry matches.
                var guncel = _satirlar.FirstOrDefault(s => s.Kimlik.KimRecNo == kimRecNo);
                var yeniOda = guncel?.Kimlik.OdaNo?.Trim() ?? "";

                // Example: KBS room 101 and current room 203 give "(KBS: 101 → 203)".
                row.Cells[COL_DURUM].Value = $"⚠ Oda değişimi — gönderin (KBS: {eskiOda} → {yeniOda})";
                row.Cells[COL_DURUM].Style.ForeColor = Color.FromArgb(20, 70, 140);
                // This overrides the stripe or warning colour set by GridDoldur, so the
                // room-change colour wins on that row.
                row.DefaultCellStyle.BackColor = RenkOdaDegisim;
                row.DefaultCellStyle.SelectionBackColor = SecimOdaDegisim;
            }
        }
        catch (Exception ex)
        {
            // Errors are logged at debug level only, and rows labelled before the error keep their
            // labels.
            _anaForm.LogDebug("Oda değişim etiketleme atlandı: " + ex.Message);
        }
    }
}
