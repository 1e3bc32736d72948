// Stand-in for the Krypton toolkit controls the forms use: plain Windows Forms controls whose
// Values.Text/Heading show as the control's Text and Values.Image as its image.
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    public enum LabelStyle { NormalControl, ShortText }

    public class ContentValues
    {
        readonly Control owner;
        Image image;
        string description;
        public ContentValues(Control owner) { this.owner = owner; }
        public string Text { get => owner.Text; set => owner.Text = value; }
        public string Heading { get => owner.Text; set => owner.Text = value; }
        public string Description { get => description; set { description = value; owner.Invalidate(); } }
        public string ExtraText { get; set; }
        public Color ImageTransparentColor { get; set; }
        public Image Image
        {
            get => image;
            set
            {
                image = value;
                if (owner is ButtonBase b) { b.Image = value; b.TextImageRelation = TextImageRelation.ImageBeforeText; }
                owner.Invalidate();
            }
        }
    }

    public class KryptonButton : Button
    {
        public KryptonButton() { Values = new ContentValues(this); }
        public ContentValues Values { get; }
    }

    public class KryptonLabel : Label
    {
        public KryptonLabel() { Values = new ContentValues(this); AutoSize = true; BackColor = Color.Transparent; }
        public ContentValues Values { get; }
    }

    public class KryptonCheckBox : CheckBox
    {
        public KryptonCheckBox() { Values = new ContentValues(this); AutoSize = true; BackColor = Color.Transparent; }
        public ContentValues Values { get; }
        public LabelStyle LabelStyle { get; set; }
    }

    public class KryptonRadioButton : RadioButton
    {
        public KryptonRadioButton() { Values = new ContentValues(this); AutoSize = true; BackColor = Color.Transparent; }
        public ContentValues Values { get; }
    }

    public class KryptonNumericUpDown : NumericUpDown { }

    public class KryptonListBox : ListBox { }

    public class KryptonComboBox : ComboBox, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class PaletteBack
    {
        readonly Control owner;
        public PaletteBack(Control owner) { this.owner = owner; }
        public Color Color1 { get => owner.BackColor; set => owner.BackColor = value; }
    }

    public class KryptonPanel : Panel
    {
        public KryptonPanel() { StateCommon = new PaletteBack(this); }
        public PaletteBack StateCommon { get; }
    }

    // Each side holds a KryptonPanel filling the split panel, so Panel1/Panel2 cast to KryptonPanel.
    public class KryptonSplitContainer : SplitContainer
    {
        public KryptonSplitContainer()
        {
            Panel1 = new KryptonPanel { Dock = DockStyle.Fill };
            Panel2 = new KryptonPanel { Dock = DockStyle.Fill };
            base.Panel1.Controls.Add(Panel1);
            base.Panel2.Controls.Add(Panel2);
        }
        public new KryptonPanel Panel1 { get; }
        public new KryptonPanel Panel2 { get; }
    }

    public class KryptonHeader : Panel
    {
        public KryptonHeader()
        {
            Values = new ContentValues(this);
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
        }
        public ContentValues Values { get; }

        protected override void OnTextChanged(System.EventArgs e) { base.OnTextChanged(e); Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            var r = ClientRectangle;
            if (r.Width <= 0 || r.Height <= 0) return;
            using (var back = new LinearGradientBrush(r, Color.FromArgb(1, 72, 178), Color.FromArgb(40, 91, 197), LinearGradientMode.Horizontal))
                g.FillRectangle(back, r);
            int x = 6;
            if (Values.Image != null)
            {
                g.DrawImage(Values.Image, x, (r.Height - Values.Image.Height) / 2, Values.Image.Width, Values.Image.Height);
                x += Values.Image.Width + 6;
            }
            using (var bold = new Font(Font, FontStyle.Bold))
            {
                var fmt = TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix;
                TextRenderer.DrawText(g, Text, bold, new Rectangle(x, 0, r.Width - x, r.Height), Color.White, fmt);
                x += TextRenderer.MeasureText(g, Text ?? "", bold, Size.Empty, fmt).Width + 8;
                TextRenderer.DrawText(g, Values.Description, Font, new Rectangle(x, 0, r.Width - x, r.Height), Color.White, fmt);
            }
        }
    }

    public class KryptonManager : Component
    {
        public KryptonManager() { }
        public KryptonManager(IContainer container) { container.Add(this); }
    }

    public class KryptonPalette : Component
    {
        public KryptonPalette() { }
        public KryptonPalette(IContainer container) { container.Add(this); }
    }

    public class KryptonContextMenu : Component { }
}
