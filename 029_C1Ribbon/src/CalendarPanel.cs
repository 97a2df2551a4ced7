/*
 * Drives the drop-down calendar of a date picker as a 9-row, 7-column grid: row 0 holds the year
 * and month arrow buttons around a month caption, row 1 the weekday names, rows 2 to 7 forty-two
 * day cells, and row 8 a today button. FillMonth writes dates into the cells from the displayed
 * month kept in m_currMonth, and the two style-applying methods then read those dates, so
 * FillMonth must run before them. Arrow buttons and the mouse wheel move only the displayed month
 * and refill, while keys and day clicks set the picker's PickedDate. Navigation is guarded to
 * years 3 to 9997 so that stepping and the grid's spill-over days stay within DateTime's year
 * range.
 */
#nullable disable
using System;
using System.Collections;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;

internal partial class CalendarPanel : GridPanel
{
  /// <summary>
  /// The owning picker; it supplies PickedDate, HasNoDate, DateFormatInfo, DateFormat, AutoAdvance
  /// and the popup to refresh.
  /// </summary>
  private DatePickerItem m_month;
  private DockPanel m_prevNextBar;
  private CalendarPanel.CaptionElement m_monthCaption;
  private CalendarPanel.MonthArrowButton m_prevMonthBtn;
  private CalendarPanel.MonthArrowButton m_nextMonthBtn;
  private CalendarPanel.YearArrowButton m_prevYearBtn;
  private CalendarPanel.YearArrowButton m_nextYearBtn;
  private RowPanel m_bottomCell;
  private CalendarPanel.TodayButton m_todayLink;
  /// <summary>
  /// The month the grid shows; only its year and month are used when filling, and it can differ
  /// from PickedDate after arrow or wheel navigation.
  /// </summary>
  private System.DateTime m_currMonth;

  internal CalendarPanel(DatePickerItem datePicker)
    : base(9, 7)
  {
    this.m_month = datePicker;
    this.UniformColumnWidths = true;
    this.ShowFocusRectangle = false;
    this.HitTestable = true;
    this.Focusable = true;
    this.m_prevNextBar = new DockPanel();
    this.m_prevMonthBtn = new CalendarPanel.MonthArrowButton(this, -1);
    this.m_nextMonthBtn = new CalendarPanel.MonthArrowButton(this, 1);
    this.m_prevYearBtn = new CalendarPanel.YearArrowButton(this, -1);
    this.m_nextYearBtn = new CalendarPanel.YearArrowButton(this, 1);
    this.m_monthCaption = new CalendarPanel.CaptionElement(this);
    this.m_bottomCell = new RowPanel();
    this.m_todayLink = new CalendarPanel.TodayButton(this);
    this.m_prevNextBar.AddChild((Element) this.m_prevYearBtn, DockStyle.Left);
    this.m_prevNextBar.AddChild((Element) this.m_nextYearBtn, DockStyle.Right);
    this.m_prevNextBar.AddChild((Element) this.m_prevMonthBtn, DockStyle.Left);
    this.m_prevNextBar.AddChild((Element) this.m_nextMonthBtn, DockStyle.Right);
    this.m_prevNextBar.AddChild((Element) this.m_monthCaption, DockStyle.Fill);
    this.m_bottomCell.Children.Add((Element) this.m_todayLink);
    this.m_prevMonthBtn.ToolTipText = Strings.Calendar.PreviousMonth;
    this.m_nextMonthBtn.ToolTipText = Strings.Calendar.NextMonth;
    this.m_prevYearBtn.ToolTipText = Strings.Calendar.PreviousYear;
    this.m_nextYearBtn.ToolTipText = Strings.Calendar.NextYear;
    // Row 0 is one cell spanning all seven columns, holding the navigation bar.
    this[0, 0].Element = (Element) this.m_prevNextBar;
    this[0, 0].ColSpan = 7;
    // Row 1 gets seven weekday header texts, filled in by FillMonth.
    for (int index = 0; index < 7; ++index)
      this[1, index].Element = (Element) new TextElement();
    // Rows 2 to 7 give 42 cells. Each DayCell2 sits inside its own RowPanel, because the style
    // methods give the wrapper the background style (DayCell or DayCellFocused) and the inner
    // DayCell2 the text style, and UpdateStyle reaches the DayCell2 as Children[0] of the wrapper.
    for (int row = 2; row < 8; ++row)
    {
      for (int col = 0; col < 7; ++col)
      {
        RowPanel rowPanel = new RowPanel();
        rowPanel.Children.Add((Element) new CalendarPanel.DayCell2(this));
        this[row, col].Element = (Element) rowPanel;
      }
    }
    // Row 8 holds the today button and spans all columns; the style methods hide it when
    // AutoAdvance is off.
    this[8, 0].Element = (Element) this.m_bottomCell;
    this[8, 0].ColSpan = 7;
  }

