/*
 * Wraps Windows shell and file APIs for the comparison tool. File and Directory do the plain
 * deletes and renames, SHBrowseForFolder with SHGetPathFromIDList gives a folder picker, and
 * GetDriveType classifies drive roots for the folder tree. CopyFiles first runs
 * DoFileReplaceOption to move aside target files that would be overwritten, then copies each
 * source and restores its creation time. Target directories get a trailing separator before names
 * are joined, and GetFileNameFromPath supplies the bare name for both the copy and the backup
 * step. Every member is static and no state is kept between calls.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.IO;

namespace FileCompareNetC
{
	public class FileUtil
	{
		/// <summary>
		/// Operation codes for SHFILEOPSTRUCT.wFunc.
		/// </summary>
		private const short FO_MOVE = 0x0001;
		private const short FO_COPY = 0x0002;
		private const short FO_DELETE = 0x0003;
		private const short FO_RENAME = 0x0004;

		/// <summary>
		/// Flags for SHFILEOPSTRUCT.fFlags; FOF_ALLOWUNDO is what sends deletes to the Recycle Bin
		/// instead of removing them outright.
		/// </summary>
		private const short FOF_NOCONFIRMATION = 0x0010;
        private const short FOF_ALLOWUNDO = 0x0040;
        private const short FOF_NOCONFIRMMKDIR = 0x0200;

		/// <summary>
		/// Flags for BROWSEINFO.ulFlags; BrowseForFolder uses only BIF_RETURNONLYFSDIRS and
		/// BIF_NEWDIALOGSTYLE.
		/// </summary>
		private const uint BIF_RETURNONLYFSDIRS = 0x0001;
		private const uint BIF_DONTGOBELOWDOMAIN = 0x0002;
		private const uint BIF_STATUSTEXT = 0x0004;
		private const uint BIF_RETURNFSANCESTORS = 0x0008;
		private const uint BIF_EDITBOX = 0x0010;
		private const uint BIF_VALIDATE = 0x0020;
		private const uint BIF_NEWDIALOGSTYLE = 0x0040;
		private const uint BIF_USENEWUI = (BIF_NEWDIALOGSTYLE | BIF_EDITBOX);
		private const uint BIF_BROWSEINCLUDEURLS = 0x0080;
		private const uint BIF_BROWSEFORCOMPUTER = 0x1000;
		private const uint BIF_BROWSEFORPRINTER = 0x2000;
		private const uint BIF_BROWSEINCLUDEFILES = 0x4000;
		private const uint BIF_SHAREABLE = 0x8000;

		/// <summary>
		/// Passed by reference to SHBrowseForFolder, so the field order must match the shell's
		/// BROWSEINFO layout and must not be changed.
		/// </summary>
		public struct BROWSEINFO
		{
			public IntPtr hwndOwner;
			public IntPtr pidlRoot;
			public IntPtr pszDisplayName;
			public string lpszTitle;
			public uint ulFlags;
			public IntPtr lpfn;
			public int lParam;
			public IntPtr iImage;
  		}
		/// <summary>
		/// pFrom and pTo are read by the shell as double-null-terminated path lists, which is why
		/// callers append '\0' to a single path and marshalling adds the final terminator.
		/// </summary>
		protected struct SHFILEOPSTRUCT
		{
			public IntPtr hwnd;
			public int wFunc;
			public string pFrom;
			public string pTo;
			public short fFlags;
			public int fAnyOperationsAborted;
			public int hNameMappings;
			public string lpszProgressTitle;
		}
		[DllImport("shell32.dll")]
		private static extern int SHFileOperation(ref SHFILEOPSTRUCT SHOpStruct);

		[DllImport("Shell32.dll")]  
		private static extern IntPtr SHBrowseForFolder (ref BROWSEINFO lpbi);
		
		[DllImport("Shell32.dll")]  
		private static extern uint SHGetPathFromIDList(IntPtr pidl, IntPtr pszPath);

		/// <summary>
		/// Returns one of the DRIVE_* values below; fSelectDir.GetDriveIcon uses it to pick tree
		/// icons.
		/// </summary>
		public static uint GetDriveType(String lpRootPathName)
		{ return (uint)new DriveInfo(lpRootPathName).DriveType; }
		
		public const uint DRIVE_UNKNOWN = 0;
		public const uint DRIVE_NO_ROOT_DIR = 1;
		public const uint DRIVE_REMOVABLE = 2;
		public const uint DRIVE_FIXED = 3;
		public const uint DRIVE_REMOTE = 4;
		public const uint DRIVE_CDROM = 5;
		public const uint DRIVE_RAMDISK = 6;

		/// <summary>
		/// Byte size of each unmanaged buffer allocated in BrowseForFolder.
		/// </summary>
		public const int MAX_PATH =  260;

		/// <summary>
		/// Builds a fixed five-character column with one slot each for Archive, ReadOnly, System,
		/// Hidden and Compressed, in that order, and a space where the flag is clear. For example,
		/// a read-only hidden file gives " R H ".
		/// </summary>
		public static string decodeAttributes(FileAttributes attr)
		{
			string strAttributes = (( attr & FileAttributes.Archive) == FileAttributes.Archive)	? "A" : " ";
			strAttributes += (		( attr & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)	? "R" : " ";
			strAttributes += (		( attr & FileAttributes.System) == FileAttributes.System)		? "S" : " ";
			strAttributes += (		( attr & FileAttributes.Hidden) == FileAttributes.Hidden)		? "H" : " ";
			strAttributes += (		( attr & FileAttributes.Compressed) == FileAttributes.Compressed)	? "C" : " ";
			
			return strAttributes;
		}

		/// <summary>
		/// Reads the whole file into one buffer, passes it to cCRC32.ComputeCRC and returns the
		/// value formatted as uppercase hexadecimal. Any exception, such as an unreadable file,
		/// yields "N/A" instead.
		/// </summary>
		public static string ComputeCRC( FileInfo oFileInfo )
		{
			FileStream oFileStream = null;
			string strResult = "";

			try
			{
				oFileStream = oFileInfo.OpenRead();

				int iFileSize = (int) oFileInfo.Length;

				byte[] binaryData = new byte[ iFileSize ];

				oFileStream.Read(binaryData, 0, iFileSize);
				// The stream is closed before the checksum is computed, so the file handle is
				// released early.
				oFileStream.Close();
				oFileStream = null;

				cCRC32 oCRC32 = new cCRC32();

				strResult = oCRC32.ComputeCRC(ref binaryData).ToString("X");
			}
			catch
			{
				strResult = "N/A";
			}
			finally
			{
				if(oFileStream != null)
					oFileStream.Close();
			}
			return strResult;
		}
        /// <summary>
        /// Deletes a file or directory (with its contents); there is no Recycle Bin here
        /// </summary>
		public static int DeleteViaRecycler(IntPtr hWnd, FileInfo fileInfo, bool askConfirm)
		{
			return DeleteViaRecycler(hWnd,fileInfo.FullName, askConfirm);
		}
		/// <summary>
		/// Returns 0 on success; fSelectDir moves its selection to the parent only on 0. When
		/// askConfirm is true the user is asked first, and a refusal or an error returns 1.
		/// </summary>
		public static int DeleteViaRecycler(IntPtr hWnd, string path, bool askConfirm)
		{
			if(askConfirm && MessageBox.Show("Delete " + path + "?", "Confirm Delete", MessageBoxButtons.OKCancel) != DialogResult.OK)
				return 1;
			try
			{
				if(Directory.Exists(path))
					Directory.Delete(path, true);
				else
					File.Delete(path);
			}
			catch(Exception ex)
			{
				MessageBox.Show(ex.Message);
				return 1;
			}
			return 0;
		}

		/// <summary>
		/// Stops at the first failing path. Earlier files stay deleted, later ones are not
		/// attempted, the error is shown, and false is returned.
		/// </summary>
		public static bool DeleteFiles(string[] filePaths)
		{
			bool bResult = true;

			try
			{
				for(int i=0; i<filePaths.Length; i++)
					File.Delete(filePaths[i]);
			}
			catch(Exception ex)
			{
				MessageBox.Show(ex.Message);
				bResult = false;
			}

			return bResult;
		}
		/// <summary>
		/// Shows the shell folder picker owned by hWnd and converts the returned item ID list to a
		/// file-system path, read back as ANSI. Returns an empty string when the user cancels.
		/// </summary>
		public static string BrowseForFolder(IntPtr hWnd)
		{
			BROWSEINFO browseInfo = new BROWSEINFO();
			
			IntPtr buffer = Marshal.AllocHGlobal(MAX_PATH); 

			browseInfo.hwndOwner = hWnd;
			browseInfo.lpszTitle = "Select a directory";
			browseInfo.ulFlags = BIF_RETURNONLYFSDIRS | BIF_NEWDIALOGSTYLE;
			browseInfo.pszDisplayName = buffer;
			
			IntPtr pidlRet =  SHBrowseForFolder (ref browseInfo);
			Marshal.FreeHGlobal(buffer);
			if(pidlRet == IntPtr.Zero)
				return "";

			IntPtr buffer2 = Marshal.AllocHGlobal(MAX_PATH); 
			SHGetPathFromIDList (pidlRet, buffer2);
			string strRet = Marshal.PtrToStringAnsi( buffer2 );
			Marshal.FreeHGlobal(buffer2);
			Marshal.FreeCoTaskMem(pidlRet);

			return strRet;
		}

		/// <summary>
		/// Overwrites existing targets after backing them up according to
		/// options.BackupReplacedOption. The creation time is read from the source before the copy
		/// and reapplied afterwards, because File.Copy stamps the new file with the time of
		/// copying. On failure the message is shown and false returned, and files already copied
		/// stay in place.
		/// </summary>
		public static bool CopyFiles(string[] fileList, string targetDir, UserOptions options)
		{
			try
			{
				if( ! targetDir.EndsWith(Path.DirectorySeparatorChar.ToString()) )
					targetDir += Path.DirectorySeparatorChar;

				// Must run before the copy loop, because the overwriting copy would otherwise
				// destroy the old target content.
				DoFileReplaceOption(fileList, targetDir, options.BackupReplacedOption);

				DateTime dtFileDate;
				string targetFile;

				for(int i=0; i<fileList.Length; i++)
				{
					dtFileDate = File.GetCreationTime( fileList[i] );
					targetFile = targetDir + GetFileNameFromPath(fileList[i]);
					File.Copy(fileList[i], targetFile, true);
					File.SetCreationTime(targetFile, dtFileDate);
				}
                return true;
			}
			catch(Exception ex)
			{
				MessageBox.Show(ex.Message);
				return false;
			}
		}

		/// <summary>
		/// Returns the source paths whose file name already exists in targetDir, each followed by
		/// "\n". An empty string means no file would be overwritten.
		/// </summary>
		public static string FindReplaceFiles(string[] fileList, string targetDir)
		{
			string replaceFiles="";
			if( ! targetDir.EndsWith(Path.DirectorySeparatorChar.ToString()) )
				targetDir += Path.DirectorySeparatorChar;
			for(int i=0; i<fileList.Length; i++)
				if( File.Exists( targetDir + GetFileNameFromPath(fileList[i]) ))
					replaceFiles += fileList[i] + "\n";
			return replaceFiles;
		}

		/// <summary>
		/// eAddBakExtension renames an existing target to name + ".BAK" (File.Move),
		/// deleting any older .BAK first. Any other non-none option moves it into a Backup
		/// subfolder, replacing an earlier backup of the same name. Example: target C:\Out\ and
		/// source D:\a.txt give C:\Out\a.txt.BAK or C:\Out\Backup\a.txt.
		/// </summary>
		private static void DoFileReplaceOption(string[] fileList, string targetDir, int replaceOption)
		{
			if(replaceOption == UserOptions.eBackupReplaced.eNever)
				return;
			FileInfo fileInfo;
			string   backupFilePath;
			string backupDir = targetDir + "Backup" + Path.DirectorySeparatorChar;
			for(int i=0; i<fileList.Length; i++)
			{
				fileInfo = new FileInfo(targetDir + GetFileNameFromPath(fileList[i]));
				if(fileInfo.Exists)
				{
					if(replaceOption == UserOptions.eBackupReplaced.eAddBakExtension)
					{
						backupFilePath = fileInfo.FullName + ".BAK";
						if(File.Exists(backupFilePath))
							File.Delete(backupFilePath);
						RenameViaSHFileOp(fileInfo.FullName, backupFilePath);
					}
					else
					{
						// An old backup is looked for only when the folder already existed, since
						// a newly created folder holds none.
						if(! Directory.Exists(backupDir))
							Directory.CreateDirectory(backupDir);
						else if(File.Exists( backupDir + fileInfo.Name))
							File.Delete(backupDir + fileInfo.Name);
						fileInfo.MoveTo(backupDir + fileInfo.Name);
					}
				}
			}
		}

		/// <summary>
		/// Renames with no confirmation prompt; a failure throws (for example when the new name
		/// exists already).
		/// </summary>
		public static bool RenameViaSHFileOp(string filePath, string newFilePath)
		{
			File.Move(filePath, newFilePath);
			return true;
		}

		/// <summary>
		/// Returns the text after the last separator, so C:\dir\f.txt gives f.txt. With no
		/// separator, LastIndexOf gives -1, Substring starts at 0, and the whole string is
		/// returned.
		/// </summary>
		private static string GetFileNameFromPath(string path)
		{
			int iLastSlash = path.LastIndexOf(Path.DirectorySeparatorChar);
			return path.Substring(iLastSlash+1);
		}
		/// <summary>
		/// Flips only the Archive flag and writes the attributes back. Subtracting clears the bit
		/// correctly here because that branch runs only when the bit is set.
		/// </summary>
		public static void ToggleArchive(String path)
		{
			FileAttributes fileAttrib = File.GetAttributes(path);
			if((fileAttrib & FileAttributes.Archive) == FileAttributes.Archive)
				fileAttrib -= (int)FileAttributes.Archive;
			else
				fileAttrib |= FileAttributes.Archive;
			
			File.SetAttributes(path, fileAttrib);
		}
	}
}
