/*
 * Holds the shared colors and fonts as static members, and provides helper methods that apply them
 * to WinForms buttons by setting flat style, border, hover and pressed colors, base colors, font
 * and a hand cursor. Forms read the color fields and font properties directly, and the button
 * helpers read the same members, so changing a value here restyles every control that uses it. The
 * color fields are fixed once, when the class is first used.
 */
using System.Drawing;
using System.Windows.Forms;

namespace KbsOtomasyon.WinForms;

/// <summary>
/// Krem + yesil + kiremit tema.
/// Renk degistirmek burada yapilir, form kodu degismez.
/// </summary>
public static class Tema
{
    /// <summary>
    /// Background, surface and line colors for the cream base; Yuzey is also the plain button
    /// background and has the same value as GridSatir.
    /// </summary>
    public static readonly Color Arkaplan = Color.FromArgb(248, 245, 238);
    public static readonly Color Yuzey = Color.FromArgb(253, 251, 247);
    public static readonly Color Cizgi = Color.FromArgb(220, 213, 200);

    public static readonly Color Yazi = Color.FromArgb(50, 42, 32);
    public static readonly Color YaziIkincil = Color.FromArgb(110, 100, 88);
    public static readonly Color YaziSoluk = Color.FromArgb(160, 150, 135);

    /// <summary>
    /// Vurgu and Basari hold the same green, so success styling looks identical to accent styling.
    /// </summary>
    public static readonly Color Vurgu = Color.FromArgb(92, 127, 79);
    public static readonly Color VurguKoyu = Color.FromArgb(74, 104, 62);
    public static readonly Color VurguSoluk = Color.FromArgb(232, 240, 222);
    public static readonly Color Aksan = Color.FromArgb(184, 105, 76);
    public static readonly Color AksanKoyu = Color.FromArgb(150, 82, 58);
    public static readonly Color AksanSoluk = Color.FromArgb(245, 226, 215);

    public static readonly Color Basari = Color.FromArgb(92, 127, 79);
    public static readonly Color Uyari = Color.FromArgb(196, 142, 36);
    public static readonly Color Hata = Color.FromArgb(168, 72, 60);

    /// <summary>
    /// GridSatir and GridSatirAlt are the alternating row backgrounds; GridUyari and
    /// GridUyariSecili mark warning rows in their normal and selected states.
    /// </summary>
    public static readonly Color GridSatir = Color.FromArgb(253, 251, 247);
    public static readonly Color GridSatirAlt = Color.FromArgb(247, 243, 235);
    public static readonly Color GridBaslik = Color.FromArgb(238, 230, 217);
    public static readonly Color GridBaslikYazi = Color.FromArgb(68, 56, 44);
    public static readonly Color GridSecili = Color.FromArgb(225, 232, 212);
    public static readonly Color GridUyari = Color.FromArgb(250, 235, 200);
    public static readonly Color GridUyariSecili = Color.FromArgb(240, 215, 165);

    /// <summary>
    /// A second grid palette, bluish by its values, with the same roles as the set above.
    /// </summary>
    public static readonly Color GridSatir2 = Color.FromArgb(247, 250, 253);
    public static readonly Color GridSatirAlt2 = Color.FromArgb(238, 244, 250);
    public static readonly Color GridBaslik2 = Color.FromArgb(220, 230, 240);
    public static readonly Color GridBaslikYazi2 = Color.FromArgb(50, 70, 95);
    public static readonly Color GridSecili2 = Color.FromArgb(205, 222, 240);

    public static readonly Color LogArkaplan = Color.FromArgb(45, 38, 30);
    public static readonly Color LogYazi = Color.FromArgb(225, 215, 195);

    /// <summary>
    /// Every font property reads these two values when it is accessed, so the sizes below follow
    /// FontBoyu: with 9, Kucuk is 8.5 points, BaslikKucuk 9.5 and Baslik 10.5.
    /// </summary>
    public static readonly string FontAdi = "Segoe UI";
    public static readonly float FontBoyu = 9f;

