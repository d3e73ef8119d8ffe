// Stand-in for the DirListBox of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
// which Mono doesn't have: lists the folders above Path and the folders in it; a double-click opens one.
namespace Microsoft.VisualBasic.Compatibility.VB6
{
	using System;
	using System.Collections.Generic;
	using System.IO;
	using System.Windows.Forms;

	public class DirListBox : ListBox
	{
		private string sPath;
		private List<string> lPaths = new List<string>();

		/// <summary>Raised when Path changes.</summary>
		public event EventHandler Change;

		public DirListBox()
		{
			Path = Directory.GetCurrentDirectory();
		}

		public string Path
		{
			get { return sPath; }
			set
			{
				string sFull = FullPath(value);
				string[] aDirs = Directory.GetDirectories(sFull);
				Array.Sort(aDirs, StringComparer.OrdinalIgnoreCase);
				List<string> lNew = new List<string>();
				for (DirectoryInfo oDir = new DirectoryInfo(sFull); oDir != null; oDir = oDir.Parent)
					lNew.Insert(0, oDir.FullName);
				int iOpen = lNew.Count;
				lNew.AddRange(aDirs);
				BeginUpdate();
				Items.Clear();
				for (int i = 0; i < lNew.Count; i++)
					Items.Add(new string(' ', 2 * Math.Min(i, iOpen)) + (i == 0 ? lNew[0] : System.IO.Path.GetFileName(lNew[i])));
				EndUpdate();
				lPaths = lNew;
				bool bChanged = sFull != sPath;
				sPath = sFull;
				SelectedIndex = iOpen - 1;
				if (bChanged && Change != null) Change(this, EventArgs.Empty);
			}
		}

		protected override void OnDoubleClick(EventArgs e)
		{
			base.OnDoubleClick(e);
			if (SelectedIndex >= 0) Path = lPaths[SelectedIndex];
		}

		/// <summary>The full path, without a trailing separator unless it is a root.</summary>
		internal static string FullPath(string sPath)
		{
			string sFull = System.IO.Path.GetFullPath(sPath);
			return sFull.Length > System.IO.Path.GetPathRoot(sFull).Length ? sFull.TrimEnd(System.IO.Path.DirectorySeparatorChar) : sFull;
		}
	}
}
