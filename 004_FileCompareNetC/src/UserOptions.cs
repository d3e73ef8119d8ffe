/*
 * Per-user settings kept as integer values under one key in HKEY_CURRENT_USER. The constructor
 * reads every value, creates the key if it is absent, and uses defaults for missing values.
 * Setters change only the fields, and nothing reaches the registry until WriteOptions. The CRC
 * limit is stored in bytes and split into a number and a unit for display.
 */
using Microsoft.Win32;

namespace FileCompareNetC
{
	public class UserOptions
	{
		static private readonly string APPKEY = @"Software\ElmeVio\FileCompareNet";

		#region Enums
		public enum ConfirmOption
		{
			eConfirmCopy=0,
			eConfirmDelete,
			eConfirmEveryDelete,
			eConfirmReplace
		}

		public class eBackupReplaced
		{
			public const int	eNever=0;
			public const int	eAddBakExtension=1;
			public const int	eCopyToBackupDir=2;
		}
		#endregion

		private int maxCRCFileSize;

		#region	Confirm
		private bool confirmCopy;
		private bool confirmDelete;
		private bool confirmEveryDelete;
		private bool confirmReplace;
		#endregion

		private int backupReplaced;

		public UserOptions()
		{
			RegistryKey rk;
		
			#region Get User Options
			rk=Registry.CurrentUser.OpenSubKey(APPKEY);
			if(rk==null)
				rk=Registry.CurrentUser.CreateSubKey(APPKEY);

			// Missing values default to 1 MB, all confirmations on and .BAK backups; booleans are
			// stored as 1 or 0.
			maxCRCFileSize=(int)rk.GetValue("MaxCRCFileSize",1*1024*1024);  // default 1 megabyte

			confirmCopy=((int)rk.GetValue("ConfirmCopy",1)==1);
			confirmDelete=((int)rk.GetValue("ConfirmDelete",1)==1);
			confirmEveryDelete=((int)rk.GetValue("ConfirmEveryDelete",1)==1);
			confirmReplace=((int)rk.GetValue("ConfirmReplace",1)==1);

			backupReplaced=(int)rk.GetValue("BackupReplacedFiles",eBackupReplaced.eAddBakExtension);
			rk.Close();
			#endregion
		}

		public void WriteOptions()
		{
			// Opened writable. The key exists because the constructor creates it when it is
			// missing.
			RegistryKey rk=Registry.CurrentUser.OpenSubKey(APPKEY,true);

			rk.SetValue("MaxCRCFileSize",maxCRCFileSize);
			rk.SetValue("ConfirmCopy",confirmCopy?1:0);
			rk.SetValue("ConfirmDelete",confirmDelete?1:0);
			rk.SetValue("ConfirmEveryDelete",confirmEveryDelete?1:0);
			rk.SetValue("ConfirmReplace",confirmReplace?1:0);
			rk.SetValue("BackupReplacedFiles",backupReplaced);
			rk.Close();
		}

		public int MaxCRCFileSize
		{
			get { return maxCRCFileSize; }
		}

		/// <summary>
		/// Uses the largest unit the size reaches, with integer division. For 1,572,864 bytes this
		/// gives 1 and MaxCRCFileSizeMeasure gives 2, so saving back from the dialog stores
		/// 1,048,576.
		/// </summary>
		public int MaxCRCFileSizeUnits
		{
			get	{	if(maxCRCFileSize>=1048576)
						return maxCRCFileSize/1048576;
					else if(maxCRCFileSize>=1024)
						return maxCRCFileSize/1024;
					return maxCRCFileSize;
			}
		}

		public int MaxCRCFileSizeMeasure
		{
			get	{	if(maxCRCFileSize>=1048576)
						return 2;
					else if(maxCRCFileSize>=1024)
						return 1;
					return 0;
			}
		}

		public void SetMaxCRCFileSize(int size,int measure)
		{
			// Measure follows the cbCRCSize order: 0 bytes, 1 KB, 2 MB. Any other value, such as
			// -1, leaves the limit unchanged. The products are int arithmetic, and from 2048 MB up
			// they exceed the int range.
			switch(measure)
			{
				case 0:
					// bytes
					maxCRCFileSize=size;
					break;
				case 1:
					// KBytes
					maxCRCFileSize=size*1024;
					break;
				case 2:
					// MBytes
					maxCRCFileSize=size*1048576;
					break;
				default:
					break;
			}
		}

		public void SetConfirmOption(ConfirmOption opt,bool optYN)
		{
			switch(opt)
			{
				case ConfirmOption.eConfirmCopy:
					confirmCopy=optYN;
					break;
				case ConfirmOption.eConfirmDelete:
					confirmDelete=optYN;
					break;
				case ConfirmOption.eConfirmEveryDelete:
					confirmEveryDelete=optYN;
					break;
				case ConfirmOption.eConfirmReplace:
					confirmReplace=optYN;
					break;
			}
		}

		public bool GetConfirmOption(ConfirmOption opt)
		{
			switch(opt)
			{
				case ConfirmOption.eConfirmCopy:
					return confirmCopy;
				case ConfirmOption.eConfirmDelete:
					return confirmDelete;
				case ConfirmOption.eConfirmEveryDelete:
					return confirmEveryDelete;
				case ConfirmOption.eConfirmReplace:
					return confirmReplace;
				default:
					break;
			}
			// An undefined option value falls through to the copy setting.
			return confirmCopy;
		}

		public int BackupReplacedOption
		{
			get	{ return backupReplaced; }
			set	{ backupReplaced=value; }
		}
	}
}
