/*
 * Holds the version strings and builds the banner, the usage text and the fatal-error report.
 * GetBanner is the base the others reuse, so its text appears in the console banner, the usage
 * summary and every crash report. BuildFatalErrorReport has a side effect: it creates a temporary
 * file and writes the full report there before returning the same text.
 */
using System;

namespace TorvaTo
{
	/// <summary>
	/// Contains general utility methods.
	/// </summary>
	internal class Version
    {
        /// <summary>
        /// The concatenation happens at compile time, so this is still a constant;
        /// ScriptHost.Version parses it.
        /// </summary>
        internal const string ProductFullVersion = "1.3.1" + ".0";

        internal const string SchemaVersion = "1.8";

        internal const string MajorMinorVersion = "1.3";
        internal const string VersionDigits = "1310";

        /// <summary>
        /// Lines are split with a single LF character, not CR LF.
        /// </summary>
        internal static string GetBanner()
        {
            return ("Eldator (TM) Script .NET version 1.3" + '\n' +
                "Copyright (C) 2003 Eldator Corporation.  All rights reserved.");
        }
		
        /// <summary>
        /// Counts every character, including the newline.
        /// </summary>
        internal static int GetBannerLength()
        {
            return Version.GetBanner().Length;
        }
		
        internal static void WriteBanner()
        {
            Console.WriteLine(Version.GetBanner());
        }

        internal static string GetUsageText()
        {
            // 1920 is only the starting capacity; the builder grows if the text is longer.
            System.Text.StringBuilder hm = new System.Text.StringBuilder(1920);
            hm.Append(GetBanner());
            hm.Append('\n');
            hm.Append("\nThis product is free for personal or commercial use and may be" +
				"\nfreely distributed subject to it being supplied in its original" +
				"\nform together with all associated files and documentation.");
            hm.Append('\n');
            hm.Append("\nVisit www.vendor.example for license and distribution information.");
            hm.Append("\n\n");
            hm.Append("\nUSAGE: ax[w]script [arguments] [options] <script files>\n\nOPTIONS:\n");
            hm.Append("\n/o[utput]:<folder>      Set the script cache to this (non-default) location" +
				"\n/r[eference]:<filelist> Make available Types in the specified assemblies" +
				"\n/a[rgument]:<arglist>   Pass the specified values to the script" +
				"\n" +
				"\n/entryType:<type>     (/et)   Set a (non-default) script entry Type" +
				"\n/entryMethod:<method> (/em)   Set a (non-default) script entry Method" +
				"\n" +
				"\n/v[erbose]              Display all compiler warnings and errors" +
				"\n/t[race]                Display progress messages" +
				"\n/c[ompile]              Force compilation of scripts" +
				"\n/f[ast]                 Optimize for speed not compatibility (JScript)" +
				"\n/ty[pes]                Display all .NET Types in specified scripts" +
				"\n/op[tions]              Display summary of selected command line options" +
				"\n" +
				"\n/p[ack]:<file.psf>      Pack scripts to a Portable Script (.psf) File" +
				"\n/u[npack]:<folder>      Unpack Portable Script (.psf) contents to folder" +
				"\n/i[nfo]                 Display Portable Script (.psf) information in" +
				"\n                        your web browser" +
				"\n" +
				"\n/unattended (/una)      Indicate that this script is intended to run" +
				"\n                        unattended i.e. without user intervention" +
				"\n" +
             	"\n/n[ologo]               Suppress display of product title and version" +
				"\n/help (/?)              Display this usage summary" +
				"\n\nVersion " + Version.ProductFullVersion);
			return hm.ToString();
        }

        internal static void WriteUsage()
        {
            Console.WriteLine(GetUsageText());
        }

        /// <summary>
        /// The message leads the report, the culture is printed in the detail line, and the
        /// exception, which Main passes as the base exception, is appended in full.
        /// </summary>
        internal static string BuildFatalErrorReport(string message, System.Globalization.CultureInfo culture, Exception e)
        {
            System.Text.StringBuilder sb = new System.Text.StringBuilder(1024);
            // GetTempFileName creates a unique empty file and returns its path, so the report can
            // name the file before it is written and FileMode.Open below finds it.
            String exceptPath = System.IO.Path.GetTempFileName();

            sb.Append("An unexpected Fatal Error has occured.\n\n");
            sb.Append(message + "\n\nPlease forward a copy of the error below to support@vendor.example.\n");
            sb.AppendFormat ("A copy of this message has been saved in file {0} for your convenience.", exceptPath);
            sb.Append("\n\n=== Begin Copy Here =========================\n");
            sb.Append(GetBanner());
            sb.Append("\n---\n");
            sb.Append(System.Environment.OSVersion);
			// Produces one line of five fields joined by **: product version, machine name,
			// runtime version, local time and culture.
			sb.AppendFormat("\n{0} ** {1} ** {2} ** {3} ** {4}", 
				ProductFullVersion, 
				System.Environment.MachineName, 
				System.Environment.Version, 
				System.DateTime.Now,culture);

			sb.Append("\n---\n");
            // Appending the exception uses its ToString, which carries the type, message, stack
            // trace and inner exceptions.
            sb.Append(e);
            sb.Append("\n=== End Copy Here ===========================");

		    // Write out a crash report so if there are system permissions issues, we
		    // best try to preserve the information so we can track/fix it.  Attempt an
			// immediate save to ensure we have the largest probability for success.
			// There is no reason to handle errors here.
			using ( System.IO.FileStream fs = new System.IO.FileStream(exceptPath,System.IO.FileMode.Open) )
			{
				// Disposing the writer flushes the text and closes the stream; any I/O exception
				// is not caught here and reaches the caller.
				using ( System.IO.StreamWriter sw = new System.IO.StreamWriter(fs) )
				{
					sw.Write(sb);
				}
			}

			// The returned text is exactly what was written to the file.
			return sb.ToString();
        }
	}
}
