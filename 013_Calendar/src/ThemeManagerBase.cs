// Missing part of 013_Calendar: the theme source of a calendar (the calendar theme of a control).
using C1.Win.Themes;

/// <summary>Holds the calendar theme of a control and announces its changes.</summary>
internal abstract class ThemeManagerBase : BaseThemeProvider
{
    protected ThemeManagerBase(System.Windows.Forms.Control control) : base(control)
    {
    }

    /// <summary>The current calendar theme.</summary>
    public C1.Win.Calendar.UI.CalendarTheme CalendarTheme => CurrentTheme as C1.Win.Calendar.UI.CalendarTheme;
}

/// <summary>A theme provider that also holds the theme settings of a drop-down calendar.</summary>
internal interface ICalendarThemeHost
{
    ThemeController ThemeSettings { get; }
}
