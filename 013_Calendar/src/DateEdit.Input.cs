/*
 * Drives segment-by-segment keyboard editing of a date and time shown in a text box. SetFormat
 * turns a format type or custom pattern into an ordered list of DateSegment objects that all share
 * one CalendarState, and UpdateValue loads a DateTime into that state, calling SetFormat itself
 * first if no state exists yet. Key-down and key-press handlers route input to the selected
 * segment. That segment keeps a working value until Commit writes it into the shared state and
 * rebuilds the date through the active calendar. UpdateText then concatenates every segment's
 * text, records each segment's position, pushes the string to the box and selects the active
 * segment.
 */
using System;
using System.Text;
using System.Globalization;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

using C1.Globalization;
using C1.Win.Calendar;
using C1.Win.Input;
using DateEdit = C1.Win.Calendar.DateEdit;

internal partial class DateTimeEditor : DateFieldController
{
    /// <summary>
    /// Most day, month and year increment paths raise the year only while it is below this value;
    /// at 9998 they leave the year unchanged.
    /// </summary>
    private const int YEAR_CUTOFF = 9998;
    /// <summary>
    /// True while the editor accepts keys. SetFormat clears it and UpdateValue sets it, so keys are
    /// ignored between a format change and the next value load.
    /// </summary>
    private bool _editing;
    /// <summary>
    /// Segments in pattern order, literals included. The list is rebuilt only when SetFormat sees a
    /// new format; _partIndex indexes into it.
    /// </summary>
    private IList<DateSegment> _parts;
    /// <summary>
    /// Calendar state that every segment reads from and commits to. It stays null until the first
    /// SetFormat, and UpdateValue relies on SetFormat to create it.
    /// </summary>
    private CalendarState _dtc;
    /// <summary>
    /// Set while SetText pushes text into the box, so text-change notifications raised by that push
    /// can be told apart from user edits.
    /// </summary>
    private bool _textUpdaing;
    private bool _textChanged;
    /// <summary>
    /// Index in _parts of _selectedPart. The move methods search forward or backward from it, and
    /// CanIncrementField and CanDecrementField compare it with the list bounds.
    /// </summary>
    private int _partIndex;
    private DateSegment _selectedPart;
    /// <summary>
    /// Last format type and custom pattern that were parsed. SetFormat compares against it to avoid
    /// rebuilding the segments when the format has not changed.
    /// </summary>
    private KeyValuePair<FormatType, string>? _dateTimeFormat;
    private DateTextBox _de;
    /// <summary>
    /// Two-digit year threshold handed to each new CalendarState. The Cutoff setter clamps it to
    /// 1..1000.
    /// </summary>
    private int _cutoff = 300;
    /// <summary>
    /// Copied into CalendarState.WrapAround. When true, stepping a segment wraps within that
    /// field's own range instead of carrying into neighbouring fields.
    /// </summary>
    private bool _isLenient = true;
    private bool _autoAdvance = true;
    private bool _wrapFields = true;

    // Instance construction
    public DateTimeEditor(DateTextBox control)
    {
        _de = control;
    }

    public bool HasActiveSegment
    {
        get { return (_selectedPart != null); }
    }

    /// <summary>
    /// When true, a segment that reports its input as complete hands the selection on to the next
    /// selectable segment.
    /// </summary>
    public bool AutoAdvance
    {
        get { return _autoAdvance; }
        set { _autoAdvance = value; }
    }

    /// <summary>
    /// When true, auto-advancing from the last selectable segment wraps around to the first;
    /// otherwise the last segment is entered again.
    /// </summary>
    public bool WrapFields
    {
        get { return _wrapFields; }
        set { _wrapFields = value; }
    }

    internal DateSegment ActiveSegment
    {
        get { return _selectedPart; }
    }

    public bool IsActive
    {
        get { return _editing; }
        // Turning editing off drops the selection. Reset clears the segment's typing flags without
        // committing, so uncommitted digits are discarded, unless a text push or a flagged change
        // is still in progress.
        set
        {
            _editing = value;
            if (!_editing && _selectedPart != null && !IsBusy)
            {
                _selectedPart.Reset();
                _selectedPart = null;
            }
        }
    }

    public bool IsBusy
    {
        // True while text is being pushed or while the change flag set through this setter is
        // raised; the setter does not touch the push flag.
        get { return _textChanged || _textUpdaing; }
        set { _textChanged = value; }
    }

    // Implements interface member
    int DateFieldController.Cutoff
    {
        get
        {
            return _cutoff;
        }
        set
        {
            // Clamps into 1..1000, so 0 becomes 1 and 2049 becomes 1000. The value is also written
            // into the live state, so later two-digit year entry uses it without a reformat.
            _cutoff = Math.Min(Math.Max(value, 1), 1000);
            if (_dtc != null)
            {
                _dtc.TwoDigitYearMax = _cutoff;
            }
        }
    }

    // Implements interface member
    bool DateFieldController.IsLenient
    {
        get
        {
            return _isLenient;
        }

        set
        {
            _isLenient = value;
            if (_dtc != null)
            {
                // The live state is updated too, because segments read WrapAround on every step
                // rather than keeping their own copy.
                _dtc.WrapAround = value;
            }
        }
    }

    bool DateFieldController.CanPostponeChangeNotification()
    {
        // Postponing is allowed when not editing, or while this class is itself pushing text,
        // since such changes come from the segments.
        if (!_editing || _textUpdaing)
        {
            return true;
        }

        // With text present, the text is rebuilt from the segments and postponing is refused; an
        // empty box may postpone.
        if (!String.IsNullOrEmpty(_de.Text))
        {
            UpdateText();
            return false;
        }

        return true;
    }

    // Implements interface member
    void DateFieldController.UpdateValue(DateTime dateTime, bool formatChanged)
    {
        // The value can arrive before any format was set. Parsing the control's current format
        // creates _dtc, which the rest of the method needs.
        if (_dtc == null)
        {
            ((DateFieldController)this).SetFormat(_de.FormatType, _de.CustomFormat);
        }

        _editing = true;

        // The state is reloaded when the date differs or when the state's DateTimeChanged flag is
        // false. Otherwise only the display is refreshed, or the selection is reapplied when the
        // format changed.
        if (dateTime != _dtc.Date || !_dtc.DateTimeChanged)
        {
            // Reset discards the old segment's pending input without committing it, since the
            // state is about to be overwritten.
            _selectedPart?.Reset();

            _dtc.InitializeWithCalendar(dateTime, _de.GetCulture(), _de.GetCalendar());

            if (!formatChanged)
            {
                // SelectFirstSegment(true) enters the first selectable segment and rebuilds the
                // text from the new values.
                SelectFirstSegment(true);
            }
            else
            {
                // After a format change the box is emptied and left without a selected segment, so
                // nothing is highlighted until the user interacts.
                _selectedPart = null;
                SetText(string.Empty);
            }
        }
        else if (!formatChanged)
        {
            UpdateText();
        }
        else
        {
            // Same date under a new format: only the selection range is reapplied, without
            // rebuilding the text.
            SelectPart();
        }
    }

    // Implements interface member
    DateTime DateFieldController.GetDateTime()
    {
        // Commit(false) writes pending input into the state. The base implementation leaves
        // IsEdited set, so typing in the segment can continue after the value is read.
        _selectedPart?.Commit(false);
        return _dtc.GetLocalDate();
    }

    /// <summary>
    /// Steps the selected segment, which commits the change itself, then redraws. With no selection
    /// only the text is rebuilt.
    /// </summary>
    public void IncrementSegment()
    {
        _selectedPart?.Increment();
        UpdateText();
    }

    public void DecrementSegment()
    {
        _selectedPart?.Decrement();
        UpdateText();
    }

    // Implements interface member
    bool DateFieldController.CanSelectNextPart()
    {
        // This navigation query, like the two that follow, answers only from IsActive; the
        // position of the selection within _parts is not consulted.
        if (IsActive)
        {
            return true;
        }
        return false;
    }

    // Implements interface member
    bool DateFieldController.CanSelectPreviousPart()
    {
        if (IsActive)
        {
            return true;
        }
        return false;
    }

    // Implements interface member
    bool DateFieldController.CanSelectPartByTabKey()
    {
        if (IsActive)
        {
            return true;
        }
        return false;
    }

    // Implements interface member
    void DateFieldController.ProcessKeyDown(KeyEventArgs e)
    {
        int selStart;

        // Ctrl and Alt combinations are left to the control. So is Shift with any key except Tab,
        // which tabs backward, and Home, which extends the selection.
        if (!_editing || (e.Modifiers & Keys.Control) != 0 || (e.Modifiers & Keys.Alt) != 0 ||
            ((e.Modifiers & Keys.Shift) == Keys.Shift && e.KeyCode != Keys.Tab && e.KeyCode != Keys.Home))
        {
            return;
        }

        switch (e.KeyCode)
        {
            // Arrow keys move with commit=true, so Left on the first segment wraps to the last and
            // Right on the last wraps to the first.
            case Keys.Left:
                MoveToPreviousPart(true);
                UpdateText();
                e.Handled = true;
                break;
            case Keys.Right:
                MoveToNextPart(true);
                UpdateText();
                e.Handled = true;
                break;
            // Tab moves forward and Shift+Tab backward. Past either end, focus leaves the control
            // instead of wrapping.
            case Keys.Tab:
                TabToNextPart((e.Modifiers & Keys.Shift) == 0);
                e.Handled = true;
                break;
            case Keys.Delete:
                {
                    var textLen = _de.Text;
                    // When the whole text is selected, Delete clears the box and the selection.
                    // Otherwise only the current segment's typing state is reset, dropping its
                    // uncommitted digits.
                    if (textLen != null && textLen.Length == _de.SelectionLength)
                    {
                        _selectedPart?.Exit();
                        _selectedPart = null;
                        SetText(string.Empty);
                    }
                    else
                    {
                        _selectedPart?.Reset();
                    }
                    e.Handled = true;
                }
                break;
            case Keys.Up: IncrementSegment(); e.Handled = true; break;
            case Keys.Down: DecrementSegment(); e.Handled = true; break;
            // Remembers where the active segment ends before moving to the first segment. This
            // lets Shift+Home select from position 0 up to that end; for example, a segment at
            // Start 3 with Length 2 gives the range 0..5.
            case Keys.Home:
                {
                    selStart = -1;
                    if (_selectedPart != null)
                    {
                        selStart = _selectedPart.Start + _selectedPart.Length;
                        _selectedPart.Exit();
                    }
                    SelectFirstSegment(true);

                    // The selection is applied after SelectFirstSegment, because UpdateText inside
                    // that call replaces the selection with the first segment's range.
                    if ((e.Modifiers & Keys.Shift) == Keys.Shift && selStart != -1)
                    {
                        _de.Select(0, selStart);
                    }
                    e.Handled = true;
                }
                break;
            // Exits the current segment, which commits its input, then selects the last selectable
            // segment and redraws.
            case Keys.End:
                _selectedPart?.Exit();
                SelectLastSegment(true);
                e.Handled = true;
                break;
            // Page keys are marked handled so the control does not act on them while a date is
            // being edited.
            case Keys.PageUp:
            case Keys.PageDown:
                e.Handled = true;
                break;
        }
    }

    // Implements interface member
    void DateFieldController.ProcessKeyPress(KeyPressEventArgs e)
    {
        if (!_editing)
        {
            return;
        }
        // Keys arriving while the control is spinning are ignored, so they do not mix with the
        // spin's updates.
        if (_de.IsSpinning)
        {
            return;
        }
        // Typing with no selection starts in the first selectable segment. The text is not redrawn
        // yet, because it is rebuilt after the key is processed.
        if (_selectedPart == null)
        {
            SelectFirstSegment(false);
        }

        if (_selectedPart != null)
        {
            // A Complete result moves on when AutoAdvance is set, with WrapFields deciding whether
            // the last segment wraps. If no move happens, the current segment has already been
            // exited, so Enter reopens it and the next key starts a fresh value.
            MatchResult complete = _selectedPart.ProcessKey(e);
            if (complete == MatchResult.Complete && AutoAdvance)
            {
                if (!MoveToNextPart(WrapFields))
                {
                    _selectedPart?.Enter();
                }
            }
            else if (complete == MatchResult.Rejected && _selectedPart.IsEdited && _partIndex + 1 < _parts.Count &&
                _parts[_partIndex + 1].MatchesChar(e.KeyChar) && !MoveToNextPart(false))
            {
                _selectedPart?.Enter();
            }
        }
        // The text is rebuilt and the key marked handled for every key that gets this far, so no
        // character reaches the text box directly.
        UpdateText();
        e.Handled = true;
    }

