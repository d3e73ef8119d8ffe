// Stand-in for the FileListBox of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
// which Mono doesn't have: lists the names of the files in Path.
namespace Microsoft.VisualBasic.Compatibility.VB6
{
	using System;
	using System.IO;
	using System.Windows.Forms;

	public class FileListBox : ListBox
	{
		private string sPath;

		public FileListBox()
		{
			Path = Directory.GetCurrentDirectory();
		}

		public string Path
		{
			get { return sPath; }
			set
			{
				string sFull = DirListBox.FullPath(value);
				string[] aFiles = Directory.GetFiles(sFull);
				for (int i = 0; i < aFiles.Length; i++) aFiles[i] = System.IO.Path.GetFileName(aFiles[i]);
				Array.Sort(aFiles, StringComparer.OrdinalIgnoreCase);
				BeginUpdate();
				Items.Clear();
				Items.AddRange(aFiles);
				EndUpdate();
				sPath = sFull;
			}
		}
	}
}
