using System.IO;
using Microsoft.Win32;

namespace KbsOtomasyon.Core;

/// <summary>
/// Programın ayarları: A2020A.mdb yolu (Veritabanı menüsünde seçilir, çalıştırmalar arasında
/// kullanıcının uygulama verisi klasöründe saklanır); KBS adresi ve bildirim TC no Asistan2020'nin
/// kayıt defteri değerlerinden, tesis kodu ve şifre sabitler tablosundan okunur.
/// </summary>
public sealed class Ayarlar
{
    internal static string DosyaYolu = Path.Combine(
        Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "KbsOtomasyon", "ayarlar.txt");

    private const string RegAnahtar = @"HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro";

    public string VeritabaniYolu { get; }
    public string BaglantiMetni => "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + VeritabaniYolu;
    public string KbsAdresi { get; set; } = "";
    public string KullaniciTc { get; set; } = "";
    public string TesisKodu { get; set; } = "";
    public string Sifre { get; set; } = "";

    private Ayarlar(string veritabaniYolu) => VeritabaniYolu = veritabaniYolu;

    /// <summary>Son bağlanılan veritabanının yolu; hiç seçilmediyse null.</summary>
    public static string? KayitliYol()
    {
        try
        {
            var yol = File.Exists(DosyaYolu) ? File.ReadAllText(DosyaYolu).Trim() : "";
            return yol.Length > 0 ? yol : null;
        }
        catch { return null; }
    }

    /// <summary>Veritabanının yolunu saklar, ayarları kayıt defteri ve sabitler tablosundan okur.</summary>
    public static Ayarlar Yukle(string veritabaniYolu)
    {
        var ayar = new Ayarlar(veritabaniYolu)
        {
            KbsAdresi = RegOku("EGM Web Servisi Endpoint Adresi"),
            KullaniciTc = RegOku("EGM Anlik Bildirim TC Kimlik No")
        };
        using (var con = new OleDbConnection(ayar.BaglantiMetni))
        {
            con.Open();
            var rd = new OleDbCommand("SELECT TesisKodu, EgmAnBilSif FROM sabitler", con).ExecuteReader();
            if (rd.Read())
            {
                ayar.TesisKodu = Convert.ToString(rd["TesisKodu"]).Trim();
                ayar.Sifre = Convert.ToString(rd["EgmAnBilSif"]).Trim();
            }
            rd.Close();
        }
        Directory.CreateDirectory(Path.GetDirectoryName(DosyaYolu)!);
        File.WriteAllText(DosyaYolu, veritabaniYolu);
        return ayar;
    }

    private static string RegOku(string ad)
    {
        try { return Registry.GetValue(RegAnahtar, ad, null)?.ToString()?.Trim() ?? ""; }
        catch { return ""; }
    }
}
