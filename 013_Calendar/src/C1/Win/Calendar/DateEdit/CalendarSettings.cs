using C1.CalendarView;
using C1.Win.Calendar.Localization;
using System;
using System.ComponentModel;
using System.Globalization;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Day = System.Windows.Forms.Day;

namespace C1.Win.Calendar.DateEdit
{
    /// <summary>
    /// Represents the settings of the drop-down calendar.
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public sealed class CalendarSettings : INotifyPropertyChanged
    {
        #region ** fields

        /// <summary>
        /// Field initializers hold the defaults; each must agree with its property's DefaultValue
        /// attribute or ShouldSerialize method, or the designer writes values it should omit, or
        /// omits values it should write.
        /// </summary>
        private bool _syncValueWithSelection = false;
        /// <summary>
        /// Each settings object gets its own WorkDays instance, so two settings objects never share
        /// one through this initializer.
        /// </summary>
        private C1.CalendarView.WorkDays _workDays = new C1.CalendarView.WorkDays();
        private bool _showToolTips = false;
        private int _currentMonthDisplayOffset = 0;
        /// <summary>
        /// Null means no limit was set. The getters then fall back to the current culture's
        /// calendar range, and ShouldSerializeMinDate and ShouldSerializeMaxDate use null to leave
        /// the value out of designer code.
        /// </summary>
        private DateTime? _minDate = null, _maxDate = null;
        private bool _showDefaultDate = false;
        private DateTime? _defaultSelectedDate = null;
        private int _dayNameLength = 2;
        /// <summary>
        /// Day.Default is not one of the seven weekdays. Cast to DayOfWeek, it falls outside the
        /// named members, so code reading FirstDayOfWeek must expect that value.
        /// </summary>
        private System.DayOfWeek _firstDayOfWeek = (System.DayOfWeek)Day.Default;
        private string _captionFormat = "";
        private DateTime[] _boldedDates = null;
        private DateTime[] _annuallyBoldedDates = null;
        private DateTime[] _disabledDates = null;
        private bool _showToday = true;
        private bool _showClearButton = true;
        /// <summary>
        /// Built from the localized Today string. ShouldSerializeTodayFormat and ResetTodayFormat
        /// repeat the same expression, so all three must change together. The {} marks where the
        /// date goes.
        /// </summary>
        private string _todayFormat = Strings.CalendarUIStrings.Today + ": {}";

        /// <summary>
        /// Backs ClearText. This default must stay equal to the string that
        /// ShouldSerializeClearText compares with and ResetClearText restores.
        /// </summary>
        private string _clickText = Strings.CalendarUIStrings.Clear;
        private CalendarWeekRule _calendarWeekRule = CalendarWeekRule.FirstDay;
        private bool _showWeekNumbers = false;
        private RightToLeft _rightToLeft = System.Windows.Forms.RightToLeft.No;
        private bool _rightToLeftLayout = false;
        private bool _titleNavigation = true;
        private int _calendarDimensions = 1;
        private int _maxColumns = 0;

        private SelectionType _periodSelectionType = SelectionType.Field;
        private bool _verticalOrientationLayout = false;
        private Position _monthTitlePosition = Position.Top;
        private Position _dayTitlePosition = Position.Top;
        private CalendarType _calendarType = CalendarType.Default;
        #endregion ** fields

        [C1Description("CalendarSettings.SyncValueWithSelection", "Updates the Value each time the selection is changed.")]
        [DefaultValue(false)]
        public bool SyncValueWithSelection
        {
            get
            {
                return _syncValueWithSelection;
            }
            set
            {
                // As in every setter here, PropertyChanged is raised only when the stored value
                // changes, and the property name comes from CallerMemberName.
                if (_syncValueWithSelection != value)
                {
                    _syncValueWithSelection = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the <see cref="WorkDays"/> object which specifies weekends for the single week.
        /// </summary>
        [C1Description("C1CalendarView.WorkDays", "Gets or sets the C1.CalendarView.WorkDays object which specifies weekends for the single week.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Editor("C1.Win.Calendar.Design.WorkDaysEditor", typeof(System.Drawing.Design.UITypeEditor))]
        public C1.CalendarView.WorkDays WorkDays
        {
            get
            {
                return _workDays;
            }
            set
            {
                // Editing the days on the current instance goes through no setter here, so only an
                // assignment can raise PropertyChanged.
                if (_workDays != value)
                {
                    _workDays = value;
                    OnPropertyChanged();
                }
            }
        }

        internal bool ShouldSerializeWorkDays()
        {
            // WorkDays is written when at least one of Monday to Friday is not a work day, or
            // when Saturday or Sunday is a work day.
            return !WorkDays.Monday || !WorkDays.Tuesday || !WorkDays.Wednesday || !WorkDays.Thursday || !WorkDays.Friday
                || WorkDays.Saturday || WorkDays.Sunday;
        }

        internal void ResetWorkDays()
        {
            // Assigns a new instance through the setter, so the change passes the setter's
            // notification check. ResetMinDate and ResetMaxDate, by contrast, clear their fields
            // directly.
            WorkDays = new C1.CalendarView.WorkDays();
        }

        /// <summary>
        /// Gets or sets the maximum length of day names.
        /// </summary>
        [C1Description("C1CalendarView.DayNameLength", "Gets or sets the maximum length of day names.")]
        [DefaultValue(2)]
        public int DayNameLength
        {
            get { return _dayNameLength; }
            set
            {
                // No range is enforced; any int, including zero or a negative number, is stored as
                // given.
                if (_dayNameLength != value)
                {
                    _dayNameLength = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets whether the C1DateEdit should display tooltips.
        /// </summary>
        [C1Description("C1DateEdit.ShowToolTips", "Gets or sets whether the C1DateEdit should display tooltips.")]
        [DefaultValue(false)]
        public bool ShowToolTips
        {
            get { return _showToolTips; }
            set
            {
                if (_showToolTips != value)
                {
                    _showToolTips = value;
                    OnPropertyChanged();
                }
            }
        }



        /// <summary>
        /// Gets or sets the current month display offset.
        /// </summary>
        [C1Description("CalendarSettings.CurrentMonthDisplayOffset", "Gets or sets the current month display offset.")]
        [MergableProperty(true)]
        [DefaultValue(0)]
        public int CurrentMonthDisplayOffset
        {
            get { return _currentMonthDisplayOffset; }
            set
            {
                // Any offset, including a negative one, is stored unchanged; no range check is
                // made here.
                if (_currentMonthDisplayOffset != value)
                {
                    _currentMonthDisplayOffset = value;
                    OnPropertyChanged();
                }
            }
        }


        /// <summary>
        /// Gets or sets the minimum allowable date. The default value is DateTime.MinValue (01/01/0001).
        /// </summary>
        /// <remarks>
        /// The date edit control will not scroll earlier dates.
        /// </remarks>
        [C1Description("CalendarSettings.MinDate", "Gets or sets the minimum allowable date. The default value is DateTime.MinValue (01/01/0001).")]
        public DateTime MinDate
        {
            get
            {
                // Without a set value, the result follows the current culture's calendar at each
                // read, so it can differ between threads or after a culture change. For the
                // Gregorian calendar it is DateTime.MinValue.
                return _minDate.HasValue ? _minDate.Value : CultureInfo.CurrentCulture.Calendar.MinSupportedDateTime;
            }
            set
            {
                // This compares a DateTime? with a DateTime. When nothing is set the comparison is
                // always unequal, so the first assignment always stores a value and notifies.
                if (_minDate != value)
                {
                    // Clamps against a set MaxDate: a value not earlier than the maximum is stored
                    // as the maximum itself. With MaxDate = D, setting MinDate to D plus 5 days
                    // stores D. The check above compares with the requested value, so repeating
                    // that assignment stores D again and raises PropertyChanged again.
                    _minDate = (!_maxDate.HasValue || _maxDate.Value > value) ? value : _maxDate.Value;
                    OnPropertyChanged();
                }
            }
        }

        internal bool ShouldSerializeMinDate()
        {
            // Only a value set through MinDate is written; the culture fallback never is.
            return _minDate != null;
        }

        internal void ResetMinDate()
        {
            // Clears the field without raising PropertyChanged. Listeners see the culture fallback
            // only when they next read MinDate.
            _minDate = null;
        }

        /// <summary>
        /// Gets or sets the maximum allowable date.
        /// </summary>
        /// <remarks>
        /// The date edit control will not scroll later than the maximum date.
        /// </remarks>
        [C1Description("CalendarSettings.MaxDate", "Gets or sets the maximum allowable date.")]
        public DateTime MaxDate
        {
            get
            {
                // Falls back to the current culture calendar's latest supported date when no
                // maximum is set.
                return _maxDate.HasValue ? _maxDate.Value : CultureInfo.CurrentCulture.Calendar.MaxSupportedDateTime;
            }
            set
            {
                if (_maxDate != value)
                {
                    // Mirrors MinDate: a value not later than a set MinDate is stored as MinDate.
                    // Through these two setters, MinDate therefore never ends up after MaxDate.
                    _maxDate = (!_minDate.HasValue || _minDate.Value < value) ? value : _minDate.Value;
                    OnPropertyChanged();
                }
            }
        }

        internal bool ShouldSerializeMaxDate()
        {
            return _maxDate != null;
        }

        internal void ResetMaxDate()
        {
            // Clears without notification, as ResetMinDate does.
            _maxDate = null;
        }

        /// <summary>
        /// Value indicating whether the <see cref="DefaultSelectedDate"/> should always be selected
        /// when opening the drop-down calendar.
        /// </summary>
        [C1Description("CalendarSettings.SelectedDate", "Value indicating whether the DefaultSelectedDate should always be selected when opening the drop-down calendar.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(false)]
        public bool ShowDefaultDate
        {
            get
            {
                return _showDefaultDate;
            }
            set
            {
                // Hidden from designer serialization, like DefaultSelectedDate, so the designer
                // never writes either one; they take effect only when set in code.
                if (_showDefaultDate != value)
                {
                    _showDefaultDate = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Specifies the default selected date.
        /// </summary>
        [C1Description("CalendarSettings.SelectedDate", "Specifies the default selected date.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(null)]
        public DateTime? DefaultSelectedDate
        {
            get
            {
                return _defaultSelectedDate;
            }
            set
            {
                // Nullable comparison: null to a date, or a date to null, counts as a change; null
                // to null does not.
                if (_defaultSelectedDate != value)
                {
                    _defaultSelectedDate = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the first day of the week as displayed in the month calendar.
        /// </summary>
        [C1Description("CalendarSettings.FirstDayOfWeek", "Gets or sets the first day of the week as displayed in the month calendar.")]
        [DefaultValue(Day.Default)]
        [Localizable(true)]
        public DayOfWeek FirstDayOfWeek
        {
            get { return _firstDayOfWeek; }
            set
            {
                // Any DayOfWeek value is stored, including the cast of Day.Default used as the
                // initial value.
                if (_firstDayOfWeek != value)
                {
                    _firstDayOfWeek = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the format to use for the calendar caption.
        /// </summary>
        [C1Description("CalendarSettings.CaptionFormat", "Gets or sets the format to use for the calendar caption.")]
        [DefaultValue("")]
        public string CaptionFormat
        {
            get
            {
                return _captionFormat;
            }
            set
            {
                // String comparison is ordinal, and null and the empty string are distinct, so
                // switching between them raises PropertyChanged.
                if (_captionFormat != value)
                {
                    _captionFormat = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the array of DateTime objects that determines which nonrecurring dates are
        /// displayed in bold.
        /// </summary>
        [C1Description("CalendarSettings.BoldedDates", "Gets or sets the array of System.DateTime objects that determines which nonrecurring dates are displayed in bold.")]
        [DefaultValue(null)]
        [Localizable(true)]
        public DateTime[] BoldedDates
        {
            get { return _boldedDates; }
            set
            {
                // Arrays are compared by reference. Changing elements of the current array raises
                // nothing, while assigning a new array with the same dates still raises
                // PropertyChanged.
                if (_boldedDates != value)
                {
                    _boldedDates = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the array of DateTime objects that determines which annual days are
        /// displayed in bold.
        /// </summary>
        [C1Description("CalendarSettings.AnnuallyBoldedDates", "Gets or sets the array of System.DateTime objects that determines which annual days are displayed in bold.")]
        [DefaultValue(null)]
        [Localizable(true)]
        public DateTime[] AnnuallyBoldedDates
        {
            get { return _annuallyBoldedDates; }
            set
            {
                // Same reference rule as BoldedDates: reassign the array to report edits.
                if (_annuallyBoldedDates != value)
                {
                    _annuallyBoldedDates = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the array of DateTime objects that determines which dates are
        /// disabled.
        /// </summary>
        [C1Description("CalendarSettings.DisabledDates", "Gets or sets the array of System.DateTime objects that determines which dates are disabled.")]
        [DefaultValue(null)]
        [Localizable(true)]
        public DateTime[] DisabledDates
        {
            get { return _disabledDates; }
            set
            {
                // Same reference rule: disabled dates changed inside the current array are not
                // reported.
                if (_disabledDates != value)
                {
                    _disabledDates = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the date represented by the TodayDate property is
        /// displayed at the bottom of the control.
        /// </summary>
        [C1Description("CalendarSettings.ShowToday", "Gets or sets a value indicating whether the date represented by the TodayDate property is displayed at the bottom of the control.")]
        [DefaultValue(true)]
        public bool ShowToday
        {
            get { return _showToday; }
            set
            {
                if (_showToday != value)
                {
                    _showToday = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Determines if the Clear button of the dropdown calendar is visible.
        /// </summary>
        [C1Description("CalendarSettings.ShowClearButton", "Determines if the Clear button of the dropdown calendar is visible.")]
        [DefaultValue(true)]
        public bool ShowClearButton
        {
            get { return _showClearButton; }
            set
            {
                if (_showClearButton != value)
                {
                    _showClearButton = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the text format of the Today button.
        /// </summary>
        /// <remarks>
        /// Use the {} characters to represent the date.
        /// </remarks>
        [C1Description("C1CalendarView.TodayFormat", "Gets or sets the text format of the Today button.")]
        public string TodayFormat
        {
            get { return _todayFormat; }
            set
            {
                // Any string is accepted; no check is made that the {} placeholder is present.
                if (_todayFormat != value)
                {
                    _todayFormat = value;
                    OnPropertyChanged();
                }
            }
        }

        private bool ShouldSerializeTodayFormat()
        {
            // Compares with the localized default at call time. After a UI culture change, a value
            // that matched the default can become serializable.
            return _todayFormat != Strings.CalendarUIStrings.Today + ": {}";
        }

        private void ResetTodayFormat()
        {
            // Goes through the setter, so PropertyChanged is raised when the text differs.
            TodayFormat = Strings.CalendarUIStrings.Today + ": {}";
        }


        /// <summary>
        /// Gets or sets the text of the Clear button.
        /// </summary>
        [C1Description("CalendarSettings.ClearText", "Gets or sets the text of the Clear button.")]
        public string ClearText
        {
            get { return _clickText; }
            set
            {
                if (_clickText != value)
                {
                    _clickText = value;
                    OnPropertyChanged();
                }
            }
        }

        private bool ShouldSerializeClearText()
        {
            // Same localized comparison as TodayFormat, read through the ClearText property.
            return ClearText != Strings.CalendarUIStrings.Clear;
        }

        private void ResetClearText()
        {
            ClearText = Strings.CalendarUIStrings.Clear;
        }


        /// <summary>
        /// Gets or sets a value that specifies which rule is used to determine the first calendar week
        /// of the year.
        /// </summary>
        [C1Description("CalendarSettings.CalendarWeekRule", "Gets or sets a value that specifies which rule is used to determine the first calendar week of the year.")]
        [DefaultValue(CalendarWeekRule.FirstDay)]
        public CalendarWeekRule CalendarWeekRule
        {
            get { return _calendarWeekRule; }
            set
            {
                if (_calendarWeekRule != value)
                {
                    _calendarWeekRule = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the month calendar control displays week numbers (1-52) to the left of each row of days.
        /// </summary>
        [C1Description("CalendarSettings.ShowWeekNumbers", "Gets or sets a value indicating whether the month calendar control displays week numbers (1-52) to the left of each row of days.")]
        [DefaultValue(false)]
        public bool ShowWeekNumbers
        {
            get { return _showWeekNumbers; }
            set
            {
                if (_showWeekNumbers != value)
                {
                    _showWeekNumbers = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether control's elements are aligned to support
        /// locales using right-to-left fonts.
        /// </summary>
        [C1Description("CalendarSettings.RightToLeft", "Gets or sets a value indicating whether control's elements are aligned to support locales using right-to-left fonts.")]
        [DefaultValue(System.Windows.Forms.RightToLeft.No)]
        public RightToLeft RightToLeft
        {
            get { return _rightToLeft; }
            set
            {
                if (_rightToLeft != value)
                {
                    _rightToLeft = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether the control is laid out from right to left.
        /// </summary>
        [C1Description("CalendarSettings.RightToLeftLayout", "Gets or sets a value indicating whether the control is laid out from right to left.")]
        [DefaultValue(false)]
        public bool RightToLeftLayout
        {
            get { return _rightToLeftLayout; }
            set
            {
                if (_rightToLeftLayout != value)
                {
                    _rightToLeftLayout = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value indicating whether current month and year can be
        /// changed by clicking on the title of the calendar.
        /// </summary>
        [C1Description("CalendarSettings.TitleNavigation", "Gets or sets a value indicating whether current month and year can be changed by clicking on the title of the calendar.")]
        [DefaultValue(true)]
        public bool TitleNavigation
        {
            get { return _titleNavigation; }
            set
            {
                if (_titleNavigation != value)
                {
                    _titleNavigation = value;
                    OnPropertyChanged();
                }
            }
        }
        /// <summary>
        /// Gets or sets a value that indicates how many months will
        /// be shown.
        /// </summary>
        [C1Description("C1CalendarView.CalendarDimensions", "Gets or sets a value that indicates how many months will be shown.")]
        [DefaultValue(1)]
        public int CalendarDimensions
        {
            get { return _calendarDimensions; }
            set
            {
                // The month count is not validated; zero or negative values are stored as given.
                if (_calendarDimensions != value)
                {
                    _calendarDimensions = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the maximum columns for the CalendarDimensions property.
        /// </summary>
        [C1Description("C1CalendarView.MaxColumns", "Gets or sets the maximum columns for the CalendarDimensions property.")]
        [DefaultValue(0)]
        public int MaxColumns
        {
            get { return _maxColumns; }
            set
            {
                // Zero is the default, and no range check is made on any value.
                if (_maxColumns != value)
                {
                    _maxColumns = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets a value that specifies how to get a date period.
        /// </summary>
        [C1Description("C1CalendarView.PeriodSelectionType", "Gets or sets a value that specifies how to get a date period.")]
        [DefaultValue(SelectionType.Field)]
        public SelectionType PeriodSelectionType
        {
            get { return _periodSelectionType; }
            set
            {
                if (_periodSelectionType != value)
                {
                    _periodSelectionType = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets the value indicating whether positioned vertically of the month.
        /// </summary>
        [C1Description("C1CalendarView.VerticalOrientationLayout", "Gets or sets the value indicating whether positioned vertically of the month.")]
        [DefaultValue(false)]
        public bool VerticalOrientationLayout
        {
            get { return _verticalOrientationLayout; }
            set
            {
                if (_verticalOrientationLayout != value)
                {
                    _verticalOrientationLayout = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets value indicating where control displays the month title.
        /// </summary>
        [C1Description("C1CalendarView.MonthTitlePosition", "Gets or sets value indicating where control displays the month title.")]
        [DefaultValue(Position.Top)]
        public Position MonthTitlePosition
        {
            get { return _monthTitlePosition; }
            set
            {
                if (_monthTitlePosition != value)
                {
                    _monthTitlePosition = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets value indicating where control displays the day title.
        /// </summary>
        [C1Description("C1CalendarView.DayTitlePosition", "Gets or sets value indicating where control displays the day title.")]
        [DefaultValue(Position.Top)]
        public Position DayTitlePosition
        {
            get { return _dayTitlePosition; }
            set
            {
                if (_dayTitlePosition != value)
                {
                    _dayTitlePosition = value;
                    OnPropertyChanged();
                }
            }
        }

        /// <summary>
        /// Calendar that defines the date and time scale.
        /// </summary>
        [C1Category("Format"), C1Description("C1CalendarView.CalendarType", "Calendar that defines the date and time scale.")]
        [DefaultValue(CalendarType.Default)]
        [Editor("C1.Win.Calendar.Design.CalendarTypeEditor", typeof(System.Drawing.Design.UITypeEditor))]
        public CalendarType CalendarType
        {
            get
            {
                return _calendarType;
            }
            set
            {
                if (value != _calendarType)
                {
                    _calendarType = value;
                    OnPropertyChanged();
                }
            }
        }

        #region INotifyPropertyChanged

        public event PropertyChangedEventHandler PropertyChanged;

        private void OnPropertyChanged([CallerMemberName] string property = "")
        {
            // With no subscribers nothing happens. The call comes after the field is written, so
            // handlers read the new value.
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(property));
        }

        #endregion INotifyPropertyChanged
    }
}
