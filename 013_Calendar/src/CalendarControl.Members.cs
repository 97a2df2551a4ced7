// Missing half of 013_Calendar's CalendarControl: the settings, date info, day styles and title
// format it hands to its month views, navigation, and the members the navigation arrows and the
// spinner call under short names.
using System;
using System.Drawing;
using C1.Win.Calendar;

internal partial class CalendarControl
{
    /// <summary>The settings of the calendar (selection type, navigation position, date range).</summary>
    public CalendarContext Settings
    {
        get { return _calendarInfo; }
    }

    /// <summary>The calendar the dates are shown in.</summary>
    public CalendarContext DateInfo
    {
        get { return _calendarInfo; }
    }

    public DayStyleProvider DayStyles
    {
        get { return _styleProvider; }
    }

    /// <summary>The month title format: its parts and the calendar's eras.</summary>
    public CaptionFormatter TitleFormat
    {
        get { return _captionFormatter; }
    }

    /// <summary>Shows the month of <paramref name="date"/>.</summary>
    public void NavigateTo(DateTime date)
    {
        DateHelper(date);
    }

    /// <summary>The calendar theme.</summary>
    internal C1.Win.Calendar.UI.CalendarTheme ae
    {
        get { return Theme; }
    }

    /// <summary>A named glyph in a colour.</summary>
    internal Image i(string name, Color color)
    {
        return CreateImage(name, color);
    }

    /// <summary>True when the view can move a month forward (<paramref name="next"/>) or back.</summary>
    internal bool bb(bool next)
    {
        return _calendarInfo.CanNavigate(next);
    }

    internal void bc()
    {
        ShowPreviousMonth();
    }

    internal void bd()
    {
        ShowNextMonth();
    }
}
