/*
 * Shows one guest's invoice data in a topmost tool window. A three-column grid of label, read-only
 * value and copy button sits above a list of ledger lines, with the database file name at the
 * bottom. Yenile rebuilds both parts from a new summary, so an open window can be reused for
 * another guest.
 */
using System.Globalization;
using System.IO;
using KbsOtomasyon.Core;
using KbsOtomasyon.Core.Models;

namespace KbsOtomasyon.WinForms;

/// <summary>Misafirin fatura verilerini gösteren, her değerin yanında kopyalama butonu olan, her zaman
/// üstte duran pencere. AnaForm küçültüldüğü için ona bağlı (owned) değildir.</summary>
public class EFaturaYuzerPanel : Form
{
    /// <summary>
    /// Amounts use Turkish formatting, so 1234.5 shows as 1.234,50.
    /// </summary>
    private static readonly CultureInfo Tr = new("tr-TR");
    private readonly TableLayoutPanel _degerler = new() { Dock = DockStyle.Top, AutoSize = true, ColumnCount = 3, Padding = new Padding(8) };
    private readonly ListView _kalemler = new() { Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true, GridLines = true };

    public EFaturaYuzerPanel(EFaturaSatiri satir, Ayarlar ayar)
    {
        TopMost = true;
        FormBorderStyle = FormBorderStyle.SizableToolWindow;
        StartPosition = FormStartPosition.Manual;
        Size = new Size(460, 600);
        var ekran = Screen.PrimaryScreen.WorkingArea;
        // Places the window at the top-right of the primary screen's working area, with a 20-pixel
        // margin.
        Location = new Point(ekran.Right - Width - 20, ekran.Top + 20);
        BackColor = Tema.Arkaplan;
        Font = Tema.Normal;
        _kalemler.Columns.Add("Tarih", 80);
        _kalemler.Columns.Add("Açıklama", 170);
        _kalemler.Columns.Add("Borç", 80, HorizontalAlignment.Right);
        _kalemler.Columns.Add("Alacak", 80, HorizontalAlignment.Right);
        var kaynak = new Label { Dock = DockStyle.Bottom, Height = 22, ForeColor = Tema.YaziSoluk, Text = "Kaynak: " + Path.GetFileName(ayar.VeritabaniYolu) };
        // Docking order means the list fills whatever remains after the value grid on top and the
        // source label at the bottom.
        Controls.Add(_kalemler);
        Controls.Add(_degerler);
        Controls.Add(kaynak);
        Yenile(satir);
    }

    public void Yenile(EFaturaSatiri s)
    {
        Text = $"Fatura Verileri — {s.AdSoyad} (Oda {s.OdaNo})";
        // Layout is suspended while the old rows are cleared and nine new ones are added, avoiding
        // a relayout for each control.
        _degerler.SuspendLayout();
        _degerler.Controls.Clear();
        Ekle("Ad Soyad", s.AdSoyad);
        Ekle("TC / Belge No", s.BelgeNo);
        Ekle("Oda", s.OdaNo);
        Ekle("Giriş", s.Giris?.ToString("dd.MM.yyyy") ?? "");
        Ekle("Çıkış", s.Cikis?.ToString("dd.MM.yyyy") ?? "");
        Ekle("Gece", s.Gece.ToString());
        Ekle("Toplam Borç", s.ToplamBorc.ToString("N2", Tr));
        Ekle("Toplam Alacak", s.ToplamAlacak.ToString("N2", Tr));
        Ekle("Bakiye", s.Bakiye.ToString("N2", Tr));
        _degerler.ResumeLayout();
        _kalemler.Items.Clear();
        foreach (var k in s.Kalemler)
            _kalemler.Items.Add(new ListViewItem(new[] { k.Tarih.ToString("dd.MM.yyyy"), k.Aciklama, k.Borc.ToString("N2", Tr), k.Alacak.ToString("N2", Tr) }));
    }

    /// <summary>
    /// Adds one grid row. With three columns, the label, value box and button fill it in that
    /// order.
    /// </summary>
    private void Ekle(string etiket, string deger)
    {
        var kopyala = new Button { Text = "Kopyala", Size = new Size(80, 26) };
        Tema.ButonStandart(kopyala);
        // Empty values are skipped because Clipboard.SetText rejects an empty string.
        kopyala.Click += (_, _) => { if (deger.Length > 0) Clipboard.SetText(deger); };
        _degerler.Controls.Add(new Label { Text = etiket, AutoSize = true, Anchor = AnchorStyles.Left, ForeColor = Tema.YaziIkincil });
        _degerler.Controls.Add(new TextBox { Text = deger, ReadOnly = true, Width = 240, BackColor = Tema.Yuzey });
        _degerler.Controls.Add(kopyala);
    }
}
