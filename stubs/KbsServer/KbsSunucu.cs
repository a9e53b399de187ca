// Stands in for the KBS web service (the guest reporting service the C# program reports to): a plain HTTP
// server on 127.0.0.1 that takes the client's XML (<KbsIstek Islem="..."> → <KbsCevap Basarili HataKodu Mesaj>)
// and keeps its registrations in memory. MERNIS data comes from a small persons file (kisiler.txt).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace KbsServer;

public sealed class KbsSunucu : IDisposable
{
    private sealed class Konaklayan { public string Tc = "", Belge = "", Uyruk = "", Ad = "", Soyad = "", Oda = ""; public bool Turk; }

    private readonly string _tesisKodu, _sifre;
    private readonly string[]? _duyuru; // seviye, başlık, mesaj, link
    private readonly Dictionary<string, string[]> _kisiler = new();
    private readonly Dictionary<string, Konaklayan> _iceride = new();
    private readonly HashSet<string> _cikanlar = new(), _oturumlar = new();
    private HttpListener? _dinleyici;

    public KbsSunucu(string tesisKodu, string sifre, string kisilerDosyasi, string[]? duyuru)
    {
        _tesisKodu = tesisKodu;
        _sifre = sifre;
        _duyuru = duyuru;
        if (File.Exists(kisilerDosyasi))
            foreach (var s in File.ReadAllLines(kisilerDosyasi).Where(s => s.Trim().Length > 0 && !s.StartsWith("#")))
            {
                var p = s.Split(';');
                _kisiler[p[0].Trim()] = p.Skip(1).Select(x => x.Trim()).ToArray();
            }
    }

    public void Baslat(int port)
    {
        _dinleyici = new HttpListener();
        _dinleyici.Prefixes.Add($"http://127.0.0.1:{port}/");
        _dinleyici.Start();
        new Thread(() =>
        {
            while (true)
            {
                HttpListenerContext c;
                try { c = _dinleyici.GetContext(); } catch { return; }
                string cevap;
                try
                {
                    using var r = new StreamReader(c.Request.InputStream, Encoding.UTF8);
                    cevap = Cevapla(XElement.Parse(r.ReadToEnd())).ToString(SaveOptions.DisableFormatting);
                }
                catch (Exception ex) { cevap = Cevap(false, "ISTEK_HATALI", ex.Message).ToString(); }
                var b = Encoding.UTF8.GetBytes(cevap);
                c.Response.ContentType = "text/xml; charset=utf-8";
                c.Response.ContentLength64 = b.Length;
                c.Response.OutputStream.Write(b, 0, b.Length);
                c.Response.Close();
            }
        }) { IsBackground = true }.Start();
    }

    public void Dispose() => _dinleyici?.Close();

    private static XElement Cevap(bool basarili, string hataKodu, string mesaj, params object[] icerik) =>
        new("KbsCevap", new XAttribute("Basarili", basarili ? "1" : "0"), new XAttribute("HataKodu", hataKodu), new XAttribute("Mesaj", mesaj), icerik);

    private static string A(XElement e, string ad) => ((string?)e.Attribute(ad) ?? "").Trim();

    private static string Anahtar(XElement k) => A(k, "Turk") == "1" ? "TC:" + A(k, "TCKimlikNo") : "YB:" + A(k, "Uyruk") + ":" + A(k, "KimlikSeriNo");

    public static bool TcGecerli(string tc)
    {
        if (tc.Length != 11 || tc.Any(c => c < '0' || c > '9') || tc[0] == '0') return false;
        var d = tc.Select(c => c - '0').ToArray();
        return ((d[0] + d[2] + d[4] + d[6] + d[8]) * 7 - (d[1] + d[3] + d[5] + d[7]) + 100) % 10 == d[9] && d.Take(10).Sum() % 10 == d[10];
    }

    public XElement Cevapla(XElement istek)
    {
        lock (this)
        {
            var islem = A(istek, "Islem");
            Console.WriteLine($"{DateTime.Now:HH:mm:ss} {islem} {string.Join(" ", istek.Elements("Kisi").Select(Anahtar))}");
            if (islem == "Oturum")
            {
                if (A(istek, "TesisKodu") != _tesisKodu || A(istek, "Sifre") != _sifre)
                    return Cevap(false, "OTURUM_HATALI", "Tesis kodu ya da şifre hatalı.");
                var oturum = Guid.NewGuid().ToString("N");
                _oturumlar.Add(oturum);
                return Cevap(true, "", "Oturum açıldı.", new XAttribute("Oturum", oturum), _duyuru == null ? null! :
                    new XElement("Duyuru", new XAttribute("Seviye", _duyuru[0]), new XAttribute("Baslik", _duyuru[1]),
                        new XAttribute("Link", _duyuru.ElementAtOrDefault(3) ?? ""), _duyuru[2]));
            }
            if (!_oturumlar.Contains(A(istek, "Oturum"))) return Cevap(false, "OTURUM_YOK", "Oturum açılmamış.");
            switch (islem)
            {
                case "Giris": return Giris(istek.Element("Kisi")!);
                case "Cikis":
                    return Cevap(true, "", "", istek.Elements("Kisi").Select(k =>
                    {
                        var (ok, kod, mesaj) = Cikis(k);
                        return new XElement("Sonuc", new XAttribute("KimRecNo", A(k, "KimRecNo")), new XAttribute("Basarili", ok ? "1" : "0"),
                            new XAttribute("HataKodu", kod), new XAttribute("Mesaj", mesaj));
                    }).ToArray());
                case "Konaklayanlar":
                    return Cevap(true, "", "", _iceride.Values.Select(k => new XElement("Kisi", new XAttribute("Turk", k.Turk ? "1" : "0"),
                        new XAttribute("TCKimlikNo", k.Tc), new XAttribute("KimlikSeriNo", k.Belge), new XAttribute("Uyruk", k.Uyruk),
                        new XAttribute("Ad", k.Ad), new XAttribute("Soyad", k.Soyad), new XAttribute("OdaNo", k.Oda))).ToArray());
                default: return Cevap(false, "ISLEM_YOK", "Bilinmeyen işlem: " + islem);
            }
        }
    }

