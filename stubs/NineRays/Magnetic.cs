// Stand-ins for NineRays' Magnetic controls (NineRays.Windows.Forms.Magnetic): Shape3DButton, ShadowButton
// and Push3DButton are WinForms buttons (Shape and Text3D kept as plain values); MagneticPanel is a panel;
// MagneticGroupBox a group box that folds to its title line (IsCollapsed) and unfolds to the height of
// ExpandSize when its title is clicked.
using System.Drawing;
using System.Windows.Forms;

namespace NineRays.Windows.Forms.Magnetic
{
    public enum ShapeKinds
    {
        FlatPush,
        RoundedRectangle
    }

    public enum BevelStyles
    {
    }

    /// <summary>How a button's caption is drawn in relief (a plain button draws none, so nothing is kept).</summary>
    public class Text3D
    {
        public Text3D(bool enabled, bool raised, Color darkColor, Color lightColor)
        {
        }
    }

    public class Shape3DButton : Button
    {
        public ShapeKinds Shape { get; set; } = ShapeKinds.RoundedRectangle;
        public Text3D Text3D { get; set; }
    }

    public class ShadowButton : Button
    {
    }

    public class Push3DButton : Button
    {
    }

    public class MagneticPanel : Panel
    {
    }

    public class MagneticGroupBox : GroupBox
    {
        private const int TitleHeight = 17;
        private bool isCollapsed;

        public BevelStyles BevelStyle { get; set; }
        public BorderStyle BorderStyle { get; set; }
        /// <summary>The box's size when unfolded (its width follows the box's anchoring).</summary>
        public Size ExpandSize { get; set; }

        public bool IsCollapsed
        {
            get { return isCollapsed; }
            set
            {
                isCollapsed = value;
                if (value) Height = TitleHeight;
                else if (!ExpandSize.IsEmpty) Height = ExpandSize.Height;
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Y < TitleHeight) IsCollapsed = !IsCollapsed;
        }
    }
}
