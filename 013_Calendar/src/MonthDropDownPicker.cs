/*
 * Drop-down month picker whose list is centred on the current month. Items start six places before
 * the current month and wrap around the caption array, and the chosen item is turned back into a
 * date by its offset from the middle of the list.
 */
using System;
using System.Collections.Generic;
using C1.Win.Calendar;

internal class MonthDropDownPicker : PickerBase
{
    private readonly int _middle;
    public MonthDropDownPicker(int index, CalendarControl datePicker, bool displayFormattedString)
        : base(datePicker, displayFormattedString)
    {
        // The incoming month index counts from 1; Index counts from 0, to match Captions.
        this.Index = index - 1;
        this.ItemMap = this.InitDateItems();
        this.ItemSpacing = 1;
        // With 12 captions the middle is 6, which is where the current month lands after
        // InitDateItems starts six places before it.
        this._middle = PeriodsCount / 2;
    }

    public override DateTime GetDateFromSelection()
    {
        // Example: selecting index 8 moves 8 - 6 = 2 months forward from BaseDate.
        return Owner.Context.AddMonths(BaseDate, this.SelectedIndex - this._middle);
    }

    public override void SetSelectionFromDate(DateTime date)
    {
        // Only Index and the button text are updated; the item list is left as it is.
        this.Index = Owner.DataSource.ControlLayout.DateToIndex(date) - 1;
        this.UpdateDisplayText();
    }

    protected override void UpdateDisplayText()
    {
        this.ToggleButton.Text = this.UseShortText ? Owner.Captions[this.Index].ShortName : Owner.Captions[this.Index].DisplayName;
    }

    /// <summary>
    /// Keys are caption positions counting from 1 (currIdx + 1). For Index 0 with 12 captions the
    /// list runs 7..12 and then 1..6.
    /// </summary>
    protected override Dictionary<int, string> InitDateItems()
    {
        Dictionary<int, string> retDictionary = new Dictionary<int, string>();

        int currIdx = GetIndex(this.Index - 6);
        for (int i = 0; i < PeriodsCount; i++)
        {
            retDictionary.Add(currIdx + 1, Owner.Captions[currIdx].Name);
            currIdx = GetIndex(currIdx + 1);
        }
        return retDictionary;
    }

    protected override string PickerName
    {
        get
        {
            return "Month drop down picker";
        }
    }

    private int PeriodsCount
    {
        get { return this.Owner.Captions.Length; }
    }

    /// <summary>
    /// A negative value gets one period count added before the modulo, so -6 with 12 captions
    /// becomes 6.
    /// </summary>
    private int GetIndex(int value)
    {
        if (value < 0)
        {
            value += PeriodsCount;
        }
        return value % PeriodsCount;
    }
}
