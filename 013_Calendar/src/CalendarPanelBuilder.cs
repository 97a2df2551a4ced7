/*
 * Provides the borderless, scroll-free window that shows a CalendarHostElement. It forwards
 * settings, mnemonics and key notifications to that element and copies the element's size onto the
 * window after settings change. Each press of the Alt key toggles the clear button's mnemonic
 * underline once.
 */
using System.Windows.Forms;
using C1.Framework;
using C1.Framework.Accessibility;
using C1.Win.Calendar;

/// <summary>
/// Represents the window which acts as a host for <see cref="CalendarHostElement"/>
/// </summary>
internal partial class CalendarPanelBuilder : XView, CalendarPanelHost
{
	/// <summary>
	/// Latch set on the first Alt key-down and cleared on Alt key-up, so key-down repeats while Alt
	/// is held do not toggle the underline again.
	/// </summary>
	private bool _reactOnAltKeyState;
	private readonly ICalendarHost _calendarHostElement;

	public CalendarPanelBuilder(C1DateEdit editor)
	{
		this.BorderStyle = System.Windows.Forms.BorderStyle.None;
		this.ScrollBars = System.Windows.Forms.ScrollBars.None;
		CalendarHostElement host = new CalendarHostElement(editor);
		_calendarHostElement = host;
		this.Element = host;
	}

	public ICalendarHost CalendarHost
	{
		get
		{
			return _calendarHostElement;
		}
	}

	/// <summary>
	/// Hides the underline, resets the calendar's keyboard state and clears the Alt latch.
	/// </summary>
	void CalendarPanelHost.ResetState()
	{
		this.CalendarHost.ShowHotkeyPrefix = false;
		this.CalendarHost.CalendarView.ResetKeyboardState();
		_reactOnAltKeyState = false;
	}

	void CalendarPanelHost.ApplySettings(C1.Win.Calendar.DateEdit.CalendarSettings settings, C1.Win.Themes.BaseStyle style, bool updateSize)
	{
		this.CalendarHost.ApplySettings(settings, style, updateSize);
		// The window follows the element's size, which the host may just have recomputed.
		this.Size = this.Element.Size;
	}

	#region mnemonic keys

	/// <summary>
	/// Processes a dialog box key.
	/// </summary>
	/// <param name="charCode"></param>
	/// <returns></returns>
	protected override bool ProcessMnemonic(char charCode)
	{
		// The calendar host gets the first chance at the mnemonic; the base handler runs only if
		// the host declines.
		if (_calendarHostElement.ProcessMnemonicKey(charCode))
			return true;

		return base.ProcessMnemonic(charCode);
	}
	#endregion


	/// <summary>
	/// Processes key down notification.
	/// </summary>
	/// <param name="e"></param>
	protected override void OnKeyDown(KeyEventArgs e)
	{
		base.OnKeyDown(e);
		switch (e.KeyCode)
		{
			case Keys.Enter:
				// Enter commits and closes only while the calendar is not in its own edit mode.
				if (!_calendarHostElement.CalendarView.IsInEditMode)
					_calendarHostElement.CloseDropDown();
				break;
			case Keys.Menu:
			{
				if (!_reactOnAltKeyState)
				{
					_reactOnAltKeyState = true;
					_calendarHostElement.ShowHotkeyPrefix = !_calendarHostElement.ShowHotkeyPrefix;
				}

				break;
			}
		}

		// The calendar view is told about every key after the switch, including Enter and Alt.
		_calendarHostElement.CalendarView.NotifyKeyDown(e.KeyCode);
	}

	/// <summary>
	/// Processes key up notification.
	/// </summary>
	/// <param name="e"></param>
	protected override void OnKeyUp(KeyEventArgs e)
	{
		base.OnKeyUp(e);
		if (e.KeyCode == Keys.Menu)
		{
			_reactOnAltKeyState = false;
		}
		_calendarHostElement.CalendarView.NotifyKeyUp(e.KeyCode);
	}

	protected override AccessibleObject CreateAccessibilityInstance()
	{
		return new DropDownAccessibleObject(this);
	}
}
