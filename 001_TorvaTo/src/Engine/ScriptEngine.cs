/*
 * Compiles a script into an assembly file, runs it, and can describe any assembly as text. The
 * constructor sets the references every script gets and reads the host options through Init.
 * ConfigureLanguage then sets the compiler switches for one language and picks the entry type and
 * method. After compiling into cmpp.OutputAssembly, Run loads that file and calls the entry method
 * with the script arguments. Whether an option is present is tested through the static
 * HostOptions.HasFlag, while its values come from the HostOptions instance kept in settings.
 * DescribeAssembly and DescribeAssemblyFile are static and need no engine; they list public types
 * and members with their descriptionAttribute texts.
 */
#region Using Directives

using System;
using System.IO;
using System.Reflection;
using System.Text;
using System.CodeDom.Compiler;

using Microsoft.JScript;
using Microsoft.VJSharp;

using TorvaTo.Host;
using TorvaTo;

#endregion

namespace TorvaTo.Engine
{
	/// <summary>
	/// The script engine takes the host options and allows compiling the script
	/// </summary>
	internal sealed class ScriptEngine
	{
		/// <summary>
		/// Reflects the success field, which starts as false.
		/// </summary>
		public bool IsCompiled
		{
			get { return success; }
		}

		public CompilerParameters CompilerSettings
		{
			get { return cmpp; }
		}

		/// <summary>
		/// Reads the static asmb, so it holds whatever assembly the latest Run of any ScriptEngine
		/// loaded, and null before the first Run.
		/// </summary>
		public Assembly LoadedAssembly
		{
			get { return asmb; }
		}

		/// <summary>
		/// Default entry type name, kept until the EntryType option or ConfigureLanguage replaces
		/// it.
		/// </summary>
		private const String defaultEntryType = "Script";


		private String strEntryType = defaultEntryType;
		private String strEntryMethod = "Main";
		/// <summary>
		/// Path.GetTempPath ends with a directory separator, so this names a _cache folder inside
		/// the temporary directory; Init creates it when no OutputDirectory option is given.
		/// </summary>
		private String strOutputDir = Path.GetTempPath() + "_cache";
		private int lineOffset = -1;
		private int charOffset = -1;

		/// <summary>
		/// The assembly that we are gonna host.
		/// </summary>
		private static Assembly asmb;

		/// <summary>
		/// The actual compiler that is used to compile our code
		/// </summary>
		private ICodeCompiler icc;

		/// <summary>
		/// The configuration that is being used for the compile
		/// </summary>
		private CompilerParameters cmpp;

		/// <summary>
		/// The cached scripts of the engine
		/// </summary>
		private ScriptCollection scripts;

		/// <summary>
		/// A backup of the host's settings
		/// </summary>
		private HostOptions settings;

		/// <summary>
		/// Was the compile successful?
		/// </summary>
		private bool success = false;

		private int GetScriptStart(String text, int stop)
		{
			int position = 0;
			int lines = 1;

			while ((position = text.IndexOf("\r\n", position)) != -1)
			{
				// check for the current position
				if (position > stop)
					break;

				// Moving one past the start of the match is enough to keep IndexOf from finding
				// the same pair again.
				position = position + 1;
				lines++;
			}

			return lines;
		}

		/// <summary>
		/// Get the starting position of the script after the command-line
		/// </summary>
		/// <param name="text">the script to scan</param>
		/// <returns>The start position after the commands</returns>
		private int GetScriptStart(String text)
		{
			// Walks the lines from the top and skips empty ones and ones that start, after leading
			// spaces, with a single quote or with "option ". It returns the character index of the
			// first other line. Example: for "'ref x\r\noption strict\r\nSub Main" the two header
			// lines end at indexes 6 and 21, so the result is 23. When every line that ends in
			// CRLF is a header, the result is the index just after the last CRLF.
			int position = 0;
			int index;

			// loop through the options and find the starting position
			while ((index = text.IndexOf("\r\n", position)) != -1)
			{
				// empty lines are skipped
				if (index - position == 0)
				{
					// An empty line sits right at a CRLF, so stepping by two skips both of its
					// characters.
					position = index + 2;
					continue;
				}

				// a command is an option if it starts with ' or 'option
				String o = text.Substring(position, index - position);
				String s = o.TrimStart(' ');
				// Only spaces are trimmed, so a line indented with a tab counts as script code and
				// ends the header.
				if (s.Length > 0 && s[0] != '\'' && !s.StartsWith("option "))
					break;

				// continue at the next position
				position = index + 2;
			}

			// return the starting position
			return position;
		}

