// Missing part of 013_Calendar: the internal contracts between C1DateEdit, its date text box
// (C1DateEditorHost), the field-by-field editor (DateTimeEditor) and the drop-down calendar.
using System;
using System.Globalization;
using System.Windows.Forms;
using C1.Win.Calendar;
using C1.Win.Calendar.DateEdit;
using C1.Win.Input;

/// <summary>The culture, calendar and settings a date editor works with.</summary>
internal interface ICalendarCultureProvider
{
    CalendarSettings Calendar { get; }
    DateTimeField InitialField { get; }
    CultureInfo GetCultureInfo();
    System.Globalization.Calendar GetCalendar();
}

/// <summary>The date edit control as its text box sees it.</summary>
internal interface DateEditOwner : ICalendarCultureProvider
{
    FormatType FormatType { get; }
    string CustomFormat { get; }
    ParseInfo ParseInfo { get; }
    PreValidation PreValidation { get; }
}

/// <summary>The date text box as the control and the field editor see it.</summary>
internal interface DateTextBox
{
    // used by the field editor
    string Text { get; }
    int SelectionLength { get; }
    FormatType FormatType { get; }
    string CustomFormat { get; }
    bool IsSpinning { get; }
    void Select(int start, int length);
    void UpdateText(string text);
    CultureInfo GetCulture();
    System.Globalization.Calendar GetCalendar();
    void TabToNextControl(bool forward, bool nested);

    // used by C1DateEdit
    void AttachOwner(DateEditOwner owner);
    int MinShortYear { get; set; }
    bool WrapDateTimeFields { get; set; }
    bool AutoChangePosition { get; set; }
    bool LoopPosition { get; set; }
    void ApplyValue(object value);
    void SetEditMode(bool edit);
    void UpdateSelection();
    void SpinUp(DateTimeField field);
    void SpinDown(DateTimeField field);

    // the host's own members
    int CurrentFieldIndex { get; set; }
    bool IsMoveRight { get; set; }
    bool ReadOnly { get; set; }
}

/// <summary>The field-by-field date editor behind a date text box.</summary>
internal interface DateFieldController
{
    int Cutoff { get; set; }
    bool IsLenient { get; set; }
    bool AutoAdvance { get; set; }
    bool WrapFields { get; set; }
    bool HasActiveSegment { get; }
    bool IsActive { get; set; }
    bool IsBusy { get; set; }
    int InnerCurPos { get; set; }
    bool IsMoveRight { get; set; }

    DateTime GetDateTime();
    bool CanSelectNextPart();
    bool CanSelectPreviousPart();
    bool CanSelectPartByTabKey();
    void ProcessKeyDown(KeyEventArgs e);
    void ProcessKeyPress(KeyPressEventArgs e);
    void SetFormat(FormatType dtfType, string customFormat);
    bool CanDecrementField();
    bool CanIncrementField();
    void SelectFieldAt(int pos);
    void IncrementSegment();
    void DecrementSegment();
    bool SelectField(DateTimeField field, bool commit);
    void UpdateText();

    bool CanPostponeChangeNotification();
    void InitializeCurrentPosition(int pos);
    void InitializeField(FormatType dtfType, string customFormat);
    void UpdateValue(DateTime dateTime, bool syncValue);
    bool ProcessCut();
    bool ProcessClear();
    bool ProcessPaste();
}

/// <summary>The element that holds the drop-down calendar and its Clear button.</summary>
internal interface ICalendarHost
{
    C1CalendarView CalendarView { get; }
    bool ShowHotkeyPrefix { get; set; }
    event EventHandler ClearButtonClick;
    event EventHandler Dismissed;
    bool ProcessMnemonicKey(char charCode);
    void ApplySettings(CalendarSettings settings, C1.Win.Themes.BaseStyle style, bool updateSize);
    void CloseDropDown();
}

/// <summary>The control shown in the drop-down form of C1DateEdit.</summary>
internal interface CalendarPanelHost
{
    ICalendarHost CalendarHost { get; }
    void ResetState();
    void ApplySettings(CalendarSettings settings, C1.Win.Themes.BaseStyle style, bool updateSize);
    void OnDropDownClosed();
}

namespace C1.Win.Calendar.DateEdit
{
    /// <summary>A field of a date/time text.</summary>
    public enum DateTimeField { Default, None, Era, Year, Month, DayOfMonth, Hour, Minute, Second, AMPM }
}

namespace C1.Win.Calendar
{
    /// <summary>Handles an event that carries a date that may be null.</summary>
    public delegate void NullableDateTimeEventHandler(object sender, NullableDateTimeEventArgs e);
}

/// <summary>A month/year/era picker of the calendar title.</summary>
internal interface NavigatorBase : IDisposable
{
    /// <summary>The date the picker points at.</summary>
    DateTime GetCurrentDate();
    /// <summary>Points the picker at a date.</summary>
    void SetDate(DateTime date);
    /// <summary>True while the picker is being edited (its list open, its text box active).</summary>
    bool IsEditing { get; }
    /// <summary>Ends editing; <paramref name="open"/> keeps it open (a list) when the picker allows.</summary>
    void FinishEdit(bool open);
    /// <summary>Raised when the user has picked a value.</summary>
    event EventHandler EditEnded;
}
