// Missing halves of 013_Calendar classes: members that C1DateEdit, CalendarPanelBuilder,
// CalendarHostElement and DateEditThemeProvider are called by under a second name.
using System;
using System.ComponentModel;
using System.Globalization;
using C1.Win.Calendar.DateEdit;

namespace C1.Win.Calendar
{
    public partial class C1DateEdit
    {
        CultureInfo ICalendarCultureProvider.GetCultureInfo()
        {
            return ((ICalendarCultureProvider)this).aq();
        }

        System.Globalization.Calendar ICalendarCultureProvider.GetCalendar()
        {
            return ((ICalendarCultureProvider)this).ar();
        }
    }
}

internal partial class CalendarPanelBuilder
{
    void CalendarPanelHost.bq(CalendarSettings settings, C1.Win.Themes.BaseStyle style, bool updateSize)
    {
        ((CalendarPanelHost)this).ApplySettings(settings, style, updateSize);
    }

    /// <summary>After the drop-down closed: hotkey display and keyboard state start afresh next time.</summary>
    void CalendarPanelHost.OnDropDownClosed()
    {
        ((CalendarPanelHost)this).ResetState();
    }
}

internal partial class CalendarHostElement
{
    C1.Win.Calendar.C1CalendarView ICalendarHost.bp
    {
        get { return this.CalendarView; }
    }

    event EventHandler ICalendarHost.i
    {
        add { ((ICalendarHost)this).ClearButtonClick += value; }
        remove { ((ICalendarHost)this).ClearButtonClick -= value; }
    }
}

internal partial class DateEditThemeProvider
{
    internal ThemeController bo
    {
        get { return ThemeSettings; }
    }

    internal event PropertyChangedEventHandler b
    {
        add { StyleChanged += value; }
        remove { StyleChanged -= value; }
    }

    internal void bk(object theme)
    {
        ApplyThemeToSettings(theme);
    }
}
