/*
 * Talks to the KBS web service by posting one XML request per operation and reading a reply whose
 * Basarili, HataKodu and Mesaj attributes decide success. A session is opened first, and its token
 * is stamped on every later request together with guest elements built from the Access records.
 * Entry, batch exit and room reconciliation replies are turned into result records. Events carry
 * announcements, the session warning and changed rooms to the window.
 */
using System.Globalization;
using System.Net;
using System.Text;
using System.Xml.Linq;
using KbsOtomasyon.Core.Models;

namespace KbsOtomasyon.Core;

public record MernisBilgisi(string BabaAdi, string AnaAdi, string Cinsiyet, DateTime? Dogum, string DogumYeri)
{
    public bool DoluMu() => BabaAdi.Length > 0 || AnaAdi.Length > 0 || Cinsiyet.Length > 0 || Dogum.HasValue || DogumYeri.Length > 0;
}

public record KbsGonderimSonucu(bool Basarili, string HataKodu, string Mesaj, MernisBilgisi? Mernis);
public record KbsCikisSonucu(int KimRecNo, bool Basarili, string HataKodu, string Mesaj);
public record KbsTopluCikisSonucu(List<KbsCikisSonucu> Sonuclar);
public record OdaMutabakatSonucu(int Degisen, string Mesaj, List<string> Detaylar);
public record KbsDuyuru(string Seviye, string Baslik, string Mesaj, string Link, string LinkMetni);

/// <summary>
/// KBS web servisi istemcisi: Ayarlar'daki KBS adresine HTTP POST ile düz XML gönderir
/// (&lt;KbsIstek Islem="..."&gt; → &lt;KbsCevap Basarili HataKodu Mesaj&gt;). Oturum tesis kodu,
/// bildirimi yapan kullanıcının TC kimlik no'su ve şifre ile açılır.
/// </summary>
public class KbsIstemci
{
    private readonly Func<Ayarlar?> _ayar;
    /// <summary>
    /// Holds the token from the last successful Oturum reply. It is empty before that and after a
    /// failed attempt, and is sent as-is either way.
    /// </summary>
    private string _oturum = "";
    /// <summary>
    /// Maps an uyruk short code to a KBS country code, ignoring case. Codes missing here are sent
    /// as 0.
    /// </summary>
    private Dictionary<string, int> _uyrukKodlari = new(StringComparer.OrdinalIgnoreCase);
    private bool _oturumUyarisi; // açılamayan oturumun uyarısı bantta

    public KbsIstemci(Func<Ayarlar?> ayar) => _ayar = ayar;

    /// <summary>Oturum cevabındaki duyuru ya da açılamayan oturumun uyarısı.</summary>
    public event Action<KbsDuyuru>? DuyuruGeldi;
    /// <summary>Açılamayan oturumun uyarısından sonra oturum duyurusuz açıldı: uyarı kalkar.</summary>
    public event Action? OturumUyarisiKalkti;
    /// <summary>Son mutabakattan sonra: odası KBS'dekinden farklı misafirler.</summary>
    public event Action<IReadOnlyDictionary<int, string>>? OdaDegisenlerGuncellendi;

    /// <summary>Son oda mutabakatı: KimRecNo → KBS'deki oda no.</summary>
    public IReadOnlyDictionary<int, string> OdaDegisenler { get; private set; } = new Dictionary<int, string>();

    public void UyrukKodMapAyarla(Dictionary<string, int> harita) =>
        _uyrukKodlari = new Dictionary<string, int>(harita, StringComparer.OrdinalIgnoreCase);

