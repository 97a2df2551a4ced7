// Missing part of 013_Calendar: the data model of the calendar view (C1CalendarView) - its
// settings and navigation (CalendarContext), the selected/bolded/disabled dates
// (CalendarDataSource), the days and week rows shown, day styles, captions and day names.
// Written from how CalendarControl, MonthView, MonthNavigationPanel and the pickers use it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Runtime.CompilerServices;
using C1.CalendarView;
using C1.Framework;

namespace C1.Win.Calendar
{
    /// <summary>A name with its display and short forms (months, day names).</summary>
    internal class EraInfo2
    {
        public EraInfo2(string name, string displayName, string shortName)
        {
            // Name and DisplayName hold the full form; ShortName holds the abbreviated or shortest
            // form.
            Name = name; DisplayName = displayName; ShortName = shortName;
        }
        public string Name { get; }
        public string DisplayName { get; }
        public string ShortName { get; }
    }

    /// <summary>Kinds of the parts of a month title.</summary>
    internal enum TitlePartKind { Literal, Month, Year, Era }

    /// <summary>A part of a month title format.</summary>
    internal class TitlePart
    {
        /// <summary>
        /// Text holds the raw run of pattern letters for fields, or the unquoted text for literals.
        /// </summary>
        public TitlePart(TitlePartKind kind, string text) { Kind = kind; Text = text; }
        public TitlePartKind Kind { get; }
        public string Text { get; }
    }

    /// <summary>The culture and calendar that map dates to month indexes.</summary>
    internal class CalendarLayoutInfo
    {
        private readonly CalendarContext _context;
        /// <summary>
        /// Culture and calendar are read from the context on every access, so changes to either
        /// apply without rebuilding this object.
        /// </summary>
        public CalendarLayoutInfo(CalendarContext context) { _context = context; }
        public CultureInfo Culture => _context.CurrentCulture;
        public System.Globalization.Calendar Calendar => _context.Calendar;
        /// <summary>1-based month number of a date in the calendar.</summary>
        public int DateToIndex(DateTime date) => Calendar.GetMonth(date);
    }

    /// <summary>A day cell of the calendar and its state.</summary>
    internal class CalendarDay
    {
        public CalendarDay(DateTime date, bool isVisible, bool isTrail)
        {
            // The time part is dropped, so equality with other date-only values works.
            Date = date.Date; IsVisible = isVisible; IsTrail = isTrail;
        }
        public DateTime Date { get; }
        public bool IsVisible { get; }
        public bool IsTrail { get; }
        public bool IsSelected { get; set; }
        public bool IsBold { get; set; }
        public bool IsDisabled { get; set; }
        /// <summary>
        /// Compared with DateTime.Today at each read, so the flag changes across midnight without
        /// rebuilding the day.
        /// </summary>
        public bool IsToday => Date == DateTime.Today;
        public bool IsWeekend { get; set; }
        /// <summary>True when the day has no selection, bold or disabled state.</summary>
        public bool IsDefault => !IsSelected && !IsBold && !IsDisabled;

        /// <summary>Takes the state of <paramref name="day"/>.</summary>
        public void Assign(CalendarDay day)
        {
            // Only the three state flags are copied; date, visibility and trail are fixed at
            // construction.
            IsSelected = day.IsSelected; IsBold = day.IsBold; IsDisabled = day.IsDisabled;
        }

        public void Reset() { IsSelected = IsBold = IsDisabled = false; }
    }

    /// <summary>A week row of a month: seven days.</summary>
    internal class MonthData
    {
        private readonly CalendarDay[] _days;
        /// <summary>
        /// Index 0 is the first day of the row, which falls on the context's FirstDayOfWeek.
        /// </summary>
        public MonthData(CalendarDay[] days, int weekNumber) { _days = days; WeekNumber = weekNumber; }
        public CalendarDay this[int index] => _days[index];
        /// <summary>
        /// The lookup ignores the time of day and returns null when the row does not contain the
        /// date.
        /// </summary>
        public CalendarDay this[DateTime date] => _days.FirstOrDefault(d => d.Date == date.Date);
        public IEnumerable<DateTime> Dates => _days.Select(d => d.Date);
        public CalendarDay FirstDay => _days[0];
        public CalendarDay LastDay => _days[_days.Length - 1];
        public int WeekNumber { get; }
    }

