/*
 * Reads one folder's files into cached records holding name, size, creation-time text, attribute
 * text and checksum, plus flags for comparing them with another folder. Set Options before Path:
 * setting Path runs RefreshDir, which reads the checksum size limit copied from Options. Until
 * options are set, that limit is 0, so only empty files get a checksum. Until a path is set,
 * GetFiles returns an empty list. Each RefreshDir builds a new DirCache, so earlier records and
 * their flags are dropped.
 */
using System;
using System.Windows.Forms;
using System.Collections;
using System.IO;

namespace FileCompareNetC
{
	/// <summary>
	/// Summary description for cFileList.
	/// </summary>
	public class cFileList
	{
		private ListView listview;
		private UserOptions userOptions;
		private int maxCRCFileSize;
		private DirCache dirCache;
		private string	sPath = "";

		public class DirCache
		{
			public class FileInfoClass
			{
				private string name;
				private string cRC;
				private string attrStr;
				private string dateStr;
				private long size;
				/// <summary>
				/// New records count as found on this side only until CompareLists matches a
				/// same-named file on the other side.
				/// </summary>
				private bool onlyHere = true;
				private bool crcDiff = false;
				private bool sizeDiff = false;
				private bool dateDiff = false;

				public FileInfoClass(FileInfo fileInfo, int maxCRCFileSize)
				{
					this.name = fileInfo.Name;
					this.size = fileInfo.Length;
					this.attrStr = FileUtil.decodeAttributes(fileInfo.Attributes);
					DateTime dt = fileInfo.CreationTime;
					// Zero-pads every part after the year, so month 3 becomes 03; the two sides
					// are compared as this text, so times within the same second match.
					this.dateStr = dt.Year + "-"
						+ intTo2Char(dt.Month) + "-"
						+ intTo2Char(dt.Day) + " "
						+ intTo2Char(dt.Hour) + ":"
						+ intTo2Char(dt.Minute) + ":"
						+ intTo2Char(dt.Second);
					// Files over the limit get an empty checksum, so two such files with the same
					// name never differ on CRC.
					if (fileInfo.Length <= maxCRCFileSize)
						this.cRC = FileUtil.ComputeCRC(fileInfo);
					else
						this.cRC = "";
				}
				private static String	intTo2Char(int i)
				{
					string s = i.ToString();
					return s.PadLeft(2,'0');
				}
                public string Name
				{
					get { return this.name; }
					set { this.name = value; }
				}
				public long Size
				{
					get  { return this.size; }
				}
				public string Date
				{
					get { return this.dateStr; }
				}
				public string CRC
				{
					get { return this.cRC; }
				}
				public string Attributes
				{
					get { return this.attrStr; }
				}
				public bool OnlyHere
				{
					get { return this.onlyHere; }
					set { this.onlyHere = value; }
				}
				public bool SizeDiff
				{
					set { this.sizeDiff = value; }
				}
				public bool CRCDiff
				{
					set { this.crcDiff = value; }
				}
				public bool DateDiff
				{
					set { this.dateDiff = value; }
				}
				/// <summary>
				/// Returns the set flags joined by commas with the leading comma dropped, so size
				/// and CRC flags give Size,CRC; no flags give an empty string.
				/// </summary>
				public string Differences()
				{
					string	d = "";
					if (this.onlyHere)
						return "Only here";
					if (this.sizeDiff) d = ",Size";
					if (this.dateDiff) d += ",Date";
					if (this.crcDiff) d += ",CRC";
					if (d == "") return "";
					return d.Substring(1);
				}
				public bool IsDifferent()
				{
					return this.sizeDiff || this.crcDiff || this.dateDiff;
				}
			}

			private ArrayList fileCache;

			public DirCache(string dirPath, int maxCRCFileSize)
			{
				DirectoryInfo dirInfo = new DirectoryInfo(dirPath);
				FileInfo[] filesInfo = dirInfo.GetFiles();
				this.fileCache = new ArrayList();
				for (int i = 0; i < filesInfo.Length; i++)
				{
					DirCache.FileInfoClass	f = new DirCache.FileInfoClass(filesInfo[i], maxCRCFileSize);
					this.fileCache.Add(f);
				}
			}

			public ArrayList GetFiles()
			{
				// The synchronized wrapper shares the underlying list, so renames and flag changes
				// made through it change the cached records.
				return ArrayList.Synchronized(this.fileCache);
			}
		}

		public cFileList()
		{
		}
		public ListView FileListView
		{
			set { this.listview = value; }
		}
		public UserOptions Options
		{
			set
			{
				this.userOptions = value;
				this.maxCRCFileSize = this.userOptions.MaxCRCFileSize;
			}
		}
		public string Path
		{
			get { return this.sPath; }
			set
			{
				// The case-insensitive match skips a rescan when the same folder is set again, so
				// the cached records and their flags are kept.
				if (this.sPath.ToUpper() == value.ToUpper()) return;
				this.sPath = value;
				this.RefreshDir();
			}
		}
		public void RefreshDir()
		{
			this.dirCache = new DirCache(this.sPath, this.maxCRCFileSize);
		}
		public ArrayList GetFiles()
		{
			if (this.dirCache == null)
				return new ArrayList();
			return this.dirCache.GetFiles();
		}
	}
}
