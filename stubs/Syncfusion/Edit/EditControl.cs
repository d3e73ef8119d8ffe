// Stand-in for Syncfusion's EditControl (Syncfusion.Windows.Forms.Edit), which VeldaZa uses as its output
// pane: a multi-line text box (Clear, AppendText, Text).
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Edit
{
    public class EditControl : TextBox
    {
        public EditControl()
        {
            Multiline = true;
            WordWrap = false;
            ScrollBars = ScrollBars.Both;
            Font = new Font(FontFamily.GenericMonospace, 9f);
        }
    }
}
