using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.Calendar.DateEdit;
using C1.Win.Calendar.Localization;
using C1.Win.Input;
using C1.Win.Input.Base;
using C1.Win.Input.Base.Views;
using C1.Win.Input.Styles;
using C1.Win.Themes;
using C1.Win.Themes.Shared;

namespace C1.Win.Calendar
{
	/// <summary>
	/// Represents an editor with a drop-down that displays and edits date and/or time values.
	/// </summary>
	[ToolboxItem(true)]
	[ToolboxBitmap(typeof(C1DateEdit), "C1DateEdit.png")]
	[C1Description("C1DateEdit", "Represents an editor with a drop-down that displays and edits date and/or time values.")]
	[DefaultEvent("ValueChanged")]
	[Designer("C1.Win.Design.C1ControlDesigner")]
	public class C1DateEdit : C1DropDownEditorBase, DateEditOwner, ICalendarCultureProvider, IInputEditor, IEmbeddedEditor, IC1ThemeControl
	{
		/// <summary>
		/// Returns this control itself, so the calendar culture and calendar are always read
		/// through the ICalendarCultureProvider members below, which flush pending settings first.
		/// </summary>
		private ICalendarCultureProvider cultureProvider;

		private DateEditDropDownView dropDownView;

		private DateTextBox textBox;

		private CalendarPanelHost calendarPanel;

		private C1CalendarView calendarView;

		/// <summary>
		/// Set whenever a theme property changes; RefreshDropDownCalendar passes the calendar style
		/// to the panel only while this is true, then clears it.
		/// </summary>
		private bool stylesChanged;

		/// <summary>
		/// Set by calendar settings or culture changes; the panel receives the settings only when
		/// this is true (or the editor date cannot be shown), which avoids reapplying them on every
		/// drop-down.
		/// </summary>
		private bool settingsChanged;

		private CalendarSettings calendar;

		/// <summary>
		/// Initializes a new instance of the <see cref="C1DateEdit"/> control.
		/// </summary>
		public C1DateEdit() : base(new DateEditThemeProvider())
		{
			C1.Util.Licensing.ProviderInfo.b(typeof(C1DateEdit), this);
			DateEditThemeProvider themeProvider = (DateEditThemeProvider)base.ThemeProvider;
			themeProvider.ThemeSettings.Control = this;
			// Assigned before the view and text box exist so that the Calendar setter subscribes
			// HandleCalendarPropertyChanged from the start; the setter never leaves the field
			// null.
			this.Calendar = new CalendarSettings();
			this.cultureProvider = this;
			// The view must exist before ApplyStyle and GetTextBox below, both of which depend on
			// it.
			this.InitilizeView(this.dropDownView = new DateEditDropDownView());
			this.ApplyStyle();
			this.textBox = this.dropDownView.GetTextBox() as DateTextBox;
			this.textBox.AttachOwner(this);
			base.DataType = typeof(DateTime);
			// Restates the property initializer's default of true.
			RetainTimeOnDateChange = true;
			themeProvider.StyleChanged += new PropertyChangedEventHandler(HandleThemePropertyChanged);
			// -1 is the default width; ShouldSerializeDropDownWidth and ResetDropDownWidth treat
			// this same value as "not set".
			this.DropDownWidth = -1;
		}

		/// <summary>
		/// Occurs when Clear button in drop-down calendar is clicked.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1DateEdit.ClearButtonClick", "Occurs when Clear button in drop-down calendar is clicked.")]
		public event EventHandler ClearButtonClick;

		/// <summary>
		/// Raises the <see cref="ClearButtonClick"/> event.
		/// </summary>
		protected virtual void OnClearButtonClick(EventArgs e)
		{
			this.ClearButtonClick?.Invoke(this, e);
		}

		internal void HandleClearButtonClick(object sender, EventArgs e)
		{
			OnClearButtonClick(e);
		}

