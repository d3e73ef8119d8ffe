/*
 * Pairs two file lists with their ListViews, left at index 0 and right at index 1, and handles
 * comparing, filtering, sorting and archive toggling for both. CompareLists matches right records
 * to left ones by name and sets difference flags on both. Refresh then rebuilds one ListView from
 * the cached records through the current filter. RefreshDir rescans one side, compares, and
 * redraws both sides, in that order.
 */
using System;
using System.Collections;
using System.Windows.Forms;

namespace FileCompareNetC
{
	/// <summary>
	/// Summary description for FileListManager.
	/// </summary>
	public class FileListManager
	{
		/// <summary>
		/// All four categories start out shown; SetFilter turns one on or off.
		/// </summary>
		private class Filter {
			public bool	Indentical = true;
			public bool LeftOnly = true;
			public bool RightOnly = true;
			public bool Different = true;
		}

		private Filter	filter = new Filter();

		private const int	LEFT = 0;
		private const int	RIGHT = 1;
		private cFileList[] lists;
		private ListView[]	listView;
		private int[]	sortColumn;
		public FileListManager(ListView leftLV, ListView rightLV) {
			this.listView = new ListView[2];
			this.lists = new cFileList[2];
			sortColumn = new int[2];
			this.sortColumn[LEFT] = 0;
			this.listView[LEFT] = leftLV;
			this.lists[LEFT] = new cFileList();
			this.lists[LEFT].FileListView = leftLV;

			this.sortColumn[RIGHT] = 0;
			this.listView[RIGHT] = rightLV;
			this.lists[RIGHT] = new cFileList();
			this.lists[RIGHT].FileListView = rightLV;
		}
		public int[] SortColumn
		{
			get { return this.sortColumn; }
		}
		public SortOrder SortOrder(int listIndex)
		{
			return this.listView[listIndex].Sorting;
		}
		public cFileList LeftFileList
		{
			get { return this.lists[LEFT]; }
			set 
			{
				this.lists[LEFT] = value;
			}
		}
		public cFileList RightFileList
		{
			get { return this.lists[RIGHT]; }
			set
			{
				this.lists[RIGHT] = value;
			}
		}
		public string LeftPath
		{
			set { this.lists[LEFT].Path = value; }
		}
		public string RightPath
		{
			set { this.lists[RIGHT].Path = value; }
		}
		public UserOptions Options
		{
			set
			{
				this.lists[LEFT].Options = value;
				this.lists[RIGHT].Options = value;
			}
		}
		public void CompareLists()
		{
			ArrayList rightArray =this.lists[RIGHT].GetFiles();
			ArrayList leftArray = this.lists[LEFT].GetFiles();
			// Only left records drive the loop, so every right record first counts as one with no
			// match, and each left record's flags are cleared before it is compared.
			foreach (cFileList.DirCache.FileInfoClass fileInfoR in rightArray)
			{
				fileInfoR.OnlyHere = true;
				fileInfoR.SizeDiff = fileInfoR.DateDiff = fileInfoR.CRCDiff = false;
			}
			foreach (cFileList.DirCache.FileInfoClass fileInfoL in leftArray)
			{
				fileInfoL.SizeDiff = fileInfoL.DateDiff = fileInfoL.CRCDiff = false;
				// Names match exactly and case-sensitively, unlike the path check in cFileList.
				cFileList.DirCache.FileInfoClass fileInfoR = FindFileInList(rightArray, fileInfoL.Name);
				if (fileInfoR == null)
					fileInfoL.OnlyHere = true;
				else
				{
					fileInfoL.OnlyHere = false;
					fileInfoR.OnlyHere = false;
					if (fileInfoL.Size != fileInfoR.Size)
					{
						fileInfoL.SizeDiff = true;
						fileInfoR.SizeDiff = true;
					}
					if (fileInfoL.Date != fileInfoR.Date)
					{
						fileInfoL.DateDiff = true;
						fileInfoR.DateDiff = true;
					}
					if (fileInfoL.CRC != fileInfoR.CRC) {
						fileInfoL.CRCDiff = true;
						fileInfoR.CRCDiff = true;
					}
				}
			}
		}

		public void SetFilter(string item, bool Checked)
		{
			// An unknown item leaves the filter unchanged but still redraws both sides.
			switch(item) {
				case "Identical":
					this.filter.Indentical = Checked;
					break;
				case "Left":
					this.filter.LeftOnly = Checked;
					break;
				case "Right":
					this.filter.RightOnly = Checked;
					break;
				case "Different":
					this.filter.Different = Checked;
					break;
			}
			this.Refresh(LEFT);
			this.Refresh(RIGHT);
		}