    public async Task<(bool, string)> OturumHazirlaAsync()
    {
        // Cleared first, so a failed attempt never leaves an old session in use.
        _oturum = "";
        var ayar = _ayar();
        string hata;
        if (ayar == null) hata = "Veritabanı bağlı değil.";
        else if (ayar.KbsAdresi.Length == 0) hata = "KBS adresi ayarlanmamış (EGM Web Servisi Endpoint Adresi).";
        else
        {
            try
            {
                var cevap = await GonderAsync(new XElement("KbsIstek", new XAttribute("Islem", "Oturum"),
                    new XAttribute("TesisKodu", ayar.TesisKodu), new XAttribute("KullaniciTc", ayar.KullaniciTc),
                    new XAttribute("Sifre", ayar.Sifre)));
                if (cevap.Basarili)
                {
                    _oturum = A(cevap.Xml, "Oturum");
                    // A server announcement takes priority. Without one, a warning shown after an
                    // earlier failure is withdrawn, and the flag is reset either way.
                    if (cevap.Xml.Element("Duyuru") is { } d)
                        DuyuruGeldi?.Invoke(new KbsDuyuru(A(d, "Seviye"), A(d, "Baslik"), d.Value.Trim(), A(d, "Link"), A(d, "LinkMetni")));
                    else if (_oturumUyarisi) OturumUyarisiKalkti?.Invoke();
                    _oturumUyarisi = false;
                    return (true, cevap.Mesaj);
                }
                // Appends the error code in brackets when there is one: Mesaj "X" with HataKodu
                // "E1" gives "X [E1]".
                hata = cevap.Mesaj + (cevap.HataKodu.Length > 0 ? " [" + cevap.HataKodu + "]" : "");
            }
            catch (Exception ex) { hata = "KBS'ye ulaşılamadı: " + ex.Message; }
        }
        // Every failure path ends here, including a missing database or address. The warning is
        // raised and its flag set, so the next success can remove it.
        _oturumUyarisi = true;
        DuyuruGeldi?.Invoke(new KbsDuyuru("uyari", "KBS oturumu açılamadı", hata, "", ""));
        return (false, hata);
    }

    public async Task<KbsGonderimSonucu> KimlikGonderAsync(Kimlik k)
    {
        var kisi = KisiXml(k);
        kisi.Add(new XAttribute("Ad", k.MusAdi), new XAttribute("Soyad", k.Soyadi),
            new XAttribute("BabaAdi", k.BabaAdi), new XAttribute("AnaAdi", k.AnaAdi), new XAttribute("Cinsiyet", k.Cinsiyet),
            new XAttribute("DogumTarihi", Tarih(k.DogumTarihi)), new XAttribute("DogumYeri", k.DogumYeri),
            new XAttribute("BelgeTuru", k.KimlikBelgesiTuru), new XAttribute("MedeniHali", k.MedeniHali),
            new XAttribute("OdaNo", k.OdaNo), new XAttribute("GirisTarihi", Tarih(k.GelisTarihi)));
        var cevap = await GonderAsync(Istek("Giris", kisi));
        MernisBilgisi? mernis = null;
        if (cevap.Xml.Element("Mernis") is { } m)
        {
            // A missing or malformed date leaves the default value, which becomes null rather than
            // year 1.
            DateTime.TryParseExact(A(m, "DogumTarihi"), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out var dogum);
            mernis = new MernisBilgisi(A(m, "BabaAdi"), A(m, "AnaAdi"), A(m, "Cinsiyet"), dogum == default ? null : dogum, A(m, "DogumYeri"));
        }
        // A guest that KBS reports as already registered (ZATEN_KAYITLI) counts as success, the
        // same as a fresh entry.
        return new KbsGonderimSonucu(cevap.Basarili || cevap.HataKodu == "ZATEN_KAYITLI", cevap.HataKodu, cevap.Mesaj, mernis);
    }

    public async Task<KbsTopluCikisSonucu> TopluCikisYapAsync(List<Kimlik> liste)
    {
        // All guests go in one Cikis request. A guest without a departure date is checked out with
        // today's date.
        var istek = Istek("Cikis", liste.Select(k =>
        {
            var x = KisiXml(k);
            x.Add(new XAttribute("CikisTarihi", Tarih(k.AyrilisTarihi ?? DateTime.Today)));
            return x;
        }).ToArray());
        var cevap = await GonderAsync(istek);
        // An overall failure throws with the service message. Otherwise each Sonuc element yields
        // one per-guest result, where ZATEN_CIKIS also counts as success. A Sonuc without KimRecNo
        // makes the int cast throw.
        if (!cevap.Basarili) throw new InvalidOperationException(cevap.Mesaj);
        return new KbsTopluCikisSonucu(cevap.Xml.Elements("Sonuc").Select(s =>
        {
            var kod = A(s, "HataKodu");
            return new KbsCikisSonucu((int)s.Attribute("KimRecNo"), A(s, "Basarili") == "1" || kod == "ZATEN_CIKIS", kod, A(s, "Mesaj"));
        }).ToList());
    }

