/*
 * Contract the window uses for guest records: listing pending and active stays, changing the KBS
 * flags, filling MERNIS data and saving edits.
 */
using KbsOtomasyon.Core.Models;

namespace KbsOtomasyon.Core.Repositories;

public interface IKimlikRepository
{
    /// <summary>Son okumanın ne yaptığı (debug log için).</summary>
    string SonOkumaLog { get; }
    List<Kimlik> BekleyenleriGetir(IslemTuru tur);
    List<Kimlik> AktifKonaklayanlariGetir();
    int EgmBilSwGuncelle(int kimRecNo, int deger);
    int GirisManuelIsaretle(int kimRecNo);
    int CikisManuelIsaretle(int kimRecNo);
    int CikisIslemiTamamla(int kimRecNo, bool basarili);
    int MernisBilgileriniGuncelle(int kimRecNo, string? babaAdi, string? anaAdi, string? cinsiyet, DateTime? dogum, string? dogumYeri);
    int KimlikKaydet(Kimlik k);
}
