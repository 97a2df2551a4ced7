// Stand-in for the ComponentOne C1.CalendarView shared calendar settings types.
using System;
using System.ComponentModel;

namespace C1.CalendarView
{
    /// <summary>Where a part (title, arrows, navigation) is placed.</summary>
    public enum Position { Top = 1, Bottom = 2, Left = 3, Right = 4 }

    /// <summary>How a month or year is picked in the calendar title.</summary>
    public enum SelectionType { Field, List }

    /// <summary>Which calendar defines the date scale (Default: the culture's calendar).</summary>
    public enum CalendarType { Default, Gregorian, Japanese, JapaneseEx, Hijri, Hebrew, Korean, Taiwan, ThaiBuddhist, UmAlQura, Persian, Chinese }

    /// <summary>The work days of a week; the others are shown as weekend days.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class WorkDays
    {
        public bool Monday { get; set; } = true;
        public bool Tuesday { get; set; } = true;
        public bool Wednesday { get; set; } = true;
        public bool Thursday { get; set; } = true;
        public bool Friday { get; set; } = true;
        public bool Saturday { get; set; }
        public bool Sunday { get; set; }

        public bool IsWorkDay(DayOfWeek day)
        {
            switch (day)
            {
                case DayOfWeek.Monday: return Monday;
                case DayOfWeek.Tuesday: return Tuesday;
                case DayOfWeek.Wednesday: return Wednesday;
                case DayOfWeek.Thursday: return Thursday;
                case DayOfWeek.Friday: return Friday;
                case DayOfWeek.Saturday: return Saturday;
                default: return Sunday;
            }
        }

        public override string ToString() => string.Join(", ", Array.FindAll(new[] { Monday ? "Mon" : null, Tuesday ? "Tue" : null, Wednesday ? "Wed" : null, Thursday ? "Thu" : null, Friday ? "Fri" : null, Saturday ? "Sat" : null, Sunday ? "Sun" : null }, s => s != null));
    }
}