    internal static class MonthDataHelper
    {
        /// <summary>
        /// An empty array throws IndexOutOfRangeException here and in LastMonth.
        /// </summary>
        public static MonthData FirstMonth(MonthData[] months) => months[0];
        public static MonthData LastMonth(MonthData[] months) => months[months.Length - 1];
    }

    internal static class DateUtilities
    {
        /// <summary>The last day of the week row starting at <paramref name="rowStart"/>.</summary>
        public static DateTime GetRowEnd(DateTime rowStart) => rowStart.AddDays(6);
    }

    /// <summary>Where the parts of a month view go.</summary>
    internal interface MonthViewLayout
    {
        Position DayNamesPosition { get; }
        Position NavigationPosition { get; }
        bool ShowWeekNumbers { get; }
    }

    /// <summary>Puts days back to their default state.</summary>
    internal interface DayStateTracker
    {
        void Reset(CalendarDay day);
    }

    /// <summary>The dates with a state: selected, bolded (once or every year) and disabled.</summary>
    internal class CalendarDataSource : DayStateTracker, INotifyPropertyChanged
    {
        /// <summary>
        /// All four arrays start empty, and the setters replace null with an empty array, so these
        /// fields are never null.
        /// </summary>
        private DateTime[] _selected = new DateTime[0], _bolded = new DateTime[0], _annually = new DateTime[0], _disabled = new DateTime[0];

        public CalendarDataSource(CalendarContext context)
        {
            ControlLayout = new CalendarLayoutInfo(context);
        }

        public event PropertyChangedEventHandler PropertyChanged;
        /// <summary>
        /// CallerMemberName supplies the property name, so PropertyChanged reports for example
        /// "SelectedDates", the name CalendarContext listens for.
        /// </summary>
        private void Changed([CallerMemberName] string name = null) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(name));

        public CalendarLayoutInfo ControlLayout { get; }

        /// <summary>True while the selection is being changed (no redraw meanwhile).</summary>
        public bool IsEditing { get; set; }

        /// <summary>
        /// Times are dropped and duplicates removed, so 5 March at 10:00 and 5 March at midnight
        /// become one entry. Like the other setters, it raises the event even when nothing changed.
        /// </summary>
        public DateTime[] SelectedDates { get => _selected; set { _selected = (value ?? new DateTime[0]).Select(d => d.Date).Distinct().ToArray(); Changed(); } }
        public DateTime[] BoldedDates { get => _bolded; set { _bolded = value ?? new DateTime[0]; Changed(); } }
        public DateTime[] AnnuallyBoldedDates { get => _annually; set { _annually = value ?? new DateTime[0]; Changed(); } }
        public DateTime[] DisabledDates { get => _disabled; set { _disabled = value ?? new DateTime[0]; Changed(); } }

        /// <summary>
        /// Contains is enough here because the stored dates are already date-only.
        /// </summary>
        public bool IsSelected(DateTime d) => _selected.Contains(d.Date);
        public bool IsDisabled(DateTime d) => _disabled.Any(x => x.Date == d.Date);
        /// <summary>
        /// Annual bolds match on DateTime month and day in any year, so 25 December in one year
        /// bolds 25 December in every year.
        /// </summary>
        public bool IsBold(DateTime d) => _bolded.Any(x => x.Date == d.Date) || _annually.Any(x => x.Month == d.Month && x.Day == d.Day);

        /// <summary>A day with the state this source gives its date.</summary>
        public CalendarDay DateToDay(DateTime date)
        {
            // A day built here is visible and not trailing; only its state flags come from this
            // source.
            var day = new CalendarDay(date, true, false);
            Fill(day);
            return day;
        }

        internal void Fill(CalendarDay day)
        {
            day.IsSelected = IsSelected(day.Date);
            day.IsBold = IsBold(day.Date);
            day.IsDisabled = IsDisabled(day.Date);
        }