		/// <summary>
		/// Gets the part of a name that follows the last dot
		/// </summary>
		/// <param name="filePath">the path to a file</param>
		/// <returns>the text after the last dot</returns>
		private String GetFileName(String filePath)
		{
			// LastIndexOf gives -1 when there is no dot, which makes i zero and returns the input
			// unchanged; with a dot, i points just past it. Example: "run.cs" gives "cs".
			int i = filePath.LastIndexOf(@".") + 1;
			if (i > 0)
			{
				filePath = filePath.Substring(i, filePath.Length - i);
			}

			return filePath;
		}

		/// <summary>
		/// Sets up the references every script gets, including this host's own assembly, so scripts
		/// can use ScriptBase, InputBox and the attributes declared in it. settings is stored
		/// before Init because Init reads option values from it. Init can throw for a missing
		/// output directory or an empty reference list.
		/// </summary>
		public ScriptEngine(HostOptions hostsettings)
		{
			// Configure the compiler parameters
			cmpp = new CompilerParameters();

			// add the ones all scripts get
			cmpp.ReferencedAssemblies.Add("System.dll");
			cmpp.ReferencedAssemblies.Add("System.Windows.Forms.dll");
			cmpp.ReferencedAssemblies.Add("System.Drawing.dll");
			cmpp.ReferencedAssemblies.Add("System.Xml.dll");
			cmpp.ReferencedAssemblies.Add("System.Data.dll");
			cmpp.ReferencedAssemblies.Add(Assembly.GetExecutingAssembly().Location);
			// The compiled script goes to a file rather than memory; Run loads it back from
			// cmpp.OutputAssembly, and AddOutputReference adds that same path as a reference.
			cmpp.GenerateInMemory = false;

			// set the host
			settings = hostsettings;

			// initialize the remaining settings
			Init();
		}

		/// <summary>
		/// Initializes the compiler.
		/// </summary>
		private void Init()
		{
			// figure out what the entry-type will be
			if (HostOptions.HasFlag(CommandOptions.EntryType))
				strEntryType = settings[CommandOptions.EntryType][0];

			// figure out what the entry-method will be
			if (HostOptions.HasFlag(CommandOptions.EntryMethod))
				strEntryMethod = settings[CommandOptions.EntryMethod][0];

			// figure out what the outputDirectory will be
			if (HostOptions.HasFlag(CommandOptions.OutputDirectory))
			{
				// get the outputDirectory and validate it
				strOutputDir = settings[CommandOptions.OutputDirectory][0];
				// An explicit output directory must already exist, while the default cache folder
				// is created when it is missing.
				if (!Directory.Exists(strOutputDir))
				{
					// raise a validation error
					throw new ScriptException(ErrorCode.INVALIDOUTDIR);
				}
			}
			else if (!Directory.Exists(strOutputDir))
			{
				// we are going to place it in the temporary directory
				Directory.CreateDirectory(strOutputDir);
			}

			// add additional references if they were defined
			if (HostOptions.HasFlag(CommandOptions.References))
			{
				// check whether the references are defined correclty
				String[] references = settings[CommandOptions.References].Arguments;
				// Fails when the References option is present but carries no values.
				if (references.Length < 1)
				{
					// raise a validation error
					throw new ArgumentOutOfRangeException("args", references, "At least one reference must supplied for addition to the engine");
				}

				// add the referneces to the list to be used for compiling
				for (int i = 0; i < references.Length; i++)
				{
					// Each value is added after the standard set; a name already in the list is
					// added again as a second entry.
					cmpp.ReferencedAssemblies.Add(references[i]);
				}
			}
		}

		/// <summary>
		/// Initializes the JScript Provider.
		/// </summary>
		private void InitJS()
		{
			icc = (new JScriptCodeProvider()).CreateCompiler();
		}

