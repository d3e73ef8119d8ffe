// Stand-ins for the other Compona controls VeldaZa places on its forms: ColorDropDownControl (a
// drop-down list of named colours, on a WinForms ComboBox) and IntelliMouseControl (the original's
// middle-button scrolling helper, kept as a plain control), with the enums their designer code names.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Compona.Windows.Forms
{
    public enum ImageAlign { }

    /// <summary>One entry of a ColorDropDownControl.</summary>
    public class ColorItem
    {
        internal ColorItem(Color color) { Color = color; }
        public Color Color { get; }
        public override string ToString() { return Color.Name; }
    }

    /// <summary>A drop-down of the named colours, each drawn with a swatch; SelectedItem.Color is the choice.</summary>
    public class ColorDropDownControl : System.Windows.Forms.ComboBox
    {
        public ColorDropDownControl()
        {
            base.DropDownStyle = ComboBoxStyle.DropDownList;
            DrawMode = DrawMode.OwnerDrawFixed;
            foreach (KnownColor k in Enum.GetValues(typeof(KnownColor)))
            {
                var c = Color.FromKnownColor(k);
                if (!c.IsSystemColor && c.A == 255) Items.Add(new ColorItem(c));
            }
        }

        public new ColorItem SelectedItem { get { return (ColorItem)base.SelectedItem; } }

        public int MaxItems { get { return MaxDropDownItems; } set { MaxDropDownItems = Math.Max(1, value); } }

        /// <summary>0 leaves the list as wide as the box.</summary>
        public new int DropDownWidth { get { return base.DropDownWidth; } set { if (value > 0) base.DropDownWidth = value; } }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
            {
                var item = (ColorItem)Items[e.Index];
                var swatch = new Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 20, e.Bounds.Height - 4);
                using (var b = new SolidBrush(item.Color)) e.Graphics.FillRectangle(b, swatch);
                e.Graphics.DrawRectangle(Pens.Black, swatch);
                TextRenderer.DrawText(e.Graphics, item.ToString(), e.Font, new Point(swatch.Right + 4, e.Bounds.Top + 1), e.ForeColor);
            }
            base.OnDrawItem(e);
        }

        // look settings of the original's own drawing, kept as plain values
        public Color BorderColor { get; set; }
        public BorderStyle BorderStyle { get; set; }
        public Color ButtonColor { get; set; }
        public ColorListControls.DrawStyle DrawStyle { get; set; }
        public new ComboBox.DropDownStyle DropDownStyle { get; set; }
        public ImageAlign ImageAlign { get; set; }
        public ImageList ImageList { get; set; }
        public string ImageMember { get; set; }
        public bool Multiline { get; set; }
        public ColorListControls.Palette Palette { get; set; }
        public bool ReadOnly { get; set; }
        public Compona.Drawing.ControlPaint.ControlStyle Style { get; set; }
        public HorizontalAlignment TextAlign { get; set; }
    }

    /// <summary>The original scrolls its editor with the middle mouse button; here it is an inert control.</summary>
    public class IntelliMouseControl : Control
    {
        public Image Image { get; set; }
        public Color TransparencyKey { get; set; }
    }
}

namespace Compona.Windows.Forms.ColorListControls
{
    public enum DrawStyle { }
    public enum Palette { }
}

namespace Compona.Windows.Forms.ComboBox
{
    public enum DropDownStyle { }
}

namespace Compona.Drawing.ControlPaint
{
    public enum ControlStyle { }
}