		public void Refresh(int listIndex)
		{
			ListView	lv = this.listView[listIndex];
			lv.Items.Clear();
			ArrayList	fileList = this.lists[listIndex].GetFiles();
			foreach (cFileList.DirCache.FileInfoClass fileInfo in fileList)
			{
				// One-side-only files are tested only against the Left or Right option for their
				// side; Identical and Different apply to matched files.
				if (fileInfo.OnlyHere)
				{
					if (!this.filter.LeftOnly && listIndex == LEFT)
						continue;
					if (!this.filter.RightOnly && listIndex == RIGHT)
						continue;
				}	else if (!(this.filter.Different && this.filter.Indentical)) {
					bool isDiff = fileInfo.IsDifferent();
					// For example, with Different off, a matched file with a size difference is
					// skipped; with Identical off, a matched file with no flags is skipped; with
					// both off, no matched file is shown.
					if (!this.filter.Different && isDiff != false)
						continue;
					if (!this.filter.Indentical && isDiff != true)
						continue;
				}
				// Column positions here are the indexes SorterClass uses: 0 name, 1 size, 2 date,
				// 3 attributes, 4 CRC, 5 differences.
				ListViewItem	lvi = new ListViewItem(fileInfo.Name);
				lvi.SubItems.Add(fileInfo.Size.ToString());
				lvi.SubItems.Add(fileInfo.Date);
				lvi.SubItems.Add(fileInfo.Attributes);
				lvi.SubItems.Add(fileInfo.CRC);
				lvi.SubItems.Add(fileInfo.Differences());
				lv.Items.Add(lvi);
			}
		}

		public void RefreshDir(int listIndex)
		{
			// The rescan replaces this side's records, so CompareLists must run again to rebuild
			// their flags before the redraw; it changes both sides' flags, so both are redrawn.
			this.lists[listIndex].RefreshDir();
			this.CompareLists();
			this.Refresh(listIndex);
			this.Refresh(listIndex == LEFT ? RIGHT : LEFT);
		}
		public void RenameFileInCache(int listIndex, string oldName, string newName)
		{
			// Only the cached name changes; size, date and checksum stay as they were until the
			// next rescan.
			cFileList.DirCache.FileInfoClass fileInfo = FindFileInList(this.lists[listIndex].GetFiles(), oldName);
			if (fileInfo == null)
				throw new Exception("Cannot find " + oldName + " in file cache");
			fileInfo.Name = newName;
		}
		private cFileList.DirCache.FileInfoClass FindFileInList(ArrayList files, string name)
		{
			cFileList.DirCache.FileInfoClass	f = null;
			foreach (cFileList.DirCache.FileInfoClass fileInfo in files)
				if (fileInfo.Name == name)
				{
					f = fileInfo;
					break;
				}
			return f;
		}

		public void ToggleArchive(int listIndex)
		{
			string	path = this.lists[listIndex].Path;
			// Adds a trailing separator so each selected item's text, the file name in column 0,
			// can be appended as the full path.
			if (!path.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()))
				path += System.IO.Path.DirectorySeparatorChar;
			// Selected items are read before RefreshDir, whose redraw clears the ListView.
			foreach (ListViewItem fnm in this.listView[listIndex].SelectedItems)
				FileUtil.ToggleArchive(path + fnm.Text);
			this.RefreshDir(listIndex);
		}
		public void ApplySort(int listIndex, int sortCol, SortOrder sortOrder)
		{
			this.listView[listIndex].Sorting = sortOrder;
			// With None, the previous sorter and recorded column are left in place.
			if (sortOrder == System.Windows.Forms.SortOrder.None)
				return;
			this.listView[listIndex].ListViewItemSorter = new SorterClass(sortCol, sortOrder);
			this.sortColumn[listIndex] = sortCol;
		}

		public class SorterClass : IComparer
		{
			public SorterClass(int iCol, System.Windows.Forms.SortOrder ord)
			{
				this.col = iCol;
				this.order = ord;
			}
			int col;
			System.Windows.Forms.SortOrder order;

			public int Compare(Object x, Object y) 
			{
				System.Windows.Forms.ListViewItem aa, bb;
				aa = (System.Windows.Forms.ListViewItem) x;
				bb = (System.Windows.Forms.ListViewItem) y;
				// Column 1 holds the size as digits, so it is compared as a number: 9 sorts before
				// 10, where text comparison would put 10 first.
				if (col != 1)
				{
					// string
					if (this.order == System.Windows.Forms.SortOrder.Ascending)
						return string.Compare(aa.SubItems[col].Text,  bb.SubItems[col].Text, true);
					else
						return -string.Compare(aa.SubItems[col].Text,  bb.SubItems[col].Text, true);
				}
				else
				{
					// decimal number
					decimal sizeA = System.Convert.ToDecimal(aa.SubItems[1].Text);
					decimal sizeB = System.Convert.ToDecimal(bb.SubItems[1].Text);
					if (this.order == System.Windows.Forms.SortOrder.Ascending)
						return decimal.Compare(sizeA, sizeB);
					else
						return -decimal.Compare(sizeA, sizeB);
				}
			}
		}
	}
}
