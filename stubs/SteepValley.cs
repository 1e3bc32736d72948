// Stand-in for the SteepValley XP controls the forms use: a text box and a titled box that draws
// its Text in a header band over the controls it holds.
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace SteepValley.Windows.Forms
{
    public class XPTextBox : TextBox
    {
        public AutoValidate AutoValidate { get; set; }
    }
}

namespace SteepValley.Windows.Forms.ThemedControls
{
    public class ThemeFormat
    {
        public Color BodyColor { get; set; } = Color.FromArgb(239, 243, 255);
        public Font BodyFont { get; set; }
        public Color BodyTextColor { get; set; }
        public Color BorderColor { get; set; } = Color.White;
        public Bitmap ChevronDown { get; set; }
        public Bitmap ChevronDownHighlight { get; set; }
        public Bitmap ChevronUp { get; set; }
        public Bitmap ChevronUpHighlight { get; set; }
        public Font HeaderFont { get; set; } = new Font("Tahoma", 8f, FontStyle.Bold);
        public Color HeaderTextColor { get; set; } = Color.White;
        public Color HeaderTextHighlightColor { get; set; }
        public Color LeftHeaderColor { get; set; } = Color.FromArgb(1, 72, 178);
        public Color RightHeaderColor { get; set; } = Color.FromArgb(40, 91, 197);
    }

    // The header band is the top HeaderHeight pixels; docked children are laid out below it.
    public class XPTaskBoxSpecial : Panel
    {
        public const int HeaderHeight = 25;

        public XPTaskBoxSpecial()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.SupportsTransparentBackColor, true);
        }

        public ThemeFormat ThemeFormat { get; } = new ThemeFormat();

        public override Rectangle DisplayRectangle
        {
            get
            {
                var r = base.DisplayRectangle;
                return new Rectangle(r.X, r.Y + HeaderHeight, r.Width, System.Math.Max(0, r.Height - HeaderHeight));
            }
        }

        protected override void OnTextChanged(System.EventArgs e) { base.OnTextChanged(e); Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var t = ThemeFormat;
            int w = ClientSize.Width, h = ClientSize.Height;
            if (w <= 0 || h <= 0) return;
            var head = new Rectangle(0, 0, w, HeaderHeight);
            using (var body = new SolidBrush(t.BodyColor))
                g.FillRectangle(body, 0, HeaderHeight, w, h - HeaderHeight);
            using (var band = new LinearGradientBrush(head, t.LeftHeaderColor, t.RightHeaderColor, LinearGradientMode.Horizontal))
                g.FillRectangle(band, head);
            using (var pen = new Pen(t.BorderColor))
                g.DrawRectangle(pen, 0, 0, w - 1, h - 1);
            TextRenderer.DrawText(g, Text, t.HeaderFont ?? Font, new Rectangle(8, 0, w - 12, HeaderHeight), t.HeaderTextColor,
                TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
        }
    }
}
