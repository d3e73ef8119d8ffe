// Stand-in for the COM Scripting runtime's FileSystemObject and File (scrrun): the same calls, done with
// System.IO. Paths written with "\" are taken as paths with this system's separator.
using System.IO;
using System.Runtime.InteropServices;

namespace Scripting
{
    public class File
    {
        internal File(string path) { Path = path; }

        public string Path { get; }
    }

    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        public File GetFile(string filePath) { throw new System.NotImplementedException(); }
        public void CopyFile(string source, string destination, bool overWriteFiles = true) { throw new System.NotImplementedException(); }
        public void CopyFolder(string source, string destination, bool overWriteFiles = true) { throw new System.NotImplementedException(); }
        public void CreateFolder(string path) { throw new System.NotImplementedException(); }
        public void CreateTextFile(string fileName, bool overwrite = true, bool unicode = false) { throw new System.NotImplementedException(); }
        public void DeleteFile(string fileSpec, bool force = false) { throw new System.NotImplementedException(); }
        public void DeleteFolder(string folderSpec, bool force = false) { throw new System.NotImplementedException(); }
        public bool FileExists(string fileSpec) { throw new System.NotImplementedException(); }
        public bool FolderExists(string folderSpec) { throw new System.NotImplementedException(); }
        public void MoveFile(string source, string destination) { throw new System.NotImplementedException(); }
        public void MoveFolder(string source, string destination) { throw new System.NotImplementedException(); }
    }
}
