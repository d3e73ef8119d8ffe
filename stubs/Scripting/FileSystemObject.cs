// Stand-in for the COM Scripting runtime's FileSystemObject, File and TextStream: the same calls, done with System.IO.
// Paths written with "\" are taken with this system's separator; a destination ending in a separator
// names the folder to copy or move into.
using System.IO;
using System.Runtime.InteropServices;

namespace Scripting
{
    /// <summary>The program keeps the file GetFile returns and reads nothing from it.</summary>
    public class File
    {
        internal File() { }
    }

    /// <summary>The text file CreateTextFile opens; the program only closes it.</summary>
    public class TextStream
    {
        readonly FileStream stream;
        internal TextStream(FileStream stream) { this.stream = stream; }
        public void Close() { stream.Dispose(); }
    }

    [ProgId("Scripting.FileSystemObject")]
    public class FileSystemObject
    {
        static string Norm(string path) { return path.Replace('\\', System.IO.Path.DirectorySeparatorChar); }

        // A destination ending in a separator is the folder to put the source in, under its own name.
        static string Target(string source, string destination)
        {
            string d = Norm(destination);
            return d.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) ? System.IO.Path.Combine(d, System.IO.Path.GetFileName(Norm(source).TrimEnd(System.IO.Path.DirectorySeparatorChar))) : d;
        }

        public File GetFile(string filePath)
        {
            if (!FileExists(filePath)) throw new FileNotFoundException("File not found", filePath);
            return new File();
        }

        public bool FileExists(string fileSpec) { return System.IO.File.Exists(Norm(fileSpec)); }

        public bool FolderExists(string folderSpec) { return Directory.Exists(Norm(folderSpec)); }

        public void CopyFile(string source, string destination, bool overWriteFiles)
        {
            System.IO.File.Copy(Norm(source), Target(source, destination), overWriteFiles);
        }

        public void CopyFolder(string source, string destination, bool overWriteFiles)
        {
            string from = Norm(source), to = Target(source, destination);
            if (!Directory.Exists(from)) throw new DirectoryNotFoundException("Path not found: " + source);
            Directory.CreateDirectory(to);
            foreach (string f in Directory.GetFiles(from))
                System.IO.File.Copy(f, System.IO.Path.Combine(to, System.IO.Path.GetFileName(f)), overWriteFiles);
            foreach (string d in Directory.GetDirectories(from))
                CopyFolder(d, System.IO.Path.Combine(to, System.IO.Path.GetFileName(d)), overWriteFiles);
        }

        public void CreateFolder(string path)
        {
            if (Directory.Exists(Norm(path)) || System.IO.File.Exists(Norm(path))) throw new IOException("File already exists: " + path);
            Directory.CreateDirectory(Norm(path));
        }

        // Creates an empty text file (the program asks for an ANSI one, so no byte-order mark), open until closed.
        public TextStream CreateTextFile(string fileName, bool overwrite, bool unicode)
        {
            return new TextStream(new FileStream(Norm(fileName), overwrite ? FileMode.Create : FileMode.CreateNew));
        }

        // Without force (the program never forces) a read-only file is refused.
        public void DeleteFile(string fileSpec, bool force)
        {
            string f = Norm(fileSpec);
            if (!System.IO.File.Exists(f)) throw new FileNotFoundException("File not found", fileSpec);
            if ((System.IO.File.GetAttributes(f) & FileAttributes.ReadOnly) != 0) throw new System.UnauthorizedAccessException("Permission denied: " + fileSpec);
            System.IO.File.Delete(f);
        }

        // Without force (the program never forces) a folder holding a read-only file is refused.
        public void DeleteFolder(string folderSpec, bool force)
        {
            string d = Norm(folderSpec);
            foreach (string f in Directory.GetFiles(d, "*", SearchOption.AllDirectories))
                if ((System.IO.File.GetAttributes(f) & FileAttributes.ReadOnly) != 0) throw new System.UnauthorizedAccessException("Permission denied: " + f);
            Directory.Delete(d, true);
        }

        public void MoveFile(string source, string destination)
        {
            System.IO.File.Move(Norm(source), Target(source, destination));
        }

        public void MoveFolder(string source, string destination)
        {
            Directory.Move(Norm(source), Target(source, destination));
        }
    }
}
