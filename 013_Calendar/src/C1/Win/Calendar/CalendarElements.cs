// Missing part of 013_Calendar: the elements of a month view (day cells, day names, week
// numbers), the Clear button, the year/era drop-down pickers and the month/year numeric
// pickers of the month title, the ItemListPanel half, and the accessible object of C1DateEdit.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.Calendar
{
    /// <summary>A text element whose style can be replaced by a newer one from the theme.</summary>
    internal abstract class CalendarTextElement : TextElement
    {
        /// <summary>
        /// Kept so that every replacement style receives the same name as the first one.
        /// </summary>
        private readonly string _styleName;

        protected CalendarTextElement(Style style, string styleName) : base(style)
        {
            _styleName = styleName;
            // The first style is named at construction, just like the styles that replace it
            // later.
            Style.Name = styleName;
        }

        /// <summary>Takes a new style; true when it changes the size of the element.</summary>
        public bool ApplyStyle(Style style)
        {
            var old = Style;
            style.Name = _styleName;
            // A size change is assumed when there was no old style or when font, padding, border
            // or margins differ. A change of colours only is not a resize.
            bool resized = old == null || !Equals(old.Font, style.Font) || old.Padding != style.Padding || old.Border != style.Border || old.Margins != style.Margins;
            base.Style = style;
            // A style that keeps the size just repaints. A resize returns true so the caller can
            // lay the element out again.
            if (!resized) Invalidate();
            return resized;
        }
    }

    /// <summary>A day cell: shows the day of the month and answers to clicks through the calendar view.</summary>
    internal class CalendarDayElement : CalendarTextElement
    {
        public CalendarDayElement(CalendarControl calendar, Style style, CalendarDay day) : base(style, "Day")
        {
            Day = day;
            // Hit-testable so a pointer position can be resolved to this day cell.
            HitTestable = true;
            // The number is the day of month in the calendar in use and is formatted in the
            // context culture. Under a HijriCalendar the cell therefore shows the Hijri day
            // number, not the Gregorian one.
            Text = calendar.DateInfo.Calendar.GetDayOfMonth(day.Date).ToString(calendar.Context.CurrentCulture);
        }

        public CalendarDay Day { get; }
    }

    /// <summary>The name of a day of the week, over or beside the days.</summary>
    internal class DayNameElement : CalendarTextElement
    {
        public DayNameElement(Style style) : base(style, "DayName") { }
    }

    /// <summary>The number of a week, beside its row of days.</summary>
    internal class WeekNumberElement : CalendarTextElement
    {
        private MonthData _week;

        public WeekNumberElement(Style style) : base(style, "WeekNumber") { }

        public MonthData Week
        {
            get { return _week; }
            // Setting the week also sets the text; a null week leaves no text.
            set { _week = value; Text = value?.WeekNumber.ToString(); }
        }
    }

    /// <summary>The Clear button of the drop-down calendar (also the scroll buttons of a picker list).</summary>
    internal class CalendarClearButton : ButtonElement
    {
        /// <summary>
        /// Creates a button with no text.
        /// </summary>
        public CalendarClearButton() : this(null) { }

        public CalendarClearButton(string text) : base(text)
        {
            HitTestable = true;
        }
    }

    internal partial class ItemListPanel
    {
        /// <summary>The list items.</summary>
        internal ElementList Items
        {
            // Read-only aliases for the panel's own element list and scroll buttons.
            get { return ItemElements; }
        }

        internal ButtonElement ArrowUp
        {
            get { return ScrollUpButton; }
        }

        internal ButtonElement ArrowDown
        {
            get { return ScrollDownButton; }
        }
    }

    /// <summary>Picks a year from a list of the years around the shown one.</summary>
    internal class YearDropDownPicker : PickerBase
    {
        /// <summary>
        /// Number of years listed on each side of the shown year, so there are 21 items when no
        /// year is cut.
        /// </summary>
        private const int Range = 10;
        private DateTime _date;

        public YearDropDownPicker(DateTime date, CalendarControl datePicker, bool displayFormattedString)
            : base(datePicker, displayFormattedString)
        {
            _date = date;
            this.ItemMap = this.InitDateItems();
            this.Index = Range;
            this.ItemSpacing = 1;
        }

        private System.Globalization.Calendar Cal
        {
            get { return Owner.DateInfo.Calendar; }
        }

        public override DateTime GetDateFromSelection()
        {
            // The picked year becomes a shift of _date by whole years, so month and day are kept
            // as far as the calendar allows. With 2020 shown and 2023 picked, the date moves by
            // three years.
            int year = this.SelectedKey;
            int current = Cal.GetYear(_date);
            // A shift past the calendar's supported range throws, and the unchanged date is
            // returned instead.
            try { return Cal.AddYears(_date, year - current); }
            catch (ArgumentException) { return _date; }
        }

        public override void SetSelectionFromDate(DateTime date)
        {
            // Each new date rebuilds the list around that date's year.
            _date = date;
            this.ItemMap = this.InitDateItems();
            this.Index = Range;
            this.UpdateDisplayText();
        }

        protected override void UpdateDisplayText()
        {
            this.ToggleButton.Text = Cal.GetYear(_date).ToString(Owner.Context.CurrentCulture);
        }

        protected override Dictionary<int, string> InitDateItems()
        {
            var map = new Dictionary<int, string>();
            int year = Cal.GetYear(_date);
            for (int y = year - Range; y <= year + Range; y++)
            {
                // Years below 1 are left out, so near the start of a calendar fewer than 21 years
                // appear.
                if (y >= 1) map.Add(y, y.ToString(Owner.Context.CurrentCulture));
            }
            return map;
        }

        protected override string PickerName
        {
            get { return "Year drop down picker"; }
        }
    }

    /// <summary>Picks an era of the calendar (shown only for calendars with several eras).</summary>
    internal class EraDropDownPicker : PickerBase
    {
        private DateTime _date;

        public EraDropDownPicker(DateTime date, CalendarControl datePicker, bool displayFormattedString)
            : base(datePicker, displayFormattedString)
        {
            _date = date;
            this.ItemMap = this.InitDateItems();
            this.ItemSpacing = 1;
        }

        private System.Globalization.Calendar Cal
        {
            get { return Owner.DateInfo.Calendar; }
        }

        private string EraName(int era)
        {
            // A clone is writable, so its Calendar can be set without touching the culture. A
            // calendar the culture does not support makes the assignment throw, and the era number
            // is shown as text instead.
            var dtf = (System.Globalization.DateTimeFormatInfo)Owner.Context.CurrentCulture.DateTimeFormat.Clone();
            try { dtf.Calendar = Cal; return dtf.GetEraName(era); }
            catch (ArgumentException) { return era.ToString(); }
        }

        /// <summary>The same day, month and year number in the picked era.</summary>
        public override DateTime GetDateFromSelection()
        {
            int era = this.SelectedKey;
            // Keeps the year, month and day numbers and changes only the era. A combination that
            // does not exist in the picked era throws, and the unchanged date is returned.
            try { return Cal.ToDateTime(Cal.GetYear(_date), Cal.GetMonth(_date), Cal.GetDayOfMonth(_date), 0, 0, 0, 0, era); }
            catch (ArgumentException) { return _date; }
        }

        public override void SetSelectionFromDate(DateTime date)
        {
            _date = date;
            this.ItemMap = this.InitDateItems();
            this.UpdateDisplayText();
        }

        protected override void UpdateDisplayText()
        {
            this.ToggleButton.Text = EraName(Cal.GetEra(_date));
        }

        protected override Dictionary<int, string> InitDateItems()
        {
            var map = new Dictionary<int, string>();
            // Keyed by era number, so SelectedKey can be passed straight to ToDateTime.
            foreach (int era in Cal.Eras)
            {
                map[era] = EraName(era);
            }
            return map;
        }

        protected override string PickerName
        {
            get { return "Era drop down picker"; }
        }
    }

    /// <summary>A number typed or spun in the month title, standing for a month or a year.</summary>
    internal abstract class NumericPickerBase : NumericSpinner, NavigatorBase
    {
        /// <summary>
        /// Backing delegate for the explicitly implemented EditEnded event.
        /// </summary>
        private EventHandler _editEnded;
        protected DateTime CurrentDate;

        protected NumericPickerBase(CalendarControl calendar, DateTime date, int min, int max)
            : base(calendar, min, max)
        {
            CurrentDate = date;
            // The handler is removed again in Dispose.
            EditFinished += OnSpinnerEditFinished;
        }

        private void OnSpinnerEditFinished(object sender, CancelEventArgs e)
        {
            // A committed edit raises EditEnded. A cancelled edit puts the value back from
            // CurrentDate.
            if (!e.Cancel)
            {
                _editEnded?.Invoke(this, EventArgs.Empty);
            }
            else
            {
                SetDate(CurrentDate);
            }
        }

        protected abstract DateTime DateFromValue(int value);
        protected abstract int ValueFromDate(DateTime date);

        public DateTime GetCurrentDate()
        {
            // The spinner value is turned into a date by the subclass's DateFromValue, which reads
            // CurrentDate.
            return DateFromValue(Value);
        }

        public void SetDate(DateTime date)
        {
            // CurrentDate is stored before Value, because the subclasses compute dates relative to
            // it.
            CurrentDate = date;
            Value = ValueFromDate(date);
        }

        public bool IsEditing
        {
            // The picker counts as editing exactly while it has focus.
            get { return Focused; }
        }

        public void FinishEdit(bool open)
        {
            // The open flag is passed to CommitEdit inverted.
            CommitEdit(!open);
        }

        event EventHandler NavigatorBase.EditEnded
        {
            add { _editEnded += value; }
            remove { _editEnded -= value; }
        }

        public void Dispose()
        {
            EditFinished -= OnSpinnerEditFinished;
        }
    }

    internal class MonthNumericPicker : NumericPickerBase
    {
        /// <summary>
        /// The upper bound is the number of months in today's year of the calendar in use, for
        /// example 12 under Gregorian and 13 in a Hebrew leap year.
        /// </summary>
        public MonthNumericPicker(int month, CalendarControl calendar, bool horizontal)
            : base(calendar, DateTime.Today, 1, calendar.DateInfo.Calendar.GetMonthsInYear(calendar.DateInfo.Calendar.GetYear(DateTime.Today)))
        {
            // CurrentDate is then replaced by the context's current month, so picked months keep
            // that month's year.
            CurrentDate = calendar.Context.CurrentMonth;
            Value = month;
        }

        protected override DateTime DateFromValue(int value)
        {
            var cal = Owner.DateInfo.Calendar;
            // Gives the first day of the picked month in CurrentDate's year. A month number that
            // year does not have throws, and CurrentDate is returned instead.
            try { return cal.ToDateTime(cal.GetYear(CurrentDate), value, 1, 0, 0, 0, 0); }
            catch (ArgumentException) { return CurrentDate; }
        }

        protected override int ValueFromDate(DateTime date)
        {
            return Owner.DateInfo.Calendar.GetMonth(date);
        }
    }

    internal class YearNumericPicker : NumericPickerBase
    {
        /// <summary>
        /// The allowed values are the calendar years of MinDate and MaxDate.
        /// </summary>
        public YearNumericPicker(DateTime date, CalendarControl calendar)
            : base(calendar, date, calendar.DateInfo.Calendar.GetYear(calendar.Context.MinDate), calendar.DateInfo.Calendar.GetYear(calendar.Context.MaxDate))
        {
            Value = ValueFromDate(date);
        }

        protected override DateTime DateFromValue(int value)
        {
            var cal = Owner.DateInfo.Calendar;
            // Shifts by the year difference and keeps month and day: with CurrentDate on 15 March
            // of one year and a value two higher, the result is 15 March two years later.
            try { return cal.AddYears(CurrentDate, value - cal.GetYear(CurrentDate)); }
            catch (ArgumentException) { return CurrentDate; }
        }

        protected override int ValueFromDate(DateTime date)
        {
            return Owner.DateInfo.Calendar.GetYear(date);
        }
    }

    /// <summary>The accessible object of C1DateEdit: a combo box whose value is its text.</summary>
    internal class DateEditAccessibleObject : Control.ControlAccessibleObject
    {
        public DateEditAccessibleObject(C1DateEdit owner) : base(owner) { }

        public override AccessibleRole Role
        {
            // Reported as a combo box so accessibility clients treat the edit as one.
            get { return AccessibleRole.ComboBox; }
        }

        public override string Value
        {
            // The accessible value is the control's Text, and setting it writes Text.
            get { return Owner.Text; }
            set { Owner.Text = value; }
        }
    }
}
