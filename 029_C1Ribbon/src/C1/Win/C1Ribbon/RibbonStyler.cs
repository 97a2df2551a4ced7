/*
 * Builds and holds the layout styles of a ribbon host, with one Style array per style family, each
 * indexed by that family's enum. The constructor allocates the arrays. The form-area, ribbon,
 * application-menu, QAT and group arrays exist only for a C1Ribbon owner, and the status-bar array
 * only for any other owner. BuildStyles reads the owner's RibbonStyle and resolves fonts, flags,
 * sizes, colours and brushes from its sets. It then creates each Style, stores it through the
 * matching indexer (which stamps the Style's Name from the enum) and freezes most of them with a
 * DynamicStyle. Callers read styles back through the indexers, and every slot stays null until
 * BuildStyles has run.
 */
using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Drawing.Drawing2D;
using System.Runtime.CompilerServices;
using C1.Win;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// The styler is tied to one RibbonHost for its whole life. Each call to BuildStyles puts a new
	/// Style object in every slot it fills, so a reference taken before a rebuild still points at
	/// the old style.
	/// </summary>
	internal class RibbonStyler
	{
		#region Fields

		/// <summary>
		/// Line heights in pixels (Font.Height) of the text, group-text, bold-menu and menu-header
		/// fonts. BuildStyles sets them from the same font objects it puts into the styles, and
		/// they stay zero until it runs.
		/// </summary>
		internal int TextFontHeight;
		internal int GroupTextFontHeight;
		internal int MenuBoldFontHeight;
		internal int MenuHeaderFontHeight;
		/// <summary>
		/// Font resolved for the FontSample entry. SampleFontSize is its SizeInPoints, captured in
		/// the same BuildStyles call.
		/// </summary>
		internal Font SampleFont;
		internal float SampleFontSize;

		/// <summary>
		/// Set once by the constructor. Whether it is a C1Ribbon decides which arrays exist and
		/// which branch BuildStyles takes.
		/// </summary>
		private RibbonHost _owner;
		/// <summary>
		/// The RibbonStyle read by the most recent BuildStyles call, exposed as AppliedStyle. A
		/// later change to the owner's RibbonStyle shows here only after BuildStyles runs again.
		/// </summary>
		private RibbonStyle _ribbonStyle;

		/// <summary>
		/// One array per style family, each as long as its enum's name list, so every enum value
		/// maps to exactly one slot. Arrays not allocated for the owner's kind stay null, and their
		/// indexers throw NullReferenceException when read or written.
		/// </summary>
		private Style[] 
			_xFormAreaStyles, 
			_xRibbonStyles, 
			_xAppMenuStyles, 
			_xQatStyles, 
			_xGroupStyles,
			_xStatusBarStyles,
			_xCommonStyles,
			_xElementStyles,
			_xComboEditStyles,
			_xDropDownStyles,
			_xGalleryStyles,
			_xCalendarStyles,
			_xMenuStyles;
		#endregion

		#region Constructor
		/// <summary>
		/// Sizes every array from the static name arrays, which their static initializers fill
		/// before any instance is built. The C1Ribbon test here has to agree with the one in
		/// BuildStyles, because that method writes only into the arrays allocated for the same
		/// branch.
		/// </summary>
		internal RibbonStyler(RibbonHost owner) 
		{
			_owner = owner;

			if(_owner is C1Ribbon)
			{
				_xFormAreaStyles = new Style[XFormAreaStylesNames.Length];
				_xRibbonStyles = new Style[XRibbonStylesNames.Length];
				_xAppMenuStyles = new Style[XAppMenuStylesNames.Length];
				_xQatStyles = new Style[XQatStylesNames.Length];
				_xGroupStyles = new Style[XGroupStylesNames.Length];
			}
			else
				_xStatusBarStyles = new Style[XStatusBarStylesNames.Length];

			// These seven families are used by both kinds of owner, so they are allocated whatever
			// the owner is.
			_xCommonStyles = new Style[XCommonStylesNames.Length];
			_xElementStyles = new Style[XElementStylesNames.Length];
			_xComboEditStyles = new Style[XComboEditStylesNames.Length];
			_xDropDownStyles = new Style[XDropDownStylesNames.Length];
			_xGalleryStyles = new Style[XGalleryStylesNames.Length];
			_xCalendarStyles = new Style[XCalendarStylesNames.Length];
			_xMenuStyles = new Style[XMenuStylesNames.Length];
		}
		#endregion

		#region Properties
		/// <summary>
		/// All thirteen indexers carry the same IndexerName, because C# requires every indexer of
		/// one type to use one name. The overloads differ only in the enum parameter type, so the
		/// enum type of the argument chooses the family array.
		/// </summary>
		[IndexerName("Styles")]
		internal Style this[XFormAreaStyles styleElement]
		{
			// Casts the enum to int and indexes the array directly, so a value outside 0..Length-1
			// throws IndexOutOfRangeException. The slot is null before BuildStyles, and the whole
			// array is null when the owner is not a C1Ribbon.
			get { return _xFormAreaStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				// Renames the Style being stored after its slot. For example, storing into
				// XFormAreaStyles.FormIcon sets value.Name to the name Enum.GetNames lists at that
				// index. That match needs the enum values to run 0, 1, 2 and so on, since GetNames
				// orders names by value. A null value throws on this assignment before anything is
				// stored.
				value.Name = XFormAreaStylesNames[index];
				_xFormAreaStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XRibbonStyles styleElement]
		{
			get { return _xRibbonStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				// Same rename-then-store step as the form-area setter. Because the Name is written
				// on the very object passed in, storing one Style in two slots would leave it
				// named after the slot written last.
				value.Name = XRibbonStylesNames[index];
				_xRibbonStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XAppMenuStyles styleElement]
		{
			get { return _xAppMenuStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XAppMenuStylesNames[index];
				_xAppMenuStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XQatStyles styleElement]
		{
			get { return _xQatStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XQatStylesNames[index];
				_xQatStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XGroupStyles styleElement]
		{
			get { return _xGroupStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XGroupStylesNames[index];
				_xGroupStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XStatusBarStyles styleElement]
		{
			// For a C1Ribbon owner _xStatusBarStyles was never allocated, so this getter and the
			// setter below throw NullReferenceException.
			get { return _xStatusBarStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XStatusBarStylesNames[index];
				_xStatusBarStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XCommonStyles styleElement]
		{
			// The common family and every family after it exist for both kinds of owner, so these
			// indexers work whatever the owner is, once BuildStyles has run.
			get { return _xCommonStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XCommonStylesNames[index];
				_xCommonStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XElementStyles styleElement]
		{
			get { return _xElementStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XElementStylesNames[index];
				_xElementStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XComboEditStyles styleElement]
		{
			get { return _xComboEditStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XComboEditStylesNames[index];
				_xComboEditStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XDropDownStyles styleElement]
		{
			get { return _xDropDownStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XDropDownStylesNames[index];
				_xDropDownStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XGalleryStyles styleElement]
		{
			get { return _xGalleryStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XGalleryStylesNames[index];
				_xGalleryStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XCalendarStyles styleElement]
		{
			get { return _xCalendarStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XCalendarStylesNames[index];
				_xCalendarStyles[index] = value;
			}
		}
		[IndexerName("Styles")]
		internal Style this[XMenuStyles styleElement]
		{
			get { return _xMenuStyles[(int)styleElement]; }
			set
			{
				int index = (int)styleElement;
				value.Name = XMenuStylesNames[index];
				_xMenuStyles[index] = value;
			}
		}
		#endregion

		/// <summary>
		/// Null until the first BuildStyles call. After that it is the style object that call read,
		/// even if the owner's RibbonStyle has since been replaced.
		/// </summary>
		internal RibbonStyle AppliedStyle
		{ get { return _ribbonStyle; } }
		/// <summary>
		/// Returns the RibbonHost passed to the constructor, which may be a C1Ribbon or any other
		/// host.
		/// </summary>
		internal RibbonHost Ribbon
		{ get { return _owner; } }

		/// <summary>
		/// Reads the owner's current RibbonStyle once and builds every style from it. Fonts and
		/// flags come first, then the owner-specific families, then the families shared by both
		/// kinds of owner. Each style is a new Style bound to this styler and stored through an
		/// indexer, which names it. Most are then frozen with either DynamicStyle.Empty or a
		/// DynamicStyle that carries borders, brushes or a fore colour. Every slot the method
		/// touches gets a fresh object on each call.
		/// </summary>
		internal void BuildStyles()
		{
			RibbonStyle style = _owner.RibbonStyle;
			StyleColorSet colorSet = style.ColorSet;
			StyleBrushSet brushSet = style.BrushSet;
			StyleConstSet constsSet = style.ConstSet;
			// Stored before any style is built, so AppliedStyle already reports the new style
			// while the rest of the method runs.
			_ribbonStyle = style;

			// The owner's font is the fallback for every FontSet entry. StyleFontEntry.GetFont
			// returns the theme's SpecificFont when one is set. Otherwise it returns this font, or
			// Control.DefaultFont when it is null, made bold for the MenuBold and MenuHeader
			// entries only.
			Font ctrlFont = _owner.Font;

			Font commonFont = style.FontSet[StyleFont.Text].GetFont(ctrlFont);
			// FlagSet answers false for any flag a theme never set, so font padding is off unless
			// the style turns it on. The same holds for each padding flag read below.
			bool commonTextFontPadding = style.FlagSet[StyleFlag.TextFontPadding];
			// Font.Height is the font's line spacing in pixels. Keeping it here lets layout size
			// text rows without measuring the font again.
			TextFontHeight = commonFont.Height;

			Font ribbonFont = style.FontSet[StyleFont.GroupText].GetFont(ctrlFont);
			bool ribbonfontPadding = style.FlagSet[StyleFlag.GroupTextFontPadding];
			GroupTextFontHeight = ribbonFont.Height;

			// With no SpecificFont, each of these two calls builds a new bold Font from the
			// control font, so menuBoldFont and menuHeaderFont are separate objects even when they
			// look the same.
			Font menuBoldFont = style.FontSet[StyleFont.MenuBold].GetFont(ctrlFont);
			bool menuBoldFontPadding = style.FlagSet[StyleFlag.MenuBoldFontPadding];
			MenuBoldFontHeight = menuBoldFont.Height;

			Font menuHeaderFont = style.FontSet[StyleFont.MenuHeader].GetFont(ctrlFont);
			bool menuHeaderFontPadding = style.FlagSet[StyleFlag.MenuHeaderFontPadding];
			MenuHeaderFontHeight = menuHeaderFont.Height;

			// Without a SpecificFont, SampleFont is the control font object itself. FontSample is
			// not one of the bold entries, so SampleFontSize equals the control font's
			// SizeInPoints.
			SampleFont = style.FontSet[StyleFont.FontSample].GetFont(ctrlFont);
			SampleFontSize = SampleFont.SizeInPoints;
			#region Elements

			// Reused for every style that needs one. Each use creates a new DynamicStyle wrapping
			// the style just built, and Freeze then receives it.
			DynamicStyle dst;
			// Form, ribbon, application menu, QAT and group styles are built only for a C1Ribbon
			// owner, and the else branch builds the status-bar styles instead. This matches the
			// arrays the constructor allocated for the same test.
			if(_owner is C1Ribbon)
			{
				#region XFormAreaStyle
				// The pattern for each entry: create the Style, set its layout values, store it
				// through the indexer so it takes its enum name, then Freeze it.
				// DynamicStyle.Empty is passed where the style has no border, brush or colour of
				// its own.
				Style st1 = new Style(this);
				st1.ImageScaling = ImageScaling.FitBestFit;
				this[XFormAreaStyles.FormIcon] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Near;
				// ConstSet returns either a theme value or DpiHelper.ToDevice of the built-in
				// default, so these values go into the Thickness without another conversion. With
				// no theme value, both offsets come from a default of 4, giving ToDevice(4) for
				// the first two sides and 0 for the last two.
				st1.Padding = new Thickness(constsSet[StyleConst.FormIconOffsetX], constsSet[StyleConst.FormIconOffsetY], 0, 0);
				this[XFormAreaStyles.FormIconArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				st1.VerticalAlignment = Alignment.Spread;
				this[XFormAreaStyles.WindowCaptionArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Near;
				this[XFormAreaStyles.WindowButtonArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.BackImageAlignment = ImageAlignment.CenterCenter;
				st1.BackImageScaling = ImageScaling.None;
				// WindowButton is stored without a Freeze call here, like several other button,
				// text and image styles further down.
				this[XFormAreaStyles.WindowButton] = st1;
				#endregion

				#region XpRibbonStyle
				st1 = new Style(this);
				// The ribbon's root style takes the common Text font together with its padding
				// flag, the same pair most text styles below reuse.
				st1.Font = commonFont;
				st1.FontPadding = commonTextFontPadding;
				st1.HorizontalAlignment = Alignment.Spread;
				this[XRibbonStyles.Ribbon] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.BackImageScaling = ImageScaling.None;
				st1.BackImageAlignment = ImageAlignment.FarTop;
				this[XRibbonStyles.RibbonHeaderArea] = st1;

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
				this[XRibbonStyles.RibbonBottomArea] = st1;
				// The DynamicStyle adds only a background, taken from the FormBackground2 brush
				// entry. It must be filled in before Freeze receives it.
				dst = new DynamicStyle(st1);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.FormBackground2);
				st1.Freeze(dst);

				st1 = new Style(this);
				// The two side values are a scaled 5. The other two are TabGroupTopLineHeight and
				// TabGroupBottomPadding, which default to 4 and 2 before ToDevice when the theme
				// sets neither.
				st1.Padding = new Thickness(DpiHelper.ToDevice(5), constsSet[StyleConst.TabGroupTopLineHeight], DpiHelper.ToDevice(5), constsSet[StyleConst.TabGroupBottomPadding]);
				st1.HorizontalAlignment = Alignment.Center;
				st1.VerticalAlignment = Alignment.Center;
				this[XRibbonStyles.ContextTabGroup] = st1;

				st1 = new Style(this);
				this[XRibbonStyles.ContextTabPlace] = st1;

				st1 = new Style(this);
				st1.Font = style.FontSet[StyleFont.TabGroup].GetFont(ctrlFont);
				st1.FontPadding = style.FlagSet[StyleFlag.TabGroupFontPadding];
				// HotkeyPrefix.None makes an ampersand in a tab-group caption draw as a literal
				// character instead of marking a mnemonic.
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
				st1.WordWrap = false;
				this[XRibbonStyles.TabGroupText] = st1;

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				this[XRibbonStyles.TabArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(12, 2, 12, 2);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XRibbonStyles.Tab] = st1;

				st1 = new Style(this);
				st1.Font = style.FontSet[StyleFont.TabText].GetFont(ctrlFont);
				st1.FontPadding = style.FlagSet[StyleFlag.TabTextFontPadding];
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				// Hide removes the ampersand from tab captions but draws no underline under the
				// following letter.
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
				st1.Margins = DpiHelper.ToDeviceThicknessHV(2, 0);
				st1.WordWrap = false;
				this[XRibbonStyles.TabText] = st1;

				st1 = new Style(this);
				st1.ImageAlignment = ImageAlignment.CenterCenter;
				st1.ImageScaling = ImageScaling.FitBestFit;
				this[XRibbonStyles.TabImage] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.HorizontalAlignment = Alignment.Near;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
				this[XRibbonStyles.TabPagesArea] = st1;
				// Adds a scaled border of 1 on one side only, brushed with TabBorder. With no
				// theme colour, StyleColorSet.DefaultColor finds "Border" in the name and returns
				// SystemColors.ControlDark. GetBrush builds a new SolidBrush on every call, so
				// this style holds a brush object of its own.
				dst = new DynamicStyle(st1);
				dst.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
				dst.BorderBrush = colorSet.GetBrush(StyleColor.TabBorder);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.TabBackground2);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 3, 0, 0);
				st1.VerticalAlignment = Alignment.Far;
				st1.HorizontalAlignment = Alignment.Near;
				this[XRibbonStyles.TabContentArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Font = commonFont;
				st1.FontPadding = commonTextFontPadding;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 3, 0, 1);
				st1.VerticalAlignment = Alignment.Far;
				st1.HorizontalAlignment = Alignment.Near;
				this[XRibbonStyles.TabPopup] = st1;
				// TabPopup repeats TabPagesArea's border and background settings, with its own
				// brush objects. It adds the common text font, its padding flag and a slightly
				// larger padding.
				dst = new DynamicStyle(st1);
				dst.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
				dst.BorderBrush = colorSet.GetBrush(StyleColor.TabBorder);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.TabBackground2);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Font = commonFont;
				st1.FontPadding = commonTextFontPadding;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(1, 3, 1, 1);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				this[XRibbonStyles.GroupPopup] = st1;
				dst = new DynamicStyle(st1);
				// A uniform scaled border of 1 brushed with GroupPopupBorder, which the neutral
				// palette resolves to SystemColors.ControlDark because the name contains "Border".
				dst.Border = DpiHelper.ToDeviceThickness(1);
				dst.BorderBrush = colorSet.GetBrush(StyleColor.GroupPopupBorder);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.GroupPopupBackground);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Near;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
				this[XRibbonStyles.ConfigToolBar] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Near;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
				this[XRibbonStyles.ChildButtonArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Near;
				this[XRibbonStyles.TopToolBar] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Near;
				this[XRibbonStyles.BottomToolBar] = st1;
				st1.Freeze(DynamicStyle.Empty);
				#endregion

				#region XAppMenuStyle
				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				this[XAppMenuStyles.AppMenu] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
				this[XAppMenuStyles.AppMenuArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				// AppButton is built with ToDeviceThicknessSides. AppPaneButton below uses the
				// same four numbers, but as a Thickness of four values each scaled with its own
				// ToDevice call.
				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(10, 2, 12, 2);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XAppMenuStyles.AppButton] = st1;

				st1 = new Style(this);
				st1.Padding = new Thickness(DpiHelper.ToDevice(10), DpiHelper.ToDevice(2), DpiHelper.ToDevice(12), DpiHelper.ToDevice(2));
				st1.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XAppMenuStyles.AppPaneButton] = st1;

				st1 = new Style(this);
				// The application button caption has its own font entry and padding flag, so a
				// theme can change it apart from the common text.
				st1.Font = style.FontSet[StyleFont.AppButtonText].GetFont(ctrlFont);
				st1.FontPadding = style.FlagSet[StyleFlag.AppButtonTextFontPadding];
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
				st1.Margins = DpiHelper.ToDeviceThicknessSides(4, 0, 2, 0);
				st1.WordWrap = false;
				this[XAppMenuStyles.AppButtonText] = st1;

				st1 = new Style(this);
				st1.Margins = DpiHelper.ToDeviceThicknessHV(2, 0);
				this[XAppMenuStyles.AppButtonImage] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Near;
				this[XAppMenuStyles.AppMenuTopArea] = st1;

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.HorizontalAlignment = Alignment.Spread;
				this[XAppMenuStyles.AppMenuMiddleArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				this[XAppMenuStyles.AppMenuLeftPane] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				this[XAppMenuStyles.AppMenuLeftRightPane] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				this[XAppMenuStyles.AppMenuVerticalBorder] = st1;
				dst = new DynamicStyle(st1);
				// colorSet.CreateBrushProvider wraps the colour in a SolidBrushProvider, and the
				// provider keeps the colour it had at this moment. DropDownBorder contains
				// "Border", so without a theme value it is SystemColors.ControlDark. A later
				// change to the colour set reaches this style only through another BuildStyles.
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownBorder);
				st1.Freeze(dst);

				st1 = new Style(this);
				// The margin's first value is LargeMenuSeparatorLeftPadding, 40 by default, the
				// same constant LargeItemSeparator uses in the menu family.
				st1.Margins = DpiHelper.ToDeviceThicknessSides(constsSet[StyleConst.LargeMenuSeparatorLeftPadding], 0, 0, 0);
				this[XAppMenuStyles.AppMenuItemSeparator] = st1;
				dst = new DynamicStyle(st1);
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownBorder);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(1, 4, 4, 4);
				st1.HorizontalAlignment = Alignment.Far;
				st1.VerticalAlignment = Alignment.Spread;
				this[XAppMenuStyles.AppMenuBottomArea] = st1;
				// A uniform scaled border of 1 brushed with DropDownBorder, with no background
				// provider of its own.
				dst = new DynamicStyle(st1);
				dst.Border = DpiHelper.ToDeviceThickness(1);
				dst.BorderBrush = colorSet.GetBrush(StyleColor.DropDownBorder);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
				this[XAppMenuStyles.AppMenuBottomPane] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(3, 3, 5, 3);
				this[XAppMenuStyles.BottomButton] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				st1.VerticalAlignment = Alignment.Spread;
				this[XAppMenuStyles.ListItem] = st1;

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(0, 1);
				st1.BackImageScaling = ImageScaling.ResizeStretch;
				this[XAppMenuStyles.ListItemSeparator] = st1;
				// The separator's background is the DropDownBorder colour, frozen into a solid
				// provider. Its border has the same scaled 0 and 1 values as its padding.
				dst = new DynamicStyle(st1);
				dst.Border = DpiHelper.ToDeviceThicknessHV(0, 1);
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownBorder);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(6, 3, 4, 1);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				this[XAppMenuStyles.ListItemHeaderLabel] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(6, 3, 4, 2);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				this[XAppMenuStyles.ListItemLabel] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
				st1.Padding = DpiHelper.ToDeviceThicknessSides(4, 3, 4, 2);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
				this[XAppMenuStyles.ListItemButton] = st1;
				#endregion

				#region XQatStyle
				// QAT styles. Most of them are pure layout and are frozen with an empty
				// DynamicStyle.
				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Center;
				this[XQatStyles.TopQatArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Center;
				this[XQatStyles.QatRowPanel] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.HorizontalAlignment = Alignment.Spread;
				this[XQatStyles.QatDropDownRowPanel] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				st1.VerticalAlignment = Alignment.Center;
				this[XQatStyles.QatDropDownOuter] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XQatStyles.QatDropDown] = st1;

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(2, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XQatStyles.QatShevron] = st1;

				st1 = new Style(this);
				this[XQatStyles.QatDropDownArrow] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				// The padding's third value is QatIndent, 6 by default. ShevronPane below uses the
				// same constant as its child spacing, so both gaps follow one setting.
				st1.Padding = new Thickness(0, 0, constsSet[StyleConst.QatIndent], 0);
				this[XQatStyles.BottomQat] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				this[XQatStyles.QatOuter] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				st1.Margins = DpiHelper.ToDeviceThicknessHV(2, 0);
				this[XQatStyles.QatLeftRightCell] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThickness(1);
				// Width is QatIndent straight from ConstSet, already scaled, with no vertical
				// spacing.
				st1.ChildSpacing = new Size(constsSet[StyleConst.QatIndent], 0);
				this[XQatStyles.ShevronPane] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				this[XQatStyles.ShevronScrollableStack] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
				this[XQatStyles.Separator] = st1;
				// Background is the ItemSeparator colour, which the neutral palette resolves to
				// ControlDark because the name contains "Separator". The border is set apart from
				// the padding above.
				dst = new DynamicStyle(st1);
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.ItemSeparator);
				dst.Border = DpiHelper.ToDeviceThicknessSides(3, 0, 3, 1);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Font = commonFont;
				st1.FontPadding = commonTextFontPadding;
				st1.HorizontalAlignment = Alignment.Near;
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
				st1.WordWrap = false;
				// QAT captions use the common font with Hide, so an ampersand is dropped without
				// an underline, and they never wrap.
				this[XQatStyles.QatText] = st1;
				#endregion

				#region XGroupStyle
				// Group styles, which control the collapsed group button, separators, caption and
				// dialog launcher.
				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 4);
				this[XGroupStyles.GroupButtonOuter] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Near;
				st1.HorizontalAlignment = Alignment.Center;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 5, 0);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(0, 1);
				this[XGroupStyles.GroupButtonInner] = st1;

				st1 = new Style(this);
				st1.ImageAlignment = ImageAlignment.CenterCenter;
				this[XGroupStyles.GroupImageBox] = st1;
				// A uniform scaled border of 1 in GroupButtonBoxBorder (ControlDark under the
				// neutral palette) over the GroupButtonBox brush entry.
				dst = new DynamicStyle(st1);
				dst.Border = DpiHelper.ToDeviceThickness(1);
				dst.BorderBrush = colorSet.GetBrush(StyleColor.GroupButtonBoxBorder);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.GroupButtonBox);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.Font = commonFont;
				st1.FontPadding = commonTextFontPadding;
				st1.Margins = DpiHelper.ToDeviceThicknessSides(0, 4, 0, 0);
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
				st1.WordWrap = false;
				this[XGroupStyles.GroupButtonText] = st1;

				st1 = new Style(this);
				st1.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 4);
				this[XGroupStyles.GroupSeparator] = st1;
				dst = new DynamicStyle(st1);
				// Background only, in GroupSeparator, which the neutral palette resolves to
				// ControlDark because the name contains "Separator".
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.GroupSeparator);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.HorizontalAlignment = Alignment.Center;
				this[XGroupStyles.CenterGroupPane] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
				st1.VerticalAlignment = Alignment.Center;
				this[XGroupStyles.GroupContentArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
				this[XGroupStyles.GroupItemSeparator] = st1;
				dst = new DynamicStyle(st1);
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.ItemSeparator);
				// Border values of scaled 4, 7, 4 and 7, set on the DynamicStyle while the Style
				// keeps its own padding of 4 on the sides.
				dst.Border = DpiHelper.ToDeviceThicknessSides(4, 7, 4, 7);
				st1.Freeze(dst);

				//Hidden
				st1 = new Style(this);
				// HiddenItemSeparator sets no layout values and no brush, only a name and an empty
				// DynamicStyle.
				this[XGroupStyles.HiddenItemSeparator] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				st1.VerticalAlignment = Alignment.Spread;
				this[XGroupStyles.GroupCaptionArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Center;
				st1.VerticalAlignment = Alignment.Center;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 2, 1);
				this[XGroupStyles.GroupLabelArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Spread;
				st1.VerticalAlignment = Alignment.Center;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 2, 1);
				// TrimmedLabelArea matches GroupLabelArea except for its horizontal alignment,
				// Spread instead of Center.
				this[XGroupStyles.TrimmedLabelArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				// ribbonFont, the GroupText entry, is read only by this style, with its own
				// padding flag.
				st1.Font = ribbonFont;
				st1.FontPadding = ribbonfontPadding;
				st1.HorizontalAlignment = Alignment.Center;
				st1.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
				st1.WordWrap = false;
				this[XGroupStyles.GroupLabelText] = st1;

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Far;
				this[XGroupStyles.LauncherOuter] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.Padding = DpiHelper.ToDeviceThickness(4);
				st1.BackImageAlignment = ImageAlignment.CenterCenter;
				st1.BackImageScaling = ImageScaling.None;
				// Launcher images are centred and never scaled, inside a uniform scaled padding of
				// 4. Like WindowButton, this style is stored without a Freeze call here.
				this[XGroupStyles.LauncherInner] = st1;
				#endregion
			}
			else
			{
				#region XStatusBarStyle
				// For any owner other than a C1Ribbon, the status bar root takes the Text font
				// straight from FontSet. This is the same call that produced commonFont, so it
				// yields the same font, but it sets no FontPadding.
				Style st1 = new Style(this);
				st1.Font = style.FontSet[StyleFont.Text].GetFont(ctrlFont);
				this[XStatusBarStyles.StatusBar] = st1;
				dst = new DynamicStyle(st1);
				dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.StatusBar);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Center;
				st1.HorizontalAlignment = Alignment.Near;
				this[XStatusBarStyles.NotificationsArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Center;
				this[XStatusBarStyles.ViewControlsArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				this[XStatusBarStyles.AreaSeparator] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				this[XStatusBarStyles.SizingGrip] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				st1.HorizontalAlignment = Alignment.Spread;
				st1.Padding = DpiHelper.ToDeviceThicknessSides(2, 8, 0, 0);
				this[XStatusBarStyles.SizingGripArea] = st1;
				st1.Freeze(DynamicStyle.Empty);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
				// The second value is ToDevice(1) added to itself, so it follows ToDevice's
				// rounding of 1 twice rather than a single conversion of 2. StatusSplitButton,
				// StatusSplitDropDown and TextArea use the same sum.
				st1.Padding = new Thickness(DpiHelper.ToDevice(3), DpiHelper.ToDevice(1) + DpiHelper.ToDevice(1), DpiHelper.ToDevice(3), 0);
				this[XStatusBarStyles.StatusButton] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Spread;
				this[XStatusBarStyles.StatusSplit] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.Padding = new Thickness(DpiHelper.ToDevice(3), DpiHelper.ToDevice(1) + DpiHelper.ToDevice(1), DpiHelper.ToDevice(3), 0);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
				this[XStatusBarStyles.StatusSplitButton] = st1;

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Near;
				st1.VerticalAlignment = Alignment.Center;
				st1.Padding = new Thickness(DpiHelper.ToDevice(2), DpiHelper.ToDevice(1) + DpiHelper.ToDevice(1), DpiHelper.ToDevice(3), 0);
				this[XStatusBarStyles.StatusSplitDropDown] = st1;

				st1 = new Style(this);
				st1.VerticalAlignment = Alignment.Spread;
				// Margins come from StatusBarSeparatorHorizontalPadding and
				// StatusBarSeparatorVerticalPadding, which default to 2 and 3.
				st1.Margins = DpiHelper.ToDeviceThicknessHV(constsSet[StyleConst.StatusBarSeparatorHorizontalPadding], constsSet[StyleConst.StatusBarSeparatorVerticalPadding]);
				this[XStatusBarStyles.ItemSeparator] = st1;
				dst = new DynamicStyle(st1);
				// StatusBarSeparator contains "Separator", so the neutral palette colours it
				// ControlDark.
				dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.StatusBarSeparator);
				st1.Freeze(dst);

				st1 = new Style(this);
				st1.HorizontalAlignment = Alignment.Center;
				st1.VerticalAlignment = Alignment.Center;
				st1.Padding = new Thickness(DpiHelper.ToDevice(3), DpiHelper.ToDevice(1) + DpiHelper.ToDevice(1), DpiHelper.ToDevice(3), 0);
				st1.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
				this[XStatusBarStyles.TextArea] = st1;
				st1.Freeze(DynamicStyle.Empty);
				#endregion
			}

			#region Style Common
			// Families shared by both kinds of owner start here and are built the same way
			// whatever the owner is.
			Style stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Spread;
			this[XCommonStyles.SpreadContents] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HorizontalAlignment = Alignment.Center;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XCommonStyles.CenteredText] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XCommonStyles.NormalText] = stC;

			// ConfigText needs a separate object because the indexer setter renames whatever it is
			// given. Storing NormalText's own object again would rename NormalText to
			// "ConfigText".
			stC = stC.Clone();
			this[XCommonStyles.ConfigText] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XCommonStyles.OuterText] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HorizontalAlignment = Alignment.Near;
			// Show underlines the character after an ampersand, unlike OuterText above, which
			// hides it.
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show;
			stC.WordWrap = false;
			this[XCommonStyles.OuterTextWithHotKey] = stC;

			stC = new Style(this);
			stC.ImageAlignment = ImageAlignment.CenterCenter;
			stC.ImageScaling = ImageScaling.None;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			this[XCommonStyles.InnerButtonImage] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.ImageAlignment = ImageAlignment.CenterCenter;
			stC.ImageScaling = ImageScaling.None;
			// The Flip variants differ from their plain counterparts only by ImageAllowFlip, for
			// both InnerButtonImage and ButtonImage.
			stC.ImageAllowFlip = true;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			this[XCommonStyles.InnerButtonImageFlip] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.ImageScaling = ImageScaling.None;
			stC.ImageAlignment = ImageAlignment.CenterCenter;
			this[XCommonStyles.ButtonImage] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.ImageScaling = ImageScaling.None;
			stC.ImageAlignment = ImageAlignment.CenterCenter;
			stC.ImageAllowFlip = true;
			this[XCommonStyles.ButtonImageFlip] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			this[XCommonStyles.DropDownToggleGroup] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThicknessHV(1, 0);
			this[XCommonStyles.DropDownArrow] = stC;
			// Cloned for the same reason as ConfigText, so the two slots keep different names.
			// Neither style is frozen here.
			this[XCommonStyles.ToolBarArrow] = stC.Clone();

			// Same settings as DropDownArrow, but built as a new object rather than a clone.
			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThicknessHV(1, 0);
			this[XCommonStyles.OuterDropDownArrow] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Spread;
			this[XCommonStyles.ToolBar] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
			this[XCommonStyles.ToolBarSeparator] = stC;
			// Background in ItemSeparator (ControlDark under the neutral palette), with a
			// DynamicStyle border of scaled 4, 0, 4 and 1.
			dst = new DynamicStyle(stC);
			dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.ItemSeparator);
			dst.Border = DpiHelper.ToDeviceThicknessSides(4, 0, 4, 1);
			stC.Freeze(dst);
			#endregion

			#region XElementStyle
			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Spread;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			this[XElementStyles.TrackBarOuter] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Spread;
			this[XElementStyles.TrackBarInner] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
			this[XElementStyles.TrackBarButton] = stC;

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.HorizontalAlignment = Alignment.Near;
			this[XElementStyles.TrackBarSlider] = stC;

			stC = new Style(this);
			this[XElementStyles.TrackBarThumb] = stC;

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(2, 1, 2, 0);
			this[XElementStyles.ProgressBarOuter] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			// A uniform padding of ProgressBarPadding, 1 by default, read through style.ConstSet,
			// which is the same set as constsSet.
			stC.Padding = new Thickness(style.ConstSet[StyleConst.ProgressBarPadding]);
			this[XElementStyles.ProgressBarInner] = stC;

			stC = new Style(this);
			stC.BackImageScaling = ImageScaling.AlwaysResizeFill;
			this[XElementStyles.ProgressBarProgress] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 3, 3, 1);
			this[XElementStyles.LargeButton] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
			stC.Padding = DpiHelper.ToDeviceThickness(3);
			this[XElementStyles.SmallButton] = stC;

			// ToolBarButton is a clone of SmallButton, so it starts with the same spacing and
			// padding but is a separate object with its own name.
			this[XElementStyles.ToolBarButton] = stC.Clone();

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(3, 1);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(3, 1);
			this[XElementStyles.VerticalButton] = stC;

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
			this[XElementStyles.Text2ArrowCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(1, 1, 2, 2);
			this[XElementStyles.CheckBoxImage] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Near;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(0, 1);
			this[XElementStyles.LargeSplit] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 3, 3, 0);
			this[XElementStyles.LargeSplitButton] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 3, 1);
			this[XElementStyles.LargeSplitDropDown] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 3, 0);
			this[XElementStyles.VerticalSplitButton] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 3, 2);
			this[XElementStyles.VerticalSplitDropDown] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Spread;
			this[XElementStyles.SmallSplit] = stC;

			// ToolBarSplit, ToolBarSplitButton and ToolBarSplitDropDown are each cloned from their
			// small-split counterparts for the same naming reason.
			this[XElementStyles.ToolBarSplit] = stC.Clone();

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
			stC.Padding = DpiHelper.ToDeviceThickness(3);
			this[XElementStyles.SmallSplitButton] = stC;
			this[XElementStyles.ToolBarSplitButton] = stC.Clone();

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(2, 3, 3, 3);
			this[XElementStyles.SmallSplitDropDown] = stC;
			this[XElementStyles.ToolBarSplitDropDown] = stC.Clone();

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
			stC.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
			// ComboEdit is built among the element styles but stored through the XComboEditStyles
			// indexer, so it goes into the combo-edit array.
			this[XComboEditStyles.ComboEdit] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(3, 1);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.TextBoxPanel] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThickness(1);
			stC.VerticalAlignment = Alignment.Spread;
			this[XComboEditStyles.ComboPanel] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(2, 0);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.ComboTextPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThickness(3);
			this[XComboEditStyles.ComboDropDown] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 2, 1);
			this[XComboEditStyles.CalendarDropDown] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThickness(1);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.UpDownOuterPanel] = stC;

			stC = new Style(this);
			stC.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 0, 0);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.UpDownTextPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
			this[XComboEditStyles.SpinPanel] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.SpinUpButton] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessHV(4, 0);
			stC.VerticalAlignment = Alignment.Center;
			this[XComboEditStyles.SpinDownButton] = stC;

			// BoxText takes the common font but sets no FontPadding, and uses None, so ampersands
			// in box text draw literally.
			stC = new Style(this);
			stC.Font = commonFont;
			stC.VerticalAlignment = Alignment.Center;
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
			stC.WordWrap = false;
			this[XComboEditStyles.BoxText] = stC;

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThicknessHV(1, 0);
			this[XComboEditStyles.SpinUpArrow] = stC;

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThicknessHV(1, 0);
			this[XComboEditStyles.SpinDownArrow] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 0, 0);
			stC.ChildSpacing = DpiHelper.ToDeviceSize(6, 0);
			this[XComboEditStyles.MenuComboBox] = stC;
			#endregion

			#region XDropDownStyles
			stC = new Style(this);
			this[XDropDownStyles.ScrollBar] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			this[XDropDownStyles.ScrollArrow] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			this[XDropDownStyles.ScrollBarButton] = stC;

			stC = new Style(this);
			this[XDropDownStyles.ScrollBarThumb] = stC;

			stC = new Style(this);
			this[XDropDownStyles.ScrollBarPage] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 3, 0, 0);
			// A north-south resize cursor over the combo grip panels. ComboGripTopPanel uses it
			// too, with a smaller padding.
			stC.Cursor = System.Windows.Forms.Cursors.SizeNS;
			this[XDropDownStyles.ComboGripPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 0);
			stC.Cursor = System.Windows.Forms.Cursors.SizeNS;
			this[XDropDownStyles.ComboGripTopPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			this[XDropDownStyles.ComboGripHandle] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
			this[XDropDownStyles.ComboItem] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			// Combo item text uses None, so item strings keep their ampersands as literal
			// characters.
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
			stC.WordWrap = false;
			this[XDropDownStyles.ComboItemText] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
			this[XDropDownStyles.OptionalImageCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(3, 2, 2, 2);
			this[XDropDownStyles.ComboLabelCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(4, 2, 2, 1);
			this[XDropDownStyles.ComboLabel2Cell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			this[XDropDownStyles.Panel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 1);
			this[XDropDownStyles.PanelSeparator] = stC;
			dst = new DynamicStyle(stC);
			dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownItemSeparator);
			stC.Freeze(dst);
			#endregion

			#region XGalleryStyles
			stC = new Style(this);
			this[XGalleryStyles.Gallery] = stC;
			stC.Freeze(DynamicStyle.Empty);
			
			stC = new Style(this);
			// A two-value Thickness made of a scaled 1 and ExpandedGalleryPadding, which is 2 by
			// default.
			stC.Margins = new Thickness(DpiHelper.ToDevice(1), constsSet[StyleConst.ExpandedGalleryPadding]);
			this[XGalleryStyles.OuterPanel] = stC;
			dst = new DynamicStyle(stC);
			dst.Border = DpiHelper.ToDeviceThickness(1);
			// BoxBorder resolves to ControlDark. DropDownBackground contains "Background" and
			// starts with "DropDown", so the neutral palette gives SystemColors.Window.
			dst.BorderBrush = colorSet.GetBrush(StyleColor.BoxBorder);
			dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownBackground);
			stC.Freeze(dst);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 0);
			this[XGalleryStyles.UpScrollButton] = stC;

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
			this[XGalleryStyles.DownScrollButton] = stC;

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 1);
			this[XGalleryStyles.DropDownButton] = stC;

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThickness(1);
			this[XGalleryStyles.GripHandle] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Far;
			this[XGalleryStyles.GripPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThickness(1);
			this[XGalleryStyles.TopGripPanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Spread;
			this[XGalleryStyles.ItemOuter] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
			stC.Margins = DpiHelper.ToDeviceThickness(4);
			this[XGalleryStyles.ItemInner] = stC;
			#endregion

			#region XCalendarStyles
			// Calendar styles. The header, day header, bottom cell and demo text carry colours or
			// borders through their DynamicStyle.
			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThickness(2);
			this[XCalendarStyles.PaneGrid] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 3);
			stC.Padding = DpiHelper.ToDeviceThickness(2);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Spread;
			this[XCalendarStyles.Header] = stC;
			dst = new DynamicStyle(stC);
			dst.BackBrushProvider = brushSet.CreateBrushProvider(StyleBrush.CalendarHeader);
			stC.Freeze(dst);

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			this[XCalendarStyles.HeaderText] = stC;
			dst = new DynamicStyle(stC);
			// With no theme colour, CalendarHeaderText passes every earlier test in
			// StyleColorSet.DefaultColor, so it falls through to SystemColors.ControlText.
			dst.ForeColor = colorSet[StyleColor.CalendarHeaderText];
			stC.Freeze(dst);

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(5, 5, 6, 5);
			stC.VerticalAlignment = Alignment.Center;
			this[XCalendarStyles.PrevButton] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(6, 5, 5, 5);
			stC.VerticalAlignment = Alignment.Center;
			this[XCalendarStyles.NextButton] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			this[XCalendarStyles.PrevNextArrow] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(4, 1, 4, 2);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Center;
			stC.WordWrap = false;
			this[XCalendarStyles.DayHeader] = stC;
			dst = new DynamicStyle(stC);
			// A scaled border of 1 on one side only, in DropDownItemSeparator (ControlDark), with
			// the text colour taken from CalendarText.
			dst.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			dst.BorderBrush = colorSet.GetBrush(StyleColor.DropDownItemSeparator);
			dst.ForeColor = colorSet[StyleColor.CalendarText];
			stC.Freeze(dst);

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 4, 2);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Center;
			stC.WordWrap = false;
			// Day, DayToday and DayTrail have the same settings and none of them is frozen here.
			// Each is still a separate object, so each keeps its own name.
			this[XCalendarStyles.Day] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 4, 2);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Center;
			stC.WordWrap = false;
			this[XCalendarStyles.DayToday] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 4, 2);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Center;
			stC.WordWrap = false;
			this[XCalendarStyles.DayTrail] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Spread;
			this[XCalendarStyles.DayCell] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Spread;
			this[XCalendarStyles.DayCellFocused] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 4, 0, 0);
			stC.HorizontalAlignment = Alignment.Center;
			this[XCalendarStyles.BottomCell] = stC;
			dst = new DynamicStyle(stC);
			dst.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			dst.BorderBrush = colorSet.GetBrush(StyleColor.DropDownItemSeparator);
			stC.Freeze(dst);

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.ChildSpacing = DpiHelper.ToDeviceSize(6, 0);
			this[XCalendarStyles.TodayDemo] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			this[XCalendarStyles.TodayDemoText] = stC;
			dst = new DynamicStyle(stC);
			dst.ForeColor = colorSet[StyleColor.CalendarText];
			stC.Freeze(dst);
			#endregion

			#region XMenuStyles
			// Menu styles, which cover items, images, labels, shortcuts, submenu arrows, split
			// items, headers, scrolling stacks and separators.
			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThickness(2);
			this[XMenuStyles.MenuItem] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThickness(2);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Near;
			this[XMenuStyles.MenuImageCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			stC.Padding = DpiHelper.ToDeviceThickness(2);
			this[XMenuStyles.MenuToggleImageCell] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(7, 0, 6, 0);
			this[XMenuStyles.MenuLabelCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Far;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(8, 0, 2, 0);
			stC.WordWrap = false;
			this[XMenuStyles.MenuShortcutCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(7, 1, 5, 0);
			this[XMenuStyles.SubmenuArrowCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.BackImageAlignment = ImageAlignment.CenterCenter;
			stC.BackImageScaling = ImageScaling.None;
			this[XMenuStyles.SubmenuArrowElement] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Spread;
			this[XMenuStyles.MenuSplit] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(2, 2, 1, 2);
			this[XMenuStyles.MenuSplitButton] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 2, 2);
			this[XMenuStyles.MenuSplitDropDown] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show;
			stC.WordWrap = false;
			// LabelText and MenuText differ only in HotkeyPrefix: Show here, Hide below.
			this[XMenuStyles.LabelText] = stC;

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XMenuStyles.MenuText] = stC;

			stC = new Style(this);
			// menuBoldFont is bold unless a theme set a SpecificFont for MenuBold, and that font
			// is then used as it is. HeaderText below works the same way with menuHeaderFont.
			stC.Font = menuBoldFont;
			stC.FontPadding = menuBoldFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XMenuStyles.BoldText] = stC;

			stC = new Style(this);
			stC.Font = menuHeaderFont;
			stC.FontPadding = menuHeaderFontPadding;
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			stC.HorizontalAlignment = Alignment.Near;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide;
			stC.WordWrap = false;
			this[XMenuStyles.HeaderText] = stC;

			stC = new Style(this);
			stC.Padding = DpiHelper.ToDeviceThicknessSides(5, 2, 4, 2);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			this[XMenuStyles.HeaderPanel] = stC;

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Spread;
			stC.VerticalAlignment = Alignment.Near;
			this[XMenuStyles.ScrollableStack] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Center;
			stC.VerticalAlignment = Alignment.Center;
			this[XMenuStyles.StackScrollButton] = stC;

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
			this[XMenuStyles.StackScrollArrowHPrev] = stC;

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
			this[XMenuStyles.StackScrollArrowHNext] = stC;

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
			this[XMenuStyles.StackScrollArrowVPrev] = stC;

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
			this[XMenuStyles.StackScrollArrowVNext] = stC;

			stC = new Style(this);
			stC.VerticalAlignment = Alignment.Near;
			this[XMenuStyles.LargeImagePanel] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.VerticalAlignment = Alignment.Center;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(4, 3, 8, 2);
			this[XMenuStyles.LargeLabelCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.HorizontalAlignment = Alignment.Near;
			stC.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 2, 4);
			this[XMenuStyles.DescriptionCell] = stC;
			stC.Freeze(DynamicStyle.Empty);

			stC = new Style(this);
			stC.Font = commonFont;
			stC.FontPadding = commonTextFontPadding;
			stC.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
			// DescriptionElement is the one text style here set to wrap, and its HotkeyPrefix is
			// None, so description text keeps its ampersands.
			stC.WordWrap = true;
			this[XMenuStyles.DescriptionElement] = stC;

			stC = new Style(this);
			// The margin's first value is MenuSeparatorLeftPadding, 26 by default.
			// LargeItemSeparator below uses LargeMenuSeparatorLeftPadding, 40 by default.
			stC.Margins = DpiHelper.ToDeviceThicknessSides(constsSet[StyleConst.MenuSeparatorLeftPadding], 1, 0, 1);
			this[XMenuStyles.ItemSeparator] = stC;
			dst = new DynamicStyle(stC);
			dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownItemSeparator);
			stC.Freeze(dst);

			stC = new Style(this);
			stC.Margins = DpiHelper.ToDeviceThicknessSides(constsSet[StyleConst.LargeMenuSeparatorLeftPadding], 1, 0, 1);
			this[XMenuStyles.LargeItemSeparator] = stC;
			dst = new DynamicStyle(stC);
			dst.BackBrushProvider = colorSet.CreateBrushProvider(StyleColor.DropDownItemSeparator);
			stC.Freeze(dst);

			#endregion

			#endregion
		}

		#region String Arrays

		/// <summary>
		/// Names listed by Enum.GetNames, which orders them by value. The constructor sizes the
		/// arrays from these lengths, and the setters take style names from them at the enum's
		/// index.
		/// </summary>
		private static string[]
			XFormAreaStylesNames = Enum.GetNames(typeof(XFormAreaStyles)),
			XRibbonStylesNames = Enum.GetNames(typeof(XRibbonStyles)),
			XAppMenuStylesNames = Enum.GetNames(typeof(XAppMenuStyles)),
			XQatStylesNames = Enum.GetNames(typeof(XQatStyles)),
			XGroupStylesNames = Enum.GetNames(typeof(XGroupStyles)),
			XStatusBarStylesNames = Enum.GetNames(typeof(XStatusBarStyles)),
			XCommonStylesNames = Enum.GetNames(typeof(XCommonStyles)),
			XElementStylesNames = Enum.GetNames(typeof(XElementStyles)),
			XComboEditStylesNames = Enum.GetNames(typeof(XComboEditStyles)),
			XDropDownStylesNames = Enum.GetNames(typeof(XDropDownStyles)),
			XGalleryStylesNames = Enum.GetNames(typeof(XGalleryStyles)),
			XCalendarStylesNames = Enum.GetNames(typeof(XCalendarStyles)),
			XMenuStylesNames = Enum.GetNames(typeof(XMenuStyles));		
		#endregion
	}
}
