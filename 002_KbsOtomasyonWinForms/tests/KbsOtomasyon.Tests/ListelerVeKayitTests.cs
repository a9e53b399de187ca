using KbsOtomasyon.Core.Models;
using static KbsOtomasyon.Tests.Ortam;

namespace KbsOtomasyon.Tests;

/// <summary>Veritabanı bağlantısı, listeler, işaretleme, manuel işaretleme, düzenleme, fatura verileri.</summary>
public class ListelerVeKayitTests
{
    private const string GecerliTc = "10000000146";

    [Fact]
    public void Baglaninca_Sekmeler_SiraVeUyarilarla_Dolar_VeYolSaklanir()
    {
        using var o = new Ortam(baglan: false);
        var yeni = o.Misafir("101", "Ali", "Veli", GecerliTc, gelis: -1);
        var hataliTc = o.Misafir("102", "Can", "Kaya", "12345678901", gelis: -3);
        var gecmis = o.Misafir("103", "Ece", "Ak", "12345678950", gelis: -4, ayrilis: -1);
        var eksik = o.Misafir("104", "Hans", "Berg", belge: "P1", uyruk: "DEU", gelis: -2, eksik: 1);
        var cikacak = o.Misafir("105", "Ada", "Su", "23456789138", egm: 1, checkOut: 1, ayrilis: 0);
        var kalan = o.Misafir("106", "Efe", "Er", "34567891238", egm: 1, ayrilis: 3);
        o.Misafir("107", "Rez", "Ervasyon", "45678912316", rezervasyon: 1);

        o.Baglan();

        var g = o.Form.Gonderilecekler;
        Assert.Equal(new[] { gecmis, hataliTc, eksik, yeni, cikacak }, KimRecNolar(g));
        Assert.Equal(new[] { cikacak, kalan }, KimRecNolar(o.Form.Konaklayanlar));
        Assert.Equal(new[] { false, false, false, true, true }, Grid(g).Rows.Cast<DataGridViewRow>().Select(r => (bool)r.Cells["Sec"].Value));
        Assert.True(Alan<Label>(g, "_lblGecmisUyari").Visible);
        Assert.Contains("3 tanesinin", Alan<Label>(g, "_lblGecmisUyari").Text);

        // Seçilen yol saklanır: bir sonraki açılışta kendiliğinden bağlanılır.
        using var ikinci = new AnaForm();
        ikinci.Show();
        o.Bekle(() => ikinci.Repo != null && Grid(ikinci.Gonderilecekler).Rows.Count == 5, "ikinci açılışta bağlantı");
    }

    [Fact]
    public void TumunuIsaretle_BiriniKaldir_SayimMetni()
    {
        using var o = new Ortam(baglan: false);
        var a = o.Misafir("101", "Ali", "Veli", GecerliTc);
        var b = o.Misafir("102", "Can", "Kaya", "12345678901");
        o.Misafir("105", "Ada", "Su", "23456789138", egm: 1, checkOut: 1);
        o.Baglan();
        var g = o.Form.Gonderilecekler;

        Tikla(g, b, "Sec"); // tek tıklama: kutu da sayım da hemen değişir
        Assert.True((bool)Satir(g, b).Cells["Sec"].Value);
        Assert.Equal("3 kayıt (2 giriş, 1 çıkış) / 3 işaretli", o.Form.LblSayim.Text);
        Isaretle(g, a, false);
        Assert.Equal("3 kayıt (2 giriş, 1 çıkış) / 2 işaretli", o.Form.LblSayim.Text);
        Assert.False(Alan<CheckBox>(g, "_headerCheckBox").Checked);
        Alan<CheckBox>(g, "_headerCheckBox").Checked = true;
        Assert.Equal("3 kayıt (2 giriş, 1 çıkış) / 3 işaretli", o.Form.LblSayim.Text);

        o.Form.Sekmeler.SelectedIndex = 1;
        Assert.Equal("1 kayıt / 0 işaretli", o.Form.LblSayim.Text);
    }

    [Fact]
    public void ManuelGiris_GonderilenlereTasir_ManuelCikis_ListedenKaldirir()
    {
        using var o = new Ortam(baglan: false);
        var a = o.Misafir("101", "Ali", "Veli", GecerliTc);
        o.Baglan();

        o.Evet();
        Tikla(o.Form.Gonderilecekler, a, "Manuel");
        o.Bekle(() => KimRecNolar(o.Form.Konaklayanlar).Contains(a), "manuel giriş");
        Assert.Empty(KimRecNolar(o.Form.Gonderilecekler));
        Assert.Equal(1, Convert.ToInt32(o.Deger("SELECT EgmBilSw FROM kimlik WHERE KimRecNo = ?", a)));

        o.Evet();
        Tikla(o.Form.Konaklayanlar, a, "Manuel");
        o.Bekle(() => KimRecNolar(o.Form.Konaklayanlar).Count == 0, "manuel çıkış");
        Assert.Equal(1, Convert.ToInt32(o.Deger("SELECT EgmCikisSw FROM kimlik WHERE KimRecNo = ?", a)));
        Assert.Empty(o.BeklenmeyenMesajlar);
    }

