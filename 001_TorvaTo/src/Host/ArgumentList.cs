/*
 * Holds the string values given for one command option, with reads by index that tolerate a null
 * array and a way to add more values.
 */
#region Using Directives

using System;

#endregion

namespace TorvaTo.Host
{
	/// <summary>
	/// The argument list contains any values that must be stored.
	/// </summary>
	internal sealed class ArgumentList
	{
		/// <summary>
		/// The option that must be stored in the selected argument
		/// </summary>
		private CommandOptions commandOption;

		/// <summary>
		/// The handler of the arguments.
		/// </summary>
		private ArgumentsHandler handler;

		/// <summary>
		/// Contains the arguments that are stored in these collection
		/// </summary>
		private string[] astrArg;

		/// <summary>
		/// Creates the list of values given for an option; a switch without values keeps a null array.
		/// </summary>
		public ArgumentList(CommandOptions option, string[] args)
		{
			commandOption = option;
			astrArg = args;
		}

		/// <summary>
		/// Gets the option the values belong to.
		/// </summary>
		public CommandOptions Option
		{
			get {return commandOption;}
		}

		/// <summary>
		/// Gets an item from the list at the specified position.
		/// </summary>
		public string this[int i]
		{
			// A null array reads as an empty string at any index; a non-null array throws for an
			// index out of range.
			get 
			{
				// check whether we null
				if (astrArg != null)
					return astrArg[i];
				else
					return "";
			}
			// Writes need an existing array, and they only replace a value; the array is not grown
			// here.
			set 
			{
				// set the new value
				if (astrArg != null)
					astrArg[i] = value;
				else
					throw new ArgumentNullException(
						"null arguments");
			}
		}

		/// <summary>
		/// Gets the handler of the arguments.
		/// </summary>
		public ArgumentsHandler Group
		{
			get {return handler;}
		}

		/// <summary>
		/// Gets/sets the arguments.
		/// </summary>
		public string[] Arguments
		{
			get {return astrArg;}
			set {astrArg = value;}
		}

		/// <summary>
		/// Add additonal arguments to the current collection
		/// </summary>
		/// <param name="args">The arguments to append</param>
		public void AppendValues(string[] args)
		{
			// Builds a new array with the old values first. Example: { "a" } plus { "b", "c" }
			// gives { "a", "b", "c" }. Both arrays must be non-null.
			string[] sa = new string[args.Length + astrArg.Length];
			astrArg.CopyTo(sa, 0);
			args.CopyTo(sa, astrArg.Length);
			astrArg = sa;
		}
	}
}
