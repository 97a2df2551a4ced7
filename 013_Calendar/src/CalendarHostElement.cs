/*
 * Hosts the drop-down calendar: a calendar view fills a docking panel and a clear button sits
 * below it, both sized and styled from the editor's calendar settings. Picked dates reach the
 * editor in one of two ways. With SyncValueWithSelection on, each selection change is committed at
 * once. With it off, the value is committed only when the drop-down is closed or cleared. A
 * mouse-down/mouse-up flag decides whether a day click closes the drop-down. ApplySettings copies
 * settings and theme style onto the calendar and button inside one BeginUpdate/EndUpdate pair,
 * then optionally resizes the host.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;
using C1.Win.Calendar;

internal class CalendarHostElement : DockPanel, ICalendarHost, IAccessibleElementsHolder
{

	#region Private members

	private C1DateEdit _editor;
	private ControlHostElement _controlHostElement;
	private C1.Framework.ButtonElement _clearButton;
	/// <summary>
	/// Set by the calendar's MouseDown and reset by its MouseUp, so CalendarView_DayClick closes
	/// the drop-down only when DayClick is raised between a press and the following release.
	/// </summary>
	private bool _commitDropDownOnMouseUp = false;
	/// <summary>
	/// Copied from CalendarSettings.SyncValueWithSelection. When true,
	/// CalendarView_SelectionChanged commits each change, and CloseDropDown and ClearSelection skip
	/// their own commit.
	/// </summary>
	private bool _syncValueWithSelection = false;
	private C1CalendarView _calendarView;
	private EventHandler _clearButtonClick;
	private EventHandler _dismissed;

	#endregion

	#region Constructor

	/// <summary>
	/// Creates new instance of the <see cref="CalendarHostElement"/> class.
	/// </summary>
	public CalendarHostElement(C1DateEdit editor) : base(new Style())
	{
		this._editor = editor;

		// A selection limit of one matches CommitCalendarValueToEditor, which reads only the first
		// selected date.
		this.CalendarView = new C1CalendarView(false, editor.ThemeController)
		{
			AutoSize = true,
			MaxSelectionCount = 1
		};

		this.CalendarView.SelectionChanged += new EventHandler(CalendarView_SelectionChanged);
		this.CalendarView.DayClick += new EventHandler(CalendarView_DayClick);
		this.CalendarView.MouseDown += new MouseEventHandler(CalendarView_MouseDown);
		this.CalendarView.MouseUp += new MouseEventHandler(CalendarView_MouseUp);

		// The wrapper's ApplyStyle does nothing, so the hosted calendar is styled only through
		// ApplySettings.
		this._controlHostElement = new ControlHostElementEx(this.CalendarView);

		// create 'clear' button
		this._clearButton = new CalendarClearButton(C1.Win.Calendar.Localization.Strings.CalendarUIStrings.Clear);
		// Each button state gets its own Spread style, so hot, pressed and disabled states keep
		// the same alignment.
		this._clearButton.Style = new Style() { HorizontalAlignment = Alignment.Spread };
		this._clearButton.Style.Hot = new Style() { HorizontalAlignment = Alignment.Spread };
		this._clearButton.Style.Pressed = new Style() { HorizontalAlignment = Alignment.Spread };
		this._clearButton.Style.HotPressed = new Style() { HorizontalAlignment = Alignment.Spread };
		this._clearButton.Style.Disabled = new Style() { HorizontalAlignment = Alignment.Spread };
		// The mnemonic underline starts hidden and is switched through ShowHotkeyPrefix.
		this._clearButton.GetTextElement().Style = new Style() { HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide };
		this._clearButton.Click += new EventHandler(ClearButton_Click);

		this.Focusable = true;

		// add elements to host
		this.AddChild(this._clearButton, DockStyle.Bottom);
		this.AddChild(this._controlHostElement, DockStyle.Fill);
	}

	private void CalendarView_MouseUp(object sender, MouseEventArgs e)
	{
		_commitDropDownOnMouseUp = false;
	}

	private void CalendarView_MouseDown(object sender, MouseEventArgs e)
	{
		_commitDropDownOnMouseUp = true;
	}

	#endregion 'Constructors'

	#region Public instance properties

	public C1CalendarView CalendarView
	{
		get
		{
			return this._calendarView;
		}
		private set
		{
			this._calendarView = value;
		}
	}

	#endregion Public instance properties

	#region Public instance methods

	/// <summary>
	/// Commits value from the child calendar (if control is dropped down) to the editor
	/// and closes the drop down.
	/// </summary>
	public void CloseDropDown()
	{
		// Does nothing while the editor is not dropped down, so repeated calls commit no value.
		if (this._editor.DroppedDown == false)
			return;

		// When sync is on, the value was already committed by CalendarView_SelectionChanged.
		if (_syncValueWithSelection == false)
			this.CommitCalendarValueToEditor();
		this._editor.DroppedDown = false;
	}

	private void CalendarView_SelectionChanged(object sender, EventArgs e)
	{
		if (_syncValueWithSelection)
		{
			this.CommitCalendarValueToEditor();
		}
	}

	private void CalendarView_DayClick(object sender, EventArgs e)
	{
		if (_commitDropDownOnMouseUp)
		{
			CloseDropDown();
		}
	}

	private void ClearButton_Click(object sender, EventArgs e)
	{
		ClearSelection();
	}

	/// <summary>
	/// Commits empty value to the editor and closes the drop down.
	/// </summary>
	public void ClearSelection()
	{
		// Subscribers are called before the selection is emptied, so they still see the previous
		// SelectedDates.
		if (_clearButtonClick != null)
		{
			_clearButtonClick(this, EventArgs.Empty);
		}

		// An empty selection makes CommitCalendarValueToEditor apply DBNull.Value to the editor.
		this.CalendarView.SelectedDates = new DateTime[0];

		// With sync on, no commit is made here; the value changes only through
		// CalendarView_SelectionChanged.
		if (_syncValueWithSelection == false)
			this.CommitCalendarValueToEditor();

		this._editor.DroppedDown = false;
	}

	/// <summary>
	/// Commits value from the child calendar to the editor.
	/// </summary>
	private void CommitCalendarValueToEditor()
	{
		DateTime[] selection = this.CalendarView.SelectedDates;

		// A selected date is set through Value, while an empty selection (length 0) goes through
		// ApplyTextBoxValue with DBNull.Value.
		if (selection.Length > 0)
		{
			this._editor.Value = selection[0];
		}
		else
		{
			this._editor.ApplyTextBoxValue(DBNull.Value);
		}
	}

	#endregion Public instance methods

	#region Events

	event EventHandler ICalendarHost.ClearButtonClick
	{
		add { this._clearButtonClick += value; }
		remove { this._clearButtonClick -= value; }
	}

	event EventHandler ICalendarHost.Dismissed
	{
		add { this._dismissed += value; }
		remove { this._dismissed -= value; }
	}

	protected void RaiseDismissed()
	{
		if (_dismissed != null)
		{
			_dismissed(this, EventArgs.Empty);
		}
	}

	#endregion

	#region Mnemonic Members

	public bool ShowHotkeyPrefix
	{
		get
		{
			// The prefix state is kept in the clear button's text style rather than in a field.
			// The setter invalidates only when the state actually changes.
			return _clearButton.GetTextElement().Style.HotkeyPrefix == System.Drawing.Text.HotkeyPrefix.Show;
		}
		set
		{
			if (ShowHotkeyPrefix != value)
			{
				var te = _clearButton.GetTextElement();
				te.Style.HotkeyPrefix = value ?
					System.Drawing.Text.HotkeyPrefix.Show : System.Drawing.Text.HotkeyPrefix.Hide;
				te.Invalidate();
			}
		}
	}

	/// <summary>
	/// The calendar view gets the key first. The clear button reacts only if its text is set, the
	/// key matches its mnemonic and the prefix is visible. For example, text "&amp;Clear" with 'c'
	/// clears the selection, but only while the prefix is shown.
	/// </summary>
	bool ICalendarHost.ProcessMnemonicKey(char charCode)
	{
		if (this.CalendarView.ProcessMnemonicKey(charCode))
			return true;

		if (_clearButton.Text != null &&
				Control.IsMnemonic(charCode, _clearButton.Text) &&
				ShowHotkeyPrefix)
		{
			ClearButton_Click(this, EventArgs.Empty);
			return true;
		}
		return false;
	}

	#endregion

	#region Settings and styles

	void ICalendarHost.ApplySettings(C1.Win.Calendar.DateEdit.CalendarSettings settings, C1.Win.Themes.BaseStyle style, bool updateSize)
	{
		// With both arguments null nothing happens, not even the size update.
		if (settings == null && style == null)
			return;

		// Settings are applied before style, so ApplyCalendarStyle sees the clear button's
		// visibility that was just set.
		this.CalendarView.BeginUpdate();
		this.ApplyCalendarSettings(settings);
		this.ApplyCalendarStyle(style);
		this.CalendarView.EndUpdate();

		if (updateSize)
		{
			// The host element takes the calendar's preferred size after the new settings, then
			// lays its children out again.
			this._controlHostElement.Size = this.CalendarView.GetPreferredSize(this.CalendarView.Size);
			this.Layout();
		}
	}

	private void ApplyCalendarSettings(C1.Win.Calendar.DateEdit.CalendarSettings settings)
	{
		if (settings == null)
			return;

		_syncValueWithSelection = settings.SyncValueWithSelection;
		this.CalendarView.ShowToolTips = settings.ShowToolTips;
		this.CalendarView.CurrentMonthDisplayOffset = settings.CurrentMonthDisplayOffset;
		// The culture comes from the editor, not from the settings object.
		this.CalendarView.CurrentCulture = _editor.CultureInfo;
		this.CalendarView.CalendarType = settings.CalendarType;
		// Min and max dates are applied only when ShouldSerialize reports them set; otherwise the
		// calendar keeps its current limits.
		if (settings.ShouldSerializeMinDate())
			this.CalendarView.MinDate = settings.MinDate;
		if (settings.ShouldSerializeMaxDate())
			this.CalendarView.MaxDate = settings.MaxDate;

		// DefaultSelectedDate wins when it has a value and either ShowDefaultDate is on or the
		// editor value is null. Otherwise a DateTime editor value is selected. For example, a
		// DBNull value with ShowDefaultDate off matches neither branch and leaves the selection
		// unchanged.
		DateTime? selectedDate = null;
		if ((settings.ShowDefaultDate || _editor.Value == null) && settings.DefaultSelectedDate.HasValue)
		{
			selectedDate = settings.DefaultSelectedDate;
		}
		else if (_editor.Value is DateTime)
		{
			selectedDate = (DateTime)_editor.Value;
		}
		if (selectedDate.HasValue)
		{
			this.CalendarView.SelectedDates = new DateTime[] { selectedDate.Value };
		}

		this.CalendarView.CalendarDimensions = settings.CalendarDimensions;
		this.CalendarView.MaxColumns = settings.MaxColumns;
		this.CalendarView.FirstDayOfWeek = settings.FirstDayOfWeek;
		this.CalendarView.CaptionFormat = settings.CaptionFormat;
		this.CalendarView.DayNameLength = settings.DayNameLength;
		this.CalendarView.BoldedDates = settings.BoldedDates;
		this.CalendarView.AnnuallyBoldedDates = settings.AnnuallyBoldedDates;
		this.CalendarView.DisabledDates = settings.DisabledDates;
		this.CalendarView.ShowToday = settings.ShowToday;
		this.CalendarView.TodayFormat = settings.TodayFormat;
		this._clearButton.Text = settings.ClearText;
		this.CalendarView.CalendarWeekRule = settings.CalendarWeekRule;
		this.CalendarView.ShowWeekNumbers = settings.ShowWeekNumbers;
		this.CalendarView.RightToLeft = settings.RightToLeft;
		this.CalendarView.RightToLeftLayout = settings.RightToLeftLayout;
		this.CalendarView.TitleNavigationMode = settings.TitleNavigation;
		// ApplyCalendarStyle reads this visibility to decide whether to mark the button dirty.
		this._clearButton.Visible = settings.ShowClearButton;
		this.CalendarView.PeriodSelectionType = settings.PeriodSelectionType;
		this.CalendarView.VerticalOrientationLayout = settings.VerticalOrientationLayout;
		this.CalendarView.MonthTitlePosition = settings.MonthTitlePosition;
		this.CalendarView.DayTitlePosition = settings.DayTitlePosition;
	}

	private void ApplyCalendarStyle(C1.Win.Themes.BaseStyle style)
	{
		// Any style that is not a DropDownCalendarStyle, including null, leaves the host
		// unchanged.
		var calendarStyle = style as C1.Win.Calendar.DateEdit.DropDownCalendarStyle;
		if (calendarStyle == null)
			return;

		var common = calendarStyle.Common;
		this.Style.Border = new Thickness(0);
		this.Style.BorderColor = common.BorderColor;
		this.Style.BackColor = common.BackColor;
		this.Style.ChildSpacing = new System.Drawing.Size(4, 4);

		Style buttonStyle = this._clearButton.Style;
		calendarStyle.ClearButton.ApplyToStyle(buttonStyle);
		// The base border thickness is copied to the hot, pressed and hot-pressed states, so the
		// button keeps one border width across states.
		buttonStyle.Border = buttonStyle.Hot.Border = buttonStyle.Pressed.Border = buttonStyle.HotPressed.Border = buttonStyle.Border;

		if (this._clearButton.Visible)
			this._clearButton.SetDirty();
	}

	#endregion

	/// <summary>
	/// Exposes the docked children, the clear button and the calendar host, as accessible elements.
	/// </summary>
	List<IAccessibleElement> IAccessibleElementsHolder.GetAccessibleElements()
	{
		return ElementListExtensions.ToAccessibleElements(this.Children);
	}

	private class ControlHostElementEx : ControlHostElement
	{
		public ControlHostElementEx(Control control) : base(control)
		{
		}

		/// <summary>
		/// Left empty so that styling the host element does not restyle the hosted calendar
		/// control.
		/// </summary>
		public override void ApplyStyle()
		{
		}
	}
}
