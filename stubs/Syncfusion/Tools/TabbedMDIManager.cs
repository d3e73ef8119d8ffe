// Stand-in for Syncfusion's TabbedMDIManager (Syncfusion.Windows.Forms.Tools): shows the MDI children of a
// form as tabs of a WinForms TabControl above the MDI area; clicking a tab activates its child.
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabbedMDIManager : Component
    {
        private Form container;
        private TabControl tabs;
        private MenuItem mdiListMenuItem;
        private bool syncing;
        private Form detachedActive;

        public bool ThemesEnabled { get; set; }
        public bool AllowTabGroupCustomizing { get; set; }
        public bool UseIconsInTabs { get; set; }

        /// <summary>The menu item that lists the open child windows.</summary>
        public MenuItem MdiListMenuItem
        {
            get { return mdiListMenuItem; }
            set
            {
                if (mdiListMenuItem != null) mdiListMenuItem.MdiList = false;
                mdiListMenuItem = value;
                if (value != null) value.MdiList = true;
            }
        }

        /// <summary>The child windows of the form last attached, in tab order (empty before any attach).</summary>
        public Form[] MdiChildren
        {
            get { return container == null ? new Form[0] : container.MdiChildren; }
        }

        public void AttachToMdiContainer(Form form)
        {
            if (tabs != null) DetachFromMdiContainer(container, true);
            container = form;
            form.IsMdiContainer = true;
            tabs = new TabControl { Dock = DockStyle.Top, Height = 22 };
            tabs.SelectedIndexChanged += TabSelected;
            form.Controls.Add(tabs);
            // Docked last of the form's bars, so it sits directly above the MDI area.
            MdiClient client = form.Controls.OfType<MdiClient>().FirstOrDefault();
            form.Controls.SetChildIndex(tabs, client != null && form.Controls.GetChildIndex(client) == 0 ? 1 : 0);
            form.MdiChildActivate += ChildActivated;
            // The active child fills the area; Mono keeps only the last child maximized, so not each in turn.
            Form front = detachedActive != null && detachedActive.MdiParent == form && !detachedActive.IsDisposed ? detachedActive : form.ActiveMdiChild;
            detachedActive = null;
            if (front != null)
            {
                front.WindowState = FormWindowState.Maximized;
                front.BringToFront();
            }
            Sync();
        }

        /// <param name="keepMaximized">False returns the children to normal windows.</param>
        public void DetachFromMdiContainer(Form form, bool keepMaximized)
        {
            if (tabs == null || form != container) return;
            // Mono activates another child as the tabs go and the maximized one is restored, so an
            // attach in the same turn (detach and attach again) takes the child that was active here.
            detachedActive = form.ActiveMdiChild;
            form.BeginInvoke((MethodInvoker)delegate { detachedActive = null; });
            form.MdiChildActivate -= ChildActivated;
            form.Controls.Remove(tabs);
            tabs.Dispose();
            tabs = null;
            if (keepMaximized) return;
            foreach (Form child in form.MdiChildren) child.WindowState = FormWindowState.Normal;
        }

        private void ChildActivated(object sender, EventArgs e)
        {
            Form child = container.ActiveMdiChild;
            if (child != null && child.WindowState != FormWindowState.Maximized) child.WindowState = FormWindowState.Maximized;
            Sync();
        }

        // One tab per open child, the active child's tab selected.
        private void Sync()
        {
            if (tabs == null) return;
            syncing = true;
            Form[] children = container.MdiChildren.Where(c => !c.IsDisposed && c.Visible).ToArray();
            while (tabs.TabPages.Count > children.Length) tabs.TabPages.RemoveAt(tabs.TabPages.Count - 1);
            for (int i = 0; i < children.Length; i++)
            {
                if (i == tabs.TabPages.Count) tabs.TabPages.Add(new TabPage());
                TabPage page = tabs.TabPages[i];
                if (page.Tag != children[i])
                {
                    page.Tag = children[i];
                    children[i].TextChanged -= ChildTextChanged;
                    children[i].TextChanged += ChildTextChanged;
                    children[i].FormClosed -= ChildClosed;
                    children[i].FormClosed += ChildClosed;
                }
                page.Text = children[i].Text;
            }
            int active = Array.IndexOf(children, container.ActiveMdiChild);
            // Selected once the pending layout is done: selecting at once undoes Mono's maximizing.
            if (active >= 0 && active != tabs.SelectedIndex)
            {
                TabControl t = tabs;
                container.BeginInvoke((MethodInvoker)delegate
                {
                    syncing = true;
                    if (!t.IsDisposed && active < t.TabCount) t.SelectedIndex = active;
                    syncing = false;
                });
            }
            tabs.Visible = children.Length > 0;
            syncing = false;
        }

        private void ChildTextChanged(object sender, EventArgs e) { Sync(); }

        private void ChildClosed(object sender, FormClosedEventArgs e)
        {
            ((Form)sender).TextChanged -= ChildTextChanged;
            ((Form)sender).FormClosed -= ChildClosed;
            if (container != null && !container.IsDisposed) container.BeginInvoke((MethodInvoker)Sync);
        }

        private void TabSelected(object sender, EventArgs e)
        {
            if (syncing || tabs.SelectedTab == null) return;
            ((Form)tabs.SelectedTab.Tag).Activate();
        }
    }
}