    /// <summary>
    /// Each read constructs a new Font object, so two reads never return the same instance.
    /// </summary>
    public static Font Normal => new(FontAdi, FontBoyu, FontStyle.Regular);
    public static Font Vurgulu => new(FontAdi, FontBoyu, FontStyle.Bold);
    public static Font Kucuk => new(FontAdi, FontBoyu - 0.5f, FontStyle.Regular);
    public static Font Baslik => new(FontAdi, FontBoyu + 1.5f, FontStyle.Bold);
    public static Font BaslikKucuk => new(FontAdi, FontBoyu + 0.5f, FontStyle.Bold);
    /// <summary>
    /// Uses Consolas instead of FontAdi, at the same 8.5 points as Kucuk.
    /// </summary>
    public static Font Mono => new("Consolas", FontBoyu - 0.5f, FontStyle.Regular);

    /// <summary>
    /// FlatStyle is set first because FlatAppearance colors take effect only on flat buttons.
    /// </summary>
    public static void ButonStandart(Button btn)
    {
        btn.FlatStyle = FlatStyle.Flat;
        btn.FlatAppearance.BorderColor = Cizgi;
        btn.FlatAppearance.BorderSize = 1;
        btn.FlatAppearance.MouseOverBackColor = Color.FromArgb(243, 238, 226);
        btn.FlatAppearance.MouseDownBackColor = Color.FromArgb(232, 225, 210);
        btn.BackColor = Yuzey;
        btn.ForeColor = Yazi;
        btn.Font = Normal;
        btn.Cursor = Cursors.Hand;
    }

    public static void ButonVurgu(Button btn)
    {
        btn.FlatStyle = FlatStyle.Flat;
        // A border size of zero hides the border, so no border color is set here.
        btn.FlatAppearance.BorderSize = 0;
        btn.FlatAppearance.MouseOverBackColor = VurguKoyu;
        btn.FlatAppearance.MouseDownBackColor = Color.FromArgb(58, 82, 50);
        btn.BackColor = Vurgu;
        btn.ForeColor = Color.White;
        btn.Font = Vurgulu;
        btn.Cursor = Cursors.Hand;
    }

    /// <summary>
    /// Delegates entirely to ButonVurgu, so success buttons get the same green styling.
    /// </summary>
    public static void ButonBasari(Button btn) => ButonVurgu(btn);

    public static void ButonAksan(Button btn)
    {
        btn.FlatStyle = FlatStyle.Flat;
        btn.FlatAppearance.BorderSize = 0;
        btn.FlatAppearance.MouseOverBackColor = AksanKoyu;
        btn.FlatAppearance.MouseDownBackColor = Color.FromArgb(126, 64, 44);
        btn.BackColor = Aksan;
        btn.ForeColor = Color.White;
        btn.Font = Vurgulu;
        btn.Cursor = Cursors.Hand;
    }

    /// <summary>
    /// Uses fixed blue values that are not among the theme fields, so changing Vurgu or Aksan does
    /// not affect these buttons.
    /// </summary>
    public static void ButonAksanMavi(Button btn)
    {
        btn.FlatStyle = FlatStyle.Flat;
        btn.FlatAppearance.BorderSize = 0;
        btn.FlatAppearance.MouseOverBackColor = Color.FromArgb(46, 78, 120);
        btn.FlatAppearance.MouseDownBackColor = Color.FromArgb(36, 62, 96);
        btn.BackColor = Color.FromArgb(60, 96, 144);
        btn.ForeColor = Color.White;
        btn.Font = Vurgulu;
        btn.Cursor = Cursors.Hand;
    }

    /// <summary>
    /// Shows red Hata text on the neutral surface, with a pinkish border and a light hover tint,
    /// instead of a filled background.
    /// </summary>
    public static void ButonTehlike(Button btn)
    {
        btn.FlatStyle = FlatStyle.Flat;
        btn.FlatAppearance.BorderColor = Color.FromArgb(220, 190, 180);
        btn.FlatAppearance.BorderSize = 1;
        btn.FlatAppearance.MouseOverBackColor = Color.FromArgb(250, 238, 232);
        btn.BackColor = Yuzey;
        btn.ForeColor = Hata;
        btn.Font = Normal;
        btn.Cursor = Cursors.Hand;
    }
}
