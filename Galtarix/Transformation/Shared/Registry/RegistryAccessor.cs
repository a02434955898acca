using System;
using System.Globalization;
using System.Linq.Expressions;
using Microsoft.Win32;

namespace Galtarix.Transformation.Shared.Registry
{
    /// <summary>
    /// Reads and writes registry values, either named directly or through the
    /// <see cref="RegistryValueAttribute"/> of a property.
    /// </summary>
    public sealed class RegistryAccessor
    {
        private static readonly RegistryAccessor _instance = new RegistryAccessor();

        private RegistryAccessor()
        {
        }

        public static RegistryAccessor Instance
        {
            get { return _instance; }
        }

        /// <summary>
        /// Reads the value of the property the expression names, or its DefaultValue.
        /// </summary>
        public T GetValue<T>(Expression<Func<T>> expression)
        {
            RegistryValueAttribute attribute = RegistryValueAttribute.GetAttribute(expression);
            T defaultValue = attribute.DefaultValue == null ? default(T) : (T)ConvertTo(attribute.DefaultValue, typeof(T));
            return GetValue(attribute.Root, attribute.Path, attribute.Name, defaultValue);
        }

        /// <summary>
        /// Reads a value; a missing key or value gives <paramref name="defaultValue"/>.
        /// </summary>
        public T GetValue<T>(eRegistryRoot root, string path, string name, T defaultValue)
        {
            using (RegistryKey baseKey = OpenBaseKey(root))
            using (RegistryKey key = baseKey.OpenSubKey(path))
            {
                object value = key == null ? null : key.GetValue(name);
                if (value == null)
                    return defaultValue;
                return (T)ConvertTo(value, typeof(T));
            }
        }

        /// <summary>
        /// Writes a value, creating its key where needed.
        /// </summary>
        public void SetValue(RegistryValueAttribute attribute, object value)
        {
            using (RegistryKey baseKey = OpenBaseKey(attribute.Root))
            using (RegistryKey key = baseKey.CreateSubKey(attribute.Path))
            {
                key.SetValue(attribute.Name, value ?? string.Empty);
            }
        }

        private static RegistryKey OpenBaseKey(eRegistryRoot root)
        {
            switch (root)
            {
                case eRegistryRoot.HklmWin64:
                    return RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64);
                default:
                    throw new ArgumentOutOfRangeException("root");
            }
        }

        private static object ConvertTo(object value, Type type)
        {
            if (type.IsInstanceOfType(value))
                return value;
            if (type.IsEnum)
                return Enum.Parse(type, value.ToString(), true);
            return Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
        }
    }
}
