/*
 * Converts a PSF file into a target file with the XSLT stylesheet embedded in this assembly.
 * Failures are reported as ScriptException, and the method returns the target path.
 */
#region Using Directives

using System;
using System.IO;
using System.Xml;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Reflection;

#endregion

namespace TorvaTo.Engine
{
	/// <summary>
	/// Transforms PSF files with the embedded stylesheet.
	/// </summary>
	internal class XslTransformer
	{
		/// <summary>
		/// The extension of the PSF files
		/// </summary>
		public const String PsfExtension = ".psf";

		/// <summary>
		/// Transform the specified PSF file with the PSF stylesheet.
		/// </summary>
		/// <param name="strSource">the path of the psf file</param>
		/// <param name="strTarget">the path after translation</param>
		public static String TransformXmlFile(String strSource, String strTarget)
		{
			// Check this
			if (strSource == null)
				throw new ScriptException(
					ErrorCode.NULLARGS);

			// Only operate in existing files
			if (!File.Exists(strSource))
				throw new ScriptException(
					ErrorCode.UNKNOWNFILE,
					strSource);

			// Only XsltException becomes CONVERT; XML parse errors, IO errors and the RESOURCE
			// exception thrown below pass through unchanged.
			try 
			{
				// Create a transformer
				XslTransform	xsltTransform = new XslTransform();

				// Get stylesheet from project
				Stream xsltStream = Assembly.GetExecutingAssembly().GetManifestResourceStream("TorvaTo.Resources.psf.xslt");
				if (xsltStream == null)
					throw new ScriptException(
						ErrorCode.RESOURCE,
						"TorvaTo.Resources.psf.xslt");
				XmlTextReader xsltReader = new XmlTextReader(xsltStream);
				// With a null resolver, the stylesheet cannot load external resources.
				xsltTransform.Load(xsltReader,null,null);
	
				// Close the reader and the stream
				xsltReader.Close();
				xsltStream.Close();

				// Create document without resolving external resources
				XmlReaderSettings readerSettings = new XmlReaderSettings();
				readerSettings.DtdProcessing = DtdProcessing.Parse;
				// DTDs in the source are parsed, but with no resolver, external DTDs and entities
				// are not fetched.
				readerSettings.XmlResolver = null;
				XmlReader sourceReader = XmlReader.Create(strSource, readerSettings);
				XPathDocument xpath;
				try
				{
					xpath = new XPathDocument(sourceReader);
				}
				finally
				{
					sourceReader.Close();
				}

				// Get targetstream
				xsltStream = File.Open(strTarget,FileMode.Create,FileAccess.Write);
				// The target was opened with FileMode.Create, so an existing file is overwritten;
				// the writer uses UTF-8 by default.
				StreamWriter xsltWriter = new StreamWriter(xsltStream);

				try
				{
					// Convert data
					xsltTransform.Transform(
						xpath,
						null,
						xsltWriter,
						null);
				}
				finally
				{
					// Close the file
					xsltWriter.Close();
					xsltStream.Close();
				}
			}
			catch (XsltException e)
			{
				// Show this exception
				throw new ScriptException(
					ErrorCode.CONVERT,
					e.Message);
			}

			// Return the translated path
			return strTarget;
		}
	}
}
