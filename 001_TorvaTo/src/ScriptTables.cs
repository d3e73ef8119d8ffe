/*
 * Five global static Hashtable slots, each null until something assigns it.
 */
using System.Collections;

internal class ScriptTables
{
	internal static Hashtable Registry;
	internal static Hashtable Lookup;
	internal static Hashtable Index;
	internal static Hashtable Store;
	internal static Hashtable Map;
}
