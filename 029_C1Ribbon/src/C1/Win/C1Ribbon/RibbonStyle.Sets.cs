// The parts of a RibbonStyle (colours, brushes, sizes, glyphs, fonts, flags). The classes are missing
// from the part; written from their uses. No palette data exists in the code: the sets start from a
// neutral palette built on the system colours.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>The palettes a theme can start from.</summary>
	public enum ThemeColor { Blue }

	/// <summary>The colours of a style, by StyleColor.</summary>
	internal partial class StyleColorSet
	{
		private readonly Dictionary<StyleColor, Color> _colors = new Dictionary<StyleColor, Color>();

		internal Color this[StyleColor color]
		{
			get
			{
				Color c;
				return _colors.TryGetValue(color, out c) ? c : DefaultColor(color);
			}
			set { _colors[color] = value; }
		}

		/// <summary>The neutral palette: text dark, disabled text grey, borders and lines dark grey, backgrounds light.</summary>
		internal static Color DefaultColor(StyleColor color)
		{
			string n = color.ToString();
			if (n.Contains("Disabled") || n.StartsWith("Gray") || n.StartsWith("Pale"))
				return SystemColors.GrayText;
			if (n.Contains("Background") || n.EndsWith("Caption") || n == "BoxBackground")
				return n.StartsWith("Box") || n.StartsWith("DropDown") || n.StartsWith("Tooltip") ? SystemColors.Window : SystemColors.Control;
			if (n.Contains("Border") || n.Contains("Separator") || n.Contains("Line") || n.Contains("Gripper"))
				return SystemColors.ControlDark;
			if (n.Contains("Recolor"))
				return Color.Empty;
			return SystemColors.ControlText;
		}

		internal Brush GetBrush(StyleColor color)
		{
			return new SolidBrush(this[color]);
		}

		internal IBrushProvider GetBrushProvider(StyleColor color)
		{
			return new SolidBrushProvider(this[color]);
		}

		internal IBrushProvider CreateBrushProvider(StyleColor color)
		{
			return new SolidBrushProvider(this[color]);
		}
	}

	/// <summary>A brush provider of one colour.</summary>
	internal partial class SolidBrushProvider : IBrushProvider
	{
		private readonly Color _color;

		internal SolidBrushProvider(Color color)
		{
			_color = color;
		}

		internal Color Color
		{
			get { return _color; }
		}

		public Brush GetBrush(Rectangle bounds)
		{
			return new SolidBrush(_color);
		}
	}

	/// <summary>The brushes of a style, by StyleBrush.</summary>
	internal partial class StyleBrushSet
	{
		private readonly StyleColorSet _colors;

		internal StyleBrushSet() : this(new StyleColorSet()) { }

		internal StyleBrushSet(StyleColorSet colors)
		{
			_colors = colors;
		}

		/// <summary>The neutral colour of a brush: highlight tints for hot, pressed and toggled states, control colour otherwise.</summary>
		internal static Color DefaultColor(StyleBrush brush)
		{
			string n = brush.ToString();
			if (n.Contains("Disabled"))
				return SystemColors.Control;
			if (n.Contains("Pressed") || n.Contains("Toggled") || n.Contains("Checked"))
				return ControlPaint.Light(SystemColors.Highlight, 1.2f);
			if (n.Contains("Hot"))
				return ControlPaint.LightLight(SystemColors.Highlight);
			if (n.Contains("Track") || n.Contains("Box") || n.Contains("Calendar"))
				return SystemColors.Window;
			return SystemColors.Control;
		}

		internal IBrushProvider GetProvider(StyleBrush brush)
		{
			return Provider(brush);
		}

		internal IBrushProvider GetBrushProvider(StyleBrush brush)
		{
			return Provider(brush);
		}

		internal IBrushProvider GetBrush(StyleBrush brush)
		{
			return Provider(brush);
		}
	}

	/// <summary>The sizes of a style, by StyleConst, in logical pixels scaled to the device.</summary>
	internal partial class StyleConstSet
	{
		private readonly Dictionary<StyleConst, int> _values = new Dictionary<StyleConst, int>();

		internal int this[StyleConst constant]
		{
			get
			{
				int v;
				return _values.TryGetValue(constant, out v) ? v : DpiHelper.ToDevice(DefaultValue(constant));
			}
			set { _values[constant] = value; }
		}

		internal static int DefaultValue(StyleConst constant)
		{
			switch (constant)
			{
				case StyleConst.AppButton7Height: return 23;
				case StyleConst.AppButtonHeight: return 23;
				case StyleConst.CheckBoxSize: return 13;
				case StyleConst.ContentAreaHeight: return 93;
				case StyleConst.DockableRibbonHeight: return 142;
				case StyleConst.ExpandedGalleryHeight: return 60;
				case StyleConst.ExpandedGalleryPadding: return 2;
				case StyleConst.FormButtonHeight: return 20;
				case StyleConst.FormButtonOffsetY: return 1;
				case StyleConst.FormButtonWidth: return 26;
				case StyleConst.FormIconOffsetX: return 4;
				case StyleConst.FormIconOffsetY: return 4;
				case StyleConst.FormTextOffsetX: return 6;
				case StyleConst.FormTextOffsetY: return 7;
				case StyleConst.FormTitleHeight: return 30;
				case StyleConst.GalleryButtonWidth: return 15;
				case StyleConst.GripPanelHeight: return 10;
				case StyleConst.GroupButtonBoxSize: return 32;
				case StyleConst.ItemSeparatorWidth: return 3;
				case StyleConst.LargeItemHeight: return 66;
				case StyleConst.LargeMenuSeparatorLeftPadding: return 40;
				case StyleConst.MdiChildButtonWidth: return 16;
				case StyleConst.MenuSeparatorLeftPadding: return 26;
				case StyleConst.ProgressBarPadding: return 1;
				case StyleConst.QatIndent: return 6;
				case StyleConst.QatItemHeight: return 22;
				case StyleConst.RibbonHeight: return 142;
				case StyleConst.SizingGripAreaWidth: return 16;
				case StyleConst.SmallItemHeight: return 22;
				case StyleConst.StackScrollButtonHeight: return 12;
				case StyleConst.StatusBarAreaSeparatorWidth: return 3;
				case StyleConst.StatusBarHeight: return 23;
				case StyleConst.StatusBarSeparatorHorizontalPadding: return 2;
				case StyleConst.StatusBarSeparatorVerticalPadding: return 3;
				case StyleConst.StatusBarSeparatorWidth: return 1;
				case StyleConst.TabAreaHeight: return 24;
				case StyleConst.TabGroupBottomPadding: return 2;
				case StyleConst.TabGroupTopLineHeight: return 4;
				case StyleConst.TooltipGradient: return 0;
				case StyleConst.TrackBarThumbHeight: return 15;
				case StyleConst.TrackBarThumbWidth: return 11;
				case StyleConst.TrackBarTickHeight: return 7;
				case StyleConst.TrackBarTickWidth: return 1;
				case StyleConst.WatermarkOpacity: return 100;
			}
			return 0;
		}
	}

	/// <summary>The glyphs (arrows, check marks, form buttons) of a style, drawn as simple shapes.</summary>
	internal partial class StyleGlyphSet
	{
		private readonly Dictionary<StyleGlyph, Image> _custom = new Dictionary<StyleGlyph, Image>();

		/// <summary>Replaces a glyph with a theme's image (null restores the drawn glyph).</summary>
		internal void Update(StyleGlyph glyph, Image image, bool notify)
		{
			if (image == null)
				_custom.Remove(glyph);
			else
				_custom[glyph] = image;
		}

		internal Size GetSize(StyleGlyph glyph)
		{
			Image custom;
			if (_custom.TryGetValue(glyph, out custom))
				return custom.Size;
			int s = DpiHelper.ToDevice(glyph == StyleGlyph.SmallArrowDown || glyph == StyleGlyph.SubmenuArrow ? 5 : 9);
			return new Size(s, s);
		}

		/// <summary>The glyph drawn in one colour, optionally mirrored for right-to-left.</summary>
		internal Image GetColored(StyleGlyph glyph, Color color, bool rtl)
		{
			Size size = GetSize(glyph);
			Bitmap bmp = new Bitmap(Math.Max(size.Width, 1), Math.Max(size.Height, 1));
			using (Graphics g = Graphics.FromImage(bmp))
			using (SolidBrush b = new SolidBrush(color))
			{
				g.SmoothingMode = SmoothingMode.AntiAlias;
				int w = bmp.Width, h = bmp.Height;
				string n = glyph.ToString();
				Point[] pts;
				if (n.Contains("Left"))
					pts = new Point[] { new Point(w, 0), new Point(0, h / 2), new Point(w, h) };
				else if (n.Contains("Right") || n.Contains("Submenu"))
					pts = new Point[] { new Point(0, 0), new Point(w, h / 2), new Point(0, h) };
				else if (n.Contains("Up"))
					pts = new Point[] { new Point(0, h), new Point(w / 2, 0), new Point(w, h) };
				else
					pts = new Point[] { new Point(0, 0), new Point(w / 2, h), new Point(w, 0) };
				if (rtl)
					for (int i = 0; i < pts.Length; i++)
						pts[i].X = w - pts[i].X;
				g.FillPolygon(b, pts);
			}
			return bmp;
		}
	}

	/// <summary>The fonts of a style, by StyleFont.</summary>
	internal partial class StyleFontSet
	{
		private readonly Dictionary<StyleFont, StyleFontEntry> _fonts = new Dictionary<StyleFont, StyleFontEntry>();

		internal StyleFontEntry this[StyleFont font]
		{
			get
			{
				StyleFontEntry f;
				if (!_fonts.TryGetValue(font, out f))
					_fonts[font] = f = new StyleFontEntry(font == StyleFont.MenuBold || font == StyleFont.MenuHeader);
				return f;
			}
		}
	}

	/// <summary>One font of a style: a font of its own, or the control's font (bold where the style says so).</summary>
	internal class StyleFontEntry
	{
		private readonly bool _bold;

		internal StyleFontEntry(bool bold)
		{
			_bold = bold;
		}

		/// <summary>The font set by a theme; null to use the control's font.</summary>
		internal Font SpecificFont;

		internal Font GetFont(Font controlFont)
		{
			if (SpecificFont != null)
				return SpecificFont;
			Font f = controlFont ?? Control.DefaultFont;
			return _bold ? new Font(f, FontStyle.Bold) : f;
		}
	}

	/// <summary>The on/off settings of a style, by StyleFlag.</summary>
	internal partial class StyleFlagSet
	{
		private readonly Dictionary<StyleFlag, bool> _flags = new Dictionary<StyleFlag, bool>();

		internal bool this[StyleFlag flag]
		{
			get
			{
				bool v;
				return _flags.TryGetValue(flag, out v) && v;
			}
			set { _flags[flag] = value; }
		}
	}
}
