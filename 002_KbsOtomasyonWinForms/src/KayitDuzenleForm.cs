using KbsOtomasyon.Core.Models;
using KbsOtomasyon.Core.Repositories;

namespace KbsOtomasyon.WinForms;

/// <summary>Tek kaydın adları, TC ve belge numaraları, uyruğu, odası ve tarihleri düzenlenip repository ile kaydedilir.</summary>
public class KayitDuzenleForm : Form
{
    private readonly Kimlik _kimlik;
    private readonly IKimlikRepository _repo;
    private readonly Action<string> _log;
    private readonly List<string> _uyrukKodlari = new();
    private readonly TextBox _ad, _soyad, _tc, _belge, _oda;
    private readonly ComboBox _uyruk = new() { Name = "cmbUyruk", DropDownStyle = ComboBoxStyle.DropDownList, Width = 260 };
    private readonly DateTimePicker _giris, _cikis;
    private readonly Label _hata = new() { Name = "lblHata", AutoSize = true, ForeColor = Tema.Hata };

    public bool Kaydedildi { get; private set; }

    public KayitDuzenleForm(Kimlik kimlik, IKimlikRepository repo, List<Ulke> ulkeler, Action<string> log)
    {
        _kimlik = kimlik;
        _repo = repo;
        _log = log;
        Text = $"Kaydı Düzenle — {kimlik.TamAd}";
        FormBorderStyle = FormBorderStyle.FixedDialog;
        StartPosition = FormStartPosition.CenterParent;
        MaximizeBox = MinimizeBox = false;
        ClientSize = new Size(420, 360);
        BackColor = Tema.Arkaplan;
        Font = Tema.Normal;

        var tablo = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 2, Padding = new Padding(12), AutoSize = true };
        Controls.Add(tablo);
        TextBox Metin(string etiket, string ad, string deger)
        {
            var t = new TextBox { Name = ad, Text = deger, Width = 260 };
            Satir(etiket, t);
            return t;
        }
        DateTimePicker Tarih(string etiket, string ad, DateTime? deger)
        {
            var d = new DateTimePicker { Name = ad, Format = DateTimePickerFormat.Custom, CustomFormat = "dd.MM.yyyy", Width = 140, Value = (deger ?? DateTime.Today).Date };
            Satir(etiket, d);
            return d;
        }
        void Satir(string etiket, Control c)
        {
            tablo.Controls.Add(new Label { Text = etiket, AutoSize = true, Anchor = AnchorStyles.Left });
            tablo.Controls.Add(c);
        }

        _ad = Metin("Ad", "txtMusAdi", kimlik.MusAdi);
        _soyad = Metin("Soyad", "txtSoyadi", kimlik.Soyadi);
        _tc = Metin("T.C. kimlik no", "txtTc", kimlik.TCKimlikNo);
        _belge = Metin("Belge (seri) no", "txtBelge", kimlik.KimlikSeriNo);
        // Boş uyruk T.C. vatandaşı sayılır; listede olmayan bir kod kaybolmasın diye eklenir.
        _uyrukKodlari.Add("");
        _uyruk.Items.Add("");
        foreach (var u in ulkeler)
        {
            _uyrukKodlari.Add(u.KisaKod);
            _uyruk.Items.Add($"{u.KisaKod} — {u.UlkeAdi}");
        }
        var mevcut = _uyrukKodlari.FindIndex(x => x.Equals(kimlik.Uyrugu.Trim(), StringComparison.OrdinalIgnoreCase));
        if (mevcut < 0)
        {
            _uyrukKodlari.Add(kimlik.Uyrugu.Trim());
            _uyruk.Items.Add(kimlik.Uyrugu.Trim());
            mevcut = _uyrukKodlari.Count - 1;
        }
        _uyruk.SelectedIndex = mevcut;
        Satir("Uyruk", _uyruk);
        _oda = Metin("Oda", "txtOda", kimlik.OdaNo);
        _giris = Tarih("Giriş", "dtpGiris", kimlik.GelisTarihi);
        _cikis = Tarih("Çıkış", "dtpCikis", kimlik.AyrilisTarihi);
        Satir("", _hata);

        var kaydet = new Button { Name = "btnKaydet", Text = "Kaydet", Size = new Size(110, 32) };
        var iptal = new Button { Name = "btnIptal", Text = "İptal", Size = new Size(90, 32), DialogResult = DialogResult.Cancel };
        Tema.ButonBasari(kaydet);
        Tema.ButonStandart(iptal);
        kaydet.Click += (_, _) => Kaydet();
        var butonlar = new FlowLayoutPanel { AutoSize = true };
        butonlar.Controls.AddRange(new Control[] { kaydet, iptal });
        Satir("", butonlar);
        AcceptButton = kaydet;
        CancelButton = iptal;
    }

    private void Kaydet()
    {
        var uyruk = _uyrukKodlari[Math.Max(0, _uyruk.SelectedIndex)];
        var k = new Kimlik
        {
            KimRecNo = _kimlik.KimRecNo,
            MusAdi = _ad.Text.Trim(),
            Soyadi = _soyad.Text.Trim(),
            TCKimlikNo = _tc.Text.Trim(),
            KimlikSeriNo = _belge.Text.Trim(),
            Uyrugu = uyruk,
            OdaNo = _oda.Text.Trim(),
            // Saat kısmı korunur, yalnız gün değişir.
            GelisTarihi = _giris.Value.Date + (_kimlik.GelisTarihi?.TimeOfDay ?? TimeSpan.Zero),
            AyrilisTarihi = _cikis.Value.Date + (_kimlik.AyrilisTarihi?.TimeOfDay ?? TimeSpan.Zero)
        };
        if (k.MusAdi.Length == 0 || k.Soyadi.Length == 0) { _hata.Text = "Ad ve soyad boş olamaz."; return; }
        if ((uyruk.Length == 0 || uyruk.Equals("TC", StringComparison.OrdinalIgnoreCase)) && k.TCKimlikNo.Length > 0 && !TCKimlikGecerliMi(k.TCKimlikNo))
        { _hata.Text = "T.C. kimlik no geçersiz."; return; }
        if (k.AyrilisTarihi < k.GelisTarihi) { _hata.Text = "Çıkış tarihi girişten önce olamaz."; return; }
        try { _repo.KimlikKaydet(k); }
        catch (Exception ex) { _hata.Text = "Kaydedilemedi: " + ex.Message; return; }
        _log($"✓ Kayıt güncellendi: {k.TamAd} (Oda {k.OdaNo})");
        Kaydedildi = true;
        DialogResult = DialogResult.OK;
        Close();
    }

    /// <summary>11 haneli T.C. kimlik no: ilk hane 0 değil; 10. hane ((1+3+5+7+9)*7 - (2+4+6+8)) mod 10,
    /// 11. hane ilk on hanenin toplamı mod 10.</summary>
    public static bool TCKimlikGecerliMi(string? tc)
    {
        tc = tc?.Trim() ?? "";
        if (tc.Length != 11 || tc.Any(c => c < '0' || c > '9') || tc[0] == '0') return false;
        var d = tc.Select(c => c - '0').ToArray();
        int tek = d[0] + d[2] + d[4] + d[6] + d[8], cift = d[1] + d[3] + d[5] + d[7];
        return ((tek * 7 - cift) % 10 + 10) % 10 == d[9] && d.Take(10).Sum() % 10 == d[10];
    }
}
