/*
 * Lays out one month as a grid. Each MonthData entry gets one line of seven day cells, and the
 * grid also holds a line of day names, an optional week-number line and a navigation panel
 * spanning one edge. The constructor first adds rows and columns for days and day names.
 * CreateNavigationPanel then adds its own row or column spanning the grid built so far, and
 * FillCells places elements using offsets that count that navigation line at index 0 when it is at
 * the top or left. Non-default days are kept in _trackedDays so that RefreshDays can reset their
 * states before applying new ones.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Linq;
using C1.Framework;
using Accessibility = C1.Framework.Accessibility;
namespace C1.Win.Calendar
{
	internal class MonthView : GridPanel, Accessibility.IAccessibleElement, IDisposable
	{
		private CalendarControl _calendar;
		private readonly C1.CalendarView.Position _navigationPosition;
		/// <summary>
		/// Each entry supplies seven days by index 0 to 6, can also be looked up by date, and fills
		/// one grid line.
		/// </summary>
		private readonly MonthData[] _months;
		private readonly bool _showWeekNumbers;
		private readonly C1.CalendarView.Position _dayNamesPosition;
		/// <summary>
		/// Day cells whose state is not default. RefreshDays resets these through the tracker
		/// before applying a new list.
		/// </summary>
		private HashSet<CalendarDay> _trackedDays;
		private bool _disposed;
		private DateTime _month;
		private MonthNavigationPanel _navigationPanel;
		public MonthView(CalendarControl calendar, DateTime month, MonthData[] months, MonthViewLayout layout)
		{
			AccessibleObject = new Accessibility.ElementAccessibleObject(this);
			Month = month;
			_trackedDays = new HashSet<CalendarDay>();
			_calendar = calendar;
			_dayNamesPosition = layout.DayNamesPosition;
			_showWeekNumbers = layout.ShowWeekNumbers;
			_navigationPosition = layout.NavigationPosition;
			_months = months;
			// With day names at the top or bottom, the grid has seven day columns and one row per
			// entry plus a day-name row, and a week-number column when shown. Example: six entries
			// with week numbers give eight columns and seven rows, and a top navigation panel then
			// adds an eighth row spanning all eight columns.
			switch (_dayNamesPosition)
			{
			case C1.CalendarView.Position.Top:
			case C1.CalendarView.Position.Bottom:
				for (int i = 0; i < 7; i++)
				{
					base.Columns.Add();
				}
				for (int i = 0; i < months.Length + 1; i++)
				{
					base.Rows.Add();
				}
				if (_showWeekNumbers)
				{
					base.Columns.Add();
				}
				break;
			// Day names at the left or right transpose the layout: days run down rows, each entry
			// gets a column plus one for day names, and a week-number row is added when shown.
			case C1.CalendarView.Position.Left:
			case C1.CalendarView.Position.Right:
				for (int i = 0; i < 8; i++)
				{
					base.Rows.Add();
				}
				for (int i = 0; i < months.Length + 1; i++)
				{
					base.Columns.Add();
				}
				if (_showWeekNumbers)
				{
					base.Rows.Add();
				}
				break;
			}
			// Must follow the row and column setup, because the navigation cell spans the counts
			// present at that moment. It must also precede FillCells, whose offsets count the
			// navigation line.
			CreateNavigationPanel(month);
			FillCells();
			NavigationPanel.ApplyStyle();
		}
		public DateTime Month
		{
			get
			{
				return _month;
			}
			private set
			{
				_month = value;
			}
		}
		public MonthNavigationPanel NavigationPanel
		{
			get
			{
				return _navigationPanel;
			}
			private set
			{
				_navigationPanel = value;
			}
		}
		/// <summary>
		/// Uses the calendar passed to the constructor. Only when that is null does it search the
		/// element's parents for a CalendarControl and cache the result.
		/// </summary>
		public CalendarControl Calendar
		{
			get
			{
				if (_calendar == null)
				{
					_calendar = (CalendarControl)GetParentOfType(typeof(CalendarControl));
				}
				return _calendar;
			}
		}
		public void SetNavigationVisible(bool visible)
		{
			SetNextVisible(visible);
			SetPrevVisible(visible);
		}
		public void SetNextVisible(bool visible)
		{
			NavigationPanel.NextButton.Visible = visible;
		}
		public void SetPrevVisible(bool visible)
		{
			NavigationPanel.PrevButton.Visible = visible;
		}
		public void RefreshDays(List<CalendarDay> days, DayStateTracker states)
		{
			// The first and last dates shown are rebuilt from year, month and day, so any time of
			// day is dropped before the comparisons below.
			DateTime date = MonthDataHelper.FirstMonth(_months).FirstDay.Date;
			DateTime first = new DateTime(date.Year, date.Month, date.Day);
			date = MonthDataHelper.LastMonth(_months).LastDay.Date;
			DateTime last = new DateTime(date.Year, date.Month, date.Day);
			// Clears every state set by the previous refresh, then keeps only the cells that still
			// report a non-default state after the reset.
			foreach (CalendarDay tracked in _trackedDays)
			{
				states.Reset(tracked);
			}
			_trackedDays = new HashSet<CalendarDay>(from x in _trackedDays
			where !x.IsDefault
			select x);
			foreach (CalendarDay day in days)
			{
				// Days outside the span are skipped, and both ends of the span are inclusive. An
				// in-range day is copied into the matching cell of every entry whose Dates contain
				// it, and that cell is tracked for the next reset.
				if (!(first > day.Date) && !(last < day.Date))
				{
					foreach (MonthData monthData in _months)
					{
						if (Enumerable.Contains(monthData.Dates, day.Date))
						{
							CalendarDay cell = monthData[day.Date];
							cell.Assign(day);
							if (!_trackedDays.Contains(cell))
							{
								_trackedDays.Add(cell);
							}
						}
					}
				}
			}
			// Restyles all cells, turns auto width back on if any style changed, then repaints.
			UpdateAutoWidth();
			base.Invalidate();
		}
		public void RefreshLayout()
		{
			UpdateAutoWidth();
			NavigationPanel.ApplyStyle();
		}
		public void AdjustLayout()
		{
			// Day elements are added only when FillMonthData returns true for these entries and
			// Month, and only into cells that have no element. Existing elements are kept.
			if (Calendar.Settings.FillMonthData(_months, Month))
			{
				switch (_dayNamesPosition)
				{
				case C1.CalendarView.Position.Top:
				case C1.CalendarView.Position.Bottom:
					RefillRows();
					return;
				case C1.CalendarView.Position.Left:
				case C1.CalendarView.Position.Right:
					RefillColumns();
					break;
				default:
					return;
				}
			}
		}
		/// <summary>
		/// Reapplies the current day styles and theme title styles to every day, day-name and
		/// week-number element. ApplyStyle reports whether anything changed, and only then are all
		/// columns and the grid switched back to AutoWidth.
		/// </summary>
		public void UpdateAutoWidth()
		{
			DayStyleProvider dayStyles = Calendar.DayStyles;
			Win.Calendar.UI.CalendarTheme theme = Calendar.Theme;
			bool changed = false;
			foreach (GridRow row in base.Rows)
			{
				foreach (object child in row.Children)
				{
					if (child is CalendarDayElement)
					{
						CalendarDayElement dayElement = (CalendarDayElement)child;
						if (dayElement.ApplyStyle(dayStyles.GetStyle(dayElement.Day)))
						{
							changed = true;
						}
					}
					if (child is DayNameElement && ((DayNameElement)child).ApplyStyle(theme.Titles.Day.GetStyle()))
					{
						changed = true;
					}
					if (child is WeekNumberElement && ((WeekNumberElement)child).ApplyStyle(theme.Titles.Week.GetStyle()))
					{
						changed = true;
					}
				}
			}
			if (changed)
			{
				foreach (Element column in base.Columns)
				{
					column.AutoWidth = true;
				}
				base.AutoWidth = true;
			}
		}
		/// <summary>
		/// Zeroes the width, turns auto width on and marks every cell element dirty.
		/// </summary>
		public void ResetCells()
		{
			Width = 0;
			base.AutoWidth = true;
			foreach (GridRow row in base.Rows)
			{
				foreach (object child in row.Children)
				{
					Element element = (Element)child;
					if (element != null)
					{
						element.SetDirty(true);
					}
				}
			}
		}
		private void RefillRows()
		{
			// Rows before the day cells: one for day names at the top and one for navigation at
			// the top. Columns before them: one for navigation at the left and one for week
			// numbers. Example: day names and navigation both at the top, with week numbers, give
			// firstRow 2 and firstColumn 1.
			int firstRow = 0;
			if (_dayNamesPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
			}
			if (_navigationPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
			}
			int endRow = _months.Length + firstRow;
			int firstColumn = 0;
			if (_navigationPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
			}
			if (_showWeekNumbers)
			{
				firstColumn++;
			}
			int endColumn = firstColumn + 7;
			for (int row = firstRow; row < endRow; row++)
			{
				MonthData monthData = _months[row - firstRow];
				for (int column = firstColumn; column < endColumn; column++)
				{
					CalendarDay day = monthData[column - firstColumn];
					if (base[row, column].Element == null && day.IsVisible)
					{
						base[row, column].Element = CreateDayElement(day);
					}
				}
			}
		}
		/// <summary>
		/// The column-wise mirror of RefillRows. Leading columns count day names and navigation at
		/// the left, and leading rows count navigation at the top and week numbers.
		/// </summary>
		private void RefillColumns()
		{
			int firstColumn = 0;
			if (_dayNamesPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
			}
			if (_navigationPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
			}
			int endColumn = _months.Length + firstColumn;
			int firstRow = 0;
			if (_navigationPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
			}
			if (_showWeekNumbers)
			{
				firstRow++;
			}
			int endRow = firstRow + 7;
			for (int column = firstColumn; column < endColumn; column++)
			{
				MonthData monthData = _months[column - firstColumn];
				for (int row = firstRow; row < endRow; row++)
				{
					CalendarDay day = monthData[row - firstRow];
					if (base[row, column].Element == null && day.IsVisible)
					{
						base[row, column].Element = CreateDayElement(day);
					}
				}
			}
		}
		private void FillCells()
		{
			switch (_dayNamesPosition)
			{
			case C1.CalendarView.Position.Top:
			case C1.CalendarView.Position.Bottom:
				FillRows();
				return;
			case C1.CalendarView.Position.Left:
			case C1.CalendarView.Position.Right:
				FillColumns();
				return;
			default:
				return;
			}
		}
		private void CreateNavigationPanel(DateTime date)
		{
			switch (_navigationPosition)
			{
			case C1.CalendarView.Position.Left:
				NavigationPanel = new MonthNavigationPanel(Calendar, date, false);
				base.Columns.Add();
				base[0, 0].RowSpan = base.Rows.Count;
				base[0, 0].Element = NavigationPanel;
				return;
			case C1.CalendarView.Position.Right:
				NavigationPanel = new MonthNavigationPanel(Calendar, date, false);
				base.Columns.Add();
				base[0, base.Columns.Count - 1].RowSpan = base.Rows.Count;
				base[0, base.Columns.Count - 1].Element = NavigationPanel;
				return;
			case C1.CalendarView.Position.Top:
				NavigationPanel = new MonthNavigationPanel(Calendar, date, true);
				base.Rows.Add();
				base[0, 0].ColSpan = base.Columns.Count;
				base[0, 0].Element = NavigationPanel;
				return;
			case C1.CalendarView.Position.Bottom:
				NavigationPanel = new MonthNavigationPanel(Calendar, date, true);
				base.Rows.Add();
				base[base.Rows.Count - 1, 0].ColSpan = base.Columns.Count;
				base[base.Rows.Count - 1, 0].Element = NavigationPanel;
				return;
			default:
				return;
			}
		}
		private void FillColumns()
		{
			Win.Calendar.UI.CalendarTheme theme = Calendar.Theme;
			int firstColumn = 0;
			// Day names go in column 0 when they are on the left, otherwise in the column after
			// the last entry. Both positions shift by one when the navigation column is on the
			// left.
			int dayNamesColumn = (_dayNamesPosition == C1.CalendarView.Position.Left) ? 0 : _months.Length;
			if (_dayNamesPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
			}
			if (_navigationPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
				dayNamesColumn++;
			}
			int endColumn = _months.Length + firstColumn;
			int firstRow = 0;
			if (_navigationPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
			}
			if (_showWeekNumbers)
			{
				firstRow++;
			}
			int endRow = firstRow + 7;
			for (int column = firstColumn; column < endColumn; column++)
			{
				MonthData monthData = _months[column - firstColumn];
				if (_showWeekNumbers)
				{
					WeekNumberElement weekNumber = new WeekNumberElement(theme.Titles.Week.GetStyle());
					// The week-number row sits just above the first day row; it exists because
					// showing week numbers raised firstRow by one.
					base[firstRow - 1, column].Element = weekNumber;
					weekNumber.Week = monthData;
				}
				for (int row = firstRow; row < endRow; row++)
				{
					base[row, column].Element = CreateDayElement(monthData[row - firstRow]);
				}
			}
			for (int row = firstRow; row < endRow; row++)
			{
				DayNameElement dayName = new DayNameElement(theme.Titles.Day.GetStyle());
				base[row, dayNamesColumn].Element = dayName;
				dayName.Text = Calendar.GetDayName(row - firstRow);
			}
		}
		private C1.Framework.Element CreateDayElement(CalendarDay day)
		{
			// A null or hidden day gets an empty text element, so the cell still holds an element.
			if (day == null || !day.IsVisible)
			{
				return new TextElement();
			}
			CalendarDayElement dayElement = new CalendarDayElement(Calendar, Calendar.DayStyles.GetStyle(day), day);
			// Non-default days are tracked so that the next RefreshDays resets their state.
			if (!day.IsDefault)
			{
				_trackedDays.Add(day);
			}
			return dayElement;
		}
		private void FillRows()
		{
			Win.Calendar.UI.CalendarTheme theme = Calendar.Theme;
			int firstRow = 0;
			// Example: six entries, day names at the bottom and navigation at the top give
			// firstRow 1, day rows 1 to 6 and the day-name row 7.
			int dayNamesRow = (_dayNamesPosition == C1.CalendarView.Position.Top) ? 0 : _months.Length;
			if (_dayNamesPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
			}
			if (_navigationPosition == C1.CalendarView.Position.Top)
			{
				firstRow++;
				dayNamesRow++;
			}
			int endRow = _months.Length + firstRow;
			int firstColumn = 0;
			if (_navigationPosition == C1.CalendarView.Position.Left)
			{
				firstColumn++;
			}
			if (_showWeekNumbers)
			{
				firstColumn++;
			}
			int endColumn = firstColumn + 7;
			for (int row = firstRow; row < endRow; row++)
			{
				MonthData monthData = _months[row - firstRow];
				if (_showWeekNumbers)
				{
					WeekNumberElement weekNumber = new WeekNumberElement(theme.Titles.Week.GetStyle());
					base[row, firstColumn - 1].Element = weekNumber;
					weekNumber.Week = monthData;
				}
				for (int column = firstColumn; column < endColumn; column++)
				{
					base[row, column].Element = CreateDayElement(monthData[column - firstColumn]);
				}
			}
			for (int column = firstColumn; column < endColumn; column++)
			{
				DayNameElement dayName = new DayNameElement(theme.Titles.Day.GetStyle());
				base[dayNamesRow, column].Element = dayName;
				dayName.Text = Calendar.GetDayName(column - firstColumn);
			}
		}
		C1.Framework.Element Accessibility.IAccessibleElement.Element
		{
			get
			{
				return this;
			}
		}
		public AccessibleObject AccessibleObject { get; }
		AccessibleRole Accessibility.IAccessibleElement.Role
		{
			get
			{
				return AccessibleRole.Pane;
			}
		}
		string Accessibility.IAccessibleElement.Name
		{
			get
			{
				// Calendar months count from 1 while Captions is indexed from 0, so month 3 reads
				// Captions[2].
				return "Month view '" + Calendar.Captions[Calendar.DateInfo.Calendar.GetMonth(Month) - 1].Name + "'";
			}
		}
		string Accessibility.IAccessibleElement.Value { get; set; }
		AccessibleStates Accessibility.IAccessibleElement.State
		{
			get
			{
				return AccessibleStates.None;
			}
		}
		/// <summary>
		/// Returns the elements of every row in row order, including the navigation panel and the
		/// day-name cells.
		/// </summary>
		List<Accessibility.IAccessibleElement> Accessibility.IAccessibleElement.Children
		{
			get
			{
				List<Accessibility.IAccessibleElement> list = new List<Accessibility.IAccessibleElement>();
				foreach (Element row in base.Rows)
				{
					list.AddRange(ElementListExtensions.ToAccessibleElements(row.Children));
				}
				return list;
			}
		}
		string Accessibility.IAccessibleElement.DefaultAction
		{
			get
			{
				return string.Empty;
			}
		}
		void Accessibility.IAccessibleElement.DoDefaultAction()
		{
		}
		void Accessibility.IAccessibleElement.Focus()
		{
		}
		/// <summary>
		/// Disposes the navigation panel once; later calls return at the guard.
		/// </summary>
		public void Dispose()
		{
			if (_disposed)
			{
				return;
			}
			if (NavigationPanel != null)
			{
				NavigationPanel.Dispose();
			}
			_disposed = true;
		}
	}
}
