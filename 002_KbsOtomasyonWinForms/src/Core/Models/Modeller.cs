/*
 * Plain data carriers for the rest of the program: a guest stay read from the kimlik table, a
 * country row, and an invoice summary. The summary's totals are recomputed from its ledger lines
 * on each read.
 */
namespace KbsOtomasyon.Core.Models;

public enum IslemTuru { Giris, Cikis }

/// <summary>kimlik tablosundan bir konaklama kaydı.</summary>
public class Kimlik
{
    public int KimRecNo { get; set; }
    public string OdaNo { get; set; } = "";
    public string MusAdi { get; set; } = "";
    public string Soyadi { get; set; } = "";
    public string TCKimlikNo { get; set; } = "";
    public string KimlikSeriNo { get; set; } = "";
    public string Uyrugu { get; set; } = "";
    public DateTime? GelisTarihi { get; set; }
    public DateTime? AyrilisTarihi { get; set; }
    /// <summary>
    /// Set to 1 when the record is flagged as incomplete, either because it was stored that way or
    /// because required fields were found missing on read.
    /// </summary>
    public int EksikBilgi { get; set; }
    public string BabaAdi { get; set; } = "";
    public string AnaAdi { get; set; } = "";
    public string Cinsiyet { get; set; } = "";
    public DateTime? DogumTarihi { get; set; }
    public string DogumYeri { get; set; } = "";
    public string KimlikBelgesiTuru { get; set; } = "";
    public string MedeniHali { get; set; } = "";

    /// <summary>
    /// Each part is trimmed, and the outer Trim drops the space when one part is empty: " Ali " and
    /// "" give "Ali".
    /// </summary>
    public string TamAd => (MusAdi.Trim() + " " + Soyadi.Trim()).Trim();
}

public class Ulke
{
    public string KisaKod { get; set; } = "";
    public string UlkeAdi { get; set; } = "";
    public int UlkeKodu { get; set; }
}

public record FolyoKalemi(DateTime Tarih, string Aciklama, decimal Borc, decimal Alacak);

/// <summary>Bir misafirin e-fatura için gereken verileri.</summary>
public class EFaturaSatiri
{
    public string AdSoyad { get; set; } = "";
    public string BelgeNo { get; set; } = "";
    public string OdaNo { get; set; } = "";
    public DateTime? Giris { get; set; }
    public DateTime? Cikis { get; set; }
    public int Gece { get; set; }
    public List<FolyoKalemi> Kalemler { get; } = new();
    public decimal ToplamBorc => Kalemler.Sum(x => x.Borc);
    public decimal ToplamAlacak => Kalemler.Sum(x => x.Alacak);
    /// <summary>
    /// Debit minus credit over all lines: 1500 debit and 1000 credit give 500. An empty list gives
    /// 0.
    /// </summary>
    public decimal Bakiye => ToplamBorc - ToplamAlacak;
}
