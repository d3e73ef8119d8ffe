/*
 * Holds a script's text with its file name, language, host kind, last write time and descriptive
 * fields. FileScript fills these from a file on disk: it checks that the file exists, reads all of
 * it, and takes language and host kind from the lower-cased extension. The extension lookups use
 * two tables that are built on first use and kept in ScriptTables. ScriptCollection is a typed
 * list of ScriptSource items with a name and a location.
 */
using System;
using System.IO;
using System.Text;
using System.Collections;
using TorvaTo.Engine;

namespace TorvaTo.Host
{
	internal class ScriptDetails {
		public string Title;
		public string Copyright;
		public string Signature;
		public string Description;
		public string Version;
		public string Prerequisites;
		public string Arguments;
		public string Keywords;
		public string Link;
		public string History;
		public string Comment;
	}

	internal partial class ScriptSource {
		public static readonly string EmptySource;
		protected string FilePath;
		protected string Text;
		protected ScriptLanguage LanguageKind;
		protected ScriptHostKind ExecutionKind;
		protected ScriptDetails Info;
		/// <summary>
		/// DateTime.MinValue means no timestamp; the full constructor and FileScript replace it.
		/// </summary>
		protected DateTime Modified = DateTime.MinValue;
	
		protected ScriptSource() {}
		/// <summary>
		/// A source built without a file: Path stays null, Kind keeps its default, and Info is an
		/// empty ScriptDetails.
		/// </summary>
		private ScriptSource(ScriptLanguage l, string c) {
			Text = c;
			LanguageKind = l;
			Info = new ScriptDetails();
		}

		public ScriptSource(string fn, ScriptLanguage l, ScriptHostKind f, string c, DateTime d, ScriptDetails a)
			: this(fn, l, f, c, d) {
			FilePath = fn;
			LanguageKind = l;
			ExecutionKind = f;
			Text = c;
			Modified = d;
			Info = a;
		}

		public string Path {
			get { return FilePath; } set { FilePath = value; }
		}

		public string Source {
			get { return Text; } set { Text = value; }
		}

		public ScriptLanguage Language {
			get { return LanguageKind; } set { LanguageKind = value; }
		}

		public ScriptHostKind Kind {
			get { return ExecutionKind; } set { ExecutionKind = value; }
		}

		public DateTime LastModified {
			get { return Modified; }
		}

		public ScriptDetails Author {
			get { return Info; }
		}

		/// <summary>
		/// Reads Text.Length, so Source must be set first; a null Text throws
		/// NullReferenceException.
		/// </summary>
		public int SourceLength {
			get { return Text.Length; }
		}
	
		public static ScriptSource Merge(ScriptSource first, ScriptSource second) {
			return MergeSources(first, second);
		}
	}// ScriptSource

	internal sealed class FileScript : ScriptSource {
		private string path, exten;

		public FileScript(string fName) {
			// The check comes before any field is set, so a missing file raises FileNotFound and
			// no object is built.
			if(!File.Exists(fName)) throw new ScriptErrorException(ErrorCode.FileNotFound, new string[] { fName });

			path = fName;
			// Path keeps only the file name, so "C:\s\Run.CS" gives "Run.CS"; FullPath keeps the
			// whole argument and Extension gives ".cs".
			FilePath = System.IO.Path.GetFileName(fName);
			exten = System.IO.Path.GetExtension(fName).ToLower();
			Modified = File.GetLastWriteTime(fName);
			// DetectLanguage runs before DetectKind, so an extension missing from the language
			// table throws here even when DetectKind knows it.
			LanguageKind = DetectLanguage(fName);
			ExecutionKind = DetectKind(fName);
			Info = new ScriptDetails();

			// Encoding.Default is the system ANSI code page; this StreamReader constructor still
			// uses a byte order mark when the file has one.
			StreamReader rdr = new StreamReader(fName, Encoding.Default);
			Text = rdr.ReadToEnd();
			rdr.Close();
		}// FileScript

		public string FullPath {
			get { return path; }
		}

