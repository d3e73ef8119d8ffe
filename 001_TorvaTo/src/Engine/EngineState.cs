/*
 * Holds process-wide host state in static members: the current engine, the script name, the start
 * time, and a lookup of license text in the current user's registry. Every caller shares the same
 * values.
 */
#region Using Directives

using System;
using System.Resources;

using Microsoft.Win32;

#endregion

namespace TorvaTo.Engine
{
	/// <summary>
	/// The state of the host that executes the scripts.
	/// </summary>
	internal sealed class EngineState
	{
		/// <summary>
		/// The engine that is being used for the host.
		/// </summary>
		private static ScriptEngine compiler;

		/// <summary>
		/// The scripts that are used by the host
		/// </summary>
		private static TorvaTo.Host.ScriptCollection scripts;

		private string name;

		/// <summary>
		/// The default options of the host
		/// </summary>
		public static TorvaTo.Host.HostOptions defaultOptions;

		/// <summary>
		/// The engine that is being used for the host.
		/// </summary>
		internal static ScriptEngine CurrentEngine
		{
			get { return compiler; }
		}
	
		/// <summary>
		/// Gets the time when the host starts executing
		/// </summary>
		public static System.DateTime StartTime { get { return runtimestart; } }
		/// <summary>
		/// Captured during the static initialization of the type, at or before the first use of its
		/// static members, not at process start.
		/// </summary>
		private static System.DateTime runtimestart = DateTime.Now;

		/// <summary>
		/// Gets/sets the name of the script that is being exeucted.
		/// </summary>
		public static string ScriptName{ get {return strScriptname;} set{strScriptname = value;} }
		private static String strScriptname;

		/// <summary>
		/// Resolves licensing stuff :-)
		/// </summary>
		/// <returns>The license text, or null if none is registered</returns>
		internal static string GetLicenseInfo()
		{
			// Open the registry data
			Microsoft.Win32.RegistryKey rk = Registry.CurrentUser;
			// CreateSubKey opens the key and creates it when it is missing, so this call can write
			// an empty key under the current user hive.
			rk = rk.CreateSubKey(@"Software\Eldator\AxWscript");

			// This is in the registry
			System.Array a = (System.Array)rk.GetValue("Version");
			// The value must be binary; each byte becomes one char.
			if (a != null)
			{
				// Create buffer
				System.Text.StringBuilder sb = new System.Text.StringBuilder();
				foreach(byte b in a)
				{
					// Add char
					sb.Append(Convert.ToChar(b).ToString());
				}

				// Descramble the bytes
				string buf = sb.ToString();
				// The text is reversed into cb and each char code is XORed with 3, then returned
				// after the fixed prefix.
				char[] cb = new char[buf.Length];
				int k= 0;
				for(int i = buf.Length-1; i >= 0; i--){
					cb[k] = (char)(Convert.ToInt32(buf[i]) ^ 3);
					k++;
				}

				// This is the license
				return "Licensed for commercial use to:\n\n" + 
					Convert.ToString(new string(cb));

			}

			// No license information was found
			return null;
		}
	}
}