		/// <summary>
		/// Occurs when the day tooltip is about to be displayed.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1CalendarView.BeforeDayTooltipShow", "Occurs before the day tooltip is shown.")]
		public event EventHandler<BeforeDayTooltipShowEventArgs> BeforeDayTooltipShow;

		/// <summary>
		/// Raises the <see cref="BeforeDayTooltipShow"/> event.
		/// </summary>
		protected void OnBeforeDayTooltipShow(BeforeDayTooltipShowEventArgs e)
		{
			this.BeforeDayTooltipShow?.Invoke(this, e);
		}

		internal void HandleBeforeDayTooltipShow(object sender, BeforeDayTooltipShowEventArgs e)
		{
			OnBeforeDayTooltipShow(e);
		}

		/// <summary>
		/// Occurs when the currently displayed days are changed.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1CalendarView.DisplayRangeChanged", "Occurs when display range in drop-down calendar is changed.")]
		public event DateRangeEventHandler DisplayRangeChanged;

		/// <summary>
		/// Raises the <see cref="DisplayRangeChanged"/> event.
		/// </summary>
		protected void OnDisplayRangeChanged(DateRangeEventArgs e)
		{
			this.DisplayRangeChanged?.Invoke(this, e);
		}

		internal void HandleDisplayRangeChanged(object sender, DateRangeEventArgs e)
		{
			OnDisplayRangeChanged(e);
		}

		/// <summary>
		/// Occurs before applying styles to the day.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1CalendarView.DayFormatting", "Occurs before applying styles to a day.")]
		public event EventHandler<DayFormattingEventArgs> DayFormatting;

		/// <summary>
		/// Raises the <see cref="DayFormatting"/> event.
		/// </summary>
		protected void OnDayFormatting(DayFormattingEventArgs e)
		{
			this.DayFormatting?.Invoke(this, e);
		}

		internal void HandleDayFormatting(object sender, DayFormattingEventArgs e)
		{
			OnDayFormatting(e);
		}

		/// <summary>
		/// Occurs when Date in drop-down calendar is selected.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1DateEdit.DateValueSelected", "Occurs when Date in drop-down calendar is selected.")]
		public event NullableDateTimeEventHandler DateValueSelected;

		/// <summary>
		/// Raises the <see cref="DateValueSelected"/> event.
		/// </summary>
		protected virtual void OnDateValueSelected(NullableDateTimeEventArgs e)
		{
			this.DateValueSelected?.Invoke(this, e);
		}

		internal void HandleSelectionChanged(object sender, EventArgs e)
		{
			// The first selected date is reported. An empty or null selection is reported with
			// DateIsNull set to true and DateTime.Now only as a placeholder, so handlers must
			// check DateIsNull before using Date.
			DateTime[] selectedDates = this.calendarView.SelectedDates;
			if (selectedDates != null && selectedDates.Length != 0)
			{
				OnDateValueSelected(new NullableDateTimeEventArgs(selectedDates[0], false));
			}
			else
			{
				OnDateValueSelected(new NullableDateTimeEventArgs(DateTime.Now, true));
			}
		}

		/// <summary>
		/// Occurs before Date in drop-down calendar will be selected.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1DateEdit.DateValueSelecting", "Occurs before Date in drop-down calendar will be selected.")]
		public event EventHandler<DateChangingEventArgs> DateValueSelecting;

		/// <summary>
		/// Raises the <see cref="DateValueSelecting"/> event.
		/// </summary>
		protected virtual void OnDateValueSelecting(DateChangingEventArgs e)
		{
			// This forwards to the same handler that the calendar's SelectionChanging event uses,
			// so overriding this method does not change what the calendar raises.
			this.HandleSelectionChanging(this, e);
		}

		private void HandleSelectionChanging(object sender, DateChangingEventArgs e)
		{
			this.DateValueSelecting?.Invoke(this, e);
		}

		internal DateEditDropDownView DropDownView
		{
			get
			{
				return this.dropDownView;
			}
		}

