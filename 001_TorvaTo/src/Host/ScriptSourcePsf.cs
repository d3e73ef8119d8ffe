/*
 * The other half of ScriptSource: the constructor without descriptive fields, the merge of two
 * sources, the descriptive fields a compiled script declares with ScriptDetailsAttribute, and the
 * Portable Script (.psf) file, an XML file that holds scripts with their fields and text.
 */
using System;
using System.Reflection;
using System.Xml;
using TorvaTo.Engine;

namespace TorvaTo.Host
{
	internal partial class ScriptSource
	{
		public ScriptSource(string fn, ScriptLanguage l, ScriptHostKind f, string c, DateTime d) : this(l, c)
		{
			FilePath = fn;
			ExecutionKind = f;
			Modified = d;
		}

		/// <summary>
		/// Keeps every value the first source has and takes the missing ones from the second.
		/// </summary>
		private static ScriptSource MergeSources(ScriptSource first, ScriptSource second)
		{
			ScriptDetails info = new ScriptDetails();
			foreach (FieldInfo fi in typeof(ScriptDetails).GetFields())
				fi.SetValue(info, fi.GetValue(first.Info) ?? fi.GetValue(second.Info));

			return new ScriptSource(first.FilePath ?? second.FilePath,
				first.LanguageKind != 0 ? first.LanguageKind : second.LanguageKind,
				first.ExecutionKind != 0 ? first.ExecutionKind : second.ExecutionKind,
				first.Text ?? second.Text,
				first.Modified != DateTime.MinValue ? first.Modified : second.Modified, info);
		}

		/// <summary>
		/// A source holding only the fields of the first ScriptDetailsAttribute in the assembly;
		/// Title is the attribute's Script name.
		/// </summary>
		public static ScriptSource Details(Assembly asm)
		{
			ScriptSource s = new ScriptSource(null, 0, 0, null, DateTime.MinValue);
			foreach (Type t in asm.GetTypes())
			{
				foreach (ScriptDetailsAttribute d in t.GetCustomAttributes(typeof(ScriptDetailsAttribute), false))
				{
					foreach (FieldInfo fi in typeof(ScriptDetails).GetFields())
						fi.SetValue(s.Info, typeof(ScriptDetailsAttribute).GetProperty(fi.Name == "Title" ? "Script" : fi.Name).GetValue(d, null));
					return s;
				}
			}
			return s;
		}

		/// <summary>
		/// Writes the sources into a Portable Script file.
		/// </summary>
		public static void Pack(string psf, ScriptSource[] sources)
		{
			XmlWriterSettings ws = new XmlWriterSettings();
			ws.Indent = true;
			// Line breaks inside the script text are written as character references, so they come
			// back unchanged.
			ws.NewLineHandling = NewLineHandling.Entitize;
			XmlWriter w = XmlWriter.Create(psf, ws);
			w.WriteStartElement("psf");
			w.WriteAttributeString("schema", TorvaTo.Version.SchemaVersion);
			foreach (ScriptSource s in sources)
			{
				w.WriteStartElement("script");
				w.WriteAttributeString("file", s.FilePath);
				w.WriteAttributeString("language", s.LanguageKind.ToString());
				w.WriteAttributeString("kind", s.ExecutionKind.ToString());
				w.WriteAttributeString("modified", XmlConvert.ToString(s.Modified, XmlDateTimeSerializationMode.Local));
				foreach (FieldInfo fi in typeof(ScriptDetails).GetFields())
					if (fi.GetValue(s.Info) != null)
						w.WriteElementString(fi.Name, (string)fi.GetValue(s.Info));
				w.WriteElementString("source", s.Text);
				w.WriteEndElement();
			}
			w.WriteEndElement();
			w.Close();
		}

		/// <summary>
		/// Reads the sources of a Portable Script file.
		/// </summary>
		public static ScriptSource[] Unpack(string psf)
		{
			XmlDocument doc = new XmlDocument();
			doc.Load(psf);
			XmlNodeList nodes = doc.SelectNodes("/psf/script");
			ScriptSource[] sources = new ScriptSource[nodes.Count];
			for (int i = 0; i < nodes.Count; i++)
			{
				XmlElement e = (XmlElement)nodes[i];
				ScriptDetails info = new ScriptDetails();
				foreach (FieldInfo fi in typeof(ScriptDetails).GetFields())
					if (e[fi.Name] != null)
						fi.SetValue(info, e[fi.Name].InnerText);
				sources[i] = new ScriptSource(e.GetAttribute("file"),
					(ScriptLanguage)Enum.Parse(typeof(ScriptLanguage), e.GetAttribute("language")),
					(ScriptHostKind)Enum.Parse(typeof(ScriptHostKind), e.GetAttribute("kind")),
					e["source"].InnerText,
					XmlConvert.ToDateTime(e.GetAttribute("modified"), XmlDateTimeSerializationMode.Local), info);
			}
			return sources;
		}
	}
}
