using System;
using System.Linq.Expressions;
using System.Reflection;

namespace Galtarix.Transformation.Shared.Registry
{
    /// <summary>
    /// Marks a property as backed by a registry value: root, key path and value name. Two attributes
    /// naming the same value are equal, so they can key a dictionary of modified values.
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class RegistryValueAttribute : Attribute
    {
        public RegistryValueAttribute(eRegistryRoot root, string path, string name)
        {
            Root = root;
            Path = path;
            Name = name;
        }

        public eRegistryRoot Root { get; private set; }

        public string Path { get; private set; }

        public string Name { get; private set; }

        /// <summary>
        /// Value returned when the registry holds none.
        /// </summary>
        public object DefaultValue { get; set; }

        /// <summary>
        /// Returns the attribute of the property the expression reads, e.g. <c>() => UserName</c>.
        /// </summary>
        public static RegistryValueAttribute GetAttribute<T>(Expression<Func<T>> expression)
        {
            MemberInfo member = ((MemberExpression)expression.Body).Member;
            RegistryValueAttribute attribute = (RegistryValueAttribute)GetCustomAttribute(member, typeof(RegistryValueAttribute));
            if (attribute == null)
                throw new ArgumentException(string.Format("Property {0} has no registry value.", member.Name));
            return attribute;
        }

        public override bool Equals(object obj)
        {
            RegistryValueAttribute other = obj as RegistryValueAttribute;
            return other != null && other.Root == Root &&
                   string.Equals(other.Path, Path, StringComparison.OrdinalIgnoreCase) &&
                   string.Equals(other.Name, Name, StringComparison.OrdinalIgnoreCase);
        }

        public override int GetHashCode()
        {
            return StringComparer.OrdinalIgnoreCase.GetHashCode(Path + "\\" + Name) ^ (int)Root;
        }
    }
}
