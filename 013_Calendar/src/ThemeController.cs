/*
 * Supplies the calendar's fallback theme: CreateEmptyTheme builds a DropDownCalendarStyle whose
 * parts are filled mostly from system colors. These parts are the common area, days, navigation
 * arrows, titles, clear button, button and text box. CalendarHostElement.ApplyCalendarStyle later
 * reads the common colors and the clear button section of such a style.
 */
using System.Drawing;
using C1.Framework;
using C1.Win.Calendar.DateEdit;
using C1.Win.Themes;

/// <summary>
/// Provides the default theme for the drop-down calendar.
/// </summary>
internal class ThemeController : ThemeManagerBase
{
	public ThemeController(System.Windows.Forms.Control control) : base(control)
	{
	}

	protected override BaseStyle CreateEmptyTheme()
	{
		// The style is created with this controller as its owner.
		var theme = new DropDownCalendarStyle(this);

		var common = theme.Common;
		// CalendarHostElement overrides the host border with zero thickness and takes only
		// BorderColor and BackColor from this common section.
		common.Border = new Thickness(1);
		common.BackColor = SystemColors.Window;
		common.BorderColor = SystemColors.ActiveBorder;
		common.HorizontalAlignment = Alignment.Spread;
		common.VerticalAlignment = Alignment.Spread;
		common.BackImage = null;
		// Background image properties are reset to their default values so no image is shown.
		common.BackImageAlignment = default(ImageAlignment);
		common.BackImageScaling = default(ImageScaling);
		common.Margins = Thickness.Empty;
		common.Padding = Thickness.Empty;

		var day = theme.Day;
		var ordinary = day.Ordinary;
		// Ordinary days get a transparent background and no border. The weekend title reuses their
		// padding values.
		ordinary.BackColor = Color.Transparent;
		ordinary.Border = new Thickness(0);
		ordinary.BorderColor = Color.Transparent;
		ordinary.HorizontalAlignment = Alignment.Spread;
		ordinary.VerticalAlignment = Alignment.Spread;
		ordinary.ForeColor = SystemColors.WindowText;
		ordinary.Margins = Thickness.Empty;
		ordinary.Padding = new Thickness(0, 2, 1, 2);
		// Disabled, selected, today and trailing days set only the properties listed here.
		day.Disabled.ForeColor = SystemColors.GrayText;
		var selected = day.Selected;
		selected.BackColor = SystemColors.Highlight;
		selected.ForeColor = SystemColors.HighlightText;
		var today = day.Today;
		// Today is marked by a border of thickness 1 in the HotTrack color.
		today.Border = new Thickness(1);
		today.BorderColor = SystemColors.HotTrack;
		day.Trail.ForeColor = SystemColors.GrayText;

		var navigation = theme.NavigationButtons;
		navigation.ImageArrowNext = null;
		navigation.ImageArrowPrevious = null;
		// Only the next arrow gets full layout values; the previous arrow sets just its hot fore
		// color.
		var arrowNext = navigation.ArrowNext;
		arrowNext.BackColor = Color.Transparent;
		arrowNext.Border = new Thickness(0);
		arrowNext.BorderColor = Color.Transparent;
		arrowNext.HorizontalAlignment = Alignment.Spread;
		arrowNext.VerticalAlignment = Alignment.Spread;
		arrowNext.ForeColor = SystemColors.WindowText;
		arrowNext.BackImage = null;
		arrowNext.BackImageAlignment = default(ImageAlignment);
		arrowNext.BackImageScaling = default(ImageScaling);
		arrowNext.Margins = Thickness.Empty;
		arrowNext.Padding = new Thickness(2);
		arrowNext.Hot.ForeColor = SystemColors.Highlight;
		navigation.ArrowPrevious.Hot.ForeColor = SystemColors.Highlight;

		var titles = theme.Titles;
		var dayTitle = titles.Day;
		dayTitle.BackColor = Color.Transparent;
		// Day titles and week titles both get a border of thickness 1 in the window text color.
		dayTitle.Border = new Thickness(1);
		dayTitle.BorderColor = SystemColors.WindowText;
		dayTitle.HorizontalAlignment = Alignment.Spread;
		dayTitle.VerticalAlignment = Alignment.Spread;
		dayTitle.ForeColor = SystemColors.WindowText;
		dayTitle.Margins = Thickness.Empty;
		dayTitle.Padding = new Thickness(2, 2, 3, 2);
		dayTitle.BackImage = null;
		dayTitle.BackImageAlignment = default(ImageAlignment);
		dayTitle.BackImageScaling = default(ImageScaling);
		titles.Weekend.Padding = new Thickness(0, 2, 1, 2);

		var weekTitle = titles.Week;
		weekTitle.BackColor = Color.Transparent;
		weekTitle.Border = new Thickness(1);
		weekTitle.BorderColor = SystemColors.WindowText;
		weekTitle.HorizontalAlignment = Alignment.Spread;
		weekTitle.VerticalAlignment = Alignment.Spread;
		weekTitle.Margins = Thickness.Empty;
		weekTitle.Padding = new Thickness(3, 3, 6, 3);
		weekTitle.ForeColor = SystemColors.WindowText;

		var monthTitle = titles.Month;
		monthTitle.BackColor = Color.Transparent;
		monthTitle.Border = new Thickness(0);
		monthTitle.BorderColor = Color.Transparent;
		monthTitle.HorizontalAlignment = Alignment.Spread;
		monthTitle.VerticalAlignment = Alignment.Spread;
		monthTitle.ForeColor = SystemColors.WindowText;
		monthTitle.Margins = Thickness.Empty;
		monthTitle.Padding = new Thickness(1, 0);
		// Month titles use no trimming.
		monthTitle.Trimming = StringTrimming.None;
		monthTitle.BackImage = null;
		monthTitle.BackImageAlignment = default(ImageAlignment);
		monthTitle.BackImageScaling = default(ImageScaling);

		var todayCaption = titles.Today;
		todayCaption.BackColor = Color.Transparent;
		todayCaption.Border = new Thickness(0);
		todayCaption.BorderColor = Color.Transparent;
		todayCaption.HorizontalAlignment = Alignment.Spread;
		todayCaption.VerticalAlignment = Alignment.Spread;
		todayCaption.ForeColor = SystemColors.WindowText;
		todayCaption.Margins = Thickness.Empty;
		todayCaption.Padding = Thickness.Empty;

		var clearButton = theme.ClearButton;
		// Padding, margins and border apply to the whole button. ApplyCalendarStyle copies the
		// resulting base border onto the hot, pressed and hot-pressed states.
		clearButton.Padding = new Thickness(3);
		clearButton.Margins = new Thickness(0);
		clearButton.Border = new Thickness(1);
		// Each of the five clear button states gets its own fore, back and border colors.
		var clearDefault = clearButton.Default;
		clearDefault.BackColor = SystemColors.Control;
		clearDefault.ForeColor = SystemColors.ControlText;
		clearDefault.BorderColor = SystemColors.ActiveBorder;
		var clearHot = clearButton.Hot;
		clearHot.ForeColor = SystemColors.ControlText;
		clearHot.BackColor = SystemColors.GradientInactiveCaption;
		clearHot.BorderColor = SystemColors.Highlight;
		var clearPressed = clearButton.Pressed;
		clearPressed.ForeColor = SystemColors.ControlText;
		clearPressed.BackColor = SystemColors.GradientActiveCaption;
		clearPressed.BorderColor = SystemColors.HotTrack;
		var clearHotPressed = clearButton.HotPressed;
		clearHotPressed.ForeColor = SystemColors.ControlText;
		clearHotPressed.BackColor = SystemColors.GradientActiveCaption;
		clearHotPressed.BorderColor = SystemColors.HotTrack;
		var clearDisabled = clearButton.Disabled;
		clearDisabled.ForeColor = SystemColors.ControlDark;
		clearDisabled.BackColor = SystemColors.ScrollBar;
		clearDisabled.BorderColor = SystemColors.ActiveBorder;

		var button = theme.Button;
		button.BackColor = SystemColors.Control;
		// The button and text box parts use fixed black and white colors, unlike the system-color
		// parts above.
		button.ForeColor = Color.Black;
		button.BorderColor = Color.Black;
		button.Hot.BackColor = SystemColors.ButtonHighlight;
		button.Hot.ForeColor = Color.Black;
		button.Hot.BorderColor = SystemColors.Highlight;
		button.HotPressed.BackColor = SystemColors.ControlDark;
		button.HotPressed.ForeColor = Color.Black;
		button.HotPressed.BorderColor = SystemColors.Highlight;

		var textBox = theme.TextBox;
		textBox.BackColor = Color.White;
		textBox.ForeColor = Color.Black;
		textBox.BorderColor = Color.Black;
		textBox.Hot.BackColor = Color.White;
		textBox.Hot.ForeColor = Color.Black;
		textBox.Hot.BorderColor = Color.Black;

		return theme;
	}
}
