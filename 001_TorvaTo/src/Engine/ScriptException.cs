/*
 * Defines the exception the engine throws, which carries an ErrorCode and optional message
 * strings, plus warning and error subtypes that only pass their arguments to its constructors.
 */
#region Using Directives

using System;
using System.Text;

#endregion

namespace TorvaTo.Engine
{
	/// <summary>
	/// The exception raised by the script engine.
	/// </summary>
	internal partial class ScriptException : ApplicationException
	{
		/// <summary>
		/// The error code of the exception
		/// </summary>
		private ErrorCode code;

		/// <summary>
		/// The arguments of the message
		/// </summary>
		private string[] arguments;

		/// <summary>
		/// The help link of the exception
		/// </summary>
		private string helpLink;

		/// <summary>
		/// Creates a new ScriptException object with message arguments
		/// </summary>
		/// <param name="errorCode">The error code</param>
		/// <param name="args">The message arguments</param>
		public ScriptException(ErrorCode errorCode, params string[] args) : this(errorCode)
		{
			arguments = args;
		}

		/// <summary>
		/// Gets the arguments joined into one message.
		/// </summary>
		public string FormattedMessage
		{
			get
			{
				// The arguments are joined with no separator, so { "a", "b" } gives "ab"; a null
				// array gives an empty string.
				if (arguments != null)
				{
					StringBuilder sb = new StringBuilder();
					foreach (string argument in arguments)
					{
						sb.Append(argument);
					}
					return sb.ToString();
				}
				return "";
			}
		}

		/// <summary>
		/// Gets/sets the help link.
		/// </summary>
		public new string HelpLink
		{
			// The new modifier hides Exception.HelpLink, so code that holds the object as
			// Exception reads the base property and not this field.
			get { return helpLink; }
			set { helpLink = value; }
		}
	}

	/// <summary>
	/// A warning raised by the script engine.
	/// </summary>
	internal class ScriptWarningException : ScriptException
	{
		public ScriptWarningException(ErrorCode errorCode) : base(errorCode)
		{
		}

		public ScriptWarningException(ErrorCode errorCode, params string[] args) : base(errorCode, args)
		{
		}
	}

	/// <summary>
	/// An error raised by the script engine.
	/// </summary>
	internal class ScriptErrorException : ScriptException
	{
		public ScriptErrorException(ErrorCode errorCode) : base(errorCode)
		{
		}

		public ScriptErrorException(ErrorCode errorCode, params string[] args) : base(errorCode, args)
		{
		}
	}
}