		/// <summary>
		/// The minimum year that can be entered without leading zeros.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.MinShortYear", "The minimum year that can be entered without leading zeros.")]
		[DefaultValue(300)]
		public int MinShortYear
		{
			get
			{
				return this.textBox.MinShortYear;
			}
			set
			{
				this.textBox.MinShortYear = value;
			}
		}

		/// <summary>
		/// If this property is False the month will be automatically incremented when the user spins the date past the end of the month. The same about other parts of the date/time value.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.WrapDateTimeFields", "If this property is False the month will be automatically incremented when the user spins the date past the end of the month. The same about other parts of the date/time value.")]
		[DefaultValue(true)]
		public bool WrapDateTimeFields
		{
			get
			{
				return this.textBox.WrapDateTimeFields;
			}
			set
			{
				this.textBox.WrapDateTimeFields = value;
			}
		}

		/// <summary>
		/// If this property is False the user has to press the right arrow key or the next literal character to move to the next date part.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.AutoChangePosition", "If this property is False the user has to press the right arrow key or the next literal character to move to the next date part.")]
		[DefaultValue(true)]
		public bool AutoChangePosition
		{
			get
			{
				return this.textBox.AutoChangePosition;
			}
			set
			{
				this.textBox.AutoChangePosition = value;
			}
		}

		/// <summary>
		/// Gets or sets a value indicating whether the position of the caret is automatically moved to the first field when the last field is filled.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.LoopPosition", "Gets or sets a value indicating whether the position of the caret is automatically moved to the first field when the last field is filled.")]
		[DefaultValue(true)]
		public bool LoopPosition
		{
			get
			{
				return this.textBox.LoopPosition;
			}
			set
			{
				this.textBox.LoopPosition = value;
			}
		}

		/// <summary>
		/// Current culture for the calendar.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		[C1Category("Calendar")]
		[C1Description("C1CalendarView.CurrentCulture", "Current culture for the calendar.")]
		public override CultureInfo CultureInfo
		{
			get
			{
				return base.CultureInfo;
			}
			set
			{
				// The comparison uses reference inequality, so assigning an equal but different
				// CultureInfo instance still marks the settings as pending.
				if (base.CultureInfo != value)
				{
					this.settingsChanged = true;
					base.CultureInfo = value;
				}
			}
		}

		internal bool ShouldSerializeCultureInfo()
		{
			// The value is serialized only when it differs from the thread's current culture at
			// design time; ResetCultureInfo restores that same value.
			return !object.Equals(this.CultureInfo, System.Globalization.CultureInfo.CurrentCulture);
		}

		internal void ResetCultureInfo()
		{
			this.CultureInfo = System.Globalization.CultureInfo.CurrentCulture;
		}

		/// <summary>
		/// Date-time field position when a control receives input focus.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.InitialField", "Date-time field position when a control receives input focus.")]
		[DefaultValue(DateTimeField.Default)]
		[Localizable(true)]
		public DateTimeField InitialField { get; set; }

		/// <summary>
		/// Determines whether the spinner moves to the minimum value when it reaches the maximum, or to the maximum when it reaches the minimum.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.AllowSpinLoop", "Determines whether the spinner moves to the minimum value when it reaches the maximum, or to the maximum when it reaches the minimum.")]
		[DefaultValue(false)]
		public bool AllowSpinLoop { get; set; }