  /// <summary>
  /// When there is no date or the picked date is not today, it picks today. Otherwise today is
  /// already picked, so it sets nothing and instead resets the view to the picked month (the user
  /// may have navigated away) and refreshes the popup.
  /// </summary>
  internal void CheckDateChanged()
  {
    System.DateTime date = System.DateTime.Now.Date;
    if (this.m_month.HasNoDate || this.m_month.PickedDate != date)
    {
      this.m_month.PickedDate = date;
    }
    else
    {
      this.FillMonth(true);
      this.m_month.Popup.RefreshUI();
    }
  }

  /// <summary>
  /// With reset, the view jumps to the picked month, and years below 2 or above 9998 fall back to
  /// today. It then backs up from the 1st to the culture's first day of the week. Example: if the
  /// 1st is a Wednesday and the week starts on Sunday, the loop steps back 3 days, so the 42 cells
  /// run from 3 days before the 1st to 38 days after it.
  /// </summary>
  internal void FillMonth(bool reset)
  {
    if (reset)
    {
      this.m_currMonth = this.m_month.PickedDate;
      if (this.m_currMonth.Year < 2 || this.m_currMonth.Year > 9998)
        this.m_currMonth = System.DateTime.Now.Date;
    }
    this.m_monthCaption.RefreshCaption();
    System.DateTime dateTime1 = this.m_currMonth;
    DateTimeFormatInfo formatInfo = this.m_month.DateFormatInfo;
    dateTime1 = new System.DateTime(dateTime1.Year, dateTime1.Month, 1);
    DayOfWeek firstDay = formatInfo.FirstDayOfWeek;
    // Steps back between 0 and 6 days, so at most six leading days from the previous month come
    // first.
    while (dateTime1.DayOfWeek != firstDay)
      dateTime1 = dateTime1.AddDays(-1.0);
    System.DateTime dateTime3 = dateTime1;
    // The loop variable is named row but indexes the seven columns of header row 1; the names
    // follow the culture's week order starting at the first grid day.
    for (int row = 0; row < 7; ++row)
    {
      ((TextElement) this[1, row].Element).Text = formatInfo.GetShortestDayName(dateTime3.DayOfWeek);
      dateTime3 = dateTime3.AddDays(1.0);
    }
    System.DateTime dateTime4 = dateTime1;
    // Fills the 42 cells with consecutive days, row by row. With at most 6 leading days and at
    // most 31 month days, the whole month always fits.
    for (int row = 2; row < 8; ++row)
    {
      for (int col = 0; col < 7; ++col)
      {
        RowPanel element = (RowPanel) this[row, col].Element;
        ((CalendarPanel.DayCell2) element.Children[0]).Date = dateTime4;
        dateTime4 = dateTime4.AddDays(1.0);
      }
    }
  }

