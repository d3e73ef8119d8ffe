// Stand-in for Syncfusion's GroupBar, GroupBarItem and GroupView (Syncfusion.Windows.Forms.Tools).
// GroupBar stacks a header button per GroupBarItem and shows the client control of the selected item
// below its button. GroupView is a list of items (a ListBox) kept in the order they were added; clicking
// one makes its index the SelectedItem and raises GroupViewItemSelected.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class GroupBarItem : Component
    {
        public string Text { get; set; } = "";
        /// <summary>The control shown when the item is selected.</summary>
        public Control Client { get; set; }
    }

    public class GroupBar : Control
    {
        private readonly List<Button> headers = new List<Button>();
        private int selectedItem;

        public GroupBar()
        {
            GroupBarItems = new GroupBarItemCollection(this);
        }

        public GroupBarItemCollection GroupBarItems { get; private set; }

        public class GroupBarItemCollection : Collection<GroupBarItem>
        {
            private readonly GroupBar owner;
            internal GroupBarItemCollection(GroupBar owner) { this.owner = owner; }

            public void AddRange(GroupBarItem[] items)
            {
                foreach (GroupBarItem item in items) Add(item);
            }

            protected override void InsertItem(int index, GroupBarItem item)
            {
                base.InsertItem(index, item);
                owner.Rebuild();
            }
        }

        // Buttons of the items up to the selected one dock at the top, the rest at the bottom, and
        // the selected item's client fills the space between.
        private void Rebuild()
        {
            SuspendLayout();
            Controls.Clear();
            foreach (Button old in headers) old.Dispose();
            headers.Clear();
            for (int i = 0; i < GroupBarItems.Count; i++)
            {
                int index = i;
                var header = new Button { Text = GroupBarItems[i].Text, Height = 24, Dock = i <= selectedItem ? DockStyle.Top : DockStyle.Bottom, FlatStyle = FlatStyle.Flat };
                header.Click += delegate { selectedItem = index; Rebuild(); };
                headers.Add(header);
                Control client = GroupBarItems[i].Client;
                if (client != null && i == selectedItem)
                {
                    client.Dock = DockStyle.Fill;
                    Controls.Add(client);
                }
            }
            // Docking runs from the end of Controls (outermost first), so the first button must be
            // the last one added at the top, and the last button the last one added at the bottom.
            for (int i = 0; i < headers.Count; i++)
                if (headers[i].Dock == DockStyle.Bottom) Controls.Add(headers[i]);
            for (int i = headers.Count - 1; i >= 0; i--)
                if (headers[i].Dock == DockStyle.Top) Controls.Add(headers[i]);
            ResumeLayout();
        }
    }

    public class GroupViewItem
    {
        private readonly string text;
        /// <summary>The list shows no images, so the image index is not kept.</summary>
        public GroupViewItem(string text, int imageIndex) { this.text = text; }
        public override string ToString() { return text; }
    }

    public class GroupView : Control
    {
        private readonly ListBox list = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false, BorderStyle = BorderStyle.None };

        public GroupView()
        {
            GroupViewItems = new GroupViewItemCollection(list);
            Controls.Add(list);
            list.Click += delegate
            {
                if (list.SelectedIndex >= 0) GroupViewItemSelected?.Invoke(this, EventArgs.Empty);
            };
        }

        /// <summary>Raised when the user clicks an item, also the one already selected.</summary>
        public event EventHandler GroupViewItemSelected;

        public GroupViewItemCollection GroupViewItems { get; private set; }

        /// <summary>The index of the selected item (-1 when none).</summary>
        public int SelectedItem
        {
            get { return list.SelectedIndex; }
            set { list.SelectedIndex = value; }
        }

        public class GroupViewItemCollection : Collection<GroupViewItem>
        {
            private readonly ListBox list;
            internal GroupViewItemCollection(ListBox list) { this.list = list; }

            public void AddRange(GroupViewItem[] items)
            {
                foreach (GroupViewItem item in items) Add(item);
            }

            protected override void InsertItem(int index, GroupViewItem item)
            {
                base.InsertItem(index, item);
                list.Items.Insert(index, item);
            }
        }
    }
}
