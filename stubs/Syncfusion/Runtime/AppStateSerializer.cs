// Stand-in for Syncfusion's application-state serializer (Syncfusion.Runtime.Serialization):
// SerializeObject writes a value under the registry key the serializer was made for.
using System;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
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

        /// <param name="persistPath">A RegistryKey, or a subkey path under HKEY_CURRENT_USER.</param>
        public AppStateSerializer(SerializeMode mode, object persistPath)
        {
            key = persistPath as RegistryKey ?? Registry.CurrentUser.CreateSubKey(Convert.ToString(persistPath));
        }

        /// <summary>Writes value under the serializer's key as the entry named name: strings and
        /// numbers as they are, serializable objects as their binary form, anything else as its text.</summary>
        public void SerializeObject(object name, object value)
        {
            object data = value;
            if (value == null) data = "";
            else if (!(value is string || value is int || value is long || value is byte[]))
            {
                if (value.GetType().IsSerializable)
                {
                    var stream = new MemoryStream();
                    new BinaryFormatter().Serialize(stream, value);
                    data = stream.ToArray();
                }
                else data = value.ToString();
            }
            key.SetValue(Convert.ToString(name), data);
            key.Flush();
        }
    }
}
