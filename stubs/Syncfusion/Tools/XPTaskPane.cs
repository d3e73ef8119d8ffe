// Stand-in for Syncfusion's XPTaskPane and XPTaskPage (Syncfusion.Windows.Forms.Tools): a pane that shows
// one of its pages at a time, picked from a drop-down list of the pages' titles (their Text).
using System.Collections.Generic;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class XPTaskPage : Panel
    {
    }

    public class XPTaskPane : Control
    {
        private readonly ComboBox picker = new ComboBox { Dock = DockStyle.Top, DropDownStyle = ComboBoxStyle.DropDownList };
        private readonly List<XPTaskPage> pages = new List<XPTaskPage>();

        public XPTaskPane()
        {
            Controls.Add(picker);
            picker.SelectedIndexChanged += delegate
            {
                for (int i = 0; i < pages.Count; i++) pages[i].Visible = i == picker.SelectedIndex;
            };
        }

        // A page added to Controls fills the pane below the list and gets an entry in the list.
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            var page = e.Control as XPTaskPage;
            if (page == null) return;
            pages.Add(page);
            page.Dock = DockStyle.Fill;
            page.BringToFront();
            picker.Items.Add(page.Text);
            page.TextChanged += delegate { picker.Items[pages.IndexOf(page)] = page.Text; };
            if (picker.SelectedIndex < 0) picker.SelectedIndex = 0;
            else page.Visible = false;
        }
    }
}
