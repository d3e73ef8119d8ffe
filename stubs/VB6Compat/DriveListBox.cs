// Stand-in for the DriveListBox of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
// which Mono doesn't have: a drop-down list of the machine's drives, the one holding the current folder selected.
namespace Microsoft.VisualBasic.Compatibility.VB6
{
	using System;
	using System.IO;
	using System.Windows.Forms;

	public class DriveListBox : ComboBox
	{
		public DriveListBox()
		{
			DropDownStyle = ComboBoxStyle.DropDownList;
			string sCurrent = Directory.GetCurrentDirectory() + System.IO.Path.DirectorySeparatorChar;
			foreach (DriveInfo oDrive in DriveInfo.GetDrives())
			{
				Items.Add(oDrive.Name);
				if (sCurrent.StartsWith(oDrive.Name.TrimEnd(System.IO.Path.DirectorySeparatorChar) + System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
					&& (SelectedIndex < 0 || oDrive.Name.Length > Drive.Length))
					SelectedIndex = Items.Count - 1;
			}
		}

		/// <summary>The root folder of the selected drive ("C:\" on Windows, "/" or a mount point here).</summary>
		public string Drive
		{
			get { return (string)SelectedItem; }
		}
	}
}