  /// <summary>
  /// Supplies the dynamic styles by name and returns true only for the names it handles. For
  /// DayCell and DayCellFocused, e is the RowPanel wrapper, so the pressed state is read from its
  /// DayCell2 child. Pressed wins over hot. The picked day's cell gets the toggled background, or a
  /// border plus the hot background when it is hot.
  /// </summary>
  protected override bool UpdateStyle(DynamicStyle style, Element e)
  {
    RibbonStyle caller = ((RibbonStyler) style.Owner).AppliedStyle;
    StyleColorSet colorSet = caller.ColorSet;
    switch (style.Name)
    {
      case "Day":
        style.ForeColor = colorSet[StyleColor.CalendarText];
        return true;
      case "DayToday":
        style.Border = DpiHelper.ToDeviceThickness(1);
        style.BorderBrush = colorSet.GetBrush(StyleColor.DayTodayBorder);
        style.ForeColor = colorSet[StyleColor.CalendarText];
        return true;
      case "DayTrail":
        style.ForeColor = colorSet[StyleColor.CalendarTextInactive];
        return true;
      case "DayCell":
        if (e.Children[0].IsPressed)
        {
          style.BackBrushProvider = caller.BrushSet.GetProvider(StyleBrush.CalendarPressedDay);
          return true;
        }
        if (e.IsHot)
          style.BackBrushProvider = caller.BrushSet.GetProvider(StyleBrush.CalendarHotDay);
        return true;
      case "DayCellFocused":
        if (e.Children[0].IsPressed)
        {
          style.BackBrushProvider = caller.BrushSet.GetProvider(StyleBrush.CalendarPressedDay);
        }
        else if (e.IsHot)
        {
          style.Border = DpiHelper.ToDeviceThickness(1);
          style.BorderBrush = colorSet.GetBrush(StyleColor.CalendarHotToggledBorder);
          style.BackBrushProvider = caller.BrushSet.GetProvider(StyleBrush.CalendarHotDay);
        }
        else
        {
          style.BackBrushProvider = caller.BrushSet.GetProvider(StyleBrush.CalendarToggledDay);
        }
        return true;
    }
    return false;
  }

  /// <summary>
  /// Assigns styles from the styler to the bar, caption, buttons, headers and cells. flag1 records
  /// whether any assignment changed font or padding, in which case every column and the grid are
  /// set to AutoWidth. A cell gets the trail style when its month differs from the displayed month.
  /// Today's style applies only with AutoAdvance. The wrapper is focused when its date equals
  /// PickedDate, even on a trailing day.
  /// </summary>
  internal void ApplyXCalendarStyles(RibbonStyler ct)
  {
    base.Style = ct[XCalendarStyles.PaneGrid];
    this.m_prevNextBar.Style = ct[XCalendarStyles.Header];
    this.m_monthCaption.Style = ct[XCalendarStyles.HeaderText];
    this.m_prevMonthBtn.ApplyXCalendarStyles(ct);
    this.m_nextMonthBtn.ApplyXCalendarStyles(ct);
    this.m_prevYearBtn.ApplyXCalendarStyles(ct);
    this.m_nextYearBtn.ApplyXCalendarStyles(ct);
    bool flag1 = false;
    for (int row = 0; row < 7; ++row)
    {
      if (this.SetInfoAndStyle(this[1, row].Element, ct[XCalendarStyles.DayHeader]))
        flag1 = true;
    }
    System.DateTime date1 = this.m_month.PickedDate;
    System.DateTime date2 = System.DateTime.Now.Date;
    for (int row1 = 2; row1 < 8; ++row1)
    {
      for (int col = 0; col < 7; ++col)
      {
        RowPanel element1 = (RowPanel) this[row1, col].Element;
        CalendarPanel.DayCell2 element2 = (CalendarPanel.DayCell2) element1.Children[0];
        System.DateTime date3 = element2.Date;
        // Only the month number is compared. That is enough because the 42 days span at most three
        // consecutive months, which all have different month numbers, even across a year end.
        if (date3.Month != this.m_currMonth.Month)
        {
          if (this.SetInfoAndStyle((Element) element2, ct[XCalendarStyles.DayTrail]))
            flag1 = true;
        }
        else if (date3 == date2 && this.m_month.AutoAdvance)
        {
          if (this.SetInfoAndStyle((Element) element2, ct[XCalendarStyles.DayToday]))
            flag1 = true;
        }
        else if (this.SetInfoAndStyle((Element) element2, ct[XCalendarStyles.Day]))
          flag1 = true;
        if (date3 == date1)
        {
          if (this.SetInfoAndStyle((Element) element1, ct[XCalendarStyles.DayCellFocused]))
            flag1 = true;
        }
        else if (this.SetInfoAndStyle((Element) element1, ct[XCalendarStyles.DayCell]))
          flag1 = true;
      }
    }
    // The bottom row is shown and styled only with AutoAdvance; otherwise it is hidden and the
    // today button keeps whatever style it had.
    if (this.m_month.AutoAdvance)
    {
      this.m_bottomCell.Visible = true;
      this.m_bottomCell.Style = ct[XCalendarStyles.BottomCell];
      this.m_todayLink.ApplyXCalendarStyles(ct);
    }
    else
      this.m_bottomCell.Visible = false;
    if (!flag1)
      return;
    foreach (Element column in (ArrayList) this.Columns)
      column.AutoWidth = true;
    this.AutoWidth = true;
  }