    // Implements interface member
    void DateFieldController.SetFormat(FormatType dtfType, string customFormat)
    {
        // Editing stops until UpdateValue initialises the state again.
        _editing = false;
        // Re-parses only when the format type changes, or, for Custom, when the pattern text
        // changes. For other types a changed customFormat is ignored.
        if (!_dateTimeFormat.HasValue ||
             _dateTimeFormat.Value.Key != dtfType ||
             (dtfType == FormatType.Custom && _dateTimeFormat.Value.Value != customFormat)
             )
        {
            _dateTimeFormat = new KeyValuePair<FormatType, string>(dtfType, customFormat);
            // The new state gets the current cutoff and leniency but holds no date until
            // UpdateValue initialises it.
            var format = GetDateTimeFormat(dtfType, customFormat);
            var result = ParseDateTimeFormat(format);
            _parts = result.Item1;
            _dtc = result.Item2;
            // The old selection belongs to the discarded segment list, so it is dropped.
            _selectedPart = null;
        }
    }

    // Builds the text from all parts and pushes it to the text box
    public void UpdateText()
    {
        // Each AppendTo records its segment's Start and Length in this builder. SelectPart uses
        // those values afterwards to highlight the active segment, so the positions are only valid
        // after this pass.
        StringBuilder s = new StringBuilder(60);
        for (int i = 0; i < _parts.Count; i++)
        {
            _parts[i].AppendTo(s);
        }
        SetText(s.ToString());
        SelectPart();
    }

    public bool SelectField(DateEdit.DateTimeField field, bool commit)
    {
        switch (field)
        {
            // Default targets the day of the month. A format with no day segment, such as a
            // time-only one, falls back to the first selectable segment and reports success.
            case DateEdit.DateTimeField.Default:
                if (_parts != null)
                {
                    if (!_parts.Any(p => p is DayOfMonthSegment))
                    {
                        SelectFirstSegment(commit);
                        return true;
                    }
                }
                // With _parts null, or a day segment present, the request goes to EditField, which
                // refuses while editing is off.
                return EditField(typeof(DayOfMonthSegment), commit);
            case DateEdit.DateTimeField.DayOfMonth:
                return EditField(typeof(DayOfMonthSegment), commit);
            case DateEdit.DateTimeField.Month:
                return EditField(typeof(MonthSegment), commit);
            case DateEdit.DateTimeField.Year:
                return EditField(typeof(YearSegment), commit);
            case DateEdit.DateTimeField.Era:
                return EditField(typeof(EraSegment), commit);
            case DateEdit.DateTimeField.AMPM:
                return EditField(typeof(AmPmSegment), commit);
            case DateEdit.DateTimeField.Hour:
                return EditField(typeof(HourSegment), commit);
            case DateEdit.DateTimeField.Minute:
                return EditField(typeof(MinuteSegment), commit);
            case DateEdit.DateTimeField.Second:
                return EditField(typeof(SecondSegment), commit);
            default:
                return false;
        }
    }

    /// <summary>
    /// Selects the first selectable segment.
    /// </summary>
    /// <param name="commit">Whether to update the text afterwards.</param>
    public void SelectFirstSegment(bool commit)
    {
        // Exit commits the previous segment's input before the selection moves, so switching
        // segments keeps typed values.
        _selectedPart?.Exit();

        _selectedPart = null;
        bool flag;
        // Scans from index 0 and stops at the first selectable segment. If none is selectable,
        // _selectedPart stays null.
        for (int i = 0; i < _parts.Count; i++)
        {
            flag = SelectPart(i);
            if (flag)
            {
                break;
            }
        }
        if (commit)
        {
            UpdateText();
        }
    }

    /// <summary>
    /// Selects the last selectable segment.
    /// </summary>
    /// <param name="commit">Whether to update the text afterwards.</param>
    public void SelectLastSegment(bool commit)
    {
        _selectedPart?.Exit();

        _selectedPart = null;
        bool flag;
        // Same as SelectFirstSegment, but scanning backward from the end of the list.
        for (int i = _parts.Count - 1; i >= 0; i--)
        {
            flag = SelectPart(i);
            if (flag)
            {
                break;
            }
        }
        if (commit)
        {
            UpdateText();
        }
    }

    // Implements interface member
    bool DateFieldController.CanDecrementField()
    {
        // With the whole text selected and more than one part, decrementing is allowed. Otherwise
        // it depends on the part index being above 0, which counts literal parts as well as
        // selectable ones.
        if (_de.SelectionLength != _de.Text.Length || !(_parts?.Count > 1))
        {
            return _partIndex > 0;
        }
        return true;
    }

    // Implements interface member
    bool DateFieldController.CanIncrementField()
    {
        // True while any part, selectable or not, follows the current index.
        return (_partIndex + 1) < _parts.Count;
    }

    // Implements interface member
    void DateFieldController.SelectFieldAt(int pos)
    {
        // Sums part lengths from the last UpdateText and picks the first selectable part whose end
        // is at or past pos. With parts '12', '/', '05' and pos 4, the ends are 2, 3 and 5, so the
        // third part is chosen. Clicking the already-selected part keeps its pending input.
        int len = 0;
        if (_parts == null) { return; }
        int i = 0;
        foreach (DateSegment p in _parts)
        {
            len += p.Length;
            if (pos <= len && p.IsSelectable)
            {
                if (_selectedPart != null)
                {
                    if (_selectedPart.Equals(p)) { break; }
                    else
                    {
                        _selectedPart.Exit();
                    }
                }
                _selectedPart = p;
                _partIndex = i;
                _selectedPart.Enter();
                break;
            }
            i++;
        }
        // The text is redrawn even when no part matched, which reapplies the current selection.
        UpdateText();
    }

    // Returns the format pattern for a format type
    private string GetDateTimeFormat(FormatType dtfType, string customFormat)
    {
        // Maps a format type to a pattern from the control's culture. DateShortA and TimeShortA
        // use fixed patterns, and both universal types share one pattern. An empty Custom pattern
        // falls back to short date plus long time, as the default case does.
        DateTimeFormatInfo dtfi = _de.GetCulture().DateTimeFormat;
        switch (dtfType)
        {
            case FormatType.General:
            case FormatType.GeneralL:
                return dtfi.ShortDatePattern + " " + dtfi.ShortTimePattern;
            case FormatType.Custom:
                if (string.IsNullOrEmpty(customFormat))
                {
                    return dtfi.ShortDatePattern + " " + dtfi.LongTimePattern;
                }
                return GetFormat(customFormat, dtfi);
            case FormatType.DateLong:
                return dtfi.LongDatePattern;
            case FormatType.DateShortA:
                return "dd-MMM-yy";
            case FormatType.DateShortB:
                return dtfi.ShortDatePattern;
            case FormatType.TimeLong:
                return dtfi.LongTimePattern;
            case FormatType.TimeShortA:
                return "hh:mm tt";
            case FormatType.TimeShortB:
                return dtfi.ShortTimePattern;
            case FormatType.DateTimeLongA:
                return dtfi.LongDatePattern + " " + dtfi.ShortTimePattern;
            case FormatType.DateTimeLongB:
                return dtfi.FullDateTimePattern;
            case FormatType.DayMonth:
                return dtfi.MonthDayPattern;
            case FormatType.DayTimeRFC1123:
                return dtfi.RFC1123Pattern;
            case FormatType.SortableDateTime:
                return dtfi.SortableDateTimePattern;
            case FormatType.UniversalSortable:
                return dtfi.UniversalSortableDateTimePattern;
            case FormatType.UniversalTime:
                return dtfi.UniversalSortableDateTimePattern;
            case FormatType.YearMonth:
                return dtfi.YearMonthPattern;
            default:
                return dtfi.ShortDatePattern + " " + dtfi.LongTimePattern;
        }
    }

    private string GetFormat(string format, DateTimeFormatInfo dtfi)
    {
        // A one-character custom format is treated as a standard format specifier and expanded to
        // the culture's pattern; for example, 'd' becomes ShortDatePattern. Any other single
        // character, and every longer string, is returned unchanged and parsed as a custom
        // pattern.
        if (format.Length == 1) // single-character DateTimeFormats map to DTFI
            switch (format[0])
            {
                case 'd':
                    return dtfi.ShortDatePattern;
                case 'D':
                    return dtfi.LongDatePattern;
                case 'f':
                    return dtfi.LongDatePattern + " " + dtfi.ShortTimePattern;
                case 'F':
                    return dtfi.FullDateTimePattern;
                case 'g':
                    return dtfi.ShortDatePattern + " " + dtfi.ShortTimePattern;
                case 'G':
                    return dtfi.ShortDatePattern + " " + dtfi.LongTimePattern;
                case 'm':
                case 'M':
                    return dtfi.MonthDayPattern;
                case 'r':
                case 'R':
                    return dtfi.RFC1123Pattern;
                case 's':
                    return dtfi.SortableDateTimePattern;
                case 't':
                    return dtfi.ShortTimePattern;
                case 'T':
                    return dtfi.LongTimePattern;
                case 'u':
                    return dtfi.UniversalSortableDateTimePattern;
                case 'U':
                    return dtfi.UniversalSortableDateTimePattern;
                case 'y':
                case 'Y':
                    return dtfi.YearMonthPattern;
                default:
                    return format;
            }
        return format;
    }

