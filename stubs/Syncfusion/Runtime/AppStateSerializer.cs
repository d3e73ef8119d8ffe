// Stand-in for Syncfusion's application-state serializer (Syncfusion.Runtime.Serialization):
// SerializeObject writes a value under the registry key the serializer was made for.
using System;
using Microsoft.Win32;

namespace Syncfusion.Runtime.Serialization
{
    public enum SerializeMode
    {
        WindowsRegistry
    }

    public class AppStateSerializer
    {
        private readonly RegistryKey key;

        /// <param name="persistPath">The RegistryKey to write under.</param>
        public AppStateSerializer(SerializeMode mode, object persistPath)
        {
            key = (RegistryKey)persistPath;
        }

        /// <summary>Writes value under the serializer's key as the entry named name, as its text.</summary>
        public void SerializeObject(object name, object value)
        {
            key.SetValue(Convert.ToString(name), Convert.ToString(value));
            key.Flush();
        }
    }
}
