// Stand-in for the ComponentOne C1.Globalization Japanese calendar with era details.
using System;
using System.Collections.Generic;
using System.Globalization;

namespace C1.Globalization
{
    /// <summary>One era of a calendar: its number, names and the dates it covers.</summary>
    public class EraInfo
    {
        public int Era { get; set; }
        public string EraName { get; set; }
        public string AbbreviatedEraName { get; set; }
        public string SymbolEraName { get; set; }
        public DateTime StartTime { get; set; }
        public DateTime EndTime { get; set; }
    }

    /// <summary>The Japanese calendar, with the list of its eras.</summary>
    public class JapaneseCalendarEx : JapaneseCalendar
    {
        private EraInfo[] _eras;

        /// <summary>The eras, oldest first, each with its names (from the ja-JP culture) and dates.</summary>
        public EraInfo[] ErasInfo
        {
            get
            {
                if (_eras != null) return _eras;
                var list = new List<EraInfo>();
                var jp = new CultureInfo("ja-JP");
                var dtf = (DateTimeFormatInfo)jp.DateTimeFormat.Clone();
                dtf.Calendar = this;
                // walk the supported range a day at a time per year to find era starts
                DateTime d = MinSupportedDateTime;
                int era = GetEra(d);
                var start = d;
                for (var x = d; x < MaxSupportedDateTime.AddYears(-1); x = x.AddDays(1))
                {
                    int e = GetEra(x);
                    if (e != era)
                    {
                        list.Add(Make(era, start, x.AddDays(-1), dtf));
                        era = e; start = x;
                    }
                    else if (x.Month == 1 && x.Day == 1 && x.Year < 1860) x = x.AddYears(1).AddDays(-1);
                }
                list.Add(Make(era, start, MaxSupportedDateTime, dtf));
                _eras = list.ToArray();
                return _eras;
            }
        }

        private static EraInfo Make(int era, DateTime start, DateTime end, DateTimeFormatInfo dtf)
        {
            string name = dtf.GetEraName(era);
            string abbr = dtf.GetAbbreviatedEraName(era);
            return new EraInfo { Era = era, EraName = name, AbbreviatedEraName = abbr, SymbolEraName = abbr, StartTime = start, EndTime = end };
        }

        /// <summary>The era with number <paramref name="era"/>, or null when there is none.</summary>
        public EraInfo GetEraInfo(int era)
        {
            foreach (var e in ErasInfo) if (e.Era == era) return e;
            return null;
        }

        /// <summary>The last year number of an era.</summary>
        public int GetMaxEraYear(int era)
        {
            var e = GetEraInfo(era);
            return e == null ? 0 : GetYear(e.EndTime);
        }
    }
}
