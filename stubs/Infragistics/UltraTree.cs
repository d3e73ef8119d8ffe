// Stand-in for Infragistics' UltraTree (Infragistics.Win.UltraWinTree): a WinForms TreeView of
// UltraTreeNodes; ActiveNode is the selected node, AfterSelect and DoubleClick come from the TreeView.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
    public class UltraTreeNode : TreeNode
    {
    }

    public class SelectEventArgs : EventArgs
    {
    }

    public class UltraTree : Control
    {
        private readonly TreeView tree = new TreeView { Dock = DockStyle.Fill, HideSelection = false };

        public UltraTree()
        {
            Controls.Add(tree);
            tree.AfterSelect += delegate { AfterSelect?.Invoke(this, new SelectEventArgs()); };
            tree.DoubleClick += delegate { OnDoubleClick(EventArgs.Empty); };
        }

        public event EventHandler<SelectEventArgs> AfterSelect;

        public TreeNodeCollection Nodes { get { return tree.Nodes; } }

        /// <summary>The selected node.</summary>
        public UltraTreeNode ActiveNode
        {
            get { return tree.SelectedNode as UltraTreeNode; }
        }

        public void ExpandAll() { tree.ExpandAll(); }
    }
}