		/// <summary>
		/// Initializes the Visual J# Provider..
		/// </summary>
		private void InitVJ()
		{
			icc = (new VJSharpCodeProvider()).CreateCompiler();
		}

		/// <summary>
		/// Prepares the given langauge for compiling.
		/// </summary>
		/// <param name="lang">The language that must be prepared.</param>
		public void ConfigureLanguage(ScriptLanguage lang)
		{
			// prepare the correct language
			switch (lang)
			{
				// JScript compiles to an executable with /print+ so the print statement is
				// available, and the Fast flag chooses /fast+ or /fast-. Each case assigns
				// CompilerOptions from scratch but adds to the existing reference list. Calling
				// this method again therefore replaces the switches while references pile up.
				case ScriptLanguage.JScript:
					InitJS();
					cmpp.GenerateExecutable = true;

					// print something to command line
					cmpp.CompilerOptions = "/print+ ";
					cmpp.ReferencedAssemblies.Add("Microsoft.JScript.dll");

					// check whether the fast option is being set
					if (HostOptions.HasFlag(CommandOptions.Fast))
					{
						// set the fast to true
						cmpp.CompilerOptions += "/fast+ ";
					}
					else
						cmpp.CompilerOptions += "/fast- ";

					// set the optional entry type and method
					if (HostOptions.HasFlag(CommandOptions.EntryType))
						strEntryType = settings[CommandOptions.EntryType][0];
					else
					{
						// Without an EntryType option the JScript default pair is used; with one,
						// the method stays as Init chose it, either the EntryMethod option or
						// Main.
						strEntryType = "JScript Main";
						strEntryMethod = "Main";
					}
					break;

				// /optionexplicit- lets Visual Basic scripts use variables they never declare.
				case ScriptLanguage.VisualBasic:
					icc = (new Microsoft.VisualBasic.VBCodeProvider()).CreateCompiler();
					cmpp.GenerateExecutable = false;

					// do not print anything to command line
					cmpp.CompilerOptions = "/optionexplicit-";
					cmpp.ReferencedAssemblies.Add("Microsoft.VisualBasic.dll");

					// set the optional entry type
					if (HostOptions.HasFlag(CommandOptions.EntryType))
						strEntryType = settings[CommandOptions.EntryType][0];
					else
						strEntryType = "Script";

					// set the optiona entry method
					if (HostOptions.HasFlag(CommandOptions.EntryMethod))
						strEntryMethod = settings[CommandOptions.EntryMethod][0];
					else
						strEntryMethod = "Main";
					break;

				// C# needs no extra switches; setting CompilerOptions to null also removes
				// switches left by an earlier call.
				case ScriptLanguage.CSharp:
					icc = (new Microsoft.CSharp.CSharpCodeProvider()).CreateCompiler();
					cmpp.GenerateExecutable = false;

					// do not print anything to command line
					cmpp.CompilerOptions = null;

					// set the optional entry type
					if (HostOptions.HasFlag(CommandOptions.EntryType))
						strEntryType = settings[CommandOptions.EntryType][0];
					else
						strEntryType = "Script";

					// set the optiona entry method
					if (HostOptions.HasFlag(CommandOptions.EntryMethod))
						strEntryMethod = settings[CommandOptions.EntryMethod][0];
					else
						strEntryMethod = "Main";
					break;
				// The entry type is not set here, so it keeps what Init chose: the EntryType
				// option or Script. The default method name is lowercase main.
				case ScriptLanguage.VJSharp:
					InitVJ();
					cmpp.GenerateExecutable = false;

					// do not print anything to command line
					cmpp.CompilerOptions = null;
					cmpp.ReferencedAssemblies.Add("vjslib.dll");

					// set the optiona entry method
					if (HostOptions.HasFlag(CommandOptions.EntryMethod))
						strEntryMethod = settings[CommandOptions.EntryMethod][0];
					else
						strEntryMethod = "main";

					break;

			}
		}