    /// <summary>KBS'deki konaklayanların odaları Access'tekilerle karşılaştırılır.</summary>
    public async Task<OdaMutabakatSonucu> OdaMutabakatiYapAsync(List<Kimlik> aktifler)
    {
        var cevap = await GonderAsync(Istek("Konaklayanlar"));
        if (!cevap.Basarili) throw new InvalidOperationException(cevap.Mesaj);
        var kbs = cevap.Xml.Elements("Kisi").ToList();
        var degisen = new Dictionary<int, string>();
        var detay = new List<string>();
        // Citizens are matched by TC number, others by document serial among non-citizen KBS
        // entries. Guests absent from KBS are skipped, and a room that differs (ignoring case) is
        // recorded: local room 101 against KBS room 102 stores KimRecNo → "102".
        foreach (var k in aktifler)
        {
            var x = kbs.FirstOrDefault(e => Turk(k) ? A(e, "TCKimlikNo") == k.TCKimlikNo.Trim()
                                                    : A(e, "KimlikSeriNo") == k.KimlikSeriNo.Trim() && A(e, "Turk") != "1");
            if (x == null) continue;
            var kbsOda = A(x, "OdaNo");
            if (string.Equals(kbsOda, k.OdaNo.Trim(), StringComparison.OrdinalIgnoreCase)) continue;
            degisen[k.KimRecNo] = kbsOda;
            detay.Add($"{k.TamAd}: KBS'de oda {kbsOda}, Asistan'da oda {k.OdaNo.Trim()}");
        }
        // The new map replaces the old one entirely, so a guest whose room now matches drops out
        // before the event is raised.
        OdaDegisenler = degisen;
        OdaDegisenlerGuncellendi?.Invoke(degisen);
        return new OdaMutabakatSonucu(degisen.Count, $"{degisen.Count} misafirin odası KBS'dekinden farklı.", detay);
    }

    // Uyruğu boş ya da "TC" olan misafir T.C. vatandaşı sayılır.
    private static bool Turk(Kimlik k) => k.Uyrugu.Trim().Length == 0 || k.Uyrugu.Trim().Equals("TC", StringComparison.OrdinalIgnoreCase);

    /// <summary>
    /// Citizens are looked up under the TC key whatever their Uyrugu text is, so an empty Uyrugu
    /// still gets the TC country code.
    /// </summary>
    private XElement KisiXml(Kimlik k) => new("Kisi", new XAttribute("KimRecNo", k.KimRecNo),
        new XAttribute("Turk", Turk(k) ? "1" : "0"), new XAttribute("TCKimlikNo", k.TCKimlikNo.Trim()),
        new XAttribute("KimlikSeriNo", k.KimlikSeriNo.Trim()),
        new XAttribute("Uyruk", _uyrukKodlari.TryGetValue(Turk(k) ? "TC" : k.Uyrugu.Trim(), out var kod) ? kod : 0));

    /// <summary>
    /// Every operation carries the current session token, or an empty one when no session is open.
    /// </summary>
    private XElement Istek(string islem, params object[] icerik) =>
        new("KbsIstek", new XAttribute("Islem", islem), new XAttribute("Oturum", _oturum), icerik);

    private static string Tarih(DateTime? t) => t?.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) ?? "";

    private static string A(XElement e, string ad) => ((string?)e.Attribute(ad) ?? "").Trim();

    private sealed record Cevap(XElement Xml, bool Basarili, string HataKodu, string Mesaj);

    /// <summary>
    /// Posts the compact XML as UTF-8 text/xml to the configured address and parses the whole reply
    /// as one element. Success means Basarili is exactly "1". Without settings it throws before any
    /// network call.
    /// </summary>
    private async Task<Cevap> GonderAsync(XElement istek)
    {
        var ayar = _ayar() ?? throw new InvalidOperationException("Veritabanı bağlı değil.");
        using var wc = new WebClient { Encoding = Encoding.UTF8 };
        wc.Headers[HttpRequestHeader.ContentType] = "text/xml; charset=utf-8";
        var metin = await wc.UploadStringTaskAsync(ayar.KbsAdresi, "POST", istek.ToString(SaveOptions.DisableFormatting));
        var x = XElement.Parse(metin);
        return new Cevap(x, A(x, "Basarili") == "1", A(x, "HataKodu"), A(x, "Mesaj"));
    }
}
