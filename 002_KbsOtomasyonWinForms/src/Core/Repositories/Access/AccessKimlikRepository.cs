/*
 * Reads and updates guest stays in the Access kimlik table through OleDb, opening a fresh
 * connection for each call. Reads go through one method that maps every column and recomputes the
 * incomplete flag, and writes go through one helper with positional parameters. The EgmBilSw and
 * EgmCikisSw flags decide which list a record appears in, and the update methods move records
 * between lists by changing them.
 */
using System.Diagnostics;
using KbsOtomasyon.Core.Models;

namespace KbsOtomasyon.Core.Repositories.Access;

/// <summary>A2020A.mdb kimlik tablosu. EgmBilSw: 0 gönderilmedi, 1 KBS'ye giriş bildirildi,
/// 2 bildirildi ama odası KBS'dekinden farklı (yeniden gönderilecek);
/// EgmCikisSw: 0 KBS çıkışı yapılmadı, 1 yapıldı, 2 denendi ve başarısız (listede kalır).
/// Rezervasyonlar (Rezervasyon &lt;&gt; 0) hiçbir listeye girmez.</summary>
public class AccessKimlikRepository : IKimlikRepository
{
    private const double BilinmeyenTarih = 401769; // 3000-01-01: doğum tarihi bilinmiyor
    private readonly Ayarlar _ayar;

    public AccessKimlikRepository(Ayarlar ayar) => _ayar = ayar;

    /// <summary>
    /// Records the count, elapsed time and condition of the latest read.
    /// </summary>
    public string SonOkumaLog { get; private set; } = "";

    /// <summary>
    /// Entries are records not checked out and not yet reported, so both unsent (0) and
    /// room-changed (2) records qualify. Exits are records that are checked out, entry-reported,
    /// and not yet exited, which keeps failed exits (2) in the list.
    /// </summary>
    public List<Kimlik> BekleyenleriGetir(IslemTuru tur) => tur == IslemTuru.Giris
        ? Oku("Rezervasyon = 0 AND CheckOutSw = 0 AND EgmBilSw <> 1")
        : Oku("Rezervasyon = 0 AND CheckOutSw = 1 AND EgmBilSw <> 0 AND EgmCikisSw <> 1");

    /// <summary>
    /// Includes any record whose entry was reported and whose exit is not done, whether or not it
    /// is checked out.
    /// </summary>
    public List<Kimlik> AktifKonaklayanlariGetir() => Oku("Rezervasyon = 0 AND EgmBilSw <> 0 AND EgmCikisSw <> 1");

    public int EgmBilSwGuncelle(int kimRecNo, int deger) => Calistir("UPDATE kimlik SET EgmBilSw = ? WHERE KimRecNo = ?", deger, kimRecNo);

    public int GirisManuelIsaretle(int kimRecNo) => EgmBilSwGuncelle(kimRecNo, 1);

    public int CikisManuelIsaretle(int kimRecNo) => CikisIslemiTamamla(kimRecNo, true);

    /// <summary>
    /// Success sets 1, which removes the record from the exit list. Failure sets 2, which keeps it
    /// there for another try.
    /// </summary>
    public int CikisIslemiTamamla(int kimRecNo, bool basarili) =>
        Calistir("UPDATE kimlik SET EgmCikisSw = ? WHERE KimRecNo = ?", basarili ? 1 : 2, kimRecNo);

    /// <summary>MERNIS bilgilerinden yalnızca boş olan sütunları doldurur; doldurulan sütun sayısını döner.</summary>
    public int MernisBilgileriniGuncelle(int kimRecNo, string? babaAdi, string? anaAdi, string? cinsiyet, DateTime? dogum, string? dogumYeri)
    {
        // Re-reads the current row so that only empty columns are filled. An unknown record
        // changes nothing and returns 0.
        var mevcut = Oku("KimRecNo = " + kimRecNo).FirstOrDefault();
        if (mevcut == null) return 0;
        var setler = new List<string>();
        var degerler = new List<object>();
        void Ekle(string sutun, string eski, string? yeni)
        {
            // Existing values win: an empty BabaAdi with incoming "Ali" is set, while a filled
            // AnaAdi is kept even if MERNIS differs. Whitespace-only input is ignored.
            if (eski.Length == 0 && !string.IsNullOrWhiteSpace(yeni)) { setler.Add(sutun + " = ?"); degerler.Add(yeni!.Trim()); }
        }
        Ekle("BabaAdi", mevcut.BabaAdi, babaAdi);
        Ekle("AnaAdi", mevcut.AnaAdi, anaAdi);
        Ekle("Cinsiyet", mevcut.Cinsiyet, cinsiyet);
        Ekle("DogumYeri", mevcut.DogumYeri, dogumYeri);
        if (mevcut.DogumTarihi == null && dogum.HasValue) { setler.Add("DogumTarihi = ?"); degerler.Add(dogum.Value.Date); }
        if (setler.Count == 0) return 0;
        // The key goes last because OleDb binds ? markers by position, so the values follow the
        // SET order and then the WHERE.
        degerler.Add(kimRecNo);
        Calistir("UPDATE kimlik SET " + string.Join(", ", setler) + " WHERE KimRecNo = ?", degerler.ToArray());
        return setler.Count;
    }

