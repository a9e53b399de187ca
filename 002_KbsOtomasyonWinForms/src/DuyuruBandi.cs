using System.Diagnostics;

namespace KbsOtomasyon.WinForms;

/// <summary>
/// Koyu ve kalın bir şerit üzerinde duyuru 1 satırlık yatay metin olarak gösterilir;
/// metin alana sığmazsa sağdan sola sürekli döngüyle KAYAR. Kendi başına kapanmaz,
/// <see cref="Gizle"/> çağrılana kadar görünür kalır.
/// </summary>
internal sealed class DuyuruBandi : Panel
{
    private const int Yukseklik = 34;
    private const int SolPad = 16;
    private const int SagPad = 16;
    private const int Bosluk = 90;   // kayan metnin iki kopyasi arasindaki bosluk
    private const int LinkGenislik = 108;

    private int _offset;
    private bool _kayar;
    private int _metinGenisligi;
    private readonly System.Windows.Forms.Timer _kayanTimer;
    private readonly Font _bandFont;
    private readonly Font _linkFont;

    private string _baslik = "";
    private string _mesaj = "";
    private string _seviye = "bilgi";
    private string _linkUrl = "";
    private string _linkMetni = "Detaylar  →";
    private string _tamMetin = ""; // ciziminde birlestirilip gosterilen tam metin (baslik — mesaj)
    private Rectangle _linkRect = Rectangle.Empty;
    private Color _yaziRengi = Color.White;

    public DuyuruBandi()
    {
        Dock = DockStyle.Top;
        Height = Yukseklik;
        Visible = false;
        DoubleBuffered = true;

        _bandFont = new Font("Segoe UI Semibold", 9.75f, FontStyle.Regular);
        _linkFont = new Font("Segoe UI", 9.25f, FontStyle.Bold | FontStyle.Underline);

        _kayanTimer = new System.Windows.Forms.Timer { Interval = 30 };
        _kayanTimer.Tick += (s, e) =>
        {
            _offset += 2;
            // Iki kopya arka arkaya, arada Bosluk aralik — kivrimli/sonsuz dongu.
            if (_offset > _metinGenisligi + Bosluk) _offset = 0;
            Invalidate();
        };
    }

    public void Goster(string seviye, string baslik, string mesaj, string link, string linkMetni)
    {
        _seviye = (seviye ?? "bilgi").Trim().ToLowerInvariant();
        _baslik = (baslik ?? "").Trim();
        _mesaj = (mesaj ?? "").Trim();
        _tamMetin = string.IsNullOrEmpty(_baslik) ? _mesaj : _baslik + "  —  " + _mesaj;

        // Only absolute http or https links are kept; anything else leaves the link empty, which
        // hides the button and disables clicks.
        _linkUrl = GecerliLinkMi(link) ? link.Trim() : "";
        var lm = string.IsNullOrWhiteSpace(linkMetni) ? "Detaylar" : linkMetni.Trim();
        _linkMetni = lm + "  →";

        (var bg, var fg) = SeviyeRenkleri(_seviye);
        BackColor = bg;
        _yaziRengi = fg;

        _offset = 0;
        Visible = true;
        Invalidate();
    }

    public void Gizle()
    {
        _kayanTimer.Stop();
        // Clearing the flag makes the next Goster's paint see a state change and start the timer
        // again.
        _kayar = false;
        Visible = false;
    }

    protected override void Dispose(bool disposing)
    {
        // The timer and fonts go with the band (a form closed while text scrolls).
        if (disposing) { _kayanTimer.Dispose(); _bandFont.Dispose(); _linkFont.Dispose(); }
        base.Dispose(disposing);
    }

    private void LinkiAc()
    {
        if (string.IsNullOrEmpty(_linkUrl)) return;
        // Mono runs no handler for a bare URL: the link goes to the desktop's opener (xdg-open).
        try { Process.Start("xdg-open", _linkUrl); } catch { /* ignore */ }
    }

    protected override void OnMouseDown(MouseEventArgs e)
    {
        base.OnMouseDown(e);
        if (_linkUrl.Length > 0 && _linkRect.Contains(e.Location)) LinkiAc();
    }

    protected override void OnMouseMove(MouseEventArgs e)
    {
        base.OnMouseMove(e);
        Cursor = (_linkUrl.Length > 0 && _linkRect.Contains(e.Location)) ? Cursors.Hand : Cursors.Default;
    }