    [Fact]
    public void Duzenle_Kaydeder_VeListeyiYeniler()
    {
        using var o = new Ortam(baglan: false);
        var a = o.Misafir("101", "Ali", "Veli", "12345678901");
        o.Baglan();
        var g = o.Form.Gonderilecekler;
        Assert.False((bool)Satir(g, a).Cells["Sec"].Value);

        o.Yanitla<KayitDuzenleForm>(f =>
        {
            f.Controls.Find("txtSoyadi", true)[0].Text = "Yıldırım";
            f.Controls.Find("txtTc", true)[0].Text = GecerliTc;
            f.Controls.Find("txtOda", true)[0].Text = "204";
            ((Button)f.Controls.Find("btnKaydet", true)[0]).PerformClick();
        });
        Tikla(g, a, "Duzenle");
        o.Bekle(() => (string)Satir(g, a).Cells["Soyadi"].Value == "Yıldırım", "düzenleme sonrası liste");

        Assert.Equal("204", Satir(g, a).Cells["OdaNo"].Value);
        Assert.True((bool)Satir(g, a).Cells["Sec"].Value);
        Assert.Equal(GecerliTc, o.Deger("SELECT TCKimlikNo FROM kimlik WHERE KimRecNo = ?", a));
        Assert.Contains("Kayıt güncellendi", o.Form.TxtLog.Text);
    }

    [Fact]
    public void FaturaVerileri_PaneliOdaninHareketleriyleAcar_IkinciSatirYeniler()
    {
        using var o = new Ortam(baglan: false);
        var a = o.Misafir("101", "Ali", "Veli", GecerliTc, gelis: -2, ayrilis: 1, egm: 1);
        var b = o.Misafir("102", "Hans", "Berg", belge: "P1", uyruk: "DEU", egm: 1);
        void Cari(string oda, int gun, double borc, double alacak, int silindi = 0) =>
            o.Sql("INSERT INTO cari (odano, tarih, aciklama, borc, alacak, deletesw) VALUES (?, ?, 'x', ?, ?, ?)",
                oda, DateTime.Today.AddDays(gun).AddHours(10), borc, alacak, silindi);
        Cari("101", -2, 150, 0);
        Cari("101", 0, 200, 0);
        Cari("101", 0, 0, 100);
        Cari("101", 0, 999, 0, silindi: 1);
        Cari("101", -5, 777, 0);
        Cari("102", 0, 80, 0);
        o.Baglan();

        Tikla(o.Form.Konaklayanlar, a, "PaneleAl");
        var panel = Application.OpenForms.OfType<EFaturaYuzerPanel>().Single();
        Assert.True(panel.TopMost);
        Assert.Null(panel.Owner);
        var metin = Metinler(panel);
        Assert.Contains(GecerliTc, metin);
        Assert.Contains("3", metin); // gece
        Assert.Contains("350,00", metin);
        Assert.Contains("250,00", metin);
        Assert.Equal(3, panel.Controls.OfType<ListView>().Single().Items.Count);

        Tikla(o.Form.Konaklayanlar, b, "PaneleAl");
        Assert.Same(panel, Application.OpenForms.OfType<EFaturaYuzerPanel>().Single());
        Assert.Contains("80,00", Metinler(panel));
        Assert.Contains("P1", Metinler(panel));
    }

    private static List<string> Metinler(Control c) =>
        c.Controls.Cast<Control>().SelectMany(x => Metinler(x).Append(x.Text)).ToList();

    [Fact]
    public void VeritabaniYokken_Eylemler_BunuSoyler()
    {
        using var o = new Ortam(baglan: false);
        o.Form.BtnIsle.PerformClick();
        o.Form.BtnYenile.PerformClick();
        Pompala(100);
        Assert.Null(o.Form.Repo);
        Assert.Equal(2, o.Say("Veritabanı bağlantısı yok"));
    }

    [Theory]
    [InlineData("10000000146", true)]
    [InlineData("12345678950", true)]
    [InlineData("12345678901", false)] // sağlama haneleri tutmuyor
    [InlineData("02345678950", false)] // 0 ile başlıyor
    [InlineData("1234567895", false)]  // 10 hane
    [InlineData("1234567895a", false)]
    [InlineData(null, false)]
    public void TCKimlikNo_SaglamaHaneleri(string? tc, bool gecerli) => Assert.Equal(gecerli, KayitDuzenleForm.TCKimlikGecerliMi(tc));
}