		/// <summary>
		/// Compiles the script into the output folder, named after the script file, its extension
		/// and the hash of its full path, so that scripts of one name in other folders keep builds
		/// of their own. A build there that is newer than the script is used again unless the Compile
		/// option forces a new one. Compiler errors, and with the Verbose option the warnings too,
		/// end in a CompilerError.
		/// </summary>
		public void Compile(FileScript script)
		{
			ConfigureLanguage(script.Language);
			cmpp.OutputAssembly = Path.Combine(strOutputDir, Path.GetFileName(script.Path) + "." + Path.GetFullPath(script.FullPath).GetHashCode().ToString("x8") + (cmpp.GenerateExecutable ? ".exe" : ".dll"));
			success = !HostOptions.HasFlag(CommandOptions.Compile) && File.Exists(cmpp.OutputAssembly)
				&& File.GetLastWriteTime(cmpp.OutputAssembly) > script.LastModified;
			if (success)
				return;

			CompilerResults cr = icc.CompileAssemblyFromSource(cmpp, script.Source);
			StringBuilder sb = new StringBuilder();
			foreach (CompilerError ce in cr.Errors)
			{
				if (!ce.IsWarning || HostOptions.HasFlag(CommandOptions.Verbose))
					sb.Append("\n" + ce.ToString());
			}
			success = !cr.Errors.HasErrors;
			if (!success)
				throw new ScriptException(ErrorCode.CompilerError, sb.ToString());
			if (sb.Length > 0)
				Console.WriteLine(sb.ToString().TrimStart());
		}

		/// <summary>
		/// Runs the assembly by invoking the Entry-point..
		/// </summary>
		public void Run()
		{
			// Needs OutputAssembly to name a compiled file; a missing file becomes UNKNOWNASSEMBLY
			// carrying the path.
			try
			{
				// load the assembly
				asmb = Assembly.LoadFrom(cmpp.OutputAssembly);
			}
			catch (FileNotFoundException)
			{
				throw new ScriptException(
					ErrorCode.UNKNOWNASSEMBLY,
					cmpp.OutputAssembly);
			}

			// get the type definition that contains the script's entry point
			Type type = asmb.GetType(strEntryType);
			// GetType needs the full type name, including any namespace, and returns null when no
			// such type exists.
			if (type == null)
				throw new ScriptException(ErrorCode.INVENTRYTYPE);

			try
			{
				// The outer array is the argument list of the call and its single element is the
				// string array, so the first try calls the entry method with one string-array
				// parameter. Array covariance lets a string[] be stored as object[].
				object[][] p = new object[1][];

				// We check if arguments have been specified and pass
				// them to the invocation
				if (HostOptions.HasFlag(CommandOptions.Arguments))
				{
					// Example: script arguments a and b give p = { new string[] { "a", "b" } }.
					p[0] = settings[CommandOptions.Arguments].Arguments;
				}
				else
					p[0] = new string[] { };

				// now we can invoke our script entry point
				type.InvokeMember(
					strEntryMethod,
					BindingFlags.Static | BindingFlags.Public | BindingFlags.InvokeMethod,
					null, type, p);
			}
			catch (MissingMethodException)
			{
				// the method could not be found
				try
				{
					// The fallback calls the same name again with no arguments, for an entry
					// method declared without parameters.
					type.InvokeMember(
						strEntryMethod,
						BindingFlags.Static | BindingFlags.Public | BindingFlags.InvokeMethod,
						null, null, new object[] { });
				}
				catch (MissingMethodException)
				{
					// raise the exception
					throw new ScriptException(ErrorCode.INVENTRYMETHOD);
				}
				catch (System.Reflection.TargetInvocationException se)
				{
					// raise additional exception with inner
					if (HostOptions.HasFlag(CommandOptions.Verbose))
					{
						// This repeats the outer handler because an exception thrown inside this
						// catch block is not caught by the sibling TargetInvocationException
						// clause below.
						throw new ScriptException(
							ErrorCode.GENERATED,
							se.InnerException.Message + "\n" +
							"\n" +
							"Script Stack Trace:\n" +
							se.InnerException.StackTrace);
					}
					else
						throw new ScriptException(
							ErrorCode.GENERATED,
							se.InnerException.Message);
				}
			}
			catch (TargetInvocationException e)
			{
				// raise additional exception with inner
				if (HostOptions.HasFlag(CommandOptions.Verbose))
				{
					// Exceptions thrown by the script arrive wrapped in TargetInvocationException.
					// Only the inner message is kept, and the script's stack trace is added when
					// the Verbose flag is set.
					throw new ScriptException(
						ErrorCode.GENERATED,
						e.InnerException.Message + "\n" +
						"\n" +
						"Script Stack Trace:\n" +
						e.InnerException.StackTrace);
				}
				else
					throw new ScriptException(
						ErrorCode.GENERATED,
						e.InnerException.Message);
			}
		}

