/*
 * Splits one switch token into a lowercased name and an optional comma-separated list of values.
 * The constructor does all the parsing at once, and Name, Arguments, ValueCount and GetValue only
 * read the result. When the token has no colon, the value array stays null, which ValueCount
 * reports as 0 and GetValue as an empty string.
 */
using System;

namespace TorvaTo.Host
{
	/// <summary>
	/// A "Switch" represents an optionally parameterized command line option.
	/// </summary>
	internal sealed class SwitchParser
	{
		private const string initialChars	= "/-";
		private const char	switchChar		= ':';
		private const char LST_SEP          = ',';
		
		private string theSwitch;
		private string[] theArguments;

		/// <summary>
		/// Instantiates a new instance of a SwitchParser and initializes theSwitch and theArguments.
		/// </summary>
		/// <param name="theSwitch">A Switch combined with any parameters.</param>
		/// <exception cref="Engine.ScriptErrorException">Thrown if the switch ends with its delimiter but has no value.</exception>
		public SwitchParser( string theSwitch )
		{
			// remove initial characters and store whatever is left over as a switch
			char initialChar = theSwitch[0];
			
			// Only tokens that start with / or - are accepted; an empty token fails earlier, when
			// its first character is read.
			if (initialChars.IndexOf(initialChar) == -1)
			{
				throw new ApplicationException("Internal Error: invalid switch initial character");
			}
			
			// Trim any switch chars from begin/end of string and determine where the 
			// switch ends and it's delimited argument(list) starts.  Setup array of 
			// arguments if any exist.

			theSwitch = theSwitch.TrimStart(initialChar);
			
			// Only repeats of the first character are trimmed, so //v becomes v but -/v becomes
			// /v.
			int iFirstSwitchChar = theSwitch.IndexOf(switchChar,0,theSwitch.Length);

			// "theSwitch" has no parameters or arguments

			if (iFirstSwitchChar == -1) 
			{ 
				this.theSwitch = theSwitch.ToLower();
				return; 
			}

			// "theSwitch" has parameters and arguments

			this.theSwitch = theSwitch.Substring(0,iFirstSwitchChar).ToLower();

			// A colon as the last character, as in /a:, leaves no value, so the token is rejected.
			if ( iFirstSwitchChar == (theSwitch.Length - 1) )
			{
				throw new Engine.ScriptErrorException(Engine.ErrorCode.SwitchMissingValue, this.theSwitch);
			}
			
			string args = theSwitch.Substring(iFirstSwitchChar + 1, theSwitch.Length - iFirstSwitchChar - 1);

			args = args.TrimEnd(LST_SEP);
			// For example, /a:x,y, gives the name a and, once the trailing commas are dropped, the
			// values x and y; /a:,, leaves one empty value, and x,,y keeps an empty middle entry.
			this.theArguments = args.Split(LST_SEP);
		}

		/// <summary>
		/// Gets the value of theSwitch.
		/// </summary>
		public string Name
		{
			get {return theSwitch;}
		}

		/// <summary>
		/// Gets the values of theArguments.
		/// </summary>
		public string[] Arguments
		{
			get {return theArguments;}
		}

		/// <summary>
		/// Gets the number of arguments that were set while instantiating an instance of a SwitchParser.
		/// </summary>
		public int ValueCount
		{
			get
			{
				return theArguments == null ? 0 : theArguments.Length;
			}
		}

		/// <summary>
		/// Gets a specific argument.
		/// </summary>
		/// <param name="index">The 0-based index of the argument.</param>
		/// <exception cref="ArgumentException">An ArgumentException is thrown if the specified range is outside of the range of the Arguments array.</exception>
		public string GetValue (int index)
		{
			if (theArguments == null)
			{
				return "";
			}

			// Any index outside 0 to Length-1 throws, but a switch without values never throws
			// here.
			if (index < 0 || index > theArguments.Length - 1)
			{
				throw new ArgumentException("Index supplied out of range", "index");
			}

			return theArguments[index];
		}
	}
}
