/*
 * Builds the title strip for one month: a previous arrow, a next arrow and a title panel whose
 * children follow the calendar's TitleFormat parts. BuildPanels creates the month, year and era
 * pickers according to the selection type and the navigation position. When a user finishes
 * editing any picker, the calendar navigates to the date that picker reports. The constructor must
 * create the title panel before calling BuildPanels, because BuildPanels clears and refills its
 * children. Pickers are subscribed when created, and DetachNavigators unsubscribes and disposes
 * them on every rebuild and on Dispose.
 */
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using C1.Framework;
using Accessibility = C1.Framework.Accessibility;
namespace C1.Win.Calendar
{
	internal class MonthNavigationPanel : DockPanel, Accessibility.IAccessibleElement, IDisposable
	{
		private NavigatorBase _monthPicker;
		private NavigatorBase _yearPicker;
		private NavigatorBase _eraPicker;
		private readonly NavigationArrow _nextButton;
		private readonly NavigationArrow _prevButton;
		private readonly C1.Framework.Element _titlePanel;
		/// <summary>
		/// The date the panel was built for. SetDate updates the pickers but not this field, so
		/// each BuildPanels call starts again from it.
		/// </summary>
		private readonly DateTime _date;
		private readonly bool _disposed;
		private readonly CalendarControl _calendar;
		private readonly bool _isHorizontal;
		public MonthNavigationPanel(CalendarControl calendar, DateTime date, bool horizontal)
		{
			AccessibleObject = new Accessibility.ElementAccessibleObject(this);
			base.Style = new Style();
			_date = date;
			_calendar = calendar;
			_isHorizontal = horizontal;
			_prevButton = new NavigationArrow(this, false);
			_nextButton = new NavigationArrow(this, true);
			// A horizontal panel lays the title out as a row between left and right arrows. A
			// vertical one stacks the title between top and bottom arrows.
			if (horizontal)
			{
				_titlePanel = new RowPanel();
				_titlePanel.Style = new Style();
				BuildPanels();
				base.AddChild(_prevButton, DockStyle.Left);
				base.AddChild(_nextButton, DockStyle.Right);
				base.AddChild(_titlePanel, DockStyle.Fill);
				return;
			}
			_titlePanel = new ColumnPanel();
			_titlePanel.Style = new Style();
			BuildPanels();
			base.AddChild(_prevButton, DockStyle.Top);
			base.AddChild(_nextButton, DockStyle.Bottom);
			base.AddChild(_titlePanel, DockStyle.Fill);
		}
		/// <summary>
		/// This handler is shared by all three pickers. The sender identifies the picker that ended
		/// editing, and that picker's current date becomes the calendar's new position.
		/// </summary>
		private void OnNavigatorEditEnded(object sender, EventArgs e)
		{
			Calendar.NavigateTo(((NavigatorBase)sender).GetCurrentDate());
		}
		public CalendarControl Calendar
		{
			get
			{
				return _calendar;
			}
		}
		public void SetDate(DateTime date)
		{
			_eraPicker.SetDate(date);
			_yearPicker.SetDate(date);
			_monthPicker.SetDate(date);
		}
		/// <summary>
		/// Uses the theme's month title style for the whole panel but copies only its two
		/// alignments onto the title panel's separate Style object. It then marks the panel dirty
		/// and lets each arrow restyle itself.
		/// </summary>
		public void ApplyStyle()
		{
			C1.Framework.Style style = Calendar.Theme.Titles.Month.GetStyle();
			base.Style = style;
			_titlePanel.Style.HorizontalAlignment = style.HorizontalAlignment;
			_titlePanel.Style.VerticalAlignment = style.VerticalAlignment;
			base.SetDirty(true);
			_nextButton.ApplyStyle();
			_prevButton.ApplyStyle();
		}
		public C1.Framework.Element PrevButton
		{
			get
			{
				return _prevButton;
			}
		}
		public C1.Framework.Element NextButton
		{
			get
			{
				return _nextButton;
			}
		}
		public bool IsHorizontal
		{
			get
			{
				return _isHorizontal;
			}
		}
		public bool AnyNavigatorOpen
		{
			get
			{
				return _yearPicker.IsEditing || _monthPicker.IsEditing || _eraPicker.IsEditing;
			}
		}
		/// <summary>
		/// Only pickers that are currently editing get FinishEdit, and each receives the same flag.
		/// </summary>
		public void SetNavigatorsOpen(bool open)
		{
			if (_yearPicker.IsEditing)
			{
				_yearPicker.FinishEdit(open);
			}
			if (_monthPicker.IsEditing)
			{
				_monthPicker.FinishEdit(open);
			}
			if (_eraPicker.IsEditing)
			{
				_eraPicker.FinishEdit(open);
			}
		}
		internal void BuildPanels()
		{
			List<TitlePart> parts = Calendar.TitleFormat.Parts;
			DetachNavigators();
			// The era picker is shown only when there are two or more eras. With no era list or a
			// single era, Era parts of the format are dropped.
			bool showEra = Calendar.TitleFormat.Eras != null && Calendar.TitleFormat.Eras.Count > 1;
			// List selection uses drop-down pickers for all three. The month picker is given the
			// month number of _date in the calendar's date system, while the year and era pickers
			// get the full date.
			if (Calendar.Settings.SelectionType == C1.CalendarView.SelectionType.List)
			{
				_monthPicker = new MonthDropDownPicker(Calendar.DateInfo.Calendar.GetMonth(_date), Calendar, IsHorizontal);
				_monthPicker.EditEnded += OnNavigatorEditEnded;
				_yearPicker = new YearDropDownPicker(_date, Calendar, IsHorizontal);
				_yearPicker.EditEnded += OnNavigatorEditEnded;
				_eraPicker = new EraDropDownPicker(_date, Calendar, IsHorizontal);
				_eraPicker.EditEnded += OnNavigatorEditEnded;
			}
			else
			{
				_monthPicker = new MonthNumericPicker(Calendar.DateInfo.Calendar.GetMonth(_date), Calendar, IsHorizontal);
				C1.CalendarView.Position position = Calendar.Settings.NavigationPosition;
				// Outside List selection, the year uses a drop-down picker when navigation is at
				// the left or right and a numeric one otherwise; the era picker is a drop-down in
				// every case.
				if (position == C1.CalendarView.Position.Left || position == C1.CalendarView.Position.Right)
				{
					_yearPicker = new YearDropDownPicker(_date, Calendar, IsHorizontal);
				}
				else
				{
					_yearPicker = new YearNumericPicker(_date, Calendar);
				}
				_eraPicker = new EraDropDownPicker(_date, Calendar, IsHorizontal);
				// If the settings move _date into their allowed range, the pickers are reset to
				// the coerced date. This happens before EditEnded is subscribed, so nothing
				// SetDate raises here reaches OnNavigatorEditEnded.
				DateTime date = Calendar.Settings.CoerceDate(_date);
				if (date != _date)
				{
					SetDate(date);
				}
				_monthPicker.EditEnded += OnNavigatorEditEnded;
				_yearPicker.EditEnded += OnNavigatorEditEnded;
				_eraPicker.EditEnded += OnNavigatorEditEnded;
			}
			_titlePanel.Children.Clear();
			// Children follow the order of the format parts. Month and Year parts add the picker
			// instances, and each Literal part gets a new text element holding its text.
			foreach (TitlePart part in parts)
			{
				switch (part.Kind)
				{
				case TitlePartKind.Month:
					_titlePanel.Children.Add(_monthPicker);
					break;
				case TitlePartKind.Year:
					_titlePanel.Children.Add(_yearPicker);
					break;
				case TitlePartKind.Era:
					if (showEra)
					{
						_titlePanel.Children.Add(_eraPicker);
					}
					break;
				case TitlePartKind.Literal:
					_titlePanel.Children.Add(new TextElement(part.Text));
					break;
				}
			}
		}
		internal NavigatorBase GetTitleSelector()
		{
			return _monthPicker;
		}
		/// <summary>
		/// The null checks cover the first BuildPanels call, when no pickers exist yet. Each old
		/// picker is unsubscribed before disposal, so it can no longer move the calendar.
		/// </summary>
		public void DetachNavigators()
		{
			if (_eraPicker != null)
			{
				_eraPicker.EditEnded -= OnNavigatorEditEnded;
				_eraPicker.Dispose();
			}
			if (_monthPicker != null)
			{
				_monthPicker.EditEnded -= OnNavigatorEditEnded;
				_monthPicker.Dispose();
			}
			if (_yearPicker != null)
			{
				_yearPicker.EditEnded -= OnNavigatorEditEnded;
				_yearPicker.Dispose();
			}
		}
		public void Dispose()
		{
			if (_disposed)
			{
				return;
			}
			DetachNavigators();
		}

        #region Accessibility.IAccessibleElement implementations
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
				return "Month navigation panels";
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
		/// Lists each arrow only while it is visible, with the title parts between them, so the
		/// accessible order runs previous, title, next.
		/// </summary>
		List<Accessibility.IAccessibleElement> Accessibility.IAccessibleElement.Children
		{
			get
			{
				List<Accessibility.IAccessibleElement> list = new List<Accessibility.IAccessibleElement>();
				if (_prevButton.Visible)
				{
					list.Add(_prevButton);
				}
				list.AddRange(ElementListExtensions.ToAccessibleElements(_titlePanel.Children));
				if (_nextButton.Visible)
				{
					list.Add(_nextButton);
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
        #endregion Accessibility.IAccessibleElement implementations
	}
}