  /// <summary>
  /// Runs the same cell classification and AutoWidth logic as ApplyXCalendarStyles, using a theme
  /// set instead of a styler. The pane style is taken through Clone() before its Font is replaced
  /// by the host XView's font, so the assignment is not made on the theme's own entry.
  /// </summary>
  internal void ApplyCalendarStyles(RibbonThemeSet xpview)
  {
    this.Style = xpview[CalendarStyles.PaneGrid].Clone();
    XView hostControl = this.HostControl as XView;
    if (hostControl != null)
      this.Style.Font = hostControl.Font;
    this.m_prevNextBar.Style = xpview[CalendarStyles.Header];
    this.m_monthCaption.Style = xpview[CalendarStyles.MonthCaption];
    this.m_prevMonthBtn.ApplyCalendarStyles(xpview);
    this.m_nextMonthBtn.ApplyCalendarStyles(xpview);
    this.m_prevYearBtn.ApplyCalendarStyles(xpview);
    this.m_nextYearBtn.ApplyCalendarStyles(xpview);
    bool flag1 = false;
    for (int row = 0; row < 7; ++row)
    {
      if (this.SetInfoAndStyle(this[1, row].Element, xpview[CalendarStyles.DayHeader]))
        flag1 = true;
    }
    System.DateTime date1 = this.m_month.PickedDate;
    System.DateTime date2 = System.DateTime.Now.Date;
    for (int row1 = 2; row1 < 8; ++row1)
    {
      for (int col = 0; col < 7; ++col)
      {
        RowPanel element1 = (RowPanel) this[row1, col].Element;
        CalendarPanel.DayCell2 element2 = (CalendarPanel.DayCell2) element1.Children[0];
        System.DateTime date3 = element2.Date;
        if (date3.Month != this.m_currMonth.Month)
        {
          if (this.SetInfoAndStyle((Element) element2, xpview[CalendarStyles.DayTrail]))
            flag1 = true;
        }
        else if (date3 == date2 && this.m_month.AutoAdvance)
        {
          if (this.SetInfoAndStyle((Element) element2, xpview[CalendarStyles.DayToday]))
            flag1 = true;
        }
        else if (this.SetInfoAndStyle((Element) element2, xpview[CalendarStyles.Day]))
          flag1 = true;
        if (date3 == date1)
        {
          if (this.SetInfoAndStyle((Element) element1, xpview[CalendarStyles.DayCellFocused]))
            flag1 = true;
        }
        else if (this.SetInfoAndStyle((Element) element1, xpview[CalendarStyles.DayCell]))
          flag1 = true;
      }
    }
    if (this.m_month.AutoAdvance)
    {
      this.m_bottomCell.Visible = true;
      this.m_bottomCell.Style = xpview[CalendarStyles.BottomCell];
      this.m_todayLink.ApplyCalendarStyles(xpview);
    }
    else
      this.m_bottomCell.Visible = false;
    if (!flag1)
      return;
    foreach (Element column in (ArrayList) this.Columns)
      column.AutoWidth = true;
    this.AutoWidth = true;
  }

