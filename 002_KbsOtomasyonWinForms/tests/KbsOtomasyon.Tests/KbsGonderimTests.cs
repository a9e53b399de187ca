using static KbsOtomasyon.Tests.Ortam;

namespace KbsOtomasyon.Tests;

/// <summary>KBS'ye gönderim (stand-in sunucuya), oda mutabakatı, oturum ve lisans engeli, duyuru.</summary>
public class KbsGonderimTests
{
    private const string MernisTc = "10000000146"; // stand-in'in kişiler dosyasında
    private static int Tc(Ortam o) => o.Misafir("101", "Ali", "Veli", MernisTc);
    private static int Yabanci(Ortam o) => o.Misafir("102", "Hans", "Berg", belge: "P123", uyruk: "DEU");

    private static int Egm(Ortam o, int id, string sutun = "EgmBilSw") => Convert.ToInt32(o.Deger($"SELECT {sutun} FROM kimlik WHERE KimRecNo = ?", id));

    [Fact]
    public void IkiGiris_Gonderilir_MernisYalnizBoslariDoldurur_GecersizBekler()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        o.Sql("UPDATE kimlik SET BabaAdi = 'Mustafa' WHERE KimRecNo = ?", t);
        var y = Yabanci(o);
        var x = o.Misafir("103", "Can", "Kaya", "12345678901");
        o.Baglan();
        o.SunucuBaslat();
        Isaretle(o.Form.Gonderilecekler, x, true);

        o.Isle();

