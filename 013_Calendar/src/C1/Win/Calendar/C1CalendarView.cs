// Missing part of 013_Calendar: C1CalendarView, the month calendar control shown in the
// drop-down of C1DateEdit. It hosts the CalendarControl element in a view, keeps the settings
// in a CalendarContext, and selects the day that is clicked or reached with the keys.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using C1.CalendarView;
using C1.Framework;

namespace C1.Win.Calendar
{
    /// <summary>
    /// A Windows Forms control built around an element tree. An XView fills the control and hosts a
    /// CalendarControl, and that control reads its settings from a CalendarContext, which most
    /// public properties here simply forward to. Mouse and key input arrive through the view and
    /// end in SelectDate. That method raises SelectionChanging and then writes SelectedDates, so a
    /// selection made by the user and one made in code pass the same checks. ToolboxItem(false)
    /// keeps the control out of the designer toolbox.
    /// </summary>
    [ToolboxItem(false)]
    public class C1CalendarView : Control
    {
        private readonly XView _view;
        private readonly CalendarControl _control;
        private readonly CalendarContext _context;
        private readonly ThemeManagerBase _theme;
        /// <summary>
        /// Created once and reused for every hovered day, then disposed in Dispose.
        /// </summary>
        private readonly ToolTip _toolTip = new ToolTip();
        /// <summary>
        /// Nesting depth of BeginUpdate/EndUpdate pairs; each call is also forwarded to the
        /// control.
        /// </summary>
        private int _updating;
        /// <summary>
        /// Number of title picker lists currently shown. OnPopupShowing raises it, OnPopupHidden
        /// lowers it without going below zero, and IsInEditMode reads it.
        /// </summary>
        private int _popupLevel;
        /// <summary>
        /// The day under the pointer at the last mouse move. Because it is compared by reference,
        /// the tooltip is rebuilt only when the pointer reaches another cell or leaves all cells.
        /// </summary>
        private CalendarDay _tipDay;

        /// <summary>
        /// The context is built first because the style provider and the control both read it.
        /// Events are wired before RequestUpdate, so the first layout already goes through
        /// OnDayStyle.
        /// </summary>
        internal C1CalendarView(bool standalone, ThemeManagerBase theme)
        {
            _theme = theme;
            _context = new CalendarContext();
            // The provider gets a lambda rather than a theme object, so it reads the theme
            // manager's current CalendarTheme each time it builds a day style.
            var styles = new DayStyleProvider(() => _theme.CalendarTheme, _context);
            _control = new CalendarControl(_context, styles, _theme);
            _view = new XView { Dock = DockStyle.Fill, TabStop = false };
            Controls.Add(_view);
            _view.Element = _control;
            // Every day style the context produces goes through OnDayStyle, which lets
            // DayFormatting handlers change it.
            _context.DayStyleHook = OnDayStyle;
            _context.PropertyChanged += (s, e) =>
            {
                // Only a change of the first shown month or of the month count changes the visible
                // range. The end is the day before the month that follows the last month in view:
                // with March first and May last, the range runs from 1 March to 31 May.
                if (e.PropertyName == "CurrentMonth" || e.PropertyName == "CalendarDimensions")
                    OnDisplayRangeChanged(new DateRangeEventArgs(_context.FirstRowInView.Date, _context.AddMonths(_context.LastRowInView.Date, 1).AddDays(-1)));
            };
            // MouseDown is passed straight on; selection happens in OnViewMouseUp, so a click
            // selects on release.
            _view.MouseDown += (s, e) => OnMouseDown(e);
            _view.MouseUp += OnViewMouseUp;
            _view.MouseMove += OnViewMouseMove;
            // The inner view's keys go through the public Notify methods, so keys sent by an
            // owning control are handled exactly like keys pressed on the view.
            _view.KeyDown += (s, e) => NotifyKeyDown(e.KeyCode);
            _view.KeyUp += (s, e) => NotifyKeyUp(e.KeyCode);
            _control.RequestUpdate();
        }

        public event EventHandler SelectionChanged;
        public event EventHandler<DateChangingEventArgs> SelectionChanging;
        public event EventHandler DayClick;
        public event EventHandler<BeforeDayTooltipShowEventArgs> BeforeDayTooltipShow;
        public event DateRangeEventHandler DisplayRangeChanged;
        public event EventHandler<DayFormattingEventArgs> DayFormatting;

