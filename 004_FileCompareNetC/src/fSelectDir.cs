/*
 * A fixed-size dialog for choosing a directory from a tree whose root "My Computer" node holds
 * every logical drive, with subfolders loaded only when a node is selected. Callers set Path to
 * pre-select a folder, then read Path, which shows the dialog modally and returns sPath once the
 * dialog is hidden. Setting Path walks the tree one segment at a time through findTVDir, or
 * findTVDirShare for \\server\share paths, and each step calls treeAfterSelect to load the next
 * level. A right-click menu adds a placeholder node whose label edit creates the folder on disk,
 * and the Delete key deletes the selected folder through FileUtil.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.IO;

namespace FileCompareNetC
{
	public class fSelectDir : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ImageList imageList1;
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// Owner window passed to ShowDialog each time Path is read.
		/// </summary>
		private System.Windows.Forms.IWin32Window ownerForm;

		/// <summary>
		/// Indexes into imageList1; the order must match the images stored in the form's resources.
		/// </summary>
		const int ICO_MYCOMP   = 0;
		const int ICO_DRIVE    = 1;
		const int ICO_FOLDER   = 2;
		const int ICO_CDROM    = 3;
		const int ICO_NETWORK  = 4;
		const int ICO_FLOPPY   = 5;

		/// <summary>
		/// Dialog result: updated whenever a folder node loads or a new folder is created, and
		/// returned by the Path getter.
		/// </summary>
		string sPath;
		private System.Windows.Forms.TreeView tree;
		/// <summary>
		/// A plain TreeNode, not a DirNode, so code that casts the selection to DirNode first rules
		/// it out by checking Parent == null.
		/// </summary>
		System.Windows.Forms.TreeNode rootNode;
		private System.Windows.Forms.Panel panelBottom;
		private System.Windows.Forms.Button btnOK;
		private System.Windows.Forms.Button btnCancel;
		private System.Windows.Forms.ContextMenu contextMenu1;
		private System.Windows.Forms.MenuItem popMenuCreateSubdirectory;
		private UserOptions userOptions;

		/// <summary>
		/// Shows each drive as, for example, "C:" while storing "C:\" as its full path. The form is
		/// then placed at (x, y), which takes effect because StartPosition is Manual.
		/// </summary>
		public fSelectDir(System.Windows.Forms.IWin32Window owner, int x, int y, UserOptions options)
		{
			InitializeComponent();

			userOptions = options;
			ownerForm = owner;

			rootNode = tree.Nodes.Add("My Computer");
			rootNode.ImageIndex = ICO_MYCOMP;
			string[] sDrives = Directory.GetLogicalDrives();
			for(int i=0; i<sDrives.Length; i++)
			{
				DirNode drive = new DirNode(sDrives[i].Replace("\\", ""), sDrives[i]);
				drive.ImageIndex = GetDriveIcon(sDrives[i]);
				rootNode.Nodes.Add( drive );
			}

			rootNode.Expand();

			Location = new Point(x,y);
		}
		/// <summary>
		/// Keeps the full directory path separately from the displayed text. GetFullPath is
		/// settable so a newly labelled folder node can receive its real path.
		/// </summary>
		protected class DirNode : TreeNode
		{
			string fullPath;

			public DirNode(string Name, string sFullPath)
			{
				Text = Name;
				fullPath = sFullPath;
			}
			public string GetFullPath
			{
				get	{return fullPath;}
				set	{fullPath = value;}
			}
		}
		/// <summary>
		/// Fixed, RAM disk, unknown and no-root drives all fall back to ICO_DRIVE.
		/// </summary>
		private int GetDriveIcon(String sRoot)
		{
			switch( FileUtil.GetDriveType(sRoot) )
			{
				case FileUtil.DRIVE_CDROM:
					return ICO_CDROM;
				case FileUtil.DRIVE_REMOTE:
					return ICO_NETWORK;
				case FileUtil.DRIVE_REMOVABLE:
					return ICO_FLOPPY;
				default:
					return ICO_DRIVE;
			}

		}
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(fSelectDir));
			this.tree = new System.Windows.Forms.TreeView();
			this.imageList1 = new System.Windows.Forms.ImageList(this.components);
			this.panelBottom = new System.Windows.Forms.Panel();
			this.btnCancel = new System.Windows.Forms.Button();
			this.btnOK = new System.Windows.Forms.Button();
			this.contextMenu1 = new System.Windows.Forms.ContextMenu();
			this.popMenuCreateSubdirectory = new System.Windows.Forms.MenuItem();
			this.panelBottom.SuspendLayout();
			this.SuspendLayout();
			// 
			// tree
			// 
			this.tree.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tree.ImageList = this.imageList1;
			this.tree.Name = "tree";
			this.tree.Size = new System.Drawing.Size(292, 271);
			this.tree.TabIndex = 0;
			this.tree.MouseUp += new System.Windows.Forms.MouseEventHandler(this.treeMouseUp);
			this.tree.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.treeAfterSelect);
			this.tree.KeyUp += new System.Windows.Forms.KeyEventHandler(this.treeKeyUp);
			this.tree.DoubleClick += new System.EventHandler(this.treeDoubleClick);
			this.tree.AfterLabelEdit += new System.Windows.Forms.NodeLabelEditEventHandler(this.treeAfterLabelEdit);
			// 
			// imageList1
			// 
			this.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
			this.imageList1.ImageSize = new System.Drawing.Size(16, 16);
			this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
			this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
			// 
			// panelBottom
			// 
			this.panelBottom.BackColor = System.Drawing.Color.LightSteelBlue;
			this.panelBottom.Controls.AddRange(new System.Windows.Forms.Control[] {
																					  this.btnCancel,
																					  this.btnOK});
			this.panelBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.panelBottom.Location = new System.Drawing.Point(0, 271);
			this.panelBottom.Name = "panelBottom";
			this.panelBottom.Size = new System.Drawing.Size(292, 32);
			this.panelBottom.TabIndex = 1;
			// 
			// btnCancel
			// 
			this.btnCancel.BackColor = System.Drawing.Color.Lavender;
			this.btnCancel.Location = new System.Drawing.Point(176, 8);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(72, 20);
			this.btnCancel.TabIndex = 3;
			this.btnCancel.Text = "Cancel";
			this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
			// 
			// btnOK
			// 
			this.btnOK.BackColor = System.Drawing.Color.Lavender;
			this.btnOK.Location = new System.Drawing.Point(48, 8);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(72, 20);
			this.btnOK.TabIndex = 2;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// contextMenu1
			// 
			this.contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						 this.popMenuCreateSubdirectory});
			// 
			// popMenuCreateSubdirectory
			// 
			this.popMenuCreateSubdirectory.Index = 0;
			this.popMenuCreateSubdirectory.Text = "New Folder";
			this.popMenuCreateSubdirectory.Click += new System.EventHandler(this.popMenuCreateSubdirectory_Click);
			// 
			// fSelectDir
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(292, 303);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.tree,
																		  this.panelBottom});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "fSelectDir";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Select a Directory";
			this.KeyUp += new System.Windows.Forms.KeyEventHandler(this.treeKeyUp);
			this.panelBottom.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		#region Directory View Help Functions

		/// <summary>
		/// Rebuilds the selected node's children from disk on every selection, so the tree reflects
		/// changes made outside the dialog. The path-finding methods call it directly with a null
		/// e, so it reads the node from tree.SelectedNode. An unready drive or an access error
		/// shows a message and leaves sPath unchanged.
		/// </summary>
		private void treeAfterSelect(object sender, TreeViewEventArgs e)
		{ 
			//Node to Expand 
			TreeNode selNode = tree.SelectedNode;	
        
			if(selNode == null) return;
			// A single-space text marks the placeholder from popMenuCreateSubdirectory_Click,
			// which has no directory yet.
			if(selNode.Text == " ") return;
			
			if(selNode == rootNode)	// if current node is root node
			{
				rootNode.Expand();
            
			}
			else 
			{ 

				// Clearing first prevents duplicate children when a node is selected again.
				selNode.Nodes.Clear();
				try
				{
					DirNode myNode = (DirNode)selNode;
					DirectoryInfo fdir = new DirectoryInfo(myNode.GetFullPath);
					DirectoryInfo[] directories = fdir.GetDirectories();
					for(int i=0; i<directories.Length; i++)
					{
						DirNode buff =new DirNode(directories[i].Name, directories[i].FullName);
						buff.ImageIndex = ICO_FOLDER;
						myNode.Nodes.Add(buff);
					}
					selNode.Expand();

					// Depth picks the selected-state icon: root, then drive, then folder.
					if(selNode.Parent == null)
						tree.SelectedImageIndex = ICO_MYCOMP;
					else if(selNode.Parent.Parent == null)
						tree.SelectedImageIndex = ICO_DRIVE;
					else 
						tree.SelectedImageIndex = ICO_FOLDER;
					sPath = myNode.GetFullPath;
				}
				catch (Exception caught)
				{
					MessageBox.Show("Error (drive may not be ready)\n" + caught.Message);
				}
				
			}
		}

		/// <summary>
		/// Also attached to the form's KeyUp. Enter closes the dialog. Delete removes the selected
		/// folder, and on a shell result of 0 selects the parent, which reloads its children
		/// without the deleted folder.
		/// </summary>
		private void treeKeyUp(object sender, KeyEventArgs e)
		{
			if(e.KeyCode == Keys.Enter)
				this.DialogResult = DialogResult.OK;	// ends ShowDialog (Hide leaves the owner disabled on Mono)
			else if(e.KeyCode == Keys.Delete)
			{
				if(tree.SelectedNode.Parent == null)
					return;				// Don't delete "My Computer"
				string path = ((DirNode)tree.SelectedNode).GetFullPath;
				// Two options apply: eConfirmDelete asks here first, and eConfirmEveryDelete
				// decides whether the shell prompts as well.
				if(userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmDelete))
					if(MessageBox.Show(this, "Delete the directory " + path + "?", "Confirm Delete", System.Windows.Forms.MessageBoxButtons.OKCancel) != DialogResult.OK)
						return;

				if(FileUtil.DeleteViaRecycler(this.Handle, path, userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmEveryDelete)) == 0)
					tree.SelectedNode = tree.SelectedNode.Parent;
			}
		}

		private void treeDoubleClick(object sender, System.EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
		}
		#endregion

		/// <summary>
		/// Each read shows the dialog modally and blocks until it is hidden. Setting expands the
		/// tree along the given path for as many segments as match existing nodes.
		/// </summary>
		public string Path
		{
			get { 
				this.ShowDialog(ownerForm);
				return sPath;
			}
			set {
				sPath = value;
				// For \\srv\share\dir, Split gives "", "", "srv", "share", "dir". The share is
				// added under the root as its own node because it is not a logical drive, and the
				// segments from index 4 onward are walked by findTVDirShare.
				if(sPath.StartsWith("\\\\"))
				{
					String[] subDirs = sPath.Split(new char[]{'\\'} );
					if(subDirs.Length > 3)	//OK, \\\\ is illegal so subDirs[0] is "" and subDirs[1] is ""
					{
						String sPath1 = "\\\\" + subDirs[2] + "\\" + subDirs[3];

						DirNode n = new DirNode(sPath1, sPath1+"\\");
						n.SelectedImageIndex = ICO_NETWORK;
						n.ImageIndex = ICO_NETWORK;
						rootNode.Nodes.Add(n);
						tree.SelectedNode = n;

						findTVDirShare(subDirs);
					}
				} else
					findTVDir(sPath);
			}
		}

		/// <summary>
		/// Splits C:\dir\sub into "C:", "dir" and "sub", and matches each segment against the
		/// children of the previous match. Each match is selected and loaded so the next level
		/// exists, and the walk stops silently at the first segment with no match. A trailing
		/// backslash leaves an empty last segment, which matches nothing.
		/// </summary>
		private void findTVDir(String path)
		{
			string[] subDirs   = path.Split(new char[]{System.IO.Path.DirectorySeparatorChar} );
			if(path.StartsWith("/"))
				subDirs[0] = "/";	// the root "/" is the one drive node here
			DirNode  dirNode;

			System.Windows.Forms.TreeNodeCollection nodes   = rootNode.Nodes;
			for(int i=0;i<subDirs.Length;i++)
			{
				dirNode = findTVNode(nodes, subDirs[i]);
				if(dirNode == null)
					return;
				tree.SelectedNode = dirNode;
				treeAfterSelect(tree, null);
				nodes  = dirNode.Nodes;
			}
		}
		private void findTVDirShare(String[] subDirs)
		{
			DirNode dirNode = (DirNode)tree.SelectedNode;
			treeAfterSelect(tree,null);		// we've just added this node; select it to build the sublists

			TreeNodeCollection nodes = dirNode.Nodes;

			for(int i=4;i<subDirs.Length;i++)
			{
				dirNode = findTVNode(nodes, subDirs[i]);
				if(dirNode == null)
					return;
				tree.SelectedNode = dirNode;
				treeAfterSelect(tree, null);
				nodes  = dirNode.Nodes;
			}
		}

		/// <summary>
		/// Compares displayed text without regard to case and returns the first match or null. The
		/// foreach casts every child to DirNode, which holds because only DirNodes are added below
		/// the root.
		/// </summary>
		private DirNode findTVNode(System.Windows.Forms.TreeNodeCollection nodes, String sDir)
		{
			DirNode match = null;
			foreach (DirNode node in nodes)
				if(node.Text.ToUpper() == sDir.ToUpper())
				{
					match = node;
					break;
				}
			return match;
		}
		private void btnOK_Click(object sender, System.EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
		}
		private void btnCancel_Click(object sender, System.EventArgs e)
		{
			sPath = "";
			this.DialogResult = DialogResult.Cancel;
		}

		/// <summary>
		/// Adds a child whose text is a single space under the selected folder and starts label
		/// editing; the directory itself is created only in treeAfterLabelEdit.
		/// </summary>
		private void popMenuCreateSubdirectory_Click(object sender, System.EventArgs e)
		{
			if(tree.SelectedNode.Parent == null)
				return;			// Don't create subdirs in "My Computer"
			DirNode parentNode = (DirNode)tree.SelectedNode;
			DirNode newNode    = new DirNode(" ", " ");
			newNode.SelectedImageIndex = ICO_FOLDER;
			parentNode.Nodes.Add(newNode);	// add the new node
			tree.SelectedNode = newNode;	// make it the active one for labelling
			tree.Invalidate();				// make sure it's drawn before starting to edit
			tree.LabelEdit = true;			// start to edit
			tree.SelectedNode.BeginEdit();
		}

		/// <summary>
		/// Creates the directory named by the label under the parent node's path and stores that
		/// path in the node. If the label is blank, the edit was cancelled (Label is null), or
		/// creation fails, the placeholder is removed and the parent re-selected. LabelEdit is
		/// switched off afterwards so ordinary nodes stay non-editable.
		/// </summary>
		private void treeAfterLabelEdit(object sender, NodeLabelEditEventArgs e)
		{
			bool bDeleted = true;			// return new node to "unused" state
            TreeNode parentNode = tree.SelectedNode.Parent;	// parent node
			if(e.Label != null && e.Label.Trim() != "")		// if name was entered
			{
				try
				{
					string path = ((DirNode)parentNode).GetFullPath;
					if(!path.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()))	// if parent doesn't end with '\', add one
						path += System.IO.Path.DirectorySeparatorChar;
					path += e.Label;			// add the directory name for the new node
					Directory.CreateDirectory(path);	// create it
					DirNode node = (DirNode)e.Node;
					node.GetFullPath = path;	// set "useful" content to new UNC path, etc
					bDeleted = false;
					sPath    = path;			// make new path (just created) to the one selected
				}
				catch(Exception ex)
				{
					MessageBox.Show(ex.Message);
				}
			}
			if(bDeleted)
			{
				try
				{
					tree.SelectedNode.Remove();	// clean it up
					tree.SelectedNode = parentNode;	// and re-select parent node
				}
				catch
				{}
			}
			tree.LabelEdit = false;
		}

		/// <summary>
		/// Shows the New Folder menu at the pointer on any right-click in the tree; its handler
		/// acts on the current selection, not on the node under the pointer.
		/// </summary>
		private void treeMouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			if(e.Button == MouseButtons.Right)
			{
				contextMenu1.Show(tree, new System.Drawing.Point(e.X, e.Y));
			}
		}
	}
}