        Assert.Equal(1, Egm(o, t));
        Assert.Equal(1, Egm(o, y));
        Assert.Equal(0, Egm(o, x));
        Assert.Equal(new[] { x }, KimRecNolar(o.Form.Gonderilecekler));
        Assert.Contains("giriş başarısız: T.C. kimlik no geçersiz. [TC_GECERSIZ]", o.Form.TxtLog.Text);
        Assert.Contains("Tamamlandı: 2 başarılı, 1 başarısız.", o.Form.TxtLog.Text);
        Assert.Equal("Mustafa", o.Deger("SELECT BabaAdi FROM kimlik WHERE KimRecNo = ?", t));
        Assert.Equal("Ayşe", o.Deger("SELECT AnaAdi FROM kimlik WHERE KimRecNo = ?", t));
        Assert.Equal("Ankara", o.Deger("SELECT DogumYeri FROM kimlik WHERE KimRecNo = ?", t));
        Assert.Equal(new DateTime(1980, 5, 17), o.Deger("SELECT DogumTarihi FROM kimlik WHERE KimRecNo = ?", t));
        Assert.Equal("", o.Deger("SELECT AnaAdi FROM kimlik WHERE KimRecNo = ?", y));
    }

    [Fact]
    public void TekrarGonderilenGiris_ZatenKayitli_BasariSayilir()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        o.Baglan();
        o.SunucuBaslat();
        o.Isle();
        o.Sql("UPDATE kimlik SET EgmBilSw = 0");
        o.Yenile();

        o.Isle();

        Assert.Contains("giriş bildirildi (zaten kayıtlıydı)", o.Form.TxtLog.Text);
        Assert.Equal(1, Egm(o, t));
    }

    [Fact]
    public void TopluCikis_IkisiniTamamlar_TekrariZatenCikmisti_KbsdeOlmayanListedeKalir()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        var y = Yabanci(o);
        var z = o.Misafir("104", "Efe", "Er", "34567891238", egm: 1, checkOut: 1); // elle işaretlenmiş, KBS'de yok
        o.Baglan();
        o.SunucuBaslat();
        o.Isle();
        o.Sql("UPDATE kimlik SET CheckOutSw = 1");
        o.Yenile();

        o.Isle();

        Assert.Equal(1, Egm(o, t, "EgmCikisSw"));
        Assert.Equal(1, Egm(o, y, "EgmCikisSw"));
        Assert.Equal(2, o.Say("— çıkış bildirildi"));
        Assert.Contains("çıkış başarısız: Kişi konaklayanlarda yok. [KAYIT_YOK]", o.Form.TxtLog.Text);
        Assert.Equal(new[] { z }, KimRecNolar(o.Form.Gonderilecekler));

        o.Sql("UPDATE kimlik SET EgmCikisSw = 0 WHERE KimRecNo = ?", t);
        o.Yenile();
        Isaretle(o.Form.Gonderilecekler, z, false);
        o.Isle();
        Assert.Contains("çıkış bildirildi (zaten çıkmıştı)", o.Form.TxtLog.Text);
        Assert.Equal(1, Egm(o, t, "EgmCikisSw"));
    }

    [Fact]
    public void OdasiDegisenMisafir_MutabakattanSonra_EtiketlenirVeYenidenGonderilir()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        o.Baglan();
        o.SunucuBaslat();
        o.Isle();
        o.Sql("UPDATE kimlik SET OdaNo = '105' WHERE KimRecNo = ?", t); // Asistan2020'de oda değişti
        o.Misafir("106", "Ada", "Su", "12345678950");
        o.Yenile();

        o.Isle();

        Assert.Equal("101", o.Form.OdaDegisenler[t]);
        Assert.Equal("⚠ Oda değişimi — gönderin (KBS: 101 → 105)", Satir(o.Form.Gonderilecekler, t).Cells["Durum"].Value);

        o.Isle();
        Assert.Empty(o.Form.OdaDegisenler);
        Assert.Empty(KimRecNolar(o.Form.Gonderilecekler));
        Assert.Equal(1, Egm(o, t));
    }

    [Fact]
    public void YanlisSifre_OturumAcilmaz_HicbirSeyGonderilmez_DogruSifreUyariyiKaldirir()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        o.Sql("UPDATE sabitler SET EgmAnBilSif = 'yanlis'");
        o.Baglan();
        o.SunucuBaslat();

        o.Isle("KBS oturumu hazırlanamadı");

        Assert.Contains("Tesis kodu ya da şifre hatalı. [OTURUM_HATALI]", o.Form.TxtLog.Text);
        Assert.Equal(0, Egm(o, t));
        Assert.True(o.Form.Duyuru.Visible);
        Assert.Equal("uyari", Alan<string>(o.Form.Duyuru, "_seviye"));
        Assert.True(o.Form.BtnIsle.Enabled);

        o.Form.Ayarlar!.Sifre = "s"; // duyurusuz açılan oturum uyarıyı kaldırır
        o.Isle();
        Assert.Equal(1, Egm(o, t));
        Assert.False(o.Form.Duyuru.Visible);
    }

    [Fact]
    public void LisansProgramBasladigiGibiyken_Gonderilmez_BantNedeniniSoyler()
    {
        using var o = new Ortam(baglan: false);
        var t = Tc(o);
        o.Baglan();

        o.Isle("⛔");

        Assert.Equal(0, Egm(o, t));
        Assert.DoesNotContain("KBS oturumu", o.Form.TxtLog.Text);
        Assert.True(o.Form.Duyuru.Visible);
        Assert.Equal("kritik", Alan<string>(o.Form.Duyuru, "_seviye"));
        Assert.Contains("Lisans", Alan<string>(o.Form.Duyuru, "_tamMetin"));
    }

    [Fact]
    public void SunucununDuyurusu_BantlaVeBagantisiylaGosterilir()
    {
        using var o = new Ortam(baglan: false);
        Tc(o);
        o.Baglan();
        o.SunucuBaslat(new[] { "bilgi", "Bakım", "Bu gece 02:00'de bakım var", "https://kbs.example/duyuru" });

        o.Isle();

        Assert.True(o.Form.Duyuru.Visible);
        Assert.Equal("Bakım  —  Bu gece 02:00'de bakım var", Alan<string>(o.Form.Duyuru, "_tamMetin"));
        Assert.Equal("https://kbs.example/duyuru", Alan<string>(o.Form.Duyuru, "_linkUrl"));

        // "Detaylar →": bağlantı masaüstünün açıcısına (PATH'teki xdg-open, yanındaki kaydedici) gider.
        var dizin = AppDomain.CurrentDomain.BaseDirectory;
        var kayit = Path.Combine(dizin, "xdg-open.exe.log");
        var yol = Environment.GetEnvironmentVariable("PATH");
        File.Delete(kayit);
        Environment.SetEnvironmentVariable("PATH", dizin + ":" + yol);
        try { Tikla(o.Form.Duyuru, Alan<System.Drawing.Rectangle>(o.Form.Duyuru, "_linkRect")); }
        finally { Environment.SetEnvironmentVariable("PATH", yol); }
        o.Bekle(() => File.Exists(kayit) && File.ReadAllText(kayit).EndsWith("\n"), "xdg-open");
        Assert.Equal("\"https://kbs.example/duyuru\"\n", File.ReadAllText(kayit));
    }
}