        /// <summary>
        /// All three state flags are cleared.
        /// </summary>
        public void Reset(CalendarDay day) => day.Reset();
    }

    /// <summary>The style of each day, from the calendar theme and the day's state.</summary>
    internal class DayStyleProvider
    {
        /// <summary>
        /// A delegate rather than a theme, so each call reads the current theme.
        /// </summary>
        private readonly Func<C1.Win.Calendar.UI.CalendarTheme> _theme;
        private readonly CalendarContext _context;

        public DayStyleProvider(Func<C1.Win.Calendar.UI.CalendarTheme> theme, CalendarContext context)
        {
            _theme = theme; _context = context;
        }

        public Style GetStyle(CalendarDay day)
        {
            // Layers are applied in this order: ordinary, trail, weekend, bold, today, selected,
            // disabled. Later layers go on top of earlier ones, so a selected day that is disabled
            // or outside MinDate..MaxDate gets the disabled look last.
            var t = _theme().Day;
            var style = t.Ordinary.GetStyle();
            if (day.IsTrail) t.Trail.ApplyToStyle(style);
            // Weekend styling comes from the context's WorkDays for that day of the week, not from
            // the day's IsWeekend flag.
            if (!_context.WorkDays.IsWorkDay(day.Date.DayOfWeek)) t.Weekend.ApplyToStyle(style);
            // The bold font is derived from the style's font, or from the default control font
            // when the style has none.
            if (day.IsBold) style.Font = new System.Drawing.Font(style.Font ?? System.Windows.Forms.Control.DefaultFont, System.Drawing.FontStyle.Bold);
            if (day.IsToday) t.Today.ApplyToStyle(style);
            if (day.IsSelected) t.Selected.ApplyToStyle(style);
            if (day.IsDisabled || !_context.InRange(day.Date)) t.Disabled.ApplyToStyle(style);
            style.Name = "Day";
            return style;
        }
    }

    /// <summary>Month names and the parts of the month title format.</summary>
    internal class CaptionFormatter
    {
        private readonly CalendarLayoutInfo _layout;
        private string _format;

        public CaptionFormatter(CalendarLayoutInfo layout, string format)
        {
            _layout = layout;
            // A null format becomes empty, which makes Pattern fall back to the culture's
            // YearMonthPattern.
            _format = format ?? "";
            Initialize();
        }

        public EraInfo2[] MonthNames { get; private set; }
        public List<TitlePart> Parts { get; private set; }
        public List<int> Eras { get; private set; }

        public string MonthHeaderFormat
        {
            get => _format;
            set { _format = value ?? ""; Initialize(); }
        }

        private string Pattern => string.IsNullOrEmpty(_format) ? _layout.Culture.DateTimeFormat.YearMonthPattern : _format;

        /// <summary>Rebuilds the month names and the title parts from the culture and format.</summary>
        public void Initialize()
        {
            // Must run again whenever the format changes, which the MonthHeaderFormat setter does.
            var dtf = _layout.Culture.DateTimeFormat;
            var cal = _layout.Calendar;
            // The month count is taken from today's year in the calendar in use, for example 12
            // under Gregorian. The names come from the culture's DateTimeFormat.
            int n = cal.GetMonthsInYear(cal.GetYear(DateTime.Today));
            MonthNames = Enumerable.Range(1, n).Select(i =>
                new EraInfo2(dtf.GetMonthName(i), dtf.GetMonthName(i), dtf.GetAbbreviatedMonthName(i))).ToArray();
            Parts = Parse(Pattern);
            Eras = cal.Eras.ToList();
        }

        /// <summary>
        /// Splits a pattern into runs of M, y and g and the literal text between them. For "MMMM
        /// 'de' yyyy" the result is Month "MMMM", Literal " de ", Year "yyyy".
        /// </summary>
        private static List<TitlePart> Parse(string pattern)
        {
            var parts = new List<TitlePart>();
            var literal = new System.Text.StringBuilder();
            for (int i = 0; i < pattern.Length; i++)
            {
                char c = pattern[i];
                TitlePartKind kind = c == 'M' ? TitlePartKind.Month : c == 'y' ? TitlePartKind.Year : c == 'g' ? TitlePartKind.Era : TitlePartKind.Literal;
                if (kind == TitlePartKind.Literal)
                {
                    // Text up to the matching quote, or to the end when none follows, is taken
                    // without the quotes, and i jumps to the closing quote.
                    if (c == '\'' || c == '"')
                    {
                        int end = pattern.IndexOf(c, i + 1);
                        if (end < 0) end = pattern.Length;
                        literal.Append(pattern, i + 1, end - i - 1);
                        i = end;
                    }
                    else if (c == '\\' && i + 1 < pattern.Length) literal.Append(pattern[++i]);
                    else literal.Append(c);
                    continue;
                }
                int j = i;
                while (j + 1 < pattern.Length && pattern[j + 1] == c) j++;
                // Pending literal text is added before the field so the parts stay in pattern
                // order.
                if (literal.Length > 0) { parts.Add(new TitlePart(TitlePartKind.Literal, literal.ToString())); literal.Clear(); }
                parts.Add(new TitlePart(kind, pattern.Substring(i, j - i + 1)));
                i = j;
            }
            // Literal text after the last field is added here.
            if (literal.Length > 0) parts.Add(new TitlePart(TitlePartKind.Literal, literal.ToString()));
            return parts;
        }

        /// <summary>The title of the month <paramref name="index"/> months after the first month shown.</summary>
        public string GetCaption(int index)
        {
            return GetCaption(DateTime.Today.AddMonths(index));
        }

        public string GetCaption(DateTime month)
        {
            // The culture's format is cloned so its Calendar can be set to the one in use. If the
            // culture does not support that calendar, the exception is swallowed and the culture's
            // own calendar formats the caption.
            var dtf = (DateTimeFormatInfo)_layout.Culture.DateTimeFormat.Clone();
            try { dtf.Calendar = _layout.Calendar; } catch (ArgumentOutOfRangeException) { }
            return month.ToString(Pattern, dtf);
        }
    }

    /// <summary>
    /// The settings and navigation state of a calendar view: what is shown, from which month,
    /// in which culture and calendar. Raises PropertyChanged with the name of each changed setting.
    /// </summary>
    internal class CalendarContext : MonthViewLayout, INotifyPropertyChanged
    {
        /// <summary>
        /// Defaults are the current culture, one month, no display offset, two-character day names,
        /// today shown, and the first day of the week taken from the culture.
        /// </summary>
        private CultureInfo _culture = CultureInfo.CurrentCulture;
        /// <summary>
        /// Cached calendar; it is cleared when the culture or CalendarType changes and rebuilt on
        /// the next read.
        /// </summary>
        private System.Globalization.Calendar _calendar;
        private CalendarType _calendarType = CalendarType.Default;
        /// <summary>
        /// Starts at the first day of today's month.
        /// </summary>
        private DateTime _currentMonth = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 1);
        /// <summary>
        /// When null, MinDate and MaxDate report the calendar's supported range.
        /// </summary>
        private DateTime? _minDate, _maxDate;
        private int _dimensions = 1, _offset, _dayNameLength = 2;
        private DayOfWeek? _firstDay;
        private string _captionFormat = "", _todayFormat = "Today: {}";
        private bool _showToday = true, _showWeekNumbers, _autoSize = true, _arrows = true, _rtl, _rtlLayout, _vertical;
        private Position _titlePosition = Position.Top, _navPosition = Position.Top;
        private SelectionType _selectionType = SelectionType.Field;
        private CalendarWeekRule _weekRule = CalendarWeekRule.FirstDay;
        private WorkDays _workDays = new WorkDays();

        public CalendarContext()
        {
            Selection = new CalendarDataSource(this);
            // Keeps DateValue on the first selected date, falling back to Now when the selection
            // becomes empty.
            Selection.PropertyChanged += (s, e) => { if (e.PropertyName == "SelectedDates") DateValue = Selection.SelectedDates.Length > 0 ? Selection.SelectedDates[0] : Now; };
            Now = DateTime.Now;
            DateValue = Now;
        }

        public event PropertyChangedEventHandler PropertyChanged;
        private void Changed([CallerMemberName] string name = null) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(name));
        private void Set<T>(ref T field, T value, [CallerMemberName] string name = null)
        {
            // Nothing happens when the value is unchanged. The event name is the caller's property
            // name unless one is passed in.
            if (EqualityComparer<T>.Default.Equals(field, value)) return;
            field = value;
            Changed(name);
        }

        public CalendarDataSource Selection { get; }
        public DateTime Now { get; set; }
        public DateTime DateValue { get; set; }
        /// <summary>True when the title pickers work relative to the selected date (never here: they use Now).</summary>
        public bool IsSelectionFormat => false;
        public int VisibleMonthCount { get; set; } = 1;

        /// <summary>Called to let the owner adjust the style of a day before it is drawn.</summary>
        public Action<CalendarDay, Style> DayStyleHook { get; set; }

        /// <summary>
        /// Null or an equal culture is ignored. The calendar cache is cleared so that a Default
        /// CalendarType follows the new culture.
        /// </summary>
        public CultureInfo CurrentCulture { get => _culture; set { if (value != null && !Equals(_culture, value)) { _culture = value; _calendar = null; Changed(); } } }
        /// <summary>
        /// The event reported here is named "Calendar", not "CalendarType".
        /// </summary>
        public CalendarType CalendarType { get => _calendarType; set { if (_calendarType != value) { _calendarType = value; _calendar = null; Changed("Calendar"); } } }

        /// <summary>The calendar in use: the culture's, or the one CalendarType names.</summary>
        public System.Globalization.Calendar Calendar
        {
            get
            {
                // Built lazily and then reused until the culture or CalendarType changes.
                if (_calendar != null) return _calendar;
                switch (_calendarType)
                {
                    case CalendarType.Gregorian: _calendar = new GregorianCalendar(); break;
                    case CalendarType.Japanese: _calendar = new JapaneseCalendar(); break;
                    case CalendarType.JapaneseEx: _calendar = new C1.Globalization.JapaneseCalendarEx(); break;
                    case CalendarType.Hijri: _calendar = new HijriCalendar(); break;
                    case CalendarType.Hebrew: _calendar = new HebrewCalendar(); break;
                    case CalendarType.Korean: _calendar = new KoreanCalendar(); break;
                    case CalendarType.Taiwan: _calendar = new TaiwanCalendar(); break;
                    case CalendarType.ThaiBuddhist: _calendar = new ThaiBuddhistCalendar(); break;
                    case CalendarType.UmAlQura: _calendar = new UmAlQuraCalendar(); break;
                    case CalendarType.Persian: _calendar = new PersianCalendar(); break;
                    default: _calendar = _culture.Calendar; break;
                }
                return _calendar;
            }
        }

        /// <summary>
        /// These setters raise PropertyChanged even when the value is unchanged.
        /// </summary>
        public DateTime MinDate { get => _minDate ?? Calendar.MinSupportedDateTime; set { _minDate = value; Changed(); } }
        public DateTime MaxDate { get => _maxDate ?? Calendar.MaxSupportedDateTime; set { _maxDate = value; Changed(); } }
        /// <summary>
        /// Values below 1 are stored as 1, so 0 becomes 1.
        /// </summary>
        public int CalendarDimensions { get => _dimensions; set => Set(ref _dimensions, Math.Max(1, value)); }
        public int CurrentMonthDisplayOffset { get => _offset; set => Set(ref _offset, value); }
        public int DayNameLength { get => _dayNameLength; set => Set(ref _dayNameLength, value); }
        public DayOfWeek FirstDayOfWeek
        {
            get => _firstDay ?? _culture.DateTimeFormat.FirstDayOfWeek;
            // Values outside 0..6 clear the override, and the culture's first day of the week
            // applies again.
            set { DayOfWeek? v = (int)value >= 0 && (int)value <= 6 ? value : (DayOfWeek?)null; if (_firstDay != v) { _firstDay = v; Changed(); } }
        }
        public string CaptionFormat { get => _captionFormat; set => Set(ref _captionFormat, value ?? ""); }
        public string TodayFormat
        {
            // "{}" is replaced by today's date in the culture's short date pattern each time the
            // property is read; text without "{}" is returned as it is.
            get => (_todayFormat ?? "").Replace("{}", DateTime.Today.ToString(_culture.DateTimeFormat.ShortDatePattern, _culture));
            set => Set(ref _todayFormat, value);
        }
        public bool ShowToday { get => _showToday; set => Set(ref _showToday, value); }
        public bool ShowWeekNumbers { get => _showWeekNumbers; set => Set(ref _showWeekNumbers, value); }
        public bool AutoSize { get => _autoSize; set => Set(ref _autoSize, value); }
        /// <summary>
        /// These setters report the names "ShowArrowButtons", "DayTitlePosition",
        /// "MonthTitlePosition" and "PeriodSelectionType", which differ from the property names, so
        /// listeners must use those names.
        /// </summary>
        public bool DisplayArrowButtons { get => _arrows; set => Set(ref _arrows, value, "ShowArrowButtons"); }
        public bool RightToLeft { get => _rtl; set => Set(ref _rtl, value); }
        public bool RightToLeftLayout { get => _rtlLayout; set => Set(ref _rtlLayout, value); }
        public bool VerticalOrientationLayout { get => _vertical; set => Set(ref _vertical, value); }
        public Position TitleLocation { get => _titlePosition; set => Set(ref _titlePosition, value, "DayTitlePosition"); }
        public Position ArrowLocation { get => _navPosition; set => Set(ref _navPosition, value, "MonthTitlePosition"); }
        public SelectionType SelectionType { get => _selectionType; set => Set(ref _selectionType, value, "PeriodSelectionType"); }
        public CalendarWeekRule CalendarWeekRule { get => _weekRule; set => Set(ref _weekRule, value); }
        /// <summary>
        /// Null becomes a new WorkDays.
        /// </summary>
        public WorkDays WorkDays { get => _workDays; set { _workDays = value ?? new WorkDays(); Changed(); } }

        // MonthViewLayout
        public Position DayNamesPosition => _titlePosition;
        /// <summary>
        /// Together with DayNamesPosition, this exposes the title and arrow positions to the
        /// MonthViewLayout interface.
        /// </summary>
        public Position NavigationPosition => _navPosition;

        /// <summary>The first month shown (the current month less the display offset).</summary>
        public DateTime CurrentMonth
        {
            get => _currentMonth;
            // The value is clamped into MinDate..MaxDate and moved to the first day of its month,
            // so the 17th of June becomes 1 June. The event fires only when that result differs.
            set { var m = NormalizeMonth(value); if (m != _currentMonth) { _currentMonth = m; Changed(); } }
        }

        /// <summary>
        /// The current month minus the display offset: a current month of June with offset 1 gives
        /// May. LastRowInView adds VisibleMonthCount minus one, so with three months from May the
        /// last is July.
        /// </summary>
        private DateTime FirstMonth => NormalizeMonth(AddMonths(_currentMonth, -_offset));

        /// <summary>The first month shown (its first day).</summary>
        public CalendarDay FirstRowInView => new CalendarDay(FirstMonth, true, false);

        /// <summary>The last month shown (its first day).</summary>
        public CalendarDay LastRowInView => new CalendarDay(NormalizeMonth(AddMonths(FirstMonth, Math.Max(1, VisibleMonthCount) - 1)), true, false);

        /// <summary>
        /// Inclusive at both ends, with times ignored.
        /// </summary>
        public bool InRange(DateTime d) => d.Date >= MinDate.Date && d.Date <= MaxDate.Date;

        public DateTime AddMonths(DateTime date, int months)
        {
            // The calendar throws past its supported range, so the result is clamped to the
            // calendar's first or last supported date instead.
            try { return Calendar.AddMonths(date, months); }
            catch (ArgumentException) { return months < 0 ? Calendar.MinSupportedDateTime : Calendar.MaxSupportedDateTime; }
        }

        /// <summary>The first day of the month of <paramref name="date"/> (within MinDate..MaxDate).</summary>
        public DateTime NormalizeMonth(DateTime date) => MonthStart(NormalizeDate(date));

        public DateTime NormalizeDate(DateTime date)
        {
            // MinDate and MaxDate are compared with their time parts, but the value returned is
            // date-only.
            if (date < MinDate) return MinDate.Date;
            if (date > MaxDate) return MaxDate.Date;
            return date.Date;
        }

        public DateTime MonthStart(DateTime date)
        {
            var cal = Calendar;
            // Steps back by the day of month minus one in the calendar in use, so the 17th moves
            // back 16 days to the 1st.
            return cal.AddDays(date.Date, 1 - cal.GetDayOfMonth(date));
        }

        private DateTime RowStart(DateTime monthStart)
        {
            // Days from the start of the row to the month's first day. A month starting on
            // Wednesday (3) with Monday (1) as the first day gives (3-1+7)%7 = 2. Adding 7 keeps
            // the result non-negative: Sunday (0) against Monday gives 6.
            int diff = ((int)Calendar.GetDayOfWeek(monthStart) - (int)FirstDayOfWeek + 7) % 7;
            return monthStart.AddDays(-diff);
        }

        /// <summary>The six week rows of the month that starts at <paramref name="monthStart"/>.</summary>
        public MonthData[] DayOfMonth(DateTime monthStart)
        {
            // Six rows are 42 days, enough for a month of up to 31 days that starts on the last
            // day of a week (6 + 31 = 37).
            var rows = new MonthData[6];
            FillRows(rows, MonthStart(monthStart));
            return rows;
        }

        private void FillRows(MonthData[] rows, DateTime monthStart)
        {
            var cal = Calendar;
            // Days whose calendar month differs from this month are marked as trailing days.
            int month = cal.GetMonth(monthStart);
            var d = RowStart(monthStart);
            for (int r = 0; r < rows.Length; r++)
            {
                var days = new CalendarDay[7];
                // Each row's week number is taken from its first day, using the context's week
                // rule and FirstDayOfWeek.
                int week = cal.GetWeekOfYear(d, _weekRule, FirstDayOfWeek);
                for (int c = 0; c < 7; c++, d = d.AddDays(1))
                {
                    bool inMonth = cal.GetMonth(d) == month;
                    var day = new CalendarDay(d, true, !inMonth);
                    day.IsWeekend = !_workDays.IsWorkDay(d.DayOfWeek);
                    // Every cell gets its selected, bold and disabled state from the current
                    // selection source.
                    Selection.Fill(day);
                    days[c] = day;
                }
                rows[r] = new MonthData(days, week);
            }
        }

        /// <summary>Refills the rows for <paramref name="monthStart"/>; true when anything changed.</summary>
        public bool FillMonthData(MonthData[] rows, DateTime monthStart)
        {
            // Only the row start dates are compared. Null rows before the first fill count as a
            // change, while a change of selection state alone returns false.
            var before = rows.Select(r => r?.FirstDay.Date).ToArray();
            FillRows(rows, MonthStart(monthStart));
            return !before.SequenceEqual(rows.Select(r => (DateTime?)r.FirstDay.Date));
        }

        public DateTime CoerceDate(DateTime date) => NormalizeDate(date);

        /// <summary>
        /// Year and month are compared in the calendar in use; the day is ignored.
        /// </summary>
        public bool CompareAccordingToPrecision(DateTime date, DateTime month)
        {
            var cal = Calendar;
            return cal.GetYear(date) == cal.GetYear(month) && cal.GetMonth(date) == cal.GetMonth(month);
        }

        public void ShowPreviousMonth() => NavigateMonth(false);
        public void ShowNextMonth() => NavigateMonth(true);
        /// <summary>
        /// The offset is added here because FirstMonth subtracts it, so the date's month becomes
        /// the first month shown: with offset 1, showing June sets CurrentMonth to July and
        /// FirstMonth to June.
        /// </summary>
        public void ShowMonth(DateTime date) => CurrentMonth = AddMonths(date, _offset);

        /// <summary>Moves the view a month back or forth; false when MinDate/MaxDate stops it.</summary>
        public bool NavigateMonth(bool next)
        {
            // Moves CurrentMonth, and with it FirstMonth, by one month only when CanNavigate
            // allows it.
            if (!CanNavigate(next)) return false;
            CurrentMonth = AddMonths(_currentMonth, next ? 1 : -1);
            return true;
        }

        public bool CanNavigate(bool next)
        {
            // Moving forward needs the first day of the month after the last shown month to be no
            // later than MaxDate. With May first and three months shown, 1 August must not pass
            // MaxDate.
            if (next) return AddMonths(MonthStart(AddMonths(FirstMonth, Math.Max(1, VisibleMonthCount))), 0) <= MaxDate;
            // Moving back needs FirstMonth to be later than the month of MinDate, and the month
            // before FirstMonth to start no earlier than that month.
            return AddMonths(FirstMonth, -1) >= MonthStart(MinDate) && FirstMonth > MonthStart(MinDate);
        }

        /// <summary>Lets the owner adjust the style of a day.</summary>
        public void SetDayStyle(CalendarDay day, Style style, ThemeManagerBase themeSource) => DayStyleHook?.Invoke(day, style);

        /// <summary>The seven day names, from FirstDayOfWeek, cut to DayNameLength characters.</summary>
        public EraInfo2[] GetDayNames()
        {
            var dtf = _culture.DateTimeFormat;
            var names = new EraInfo2[7];
            for (int i = 0; i < 7; i++)
            {
                // Wraps past Saturday, so with Monday first the seventh name (i = 6) is Sunday:
                // (1+6)%7 = 0.
                var dow = (DayOfWeek)(((int)FirstDayOfWeek + i) % 7);
                string full = dtf.GetDayName(dow);
                string shortName = dtf.GetShortestDayName(dow);
                // Cut to DayNameLength characters, so "Monday" with length 2 becomes "Mo". A
                // length of 0 or one at least as long as the name keeps the full name.
                string display = _dayNameLength > 0 && _dayNameLength < full.Length ? full.Substring(0, _dayNameLength) : full;
                names[i] = new EraInfo2(full, display, shortName);
            }
            return names;
        }
    }
}
