// stubs/EFCore: System.DateOnly (.NET 6) for .NET Framework 4.8: a date with no time of day, as the
// models (date columns) and their callers use it. EF Core 3.1 stores it through a value converter
// to DateTime on a SQL "date" column (EFCoreStubTypeMappingSourcePlugin).
using System.Globalization;

namespace System
{
    [Serializable]
    [ComponentModel.TypeConverter(typeof(DateOnlyConverter))]
    public readonly struct DateOnly : IComparable, IComparable<DateOnly>, IEquatable<DateOnly>, IFormattable
    {
        private readonly int _dayNumber;

        private DateOnly(int dayNumber)
        {
            _dayNumber = dayNumber;
        }

        public DateOnly(int year, int month, int day)
            : this(DayNumberOf(new DateTime(year, month, day)))
        {
        }

        public static DateOnly MinValue => new DateOnly(0);

        public static DateOnly MaxValue => new DateOnly(DayNumberOf(DateTime.MaxValue));

        /// <summary>Days since 1 January 0001.</summary>
        public int DayNumber => _dayNumber;

        public int Year => ToDateTimeAtMidnight().Year;

        public int Month => ToDateTimeAtMidnight().Month;

        public int Day => ToDateTimeAtMidnight().Day;

        public static DateOnly FromDateTime(DateTime dateTime) => new DateOnly(DayNumberOf(dateTime));

        public static DateOnly ParseExact(string s, string format) =>
            ParseExact(s, format, null, DateTimeStyles.None);

        public static DateOnly ParseExact(string s, string format, IFormatProvider provider,
            DateTimeStyles style = DateTimeStyles.None) =>
            FromDateTime(DateTime.ParseExact(s, format, provider, style));

        /// <summary>The date at 00:00 (DateTimeKind.Unspecified).</summary>
        internal DateTime ToDateTimeAtMidnight() => new DateTime(_dayNumber * TimeSpan.TicksPerDay);

        private static int DayNumberOf(DateTime dateTime) => (int)(dateTime.Ticks / TimeSpan.TicksPerDay);

        public override string ToString() => ToString("d", null);

        public string ToString(string format) => ToString(format, null);

        public string ToString(IFormatProvider provider) => ToString("d", provider);

        /// <summary>
        /// Formats a DateTime at midnight, so time specifiers print 00:00 and "o" adds a time;
        /// System.DateOnly writes just yyyy-MM-dd for "o" and throws FormatException on time
        /// specifiers.
        /// </summary>
        public string ToString(string format, IFormatProvider provider) =>
            ToDateTimeAtMidnight().ToString(string.IsNullOrEmpty(format) ? "d" : format, provider);

        public int CompareTo(DateOnly value) => _dayNumber.CompareTo(value._dayNumber);

        public int CompareTo(object value)
        {
            if (value == null) return 1;
            if (!(value is DateOnly other)) throw new ArgumentException("Object must be of type DateOnly.", nameof(value));
            return CompareTo(other);
        }

        public bool Equals(DateOnly value) => _dayNumber == value._dayNumber;

        public override bool Equals(object value) => value is DateOnly other && Equals(other);

        public override int GetHashCode() => _dayNumber;

        public static bool operator ==(DateOnly left, DateOnly right) => left._dayNumber == right._dayNumber;

        public static bool operator !=(DateOnly left, DateOnly right) => left._dayNumber != right._dayNumber;

        public static bool operator <(DateOnly left, DateOnly right) => left._dayNumber < right._dayNumber;

        public static bool operator <=(DateOnly left, DateOnly right) => left._dayNumber <= right._dayNumber;

        public static bool operator >(DateOnly left, DateOnly right) => left._dayNumber > right._dayNumber;

        public static bool operator >=(DateOnly left, DateOnly right) => left._dayNumber >= right._dayNumber;
    }

    /// <summary>The text form of a DateOnly, "yyyy-MM-dd", as .NET 6's JSON serializers write it: through this
    /// converter Json.NET writes and reads a DateOnly as that string (e.g. 007's transitory archive).</summary>
    public sealed class DateOnlyConverter : ComponentModel.TypeConverter
    {
        public override bool CanConvertFrom(ComponentModel.ITypeDescriptorContext context, Type sourceType) =>
            sourceType == typeof(string) || base.CanConvertFrom(context, sourceType);

        public override bool CanConvertTo(ComponentModel.ITypeDescriptorContext context, Type destinationType) =>
            destinationType == typeof(string) || base.CanConvertTo(context, destinationType);

        /// <summary>
        /// Parses with the invariant culture, ignoring the one passed, and empty text throws
        /// FormatException; .NET's DateOnlyConverter uses the given culture and turns empty text
        /// into DateOnly.MinValue.
        /// </summary>
        public override object ConvertFrom(ComponentModel.ITypeDescriptorContext context, CultureInfo culture, object value) =>
            value is string s ? DateOnly.FromDateTime(DateTime.Parse(s, CultureInfo.InvariantCulture)) : base.ConvertFrom(context, culture, value);

        /// <summary>
        /// Always writes yyyy-MM-dd whatever the culture; .NET's DateOnlyConverter uses that form
        /// only for the invariant culture and the culture's short date pattern otherwise.
        /// </summary>
        public override object ConvertTo(ComponentModel.ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType) =>
            destinationType == typeof(string) && value is DateOnly d ? d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) : base.ConvertTo(context, culture, value, destinationType);
    }
}