        protected virtual void OnDisplayRangeChanged(DateRangeEventArgs e) => DisplayRangeChanged?.Invoke(this, e);

        public override bool AutoSize { get => _context.AutoSize; set => _context.AutoSize = value; }
        /// <summary>
        /// Caps the number of dates SelectedDates keeps; the setter treats values below 1 as 1.
        /// </summary>
        public int MaxSelectionCount { get; set; } = 1;
        public bool ShowToolTips { get; set; } = true;
        public bool TitleNavigationMode { get; set; } = true;

        public DateTime[] SelectedDates
        {
            get => _context.Selection.SelectedDates;
            set
            {
                // Null becomes an empty selection, and only the first max(1, MaxSelectionCount)
                // dates are kept. With MaxSelectionCount 0 and three dates, only the first date
                // survives.
                var dates = (value ?? new DateTime[0]).Take(Math.Max(1, MaxSelectionCount)).ToArray();
                // Assigning the dates already stored, in the same order, changes nothing and
                // raises no event.
                if (dates.SequenceEqual(_context.Selection.SelectedDates)) return;
                _context.Selection.SelectedDates = dates;
                // The month of the first date is brought into view; an empty array leaves the view
                // where it is. This setter does not raise SelectionChanging; only SelectDate does.
                if (dates.Length > 0) _context.ShowMonth(dates[0]);
                OnSelectionChanged(EventArgs.Empty);
            }
        }

        protected virtual void OnSelectionChanged(EventArgs e) => SelectionChanged?.Invoke(this, e);

        /// <summary>Selects one date (after SelectionChanging lets it) and shows its month.</summary>
        public void SelectDate(DateTime date)
        {
            // The time part is dropped so the date matches the date-only values kept in the
            // selection.
            date = date.Date;
            // Dates outside MinDate..MaxDate or listed in DisabledDates are ignored and raise no
            // event.
            if (!_context.InRange(date) || _context.Selection.IsDisabled(date)) return;
            // With nothing selected, the event reports the new date as the old one too.
            var old = SelectedDates.Length > 0 ? SelectedDates[0] : date;
            var e = new DateChangingEventArgs(old, date);
            SelectionChanging?.Invoke(this, e);
            if (e.Cancel) return;
            // This goes through the SelectedDates setter, which skips notification when the same
            // single date is already selected and shows that date's month.
            SelectedDates = new[] { date };
        }

        public CultureInfo CurrentCulture { get => _context.CurrentCulture; set => _context.CurrentCulture = value; }
        public CalendarType CalendarType { get => _context.CalendarType; set => _context.CalendarType = value; }
        public System.Globalization.Calendar Calendar => _context.Calendar;
        public DateTime MinDate { get => _context.MinDate; set => _context.MinDate = value; }
        public DateTime MaxDate { get => _context.MaxDate; set => _context.MaxDate = value; }
        public int CalendarDimensions { get => _context.CalendarDimensions; set => _context.CalendarDimensions = value; }
        public int MaxColumns { get => _control.MaxColumns; set => _control.MaxColumns = value; }
        public int CurrentMonthDisplayOffset { get => _context.CurrentMonthDisplayOffset; set => _context.CurrentMonthDisplayOffset = value; }
        public DayOfWeek FirstDayOfWeek { get => _context.FirstDayOfWeek; set => _context.FirstDayOfWeek = value; }
        public string CaptionFormat { get => _context.CaptionFormat; set => _context.CaptionFormat = value; }
        public int DayNameLength { get => _context.DayNameLength; set => _context.DayNameLength = value; }
        public DateTime[] BoldedDates { get => _context.Selection.BoldedDates; set => _context.Selection.BoldedDates = value; }
        public DateTime[] AnnuallyBoldedDates { get => _context.Selection.AnnuallyBoldedDates; set => _context.Selection.AnnuallyBoldedDates = value; }
        public DateTime[] DisabledDates { get => _context.Selection.DisabledDates; set => _context.Selection.DisabledDates = value; }
        public bool ShowToday { get => _context.ShowToday; set => _context.ShowToday = value; }
        public string TodayFormat { get => _context.TodayFormat; set => _context.TodayFormat = value; }
        public CalendarWeekRule CalendarWeekRule { get => _context.CalendarWeekRule; set => _context.CalendarWeekRule = value; }
        public bool ShowWeekNumbers { get => _context.ShowWeekNumbers; set => _context.ShowWeekNumbers = value; }
        /// <summary>
        /// Only RightToLeft.Yes maps to true; No and Inherit are both stored as false.
        /// </summary>
        public override RightToLeft RightToLeft { get => _context.RightToLeft ? RightToLeft.Yes : RightToLeft.No; set => _context.RightToLeft = value == RightToLeft.Yes; }
        public bool RightToLeftLayout { get => _context.RightToLeftLayout; set => _context.RightToLeftLayout = value; }
        public SelectionType PeriodSelectionType { get => _context.SelectionType; set => _context.SelectionType = value; }
        public bool VerticalOrientationLayout { get => _context.VerticalOrientationLayout; set => _context.VerticalOrientationLayout = value; }
        /// <summary>
        /// MonthTitlePosition is kept as the context's ArrowLocation, and DayTitlePosition as its
        /// TitleLocation.
        /// </summary>
        public Position MonthTitlePosition { get => _context.ArrowLocation; set => _context.ArrowLocation = value; }
        public Position DayTitlePosition { get => _context.TitleLocation; set => _context.TitleLocation = value; }