  /// <summary>
  /// Matches on KeyData, which includes modifiers, so only the listed combinations act. PageUp and
  /// PageDown move the picked date by a month, Ctrl with them by a year, Up and Down by a week, and
  /// Left and Right by a day, with Left and Right swapped in a right-to-left ribbon. Home picks
  /// today. Other keys return without setting Handled.
  /// </summary>
  public override void OnKeyDown(KeyEventArgs e)
  {
    switch (e.KeyData)
    {
      case Keys.Return:
        this.DatePicker.DeactivateDropDown();
        break;
      case Keys.Escape:
        this.DatePicker.FinishEdit();
        break;
      case Keys.Prior:
        this.DoPrevNextMonth(-1);
        break;
      case Keys.Next:
        this.DoPrevNextMonth(1);
        break;
      case Keys.Left:
        this.DoPrevNextDay(this.DatePicker.IsRibbonRightToLeft ? 1 : -1);
        break;
      case Keys.Up:
        this.DoPrevNextDay(-7);
        break;
      case Keys.Right:
        this.DoPrevNextDay(this.DatePicker.IsRibbonRightToLeft ? -1 : 1);
        break;
      case Keys.Down:
        this.DoPrevNextDay(7);
        break;
      case Keys.Home:
        this.CheckDateChanged();
        break;
      case Keys.Control | Keys.Prior:
        this.DoPrevNextYear(-1);
        break;
      case Keys.Control | Keys.Next:
        this.DoPrevNextYear(1);
        break;
      default:
        return;
    }
    e.Handled = true;
  }

  /// <summary>
  /// Moves only the displayed month, never PickedDate. A negative delta (wheel toward the user)
  /// goes forward, and Ctrl makes it step by a year. Any other modifier does nothing, but the event
  /// is still reported as consumed.
  /// </summary>
  public override bool OnMouseWheel(MouseEventArgs e)
  {
    Keys modifierKeys = Control.ModifierKeys;
    if (modifierKeys == Keys.None)
      this.DoPrevNextMonth(e.Delta < 0 ? 1 : -1, false);
    else if (modifierKeys == Keys.Control)
      this.DoPrevNextMonth(e.Delta < 0 ? 1 : -1, true);
    return true;
  }

  /// <summary>
  /// Assigns the style and reports whether layout may need remeasuring. It returns true when a
  /// style appears where there was none, false when the new style is null, and otherwise true only
  /// if Font or Padding differ.
  /// </summary>
  private bool SetInfoAndStyle(Element e, Style style)
  {
    Style style1 = e.Style;
    e.Style = style;
    if (style1 == null)
      return style != null;
    if (style == null)
      return false;
    return !object.Equals((object) style1.Font, (object) style.Font) || !object.Equals((object) style1.Padding, (object) style.Padding);
  }

  private System.DateTime CurrentMonth
  {
    get => this.m_currMonth;
    set => this.m_currMonth = value;
  }

  /// <summary>
  /// Changes the view, not the selection. The limit check uses the displayed month's year, and the
  /// popup is refreshed after the refill.
  /// </summary>
  private void DoPrevNextMonth(int change, bool year)
  {
    if (!CalendarPanel.VerifyMonthLimits(this.m_currMonth, change))
      return;
    this.CurrentMonth = year ? this.CurrentMonth.AddYears(change) : this.CurrentMonth.AddMonths(change);
    this.FillMonth(false);
    this.DatePicker.Popup.RefreshUI();
  }

  /// <summary>
  /// This and the two methods below step PickedDate itself. The limit check looks only at the year
  /// and the sign of change, so a week back from a date in year 3 is allowed and can land in year
  /// 2, while any backward step from year 2 is refused.
  /// </summary>
  private void DoPrevNextYear(int change)
  {
    System.DateTime selectedDate = this.m_month.PickedDate;
    if (!CalendarPanel.VerifyMonthLimits(selectedDate, change))
      return;
    this.m_month.PickedDate = selectedDate.AddYears(change);
  }

  private void DoPrevNextMonth(int change)
  {
    System.DateTime selectedDate = this.m_month.PickedDate;
    if (!CalendarPanel.VerifyMonthLimits(selectedDate, change))
      return;
    this.m_month.PickedDate = selectedDate.AddMonths(change);
  }

