/*
 * Declares three attribute types with empty bodies: two marker attributes that differ only in that
 * the first may also be placed on properties, and one assembly-level attribute, allowed several
 * times, that keeps its constructor string in a private field.
 */
using System;

namespace Eldator.Utility
{
	[AttributeUsage(AttributeTargets.Class
		| AttributeTargets.Method
		| AttributeTargets.Property
		| AttributeTargets.Field)]
	internal class AxO1Attribute : Attribute
	{
	}

	[AttributeUsage(AttributeTargets.Class
		| AttributeTargets.Method
		| AttributeTargets.Field)]
	internal class AxO0Attribute : Attribute
	{
	}
		
	[AttributeUsage(AttributeTargets.Assembly, AllowMultiple=true)]
	internal class AxOBAttribute : Attribute
	{
		private string AxBString;
		public AxOBAttribute(string axB)
		{
			this.AxBString = axB;
		}
	}
}