    private static bool GecerliLinkMi(string? url)
    {
        if (string.IsNullOrWhiteSpace(url)) return false;
        return Uri.TryCreate(url.Trim(), UriKind.Absolute, out var u) && (u.Scheme == Uri.UriSchemeHttp || u.Scheme == Uri.UriSchemeHttps);
    }

    private static (Color Zemin, Color Yazi) SeviyeRenkleri(string s)
    {
        return s switch
        {
            "kritik" => (Color.FromArgb(176, 0, 32), Color.White),
            "uyari" => (Color.FromArgb(201, 103, 2), Color.White),
            _ => (Color.FromArgb(17, 138, 148), Color.FromArgb(240, 253, 252)),
        };
    }

    private static Color Karart(Color c, double oran)
    {
        // Scaling each channel by a ratio below 1 darkens the band colour for the link button
        // while keeping alpha.
        return Color.FromArgb(c.A, (int)(c.R * oran), (int)(c.G * oran), (int)(c.B * oran));
    }

    private bool LinkVar => _linkUrl.Length > 0;
    /// <summary>
    /// At least 10 px is returned so a very narrow panel never yields a zero or negative clip
    /// width.
    /// </summary>
    private int MetinAlanGenislik() => Math.Max(10, Width - SolPad - SagPad - (LinkVar ? LinkGenislik : 0));

    protected override void OnResize(EventArgs e)
    {
        base.OnResize(e);
        Invalidate();
    }

    protected override void OnPaint(PaintEventArgs e)
    {
        base.OnPaint(e); // arka plan
        // With no text nothing is measured, so scrolling state and the link rectangle keep their
        // previous values.
        if (string.IsNullOrEmpty(_tamMetin)) return;

        var g = e.Graphics;
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit;

        var sf = g.MeasureString(_tamMetin, _bandFont);
        // The measured width is cached here because the timer tick reads it to decide when to
        // wrap; it stays at its last value until the next paint.
        _metinGenisligi = (int)Math.Ceiling(sf.Width);

        var genis = MetinAlanGenislik();
        var yeniKayar = _metinGenisligi > genis;
        // Timer start and stop happen only when the fits-or-scrolls state changes, so a resize
        // that makes the text fit also resets the offset.
        if (yeniKayar != _kayar)
        {
            _kayar = yeniKayar;
            // The timer is started only while visible; Goster sets Visible before invalidating so
            // the first paint after showing can start it.
            if (_kayar && Visible) _kayanTimer.Start();
            else { _kayanTimer.Stop(); _offset = 0; }
        }

        var y = (Height - sf.Height) / 2f;
        var eski = g.Clip;
        // Clipping to the text area keeps scrolling text from drawing under the padding or the
        // link button.
        g.SetClip(new RectangleF(SolPad, 0, genis, Height));

        using (var yazi = new SolidBrush(_yaziRengi))
        {
            if (!_kayar)
            {
                g.DrawString(_tamMetin, _bandFont, yazi, new PointF(SolPad, y));
            }
            else
            {
                // The first copy starts at the left padding and moves left by the offset; the
                // second follows one text width plus Bosluk later, so when the offset wraps to
                // zero the second copy sits where the first began and the loop shows no jump.
                var x1 = SolPad - _offset;
                g.DrawString(_tamMetin, _bandFont, yazi, new PointF(x1, y));
                var x2 = x1 + _metinGenisligi + Bosluk;
                g.DrawString(_tamMetin, _bandFont, yazi, new PointF(x2, y));
            }
        }
        g.Clip = eski;

        if (LinkVar)
        {
            const int linkPad = 8;
            // The link rectangle is recomputed on every paint, so clicks and the hand cursor use
            // the layout from the last paint.
            _linkRect = new Rectangle(Width - LinkGenislik, 5, LinkGenislik - linkPad, Height - 10);
            using var hapDolgu = new SolidBrush(Karart(BackColor, 0.72));
            g.FillRectangle(hapDolgu, _linkRect);
            using var linkYazi = new SolidBrush(Color.White);
            using var sfRight = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center };
            g.DrawString(_linkMetni, _linkFont, linkYazi, _linkRect, sfRight);
        }
        else
        {
            _linkRect = Rectangle.Empty;
        }

        using var ayrac = new Pen(Color.FromArgb(50, 0, 0, 0));
        g.DrawLine(ayrac, 0, Height - 1, Width, Height - 1);
    }
}