		/// <summary>
		/// Add output assembly to referenced sassemblies..
		/// </summary>
		public void AddOutputReference()
		{
			// Adds the path of the compiled file to the references, so a later compile with these
			// parameters can use the types just built.
			cmpp.ReferencedAssemblies.Add(cmpp.OutputAssembly);
		}

		/// <summary>
		/// Releases the cached scripts of the engine
		/// </summary>
		public void ResetCachedScript()
		{
			// Drops the engine's reference to its script collection.
			scripts = null;
		}

		/// <summary>
		/// Describes the types of the assembly at the given path
		/// </summary>
		/// <param name="path">The path of the assembly</param>
		/// <returns>The description of the assembly</returns>
		public static StringBuilder DescribeAssemblyFile(String path)
		{
			// Loads the file into the current application domain; load failures go to the caller
			// unchanged.
			return DescribeAssembly(Assembly.LoadFrom(path));
		}

		/// <summary>
		/// Describes the types of the given assembly
		/// </summary>
		/// <param name="asm">The assembly to describe</param>
		/// <returns>The description of the assembly</returns>
		public static StringBuilder DescribeAssembly(Assembly asm)
		{
			// Create string builder
			StringBuilder sb = 
				new StringBuilder(256);

			// Get binding flags
			BindingFlags bf = 
				BindingFlags.Public | 
				BindingFlags.Static |
				BindingFlags.Instance;

			// Get the types of the assembly
			Type[] at = asm.GetTypes();

			// Add the line
			sb.AppendFormat("{0}\n", new String('.',45));

			// Loop through the memebers of the aassemblies
			for (int i = 0; i < at.Length; i++)
			{
				// Check whether we have to return empty called JScript 0 type
				if (at[i].Name == "JScript 0")
				{
					// A type with this name is skipped. When it is the assembly's only type, a
					// note says the script offers nothing callable. Because of the continue, no
					// separator is written after it.
					if (at.Length == 1)
						sb.Append(
							"\nThis script contains no functionality that can be called from another script.\n");
					continue;
				}

				// Start this type
				sb.Append("\n");

				// Check whether the current is public
				if (at[i].IsPublic) sb.Append("public " );
				// The runtime marks enums and structs as sealed, so a public enum prints as
				// "public sealed ENUM".
				if (at[i].IsSealed) sb.Append("sealed " );
				if (at[i].IsAbstract) sb.Append("abstract ");
				if (at[i].IsClass) sb.Append("CLASS ");
				else if (at[i].IsInterface) sb.Append("INTERFACE ");
				else if (at[i].IsEnum) sb.Append("ENUM " );
				else
				{
					// Types that are none of these, such as structs, get this label on a new line.
					sb.Append("\nType ");
				}

				// Add the name
				sb.Append(at[i].Name);
				// ScriptBase is hidden like object, so a script class deriving from it shows no
				// base; an enum still shows ": Enum".
				if (at[i].BaseType != null && at[i].BaseType != typeof(object) && at[i].BaseType != typeof(TorvaTo.ScriptBase))
				{
					// Add the extended type
					sb.AppendFormat(
						" : {0}",
						at[i].BaseType.Name);
				}

				// Add new line for properties and methods
				sb.Append("\n");


				// Check if the current member has any attributes that we need to show
				Attribute[] aa = 
					Attribute.GetCustomAttributes(
					at[i],
					typeof(descriptionAttribute));

				// Iterate through them
				for (int x = 0; x < aa.Length; x++)
				{
					// Add the description of type
					sb.AppendFormat(
						"    {0}\n",
						((descriptionAttribute)aa[x]).Description);
				}

				// Get the constructors
				ConstructorInfo[] ca = 
					at[i].GetConstructors(bf);
				// bf takes in inherited public instance members but, without FlattenHierarchy, not
				// inherited static ones. So here and in the lists below, the static print helpers
				// of ScriptBase do not appear under derived script types.
				if (ca.Length > 0)
				{
					// Add the string and loop through the constructors
					sb.AppendFormat("\n  CONSTRUCTORS");
					foreach(ConstructorInfo c in ca)
					{
						// Add virtual, static and returnvalue
						sb.Append("\n    ");
						if (c.IsVirtual)	sb.AppendFormat(
													"virtual ");
						if (c.IsStatic)		sb.AppendFormat(
													"static ");

						// Add the name
						sb.AppendFormat(
							"{0} (",
							at[i].Name);

						// Get the parameters
						ParameterInfo[] pa = c.GetParameters();
						// Parameter types print by their short Name, for example String[] rather
						// than System.String[]. A comma follows every parameter except the last.
						for (int p = 0; p < pa.Length; p++)
						{
							// Check whether this is a params call
							if (pa[p].GetCustomAttributes(typeof(ParamArrayAttribute),false).Length > 0)
								sb.Append("params ");
							if (pa[p].IsOptional)
								sb.Append("optional ");

							// Add the parameter
							sb.AppendFormat("{0} {1}", 
								pa[p].ParameterType.Name,
								pa[p].Name);

							// Add , if required
							if (p < pa.Length -1)
								sb.Append(", ");

						}

						// Add the closing bracket
						sb.AppendFormat(")");

						// write default constructor if neccessary
						if (pa.Length == 0)
							sb.Append("\n        default constructor");

						// Check if the current member has any attributes that we need to show
						aa	= Attribute.GetCustomAttributes(
							c,
							typeof(descriptionAttribute));

						// Iterate through them
						for (int x = 0; x < aa.Length; x++)
						{
							// Add the description of type
							sb.AppendFormat(
								"\n        {0}",
								((descriptionAttribute)aa[x]).Description);
						}
					}

					// end listing constructors
					sb.Append("\n");
				}

				// Make a listing of all the fields
				FieldInfo[] fa = 
					at[i].GetFields(bf);
				if (fa.Length > 0)
				{
					// Add the string and loop through the fields
					sb.AppendFormat("\n  FIELDS");
					foreach(FieldInfo f in fa)
					{
						// Special-name fields are skipped, such as the value__ field every enum
						// carries, so an enum lists only its named values.
						if (f.IsSpecialName)
							continue;

						// Add static and returnvalue
						sb.Append("\n    ");
						if (f.IsStatic)		sb.AppendFormat(
													"static ");

						// This is the return value
						sb.AppendFormat(
							"{0} {1}", 
							f.FieldType.Name, 
							f.Name);

						// Check if the current member has any attributes that we need to show
						aa	= Attribute.GetCustomAttributes(
							f,
							typeof(descriptionAttribute));

						// Iterate through them
						for (int x = 0; x < aa.Length; x++)
						{
							// Add the description of type
							sb.AppendFormat(
								"\n        {0}",
								((descriptionAttribute)aa[x]).Description);
						}
					}
					// end listing fields
					sb.Append("\n");
				}

				// Make a listing of all the properties
				PropertyInfo[] pia = 
					at[i].GetProperties(bf);
				if (pia.Length > 0)
				{
					// Add the string and loop through the properties
					sb.AppendFormat("\n  PROPERTIES");
					foreach(PropertyInfo p in pia)
					{
						// Add static and returnvalue
						sb.Append("\n    ");
						MethodInfo[] accessors = 
							p.GetAccessors();
						// Whether a property is static is read from its first public accessor.
						if (accessors.Length > 0 && accessors[0].IsStatic)		
							sb.AppendFormat(
								"static ");

						// This is the return value
						sb.AppendFormat(
							"{0} {1}", 
							p.PropertyType.Name, 
							p.Name);

						// Check if is an Indexer
						ParameterInfo[] xa = 
							p.GetIndexParameters();
						// Indexer parameters are listed in brackets, for example "String Item
						// [Int32 index]" followed by two tabs and "Indexer".
						if (xa.Length > 0)
						{
							sb.AppendFormat(
								" [");
							for (int x = 0; x < xa.Length; x++)
							{
								// Add the parameter
								sb.AppendFormat("{0} {1}", 
									xa[x].ParameterType.Name,
									xa[x].Name);

								// Add , if required
								if (x < xa.Length - 1)
									sb.Append(", ");
							}

							// clsoe this indexer
							sb.AppendFormat(
								"]\t\tIndexer");
						}

						// we have to offset this one
						sb.Append("\n        (");

						// Check if this is a getter or setter
						if (p.CanRead)
							sb.Append("Get");
						// A read-write property prints as (GetSet) and a read-only one as (Get);
						// its descriptions follow on the same line.
						if (p.CanWrite)
							sb.Append("Set");

						// we have to offset this one
						sb.Append(") ");

						// Check if the current member has any attributes that we need to show
						aa	= Attribute.GetCustomAttributes(
							p,
							typeof(descriptionAttribute));

						// Iterate through them
						for (int x = 0; x < aa.Length; x++)
						{
							// Add the description of type
							sb.AppendFormat(
								"{0}",
								((descriptionAttribute)aa[x]).Description);
						}
					}

					// end listing properties
					sb.Append("\n");

				}

				// Make a listing of all the methods
				MethodInfo[] ma = 
					at[i].GetMethods(bf);
				if (ma.Length > 0)
				{
					// Add the string and loop through the methods
					sb.AppendFormat("\n  METHODS");
					foreach(MethodInfo m in ma)
					{
						// Special names drop property accessors, event add and remove methods, and
						// operator methods.
						if (m.IsSpecialName)
							continue;

						// Add virtual, static and returnvalue
						sb.Append("\n    ");
						// Example: public static void Run(string[] args) is listed as "static Void
						// Run (String[] args)".
						if (m.IsVirtual)	sb.AppendFormat(
													"virtual ");
						if (m.IsStatic)		sb.AppendFormat(
													"static ");

						// This is the return value
						sb.AppendFormat(
							"{0} {1} (", 
							m.ReturnType.Name, 
							m.Name);

						// Add the parameters
						ParameterInfo[] pa = m.GetParameters();
						for (int p = 0; p < pa.Length; p++)
						{
							// Check whether this is a params call
							if (pa[p].GetCustomAttributes(typeof(ParamArrayAttribute),false).Length > 0)
								sb.Append("params ");
							if (pa[p].IsOptional)
								sb.Append("optional ");

							// Add the parameter
							sb.AppendFormat("{0} {1}", 
								pa[p].ParameterType.Name,
								pa[p].Name);

							// Add , if required
							if (p < pa.Length -1)
								sb.Append(", ");

						}

						// Add the closing bracket
						sb.AppendFormat(")");

						// Check if the current member has any attributes that we need to show
						aa	= Attribute.GetCustomAttributes(
							m,
							typeof(descriptionAttribute));

						// Iterate through them
						for (int x = 0; x < aa.Length; x++)
						{
							// Add the description of type
							sb.AppendFormat(
								"\n        {0}",
								((descriptionAttribute)aa[x]).Description);
						}
					}

					// end listing methods
					sb.Append("\n");
				}

				// Make a listing of all the events
				EventInfo[] ea = 
					at[i].GetEvents(bf);
				if (ea.Length > 0)
				{
					// Add the string and loop through the events
					sb.AppendFormat("\n  EVENTS");
					foreach(EventInfo e in ea)
					{
						if (e.IsSpecialName)
							continue;

						// This is the name and handler type
						sb.AppendFormat(
							"\n    {0} {1}", 
							e.Name, 
							e.EventHandlerType.Name);

						// Check if the current member has any attributes that we need to show
						aa	= Attribute.GetCustomAttributes(
							e,
							typeof(descriptionAttribute));

						// Iterate through them
						for (int x = 0; x < aa.Length; x++)
						{
							// Add the description of type
							sb.AppendFormat(
								"\n        {0}",
								((descriptionAttribute)aa[x]).Description);
						}
					}

					// end listing events
					sb.Append("\n");
				}

				// Add the separator between the types
				if (i < at.Length -1)
					sb.AppendFormat("\n{0}\n", new String('.',45));

			}

			// Return the result
			return sb;

		}
	}
}
