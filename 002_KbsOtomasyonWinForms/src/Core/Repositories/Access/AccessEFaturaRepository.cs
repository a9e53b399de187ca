/*
 * Builds an invoice summary for one guest. Identity fields come from the record, then the room's
 * ledger lines dated within the stay are read from the cari table.
 */
using KbsOtomasyon.Core.Models;

namespace KbsOtomasyon.Core.Repositories.Access;

/// <summary>E-fatura verileri: misafirin kimlik bilgileri ve konakladığı günlerde odasının cari hareketleri.</summary>
public class AccessEFaturaRepository
{
    private readonly Ayarlar _ayar;
    /// <summary>
    /// When true, rows whose deletesw is not 0 are returned as well.
    /// </summary>
    private readonly bool _silinenlerDahil;

    public AccessEFaturaRepository(Ayarlar ayar, bool silinenlerDahil)
    {
        _ayar = ayar;
        _silinenlerDahil = silinenlerDahil;
    }

    public EFaturaSatiri SatirOlustur(Kimlik k)
    {
        // A missing arrival or departure counts as today. The TC number is preferred for BelgeNo,
        // with the serial used only when TC is blank. Nights are at least 1, so a same-day stay of
        // 0 days becomes 1.
        var giris = (k.GelisTarihi ?? DateTime.Today).Date;
        var cikis = (k.AyrilisTarihi ?? DateTime.Today).Date;
        var satir = new EFaturaSatiri
        {
            AdSoyad = k.TamAd,
            BelgeNo = string.IsNullOrWhiteSpace(k.TCKimlikNo) ? k.KimlikSeriNo.Trim() : k.TCKimlikNo.Trim(),
            OdaNo = k.OdaNo.Trim(),
            Giris = k.GelisTarihi,
            Cikis = k.AyrilisTarihi,
            Gece = Math.Max(1, (cikis - giris).Days)
        };
        using var con = new OleDbConnection(_ayar.BaglantiMetni);
        con.Open();
        var cmd = new OleDbCommand("SELECT tarih, aciklama, borc, alacak FROM cari WHERE odano = ? AND tarih >= ? AND tarih < ?" +
            (_silinenlerDahil ? "" : " AND deletesw = 0") + " ORDER BY tarih", con);
        cmd.Parameters.AddWithValue("?", satir.OdaNo);
        cmd.Parameters.AddWithValue("?", giris);
        // The upper bound is the day after departure, so the departure day itself is included. A
        // stay from the 10th to the 12th reads tarih from the 10th up to, but not including, the
        // 13th.
        cmd.Parameters.AddWithValue("?", cikis.AddDays(1));
        var rd = cmd.ExecuteReader();
        while (rd.Read())
            satir.Kalemler.Add(new FolyoKalemi(AccessKimlikRepository.Tarih(rd["tarih"]) ?? giris,
                AccessKimlikRepository.Metin(rd["aciklama"]), Convert.ToDecimal(rd["borc"]), Convert.ToDecimal(rd["alacak"])));
        rd.Close();
        return satir;
    }
}
