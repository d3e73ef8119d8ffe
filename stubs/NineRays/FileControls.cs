// Stand-ins for NineRays' Alvas file controls (NineRays.Windows.Forms.Alvas.FileControls), over the real file
// system: DriveComboBox lists the drives, FolderListBox the folders under its Folder ([..] goes up; a
// double-click opens), FilterComboBox file-name patterns, FileListBox the files of its Folder matching its
// Filter. Linked as set: a drive opens in the FolderListBox, a pattern filters the FileListBox.
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace NineRays.Windows.Forms.Alvas.FileControls
{
    public class DriveComboBox : ComboBox
    {
        public DriveComboBox()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
        }

        /// <summary>The folder list that opens the chosen drive.</summary>
        public FolderListBox FolderListBox { get; set; }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (Items.Count == 0) Items.AddRange(Directory.GetLogicalDrives());
        }

        protected override void OnSelectionChangeCommitted(EventArgs e)
        {
            base.OnSelectionChangeCommitted(e);
            if (FolderListBox != null && SelectedItem != null) FolderListBox.Folder = (string)SelectedItem;
        }
    }

    public class FolderListBox : ListBox
    {
        private class Entry
        {
            public string Path;
            public string Name;
            public override string ToString() { return Name; }
        }

        private string folder;

        public FolderListBox()
        {
            IntegralHeight = false;
            Folder = Environment.CurrentDirectory;
        }

        /// <summary>The selected folder, or the listed one when none is selected. Setting it lists the folders under it.</summary>
        public string Folder
        {
            get { var e = SelectedItem as Entry; return e != null ? e.Path : folder; }
            set
            {
                folder = Path.GetFullPath(value);
                BeginUpdate();
                Items.Clear();
                DirectoryInfo parent = Directory.GetParent(folder);
                if (parent != null) Items.Add(new Entry { Path = parent.FullName, Name = "[..]" });
                try
                {
                    foreach (string dir in Directory.GetDirectories(folder).OrderBy(d => d, StringComparer.OrdinalIgnoreCase))
                        Items.Add(new Entry { Path = dir, Name = Path.GetFileName(dir) });
                }
                catch (UnauthorizedAccessException) { }
                catch (IOException) { }
                EndUpdate();
            }
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            var entry = SelectedItem as Entry;
            if (entry != null) Folder = entry.Path;
        }
    }

    public class FilterComboBox : ComboBox
    {
        public FilterComboBox()
        {
            Items.AddRange(new object[] { "*.*" });
            SelectedIndex = 0;
        }

        /// <summary>The file list filtered by the chosen (or typed) pattern.</summary>
        public FileListBox FileListBox { get; set; }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (FileListBox != null && SelectedItem != null) FileListBox.Filter = (string)SelectedItem;
        }
    }

    public class FileListBox : ListBox
    {
        private string folder;
        private string filter = "*.*";

        public FileListBox()
        {
            IntegralHeight = false;
            Folder = Environment.CurrentDirectory;
        }

        /// <summary>The listed folder.</summary>
        public string Folder
        {
            get { return folder; }
            set { folder = Path.GetFullPath(value); Fill(); }
        }

        /// <summary>File-name patterns, several parted by ';'.</summary>
        internal string Filter
        {
            get { return filter; }
            set { filter = value; Fill(); }
        }

        /// <summary>The selected file's name, without its folder ("" when none).</summary>
        public string FileName
        {
            get { return SelectedItem == null ? "" : (string)SelectedItem; }
        }

        private void Fill()
        {
            BeginUpdate();
            Items.Clear();
            try
            {
                Items.AddRange(filter.Split(';').SelectMany(p => Directory.GetFiles(folder, p.Trim()))
                    .Select(Path.GetFileName).Distinct().OrderBy(f => f, StringComparer.OrdinalIgnoreCase).ToArray<object>());
            }
            catch (UnauthorizedAccessException) { }
            catch (IOException) { }
            EndUpdate();
        }
    }
}
