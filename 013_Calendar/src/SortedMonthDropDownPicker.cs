/*
 * Drop-down month picker that lists the months in calendar order, with the whole list visible at
 * once, and maps the selected position straight to a month of the reference date's year.
 */
using System;
using System.Collections.Generic;
using C1.Win.Calendar;

internal class SortedMonthDropDownPicker : PickerBase
{
    public SortedMonthDropDownPicker(int index, CalendarControl datePicker, bool displayFormattedString)
        : base(datePicker, displayFormattedString)
    {
        this.Index = index - 1;
        this.ItemMap = this.InitDateItems();
        this.ItemSpacing = 1;
        // Shows as many rows as there are captions, so the list needs no scrolling.
        this.MaxVisibleItems = PeriodsCount;
    }

    public override DateTime GetDateFromSelection()
    {
        DateTime refDate = BaseDate;
        // Example: reference date in March (month 3) with item 6 selected gives 6 + 1 - 3 = 4
        // months forward, which is July.
        return this.Owner.Context.AddMonths(refDate, this.SelectedIndex + 1 - refDate.Month);
    }

    public override void SetSelectionFromDate(DateTime date)
    {
        this.Index = Owner.DataSource.ControlLayout.DateToIndex(date) - 1;
        this.UpdateDisplayText();
    }

    protected override void UpdateDisplayText()
    {
        this.ToggleButton.Text = this.UseShortText ? Owner.Captions[this.Index].ShortName : Owner.Captions[this.Index].DisplayName;
    }

    /// <summary>
    /// Keys run from 0, so a key is the caption's position and the selected index maps directly to
    /// a month.
    /// </summary>
    protected override Dictionary<int, string> InitDateItems()
    {
        var retDictionary = new Dictionary<int, string>();
        for (int i = 0; i < PeriodsCount; i++)
        {
            retDictionary.Add(i, Owner.Captions[i].Name);
        }
        return retDictionary;
    }

    protected override string PickerName
    {
        get
        {
            return "Month sorted drop down picker";
        }
    }

    private int PeriodsCount
    {
        get
        {
            return this.Owner.Captions.Length;
        }
    }
}