  private void DoPrevNextDay(int change)
  {
    System.DateTime selectedDate = this.m_month.PickedDate;
    if (!CalendarPanel.VerifyMonthLimits(selectedDate, change))
      return;
    this.m_month.PickedDate = selectedDate.AddDays((double) change);
  }

  /// <summary>
  /// A negative change passes only when the year is above 2, a positive one only below 9998, and
  /// zero always passes. Example: from year 9997, one year forward gives 9998; from 9998 any
  /// forward step is refused.
  /// </summary>
  private static bool VerifyMonthLimits(System.DateTime dt, int change)
  {
    int year = dt.Year;
    bool flag = true;
    if (change < 0)
      flag = year > 2;
    else if (change > 0)
      flag = year < 9998;
    return flag;
  }

  private DatePickerItem DatePicker => this.m_month;

  /// <summary>
  /// A repeat button around a bare arrow element; the sign of m_change selects both the glyph and
  /// the direction of the year step applied to the displayed month.
  /// </summary>
  private class YearArrowButton : RepeatButtonElement
  {
    private CalendarPanel m_calendarPane;
    private Element m_arrow;
    private int m_change;

    internal YearArrowButton(CalendarPanel calendarPane, int change)
    {
      this.m_calendarPane = calendarPane;
      this.m_change = change;
      this.m_arrow = new Element();
      this.Children.Add(this.m_arrow);
    }

    /// <summary>
    /// Colors the arrow glyph for the PrevNextArrow style: pressed over hot over normal. It passes
    /// the style's RightToLeft to the glyph lookup.
    /// </summary>
    protected override bool UpdateStyle(DynamicStyle style, Element e)
    {
      RibbonStyle caller = ((RibbonStyler) style.Owner).AppliedStyle;
      if (!(style.Name == "PrevNextArrow"))
        return false;
      StyleColor sc;
      if (this.IsPressed)
        sc = StyleColor.CalendarArrowGlyphPressed;
      else
        sc = this.IsHot ? StyleColor.CalendarArrowGlyphHot : StyleColor.CalendarArrowGlyph;
      style.BackImage = caller.GlyphSet.GetColored(this.m_change < 0 ? StyleGlyph.PrevYearArrowSmall : StyleGlyph.NextYearArrowSmall, caller.ColorSet[sc], style.RightToLeft);
      return true;
    }

    /// <summary>
    /// The button's size is the glyph size passed through its style's Inflate, while the arrow
    /// child keeps the bare glyph size.
    /// </summary>
    internal void ApplyXCalendarStyles(RibbonStyler ct)
    {
      RibbonStyle caller = ct.AppliedStyle;
      Size size;
      if (this.m_change < 0)
      {
        this.Style = ct[XCalendarStyles.PrevButton];
        size = caller.GlyphSet.GetSize(StyleGlyph.PrevYearArrow);
      }
      else
      {
        this.Style = ct[XCalendarStyles.NextButton];
        size = caller.GlyphSet.GetSize(StyleGlyph.NextYearArrow);
      }
      this.Size = this.Style.Inflate(size);
      this.m_arrow.Style = ct[XCalendarStyles.PrevNextArrow];
      this.m_arrow.Size = size;
    }

    /// <summary>
    /// Uses a fixed device size of 19 by 13 for year buttons. The arrow is sized from the theme
    /// image's size scaled for DPI, so that style must carry a BackImage.
    /// </summary>
    internal void ApplyCalendarStyles(RibbonThemeSet xpview)
    {
      this.Style = xpview[CalendarStyles.ImageCell];
      this.Size = DpiHelper.ToDeviceSize(19, 13);
      if (this.m_change < 0)
        this.m_arrow.Style = xpview[CalendarStyles.PrevYear];
      else
        this.m_arrow.Style = xpview[CalendarStyles.NextYear];
      this.m_arrow.Size = DpiHelper.ScaleSize(this.m_arrow.Style.BackImage.Size);
    }

    protected override void OnClick() => this.m_calendarPane.DoPrevNextMonth(this.m_change, true);

    /// <summary>
    /// Copies the hot state to the arrow child only when the hot flag actually changed, so the
    /// arrow's glyph color follows the button.
    /// </summary>
    protected override void OnStateChanged(ElementFlags oldFlags)
    {
      if (this.IsHot == ((oldFlags & ElementFlags.Hot) == ElementFlags.Hot))
        return;
      this.m_arrow.IsHot = this.IsHot;
    }
  }

