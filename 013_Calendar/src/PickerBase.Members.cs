// Missing half of 013_Calendar's PickerBase: its NavigatorBase face (the title picker contract
// MonthNavigationPanel uses), answered through the members of the other half.
using System;

internal abstract partial class PickerBase
{
    DateTime NavigatorBase.GetCurrentDate()
    {
        return GetDateFromSelection();
    }

    void NavigatorBase.SetDate(DateTime date)
    {
        SetSelectionFromDate(date);
    }

    bool NavigatorBase.IsEditing
    {
        get { return IsActive; }
    }

    void NavigatorBase.FinishEdit(bool open)
    {
        SetActive(open);
    }

    void IDisposable.Dispose()
    {
        Dispose();
    }
}
