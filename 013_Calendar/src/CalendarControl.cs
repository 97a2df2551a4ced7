/*
 * Shows a panel of one or more month views that follow a shared CalendarContext, and keeps them in
 * step with it. Property-change events from the context, its selection and the theme manager all
 * lead to one of a few actions: a full rebuild through Refresh, a lighter refresh of days or
 * arrows, or just marking the layout dirty. Refresh keeps one MonthView per visible month in a
 * list sorted by month start date, and keeps the today link as the last child. Layout measures the
 * children, works out how many months fit, and runs Refresh again if that number changes.
 * LayoutChildren and AlignChildren then place the months in rows or columns, with right-to-left
 * handled in each. BeginUpdate and EndUpdate hold off refreshes so that a batch of changes causes
 * a single rebuild.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using C1.Framework;
using C1.Win.Calendar;
using C1.CalendarView;

internal partial class CalendarControl : C1.Framework.BasePanel, IHostedControl, IDisposable, C1.Framework.Accessibility.IAccessibleElementsHolder
{
    /// <summary>
    /// Gap in pixels between neighbouring month panels, and between the last row and the today
    /// link.
    /// </summary>
    private const int MonthSpacing = 10;
    private TodayLink _todayLink;
    private readonly TintedImageLoader _imageCache;
    private CalendarContext _calendarInfo;
    private EraInfo2[] _dayNames;
    private EraInfo2[] _monthNames;
    /// <summary>
    /// Number of months asked for by the context; _visibleMonths is how many of them actually fit,
    /// and it never goes above this value once Layout has run.
    /// </summary>
    private int _calendarDimensions;
    private int _visibleMonths;
    /// <summary>
    /// Largest width and height among the children, measured in Layout and used as the grid cell
    /// size by every placement method.
    /// </summary>
    private int _itemWidth;
    private int _itemHeight;
    private int _todayLinkHeight;
    private int _columns;
    /// <summary>
    /// Month panels keyed by the start date of their month, so Values and Keys are in date order;
    /// index 0 is the earliest month shown.
    /// </summary>
    private System.Collections.Generic.SortedList<System.DateTime, MonthView> _monthPanels;
    private int _maxColumns;
    /// <summary>
    /// Nesting depth of BeginUpdate calls; Refresh does nothing while it is above zero.
    /// </summary>
    private int _refreshing;
    private bool _verticalLayout;
    private ThemeManagerBase _themeSource;
    private DayStyleProvider _styleProvider;
    private CaptionFormatter _captionFormatter;
    private bool _layoutEnabled;
    /// <summary>
    /// Set again only by the constructor, so UpdateAutoWidth runs on the month panels during the
    /// first Layout only.
    /// </summary>
    private bool _rectsAreDirty;
    /// <summary>
    /// Becomes true on the first RequestUpdate, which makes later calls do nothing.
    /// </summary>
    private bool _isVisible;

    public CalendarControl(CalendarContext context, DayStyleProvider styleProvider, ThemeManagerBase themeSource)
    {
        this._layoutEnabled = true;
        this._rectsAreDirty = true;
        Focusable = true;
        ShowFocusRectangle = false;
        HitTestable = true;
        _refreshing = 0;

        _imageCache = new TintedImageLoader();
        _styleProvider = styleProvider;
        Style = new C1.Framework.Style();

        _calendarInfo = context;
        // Sets the context's current time once, at construction.
        _calendarInfo.Now = DateTime.Now;
        _monthPanels = new System.Collections.Generic.SortedList<System.DateTime, MonthView>(1);
        // The caption formatter must exist before _monthNames is read from it and before any event
        // can ask for captions.
        _captionFormatter = new CaptionFormatter(_calendarInfo.Selection.ControlLayout, String.Empty);
        _monthNames = _captionFormatter.MonthNames;

        // The context and its Selection share one handler, so a property name from either source
        // goes through the same switch.
        _calendarInfo.PropertyChanged += _calendarInfo_PropertyChanged;
        _dayNames = _calendarInfo.GetDayNames();
        _calendarInfo.Selection.PropertyChanged += _calendarInfo_PropertyChanged;
        // _visibleMonths starts at 0 and there are no panels yet, so the setter records the count
        // and updates the context without rebuilding anything.
        this.VisibleMonths = _calendarDimensions = _calendarInfo.CalendarDimensions;
        _themeSource = themeSource;
        _themeSource.PropertyChanged += ThemeSource_PropertyChanged;
        _columns = 1;

        // The today link is created here but only added to Children by MarkTodaySection, which
        // runs during Refresh.
        _todayLink = new TodayLink(_calendarInfo.TodayFormat, this) { ShowHotkeyPrefix = false };
    }
    /// <summary>
    /// Runs Refresh(false) the first time only; after that _isVisible stays true.
    /// </summary>
    internal void RequestUpdate()
    {
        if (!_isVisible)
        {
            _isVisible = true;
            Refresh(false);
        }
    }
    /// <summary>
    /// Skips null entries, then empties the list; it does not remove the panels from Children.
    /// </summary>
    void DisposeMonths()
    {
        if (_monthPanels != null)
        {
            foreach (MonthView month in _monthPanels.Values.Where(el => el != null))
            {
                month.Dispose();
            }
            _monthPanels.Clear();
        }
    }

    /// <summary>
    /// After the first call _calendarInfo is null, so a second call does nothing. The theme handler
    /// is unhooked only inside that check.
    /// </summary>
    public void Dispose()
    {
        if (_calendarInfo != null)
        {
            if (_calendarInfo.Selection != null)
            {
                _calendarInfo.Selection.PropertyChanged -= _calendarInfo_PropertyChanged;
            }
            _calendarInfo.PropertyChanged -= _calendarInfo_PropertyChanged;
            _themeSource.PropertyChanged -= ThemeSource_PropertyChanged;
            _calendarInfo = null;
            DisposeMonths();
        }
    }

    private void ThemeSource_PropertyChanged(object sender, System.ComponentModel.PropertyChangedEventArgs e)
    {
        Refresh(true);
    }

    /// <summary>
    /// Sends each changed property to the cheapest update that still shows it correctly; names that
    /// are not listed are ignored.
    /// </summary>
    private void _calendarInfo_PropertyChanged(object sender, PropertyChangedEventArgs e)
    {
        string propName = e.PropertyName;
        switch (propName)
        {
            case "AutoSize":
                Refresh(false);
                break;
            // Only the navigation panels are rebuilt; the month panels themselves stay in place.
            case "PeriodSelectionType":
                foreach (var monthPanel in _monthPanels.Values)
                {
                    monthPanel.NavigationPanel.BuildPanels();
                }
                break;
            case "TodayFormat":
                MarkTodaySection();
                break;
            case "CaptionFormat":
                _captionFormatter.MonthHeaderFormat = _calendarInfo.CaptionFormat;
                _monthNames = _captionFormatter.MonthNames;
                Refresh(true);
                break;
            case "Calendar":
            case "CurrentCulture":
                _dayNames = _calendarInfo.GetDayNames();
                _captionFormatter.Initialize();
                _monthNames = _captionFormatter.MonthNames;
                Refresh(true);
                break;
            case "DisabledDates":
                RefreshDays(_calendarInfo.Selection.DisabledDates);
                break;
            case "AnnuallyBoldedDates":
                RefreshDays(_calendarInfo.Selection.AnnuallyBoldedDates);
                break;
            case "BoldedDates":
                RefreshDays(_calendarInfo.Selection.BoldedDates);
                break;
            // In selection format the captions show the selected date, so every panel is rebuilt;
            // otherwise only the affected day cells are restyled.
            case "SelectedDates":
                if (Context.IsSelectionFormat)
                {
                    Refresh(true);
                }
                else
                {
                    RefreshDays(_calendarInfo.Selection.SelectedDates);
                }
                break;
            case "DayNameLength":
            case "FirstDayOfWeek":
                _dayNames = _calendarInfo.GetDayNames();
                Refresh(true);
                break;
            // Updates both the requested count and the shown count, then rebuilds; a later Layout
            // may lower the shown count to what fits.
            case "CalendarDimensions":
                var calendarDimensions = _calendarInfo.CalendarDimensions;
                _calendarDimensions = calendarDimensions;
                VisibleMonths = calendarDimensions;
                Refresh(true);
                break;
            case "MonthTitlePosition":
            case "CurrentMonth":
            case "ShowToday":
            case "ShowWeekNumbers":
            case "DayTitlePosition":
            case "CurrentMonthDisplayOffset":
            case "MaxDate":
            case "MinDate":
                Refresh(true);
                break;
            case "ShowArrowButtons":
                RefreshArrowButtons();
                break;
            case "RightToLeft":
            case "RightToLeftLayout":
                RefreshRTL();
                break;
            case "CalendarWeekRule":
            case "Styles":
                Refresh(true);
                break;
            // Work days only change how days are styled, so the theme is applied again without
            // rebuilding the panels.
            case "WorkDays":
                RefreshTheme();
                break;
            // Only marks the layout dirty; the panels remain and LayoutChildren places them again
            // in the new direction.
            case "VerticalOrientationLayout":
                _verticalLayout = _calendarInfo.VerticalOrientationLayout;
                SetDirty(true);
                break;
        }
    }

    /// <summary>
    /// Fills the Day, DayName, WeekNumber and Arrow styles from the style provider or the current
    /// theme. Brush, fore colour and border brush are copied only when one of these matched; any
    /// other style falls through to the base class.
    /// </summary>
    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        C1.Framework.Style commonStyle = null;
        if (style.Name == "Day")
        {
            // The provider's style is changed by ApplyDayStyle before its border is copied, so the
            // context's per-day settings win over the provider's defaults.
            CalendarDay day = ((CalendarDayElement)element).Day;
            commonStyle = _styleProvider.GetStyle(day);
            ApplyDayStyle(day, commonStyle);
            style.Border = commonStyle.Border;
        }
        // Day-name titles get a border on one side only; its width comes from the theme's bottom
        // border, and TitleLocation chooses the side.
        if (style.Name == "DayName")
        {
            commonStyle = _themeSource.CalendarTheme.Titles.Day.GetStyle();
            style.BackImage = commonStyle.BackImage;
            switch (_calendarInfo.TitleLocation)
            {
                case C1.CalendarView.Position.Bottom:
                    style.Border = new C1.Framework.Thickness(0, commonStyle.Border.Bottom, 0, 0);
                    break;
                case C1.CalendarView.Position.Left:
                    style.Border = new C1.Framework.Thickness(0, 0, commonStyle.Border.Bottom, 0);
                    break;
                case C1.CalendarView.Position.Right:
                    style.Border = new C1.Framework.Thickness(commonStyle.Border.Bottom, 0, 0, 0);
                    break;
                case C1.CalendarView.Position.Top:
                    style.Border = new C1.Framework.Thickness(0, 0, 0, commonStyle.Border.Bottom);
                    break;
            }
        }
        if (style.Name == "WeekNumber")
        {
            commonStyle = _themeSource.CalendarTheme.Titles.Week.GetStyle();
            switch (_calendarInfo.TitleLocation)
            {
                case C1.CalendarView.Position.Bottom:
                    style.Border = new C1.Framework.Thickness(0, 0, commonStyle.Border.Bottom, 0);
                    break;
                case C1.CalendarView.Position.Left:
                    style.Border = new C1.Framework.Thickness(0, 0, 0, commonStyle.Border.Bottom);
                    break;
                case C1.CalendarView.Position.Right:
                    style.Border = new C1.Framework.Thickness(0, 0, 0, commonStyle.Border.Bottom);
                    break;
                case C1.CalendarView.Position.Top:
                    style.Border = new C1.Framework.Thickness(0, 0, commonStyle.Border.Bottom, 0);
                    break;
            }
        }
        // Uses the hot variant of the next or previous arrow style while the pointer is over the
        // element.
        if (style.Name == "Arrow")
        {
            if (((NavigationArrow)style.Owner).IsNext)
            {
                commonStyle = _themeSource.CalendarTheme.NavigationButtons.ArrowNext.GetStyle();
                if (element.IsHot)
                {
                    commonStyle = commonStyle.Hot;
                }
            }
            else
            {
                commonStyle = _themeSource.CalendarTheme.NavigationButtons.ArrowPrevious.GetStyle();
                if (element.IsHot)
                {
                    commonStyle = commonStyle.Hot;
                }
            }
        }
        if (commonStyle != null)
        {
            style.BackBrushProvider = commonStyle.BackBrushProvider;
            style.ForeColor = commonStyle.ForeColor;
            style.BorderBrush = commonStyle.BorderBrush;
            return true;
        }
        return base.UpdateStyle(style, element);
    }

    /// <summary>
    /// Places the month panels in a grid of _itemWidth by _itemHeight cells separated by
    /// MonthSpacing. It runs only while the control is dirty, and the today link is skipped because
    /// RefreshTodayLinkLayout places it.
    /// </summary>
    protected override void LayoutChildren(System.Drawing.Graphics g)
    {
        if (IsDirty)
        {
            Rectangle rect = this.ContentBounds;
            System.Drawing.Point location = rect.Location;
            int columnCount = 0;
            C1.Framework.ElementList children = this.Children;

            if (RightToLeft)
            {
                if (_verticalLayout)
                {
                    // In right-to-left mode placement starts at the right edge of the content
                    // area, and each child is set at location.X minus its width so its right edge
                    // lines up with the column.
                    location.X += rect.Width;

                    foreach (C1.Framework.Element child in children)
                    {
                        if (child is TodayLink)
                        {
                            continue;
                        }
                        // check if the vertical calendar display fits the view
                        if (location.Y + _itemHeight + MonthSpacing + _todayLinkHeight > rect.Height && columnCount > 0)
                        {
                            columnCount = 0;
                            location.X -= _itemWidth + MonthSpacing;
                            location.Y = rect.Y;
                        }
                        // A new column is started only once the current one has a child
                        // (columnCount > 0), so a single month taller than the view is still
                        // placed.
                        child.Location = new Point(location.X - child.Width, location.Y);
                        columnCount++;

                        // A child with zero height does not move the cursor, so the next month
                        // takes its place.
                        if (child.Height > 0)
                        {
                            location.Offset(0, (_itemHeight + MonthSpacing));
                        }
                    }
                }
                else
                {
                    location.X += rect.Width;
                    int x = location.X;
                    foreach (C1.Framework.Element child in children)
                    {
                        if (child is TodayLink)
                        {
                            continue;
                        }
                        // check if the horizontal calendar display fits the view or the quantity of elements in the horizontal line exceeds MaxColumns setting

                        if ((columnCount > 0 && location.X - _itemWidth < rect.X)
                            || (MaxColumns > 0 && columnCount == _columns))
                        {
                            columnCount = 0;
                            location.Y += _itemHeight + MonthSpacing;
                            location.X = x;
                        }
                        // Example: with MaxColumns 2 and _columns 2, the third month resets X to
                        // the right edge and moves down by _itemHeight + MonthSpacing.
                        child.Location = new Point(location.X - child.Width, location.Y);
                        columnCount++;

                        if (child.Width > 0)
                        {
                            location.Offset(-_itemWidth - MonthSpacing, 0);
                        }
                    }
                }
            }
            else
            {
                foreach (C1.Framework.Element child in children)
                {
                    if (child is TodayLink)
                    {
                        continue;
                    }
                    // Vertical layout fills a column from top to bottom. A new column starts when
                    // the next month plus the today link would go past the content height.
                    if (_verticalLayout)
                    {
                        // check if the vertical calendar display fits the view
                        if (location.Y + _itemHeight + MonthSpacing + _todayLinkHeight > rect.Height && columnCount > 0)
                        {
                            columnCount = 0;
                            location.X += _itemWidth + MonthSpacing;
                            location.Y = rect.Y;
                        }
                        child.Location = location;
                        columnCount++;

                        if (child.Height > 0)
                        {
                            location.Offset(0, (_itemHeight + MonthSpacing));
                        }
                    }
                    else
                    {
                        // check if the horizontal calendar display fits the view or the quantity of elements in the horizontal line exceeds MaxColumns setting
                        if ((columnCount > 0 && location.X + _itemWidth > rect.Width)
                            || (MaxColumns > 0 && columnCount == _columns))
                        {
                            // A new row starts when the next month would cross the right edge, or
                            // when MaxColumns is set and the row already holds _columns months.
                            columnCount = 0;
                            location.Y += _itemHeight + MonthSpacing;
                            location.X = rect.X;
                        }
                        child.Location = location;
                        columnCount++;

                        if (child.Width > 0)
                        {
                            location.Offset(_itemWidth + MonthSpacing, 0);
                        }
                    }
                }
            }
        }
    }

    /// <summary>
    /// Aligns each row (horizontal layout) or column (vertical layout) of months inside the content
    /// area by the theme's alignment. It expects the today link, when shown, to be the last child.
    /// </summary>
    protected override void AlignChildren(System.Drawing.Graphics g)
    {
        if (HasChildren)
        {
            Rectangle rc = ContentBounds;
            int count = this.Children.Count;
            // Inflate with a negative height shrinks the area by the link height at both top and
            // bottom, leaving room for the link.
            if (Context.ShowToday)
            {
                count = this.Children.Count - 1;
                rc.Inflate(0, -_todayLink.Height);
            }
            C1.Framework.Alignment valign = _themeSource.CalendarTheme.Common.VerticalAlignment;
            C1.Framework.Alignment halign = _themeSource.CalendarTheme.Common.HorizontalAlignment;

            // A group starts at index start, and a new one begins when a child's Top (rows) or
            // Left (columns) moves past the group's. Right-to-left columns move leftward, so there
            // a smaller Left starts a new group.
            int start = 0;
            int line = Children[start].Top;
            int left = Children[start].Left;

            // align the months in the date picker 
            for (int i = 0; i < count; i++)
            {
                var childTop = Children[i].Top;
                var childLeft = Children[i].Left;

                if (childTop > line && !_verticalLayout)
                {
                    AlignHorizontally(rc, halign, start, i - start);
                    start = i;
                    line = childTop;
                }
                if ((childLeft > left && !RightToLeft) || (childLeft < left && RightToLeft))
                {
                    if (_verticalLayout)
                    {
                        AlignVertically(rc, valign, start, i - start);
                        start = i;
                        left = childLeft;
                    }
                }
            }
            // The last group has no following child to close it, so it is aligned after the loop.
            if (_verticalLayout)
            {
                AlignVertically(rc, valign, start, count - start);
            }
            else
            {
                AlignHorizontally(rc, halign, start, count - start);
            }

            // The link is placed after the months are aligned, because its position depends on
            // where they ended up.
            if (Context.ShowToday)
            {
                RefreshTodayLinkLayout();
            }
        }
    }

    /// <summary>
    /// Measures the children, fits as many months as the content area allows, and rebuilds when
    /// that count changes. The loop runs at most twice: the second pass measures the panels that
    /// Refresh added or removed.
    /// </summary>
    public override void Layout(Graphics g)
    {
        if (_rectsAreDirty)
        {
            _rectsAreDirty = false;
            foreach (var monthPanel in _monthPanels.Values)
            {
                monthPanel.UpdateAutoWidth();
            }
        }
        // Both sizes are reset so that the maximum is taken again from the current children.
        this._itemWidth = this._itemHeight = 0;
        int visibleColumns = this._columns;

        for (int iteration = 0; iteration < 2; iteration++)
        {
            foreach (C1.Framework.Element child in this.Children)
            {
                if (child.IsDirty)
                    child.Layout(g);

                this._itemHeight = System.Math.Max(this._itemHeight, child.Height);
                this._itemWidth = System.Math.Max(this._itemWidth, child.Width);
                if (child is TodayLink)
                {
                    _todayLinkHeight = child.Height;
                }
            }

            Rectangle rcContent = ContentBounds;
            // Nothing is computed until both the content area and the measured cell have a
            // positive size.
            if (rcContent.Width > 0 && rcContent.Height > 0 && _itemHeight > 0 && _itemWidth > 0)
            {
                var commonStyle = this.Theme.Common;
                // Vertical space left over after the common border, margins and padding, plus the
                // today link when it is shown.
                int headerHeight = commonStyle.Border.Height + commonStyle.Margins.Height + commonStyle.Padding.Height + (Context.ShowToday ? _todayLink.Height : 0);
                int headerWidth = commonStyle.Border.Width + commonStyle.Margins.Width + commonStyle.Padding.Width;
                int rows;
                // Example for AutoSize: 6 months with MaxColumns 0 uses 4 columns, so calendarRows
                // = (6 + 3) / 4 = 2, and the control is sized to 4 cells across and 2 down, plus
                // the header.
                if (_calendarInfo.AutoSize)
                {
                    int columns = MaxColumns > 0 ? MaxColumns : 4;
                    int calendarRows = (this._calendarDimensions + columns - 1) / columns;
                    _columns = calendarRows > 1 ? columns : this._calendarDimensions;

                    var newSize = new Size((_itemWidth + MonthSpacing) * _columns + headerWidth, (_itemHeight + MonthSpacing) * calendarRows + headerHeight);
                    SetSize(newSize);
                    // The hosting form control is resized only when it is not docked, since a
                    // docked control takes its size from its container.
                    if (HostControl.Parent.Dock == System.Windows.Forms.DockStyle.None)
                    {
                        HostControl.Parent.Size = newSize;
                    }
                }
                // Adding MonthSpacing before dividing accounts for the gap that is not needed
                // after the last cell. Example: height 300, header 30 and item height 150 give
                // (300 + 10 - 30) / 160 = 1 row.
                rows = System.Math.Max(1, (rcContent.Height + MonthSpacing - headerHeight) / (_itemHeight + MonthSpacing));
                _columns = System.Math.Max(1, (rcContent.Width + MonthSpacing) / (_itemWidth + MonthSpacing));
                if (MaxColumns > 0)
                {
                    _columns = System.Math.Min(MaxColumns, _columns);
                }
                // The shown count is limited both by the grid capacity and by the requested number
                // of months.
                int newVisibleValue = System.Math.Min(rows * _columns, this._calendarDimensions);

                // A rebuild is needed when the fitted count changes, or when MaxColumns is set and
                // the column count changed.
                if (newVisibleValue != this._visibleMonths || ((visibleColumns != _columns) && MaxColumns > 0))
                {
                    this.VisibleMonths = newVisibleValue;
                    if (_verticalLayout)
                    {
                        // In vertical layout the columns come from the rows: 5 months in 2 rows
                        // give (5 + 1) / 2 = 3 columns.
                        _columns = rows > this._visibleMonths ? 1 : (this._visibleMonths + rows - 1) / rows;
                    }
                    else
                    {
                        _columns = _columns > this._visibleMonths ? this._visibleMonths : _columns;
                    }
                    // Refresh(false) keeps panels that are still in view and only adds or removes
                    // the difference before the second pass.
                    Refresh(false);
                }
                else
                {
                    // Same count and same columns means the layout is stable. If only the columns
                    // changed, the arrows are moved, because the last month of the first row has
                    // changed.
                    if (visibleColumns == _columns)
                    {
                        break;
                    }
                    RefreshArrowButtons();
                    break;
                }
            }
        }
        // Every child, the today link included, gets the common cell width, and the panels that
        // this made dirty are then laid out again.
        foreach (C1.Framework.Element monthPanel in this.Children)
        {
            monthPanel.Width = this._itemWidth;
        }
        foreach (C1.Framework.Element monthPanel in this.Children)
        {
            if (monthPanel.IsDirty)
                monthPanel.Layout(g);
        }
        base.Layout(g);
    }
    /// <summary>
    /// Gets the first month view corresponding with a specified date.
    /// </summary>
    /// <param name="date">Date to look for.</param>
    /// <returns>First month view which matches the specified date.</returns>
    public MonthView FindMonth(DateTime date)
    {
        // Returns null when no shown month matches under the context's precision comparison.
        return _monthPanels.Values.FirstOrDefault(x => _calendarInfo.CompareAccordingToPrecision(date, x.Month));
    }
    public void ApplyDayStyle(CalendarDay day, C1.Framework.Style style)
    {
        this.Context.SetDayStyle(day, style, this.ThemeSource);
    }

    public void FocusMonth(bool doRefresh = true)
    {
        // Acts only on the first panel that has an open navigator; when none is open nothing
        // happens.
        var monthPanel = _monthPanels.Values.FirstOrDefault(x => x.NavigationPanel.AnyNavigatorOpen);
        monthPanel?.NavigationPanel.SetNavigatorsOpen(doRefresh);
    }

    public bool HasSelectedMonth
    {
        get { return _monthPanels.Values.Where(x => x.NavigationPanel.AnyNavigatorOpen).Count() > 0; }
    }

    /// <summary>
    /// Zero when the today link is hidden, otherwise the link height plus one MonthSpacing gap.
    /// </summary>
    internal int TodayAreaHeight
    {
        get
        {
            if (!Context.ShowToday)
                return 0;
            return _todayLink.Height + MonthSpacing;
        }
    }

    /// <summary>
    /// A height of an elements of displayed calendar.
    /// </summary>
    internal int AccessibilityHelper
    {
        get
        {
            return _itemHeight;
        }
    }

    /// <summary>
    /// A width of an elements of displayed calendar.
    /// </summary>
    internal int ItemWidth
    {
        get
        {
            return _itemWidth;
        }
    }

    /// <summary>
    /// Setting a new value updates Context.VisibleMonthCount too and, once panels exist, rebuilds
    /// them all.
    /// </summary>
    internal int VisibleMonths
    {
        get
        {
            return _visibleMonths;
        }
        set
        {
            if (_visibleMonths != value)
            {
                this.Context.VisibleMonthCount = _visibleMonths = value;
                // When the count shrinks, the last panel that stays in view is told to adjust its
                // layout before the rebuild.
                if (_monthPanels.Count > _visibleMonths)
                {
                    _monthPanels.Values[_visibleMonths - 1].AdjustLayout();
                }
                if (_monthPanels.Count > 0)
                {
                    Refresh(true);
                }
            }
        }
    }

    internal bool LayoutEnabled
    {
        get { return _layoutEnabled; }
        set { _layoutEnabled = value; }
    }

    public EraInfo2[] Captions
    {
        get { return _monthNames; }
    }

    public CalendarContext Context
    {
        get { return _calendarInfo; }
    }

    public CaptionFormatter CaptionFormatter
    {
        get { return _captionFormatter; }
    }

    public C1.Win.Calendar.UI.CalendarTheme Theme
    {
        get { return _themeSource.CalendarTheme; }
    }

    public ThemeManagerBase ThemeSource
    {
        get { return _themeSource; }
    }

    public DayStyleProvider StyleProvider
    {
        get { return _styleProvider; }
    }

    public CalendarDataSource DataSource
    {
        get { return _calendarInfo.Selection; }
    }

    /// <summary>
    /// Maximum number of calendars that are displayed in one row of calendars.
    /// </summary>
    public int MaxColumns
    {
        get
        {
            return _maxColumns;
        }
        set
        {
            if (_maxColumns != value)
            {
                _maxColumns = value;
                // Only marks the control dirty; Layout applies the new limit on its next pass.
                SetDirty(true);
            }
        }
    }

    /// <summary>
    /// Reads and writes the today link's ShowHotkeyPrefix flag.
    /// </summary>
    public bool TodayVisible
    {
        get { return _todayLink.ShowHotkeyPrefix; }
        set { _todayLink.ShowHotkeyPrefix = value; }
    }

    public bool IsTodayMnemonic(char charCode)
    {
        return _todayLink.IsMnemonicMatch(charCode);
    }

    /// <summary>
    /// Returns null when the point hits anything other than a day cell; GetWeekAt does the same for
    /// week-number cells.
    /// </summary>
    public CalendarDay GetDayAt(Point point)
    {
        C1.Framework.Element element = this.HitTest(point);
        if (element is CalendarDayElement)
        {
            return ((CalendarDayElement)element).Day;
        }
        return null;
    }

    public MonthData GetWeekAt(Point point)
    {
        C1.Framework.Element element = this.HitTest(point);
        if (element is WeekNumberElement)
        {
            return ((WeekNumberElement)element).Week;
        }
        return null;
    }

    public string GetDayName(int index)
    {
        return _dayNames[index].DisplayName;
    }

    public string GetCaption(int index, bool horizontal)
    {
        string caption = _captionFormatter.GetCaption(index);
        if (!horizontal)
        {
            // For a vertical caption every character is followed by a line break, so "May" becomes
            // three lines with a trailing break.
            return string.Concat(caption.Select(x => string.Concat(x.ToString(), Environment.NewLine)));
        }
        return caption;
    }

    public Image CreateImage(string name, Color color)
    {
        return _imageCache.GetTintedImage(name, color);
    }

    /// <summary>
    /// Setting width 0 with AutoWidth lets the next layout measure the today link again.
    /// </summary>
    public void ResetTodayButtonSize()
    {
        foreach (var monthPanel in _monthPanels.Values)
        {
            monthPanel.ResetCells();
        }
        _todayLink.Width = 0;
        _todayLink.AutoWidth = true;
    }

    /// <summary>
    /// Applies the theme again and refreshes each panel's layout, keeping the existing panels.
    /// </summary>
    private void RefreshTheme()
    {
        if (Style == null)
        {
            Style = new C1.Framework.Style();
        }
        this.Theme.Common.ApplyToStyle(Style);
        foreach (var monthPanel in _monthPanels.Values)
        {
            monthPanel.RefreshLayout();
        }
        MarkTodaySection();
    }

    /// <summary>
    /// Turns each date into a CalendarDay through the data source and gives the whole list to each
    /// panel, so only those day cells are restyled.
    /// </summary>
    private void RefreshDays(System.DateTime[] dates)
    {
        CalendarDataSource selection = _calendarInfo.Selection;
        List<CalendarDay> days = new List<CalendarDay>();
        foreach (DateTime dt in dates)
        {
            days.Add(selection.DateToDay(dt));
        }
        foreach (var monthPanel in _monthPanels.Values)
        {
            monthPanel.RefreshDays(days, selection);
        }
    }

    /// <summary>
    /// Hides every arrow, then shows "previous" on the first month and "next" on one month chosen
    /// from the arrow position and the column count. It expects at least one panel, with the month
    /// views as the first children, ahead of the today link.
    /// </summary>
    private void RefreshArrowButtons()
    {
        bool displayArrows = _calendarInfo.DisplayArrowButtons;
        int temp;

        for (int i = 0; i < _monthPanels.Count; i++)
        {
            ((MonthView)this.Children[i]).SetNavigationVisible(false);
        }

        if (!displayArrows)
        {
            return;
        }
        // reset all the arrows to start position
        _monthPanels.Values[0].SetPrevVisible(true);

        temp = 0;
        // An arrow position of Bottom, or of numeric value 0, puts "next" on the last month of the
        // first row: with 3 columns and 5 panels that is index 2.
        if (_calendarInfo.ArrowLocation == C1.CalendarView.Position.Bottom || (int)_calendarInfo.ArrowLocation == 0)
        {
            temp = this._columns > _monthPanels.Count ? _monthPanels.Count - 1 : this._columns - 1;
        }
        else
        {
            // In every other position "next" goes on the first month of the last row: with 5
            // visible months and 3 columns, rest = 2 and temp = 5 - 2 = 3.
            int rest = _visibleMonths % _columns;
            rest = rest > 0 ? rest : _columns;

            temp = (this._columns < _monthPanels.Count) ? (this._visibleMonths - rest) : 0;
        }
        _monthPanels.Values[temp].SetNextVisible(true);
    }

    private void RefreshRTL()
    {
        // The control is right-to-left only when both RightToLeftLayout and RightToLeft are set,
        // and it is rebuilt only when that result changes.
        bool ltr = _calendarInfo.RightToLeftLayout && _calendarInfo.RightToLeft;
        if (ltr != RightToLeft)
        {
            RightToLeft = ltr;
            Style.RightToLeft = ltr;
            Refresh(true);
        }
    }

    /// <summary>
    /// Brings the panels into line with the context's view range. A rebuild first throws every
    /// panel away; otherwise only panels outside the range are dropped, and missing months are then
    /// added until _visibleMonths panels exist.
    /// </summary>
    private void Refresh(bool requireRebuildChildren = false)
    {
        // Skipped while updates are held by BeginUpdate or while the data source is editing;
        // EndUpdate does the held rebuild.
        if (this._refreshing > 0 || DataSource.IsEditing)
            return;

        if (requireRebuildChildren)
        {
            DisposeMonths();
            this.Children.Clear();
        }

        var viewFirstDate = _calendarInfo.FirstRowInView.Date;
        // The range ends at the normalized end of the last row in view, so a month whose key falls
        // inside the last row is kept.
        var viewLastDate = _calendarInfo.NormalizeDate(DateUtilities.GetRowEnd(_calendarInfo.LastRowInView.Date));
        // Walking backward keeps the remaining indices valid while RemoveAt shifts the list.
        for (int i = _monthPanels.Count - 1; i >= 0; i--)
        {
            if (_monthPanels.Keys[i] < viewFirstDate || (_monthPanels.Keys[i] > viewLastDate))
            {
                var monthPanel = _monthPanels.Values[i];
                this.Children.Remove(monthPanel);
                _monthPanels.RemoveAt(i);
                monthPanel?.Dispose();
            }
        }
        // The link is taken out so that new panels are added ahead of it; MarkTodaySection adds it
        // back as the last child.
        if (this.Children.Contains(_todayLink))
        {
            this.Children.Remove(_todayLink);
        }

        // Moves month by month from the first visible date and adds only the keys that are
        // missing, until the count is reached.
        for (var monthStartDate = viewFirstDate; _monthPanels.Count < this._visibleMonths; )
        {
            if (!_monthPanels.ContainsKey(monthStartDate))
            {
                var guide = _calendarInfo.MonthStart(monthStartDate);
                var monthPanel = new MonthView(this, guide, _calendarInfo.DayOfMonth(monthStartDate), _calendarInfo);
                this.Children.Add(monthPanel);
                _monthPanels.Add(monthStartDate, monthPanel);
                monthPanel.SetDirty(true);
            }
            var nextMonthDate = _calendarInfo.NormalizeMonth(_calendarInfo.AddMonths(monthStartDate, 1));
            // When adding a month and normalizing gives back the same date, no later month exists,
            // so the loop stops instead of running forever.
            if (monthStartDate == nextMonthDate)
            {
                break;
            }
            monthStartDate = nextMonthDate;
        }
        if (Style == null)
        {
            Style = new C1.Framework.Style();
        }
        // Theme, today link and arrows are applied after the panel set is final, because
        // RefreshArrowButtons indexes the new panels.
        this.Theme.Common.ApplyToStyle(Style);
        MarkTodaySection();
        RefreshArrowButtons();
    }

    /// <summary>
    /// Wrapped in BeginUpdate and EndUpdate so that the context's change events during navigation
    /// cause only one rebuild at the end; the next two methods work the same way.
    /// </summary>
    public void ShowPreviousMonth()
    {
        BeginUpdate();
        _calendarInfo.ShowPreviousMonth();
        EndUpdate();
    }
    public void ShowNextMonth()
    {
        BeginUpdate();
        _calendarInfo.ShowNextMonth();
        EndUpdate();
    }
    public void NavigateTo(DateTime date)
    {
        BeginUpdate();
        _calendarInfo.ShowMonth(date);
        EndUpdate();
    }
    /// <summary>
    /// Not wrapped in BeginUpdate and EndUpdate, so any refresh comes from the context's own change
    /// events.
    /// </summary>
    public bool NavigateMonth(bool next)
    {
        return _calendarInfo.NavigateMonth(next);
    }

    /// <summary>
    /// Puts the today link one cell height plus MonthSpacing below the lowest month, treating the
    /// last child as the link.
    /// </summary>
    private void RefreshTodayLinkLayout()
    {
        Rectangle rect = ContentBounds;
        int top = 0;
        int count = this.Children.Count - 1;

        for (int i = 0; i < count; i++)
        {
            if (top < this.Children[i].Top)
            {
                top = this.Children[i].Top;
            }
        }
        C1.Win.Calendar.UI.CommonStyle common = this.Theme.Common;
        // Half of the total horizontal border, margins and padding is used as the inset from the
        // left edge, or from the right edge in right-to-left mode.
        int borderThickness = (common.Border.Width + common.Margins.Width + common.Padding.Width) / 2;
        int left = RightToLeft ? rect.Location.X + rect.Width - this._todayLink.Width - borderThickness : borderThickness;
        int bottom = top + _itemHeight + MonthSpacing;
        _todayLink.Location = new System.Drawing.Point(left, bottom);

        // In horizontal layout the link alone (index count, length 1) is then aligned like a row
        // of months.
        if (!_verticalLayout)
        {
            this.AlignHorizontally(this.ContentBounds, _themeSource.CalendarTheme.Common.HorizontalAlignment, count, 1);
        }
    }

    /// <summary>
    /// Shows or hides the today link to match ShowToday, updating its caption from TodayFormat and
    /// adding it as a child only if it is not already one.
    /// </summary>
    private void MarkTodaySection()
    {
        if (Context.ShowToday)
        {
            _todayLink.Caption = Context.TodayFormat;
            _todayLink.Refresh();

            if (!this.Children.Contains(_todayLink))
            {
                this.Children.Add(_todayLink);
            }
            _todayLink.SetDirty(true);
        }
        else
        {
            this.Children.Remove(_todayLink);
        }
    }

    public void BeginUpdate()
    {
        _refreshing++;
    }

    /// <summary>
    /// Every BeginUpdate needs a matching call; when the count returns to zero the control is fully
    /// rebuilt.
    /// </summary>
    public void EndUpdate()
    {
        _refreshing--;
        if (_refreshing == 0)
        {
            Refresh(true);
        }
    }

    #region IAccessibleElementsHolder Members

    /// <summary>
    /// The accessible elements are the current children: the month panels, plus the today link when
    /// it is shown.
    /// </summary>
    List<C1.Framework.Accessibility.IAccessibleElement> C1.Framework.Accessibility.IAccessibleElementsHolder.GetAccessibleElements()
    {
        return ElementListExtensions.AsAccessibleElements(this.Children);
    }

    #endregion

    /// <summary>
    /// Get the list of month panels from internal sorted list.
    /// </summary>
    internal SortedList<DateTime, MonthView> Months
    {
        // This is the live list; changing it bypasses Refresh.
        get { return _monthPanels; }
    }

    System.Windows.Forms.Control IHostedControl.HostControl
    {
        get
        {
            return HostControl;
        }
    }
}