  /// <summary>
  /// Mirrors YearArrowButton but uses month glyphs, a fixed 16 by 13 theme size, and month steps on
  /// the displayed month.
  /// </summary>
  private class MonthArrowButton : RepeatButtonElement
  {
    private CalendarPanel m_calendarPane;
    private Element m_arrow;
    private int m_change;

    internal MonthArrowButton(CalendarPanel calendarPane, int change)
    {
      this.m_calendarPane = calendarPane;
      this.m_change = change;
      this.m_arrow = new Element();
      this.Children.Add(this.m_arrow);
    }

    protected override bool UpdateStyle(DynamicStyle style, Element e)
    {
      RibbonStyle caller = ((RibbonStyler) style.Owner).AppliedStyle;
      if (!(style.Name == "PrevNextArrow"))
        return false;
      StyleColor sc;
      if (this.IsPressed)
        sc = StyleColor.CalendarArrowGlyphPressed;
      else
        sc = this.IsHot ? StyleColor.CalendarArrowGlyphHot : StyleColor.CalendarArrowGlyph;
      style.BackImage = caller.GlyphSet.GetColored(this.m_change < 0 ? StyleGlyph.PrevMonthArrowSmall : StyleGlyph.NextMonthArrowSmall, caller.ColorSet[sc], style.RightToLeft);
      return true;
    }

    internal void ApplyXCalendarStyles(RibbonStyler ct)
    {
      RibbonStyle caller = ct.AppliedStyle;
      Size size;
      if (this.m_change < 0)
      {
        this.Style = ct[XCalendarStyles.PrevButton];
        size = caller.GlyphSet.GetSize(StyleGlyph.PrevMonthArrow);
      }
      else
      {
        this.Style = ct[XCalendarStyles.NextButton];
        size = caller.GlyphSet.GetSize(StyleGlyph.NextMonthArrow);
      }
      this.Size = this.Style.Inflate(size);
      this.m_arrow.Style = ct[XCalendarStyles.PrevNextArrow];
      this.m_arrow.Size = size;
    }

    internal void ApplyCalendarStyles(RibbonThemeSet xpview)
    {
      this.Style = xpview[CalendarStyles.ImageCell];
      this.Size = DpiHelper.ToDeviceSize(16, 13);
      if (this.m_change < 0)
        this.m_arrow.Style = xpview[CalendarStyles.PrevMonth];
      else
        this.m_arrow.Style = xpview[CalendarStyles.NextMonth];
      this.m_arrow.Size = DpiHelper.ScaleSize(this.m_arrow.Style.BackImage.Size);
    }

    protected override void OnClick() => this.m_calendarPane.DoPrevNextMonth(this.m_change, false);

    protected override void OnStateChanged(ElementFlags oldFlags)
    {
      if (this.IsHot == ((oldFlags & ElementFlags.Hot) == ElementFlags.Hot))
        return;
      this.m_arrow.IsHot = this.IsHot;
    }
  }

  /// <summary>
  /// Shows the displayed month in the "Y" year-month pattern of the picker's DateFormatInfo.
  /// FillMonth calls it on every refill, so it always follows CurrentMonth.
  /// </summary>
  private class CaptionElement : TextElement
  {
    private CalendarPanel m_calendarPane;

    internal CaptionElement(CalendarPanel calendarPane) => this.m_calendarPane = calendarPane;

    internal void RefreshCaption()
    {
      this.Text = this.m_calendarPane.CurrentMonth.ToString("Y", (IFormatProvider) this.m_calendarPane.DatePicker.DateFormatInfo);
    }
  }

  internal partial class DayCell2 : ValueElement
  {
    private CalendarPanel m_calendarPane;
    private System.DateTime m_date;

    public DayCell2(CalendarPanel calendarPane)
    {
      this.m_calendarPane = calendarPane;
      this.HitTestable = true;
      this.Focusable = false;
    }

