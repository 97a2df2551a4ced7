/*
 * Builds the default look of the date edit control from system colors, and keeps a lazily created
 * ThemeController whose property changes are raised again as StyleChanged. CreateEmptyTheme fills
 * the editor, button and underline styles for each state. On Windows 11 it then rounds the corners
 * and lightens borders and button backgrounds. ThemeSettings creates the controller the first time
 * it is read and applies the current inner theme to it. ApplyThemeToSettings reaches the
 * controller only after that first read, and Dispose detaches and disposes it.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using C1.Util.Win;
using C1.Win.Themes;
using C1.Win.Calendar.DateEdit;

/// <summary>Theme provider that creates the default appearance of the date edit control.</summary>
internal class DateEditThemeProvider : BaseThemeProvider, ICalendarThemeHost
{
    /// <summary>
    /// Stays null until ThemeSettings is first read; ApplyThemeToSettings and Dispose both skip it
    /// while it is null.
    /// </summary>
    private ThemeController _themeController;

    /// <inheritdoc />
    protected override BaseStyle CreateEmptyTheme()
    {
        var theme = new DateEditStyles(this);

        var editor = theme.Editor; // Editor - Input section

        editor.Padding = new C1.Framework.Thickness(3);
        editor.Margins = new C1.Framework.Thickness(3);
        editor.Border = new C1.Framework.Thickness(1);

        editor.MarkEmptyColor = Color.Red;


        // Each state sets only what it overrides here: Hot and Focused change only the border
        // color, and Readonly changes only the back color.
        var ds = editor.Default; // Default state
        ds.BackColor = SystemColors.Window;
        ds.ForeColor = SystemColors.WindowText;
        ds.BorderColor = ControlPaint.Light(SystemColors.WindowFrame, 0.3f);

        var hs = editor.Hot;
        hs.BorderColor = ControlPaint.Dark(SystemColors.WindowFrame, 0.7f); // Hot state

        var fs = editor.Focused;
        fs.BorderColor = SystemColors.Highlight; // Focused state

        var rs = editor.Readonly; // Readonly state
        rs.BackColor = SystemColors.Control;

        var ss = editor.Disabled; // Disabled state
        ss.ForeColor = SystemColors.GrayText;
        ss.BackColor = SystemColors.Control;
        ss.BorderColor = ControlPaint.Light(SystemColors.WindowFrame, 1.35f);

        // Buttons - button Style

        var bs = editor.Button; // Default state
        var dbs = bs.Default;
        dbs.BackColor = SystemColors.Window;
        dbs.ForeColor = SystemColors.WindowText;
        dbs.BorderColor = SystemColors.Window;

        var bhs = bs.Hot; // Hot state
        bhs.BackColor = SystemColors.GradientInactiveCaption;
        bhs.BorderColor = SystemColors.HotTrack;

        var bps = editor.Button.Pressed; // Pressed state
        bps.BackColor = SystemColors.GradientActiveCaption;
        bps.BorderColor = SystemColors.HotTrack;

        var bhps = bs.HotPressed; // Hot and pressed state
        bhps.BackColor = SystemColors.GradientActiveCaption;
        bhps.BorderColor = SystemColors.HotTrack;

        var bss = bs.Disabled; // Disabled state
        bss.ForeColor = SystemColors.ScrollBar;
        bss.BackColor = SystemColors.ControlDark;

        // Underline  - Underline Style

        var us = theme.Editor.Underline;
        var dus = us.Default;
        // The default underline has zero width and zero indent; the focused state below changes
        // only its color.
        dus.Width =
            0;
        dus.Indent =
            0;
        dus.Color =
            ControlPaint.Light(SystemColors.WindowFrame, 0.3f);

        us.Focused.Color = SystemColors.HotTrack;

        // The locals captured above are changed in place, so these lines overwrite values already
        // set for the same states.
        if (Win32.IsWin11())
        {
            editor.Corners = new C1.Framework.Corners(1);

            var color = ControlPaint.Light(SystemColors.WindowFrame, 0.5f);
            rs.BorderColor = hs.BorderColor = ss.BorderColor = color;
            ds.BorderColor = color;

            // The chained assignment above also gave the disabled border the shared color, and
            // this line sets it back to the 1.35 lightening used outside this branch.
            ss.BorderColor =
                ControlPaint.Light(SystemColors.WindowFrame, 1.35f);

            bhs.BackColor = ControlPaint.Light(SystemColors.GradientInactiveCaption);

            bps.BackColor = bhps.BackColor = ControlPaint.Light(SystemColors.GradientActiveCaption);

            dbs.ForeColor = ds.BorderColor;
            bss.ForeColor = ss.BorderColor;
            // The chain assigns right to left: dbs.BackColor is Window, so the disabled button's
            // border and back both become Window, replacing ControlDark.
            bss.BorderColor = bss.BackColor = dbs.BackColor;
        }

        return theme;
    }

    #region StyleChanged event
    /// <summary>
    /// Occurs when the appearance of the control changes.
    /// </summary>
    public event PropertyChangedEventHandler StyleChanged;

    /// <summary>
    /// Raises the <see cref="StyleChanged"/> event.
    /// </summary>
    private void OnThemeControllerPropertyChanged(object sender, PropertyChangedEventArgs e)
    {
        // The sender passed on is the theme controller, not this provider.
        StyleChanged?.Invoke(sender, e);
    }
    #endregion

    /// <summary>
    /// Gets the theme settings of the calendar, creating them on first use.
    /// </summary>
    public ThemeController ThemeSettings
    {
        get
        {
            // The controller is created only once, and InnerTheme is applied at that moment when
            // present.
            if (_themeController == null)
            {
                _themeController = new ThemeController(Control);
                _themeController.PropertyChanged += OnThemeControllerPropertyChanged;
                if (InnerTheme != null)
                {
                    _themeController.ApplyTheme(InnerTheme);
                }
            }
            return _themeController;
        }
    }

    /// <summary>
    /// Applies the specified theme to the theme settings, if they were created.
    /// </summary>
    public void ApplyThemeToSettings(object theme)
    {
        // Before ThemeSettings has been read this does nothing, and the theme passed in is not
        // kept for later.
        _themeController?.ApplyTheme(theme);
    }

    /// <inheritdoc />
    protected override void Dispose(bool disposing)
    {
        if (disposing && _themeController != null)
        {
            // The handler is removed before disposal so the controller no longer refers to this
            // provider.
            _themeController.PropertyChanged -= OnThemeControllerPropertyChanged;
            _themeController.Dispose();
        }
        base.Dispose(disposing);
    }
}
