// Stand-in for the NetRix HTML editing control (Comzept.Genesis.NetRix.HtmlEditor) that VeldaZa's HTML
// form places in its designer: a plain multi-line text box holding the HTML, carrying the properties
// the designer sets. There is no browser engine behind it.
using System.Windows.Forms;

namespace Comzept.Genesis.NetRix
{
    public enum BlockDefaultType { DEFAULT }

    public class HtmlEditor : TextBox
    {
        public HtmlEditor()
        {
            Multiline = true;
            ScrollBars = ScrollBars.Both;
        }

        public bool AbsolutePositioningEnabled { get; set; }
        public bool AllowInPlaceNavigation { get; set; }
        public bool AutoUrlModeEnabled { get; set; }
        public BlockDefaultType BlockDefault { get; set; }
        public bool BordersVisible { get; set; }
        public string CurrentCulture { get; set; }
        public bool DesignModeEnabled { get; set; }
        public bool FlatScrollBars { get; set; }
        public WebEditing.Glyphs.HtmlGlyphsKind GlyphKind { get; set; }
        public bool GlyphsVisible { get; set; }
        public int GridSize { get; set; }
        public bool GridVisible { get; set; }
        public bool InternalShortcutKeys { get; set; }
        public bool LinkedStylesheetsEnabled { get; set; }
        public bool MultipleSelectionEnabled { get; set; }
        public object NamespaceIcons { get; set; }
        public bool ScriptEnabled { get; set; }
        public object ScriptObject { get; set; }
        public bool SnapEnabled { get; set; }
        public ContextMenu TableContextMenu { get; set; }

        public bool Border3d
        {
            get { return BorderStyle == BorderStyle.Fixed3D; }
            set { BorderStyle = value ? BorderStyle.Fixed3D : BorderStyle.FixedSingle; }
        }

        public bool ScrollBarsEnabled
        {
            get { return ScrollBars != ScrollBars.None; }
            set { ScrollBars = value ? ScrollBars.Both : ScrollBars.None; }
        }
    }
}

namespace Comzept.Genesis.NetRix.WebEditing.Glyphs
{
    public enum HtmlGlyphsKind { Auto }
}
