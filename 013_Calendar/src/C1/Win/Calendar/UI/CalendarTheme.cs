// Missing part of 013_Calendar: the calendar theme classes (styles of days, titles, navigation
// buttons and the common area), the drop-down calendar and date editor style sets, and the
// theme manager base of the calendar. Written from how the part's files use them.
using System;
using System.ComponentModel;
using System.Drawing;
using C1.Framework;
using C1.Win.Input.Styles;
using C1.Win.Themes;

namespace C1.Win.Calendar.UI
{
    /// <summary>A themed style: box settings plus the states of an element.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class ThemeStyle
    {
        private ThemeStyle _hot, _pressed, _hotPressed, _disabled, _default;

        public Color BackColor { get; set; } = Color.Empty;
        public Color BackColor2 { get; set; } = Color.Empty;
        public Color ForeColor { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
        public Thickness Border { get; set; }
        public Thickness Padding { get; set; }
        public Thickness Margins { get; set; }
        public Alignment HorizontalAlignment { get; set; }
        public Alignment VerticalAlignment { get; set; } = Alignment.Center;
        public Image BackImage { get; set; }
        public ImageAlignment BackImageAlignment { get; set; }
        public ImageScaling BackImageScaling { get; set; }
        public Font Font { get; set; }
        public StringTrimming Trimming { get; set; } = StringTrimming.EllipsisCharacter;

        public ThemeStyle Default => _default ?? (_default = new ThemeStyle());
        public ThemeStyle Hot => _hot ?? (_hot = new ThemeStyle());
        public ThemeStyle Pressed => _pressed ?? (_pressed = new ThemeStyle());
        public ThemeStyle HotPressed => _hotPressed ?? (_hotPressed = new ThemeStyle());
        public ThemeStyle Disabled => _disabled ?? (_disabled = new ThemeStyle());

        /// <summary>Copies the set values of this theme style into <paramref name="style"/>, its states into the style's states.</summary>
        public void ApplyToStyle(Style style)
        {
            Fill(style, this);
            if (_default != null) Fill(style, _default);
            style.Hot = Derived(style, _hot);
            style.Pressed = Derived(style, _pressed);
            style.HotPressed = Derived(style, _hotPressed ?? _pressed);
            style.Disabled = Derived(style, _disabled);
        }

        private static Style Derived(Style baseStyle, ThemeStyle state)
        {
            var s = new Style(baseStyle);
            if (state != null) Fill(s, state);
            return s;
        }

        private static void Fill(Style s, ThemeStyle t)
        {
            if (!t.BackColor.IsEmpty) s.BackColor = t.BackColor;
            if (!t.BackColor2.IsEmpty) s.BackColor2 = t.BackColor2;
            if (!t.ForeColor.IsEmpty) s.ForeColor = t.ForeColor;
            if (!t.BorderColor.IsEmpty) s.BorderColor = t.BorderColor;
            if (t.Font != null) s.Font = t.Font;
            if (!t.Border.IsEmpty) s.Border = t.Border;
            if (!t.Padding.IsEmpty) s.Padding = t.Padding;
            if (!t.Margins.IsEmpty) s.Margins = t.Margins;
            if (t.BackImage != null) { s.BackImage = t.BackImage; s.BackImageAlignment = t.BackImageAlignment; s.BackImageScaling = t.BackImageScaling; }
            s.HorizontalAlignment = t.HorizontalAlignment;
            s.VerticalAlignment = t.VerticalAlignment;
            s.Trimming = t.Trimming;
        }

        /// <summary>A new element style made from this theme style.</summary>
        public Style GetStyle()
        {
            var s = new Style();
            ApplyToStyle(s);
            return s;
        }
    }

    public class CommonStyle : ThemeStyle { }
    public class DayStyle : ThemeStyle { }
    public class MonthTitleStyle : ThemeStyle { }

    /// <summary>Styles of the days by kind.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class DayTheme
    {
        public DayStyle Ordinary { get; } = new DayStyle();
        public DayStyle Disabled { get; } = new DayStyle();
        public DayStyle Selected { get; } = new DayStyle();
        public DayStyle Today { get; } = new DayStyle();
        public DayStyle Trail { get; } = new DayStyle();
        public DayStyle Weekend { get; } = new DayStyle();
        public DayStyle Bold { get; } = new DayStyle();
    }

    /// <summary>Styles of the titles: day names, weekend names, week numbers, month and today link.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class TitleTheme
    {
        public ThemeStyle Day { get; } = new ThemeStyle();
        public ThemeStyle Weekend { get; } = new ThemeStyle();
        public ThemeStyle Week { get; } = new ThemeStyle();
        public MonthTitleStyle Month { get; } = new MonthTitleStyle();
        public ThemeStyle Today { get; } = new ThemeStyle();
    }

    /// <summary>Styles and images of the previous/next month arrows.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class NavigationButtonsTheme
    {
        public Image ImageArrowNext { get; set; }
        public Image ImageArrowPrevious { get; set; }
        public ThemeStyle ArrowNext { get; } = new ThemeStyle();
        public ThemeStyle ArrowPrevious { get; } = new ThemeStyle();
    }

    /// <summary>The theme of a calendar view.</summary>
    public class CalendarTheme : BaseStyle
    {
        public CalendarTheme() { }
        public CalendarTheme(BaseThemeProvider owner) : base(owner) { }

        public CommonStyle Common { get; } = new CommonStyle();
        public DayTheme Day { get; } = new DayTheme();
        public TitleTheme Titles { get; } = new TitleTheme();
        public NavigationButtonsTheme NavigationButtons { get; } = new NavigationButtonsTheme();
        public ThemeStyle Button { get; } = new ThemeStyle();
        public ThemeStyle TextBox { get; } = new ThemeStyle();
    }
}

namespace C1.Win.Calendar.DateEdit
{
    /// <summary>The theme of the drop-down calendar of C1DateEdit (the calendar theme and its Clear button).</summary>
    public class DropDownCalendarStyle : C1.Win.Calendar.UI.CalendarTheme
    {
        public DropDownCalendarStyle() { }
        public DropDownCalendarStyle(BaseThemeProvider owner) : base(owner) { }

        public C1.Win.Calendar.UI.ThemeStyle ClearButton { get; } = new C1.Win.Calendar.UI.ThemeStyle();
    }

    /// <summary>The styles of C1DateEdit: its editor and its drop-down calendar.</summary>
    public class DateEditStyles : BaseStyle
    {
        private readonly EditorStyle _editor;

        public DateEditStyles() { _editor = new EditorStyle(); }
        public DateEditStyles(BaseThemeProvider owner) : base(owner) { _editor = new EditorStyle(owner); }

        public EditorStyle Editor => _editor;

        /// <summary>The drop-down calendar theme, held by the provider's theme settings.</summary>
        public DropDownCalendarStyle Calendar => (Owner as ICalendarThemeHost)?.ThemeSettings.CalendarTheme as DropDownCalendarStyle;
    }
}