    private ValueTuple<IList<DateSegment>, CalendarState> ParseDateTimeFormat(string format)
    {
        // Tokenises the pattern from the front into segments and builds the CalendarState they
        // share. Each loop pass removes repCount characters from fmt, so repCount must equal
        // exactly the characters the new segment consumed.
        StringBuilder fmt = new StringBuilder(format);
        StringBuilder chars = new StringBuilder(30);
        List<DateSegment> parts = new List<DateSegment>();
        // HasOffset and AllowAnyMonthDays start false and are switched on below only when a 'z'
        // token, or a month after a day, is found.
        CalendarState dtc = new CalendarState(_cutoff, _isLenient)
        {
            HasOffset = false,
            AllowAnyMonthDays = false,
            WrapEras = true
        };

        DateSegment dtfield;
        SegmentFlags flags = SegmentFlags.None;
        while (fmt.Length > 0)
        {
            // Strip the % sign of a %<char> construct
            if (fmt[0] == '%' && fmt.Length > 1)
            {
                char next = fmt[1];
                // The % is removed only before one of the letters listed here. A % before anything
                // else stays in place and becomes literal text through the default case.
                if (next == 'd' || next == 'D' || next == 't' || next == 'T' || next == 'f' || next == 'F' ||
                    next == 'g' || next == 'G' || next == 'h' || next == 'H' || next == 'm' || next == 'M' ||
                    next == 'r' || next == 'R' || next == 's' || next == 'u' || next == 'U' || next == 'y' ||
                    next == 'Y' || next == 'z' || next == 'E')
                {
                    fmt.Remove(0, 1);
                }
            }

            int fmtLen = fmt.Length;
            if (fmtLen == 0)
                break;

            // Collect all repetitions of the format character into 'repCount'
            int repCount = 1;
            char ch = fmt[0];
            // Counts consecutive copies of the leading character; for example, 'MMMM' gives
            // repCount 4, and 'dd/MM' gives 2 for the day.
            while ((repCount < fmtLen) && (fmt[repCount] == ch))
            {
                repCount++;
            }

            // Create the segment for this format character, using 'repCount' for its width
            switch (ch)
            {
                case 'd': //day (1-31)
                    // 'd' and 'dd' give the day number, padded to two digits for 'dd'. Three or
                    // more give the weekday name, abbreviated only for exactly three. Only the day
                    // number sets the Day flag.
                    if (repCount < 3)
                    {
                        dtfield = new DayOfMonthSegment(repCount == 2);
                        flags |= SegmentFlags.Day;
                    }
                    else
                    {
                        dtfield = new DayOfWeekSegment(repCount == 3);
                    }
                    break;
                case 'f': //fraction of a second
                    // The width is capped at FractionSegment.DigitsCount, which is seven, so a
                    // longer run of 'f' still gives seven digits.
                    dtfield = new FractionSegment(Math.Min(repCount, FractionSegment.DigitsCount));
                    flags |= SegmentFlags.Fraction;
                    break;
                case 'g': //period (e.g. A.D.)
                    // A '.' directly after the 'g' run is folded into the era token and consumed
                    // with it. The era segment is selectable only when the control's calendar is
                    // JapaneseCalendarEx.
                    bool hasDot = repCount < fmtLen && fmt[repCount] == '.';
                    dtfield = new EraSegment(_de.GetCalendar() is JapaneseCalendarEx, repCount > 1, hasDot);
                    if (hasDot)
                    {
                        repCount++;
                    }
                    flags |= SegmentFlags.Era;
                    break;
                case 'E': //year
                    // 'E' gives a year segment with UseGannenFormat set. It writes year 1 as a
                    // fixed single-character string and other years as two digits.
                    dtfield = new YearSegment(true, false, true);
                    flags |= SegmentFlags.Year;
                    break;
                case 'h': //hour (1-12)
                    // 'h' and 'hh' show the hour in 12-hour form, 'H' and 'HH' in 24-hour form;
                    // doubling adds zero padding.
                    dtfield = new HourSegment(false, (repCount > 1));
                    flags |= SegmentFlags.Hour;
                    break;
                case 'H': //hour (0-23)
                    dtfield = new HourSegment(true, (repCount > 1));
                    flags |= SegmentFlags.Hour;
                    break;
                case 'm': //minutes
                    dtfield = new MinuteSegment((repCount > 1));
                    flags |= SegmentFlags.Minute;
                    break;
                case 'M': //month
                    // The month is numeric for one or two letters (zero-padded for two), an
                    // abbreviated name for three, and a full name for four or more. A month that
                    // follows a day sets AllowAnyMonthDays, so a day typed before its month can
                    // exceed the current month's length.
                    dtfield = new MonthSegment((repCount < 3), repCount == 2, repCount == 3);
                    if ((flags & SegmentFlags.Day) == SegmentFlags.Day)
                        dtc.AllowAnyMonthDays = true;
                    flags |= SegmentFlags.Month;
                    break;
                case 's': //seconds
                    dtfield = new SecondSegment((repCount > 1));
                    flags |= SegmentFlags.Second;
                    break;
                case 't': //AM/PM designator
                    // A single 't' shows only the first character of the designator; 'tt' and
                    // longer show the whole designator.
                    dtfield = new AmPmSegment(repCount == 1);
                    break;
                case 'y': //year
                    // Four or more 'y' give four-digit entry. Two or three give the last two
                    // digits padded to two, and a single 'y' gives them unpadded.
                    dtfield = new YearSegment((repCount > 3), repCount == 2 || repCount == 3, false);
                    flags |= SegmentFlags.Year;
                    break;
                case 'z': //timezone
                    // 'z' expands to a sign segment and an offset-hour segment, and 'zzz' adds a
                    // ':' literal and an offset-minute segment, as in '+05:30'. All but the last
                    // are added here; the last goes through the common add below.
                    dtfield = new SignSegment();
                    dtfield.State = dtc;
                    parts.Add(dtfield);
                    dtfield = new OffsetHourSegment(repCount > 1);
                    if (repCount > 2)
                    {
                        dtfield.State = dtc;
                        parts.Add(dtfield);
                        parts.Add(new LiteralSegment(":"));
                        dtfield = new OffsetMinuteSegment();
                    }

                    // HasOffset makes the state load the local UTC offset on initialisation, and
                    // makes GetLocalDate convert through the edited offset.
                    dtc.HasOffset = true;
                    break;
                case ':':
                    // The separator segments write the culture's TimeSeparator or DateSeparator
                    // rather than the pattern character.
                    dtfield = new TimeSeparatorSegment();
                    break;
                case '/':
                    dtfield = new DateSeparatorSegment();
                    break;
                default:
                    // Collect text, processing any escape sequences we find:
                    chars.Length = 0;
                    repCount = 0;
                    while (repCount < fmtLen)
                    {
                        var curChar = fmt[repCount];
                        // The first character is always taken, so an unlisted letter such as 'x'
                        // becomes literal text. Characters missing from this list, such as 'F',
                        // stay in the literal too.
                        if (repCount > 0 &&
                            (curChar == 'd' || curChar == 'f' ||
                            curChar == 'g' || curChar == 'h' || curChar == 'H' ||
                            curChar == 'm' || curChar == 'M' || curChar == 's' || curChar == 't' ||
                            curChar == 'y' || curChar == 'z' ||
                            curChar == ':' || curChar == '/' || curChar == '%' || curChar == 'E'))
                        {
                            break; //break whenever we find the start of another format character.
                        }

                        repCount++;
                        // The character after a backslash is taken verbatim. A backslash at the
                        // very end has nothing after it and is appended as itself by the final
                        // branch.
                        if (curChar == '\\' && repCount < fmtLen)
                        {
                            //escaped character
                            chars.Append(fmt[repCount++]);
                        }
                        else if (curChar == '"')
                        {
                            // An unterminated quote takes the rest of the pattern as literal text.
                            while (repCount < fmtLen && (fmt[repCount] != '"'))
                            {
                                chars.Append(fmt[repCount++]); //Take characters in the double-quote until we find another one
                            }
                            if (repCount < fmtLen)
                            {
                                repCount++; //Skip past the second " character
                            }
                        }
                        else if (curChar == '\'')
                        {
                            while (repCount < fmtLen && (fmt[repCount] != '\''))
                            {
                                chars.Append(fmt[repCount++]); //Take characters until we find another '
                            }
                            if (repCount < fmtLen)
                            {
                                repCount++; //Skip past the second ' character
                            }
                        }
                        else
                        {
                            chars.Append(curChar);
                        }
                    }

                    dtfield = new LiteralSegment(chars.ToString());
                    break;
            }
            // Every segment, literals included, gets the shared state, because separators and name
            // segments read culture data from it.
            dtfield.State = dtc;
            parts.Add(dtfield);

            // Update fmt to reflect the processing we just did on this section
            fmt.Remove(0, repCount);
        }
        // Flags are stored after the whole scan, so the day carry in IncrementDay and DecrementDay
        // can check every field in the pattern.
        dtc.FieldFlags = flags;
        return new ValueTuple<IList<DateSegment>, CalendarState>(parts, dtc);
    }

    // Update the text in the input box
    private void SetText(string value)
    {
        // Saves and restores the previous flag instead of clearing it, so a nested call does not
        // end an outer update early; finally restores it even if the control throws.
        bool updating = _textUpdaing;
        _textUpdaing = true;
        try
        {
            _de.UpdateText(value);
        }
        finally
        {
            _textUpdaing = updating;
        }
    }

    private bool EditField(Type f, bool commit)
    {
        // Refuses while editing is off. Otherwise it searches by exact runtime type from the first
        // selectable segment onward, entering and exiting each segment it passes.
        if (!IsActive) { return false; }

        DateSegment part = _selectedPart;
        bool result = false;

        SelectFirstSegment(false);

        do
        {
            if (_selectedPart.GetType() == f)
            {
                result = true;
                break;
            }
        } while (MoveToNextPart(false));

        if (!result)
        {
            // With no match, _selectedPart is set back to the segment that was selected before,
            // while _partIndex keeps the position the search reached.
            _selectedPart = part;
        }
        else
        {
            if (commit) { UpdateText(); }
        }
        return result;
    }

    // Help methods for the key processing functions

    private bool MoveToNextPart(bool commit)
    {
        // Exit commits the current segment before the next selectable one is entered. If no later
        // segment exists, the exited segment remains in _selectedPart.
        if (_selectedPart != null)
        {
            _selectedPart.Exit();
            for (var idx = _partIndex + 1; idx < _parts.Count; idx++)
            {
                if (SelectPart(idx))
                {
                    return true;
                }
            }
        }

        // With commit=true, running past the end wraps to the first selectable segment and reports
        // success. With false, the caller gets false and decides how to handle the end.
        if (!commit)
        {
            return false;
        }
        SelectFirstSegment(false);
        return true;
    }

    private bool MoveToPreviousPart(bool commit)
    {
        // Mirror of MoveToNextPart: searches backward and, with commit=true, wraps to the last
        // selectable segment.
        if (_selectedPart != null)
        {
            _selectedPart.Exit();
            for (var idx = _partIndex - 1; idx >= 0; --idx)
            {
                if (SelectPart(idx))
                {
                    return true;
                }
            }
        }

        if (!commit)
        {
            return false;
        }
        SelectLastSegment(false);
        return true;
    }

    private bool SelectPart(int idx)
    {
        DateSegment p = _parts[idx];
        // Enter loads the segment's working value from the state and clears its typing flags.
        // Parts that are not selectable are skipped by returning false.
        if (p.IsSelectable)
        {
            _partIndex = idx;
            _selectedPart = p;
            _selectedPart.Enter();
            return true;
        }
        return false;
    }

    private void TabToNextPart(bool increment)
    {
        // With text present, Tab first walks the segments without wrapping. Only past the last (or
        // first) segment does it clear the selection, redraw and pass focus on. An empty box
        // passes focus on at once.
        if (!string.IsNullOrEmpty(_de.Text))
        {
            if (increment ? !this.MoveToNextPart(false) : !MoveToPreviousPart(false))
            {
                _selectedPart = null;
                UpdateText();
                _de.TabToNextControl(increment, true);
                return;
            }
            UpdateText();
        }
        else
        {
            _de.TabToNextControl(increment, true);
        }
    }

    private void SelectPart()
    {
        // Highlights the active segment using the Start and Length from the last UpdateText; with
        // no selection, the caret goes to position 0.
        if (_selectedPart != null)
        {
            _de.Select(_selectedPart.Start, _selectedPart.Length);
        }
        else
        {
            _de.Select(0, 0);
        }
    }

    internal CultureInfo Culture
    {
        // These accessors return null until SetFormat has created the state.
        get { return _dtc?.Culture; }
    }

    internal System.Globalization.Calendar Calendar
    {
        get { return _dtc?.ActiveCalendar; }
    }

    internal System.Globalization.Calendar FormatCalendar
    {
        get { return _dtc?.FormatInfo.Calendar; }
    }

    internal partial class CalendarState
    {
        /// <summary>
        /// Null until the first SetDate; until then, Date reads as DateTime.MinValue.
        /// </summary>
        private DateTime? _date;

        /// <summary>
        /// Offset last passed to SetOffset. OffsetNegative, OffsetHours and OffsetMinutes hold the
        /// same value split into parts; the offset segments edit those parts and rebuild the span
        /// through GetOffset.
        /// </summary>
        internal TimeSpan UtcOffset;
        internal CultureInfo Culture;
        internal TextInfo CaseMapper;
        internal DateTimeFormatInfo FormatInfo;
        internal System.Globalization.Calendar ActiveCalendar;
        /// <summary>
        /// Components in the active calendar's terms. Segments write them, and Commit rebuilds Date
        /// from them through ToDateTime, then reloads them from the result.
        /// </summary>
        internal int Year;
        internal int Month;
        internal int Day;
        internal DayOfWeek Weekday;
        internal int Hour;
        internal int Minute;
        internal int Second;
        /// <summary>
        /// Ticks within the current second, from 0 to 9,999,999.
        /// </summary>
        internal long FractionTicks;
        internal int Era;
        internal int OffsetHours;
        internal int OffsetMinutes;
        /// <summary>
        /// Two-digit year threshold used by YearSegment.SetYear. A value typed into a four-digit
        /// field that is below it is treated as a two-digit year.
        /// </summary>
        internal int TwoDigitYearMax;
        /// <summary>
        /// When true, stepping a field wraps within that field; when false, it carries into the
        /// neighbouring fields.
        /// </summary>
        internal bool WrapAround;
        internal bool HasOffset;
        /// <summary>
        /// SegmentFlags of the fields present in the pattern, used to limit day carries to visible
        /// fields.
        /// </summary>
        internal SegmentFlags FieldFlags;
        /// <summary>
        /// Lets era stepping wrap from the last era to the first and back. It also lets a
        /// non-Japanese year increment at the cutoff restart at the calendar's first supported
        /// year.
        /// </summary>
        internal bool WrapEras;
        internal bool OffsetNegative;
        /// <summary>
        /// Set when the month follows the day in the pattern. A typed day is then checked against
        /// the year's longest month rather than the current one.
        /// </summary>
        internal bool AllowAnyMonthDays;

        internal DateTime Date
        {
            get
            {
                DateTime? value = _date;
                return (value.HasValue ? value.GetValueOrDefault() : DateTime.MinValue);
            }
            set
            {
                _date = value;
            }
        }

        internal CalendarState(int cutoff, bool lenient)
        {
            this.TwoDigitYearMax = cutoff;
            this.WrapAround = lenient;
        }