        public void BeginUpdate() { _updating++; _control.BeginUpdate(); }
        /// <summary>
        /// Calls must pair with BeginUpdate. After the control's own EndUpdate, the view lays its
        /// element out again.
        /// </summary>
        public void EndUpdate() { _updating--; _control.EndUpdate(); _view.PerformElementLayout(); }

        public override Size GetPreferredSize(Size proposedSize)
        {
            // proposedSize is not consulted; the control lays itself out with a temporary Graphics
            // of this control and reports the resulting size.
            using (var g = CreateGraphics())
                _control.Layout(g);
            return _control.Size;
        }

        /// <summary>True while a title picker list is shown over the calendar.</summary>
        public bool IsInEditMode => _popupLevel > 0 || _control.HasSelectedMonth;

        /// <summary>Forgets the keyboard state (hotkey display of the Today link).</summary>
        public void ResetKeyboardState() => _control.TodayVisible = false;

        /// <summary>Moves the selection with the keys: arrows by a day or week, PageUp/PageDown by a month, Home/End to the month ends.</summary>
        public void NotifyKeyDown(Keys key)
        {
            // Keyboard moves start from the first selected date, or from today when nothing is
            // selected.
            DateTime current = SelectedDates.Length > 0 ? SelectedDates[0] : DateTime.Today;
            DateTime? target = null;
            switch (key)
            {
                // Left and Right swap under right-to-left so they follow the visual direction:
                // Left from the 10th goes to the 11th when RightToLeft is Yes.
                case Keys.Left: target = current.AddDays(RightToLeft == RightToLeft.Yes ? 1 : -1); break;
                case Keys.Right: target = current.AddDays(RightToLeft == RightToLeft.Yes ? -1 : 1); break;
                case Keys.Up: target = current.AddDays(-7); break;
                case Keys.Down: target = current.AddDays(7); break;
                // Month steps use the context's AddMonths, which clamps to the calendar's
                // supported range instead of throwing. Under the Gregorian calendar, 31 January
                // plus one month gives the last day of February.
                case Keys.PageUp: target = _context.AddMonths(current, -1); break;
                case Keys.PageDown: target = _context.AddMonths(current, 1); break;
                case Keys.Home: target = _context.MonthStart(current); break;
                // One day before the start of the next month, so 10 February in a leap year goes
                // to 1 March and then back to 29 February.
                case Keys.End: target = _context.MonthStart(_context.AddMonths(current, 1)).AddDays(-1); break;
                // Alt only reveals the Today link's hotkey; ResetKeyboardState hides it again.
                case Keys.Menu: _control.TodayVisible = true; break;
            }
            // The target goes through SelectDate, so a key press toward a disabled or out-of-range
            // day does nothing, and a SelectionChanging handler can cancel it.
            if (target.HasValue) SelectDate(target.Value);
        }

        public void NotifyKeyUp(Keys key) { }

