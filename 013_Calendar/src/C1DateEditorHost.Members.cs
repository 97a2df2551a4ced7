// Missing half of 013_Calendar's C1DateEditorHost: the DateTextBox members that C1DateEdit and
// DateTimeEditor call, answered through the host's own members.
using System;
using System.Globalization;
using System.Windows.Forms;
using C1.Win.Calendar.DateEdit;
using C1.Win.Input;
using C1.Win.Input.Base.Editors;

internal partial class C1DateEditorHost
{
    /// <summary>Two-digit year cutoff (C1DateEdit.MinShortYear).</summary>
    int DateTextBox.MinShortYear
    {
        get { return _calendarEditor.Cutoff; }
        set { _calendarEditor.Cutoff = value; }
    }

    /// <summary>Values wrap when spun past their range (C1DateEdit.WrapDateTimeFields).</summary>
    bool DateTextBox.WrapDateTimeFields
    {
        get { return _calendarEditor.IsLenient; }
        set { _calendarEditor.IsLenient = value; }
    }

    void DateTextBox.SetEditMode(bool edit)
    {
        ((IEditModeHost)this).SetEditMode(edit);
    }

    /// <summary>
    /// False: spinning goes through SpinUp/SpinDown straight to the field editor, never through
    /// key presses, so no key press arrives while a spin is under way.
    /// </summary>
    bool DateTextBox.IsSpinning
    {
        get { return false; }
    }

    FormatType DateTextBox.FormatType
    {
        get { return _dateEditor.FormatType; }
    }

    string DateTextBox.CustomFormat
    {
        get { return _dateEditor.CustomFormat; }
    }

    void DateTextBox.UpdateText(string text)
    {
        SetTextInternal(text);
    }

    CultureInfo DateTextBox.GetCulture()
    {
        return _dateEditor.GetCultureInfo();
    }

    System.Globalization.Calendar DateTextBox.GetCalendar()
    {
        return _dateEditor.GetCalendar();
    }

    /// <summary>Moves the focus to the next (or previous) control of the form.</summary>
    void DateTextBox.TabToNextControl(bool forward, bool nested)
    {
        Control owner = _dateEditor as Control ?? this;
        Form form = owner.FindForm();
        if (form != null)
        {
            form.SelectNextControl(owner, forward, true, nested, true);
        }
    }
}