    private XElement Giris(XElement k)
    {
        var turk = A(k, "Turk") == "1";
        if (A(k, "Ad").Length == 0 || A(k, "Soyad").Length == 0) return Cevap(false, "AD_SOYAD_YOK", "Ad ve soyad zorunlu.");
        if (turk && !TcGecerli(A(k, "TCKimlikNo"))) return Cevap(false, "TC_GECERSIZ", "T.C. kimlik no geçersiz.");
        if (!turk && A(k, "KimlikSeriNo").Length == 0) return Cevap(false, "BELGE_NO_YOK", "Yabancı misafirde belge no zorunlu.");
        if (!turk && (A(k, "Uyruk") is "" or "0")) return Cevap(false, "UYRUK_YOK", "Uyruk (ülke kodu) zorunlu.");
        var anahtar = Anahtar(k);
        if (_iceride.TryGetValue(anahtar, out var kayitli))
        {
            if (kayitli.Oda == A(k, "OdaNo")) return Cevap(false, "ZATEN_KAYITLI", "Kişi zaten konaklıyor.");
            kayitli.Oda = A(k, "OdaNo");
            return Cevap(true, "", "Oda değişikliği işlendi.");
        }
        _iceride[anahtar] = new Konaklayan
        {
            Turk = turk, Tc = A(k, "TCKimlikNo"), Belge = A(k, "KimlikSeriNo"), Uyruk = A(k, "Uyruk"),
            Ad = A(k, "Ad"), Soyad = A(k, "Soyad"), Oda = A(k, "OdaNo")
        };
        _cikanlar.Remove(anahtar);
        return Cevap(true, "", "Giriş bildirildi.", turk && _kisiler.TryGetValue(A(k, "TCKimlikNo"), out var m)
            ? new XElement("Mernis", new XAttribute("BabaAdi", m[0]), new XAttribute("AnaAdi", m[1]), new XAttribute("Cinsiyet", m[2]),
                new XAttribute("DogumTarihi", m[3]), new XAttribute("DogumYeri", m[4]))
            : null!);
    }

    private (bool, string, string) Cikis(XElement k)
    {
        var anahtar = Anahtar(k);
        if (_iceride.Remove(anahtar)) { _cikanlar.Add(anahtar); return (true, "", "Çıkış bildirildi."); }
        return _cikanlar.Contains(anahtar) ? (false, "ZATEN_CIKIS", "Kişi zaten çıkmış.") : (false, "KAYIT_YOK", "Kişi konaklayanlarda yok.");
    }

    /// <summary>KbsServer.exe PORT [--tesis KOD] [--sifre ŞİFRE] [--kisiler DOSYA] [--duyuru "seviye|başlık|mesaj|link"] [--adres-kaydet]</summary>
    public static int Main(string[] args)
    {
        if (args.Length == 0 || !int.TryParse(args[0], out var port))
        {
            Console.Error.WriteLine("KbsServer.exe PORT [--tesis KOD] [--sifre ŞİFRE] [--kisiler DOSYA] [--duyuru \"seviye|başlık|mesaj|link\"] [--adres-kaydet]");
            return 2;
        }
        string Arg(string ad, string varsayilan)
        {
            var i = Array.IndexOf(args, ad);
            return i > 0 && i + 1 < args.Length ? args[i + 1] : varsayilan;
        }
        var duyuru = Arg("--duyuru", "");
        var sunucu = new KbsSunucu(Arg("--tesis", ""), Arg("--sifre", ""),
            Arg("--kisiler", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "kisiler.txt")), duyuru.Length > 0 ? duyuru.Split('|') : null);
        sunucu.Baslat(port);
        var adres = $"http://127.0.0.1:{port}/";
        // Asistan2020'nin KBS adresi ayarı (KbsOtomasyon onu okur) bu sunucuya çevrilir.
        if (args.Contains("--adres-kaydet"))
            Microsoft.Win32.Registry.SetValue(@"HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "EGM Web Servisi Endpoint Adresi", adres);
        Console.WriteLine("KBS stand-in listening on " + adres);
        Thread.Sleep(Timeout.Infinite);
        return 0;
    }
}