		/// <summary>
		/// Indicates whether to retain the current time value when the date is changed via the drop down calendar.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("C1DateEdit.RetainTimeOnDateChange", "Indicates whether to retain the current time value when the date is changed via the drop down calendar.")]
		[DefaultValue(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		public bool RetainTimeOnDateChange { get; set; } = true;

		/// <summary>
		/// Settings of drop down calendar.
		/// </summary>
		[C1Category("Calendar")]
		[C1Description("C1DateEdit.Calendar", "Settings of drop down calendar.")]
		[Localizable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public CalendarSettings Calendar
		{
			get
			{
				return this.calendar;
			}
			set
			{
				// Any previous settings object is unhooked first so that its later changes no
				// longer mark this control as dirty. Assigning null installs a fresh default
				// CalendarSettings, so Calendar is never null after construction.
				if (this.calendar != value)
				{
					if (this.calendar != null)
					{
						this.calendar.PropertyChanged -= new PropertyChangedEventHandler(HandleCalendarPropertyChanged);
					}
					this.calendar = value ?? new CalendarSettings();
					this.calendar.PropertyChanged += new PropertyChangedEventHandler(HandleCalendarPropertyChanged);
				}
			}
		}

		/// <summary>
		/// The enumeration value determining the formatting method, including standard .NET format specifiers, custom and programmatic formatting.
		/// </summary>
		[RefreshProperties(RefreshProperties.Repaint)]
		[DefaultValue(FormatType.General)]
		[C1Category("Format")]
		[C1Description("C1TextBox.FormatType", "The enumeration value determining the formatting method, including standard .NET format specifiers, custom and programmatic formatting.")]
		[Localizable(true)]
		public override FormatType FormatType
		{
			get
			{
				return base.FormatType;
			}
			set
			{
				base.FormatType = value;
			}
		}

		/// <summary>
		/// The C1DateEdit styles.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("C1DateEdit.Styles", "The C1DateEdit styles.")]
		[TypeConverter(typeof(ExpandableObjectConverter))]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public DateEditStyles Styles
		{
			get
			{
				return ThemeProvider.CurrentTheme as DateEditStyles;
			}
			set
			{
				// The incoming styles are copied into the current theme object rather than
				// replacing it, so existing references to Styles stay valid.
				if (ThemeProvider.CurrentTheme != value)
				{
					ThemeProvider.CurrentTheme.Copy(value);
				}
			}
		}

		/// <inheritdoc />
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor
		{
			get
			{
				return base.ForeColor;
			}
			set
			{
				base.ForeColor = value;
				// The editor's default style is kept in sync so that the theme does not overwrite
				// a ForeColor set directly on the control.
				if (ThemeProvider.CurrentTheme is DateEditStyles dateEditStyles)
				{
					dateEditStyles.Editor.Default.ForeColor = value;
				}
			}
		}

		/// <summary>
		/// Increment the control's operating field.
		/// </summary>
		public virtual void SpinUp()
		{
			UpDownButtonClickEventArgs upDownButtonClickEventArgs = new UpDownButtonClickEventArgs(1);
			// The derived handler runs only while the control is focused. The base handler below
			// is then tried. The date shift is a fallback when neither handler marks the event as
			// handled.
			if (base.Focused)
			{
				OnUpDownButtonClick(upDownButtonClickEventArgs);
			}
			if (!upDownButtonClickEventArgs.Handled)
			{
				base.OnUpDownButtonClick(upDownButtonClickEventArgs);
				if (!upDownButtonClickEventArgs.Handled)
				{
					// The default step is one day. A null result means that Value is not a
					// DateTime, and in that case Value is left unchanged.
					object shiftedValue = this.ShiftDate(base.Value, increment: true, new TimeSpan(1, 0, 0, 0));
					if (shiftedValue != null)
					{
						base.Value = shiftedValue;
					}
				}
			}
		}

		/// <summary>
		/// Increment the control's operating field.
		/// </summary>
		public void SpinUp(TimeSpan increment)
		{
			UpDownButtonClickEventArgs upDownButtonClickEventArgs = new UpDownButtonClickEventArgs(1);
			if (base.Focused)
			{
				OnUpDownButtonClick(upDownButtonClickEventArgs);
			}
			if (!upDownButtonClickEventArgs.Handled)
			{
				base.OnUpDownButtonClick(upDownButtonClickEventArgs);
				if (!upDownButtonClickEventArgs.Handled)
				{
					object shiftedValue = this.ShiftDate(base.Value, increment: true, increment);
					if (shiftedValue != null)
					{
						base.Value = shiftedValue;
					}
				}
			}
		}

		/// <summary>
		/// Decrement the control's operating field.
		/// </summary>
		public virtual void SpinDown()
		{
			UpDownButtonClickEventArgs upDownButtonClickEventArgs = new UpDownButtonClickEventArgs(-1);
			if (base.Focused)
			{
				OnUpDownButtonClick(upDownButtonClickEventArgs);
			}
			if (!upDownButtonClickEventArgs.Handled)
			{
				base.OnUpDownButtonClick(upDownButtonClickEventArgs);
				if (!upDownButtonClickEventArgs.Handled)
				{
					object shiftedValue = this.ShiftDate(base.Value, increment: false, new TimeSpan(1, 0, 0, 0));
					if (shiftedValue != null)
					{
						base.Value = shiftedValue;
					}
				}
			}
		}

		/// <summary>
		/// Decrement the control's operating field.
		/// </summary>
		public void SpinDown(TimeSpan decrement)
		{
			UpDownButtonClickEventArgs upDownButtonClickEventArgs = new UpDownButtonClickEventArgs(-1);
			if (base.Focused)
			{
				OnUpDownButtonClick(upDownButtonClickEventArgs);
			}
			if (!upDownButtonClickEventArgs.Handled)
			{
				base.OnUpDownButtonClick(upDownButtonClickEventArgs);
				if (!upDownButtonClickEventArgs.Handled)
				{
					object shiftedValue = this.ShiftDate(base.Value, increment: false, decrement);
					if (shiftedValue != null)
					{
						base.Value = shiftedValue;
					}
				}
			}
		}

		internal void ApplyTextBoxValue(object value)
		{
			this.textBox.ApplyValue(value);
		}

		/// <summary>
		/// This is created lazily on first access and hooks the calendar events exactly once.
		/// Dispose unhooks them only if the panel was actually created.
		/// </summary>
		internal CalendarPanelHost CalendarPanel
		{
			get
			{
				if (this.calendarPanel == null)
				{
					this.calendarPanel = new CalendarPanelBuilder(this);
					this.calendarPanel.CalendarHost.ClearButtonClick += new EventHandler(HandleClearButtonClick);
					this.calendarView = this.calendarPanel.CalendarHost.CalendarView;
					this.calendarView.BeforeDayTooltipShow += new EventHandler<BeforeDayTooltipShowEventArgs>(HandleBeforeDayTooltipShow);
					this.calendarView.DisplayRangeChanged += new DateRangeEventHandler(HandleDisplayRangeChanged);
					this.calendarView.DayFormatting += new EventHandler<DayFormattingEventArgs>(HandleDayFormatting);
					this.calendarView.SelectionChanged += new EventHandler(HandleSelectionChanged);
					this.calendarView.SelectionChanging += new EventHandler<DateChangingEventArgs>(HandleSelectionChanging);
				}
				return this.calendarPanel;
			}
		}

		private void ApplyPendingCalendarSettings()
		{
			// Pending Calendar settings are pushed into the panel before culture or calendar is
			// read, so readers never see stale values.
			if (this.settingsChanged)
			{
				this.CalendarPanel.ApplySettings(this.Calendar, null, false);
				this.settingsChanged = false;
			}
		}

		CultureInfo ICalendarCultureProvider.GetCultureInfo()
		{
			this.ApplyPendingCalendarSettings();
			return this.CalendarPanel.CalendarHost.CalendarView.CurrentCulture;
		}

		System.Globalization.Calendar ICalendarCultureProvider.GetCalendar()
		{
			this.ApplyPendingCalendarSettings();
			return this.CalendarPanel.CalendarHost.CalendarView.Calendar;
		}

		/// <summary>
		/// Returns null when value is not a DateTime. Both directions move by the whole TimeSpan. For
		/// a decrement, the span is taken apart field by field. For example, a span of 1 day 2
		/// hours moves 25 Jan 10:00 to 24 Jan 08:00. The shift is not clamped to MinDate or MaxDate
		/// unless AllowSpinLoop is set.
		/// </summary>
		private object ShiftDate(object value, bool increment, TimeSpan span)
		{
			DateTime? date = value as DateTime?;
			if (date != null)
			{
				DateTime dateTime = date.GetValueOrDefault();
				if (increment)
				{
					dateTime = dateTime.Add(span);
				}
				else
				{
					dateTime = dateTime.AddDays(-1.0 * span.Days);
					dateTime = dateTime.AddHours(-1.0 * span.Hours);
					dateTime = dateTime.AddMinutes(-1.0 * span.Minutes);
					dateTime = dateTime.AddSeconds(-1.0 * span.Seconds);
					dateTime = dateTime.AddMilliseconds(-1.0 * span.Milliseconds);
				}
				// With looping on, going past MaxDate jumps to MinDate and going below MinDate
				// jumps to MaxDate. Any time of day from the shift is discarded.
				if (AllowSpinLoop)
				{
					if (increment && dateTime > Calendar.MaxDate)
					{
						dateTime = Calendar.MinDate;
					}
					else if (!increment && dateTime < Calendar.MinDate)
					{
						dateTime = Calendar.MaxDate;
					}
				}
				return dateTime;
			}
			return null;
		}

		internal ThemeController ThemeController
		{
			get
			{
				return ((DateEditThemeProvider)base.ThemeProvider).ThemeSettings;
			}
		}

		private void HandleCalendarPropertyChanged(object sender, PropertyChangedEventArgs e)
		{
			this.settingsChanged = true;
		}

		private void HandleThemePropertyChanged(object sender, PropertyChangedEventArgs e)
		{
			this.stylesChanged = true;
		}

		private DateTime? GetEditorDate()
		{
			// Empty text means no date, even if Value still holds one.
			if (string.IsNullOrEmpty(base.Text))
			{
				return null;
			}
			// For a custom format, Value is trusted only when formatting it reproduces the
			// displayed text exactly. Otherwise the normal validity check decides.
			if (base.FormatType == FormatType.CustomFormat)
			{
				DateTime? date = base.Value as DateTime?;
				DateTime dateTime;
				if (date != null && (dateTime = date.GetValueOrDefault()).ToString(base.CustomFormat, this.CultureInfo) == base.Text)
				{
					return dateTime;
				}
			}
			if (!base.IsValueValid())
			{
				return null;
			}
			return base.Value as DateTime?;
		}

		internal void RefreshDropDownCalendar()
		{
			// The settings are forced to the panel when no default selected date is shown and the
			// calendar view rejects the editor's current date, so the calendar can be re-aligned
			// to it.
			bool realign = !(this.Calendar.ShowDefaultDate && this.Calendar.DefaultSelectedDate.HasValue) && !this.calendarView.ShowsAsSelection(GetEditorDate());
			CalendarSettings settings = ((this.settingsChanged | realign) ? this.Calendar : null);
			DropDownCalendarStyle calendarStyle = (this.stylesChanged ? this.Styles.Calendar : null);
			this.CalendarPanel.ApplySettings(settings, calendarStyle, true);
			// Both flags are cleared only after the panel has been updated; clearing them earlier
			// would drop changes that have not yet been applied.
			this.stylesChanged = false;
			this.settingsChanged = false;
		}

		/// <inheritdoc />
		protected override void OnDropDownClosed(EventArgs e)
		{
			// The text box selection is restored before the base class raises DropDownClosed, so
			// handlers already see the updated selection.
			this.textBox.UpdateSelection();
			base.OnDropDownClosed(e);
		}

		/// <inheritdoc />
		protected override bool ShouldSerializeDropDownWidth()
		{
			return !base.DropDownWidth.Equals(-1);
		}

		/// <inheritdoc />
		protected override void ResetDropDownWidth()
		{
			base.DropDownWidth = -1;
		}

		/// <inheritdoc />
		protected override void OnUpDownButtonClick(UpDownButtonClickEventArgs e)
		{
			base.OnUpDownButtonClick(e);
			if (e.Handled)
			{
				return;
			}
			DateTimeField defaultField = DateTimeField.Default;
			// In editable modes, the field under the caret is spun once for each unit of Delta. A
			// Delta of -3, for example, calls SpinDown three times.
			if (base.DropDownStyle != DropDownStyle.DropDownList)
			{
				int num;
				if (e.Delta > 0)
				{
					num = 0;
					while (num < e.Delta)
					{
						this.textBox.SpinUp(defaultField);
						num++;
					}
				}
				else
				{
					num = 0;
					while (num < -e.Delta)
					{
						this.textBox.SpinDown(defaultField);
						num++;
					}
				}
				this.textBox.SetEditMode(false);
			}
			else if (base.Value is DateTime dateTime)
			{
				base.Value = dateTime.AddDays(e.Delta);
			}
		}

		/// <inheritdoc />
		protected override void OnDropDownOpening(CancelEventArgs e)
		{
			base.OnDropDownOpening(e);
			// The calendar is refreshed after the base handler, on every opening, so that pending
			// settings and styles appear in the shown calendar.
			this.RefreshDropDownCalendar();
		}

		/// <inheritdoc />
		protected override IDropDownForm CreateDropDownForm()
		{
			return new DateEditDropDownForm(this)
			{
				Control = this.CalendarPanel
			};
		}

		/// <inheritdoc />
		protected override void ApplyStyle()
		{
			base.ApplyStyle();
			Thickness margins = Styles.Editor.Margins;
			base.Margin = new Padding(margins.Left, margins.Top, margins.Right, margins.Bottom);
		}

		/// <inheritdoc />
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override void Initialize(object value, IDictionary attrs)
		{
			// When the control is embedded as an editor, its border is removed. The host's colors
			// and font, if supplied, replace the editor styles before base initialization.
			Styles.Editor.Border = Thickness.Empty;
			if (attrs.Contains("BackColor"))
			{
				Styles.Editor.Default.BackColor = (Color)attrs["BackColor"];
			}
			if (attrs.Contains("ForeColor"))
			{
				Styles.Editor.Default.ForeColor = (Color)attrs["ForeColor"];
			}
			if (attrs.Contains("Font"))
			{
				Styles.Editor.Font = (Font)attrs["Font"];
			}
			base.Initialize(value, attrs);
		}

		/// <inheritdoc />
		protected override AccessibleObject CreateAccessibilityInstance()
		{
			return new DateEditAccessibleObject(this);
		}

		/// <summary>
		/// Releases the unmanaged resources used by the System.Windows.Forms.Control and its child controls and optionally releases the managed resources.
		/// </summary>
		/// <param name="disposing">
		/// <b>true</b> to release both managed and unmanaged resources; <b>false</b> to release only unmanaged resources.
		/// </param>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				// Handlers are detached so that the shared settings, calendar and theme objects do
				// not keep this control alive after disposal.
				if (this.calendar != null)
				{
					this.calendar.PropertyChanged -= new PropertyChangedEventHandler(HandleCalendarPropertyChanged);
				}
				if (this.calendarPanel?.CalendarHost != null)
				{
					this.calendarPanel.CalendarHost.ClearButtonClick -= new EventHandler(HandleClearButtonClick);
				}
				if (this.calendarView != null)
				{
					this.calendarView.BeforeDayTooltipShow -= new EventHandler<BeforeDayTooltipShowEventArgs>(HandleBeforeDayTooltipShow);
					this.calendarView.DisplayRangeChanged -= new DateRangeEventHandler(HandleDisplayRangeChanged);
					this.calendarView.DayFormatting -= new EventHandler<DayFormattingEventArgs>(HandleDayFormatting);
					this.calendarView.SelectionChanged -= new EventHandler(HandleSelectionChanged);
					this.calendarView.SelectionChanging -= new EventHandler<DateChangingEventArgs>(HandleSelectionChanging);
				}
				if (base.ThemeProvider != null)
				{
					((DateEditThemeProvider)base.ThemeProvider).StyleChanged -= new PropertyChangedEventHandler(HandleThemePropertyChanged);
				}
			}
			base.Dispose(disposing);
		}

		internal C1CalendarView CalendarView
		{
			get
			{
				return this.CalendarPanel.CalendarHost.CalendarView;
			}
		}

		/// <summary>
		/// The setter ignores assignments, so DataType stays DateTime as set in the constructor.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Type DataType
		{
			get
			{
				return base.DataType;
			}
			set
			{
			}
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Bindable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override string Text
		{
			get
			{
				return base.Text;
			}
			set
			{
				base.Text = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public bool CausesValidation
		{
			get
			{
				return base.CausesValidation;
			}
			set
			{
				base.CausesValidation = value;
			}
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public event EventHandler DataTypeChanged;

		/// <summary>
		/// Intentionally empty, so DataTypeChanged is never raised.
		/// </summary>
		protected override void OnDataTypeChanged(EventArgs e)
		{
		}

		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		BaseStyle IInputEditor.GetStyles()
		{
			return Styles;
		}

		/// <inheritdoc cref="M:System.Windows.Forms.Control.ThemeChanged(System.Object)" />
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override void ThemeChanged(object newTheme)
		{
			((DateEditThemeProvider)base.ThemeProvider).ApplyThemeToSettings(newTheme);
			base.ThemeChanged(newTheme);
		}
	}
	/// <summary>
	/// Contains event data for BeforeDayTooltipShow event.
	/// </summary>
	public class BeforeDayTooltipShowEventArgs : CancelEventArgs
	{
		/// <remarks />
		public string Text { get; set; } = string.Empty;

		/// <summary>
		/// Text defaults to empty. Setting Cancel from CancelEventArgs is how a handler can
		/// suppress the tooltip.
		/// </summary>
		internal BeforeDayTooltipShowEventArgs(DateTime day)
		{
			this.Day = day;
		}

		/// <summary>
		/// Gets the DateTime day.
		/// </summary>
		public DateTime Day { get; private set; }
	}
	/// <summary>
	/// Contains event data for DayFormatting event.
	/// </summary>
	public class DayFormattingEventArgs : EventArgs
	{
		/// <summary>
		/// Constructor.
		/// </summary>
		public DayFormattingEventArgs(DateTime day, C1.Win.Calendar.UI.DayStyle dayStyle)
		{
			this.Day = day;
			this.DayStyle = dayStyle;
		}

		/// <summary>
		/// The day to which the event applies.
		/// </summary>
		public DateTime Day { get; private set; }

		/// <summary>
		/// Style of the <see cref="P:C1.Win.Calendar.DayFormattingEventArgs.Day" /> cell.
		/// </summary>
		public C1.Win.Calendar.UI.DayStyle DayStyle { get; private set; }
	}
	/// <summary>
	/// Contains event data for DateChanging event.
	/// </summary>
	public class DateChangingEventArgs : CancelEventArgs
	{
		/// <summary>
		/// Constructor.
		/// </summary>
		public DateChangingEventArgs(DateTime oldDay, DateTime newDay)
		{
			this.OldDay = oldDay;
			this.NewDay = newDay;
		}

		/// <summary>
		/// The current day
		/// </summary>
		public DateTime OldDay { get; private set; }

		/// <summary>
		/// The new day
		/// </summary>
		public DateTime NewDay { get; private set; }
	}
}
