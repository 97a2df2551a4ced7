// stubs/EFCore: the EF Core 5-8 mapping attributes that the model libraries carry, for EF Core 3.1.8.
// EF Core 3.1 does not read them by itself: EFCoreStubConventions (added by UseSqlServer, see
// EFCoreStubOptions.cs) applies them to the model as EF Core 8 does.
using System;

namespace Microsoft.EntityFrameworkCore
{
    /// <summary>The entity type has no key (a view or a table read only).</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class KeylessAttribute : Attribute
    {
    }

    /// <summary>The primary key of the entity type: the named properties, in this order.</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class PrimaryKeyAttribute : Attribute
    {
        public PrimaryKeyAttribute(string propertyName, params string[] additionalPropertyNames)
        {
            PropertyNames = new[] { propertyName }.Concat(additionalPropertyNames);
        }

        public string[] PropertyNames { get; }
    }

    /// <summary>Whether the column holds Unicode text (nvarchar) or not (varchar).</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = false)]
    public sealed class UnicodeAttribute : Attribute
    {
        public UnicodeAttribute(bool unicode = true)
        {
            IsUnicode = unicode;
        }

        public bool IsUnicode { get; }
    }

    internal static class ArrayExtensions
    {
        internal static string[] Concat(this string[] first, string[] second)
        {
            var all = new string[first.Length + (second?.Length ?? 0)];
            first.CopyTo(all, 0);
            second?.CopyTo(all, first.Length);
            return all;
        }
    }
}