		public string Extension {
			get { return exten; }
		}

		public static ScriptLanguage DetectLanguage(string filePath) {
			// Built once on the first call and shared by every later call through
			// ScriptTables.LanguageExtensions.
			if(ScriptTables.LanguageExtensions == null) {
				Hashtable ht = new Hashtable(20, 0.5f);
				// Nine extensions, in pairs or a triple per language; ".vbs" is not among them, so
				// DetectLanguage rejects it.
				ht.Add(".cs", 0); ht.Add(".csx", 1);
				ht.Add(".vb", 2); ht.Add(".vbx", 3);
				ht.Add(".js", 4); ht.Add(".jsx", 5);
				ht.Add(".vj", 6); ht.Add(".jsl", 7); ht.Add(".vjx", 8);
				ScriptTables.LanguageExtensions = ht;
			}

			ScriptLanguage l;
			string ext = System.IO.Path.GetExtension(filePath).ToLower();
			// A Hashtable returns null for a missing key, which maps to -1 and the UnknownExt
			// throw; "Test.JSX" gives ".jsx", then 5, then JScript.
			object index = ScriptTables.LanguageExtensions[ext];
			switch(index == null ? -1 : (int)index) {
				case  0 :
				case  1 : l = ScriptLanguage.CSharp; break;
				case  2 :
				case  3 : l = ScriptLanguage.VisualBasic; break;
				case  4 :
				case  5 : l = ScriptLanguage.JScript; break;
				case  6 :
				case  7 :
				case  8 : l = ScriptLanguage.VJSharp; break;
				default : throw new ScriptErrorException(ErrorCode.UnknownExt, new string[] { ext });
			}

			return l;
		}// DetectLanguage

		public static ScriptHostKind DetectKind(string filePath)
		{
			// The same lazy pattern as DetectLanguage, with a separate table in
			// ScriptTables.HostKindExtensions.
			if(ScriptTables.HostKindExtensions == null)
			{
				Hashtable ht = new Hashtable(22, 0.5f);
				ht.Add(".cs",  0);
				ht.Add(".vb",  1);
				ht.Add(".js",  2);
				ht.Add(".vj",  3);
				ht.Add(".jsl", 4);
				ht.Add(".csx", 5);
				ht.Add(".vbx", 6);
				ht.Add(".jsx", 7);
				ht.Add(".vjx", 8);
				ht.Add(".vbs", 9);  // vbscript
				ScriptTables.HostKindExtensions = ht;
			}

			ScriptHostKind f;
			string ext = System.IO.Path.GetExtension(filePath).ToLower();
			object index = ScriptTables.HostKindExtensions[ext];
			switch(index == null ? -1 : (int)index)
			{
				case 0 :
				case 1 :
				case 2 :
				case 3 :
				case 4 :
				case 5 :
				case 6 :
				case 7 :
				// Every extension from 0 through 8 gives AspHost; only ".vbs" (9) gives
				// WindowsScriptHost.
				case 8 : f = ScriptHostKind.AspHost; break;
				case 9 : f = ScriptHostKind.WindowsScriptHost; break;
				default : throw new ScriptErrorException(ErrorCode.UnknownExt, new string[] { ext });
			}

			return f;
		}// DetectKind
	}// FileScript

	internal class ScriptCollection : CollectionBase {
		private ScriptLanguage lang;
		private int position;
		private DateTime loadedAt;
		private string name, location;

		public ScriptSource this[int index] {
			// Items come out of CollectionBase's inner List and are cast to ScriptSource on each
			// read.
			get { return (ScriptSource) List[index]; }
		}

		public int Count {
			get { return List.Count; }
		}
		public DateTime LoadedAt {
			get { return loadedAt; }
		}

		public string Location {
			get { return location; }
			set { location = value; }
		}

		public string Name {
			get { return name; }
			set { name = value; }
		}

		public int Position {
			get { return position; }
		}

		public ScriptCollection() {
			loadedAt = DateTime.MinValue;
		}
	}// ScriptCollection
}