    /// <summary>Düzenleme formunun kaydı: adlar, belge numaraları, uyruk, oda ve tarihler.</summary>
    public int KimlikKaydet(Kimlik k) => Calistir(
        "UPDATE kimlik SET MusAdi = ?, Soyadi = ?, TCKimlikNo = ?, KimlikSeriNo = ?, Uyrugu = ?, OdaNo = ?, " +
        "GelisTarihi = ?, AyrilisTarihi = ?, EksikBilgi = ? WHERE KimRecNo = ?",
        k.MusAdi.Trim(), k.Soyadi.Trim(), k.TCKimlikNo.Trim(), k.KimlikSeriNo.Trim(), k.Uyrugu.Trim(), k.OdaNo.Trim(),
        (object?)k.GelisTarihi ?? 0.0, (object?)k.AyrilisTarihi ?? 0.0, Eksik(k) ? 1 : 0, k.KimRecNo);

    // Ad, soyad, oda, giriş tarihi ve bir belge numarası (TC ya da kimlik seri no) zorunlu.
    private static bool Eksik(Kimlik k) =>
        k.MusAdi.Trim().Length == 0 || k.Soyadi.Trim().Length == 0 || k.OdaNo.Trim().Length == 0 ||
        k.GelisTarihi == null || (k.TCKimlikNo.Trim().Length == 0 && k.KimlikSeriNo.Trim().Length == 0);

    /// <summary>milliyet tablosu: uyruk kısa kodu ve KBS ülke kodu.</summary>
    public List<Ulke> UlkeleriGetir()
    {
        var liste = new List<Ulke>();
        using var con = new OleDbConnection(_ayar.BaglantiMetni);
        con.Open();
        var rd = new OleDbCommand("SELECT KisaKod, UlkeAdi, UlkeKodu FROM milliyet ORDER BY UlkeAdi", con).ExecuteReader();
        while (rd.Read())
            liste.Add(new Ulke { KisaKod = Metin(rd["KisaKod"]), UlkeAdi = Metin(rd["UlkeAdi"]), UlkeKodu = Convert.ToInt32(rd["UlkeKodu"]) });
        rd.Close();
        return liste;
    }

    /// <summary>
    /// Runs SELECT * with the given condition and maps each row. Text is trimmed and dates pass
    /// through Tarih.
    /// </summary>
    private List<Kimlik> Oku(string kosul)
    {
        var sw = Stopwatch.StartNew();
        var liste = new List<Kimlik>();
        using (var con = new OleDbConnection(_ayar.BaglantiMetni))
        {
            con.Open();
            var rd = new OleDbCommand("SELECT * FROM kimlik WHERE " + kosul, con).ExecuteReader();
            while (rd.Read())
            {
                var k = new Kimlik
                {
                    KimRecNo = Convert.ToInt32(rd["KimRecNo"]),
                    OdaNo = Metin(rd["OdaNo"]),
                    MusAdi = Metin(rd["MusAdi"]),
                    Soyadi = Metin(rd["Soyadi"]),
                    TCKimlikNo = Metin(rd["TCKimlikNo"]),
                    KimlikSeriNo = Metin(rd["KimlikSeriNo"]),
                    Uyrugu = Metin(rd["Uyrugu"]),
                    GelisTarihi = Tarih(rd["GelisTarihi"]),
                    AyrilisTarihi = Tarih(rd["AyrilisTarihi"]),
                    BabaAdi = Metin(rd["BabaAdi"]),
                    AnaAdi = Metin(rd["AnaAdi"]),
                    Cinsiyet = Metin(rd["Cinsiyet"]),
                    DogumTarihi = Tarih(rd["DogumTarihi"]),
                    DogumYeri = Metin(rd["DogumYeri"]),
                    KimlikBelgesiTuru = Metin(rd["KimlikBelgesiTuru"]),
                    MedeniHali = Metin(rd["MedeniHali"])
                };
                // A stored 1, or a record missing required fields, gives 1. A null stored value
                // counts as 0, so the flag reflects the current data even when the column was
                // never set.
                k.EksikBilgi = Convert.ToInt32(rd["EksikBilgi"] is DBNull ? 0 : rd["EksikBilgi"]) == 1 || Eksik(k) ? 1 : 0;
                liste.Add(k);
            }
            rd.Close();
        }
        SonOkumaLog = $"kimlik: {liste.Count} kayıt okundu ({sw.ElapsedMilliseconds} ms) — {kosul}";
        return liste;
    }

    /// <summary>
    /// Binds the values in order to the ? markers and returns the number of affected rows. The
    /// result is 0 when KimRecNo matches nothing.
    /// </summary>
    private int Calistir(string sql, params object[] degerler)
    {
        using var con = new OleDbConnection(_ayar.BaglantiMetni);
        con.Open();
        var cmd = new OleDbCommand(sql, con);
        foreach (var d in degerler) cmd.Parameters.AddWithValue("?", d);
        return cmd.ExecuteNonQuery();
    }

    /// <summary>
    /// Null and DBNull become an empty string. Anything else is converted to text and trimmed.
    /// </summary>
    internal static string Metin(object v) => v is null or DBNull ? "" : v.ToString()!.Trim();

    /// <summary>Tarih sütunları OLE tarih sayısıdır; 0 ve 3000-01-01 "yok" sayılır.</summary>
    internal static DateTime? Tarih(object v)
    {
        double d;
        // Accepts a DateTime or a numeric serial, while strings and nulls give null. A 0, as saved
        // for a cleared date, reads back as null, as does any serial at or past the unknown-date
        // marker.
        if (v is DateTime t) d = t.ToOADate();
        else if (v is null or DBNull or string) return null;
        else d = Convert.ToDouble(v);
        return d == 0 || d >= BilinmeyenTarih ? null : DateTime.FromOADate(d);
    }
}
