/*
 * Draws a clickable today link as an icon followed by a caption in a centred row. The caption is
 * styled from the theme's today title style and the icon from the today day style. Refresh
 * re-reads both styles after a theme change. The accessibility members present the link as a push
 * button whose default action selects today's date in the hosting calendar view.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Framework;
using Accessibility = C1.Framework.Accessibility;
using C1.Win.Localization;

namespace C1.Win.Calendar
{
	internal class TodayLink : RowPanel, Accessibility.IAccessibleElement
	{
		private readonly CalendarControl _calendar;
		private readonly C1.Framework.Element _icon;
		private readonly TextElement _text;
		public TodayLink(string caption, CalendarControl calendar)
		{
			AccessibleObject = new Accessibility.ElementAccessibleObject(this);
			HitTestable = true;
			_calendar = calendar;
			// Three pixels of horizontal space between icon and caption.
			Style = new Style
			{
				ChildSpacing = new System.Drawing.Size(3, 0),
				HorizontalAlignment = C1.Framework.Alignment.Center
			};
			Win.Calendar.UI.TitleTheme titles = _calendar.Theme.Titles;
			Win.Calendar.UI.DayTheme day = calendar.Theme.Day;
			_text = new TextElement(caption);
			ApplyTextStyle(titles.Today.GetStyle());
			_icon = CreateIcon(day.Today.GetStyle());
			Children.Add(_icon);
			Children.Add(_text);
		}
		public string Caption
		{
			get
			{
				return _text.Text;
			}
			set
			{
				_text.Text = value;
			}
		}
		/// <summary>
		/// Switches the '&amp;' underline between shown and hidden, and marks the text dirty only
		/// when the setting actually changes. ApplyTextStyle sets it back to hidden, so after
		/// Refresh this reads false again.
		/// </summary>
		public bool ShowHotkeyPrefix
		{
			get
			{
				return _text.Style.HotkeyPrefix == System.Drawing.Text.HotkeyPrefix.Show;
			}
			set
			{
				System.Drawing.Text.HotkeyPrefix prefix = value ? System.Drawing.Text.HotkeyPrefix.Show : System.Drawing.Text.HotkeyPrefix.Hide;
				if (_text.Style.HotkeyPrefix != prefix)
				{
					_text.Style.HotkeyPrefix = prefix;
					_text.SetDirty(true);
				}
			}
		}
		public void Refresh()
		{
			Win.Calendar.UI.TitleTheme titles = _calendar.Theme.Titles;
			Win.Calendar.UI.DayTheme day = _calendar.Theme.Day;
			ApplyTextStyle(titles.Today.GetStyle());
			_icon.Style = day.Today.GetStyle();
			_icon.Style.Margins = new Thickness(0, 3);
		}
		/// <summary>
		/// Follows the WinForms mnemonic rule: the character after a single '&amp;' in the caption,
		/// compared case-insensitively, so a caption of "&amp;Today" matches 't' or 'T'.
		/// </summary>
		public bool IsMnemonicMatch(char charCode)
		{
			return Control.IsMnemonic(charCode, _text.Text);
		}
		/// <summary>
		/// Builds a fresh text style that copies only the listed properties from the theme style,
		/// inflates the padding by 2 and hides the hotkey prefix. The back brush is cloned, so the
		/// text holds a separate brush instance.
		/// </summary>
		private void ApplyTextStyle(C1.Framework.Style style)
		{
			_text.Style = new C1.Framework.Style
			{
				HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide,
				Font = style.Font,
				FontPadding = true,
				ForeColor = style.ForeColor,
				Padding = style.Padding.Inflate(2),
				Margins = style.Margins,
				Border = style.Border,
				BorderColor = style.BorderColor,
				BackColor = style.BackColor,
				BackColor2 = style.BackColor2,
				VerticalAlignment = style.VerticalAlignment,
				HorizontalAlignment = style.HorizontalAlignment
			};
			if (style.BackBrush != null)
			{
				_text.Style.BackBrush = (System.Drawing.Brush)style.BackBrush.Clone();
			}
		}
		/// <summary>
		/// A fixed 20 by 20 element with Thickness(0, 3) margins, the same margins Refresh sets
		/// again.
		/// </summary>
		private static C1.Framework.Element CreateIcon(C1.Framework.Style style)
		{
			return new C1.Framework.Element(style)
			{
				Style =
				{
					Margins = new Thickness(0, 3)
				},
				Size = new System.Drawing.Size(20, 20)
			};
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
				return AccessibleRole.PushButton;
			}
		}
		string Accessibility.IAccessibleElement.Name
		{
			get
			{
				return this.Caption;
			}
		}
		string Accessibility.IAccessibleElement.Value { get; set; }

		AccessibleStates Accessibility.IAccessibleElement.State
		{
			get
			{
				return AccessibleStates.Default;
			}
		}
		List<Accessibility.IAccessibleElement> Accessibility.IAccessibleElement.Children
		{
			get
			{
				return null;
			}
		}
		string Accessibility.IAccessibleElement.DefaultAction
		{
			get
			{
				return "Click";
			}
		}
		/// <summary>
		/// Expects the host control's parent to be a C1CalendarView and selects DateTime.Today on
		/// it.
		/// </summary>
		void Accessibility.IAccessibleElement.DoDefaultAction()
		{
			((C1CalendarView)((Control)HostControl).Parent).SelectDate(DateTime.Today);
		}
		void Accessibility.IAccessibleElement.Focus()
		{
			Focus();
		}
	}
}
