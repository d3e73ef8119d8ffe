/*
 * Gives scripts static print helpers that write a value and a line break to the console. A script
 * class deriving from ScriptBase can call print without qualifying it, and DescribeAssembly does
 * not show ScriptBase as a base type.
 */
#region Using Directives

using System;
using Microsoft.Win32;


#endregion

namespace TorvaTo
{
	/// <summary>
	/// Base class of the scripts, providing print helpers.
	/// </summary>
	public class ScriptBase
	{
		#region Public methods
		
		/// <summary>
		/// Print an empty line
		/// </summary>
		static public void print()
		{
			// Writes only a line break.
			Console.WriteLine ();
		}
		
		/// <summary>
		/// Print a string of text
		/// </summary>
		/// <param name="text"></param>
		static public void print(string text)
		{
			Console.WriteLine(text);
		}
		
		/// <summary>
		/// Print a formatted string
		/// </summary>
		/// <param name="text"></param>
		/// <param name="args"></param>
		static public void print(string text,params object[] args)
		{
			// Uses composite formatting: print("{0}+{1}", 1, 2) writes 1+2. A call with one string
			// argument picks the plain overload instead, so any braces in it are written
			// unchanged.
			Console.WriteLine(text,args);
		}

		/// <summary>
		/// Print an object
		/// </summary>
		/// <param name="value"></param>
		static public void print(object value)
		{
			// A null value writes an empty line.
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a bool
		/// </summary>
		/// <param name="value"></param>
		static public void print(bool value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print an int
		/// </summary>
		/// <param name="value"></param>
		static public void print(int value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a long
		/// </summary>
		/// <param name="value"></param>
		static public void print(long value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a float
		/// </summary>
		/// <param name="value"></param>
		static public void print(float value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a double
		/// </summary>
		/// <param name="value"></param>
		static public void print(double value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a decimal
		/// </summary>
		/// <param name="value"></param>
		static public void print(decimal value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print a char
		/// </summary>
		/// <param name="value"></param>
		static public void print(char value)
		{
			Console.WriteLine(value);
		}
		
		/// <summary>
		/// Print an array of chars
		/// </summary>
		/// <param name="buffer"></param>
		static public void print(char[] buffer)
		{
			// Writes the characters themselves, not the array's type name, because
			// Console.WriteLine has a char[] overload.
			Console.WriteLine(buffer);
		}	

		#endregion
	}
}