        /// <summary>Alt+the Today link's hotkey selects today.</summary>
        public bool ProcessMnemonicKey(char charCode)
        {
            // The hotkey counts only while the Today link is shown. Returning true tells the
            // caller the key was handled.
            if (_context.ShowToday && _control.IsTodayMnemonic(charCode))
            {
                SelectDate(DateTime.Today);
                return true;
            }
            return false;
        }

        private void OnViewMouseUp(object sender, MouseEventArgs e)
        {
            // Only the left button selects; every button still reaches OnMouseUp.
            if (e.Button == MouseButtons.Left)
            {
                var day = _control.GetDayAt(e.Location);
                // The hit test can find no day, and days that are not visible cannot be selected.
                if (day != null && day.IsVisible)
                {
                    SelectDate(day.Date);
                    // DayClick is raised even when SelectDate refused the date because it was
                    // disabled, out of range or cancelled.
                    DayClick?.Invoke(this, EventArgs.Empty);
                }
            }
            OnMouseUp(e);
        }

        private void OnViewMouseMove(object sender, MouseEventArgs e)
        {
            // With tooltips off, _tipDay is not updated either.
            if (!ShowToolTips) return;
            var day = _control.GetDayAt(e.Location);
            // Moves within the same cell do nothing, so the tooltip does not flicker.
            if (day == _tipDay) return;
            _tipDay = day;
            // The old tip is hidden before the new day is considered, so moving off every day
            // leaves no tooltip.
            _toolTip.Hide(_view);
            if (day == null) return;
            var args = new BeforeDayTooltipShowEventArgs(day.Date);
            BeforeDayTooltipShow?.Invoke(this, args);
            // A tip is shown 12 pixels right of and below the pointer, and only when, after the
            // event, Cancel is false and Text is not empty.
            if (!args.Cancel && !string.IsNullOrEmpty(args.Text)) _toolTip.Show(args.Text, _view, e.X + 12, e.Y + 12);
        }

        private void OnDayStyle(CalendarDay day, Style style)
        {
            // With no DayFormatting subscriber, the style built from the theme is left untouched.
            var handler = DayFormatting;
            if (handler == null) return;
            // The drawing style is copied into a DayStyle so handlers edit the copy; ApplyToStyle
            // then writes the copy back onto the style the control draws with.
            var dayStyle = new C1.Win.Calendar.UI.DayStyle
            {
                BackColor = style.BackColor, ForeColor = style.ForeColor, BorderColor = style.BorderColor,
                Border = style.Border, Padding = style.Padding, Margins = style.Margins, Font = style.Font,
                HorizontalAlignment = style.HorizontalAlignment, VerticalAlignment = style.VerticalAlignment,
            };
            handler(this, new DayFormattingEventArgs(day.Date, dayStyle));
            dayStyle.ApplyToStyle(style);
        }

        /// <summary>True when the calendar already shows <paramref name="date"/> as its selection (or nothing for null).</summary>
        internal bool ShowsAsSelection(DateTime? date)
        {
            // A null date matches only an empty selection.
            if (!date.HasValue) return SelectedDates.Length == 0;
            // A date outside MinDate..MaxDate never matches, and neither does any date while
            // several dates are selected.
            return _context.InRange(date.Value) && SelectedDates.Length == 1 && SelectedDates[0] == date.Value.Date;
        }

        // A title picker list is about to show, has shown, is about to hide, has hidden.
        internal void OnPopupShowing() { _popupLevel++; }
        /// <summary>
        /// Showing a picker list repaints the view.
        /// </summary>
        internal void OnPopupShown() { _view.Invalidate(); }
        internal void OnPopupHiding() { }
        /// <summary>
        /// The count never goes below zero even when hides outnumber shows; the view is repainted
        /// either way.
        /// </summary>
        internal void OnPopupHidden() { if (_popupLevel > 0) _popupLevel--; _view.Invalidate(); }

        internal CalendarControl CalendarControl => _control;

        protected override void Dispose(bool disposing)
        {
            // The view sits in Controls, which base.Dispose disposes with the other child
            // controls; the element and the tooltip are not children, so they are disposed here.
            if (disposing) { _control.Dispose(); _toolTip.Dispose(); }
            base.Dispose(disposing);
        }
    }
}
