// Stand-in for the ComponentOne C1.Win.Localization: localized strings looked up in the
// ResourceManager that a strings class exposes, with the English text as fallback.
using System;
using System.ComponentModel;
using System.Reflection;
using System.Resources;

namespace C1.Win.Localization
{
    public static partial class StringsManager
    {
        /// <summary>
        /// The string for a strings property (<paramref name="method"/> is its getter): looked up by
        /// "Class.Property" in the ResourceManager of the outermost strings class, else <paramref name="defaultValue"/>.
        /// </summary>
        public static string GetString(MethodBase method, string defaultValue)
        {
            if (method == null) return defaultValue;
            string name = method.Name.StartsWith("get_") ? method.Name.Substring(4) : method.Name;
            var type = method.DeclaringType;
            string key = name;
            var root = type;
            while (root.DeclaringType != null) { key = root.Name + "." + key; root = root.DeclaringType; }
            return GetString(root, key, defaultValue);
        }

        /// <summary>The string <paramref name="key"/> from the ResourceManager of <paramref name="stringsType"/>, else the default.</summary>
        public static string GetString(Type stringsType, string key, string defaultValue)
        {
            var rmProp = stringsType?.GetProperty("ResourceManager", BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic);
            var rm = rmProp?.GetValue(null, null) as ResourceManager;
            if (rm == null) return defaultValue;
            try
            {
                return rm.GetString(key) ?? defaultValue;
            }
            catch (MissingManifestResourceException)
            {
                return defaultValue;
            }
        }
    }

    /// <summary>A description looked up in the strings class of the control library.</summary>
    [AttributeUsage(AttributeTargets.All)]
    public class C1DescriptionAttribute : DescriptionAttribute
    {
        private readonly Type _strings;
        private readonly string _key;
        private bool _looked;

        public C1DescriptionAttribute(Type stringsType, string key, string description) : base(description)
        {
            _strings = stringsType;
            _key = key;
        }

        public override string Description
        {
            get
            {
                if (!_looked)
                {
                    _looked = true;
                    DescriptionValue = StringsManager.GetString(_strings, _key, base.Description);
                }
                return DescriptionValue;
            }
        }
    }

    /// <summary>A category looked up in the strings class of the control library.</summary>
    [AttributeUsage(AttributeTargets.All)]
    public class C1CategoryAttribute : CategoryAttribute
    {
        private readonly Type _strings;
        private readonly string _key;

        public C1CategoryAttribute(Type stringsType, string categoryName) : this(stringsType, categoryName, categoryName) { }
        public C1CategoryAttribute(Type stringsType, string key, string categoryName) : base(categoryName)
        {
            _strings = stringsType;
            _key = key;
        }

        protected override string GetLocalizedString(string value) => StringsManager.GetString(_strings, _key, value);
    }
}
