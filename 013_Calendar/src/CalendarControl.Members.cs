// Missing half of 013_Calendar's CalendarControl: the settings, date info, day styles and title
// format it hands to its month views, and whether the navigation arrows can move.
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

    /// <summary>True when the view can move a month forward (<paramref name="next"/>) or back.</summary>
    internal bool CanNavigate(bool next)
    {
        return _calendarInfo.CanNavigate(next);
    }
}