        internal void Initialize(DateTime dt, CultureInfo culture)
        {
            // Uses the culture's own calendar. Culture and calendar must be set before SetDate,
            // which reads ActiveCalendar.
            Culture = culture;
            CaseMapper = culture.TextInfo;
            FormatInfo = culture.DateTimeFormat;
            ActiveCalendar = FormatInfo.Calendar;
            SetDate(dt);
            // The offset is the local zone's offset at the given date, so daylight saving at that
            // date is reflected.
            if (HasOffset)
            {
                SetOffset(TimeZoneInfo.Local.GetUtcOffset(dt));
            }
        }

        /// <summary>
        /// Same as Initialize, except that the calendar is supplied by the caller instead of taken
        /// from the culture.
        /// </summary>
        internal void InitializeWithCalendar(DateTime dt, CultureInfo culture, System.Globalization.Calendar cal)
        {
            Culture = culture;
            CaseMapper = culture.TextInfo;
            FormatInfo = culture.DateTimeFormat;
            ActiveCalendar = cal;
            SetDate(dt);
            if (HasOffset)
            {
                SetOffset(TimeZoneInfo.Local.GetUtcOffset(dt));
            }
        }

        internal DateTime GetLocalDate()
        {
            // With an offset segment, Date is read as a time in the edited offset: subtracting
            // UtcOffset gives UTC, and ToLocalTime converts that to the machine's zone. For
            // example, 10:00 at +02:00 becomes 08:00 UTC before conversion. Dates below the fixed
            // tick threshold are returned unchanged.
            if (HasOffset)
            {
                var date = Date;
                if (date.Ticks >= 1728000000000)
                {
                    date = Date;
                    date = date.Subtract(UtcOffset);
                    return date.ToLocalTime();
                }
            }
            return Date;
        }

        internal void SetDate(DateTime time)
        {
            // A date outside the calendar's supported range is not stored; the components are
            // recomputed from the current Date instead.
            if (time < ActiveCalendar.MinSupportedDateTime || time > ActiveCalendar.MaxSupportedDateTime)
            {
                time = Date;
            }
            else
            {
                Date = time;
            }

            try
            {
                Year = ActiveCalendar.GetYear(time);
                Month = ActiveCalendar.GetMonth(time);
                Day = ActiveCalendar.GetDayOfMonth(time);
                Weekday = ActiveCalendar.GetDayOfWeek(time);
                Hour = ActiveCalendar.GetHour(time);
                Minute = ActiveCalendar.GetMinute(time);
                Second = ActiveCalendar.GetSecond(time);
                // Ticks within the second, with ten million ticks per second; for example,
                // 12:00:00.25 gives 2,500,000.
                FractionTicks = time.Ticks % 10000000;
                Era = ActiveCalendar.GetEra(time);
            }
            catch
            {
                Date = new DateTime(1, 1, 1, ActiveCalendar);
                Year = ActiveCalendar.GetYear(Date);
                Month = ActiveCalendar.GetMonth(Date);
                Day = ActiveCalendar.GetDayOfMonth(Date);
                Weekday = ActiveCalendar.GetDayOfWeek(Date);
                Hour = ActiveCalendar.GetHour(Date);
                Minute = ActiveCalendar.GetMinute(Date);
                Second = ActiveCalendar.GetSecond(Date);
                FractionTicks = Date.Ticks % 10000000;
                Era = ActiveCalendar.GetEra(Date);
            }
        }

        internal void SetOffset(TimeSpan time)
        {
            this.UtcOffset = time;
            // Splits a signed span into a sign and non-negative parts; for example, -05:30 gives
            // OffsetNegative true, 5 and 30. The negation is needed because TimeSpan.Hours and
            // Minutes carry the span's sign.
            if (time.Ticks < 0)
            {
                OffsetNegative = true;
                OffsetHours = -time.Hours;
                OffsetMinutes = -time.Minutes;
            }
            else
            {
                OffsetNegative = false;
                OffsetHours = time.Hours;
                OffsetMinutes = time.Minutes;
            }
        }

        internal DateTime ToDateTime()
        {
            // Builds the date from the components in the active calendar with zero milliseconds,
            // then adds FractionTicks back. It throws when the components form no valid date,
            // which the segments' Commit catches.
            return new DateTime
                (ActiveCalendar.ToDateTime(Year, Month, Day,
                                            Hour, Minute, Second, 0, Era).Ticks + FractionTicks);
        }

        internal TimeSpan GetOffset()
        {
            // Inverse of SetOffset: the sign is applied to both hour and minute, so true, 5 and 30
            // give -05:30.
            if (OffsetNegative)
            {
                return new TimeSpan(-OffsetHours, -OffsetMinutes, 0);
            }
            else
            {
                return new TimeSpan(OffsetHours, OffsetMinutes, 0);
            }
        }