    /// <summary>
    /// Setting Date also sets Value to the day of the month, which is the number the cell shows;
    /// the full date stays in m_date for the comparisons in the style methods.
    /// </summary>
    public System.DateTime Date
    {
      set
      {
        this.Value = (object) value.Day;
        this.m_date = value;
      }
      get => this.m_date;
    }

    /// <summary>
    /// Only the left button selects. The pressed state is cleared first, so the cell styling no
    /// longer shows the press. A trailing day is ignored when its year is 2 or lower or 9998 or
    /// higher, which keeps a selection out of the grid's spill-over at the ends of the supported
    /// range. Otherwise the date is picked and the drop-down is closed.
    /// </summary>
    public override void OnMouseUp(MouseEventArgs e)
    {
      if (e.Button != MouseButtons.Left)
        return;
      this.IsPressed = false;
      System.DateTime date = this.Date;
      if ((date.Year <= 2 || date.Year >= 9998) && date.Month != this.m_calendarPane.m_currMonth.Month)
        return;
      DatePickerItem datePicker = this.m_calendarPane.DatePicker;
      datePicker.PickedDate = date;
      datePicker.DeactivateDropDown();
    }
  }

  /// <summary>
  /// The bottom link shows a sample box in today's style next to the localized today text. Clicking
  /// it goes through CheckDateChanged, so it either picks today or resets the view to it.
  /// </summary>
  private class TodayButton : ButtonElement
  {
    private CalendarPanel m_calendarPane;
    private RowPanel m_demoRow;
    private TextElement m_demoText;

    internal TodayButton(CalendarPanel calendarPane)
    {
      this.m_calendarPane = calendarPane;
      this.m_demoRow = new RowPanel();
      this.m_demoText = new TextElement();
      this.Children.Add((Element) this.m_demoRow);
      this.Children.Add((Element) this.m_demoText);
    }

    /// <summary>
    /// Handles only DayToday, giving the sample box the today border. Unlike the pane's version of
    /// this style, it sets no text color.
    /// </summary>
    protected override bool UpdateStyle(DynamicStyle style, Element e)
    {
      RibbonStyle caller = ((RibbonStyler) style.Owner).AppliedStyle;
      if (!(style.Name == "DayToday"))
        return false;
      style.Border = DpiHelper.ToDeviceThickness(1);
      style.BorderBrush = caller.ColorSet.GetBrush(StyleColor.DayTodayBorder);
      return true;
    }

    /// <summary>
    /// With an empty DateFormat, the date text falls back to ToShortDateString, which uses the
    /// current culture and not the picker's DateFormatInfo. The sample box has a fixed 24 by 15
    /// size.
    /// </summary>
    internal void ApplyXCalendarStyles(RibbonStyler ct)
    {
      this.Style = ct[XCalendarStyles.TodayDemo];
      this.m_demoRow.Style = ct[XCalendarStyles.DayToday];
      this.m_demoRow.Size = new Size(24, 15);
      this.m_demoText.Style = ct[XCalendarStyles.TodayDemoText];
      string todayFormat = this.m_calendarPane.m_month.DateFormat;
      System.DateTime now = System.DateTime.Now.Date;
      string str = todayFormat.Length == 0 ? now.ToShortDateString() : now.ToString(todayFormat);
      this.m_demoText.Text = string.Format(Strings.Calendar.Today, (object) str);
    }

    internal void ApplyCalendarStyles(RibbonThemeSet xpview)
    {
      this.Style = xpview[CalendarStyles.TodayDemo];
      this.m_demoRow.Style = xpview[CalendarStyles.DayToday];
      this.m_demoRow.Size = new Size(24, 15);
      this.m_demoText.Style = xpview[RibbonStyles.InnerText];
      string todayFormat = this.m_calendarPane.m_month.DateFormat;
      System.DateTime now = System.DateTime.Now.Date;
      string str = todayFormat.Length == 0 ? now.ToShortDateString() : now.ToString(todayFormat);
      this.m_demoText.Text = string.Format(Strings.Calendar.Today, (object) str);
    }

    protected override void OnClick() => this.m_calendarPane.CheckDateChanged();
  }
}