        internal void IncrementDay()
        {
            // Carries a time roll-over into the date, changing only fields present in the pattern.
            // Without a day field nothing changes, and at month end without a month field the day
            // stays put. For example, 31 December with day, month and year shown becomes 1 January
            // of the next year, below YEAR_CUTOFF.
            if ((FieldFlags & SegmentFlags.Day) == SegmentFlags.Day) //If day is part of the format
            {
                // At the calendar's last supported day, no carry happens.
                if (Date.Date != ActiveCalendar.MaxSupportedDateTime.Date) //If not at MaxValue,
                {
                    if (Day < ActiveCalendar.GetDaysInMonth(Year, Month, Era))
                    {
                        Day++;
                    }
                    else
                    {
                        if ((FieldFlags & SegmentFlags.Month) == SegmentFlags.Month)
                        { //The month is in the format, increment the month
                            if (Month < ActiveCalendar.GetMonthsInYear(Year, Era))
                            {
                                Day = 1;
                                Month++;
                            }
                            else
                            {
                                if ((FieldFlags & SegmentFlags.Year) == SegmentFlags.Year)
                                { //The year is in the format, increment the year
                                    if (Year < YEAR_CUTOFF)
                                    {
                                        Day = 1;
                                        Month = 1;
                                        Year++;
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }

        //Decrement operations. Roll unaltered parts to the max value.
        internal void DecrementDay()
        {
            // Mirror of IncrementDay. Day 1 steps back to the previous month's last day, and month
            // 1 steps back to the previous year's last month, each only when that field is shown.
            // Year 1 and the calendar's first supported day are floors.
            if ((FieldFlags & SegmentFlags.Day) == SegmentFlags.Day) //If day is part of the format
            {
                if (Date.Date != ActiveCalendar.MinSupportedDateTime.Date) //If not at MinValue,
                {
                    if (Day > 1)
                    {
                        Day--;
                    }
                    else
                    {
                        if ((FieldFlags & SegmentFlags.Month) == SegmentFlags.Month)
                        { //The month is in the format, decrement the month
                            if (Month > 1)
                            {
                                Month--;
                                Day = ActiveCalendar.GetDaysInMonth(Year, Month, Era);
                            }
                            else
                            {
                                if ((FieldFlags & SegmentFlags.Year) == SegmentFlags.Year)
                                { //The year is in the format, decrement the year
                                    if (Year > 1)
                                    {
                                        Year--;
                                        Month = ActiveCalendar.GetMonthsInYear(Year, Era);
                                        Day = ActiveCalendar.GetDaysInMonth(Year, Month, Era);
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }
    }

    /// <summary>
    /// One token of the pattern. A selectable segment keeps a working copy of its field while
    /// entered: AppendTo shows it, ProcessKey and the step methods change it, and Commit writes it
    /// to State. Start and Length are refreshed by every AppendTo.
    /// </summary>
    internal abstract class DateSegment
    {
        internal CalendarState State;
        /// <summary>
        /// Literal, separator and weekday segments leave this false, so navigation skips them.
        /// </summary>
        internal bool IsSelectable;
        internal int Start;
        internal int Length;
        /// <summary>
        /// While true, AppendTo shows the working value instead of re-reading State.
        /// </summary>
        internal protected bool IsEntered;
        /// <summary>
        /// Set once a key or a step has changed the working value. Numeric segments then drop zero
        /// padding and append further digits instead of starting over.
        /// </summary>
        internal protected bool IsEdited;
        /// <summary>
        /// Set after a leading 0 is typed. The next digit then completes the field; for example,
        /// '0' then '7' gives 7 and completes.
        /// </summary>
        internal protected bool HasPendingZero;

        internal abstract void AppendTo(StringBuilder s);
        internal virtual void Enter()
        {
            this.IsEntered = true;
            this.IsEdited = false;
            this.HasPendingZero = false;
        }
        /// <summary>
        /// Commits with update=true before clearing the flags, so edited input reaches State before
        /// the segment closes.
        /// </summary>
        internal virtual void Exit()
        {
            this.Commit(true);
            this.IsEntered = false;
            this.IsEdited = false;
            this.HasPendingZero = false;
        }
        /// <summary>
        /// Clears the flags without committing, discarding any input not yet written to State.
        /// </summary>
        internal void Reset()
        {
            this.IsEntered = false;
            this.IsEdited = false;
            this.HasPendingZero = false;
        }
        /// <summary>
        /// When update is false, IsEdited and HasPendingZero are left as they are, so typing can
        /// continue after a read.
        /// </summary>
        internal virtual void Commit(bool update)
        {
            if (update)
            {
                this.IsEdited = false;
            }
            DateTime dtNew;
            // If the components form no valid date, ToDateTime throws and the previous Date is
            // kept. SetDate then reloads every component from it, undoing the edit; for example,
            // day 31 committed into a 30-day month restores the old date.
            try
            {
                dtNew = State.ToDateTime();
            }
            catch (Exception)
            {
                dtNew = State.Date;
            }
            State.SetDate(dtNew);

            if (update)
            {
                this.HasPendingZero = false;
            }
        }
        /// <summary>
        /// Segments that cannot be edited ignore steps; the key-handling default below rejects
        /// every key.
        /// </summary>
        internal virtual void Increment()
        {
        }
        internal virtual void Decrement()
        {
        }
        internal virtual MatchResult ProcessKey(KeyPressEventArgs e)
        {
            return MatchResult.Rejected;
        }
        /// <summary>
        /// Lets the editor test whether a key that the current segment rejected is the start of the
        /// next part.
        /// </summary>
        internal virtual bool MatchesChar(char c)
        {
            return false;
        }
    }

    private abstract class OffsetSegmentBase : DateSegment
    {
        /// <summary>
        /// Offset segments commit through the offset parts, not the date. GetOffset rebuilds the
        /// span and SetOffset re-splits it, which normalises the sign, so a negative 0 hours and 0
        /// minutes becomes positive. HasPendingZero is cleared even when update is false.
        /// </summary>
        internal override void Commit(bool update)
        {
            if (update)
            {
                this.IsEdited = false;
            }
            TimeSpan tsNew;
            try
            {
                tsNew = State.GetOffset();
            }
            catch (Exception)
            {
                tsNew = State.UtcOffset;
            }
            State.SetOffset(tsNew);
            this.HasPendingZero = false;
        }
    }

    private class LiteralSegment : DateSegment
    {
        private string st;
        internal LiteralSegment(string f)
        {
            st = f;
        }
        /// <summary>
        /// Appends the literal text as stored, recording its position for selection.
        /// </summary>
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            s.Append(st);
            this.Length = s.Length - this.Start;
        }
        internal override bool MatchesChar(char c)
        {
            if (string.IsNullOrEmpty(st))
            {
                return false;
            }
            // Matches the literal's first character, ignoring case through the culture's TextInfo.
            if (c == st[0] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(st[0]))
            {
                return true;
            }
            // For a literal starting with whitespace, such as ' - ', the first non-blank character
            // also matches, so typing '-' jumps over it.
            if (char.IsWhiteSpace(st, 0))
            {
                int i = 1;
                int stLen = st.Length;
                for (; i < stLen && char.IsWhiteSpace(st, i); i++) ;
                if (i < stLen)
                {
                    if (c == st[i] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(st[i]))
                    {
                        return true;
                    }
                }
            }
            return false;
        }
    }

    private class TimeSeparatorSegment : DateSegment
    {
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            s.Append(State.FormatInfo.TimeSeparator);
            this.Length = s.Length - this.Start;
        }
        internal override bool MatchesChar(char c)
        {
            var format = State.FormatInfo.TimeSeparator;
            return !string.IsNullOrEmpty(format) && (c == format[0] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(format[0]));
        }
    }

    private class DateSeparatorSegment : DateSegment
    {
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            s.Append(State.FormatInfo.DateSeparator);
            this.Length = s.Length - this.Start;
        }
        internal override bool MatchesChar(char c)
        {
            var format = State.FormatInfo.DateSeparator;
            return !string.IsNullOrEmpty(format) && (c == format[0] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(format[0]));
        }
    }

    private class EraSegment : DateSegment
    {
        /// <summary>
        /// era is the working era number; keyInWord is the prefix of an era name typed so far.
        /// </summary>
        int era;
        bool isFullName;
        bool isSymbol;
        string keyInWord;
        internal EraSegment(bool selectable, bool fullName, bool symbol)
        {
            isFullName = fullName;
            isSymbol = symbol;
            IsSelectable = selectable;
        }
        /// <summary>
        /// Picks the smallest era number above the current one. If there is none and WrapEras is
        /// set, it takes the smallest era overall; for example, eras {1,2,3,4} step from 4 to 1.
        /// The date is then clamped into the new era and committed.
        /// </summary>
        internal override void Increment()
        {
            keyInWord = "";
            int[] erasList = State.ActiveCalendar.Eras;
            int toArr = Int32.MaxValue;
            foreach (int item in erasList)
            {
                if (item > era && item < toArr)
                {
                    toArr = item;
                }
            }
            if (toArr == Int32.MaxValue && State.WrapEras)
            {
                foreach (int item in erasList)
                {
                    if (item < toArr)
                    {
                        toArr = item;
                    }
                }
            }
            if (toArr != Int32.MaxValue)
            {
                base.Increment();
                this.era = toArr;
                AdjustDayMonthAndYear();
                this.IsEdited = true;
                Commit(true);
            }
        }
        /// <summary>
        /// Only for JapaneseCalendarEx: a date after the era's end becomes its last day, and one
        /// before its start becomes its first day, with the time reset to midnight in both cases.
        /// </summary>
        private void AdjustDayMonthAndYear()
        {
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                JapaneseCalendarEx cal = State.ActiveCalendar as JapaneseCalendarEx;
                EraInfo ei = cal.GetEraInfo(this.era);
                int st_y = cal.GetYear(ei.StartTime);
                int ed_y = cal.GetYear(ei.EndTime);
                int st_m = cal.GetMonth(ei.StartTime);
                int ed_m = cal.GetMonth(ei.EndTime);
                int st_d = cal.GetDayOfMonth(ei.StartTime);
                int ed_d = cal.GetDayOfMonth(ei.EndTime);
                if (State.Year > ed_y ||
                    (State.Year == ed_y && State.Month > ed_m) ||
                    (State.Year == ed_y && State.Month == ed_m && State.Day > ed_d))
                {
                    State.Year = ed_y;
                    State.Month = ed_m;
                    State.Day = ed_d;
                    State.Hour = 0;
                    State.Minute = 0;
                    State.Second = 0;
                }
                else if (State.Year < st_y ||
                    (State.Year == st_y && State.Month < st_m) ||
                    (State.Year == st_y && State.Month == st_m && State.Day < st_d)
                    )
                {
                    State.Year = st_y;
                    State.Month = st_m;
                    State.Day = st_d;
                    State.Hour = 0;
                    State.Minute = 0;
                    State.Second = 0;
                }
            }
        }
        /// <summary>
        /// Mirror of Increment: takes the largest era below the current one, wrapping to the
        /// largest era overall when WrapEras is set.
        /// </summary>
        internal override void Decrement()
        {
            keyInWord = "";
            int[] erasList = State.ActiveCalendar.Eras;
            int toArr = Int32.MinValue;
            foreach (int item in erasList)
            {
                if (item < this.era && item > toArr)
                {
                    toArr = item;
                }
            }
            if (toArr == Int32.MinValue && State.WrapEras)
            {
                foreach (int item in erasList)
                {
                    if (item > toArr)
                    {
                        toArr = item;
                    }
                }
            }
            if (toArr != Int32.MinValue)
            {
                base.Increment();
                this.era = toArr;
                AdjustDayMonthAndYear();
                this.IsEdited = true;
                Commit(true);
            }
        }
        internal override void Enter()
        {
            // Loads the state's era and clears any typed prefix, so name matching starts fresh.
            base.Enter();
            era = State.Era;
            this.keyInWord = "";
        }
        internal override void Commit(bool update)
        {
            // Only edited input is applied. On an era change in JapaneseCalendarEx, a date on or
            // after the era's end day is pulled back to that day at midnight before the base
            // commit validates it.
            if (this.IsEdited)
            {
                if (State.Era != era)
                {
                    State.Era = era;

                    if (State.ActiveCalendar is JapaneseCalendarEx)
                    {
                        JapaneseCalendarEx cal = State.ActiveCalendar as JapaneseCalendarEx;
                        EraInfo ei = cal.GetEraInfo(era);
                        if (State.Year > cal.GetYear(ei.EndTime) ||
                            (State.Year == cal.GetYear(ei.EndTime) && State.Month > cal.GetMonth(ei.EndTime) ||
                            State.Year == cal.GetYear(ei.EndTime) &&
                            State.Month == cal.GetMonth(ei.EndTime) &&
                            State.Day >= cal.GetDayOfMonth(ei.EndTime)))
                        {
                            State.Year = cal.GetYear(ei.EndTime);
                            State.Month = cal.GetMonth(ei.EndTime);
                            State.Day = cal.GetDayOfMonth(ei.EndTime);
                            State.Hour = 0;
                            State.Minute = 0;
                            State.Second = 0;
                        }
                    }
                }
                base.Commit(update);
                era = State.Era;
            }
        }
        string GetEraName(int _era)
        {
            // An era of -1 yields an empty name. With JapaneseCalendarEx, isSymbol takes priority,
            // then abbreviated unless isFullName; other calendars take the culture's era name.
            if (_era == -1)
            {
                return "";
            }

            string EraName;
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                JapaneseCalendarEx cal = (JapaneseCalendarEx)State.ActiveCalendar;
                EraName = cal.GetEraInfo(_era).EraName;
                if (isSymbol)
                {
                    EraName = cal.GetEraInfo(_era).SymbolEraName;
                }
                else if (!isFullName)
                {
                    EraName = cal.GetEraInfo(_era).AbbreviatedEraName;
                }
            }
            else
            {
                EraName = State.FormatInfo.GetEraName(_era);
            }
            return EraName;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            // Outside editing, the era follows the state. While a name is being typed, the typed
            // prefix is shown in place of the era name.
            if (!this.IsEntered)
            {
                era = State.Era;
            }
            string eraStr = GetEraName(era);
            if (IsEdited && keyInWord != "")
            { eraStr = keyInWord; }
            s.Append(eraStr);
            this.Length = s.Length - this.Start;
        }
        internal override bool MatchesChar(char c)
        {
            string eraName = GetEraName(era);
            return !string.IsNullOrEmpty(eraName) && (c == eraName[0] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(eraName[0]));
        }
        /// <summary>
        /// A digit key selects the era with that number, only for JapaneseCalendarEx.
        /// </summary>
        internal bool SelectEra(int key)
        {
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                foreach (EraInfo err in (State.ActiveCalendar as JapaneseCalendarEx).ErasInfo)
                {
                    if (err.Era == key)
                    {
                        era = key;
                        IsEdited = true;
                        return true;
                    }
                }
            }
            return false;
        }
        /// <summary>
        /// Compares the key with each era's symbol name, ignoring case.
        /// </summary>
        internal bool SelectEraBySymbol(char key)
        {
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                foreach (EraInfo err in (State.ActiveCalendar as JapaneseCalendarEx).ErasInfo)
                {
                    if (String.Compare(err.SymbolEraName, key.ToString(), true) == 0)
                    {
                        era = err.Era;
                        IsEdited = true;
                        return true;
                    }
                }
            }
            return false;
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            // Tries three things in order: a digit as an era number, the key as an era symbol,
            // then the key appended to the typed prefix and matched against era names.
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = int.Parse(e.KeyChar.ToString());
                if (SelectEra(key))
                {
                    return MatchResult.Complete;
                }
                return MatchResult.Rejected;
            }
            if (SelectEraBySymbol(e.KeyChar))
            {
                return MatchResult.Complete;
            }

            // Because !isFullName picks abbreviated names first, symbol names are searched only
            // when both isFullName and isSymbol are set.
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                EraInfo[] erasInfo = (State.ActiveCalendar as JapaneseCalendarEx).ErasInfo;
                string key = keyInWord + e.KeyChar.ToString();
                int searchLen = key.Length;
                foreach (EraInfo err in erasInfo)
                {
                    String value = err.EraName;
                    if (!isFullName)
                    {
                        value = err.AbbreviatedEraName;
                    }
                    else if (isSymbol)
                    {
                        value = err.SymbolEraName;
                    }
                    // A full match commits the era choice and completes. A partial prefix match
                    // keeps the prefix and is accepted, and the first era that matches wins.
                    if (value.Substring(0, searchLen) == key)
                    {
                        keyInWord = key;
                        if (keyInWord == value)
                        {
                            era = err.Era;
                            keyInWord = "";
                            IsEdited = true;
                            return MatchResult.Complete;
                        }
                        else
                        {
                            IsEdited = true;
                            return MatchResult.Accepted;
                        }
                    }
                }
            }
            return MatchResult.Rejected;
        }
    }

    /// <summary>
    /// Display-only segment that shows the weekday of State. It is not selectable and changes only
    /// when the date does.
    /// </summary>
    private class DayOfWeekSegment : DateSegment
    {
        bool isFullLength;
        internal DayOfWeekSegment(bool shortFmt)
        {
            isFullLength = !shortFmt;
        }
        private string GetName()
        {
            if (isFullLength)
            {
                return State.FormatInfo.GetDayName(State.Weekday);
            }
            return State.FormatInfo.GetAbbreviatedDayName(State.Weekday);
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            s.Append(GetName());
            this.Length = s.Length - this.Start;
        }
        internal override bool MatchesChar(char c)
        {
            string dayName = GetName();
            return !string.IsNullOrEmpty(dayName) && (c == dayName[0] || State.CaseMapper.ToUpper(c) == State.CaseMapper.ToUpper(dayName[0]));
        }
    }

    private class DayOfMonthSegment : DateSegment
    {
        /// <summary>
        /// day is the working value. maxdays is the bound used to decide when no further digit can
        /// follow.
        /// </summary>
        int day;
        int maxdays;
        bool shortFmt;
        internal DayOfMonthSegment(bool shortFormat)
        {
            this.shortFmt = shortFormat;
            IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                day = State.Day;
            }
            // Pads to two digits only before typing starts, so while editing the raw typed number
            // shows, such as '3' rather than '03'.
            if (!this.IsEdited && shortFmt && day < 10)
            {
                s.Append('0');
            }
            s.Append(day);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            day = State.Day;
            // maxdays is the current month's length, or, with AllowAnyMonthDays, the year's
            // longest month. That keeps a first '3' open for 30 or 31.
            if (!State.AllowAnyMonthDays) { maxdays = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era); }
            else
            {
                maxdays = State.ActiveCalendar.GetDaysInMonth(State.Year, 1, State.Era);
                int mic = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                for (int i = 2; i <= mic; ++i)
                {
                    int nd = State.ActiveCalendar.GetDaysInMonth(State.Year, i, State.Era);
                    if (maxdays < nd)
                    { maxdays = nd; }
                }
            }
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                // The day is written into State before the base commit validates it. Reading it
                // back afterwards picks up the restored day if the date was invalid.
                State.Day = this.day;
                base.Commit(update);
                this.day = State.Day;
            }
        }
        internal override void Increment()
        {
            // At the calendar's last supported day, only lenient mode wraps to 1.
            if (State.Date.Date == State.ActiveCalendar.MaxSupportedDateTime.Date)
            {
                if (State.WrapAround)
                {
                    day = 1;
                }
            }
            else
            {
                this.day++;
                // Past the month end the day becomes 1. In strict mode the month, or the year
                // below YEAR_CUTOFF, carries, so 31 January becomes 1 February. In lenient mode it
                // stays in the same month, except in the first supported month, where it restarts
                // at that month's first supported day.
                if (this.day > State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era))
                {
                    this.day = 1;
                    if (!State.WrapAround)
                    {
                        if (State.Month < State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era))
                        {
                            State.Month++;
                        }
                        else if (State.Year < YEAR_CUTOFF)
                        {
                            State.Month = 1;
                            State.Year++;
                        }
                    }
                    else
                    {
                        if (State.Date.Year == State.ActiveCalendar.MinSupportedDateTime.Year)
                        {
                            if (State.Date.Month == State.ActiveCalendar.MinSupportedDateTime.Month)
                            {
                                this.day = State.ActiveCalendar.MinSupportedDateTime.Day;
                            }
                        }
                    }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            // At the calendar's first supported day, only lenient mode wraps, to the month's last
            // day.
            if (State.Date.Date == State.ActiveCalendar.MinSupportedDateTime.Date)
            {
                if (State.WrapAround)
                {
                    this.day = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era);
                }
            }
            else
            {
                this.day--;
                // In strict mode, stepping below 1 moves to the previous month's last day, or to
                // the last month of the previous year; for example, 1 March becomes the last day
                // of February. In lenient mode 0 wraps to the current month's last day, and
                // too-large values are clamped.
                if (this.day == 0 && !State.WrapAround)
                {
                    if (State.Month > 1)
                    {
                        State.Month--;
                    }
                    else if (State.Year > 1)
                    {
                        State.Year--;
                        State.Month = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                    }
                    this.day = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era);
                }
                else
                {
                    int maxVal = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era);
                    if (this.day == 0 || this.day > maxVal) { this.day = maxVal; }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                // An edited field appends the digit when the result fits the month; for example,
                // '1' then '5' gives 15. Otherwise the digit starts a new value.
                int key = e.KeyChar - '0';
                int newDay = (day * 10 + key);
                int maxVal = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era);
                bool foundMonth = false;
                if (this.IsEdited)
                {
                    if (newDay <= maxVal)
                    {
                        day = newDay;
                        foundMonth = true;
                    }
                    else if (State.AllowAnyMonthDays)
                    {
                        // With AllowAnyMonthDays, a two-digit day too large for the current month
                        // moves State.Month to the first month that holds it; for example, 31
                        // typed in February moves to month 1.
                        int mic = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                        for (int m = 1; m <= mic; ++m)
                            if (newDay <= State.ActiveCalendar.GetDaysInMonth(State.Year, m, State.Era))
                            {
                                State.Month = m;
                                day = newDay;
                                foundMonth = true;
                                break;
                            }
                    }
                }
                if (!foundMonth)
                {
                    // A new first digit must fit the month. A 0 is held as pending and accepted,
                    // and the next digit completes the field.
                    if (key > 0 && key <= maxVal)
                    {
                        day = key;
                    }
                    else if (key == 0)
                    {
                        HasPendingZero = true;
                        return MatchResult.Accepted;
                    }
                    else
                    {
                        return MatchResult.Rejected;
                    }
                }
                IsEdited = true;
                // Completes once another digit could not fit maxdays. With 31, a '4' completes at
                // once (40 > 31), while '2' or '3' waits.
                if (HasPendingZero || (day * 10 > maxdays))
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && IsEdited)
            {
                // Backspace (char 8) drops the last digit, so 23 becomes 2. A value of 10 or less
                // restores the state's day and leaves edit mode.
                if (HasPendingZero)
                {
                    HasPendingZero = false;
                    IsEdited = false;
                    return MatchResult.Accepted;
                }
                else
                {
                    if (day > 10)
                    {
                        day /= 10;
                    }
                    else
                    {
                        IsEdited = false;
                        day = State.Day;
                    }
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    private class MonthSegment : DateSegment
    {
        private bool shortFmt;
        private bool longFormat;
        private bool abbrFormat;
        private int month;
        /// <summary>
        /// Day at entry. Commit restores it when the month allows, so stepping 31 January through
        /// February (28) on to March gives 31 March.
        /// </summary>
        private int tempDay;
        /// <summary>
        /// Letters typed so far for name matching; the typing flag tells whether a search is in
        /// progress.
        /// </summary>
        string typedSearchString;
        string[] monthString;
        bool typing;

        internal MonthSegment(bool shortFormat, bool longFormat, bool abbrFormat)
        {
            this.shortFmt = shortFormat;
            this.longFormat = longFormat;
            this.abbrFormat = abbrFormat;
            IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                month = State.Month;
            }
            if (!this.IsEdited)
            {
                // A numeric month is padded to two digits only for 'MM' and only before typing
                // starts; name formats use the culture's abbreviated or full names.
                if (shortFmt && longFormat && month < 10) { s.Append('0'); }
            }
            if (shortFmt)
            {
                s.Append(month);
            }
            else
            {
                s.Append(abbrFormat ?
                    State.FormatInfo.GetAbbreviatedMonthName(month) :
                    State.FormatInfo.GetMonthName(month));
            }
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            month = State.Month;
            tempDay = State.Day;
            typing = false;
            // For name formats, the culture's month names are held upper-cased so typed letters
            // can be matched by prefix regardless of case.
            if (!shortFmt)
            {
                monthString = abbrFormat ? State.FormatInfo.AbbreviatedMonthNames : State.FormatInfo.MonthNames;
                TextInfo ti = State.CaseMapper;
                for (int i = 0; i < monthString.Length; i++)
                {
                    monthString[i] = ti.ToUpper(monthString[i]);
                }
            }
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                // After the month changes, a day beyond its length is clamped to the last day;
                // otherwise the day from entry is restored when it fits.
                State.Month = this.month;
                int max = State.ActiveCalendar.GetDaysInMonth(State.Year, this.month, State.Era);
                if (State.Day > max)
                    State.Day = max;
                else if (this.tempDay <= max)
                {
                    State.Day = this.tempDay;
                }
                base.Commit(update);
                this.month = State.Month;
                typing = false;
            }
        }
        internal override void Increment()
        {
            // At the calendar's last supported month, only lenient mode wraps to 1.
            if (State.Date.Year == State.ActiveCalendar.MaxSupportedDateTime.Year &&
                State.Date.Month == State.ActiveCalendar.MaxSupportedDateTime.Month)
            {
                if (State.WrapAround)
                    this.month = 1;
            }
            else
            {
                this.month++;
                // Past the last month, the value wraps to 1. Strict mode adds a year below
                // YEAR_CUTOFF, while lenient mode in the first supported year restarts at its
                // first supported month.
                if (this.month > State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era))
                {
                    this.month = 1;
                    if (!State.WrapAround)
                    {
                        if (State.Year < YEAR_CUTOFF) State.Year++;
                    }
                    else
                    {
                        if (State.Date.Year == State.ActiveCalendar.MinSupportedDateTime.Year)
                        {
                            this.month = State.ActiveCalendar.MinSupportedDateTime.Month;
                        }
                    }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            // Mirror of Increment: below month 1, strict mode takes a year off (down to year 1),
            // and both modes move to the last month of the resulting year.
            if (State.Date.Year == State.ActiveCalendar.MinSupportedDateTime.Year &&
                State.Date.Month == State.ActiveCalendar.MinSupportedDateTime.Month)
            {
                if (State.WrapAround)
                    this.month = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
            }
            else
            {
                this.month--;
                if (this.month == 0)
                {
                    if (!State.WrapAround)
                    {
                        if (State.Year > 1) State.Year--;
                    }
                    this.month = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                typing = false;
                int key = e.KeyChar - '0';
                // Digits work like the day segment, judged against the months in the year. With 12
                // months, '1' waits for 10–12, '2' to '9' complete at once, and '1' then '3'
                // restarts at 3.
                int newMonth = (this.month * 10 + key);
                int maxVal = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                if (this.IsEdited && newMonth <= maxVal)
                {
                    this.month = newMonth;
                }
                else if (key >= 1 && key <= maxVal)
                {
                    this.month = key;
                }
                else if (key == 0)
                {
                    this.HasPendingZero = true;
                    return MatchResult.Accepted;
                }
                else
                {
                    return MatchResult.Rejected;
                }
                this.IsEdited = true;
                if (HasPendingZero || (this.month * 10) > maxVal)
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (!shortFmt && Char.IsLetter(e.KeyChar))
            {
                // Letters extend a case-insensitive prefix. A unique match completes, several
                // matches keep the prefix for the next letter, and no match discards it but still
                // accepts the key. With English names, 'J' matches three months and 'JA' only
                // January.
                if (!typing)
                {
                    typing = true;
                    typedSearchString = "";
                }
                typedSearchString += State.CaseMapper.ToUpper(e.KeyChar).ToString();
                int len = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                int found = 0;
                for (int x = 0; x < len; x++)
                {
                    if (monthString[x].StartsWith(typedSearchString))
                    {
                        if (found == 0) { found = x + 1; }
                        else { found = -1; break; }
                    }
                }
                if (found > 0)
                {
                    month = found;
                    typing = false;
                    IsEdited = true;
                    return MatchResult.Complete;
                }
                else if (found == 0)
                {
                    typing = false;
                }
                return MatchResult.Accepted;
            }
            else if (e.KeyChar == 8)
            {
                // Backspace first abandons name typing. Otherwise it undoes digits as the day
                // segment does, and it is rejected when nothing was edited.
                if (typing)
                {
                    typing = false;
                }
                else if (IsEdited)
                {
                    if (HasPendingZero)
                    {
                        HasPendingZero = false;
                        IsEdited = false;
                        return MatchResult.Accepted;
                    }
                    else
                    {
                        if (this.month > 10)
                        {
                            this.month /= 10;
                        }
                        else
                        {
                            this.IsEdited = false;
                            this.month = State.Month;
                        }
                    }
                }
                else
                {
                    return MatchResult.Rejected;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    private class YearSegment : DateSegment
    {
        private int tempDay;
        private int tempMonth;
        bool fourDigit;
        bool twoDigit;
        /// <summary>
        /// Digits shown or typed, parsed into State.Year only by SetYear.
        /// </summary>
        string yearString;
        internal bool UseGannenFormat;
        internal YearSegment(bool fourDigitFormat, bool twoDigitFormat, bool gannen = false)
        {
            this.fourDigit = fourDigitFormat;
            this.twoDigit = twoDigitFormat;
            this.IsSelectable = true;
            this.UseGannenFormat = gannen;
        }
        private void SetYearString()
        {
            // Year 1 shows as a fixed single-character string in the UseGannenFormat mode; other
            // modes format the year, or its last two digits, in the state's culture.
            if (UseGannenFormat)
            {
                this.yearString = State.Year == 1 ? "元" : State.Year.ToString("d2");
            }
            else if (fourDigit)
            {
                this.yearString = State.Year.ToString("d4", State.Culture);
            }
            else if (twoDigit)
            {
                this.yearString = (State.Year % 100).ToString("d2", State.Culture);
            }
            else
            {
                this.yearString = (State.Year % 100).ToString(State.Culture);
            }
        }
        private void SetYear()
        {
            if (this.IsEdited)
            {
                int tmpYear = int.Parse(this.yearString, State.Culture);
                // Two-digit formats, and four-digit input below TwoDigitYearMax, go through
                // ToFourDigitYear, which uses 2000 if that throws. A value over 99 on this path
                // leaves the year unchanged; with cutoff 300, typing '0150' is ignored.
                // JapaneseCalendarEx keeps the number as typed.
                if (!fourDigit || tmpYear < State.TwoDigitYearMax)
                {
                    if (tmpYear < 0 || tmpYear > 99) { return; }
                    if (!(State.ActiveCalendar is JapaneseCalendarEx))
                    {
                        try
                        {
                            tmpYear = State.ActiveCalendar.ToFourDigitYear(tmpYear);
                        }
                        catch { tmpYear = 2000; }
                    }
                }
                // Zero or negative results are not stored.
                if (tmpYear > 0)
                {
                    State.Year = tmpYear;
                }
            }
        }
        private void AdjustMonthAndDay()
        {
            // After a year change, clamps month and day, and restores the values held at entry
            // once they fit again. For example, 29 February stepped to a non-leap year gives 28
            // February, and stepping back gives 29 again. Calendar errors leave the fields as they
            // are.
            try
            {
                int maxMon = State.ActiveCalendar.GetMonthsInYear(State.Year, State.Era);
                if (State.Month > maxMon)
                {
                    State.Month = maxMon;
                }
                else if (this.tempMonth <= maxMon)
                {
                    State.Month = this.tempMonth;
                }
                int maxDay = State.ActiveCalendar.GetDaysInMonth(State.Year, State.Month, State.Era);
                if (State.Day > maxDay)
                {
                    State.Day = maxDay;
                }
                else if (this.tempDay <= maxDay)
                {
                    State.Day = this.tempDay;
                }
            }
            catch (Exception)
            {
            }
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                SetYearString();
            }
            s.Append(this.yearString);
            this.Length = s.Length - this.Start;
        }

        internal override void Enter()
        {
            base.Enter();
            // The entry month and day are kept so AdjustMonthAndDay can restore them after the
            // year changes.
            tempDay = State.Day;
            tempMonth = State.Month;
            SetYearString();
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                // The typed digits become State.Year before month and day are adjusted and the
                // whole date is validated.
                SetYear();
                AdjustMonthAndDay();
                base.Commit(update);
                if (update)
                {
                    SetYearString();
                }
            }
        }
        internal override void Increment()
        {
            // Applies any typed digits first, so the step starts from them.
            this.SetYear();
            if (State.ActiveCalendar is JapaneseCalendarEx)
            {
                var cal = (JapaneseCalendarEx)State.ActiveCalendar;
                // In strict mode with JapaneseCalendarEx, the era's last year moves to the next
                // era, one day after that era's start, or stops when no next era exists.
                if (!State.WrapAround && State.Year == cal.GetMaxEraYear(State.Era))
                {
                    if (cal.GetEraInfo(State.Era + 1) == null) { return; }
                    State.Era++;
                    DateTime tmpTime = cal.GetEraInfo(State.Era).StartTime.AddDays(1);
                    State.Year = cal.GetYear(tmpTime);
                    State.Month = cal.GetMonth(tmpTime);
                    State.Day = cal.GetDayOfMonth(tmpTime);
                }
                else
                {
                    State.Year += 1;
                }
            }
            else if (State.Year < YEAR_CUTOFF)
            {
                State.Year += 1;
            }
            else if (State.WrapEras)
            {
                State.Year = State.ActiveCalendar.MinSupportedDateTime.Year;
            }

            AdjustMonthAndDay();
            base.Commit(true);
            this.SetYearString();
        }
        /// <summary>
        /// Steps down to a floor of year 1, adjusting month and day and committing as Increment
        /// does.
        /// </summary>
        internal override void Decrement()
        {
            this.SetYear();
            if (State.Year > 1) { State.Year--; }
            AdjustMonthAndDay();
            base.Commit(true);
            this.SetYearString();
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                // Digits accumulate as text up to 4 characters in four-digit formats, otherwise up
                // to 2. A digit after a full field starts over, and reaching the full length
                // completes; for example, '2','0','2','5' completes a four-digit year.
                if (this.IsEdited && ((fourDigit && this.yearString.Length < 4) || (!fourDigit && this.yearString.Length < 2)))
                {
                    yearString += e.KeyChar.ToString();
                }
                else
                {
                    this.yearString = e.KeyChar.ToString(CultureInfo.InvariantCulture);
                }
                this.IsEdited = true;
                if ((fourDigit && this.yearString.Length == 4) || (!fourDigit && this.yearString.Length == 2))
                {
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                // Backspace drops the last typed digit. With one digit left, it returns to showing
                // the state's year.
                if (this.yearString.Length > 1)
                {
                    this.yearString = this.yearString.Substring(0, this.yearString.Length - 1);
                }
                else
                {
                    this.IsEdited = false;
                    this.SetYearString();
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    private class HourSegment : DateSegment
    {
        bool twentyfour;
        bool shortFmt;
        /// <summary>
        /// hour is the working value from 0 to 23. tempHour is the displayed value, and isPM
        /// records the half of the day for 12-hour display.
        /// </summary>
        int hour;
        int tempHour;
        bool isPM;

        internal HourSegment(bool twentyFourHour, bool shortFormat)
        {
            this.twentyfour = twentyFourHour;
            this.shortFmt = shortFormat;
            IsSelectable = true;
        }
        private void SetTempHour()
        {
            // For 12-hour display, 0 shows as 12 and 13 as 1, and isPM records whether the hour is
            // 12 or later.
            if (!this.twentyfour)
            {
                if (this.hour < 12)
                {
                    this.isPM = false;
                    this.tempHour = this.hour;
                }
                else
                {
                    this.isPM = true;
                    this.tempHour = this.hour - 12;
                }
                if (this.tempHour == 0) { this.tempHour = 12; }
            }
            else
            {
                this.tempHour = this.hour;
            }
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.hour = State.Hour;
                SetTempHour();
            }
            if (!this.IsEdited)
            {
                if (shortFmt && tempHour < 10) { s.Append('0'); }
            }
            s.Append(this.tempHour);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.hour = State.Hour;
            SetTempHour();
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.Hour = this.hour;
                base.Commit(update);
                this.hour = State.Hour;
                SetTempHour();
            }
        }
        internal override void Increment()
        {
            // Stepping past 23 wraps to 0; strict mode also carries into the day.
            if (this.hour < 23) { this.hour++; }
            else
            {
                this.hour = 0;
                if (!State.WrapAround)
                {
                    State.IncrementDay();
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            if (this.hour > 0)
            {
                this.hour--;
            }
            else
            {
                if (!State.WrapAround)
                {
                    State.DecrementDay();
                }
                this.hour = 23;
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            MatchResult complete = MatchResult.Accepted;
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = e.KeyChar - '0';
                // In 12-hour mode the hour is first brought into the 12-hour range so digits
                // combine with what is shown; the half of the day is added back at the end. For
                // example, at 15:00 typing '2' gives 14:00.
                if (!twentyfour && this.hour > 12) { this.hour -= 12; }
                int newHour = this.hour * 10 + key;
                bool foundPart = this.HasPendingZero;
                if (this.IsEdited && newHour < 24)
                {
                    this.hour = newHour;
                }
                else
                {
                    this.hour = key;
                    if (key == 0)
                    {
                        foundPart = false;
                        HasPendingZero = true;
                    }
                }
                this.IsEdited = true;
                // Completes when a second digit is impossible: after a pending 0, after a first
                // digit above 2, or after 2 in 12-hour mode.
                if (foundPart || this.hour > 2 || (this.hour == 2 && !twentyfour))
                {
                    HasPendingZero = false;
                    complete = MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                HasPendingZero = false;
                // In 12-hour mode backspace works on the displayed value, so 11 PM becomes 1 and
                // then 13:00.
                if (!twentyfour) { this.hour = this.tempHour; }

                if (this.hour > 10)
                {
                    this.hour /= 10;
                }
                else
                {
                    this.IsEdited = false;
                    this.hour = State.Hour;
                    SetTempHour();
                    return MatchResult.Accepted;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            if (!twentyfour && this.isPM && this.hour < 12) { this.hour += 12; }
            SetTempHour();
            return complete;
        }
    }

    private class MinuteSegment : DateSegment
    {
        bool shortFmt;
        int minute;
        internal MinuteSegment(bool shortFormat)
        {
            this.shortFmt = shortFormat;
            IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.minute = State.Minute;
            }
            // Pads to two digits only for 'mm' and only before typing starts.
            if (!this.IsEdited)
            {
                if (shortFmt && this.minute < 10) { s.Append('0'); }
            }
            s.Append(this.minute);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.minute = State.Minute;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.Minute = this.minute;
                base.Commit(update);
                this.minute = State.Minute;
            }
        }
        internal override void Increment()
        {
            // Stepping past 59 wraps to 0; strict mode also carries into the hour and, from 23,
            // into the day.
            if (this.minute < 59) { this.minute++; }
            else
            {
                this.minute = 0;
                if (!State.WrapAround)
                {
                    if (State.Hour < 23)
                    { State.Hour++; }
                    else
                    {
                        State.Hour = 0;
                        State.IncrementDay();
                    }
                }

            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            if (this.minute > 0)
            {
                this.minute--;
            }
            else
            {
                this.minute = 59;
                if (!State.WrapAround)
                {
                    if (State.Hour > 0)
                    { State.Hour--; }
                    else
                    {
                        State.Hour = 23;
                        State.DecrementDay();
                    }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = e.KeyChar - '0';
                // A first digit of 6 to 9 completes at once, since no minute from 60 on exists.
                // After a first digit the second completes; for example, '4','5' gives 45. A
                // leading 0 is held as pending.
                int newMin = this.minute * 10 + key;
                bool foundPart = this.HasPendingZero;
                if (this.IsEdited && newMin < 60)
                {
                    this.minute = newMin;
                }
                else
                {
                    this.minute = key;
                    if (key == 0)
                    {
                        foundPart = false;
                        HasPendingZero = true;
                    }
                }
                this.IsEdited = true;
                if (foundPart || this.minute > 5)
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                HasPendingZero = false;
                if (this.minute > 10)
                {
                    this.minute /= 10;
                }
                else
                {
                    this.IsEdited = false;
                    this.minute = State.Minute;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    /// <summary>
    /// Works like the minute segment for the seconds field. In strict mode a step carries through
    /// the minute and hour into the day.
    /// </summary>
    private class SecondSegment : DateSegment
    {
        bool shortFmt;
        int second;
        internal SecondSegment(bool shortFormat)
        {
            this.shortFmt = shortFormat;
            IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.second = State.Second;
            }
            if (!this.IsEdited && shortFmt && this.second < 10) { s.Append('0'); }
            s.Append(this.second);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.second = State.Second;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.Second = this.second;
                base.Commit(update);
                this.second = State.Second;
            }
        }
        internal override void Increment()
        {
            if (this.second < 59) { this.second++; }
            else
            {
                this.second = 0;
                if (!State.WrapAround)
                {
                    if (State.Minute < 59)
                    {
                        State.Minute++;
                    }
                    else
                    {
                        State.Minute = 0;
                        if (State.Hour < 23)
                        { State.Hour++; }
                        else
                        {
                            State.Hour = 0;
                            State.IncrementDay();
                        }
                    }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            if (this.second > 0)
            {
                this.second--;
            }
            else
            {
                this.second = 59;
                if (!State.WrapAround)
                {
                    if (State.Minute > 0)
                    {
                        State.Minute--;
                    }
                    else
                    {
                        State.Minute = 59;
                        if (State.Hour > 0)
                        {
                            State.Hour--;
                        }
                        else
                        {
                            State.Hour = 23;
                            State.DecrementDay();
                        }
                    }
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = e.KeyChar - '0';
                int newSec = this.second * 10 + key;
                bool foundPart = this.HasPendingZero;
                if (this.IsEdited && newSec < 60)
                {
                    this.second = newSec;
                }
                else
                {
                    this.second = key;
                    if (key == 0)
                    {
                        foundPart = false;
                        HasPendingZero = true;
                    }
                }
                this.IsEdited = true;
                if (foundPart || this.second > 5)
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                HasPendingZero = false;
                if (this.second > 10)
                {
                    this.second /= 10;
                }
                else
                {
                    this.IsEdited = false;
                    this.second = State.Second;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    /// <summary>
    /// Editable fraction of a second, shown with a fixed number of digits from the pattern.
    /// </summary>
    private class FractionSegment : DateSegment
    {
        internal const int DigitsCount = 7;
        const long roll = 10000000;
        int length;
        int multiplier;
        string secondString;
        internal FractionSegment(int digits)
        {
            length = digits;
            // multiplier is the tick weight of the last shown digit. Three digits give 10,000
            // ticks, so one step changes the value by a millisecond.
            multiplier = 1;
            while (digits < DigitsCount) { multiplier *= 10; ++digits; }
            IsSelectable = true;
        }
        private void SetSecondString()
        {
            // Pads the ticks to seven digits and keeps the first length of them; for example,
            // 1,234,567 ticks shown with two digits give '12'.
            this.secondString = State.FractionTicks.ToString("d7", State.Culture).Substring(0, length);
        }
        private void SetSecond()
        {
            if (this.IsEdited)
            {
                StringBuilder s = new StringBuilder(this.secondString);
                // Right-pads the typed digits with zeros to seven, so '5' becomes 5,000,000 ticks,
                // half a second.
                s.Append('0', 7 - s.Length);
                State.FractionTicks = Int64.Parse(s.ToString(), State.Culture);
            }
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                SetSecondString();
            }
            s.Append(this.secondString);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            SetSecondString();
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                SetSecond();
                base.Commit(update);
                if (update)
                {
                    SetSecondString();
                }
            }
        }
        internal override void Increment()
        {
            SetSecond();
            State.FractionTicks += multiplier;
            // Past 9,999,999 the ticks wrap by one second. Strict mode carries that second through
            // seconds, minutes and hours into the day.
            if (State.FractionTicks > (roll - 1))
            {
                State.FractionTicks -= roll;
                if (!State.WrapAround)
                {
                    if (State.Second < 59)
                    {
                        State.Second++;
                    }
                    else
                    {
                        State.Second = 0;
                        if (State.Minute < 59)
                        {
                            State.Minute++;
                        }
                        else
                        {
                            State.Minute = 0;
                            if (State.Hour < 23)
                            { State.Hour++; }
                            else
                            {
                                State.Hour = 0;
                                State.IncrementDay();
                            }
                        }
                    }
                }
            }
            base.Commit(true);
            SetSecondString();
        }
        internal override void Decrement()
        {
            SetSecond();
            // Below 0 the ticks wrap upward by one second, with strict mode borrowing from the
            // same chain of fields.
            State.FractionTicks -= multiplier;
            if (State.FractionTicks < 0)
            {
                State.FractionTicks += roll;
                if (!State.WrapAround)
                {
                    if (State.Second > 0)
                    {
                        State.Second--;
                    }
                    else
                    {
                        State.Second = 59;
                        if (State.Minute > 0)
                        {
                            State.Minute--;
                        }
                        else
                        {
                            State.Minute = 59;
                            if (State.Hour > 0)
                            { State.Hour--; }
                            else
                            {
                                State.Hour = 23;
                                State.DecrementDay();
                            }
                        }
                    }
                }
            }
            base.Commit(true);
            SetSecondString();
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                // Digits accumulate up to the shown width and complete when it is full. A digit
                // typed after a full field starts a new value.
                if (this.IsEdited && this.secondString.Length < length)
                {
                    this.secondString += e.KeyChar.ToString();
                }
                else
                {
                    this.secondString = e.KeyChar.ToString(CultureInfo.InvariantCulture);
                }
                this.IsEdited = true;
                if (this.secondString.Length == length)
                {
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                if (this.secondString.Length > 1)
                {
                    this.secondString = this.secondString.Substring(0, this.secondString.Length - 1);
                }
                else
                {
                    this.IsEdited = false;
                    SetSecondString();
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    /// <summary>
    /// Keeps its own copy of the hour and moves it by 12; only the hour changes, not the minutes.
    /// </summary>
    private class AmPmSegment : DateSegment
    {
        bool shortFmt;
        int hour;
        internal AmPmSegment(bool shortFormat)
        {
            this.shortFmt = shortFormat;
            IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.hour = State.Hour;
            }
            DateTimeFormatInfo dtfi = State.FormatInfo;
            // The designator comes from the culture. With an empty AM designator nothing is shown,
            // and the segment has zero length.
            if (dtfi.AMDesignator != null && dtfi.AMDesignator.Length > 0)
            {
                if (this.hour < 12)
                    s.Append(shortFmt ? dtfi.AMDesignator[0].ToString(CultureInfo.InvariantCulture) : dtfi.AMDesignator);
                else
                    s.Append(shortFmt ? dtfi.PMDesignator[0].ToString(CultureInfo.InvariantCulture) : dtfi.PMDesignator);
            }
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.hour = State.Hour;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.Hour = this.hour;
                base.Commit(update);
                this.hour = State.Hour;
            }
        }
        internal override void Increment()
        {
            // Both step directions toggle the half of the day, so 9 becomes 21 and 21 becomes 9.
            this.hour = this.hour < 12 ? this.hour + 12 : this.hour - 12;
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            this.hour = this.hour < 12 ? this.hour + 12 : this.hour - 12;
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            TextInfo ti = State.CaseMapper;
            char a = 'A';
            char p = 'P';
            // Falls back to 'A' and 'P' when the culture has no AM designator.
            if (State.FormatInfo.AMDesignator != null && State.FormatInfo.AMDesignator.Length > 0)
            {
                a = State.FormatInfo.AMDesignator[0];
                p = State.FormatInfo.PMDesignator[0];
            }

            // A key that matches a designator's first letter, ignoring case, sets that half of the
            // day and completes, even when it is already set.
            if (e.KeyChar == a || ti.ToUpper(e.KeyChar) == ti.ToUpper(a))
            {
                if (this.hour >= 12)
                {
                    this.hour -= 12;
                }
            }
            else if (e.KeyChar == p || ti.ToUpper(e.KeyChar) == ti.ToUpper(p))
            {
                if (this.hour < 12)
                {
                    this.hour += 12;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                // Backspace restores the state's hour and leaves edit mode.
                this.IsEdited = false;
                this.hour = State.Hour;
                return MatchResult.Accepted;
            }
            else
            {
                return MatchResult.Rejected;
            }
            this.IsEdited = true;
            return MatchResult.Complete;
        }
    }

    private class SignSegment : OffsetSegmentBase
    {
        /// <summary>
        /// True for a negative offset.
        /// </summary>
        bool value;
        internal SignSegment()
        {
            this.IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.value = State.OffsetNegative;
            }
            s.Append(value ? '-' : '+');
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            value = State.OffsetNegative;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.OffsetNegative = this.value;
                base.Commit(update);
                value = State.OffsetNegative;
            }
        }
        internal override void Increment()
        {
            value = !value;
            IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            value = !value;
            IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            // '+' or '-' sets that sign and completes, whether or not the sign changes; backspace
            // restores the state's sign.
            if ((e.KeyChar == '+' && value) || (e.KeyChar == '-' && !value))
            {
                value = !value;
                IsEdited = true;
            }
            else if (e.KeyChar == 8 && IsEdited)
            {
                IsEdited = false;
                value = State.OffsetNegative;
                return MatchResult.Accepted;
            }
            else if (e.KeyChar != '+' && e.KeyChar != '-')
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Complete;
        }
    }

    private class OffsetHourSegment : OffsetSegmentBase
    {
        /// <summary>
        /// For 'zz' and longer, the hour is padded to two digits before typing starts.
        /// </summary>
        bool leadingZero;
        int hour;
        internal OffsetHourSegment(bool leadingZero)
        {
            this.leadingZero = leadingZero;
            this.IsSelectable = true;
        }
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.hour = State.OffsetHours;
            }

            if (!this.IsEdited && leadingZero && this.hour < 10) { s.Append('0'); }
            s.Append(this.hour);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.hour = State.OffsetHours;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.OffsetHours = this.hour;
                base.Commit(update);
                this.hour = State.OffsetHours;
            }
        }
        internal override void Increment()
        {
            // In lenient mode the hour cycles 0–23 without touching the sign. In strict mode the
            // step is applied to the signed offset, so it moves across zero and flips the sign.
            if (State.WrapAround)
            {
                if (this.hour < 23) { this.hour++; }
                else { this.hour = 0; }
            }
            else if (State.OffsetNegative)
            {
                if (this.hour > 0)
                {
                    // In strict negative mode, stepping up reduces the magnitude. Reaching zero
                    // hours with zero minutes turns the sign positive, so -01:00 becomes +00:00.
                    this.hour--;
                    if (this.hour == 0 && State.OffsetMinutes == 0) State.OffsetNegative = false;
                }
                else
                {
                    State.OffsetNegative = false;
                }
            }
            else
            {
                // From +23, a further step turns the sign negative and keeps the magnitude.
                if (this.hour < 23) this.hour++;
                else State.OffsetNegative = true;
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            if (State.WrapAround)
            {
                if (this.hour > 0) { this.hour--; }
                else this.hour = 23;
            }
            else if (State.OffsetNegative)
            {
                // Strict mode steps the signed offset down. A negative offset grows in magnitude
                // up to 23, then flips positive.
                if (this.hour < 23) this.hour++;
                else State.OffsetNegative = false;
            }
            else
            {
                if (this.hour > 0) this.hour--;
                else
                {
                    // From a positive zero hour, minutes of zero give -01:00. Otherwise only the
                    // sign flips, so +00:30 becomes -00:30.
                    if (State.OffsetMinutes == 0) this.hour = 1;
                    State.OffsetNegative = true;
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = e.KeyChar - '0';
                // Typed digits set only the magnitude, up to 23; the sign is left unchanged. A
                // first digit above 2 completes at once.
                int newHour = this.hour * 10 + key;
                bool foundPart = this.HasPendingZero;
                if (this.IsEdited && newHour <= 23)
                {
                    this.hour = newHour;
                }
                else
                {
                    this.hour = key;
                    if (key == 0)
                    {
                        foundPart = false;
                        HasPendingZero = true;
                    }
                }
                this.IsEdited = true;
                if (foundPart || this.hour > 2)
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                HasPendingZero = false;
                if (this.hour > 10)
                {
                    this.hour /= 10;
                }
                else
                {
                    this.IsEdited = false;
                    this.hour = State.OffsetHours;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    private class OffsetMinuteSegment : OffsetSegmentBase
    {
        int minutes;
        internal OffsetMinuteSegment()
        {
            this.IsSelectable = true;
        }
        /// <summary>
        /// Offset minutes are padded to two digits before typing starts.
        /// </summary>
        internal override void AppendTo(StringBuilder s)
        {
            this.Start = s.Length;
            if (!this.IsEntered)
            {
                this.minutes = State.OffsetMinutes;
            }

            if (!this.IsEdited && this.minutes < 10) { s.Append('0'); }
            s.Append(this.minutes);
            this.Length = s.Length - this.Start;
        }
        internal override void Enter()
        {
            base.Enter();
            this.minutes = State.OffsetMinutes;
        }
        internal override void Commit(bool update)
        {
            if (this.IsEdited)
            {
                State.OffsetMinutes = this.minutes;
                base.Commit(update);
                this.minutes = State.OffsetMinutes;
            }
        }
        internal override void Increment()
        {
            // In lenient mode the minutes cycle 0 to 59 without touching hour or sign.
            if (State.WrapAround)
            {
                if (this.minutes < 59) { this.minutes++; }
                else { this.minutes = 0; }
            }
            else if (State.OffsetNegative)
            {
                // In strict mode a step moves the signed offset by one minute, borrowing from or
                // carrying into the hour. For example, -01:00 becomes -00:59 and +00:59 becomes
                // +01:00. Reaching zero turns the sign positive.
                if (this.minutes > 0)
                {
                    this.minutes--;
                    if (this.minutes == 0 && State.OffsetHours == 0) State.OffsetNegative = false;
                }
                else if (State.OffsetHours > 0)
                {
                    this.minutes = 59;
                    State.OffsetHours--;
                }
                else
                {
                    State.OffsetNegative = false;
                }
            }
            else
            {
                if (this.minutes < 59) this.minutes++;
                else if (State.OffsetHours < 23)
                {
                    this.minutes = 0;
                    State.OffsetHours++;
                }
                else
                {
                    State.OffsetNegative = true;
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override void Decrement()
        {
            // Decrement mirrors Increment: in strict mode, +00:00 becomes -00:01 and -00:59
            // becomes -01:00.
            if (State.WrapAround)
            {
                if (this.minutes > 0) { this.minutes--; }
                else { this.minutes = 59; }
            }
            else if (State.OffsetNegative)
            {
                if (this.minutes < 59) this.minutes++;
                else if (State.OffsetHours < 23)
                {
                    this.minutes = 0;
                    State.OffsetHours++;
                }
                else
                {
                    State.OffsetNegative = false;
                }
            }
            else
            {
                if (this.minutes > 0) this.minutes--;
                else if (State.OffsetHours > 0)
                {
                    this.minutes = 59;
                    State.OffsetHours--;
                }
                else
                {
                    this.minutes = 1;
                    State.OffsetNegative = true;
                }
            }
            this.IsEdited = true;
            Commit(true);
        }
        internal override MatchResult ProcessKey(KeyPressEventArgs e)
        {
            if (e.KeyChar >= '0' && e.KeyChar <= '9')
            {
                int key = e.KeyChar - '0';
                // Two-digit entry as in the minute segment; typed digits leave the hour and sign
                // unchanged.
                int newMin = this.minutes * 10 + key;
                bool foundPart = this.HasPendingZero;
                if (this.IsEdited && newMin < 60)
                {
                    this.minutes = newMin;
                }
                else
                {
                    this.minutes = key;
                    if (key == 0)
                    {
                        foundPart = false;
                        HasPendingZero = true;
                    }
                }
                this.IsEdited = true;
                if (foundPart || this.minutes > 5)
                {
                    HasPendingZero = false;
                    return MatchResult.Complete;
                }
            }
            else if (e.KeyChar == 8 && this.IsEdited)
            {
                HasPendingZero = false;
                if (this.minutes > 10)
                {
                    this.minutes /= 10;
                }
                else
                {
                    this.IsEdited = false;
                    this.minutes = State.OffsetMinutes;
                }
            }
            else
            {
                return MatchResult.Rejected;
            }
            return MatchResult.Accepted;
        }
    }

    /// <summary>
    /// Result of one key. Accepted keeps the segment open, Complete lets the editor auto-advance,
    /// and Rejected lets it check whether the key starts the next part.
    /// </summary>
    internal enum MatchResult
    {
        Accepted = 0,
        Rejected = 1,
        Complete = 2,
    }

    /// <summary>
    /// Bit flags, one per date and time field, combined in ParseDateTimeFormat. AM/PM, weekday and
    /// offset parts set none.
    /// </summary>
    internal enum SegmentFlags
    {
        None = 0,
        Fraction = 1,
        Second = 2,
        Minute = 4,
        Hour = 8,
        Day = 16,
        Month = 32,
        Year = 64,
        Era = 128,
    }
}
