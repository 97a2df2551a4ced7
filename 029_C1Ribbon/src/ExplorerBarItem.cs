/*
 * Provides the shared look of ribbon forms: a per-item state bag, static layout metrics and form
 * colors picked from the OS visual-style settings, corner-clipping regions, an HSL color type, and
 * a tinter that recolors images. RibbonThemeResources sets everything up in its static
 * constructor. It applies a style, then cuts two mask images into four corner masks each and turns
 * their fully transparent pixels into regions. CreateFormRegion and CreatePopupRegion cut those
 * regions out of a rectangle. ApplyStyle can be called again later to recompute the static metrics
 * when the environment changes.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;
using C1.Util.Win;
using C1.Win.C1Ribbon;

internal class RibbonItemState
{
	private int _imageIndex;

	private bool _isEnabled;

	private bool _isChecked;

	private bool _isDefault;

	private string _caption = string.Empty;

	private string _tooltip = string.Empty;

	private string _description = string.Empty;

	internal RibbonItemState()
	{
	}

	internal string Caption
	{
		get
		{
			return _caption;
		}
		set
		{
			_caption = value;
		}
	}

	internal string Tooltip
	{
		get
		{
			return _tooltip;
		}
		set
		{
			_tooltip = value;
		}
	}

	internal string Description
	{
		get
		{
			return _description;
		}
		set
		{
			_description = value;
		}
	}

	internal int ImageIndex
	{
		get
		{
			return _imageIndex;
		}
		set
		{
			_imageIndex = value;
		}
	}

	internal bool IsDefault
	{
		get
		{
			return _isDefault;
		}
		set
		{
			_isDefault = value;
		}
	}

	internal bool IsEnabled
	{
		get
		{
			return _isEnabled;
		}
		set
		{
			_isEnabled = value;
		}
	}

	internal bool IsChecked
	{
		get
		{
			return _isChecked;
		}
		set
		{
			_isChecked = value;
		}
	}

	/// <summary>
	/// Clears the texts and the checked flag and takes the image index and default flag from
	/// options. The enabled flag is cleared only when keepEnabled is false, so a caller can reset
	/// an item without disabling it.
	/// </summary>
	internal void ApplyDefaults(FormatOptions options, bool keepEnabled)
	{
		_caption = string.Empty;
		_tooltip = string.Empty;
		_description = string.Empty;
		if (!keepEnabled)
		{
			_isEnabled = false;
		}
		_isChecked = false;
		_imageIndex = options.ImageIndex;
		_isDefault = options.IsDefault;
	}
}

internal static class RibbonThemeResources
{
	/// <summary>
	/// The eight corner regions below sit at the origin between calls. The Create methods move them
	/// into place and always move them back.
	/// </summary>
	private static Region topLeftCornerRgn;

	private static Region topRightCornerRgn;

	private static Region bottomLeftCornerRgn;

	private static Region bottomRightCornerRgn;

	private static Region topLeftPopupCornerRgn;

	private static Region topRightPopupCornerRgn;

	private static Region bottomLeftPopupCornerRgn;

	private static Region bottomRightPopupCornerRgn;

	private const int FormCornerWidth = 4;

	private const int FormCornerHeight = 4;

	private const int PopupCornerWidth = 2;

	private const int PopupCornerHeight = 2;

	private static RibbonStyle2 currentStyle;

	/// <summary>
	/// The resize border width used for the last Windows7 layout. ApplyStyle compares against it so
	/// a border change forces a new layout.
	/// </summary>
	private static int lastGlassHeight;

	internal static int TabHeight;

	internal static int FrameBorderWidth;

	internal static int TopCornerRadius;

	internal static int BottomCornerRadius;

	internal static int GroupHeight;

	internal static int GroupCaptionHeight;

	internal static int ItemSpacing;

	internal static int ItemSeparatorWidth;

	internal static int GroupPaddingLeft;

	internal static int GroupPaddingRight;

	internal static int GroupPaddingTop;

	internal static int GroupPaddingBottom;

	internal static int QuickAccessHeight;

	private static Color ParentTextColorOffice2010Black;

	private static Color ParentTextColorOffice2010Blue;

	private static Color ParentTextColorOffice2010Silver;

	private static Color ParentTextColorWindows7;

	private static Color ChildTextColorOffice2010Black;

	private static Color ChildTextColorOffice2010Blue;

	private static Color ChildTextColorOffice2010Silver;

	private static Color ChildTextColorWindows7;

	private static Color InactiveTextColorOffice2010Black;

	private static Color InactiveTextColorOffice2010Blue;

	private static Color InactiveTextColorOffice2010Silver;

	private static Color InactiveTextColorWindows7;

	private static Color BackColorOffice2010Black;

	private static Color BackColorOffice2010Blue;

	private static Color BackColorOffice2010Silver;

	private static Color BackColorWindows7;

	static RibbonThemeResources()
	{
		ParentTextColorOffice2010Black = Color.FromArgb(255, 226, 226, 226);
		ParentTextColorOffice2010Blue = Color.FromArgb(255, 30, 57, 91);
		ParentTextColorOffice2010Silver = Color.FromArgb(255, 59, 59, 59);
		ParentTextColorWindows7 = Color.Black;
		ChildTextColorOffice2010Black = Color.FromArgb(255, 226, 226, 226);
		ChildTextColorOffice2010Blue = Color.FromArgb(255, 30, 57, 91);
		ChildTextColorOffice2010Silver = Color.FromArgb(255, 59, 59, 59);
		ChildTextColorWindows7 = Color.Black;
		InactiveTextColorOffice2010Black = Color.FromArgb(255, 212, 212, 212);
		InactiveTextColorOffice2010Blue = Color.FromArgb(255, 106, 128, 168);
		InactiveTextColorOffice2010Silver = Color.FromArgb(255, 138, 138, 138);
		InactiveTextColorWindows7 = Color.FromArgb(255, 67, 78, 84);
		BackColorOffice2010Black = Color.FromArgb(255, 139, 139, 139);
		BackColorOffice2010Blue = Color.FromArgb(255, 207, 221, 238);
		BackColorOffice2010Silver = Color.FromArgb(255, 233, 237, 241);
		BackColorWindows7 = Color.FromArgb(255, 216, 225, 238);
		// Forced so the metric fields are filled before any form reads them.
		ApplyStyle(true, false);
		Image rhs = ImageResources.LoadImage("FormCornerMask.png");
		// Slice indices 0 to 3 of 4 give the top-left, top-right, bottom-left and bottom-right
		// masks, in that order. Each temporary bitmap is disposed once its region is built.
		Bitmap bitmap = (Bitmap)DpiHelper.GetHorizontalSlice(rhs, 0, 4);
		topLeftCornerRgn = GetTransparentPixelsRegion(bitmap);
		bitmap.Dispose();
		Bitmap bitmap2 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs, 1, 4);
		topRightCornerRgn = GetTransparentPixelsRegion(bitmap2);
		bitmap2.Dispose();
		Bitmap bitmap3 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs, 2, 4);
		bottomLeftCornerRgn = GetTransparentPixelsRegion(bitmap3);
		bitmap3.Dispose();
		Bitmap bitmap4 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs, 3, 4);
		bottomRightCornerRgn = GetTransparentPixelsRegion(bitmap4);
		bitmap4.Dispose();
		rhs.Dispose();
		Image rhs2 = ImageResources.LoadImage("PopupCornerMask.png");
		Bitmap bitmap5 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs2, 0, 4);
		topLeftPopupCornerRgn = GetTransparentPixelsRegion(bitmap5);
		bitmap5.Dispose();
		Bitmap bitmap6 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs2, 1, 4);
		topRightPopupCornerRgn = GetTransparentPixelsRegion(bitmap6);
		bitmap6.Dispose();
		Bitmap bitmap7 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs2, 2, 4);
		bottomLeftPopupCornerRgn = GetTransparentPixelsRegion(bitmap7);
		bitmap7.Dispose();
		Bitmap bitmap8 = (Bitmap)DpiHelper.GetHorizontalSlice(rhs2, 3, 4);
		bottomRightPopupCornerRgn = GetTransparentPixelsRegion(bitmap8);
		bitmap8.Dispose();
		rhs2.Dispose();
	}

	/// <summary>
	/// Returns the union of all pixels whose whole ARGB value is 0. Each row is scanned in runs: a
	/// row holding zeros at columns 0, 1 and 2 adds a single rectangle (0, i, 3, 1) instead of
	/// three.
	/// </summary>
	private static Region GetTransparentPixelsRegion(Bitmap mask)
	{
		int width = mask.Width;
		int height = mask.Height;
		Rectangle rect = new Rectangle(0, 0, width, height);
		System.Drawing.Imaging.BitmapData bitmapData = mask.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadOnly, System.Drawing.Imaging.PixelFormat.Format32bppArgb);
		IntPtr scan = bitmapData.Scan0;
		// The row step counts whole pixels, because Stride is in bytes and each pixel takes 4.
		int num = bitmapData.Stride >> 2;
		int num2 = width * height;
		int[] array = new int[num2];
		System.Runtime.InteropServices.Marshal.Copy(scan, array, 0, num2);
		mask.UnlockBits(bitmapData);
		Region result = new Region();
		result.MakeEmpty();
		int num3 = 0;
		for (int i = 0; i < height; i++)
		{
			for (int j = 0; j < width; j++)
			{
				if (array[num3 + j] == 0)
				{
					int num4 = j;
					do
					{
						j++;
					}
					while ((j < width) && (array[num3 + j] == 0));
					result.Union(new Rectangle(num4, i, j - num4, 1));
				}
			}
			// Moves to the next row by the stride measured in pixels.
			num3 += num;
		}
		return result;
	}

	/// <summary>
	/// Starts from the full rectangle and removes the corner masks. For width 300 the right corners
	/// are shifted by 296, the width minus the 4-pixel corner.
	/// </summary>
	internal static Region CreateFormRegion(int width, int height, bool hideCaption, bool leftHeadersVisible)
	{
		Region region = new Region(new Rectangle(0, 0, width, height));
		region.Exclude(topLeftCornerRgn);
		int num = width - 4;
		// The shared region is moved into place, excluded, then moved back. Leaving out the move
		// back would misplace the corner on every later call.
		topRightCornerRgn.Translate(num, 0);
		region.Exclude(topRightCornerRgn);
		topRightCornerRgn.Translate(-num, 0);
		// With hideCaption, only the top corners are cut.
		if (!hideCaption)
		{
			int num2 = height - 4;
			bottomLeftCornerRgn.Translate(0, num2);
			region.Exclude(bottomLeftCornerRgn);
			bottomLeftCornerRgn.Translate(0, -num2);
			bottomRightCornerRgn.Translate(num, num2);
			region.Exclude(bottomRightCornerRgn);
			bottomRightCornerRgn.Translate(-num, -num2);
		}
		if (leftHeadersVisible)
		{
			// Shifts the whole result 9 pixels to the left.
			region.Translate(-9, 0);
		}
		return region;
	}

	/// <summary>
	/// Works like CreateFormRegion with the 2-pixel popup masks, and always cuts all four corners.
	/// </summary>
	internal static Region CreatePopupRegion(int width, int height)
	{
		Region region = new Region(new Rectangle(0, 0, width, height));
		region.Exclude(topLeftPopupCornerRgn);
		int num = width - 2;
		int num2 = height - 2;
		topRightPopupCornerRgn.Translate(num, 0);
		region.Exclude(topRightPopupCornerRgn);
		topRightPopupCornerRgn.Translate(-num, 0);
		bottomLeftPopupCornerRgn.Translate(0, num2);
		region.Exclude(bottomLeftPopupCornerRgn);
		bottomLeftPopupCornerRgn.Translate(0, -num2);
		bottomRightPopupCornerRgn.Translate(num, num2);
		region.Exclude(bottomRightPopupCornerRgn);
		bottomRightPopupCornerRgn.Translate(-num, -num2);
		return region;
	}

	internal static bool IsWindows7Style
	{
		get
		{
			return currentStyle == RibbonStyle2.Windows7;
		}
	}

	internal static bool IsOffice2010Style
	{
		get
		{
			return currentStyle == RibbonStyle2.Office2010;
		}
	}

	internal static bool IsClassicStyle
	{
		get
		{
			return currentStyle == RibbonStyle2.Classic;
		}
	}

	internal static bool IsXpStyle
	{
		get
		{
			return currentStyle == RibbonStyle2.Xp;
		}
	}

	/// <summary>
	/// Chooses a branch by the same tests as ApplyStyle. Returns false only when currentStyle
	/// already matches that branch's style. Unlike ApplyStyle, it does not compare the border width
	/// in the last branch.
	/// </summary>
	internal static bool IsCurrentStyleAvailable(bool isMainForm)
	{
		if (!VisualStyleInformation.IsEnabledByUser)
		{
			if (currentStyle == RibbonStyle2.Classic)
			{
				return false;
			}
		}
		else if (!DpiHelper.IsWindowsVistaOrLater)
		{
			if (currentStyle == RibbonStyle2.Xp)
			{
				return false;
			}
		}
		else if (isMainForm || !C1RibbonForm.GlassEffectsEnabled || !Win32.DwmIsCompositionEnabled() || (Application.VisualStyleState & VisualStyleState.ClientAndNonClientAreasEnabled) != VisualStyleState.ClientAndNonClientAreasEnabled)
		{
			if (currentStyle == RibbonStyle2.Office2010)
			{
				return false;
			}
		}
		else if (currentStyle == RibbonStyle2.Windows7)
		{
			return false;
		}
		return true;
	}

	/// <summary>
	/// The environment picks the style. If the user has visual styles off, it is Classic. Before
	/// Vista, it is Xp. It is Office2010 for a main form, or when glass is off, DWM composition is
	/// off, or visual styles do not cover both client and non-client areas. Otherwise it is
	/// Windows7. Without force, an unchanged style returns false and leaves the metrics as they
	/// are.
	/// </summary>
	internal static bool ApplyStyle(bool force, bool isMainForm)
	{
		if (!VisualStyleInformation.IsEnabledByUser)
		{
			if (!force && currentStyle == RibbonStyle2.Classic)
			{
				return false;
			}
			currentStyle = RibbonStyle2.Classic;
			TabHeight = 24;
			FrameBorderWidth = 4;
			TopCornerRadius = 2;
			BottomCornerRadius = 4;
			GroupHeight = 18;
			GroupCaptionHeight = 18;
			ItemSpacing = 4;
			ItemSeparatorWidth = 4;
			GroupPaddingLeft = 5;
			GroupPaddingRight = 5;
			GroupPaddingTop = 5;
			GroupPaddingBottom = 5;
			QuickAccessHeight = 16;
		}
		else if (!DpiHelper.IsWindowsVistaOrLater)
		{
			if (!force && currentStyle == RibbonStyle2.Xp)
			{
				return false;
			}
			currentStyle = RibbonStyle2.Xp;
			TabHeight = 30;
			FrameBorderWidth = 4;
			TopCornerRadius = 2;
			BottomCornerRadius = 4;
			GroupHeight = 25;
			GroupCaptionHeight = 25;
			ItemSpacing = 4;
			ItemSeparatorWidth = 3;
			GroupPaddingLeft = 5;
			GroupPaddingRight = 8;
			GroupPaddingTop = 5;
			GroupPaddingBottom = 3;
			QuickAccessHeight = 22;
		}
		else if (isMainForm || !C1RibbonForm.GlassEffectsEnabled || !Win32.DwmIsCompositionEnabled() || (Application.VisualStyleState & VisualStyleState.ClientAndNonClientAreasEnabled) != VisualStyleState.ClientAndNonClientAreasEnabled)
		{
			if (!force && currentStyle == RibbonStyle2.Office2010)
			{
				return false;
			}
			currentStyle = RibbonStyle2.Office2010;
			TabHeight = 27;
			FrameBorderWidth = 4;
			TopCornerRadius = 2;
			BottomCornerRadius = 4;
			GroupHeight = 35;
			GroupCaptionHeight = 21;
			ItemSpacing = 4;
			ItemSeparatorWidth = 4;
			GroupPaddingLeft = 5;
			GroupPaddingRight = 7;
			GroupPaddingTop = 5;
			GroupPaddingBottom = 3;
			QuickAccessHeight = 22;
		}
		else
		{
			// Windows7 metrics scale with the resize border. A border of 8 on Windows 8 or later
			// gives TabHeight 31, corner radii 8 and QuickAccessHeight 22.
			int borderWidth = DpiHelper.ResizeBorderWidth;
			// A change in border width alone is enough to recompute, even when the style stays
			// Windows7.
			if (!force && currentStyle == RibbonStyle2.Windows7 && lastGlassHeight == borderWidth)
			{
				return false;
			}
			currentStyle = RibbonStyle2.Windows7;
			lastGlassHeight = borderWidth;
			if (DpiHelper.IsWindows8OrLater)
			{
				TabHeight = 23 + borderWidth;
			}
			else if (DpiHelper.IsWindows7OrLater)
			{
				TabHeight = 22 + borderWidth;
			}
			else
			{
				TabHeight = 20 + borderWidth;
			}
			FrameBorderWidth = 0;
			TopCornerRadius = borderWidth;
			BottomCornerRadius = borderWidth;
			GroupHeight = 25;
			GroupCaptionHeight = 23;
			ItemSpacing = 8;
			ItemSeparatorWidth = 4;
			GroupPaddingLeft = 5;
			GroupPaddingRight = 8;
			GroupPaddingTop = 5;
			GroupPaddingBottom = 3;
			QuickAccessHeight = borderWidth + 14;
		}
		return true;
	}

	/// <summary>
	/// Office2007 colors come from ThemeImages, with one getter for each color variant. Office2010
	/// and Windows7 colors come from the fields set in the static constructor. Any other style gets
	/// orange. The three methods below follow the same pattern.
	/// </summary>
	internal static Color ParentFormTextColor(VisualStyle style)
	{
		switch (style)
		{
		case VisualStyle.Office2007Black:
			return ThemeImages.GetThemeColor(ThemeBrushColor.ParentFormText);
		case VisualStyle.Office2007Blue:
			return ThemeImages.GetThemeColor2(ThemeBrushColor.ParentFormText);
		case VisualStyle.Office2007Silver:
			return ThemeImages.GetThemeColor3(ThemeBrushColor.ParentFormText);
		case VisualStyle.Office2010Black:
			return ParentTextColorOffice2010Black;
		case VisualStyle.Office2010Blue:
			return ParentTextColorOffice2010Blue;
		case VisualStyle.Office2010Silver:
			return ParentTextColorOffice2010Silver;
		case VisualStyle.Windows7:
			return ParentTextColorWindows7;
		default:
			return Color.Orange;
		}
	}

	internal static Color ChildFormTextColor(VisualStyle style)
	{
		switch (style)
		{
		case VisualStyle.Office2007Black:
			return ThemeImages.GetThemeColor(ThemeBrushColor.ChildFormText);
		case VisualStyle.Office2007Blue:
			return ThemeImages.GetThemeColor2(ThemeBrushColor.ChildFormText);
		case VisualStyle.Office2007Silver:
			return ThemeImages.GetThemeColor3(ThemeBrushColor.ChildFormText);
		case VisualStyle.Office2010Black:
			return ChildTextColorOffice2010Black;
		case VisualStyle.Office2010Blue:
			return ChildTextColorOffice2010Blue;
		case VisualStyle.Office2010Silver:
			return ChildTextColorOffice2010Silver;
		case VisualStyle.Windows7:
			return ChildTextColorWindows7;
		default:
			return Color.Orange;
		}
	}

	internal static Color InactiveFormTextColor(VisualStyle style)
	{
		switch (style)
		{
		case VisualStyle.Office2007Black:
			return ThemeImages.GetThemeColor(ThemeBrushColor.InactiveFormText);
		case VisualStyle.Office2007Blue:
			return ThemeImages.GetThemeColor2(ThemeBrushColor.InactiveFormText);
		case VisualStyle.Office2007Silver:
			return ThemeImages.GetThemeColor3(ThemeBrushColor.InactiveFormText);
		case VisualStyle.Office2010Black:
			return InactiveTextColorOffice2010Black;
		case VisualStyle.Office2010Blue:
			return InactiveTextColorOffice2010Blue;
		case VisualStyle.Office2010Silver:
			return InactiveTextColorOffice2010Silver;
		case VisualStyle.Windows7:
			return InactiveTextColorWindows7;
		default:
			return Color.Orange;
		}
	}

	internal static Color FormBackgroundColor(VisualStyle style)
	{
		switch (style)
		{
		case VisualStyle.Office2007Black:
			return ThemeImages.GetThemeColor(ThemeBrushColor.FormBackground);
		case VisualStyle.Office2007Blue:
			return ThemeImages.GetThemeColor2(ThemeBrushColor.FormBackground);
		case VisualStyle.Office2007Silver:
			return ThemeImages.GetThemeColor3(ThemeBrushColor.FormBackground);
		case VisualStyle.Office2010Black:
			return BackColorOffice2010Black;
		case VisualStyle.Office2010Blue:
			return BackColorOffice2010Blue;
		case VisualStyle.Office2010Silver:
			return BackColorOffice2010Silver;
		case VisualStyle.Windows7:
			return BackColorWindows7;
		default:
			return Color.Orange;
		}
	}
}

/// <summary>
/// Stores hue, saturation and luminosity as floats from 0 to 1. The integer properties scale them
/// to 0–255 with Convert.ToInt32, which rounds a half to the nearest even number.
/// </summary>
internal struct HslColor
{
	private float hue;

	private float saturation;

	private float luminosity;

	private const float smallestHue = 0.16666667f;

	private const float redHue = 0.33333334f;

	private const float blueHue = 0.6666667f;

	public int Hue
	{
		get
		{
			return Convert.ToInt32(hue * 255f);
		}
	}

	public int Saturation
	{
		get
		{
			return Convert.ToInt32(saturation * 255f);
		}
	}

	public int Luminance
	{
		get
		{
			return Convert.ToInt32(luminosity * 255f);
		}
	}

	public HslColor(float h, float s, float l)
	{
		hue = h;
		saturation = s;
		luminosity = l;
	}

	/// <summary>
	/// Hue is worked out in degrees and then divided by 360. A gray color gets 240 degrees, so hue
	/// 2/3, with saturation 0. For pure red (255, 0, 0), the max is r, so hue is 0, luminosity is
	/// 255/510 = 0.5 and saturation is 255/255 = 1.
	/// </summary>
	public HslColor(Color color)
	{
		int r = color.R;
		int g = color.G;
		int b = color.B;
		int num = ((r < g) ? ((r < b) ? r : b) : ((g < b) ? g : b));
		int num2 = ((r > g) ? ((r > b) ? r : b) : ((g > b) ? g : b));
		hue = 0f;
		if (num2 == num)
		{
			hue = 240f;
		}
		else if (num2 == r)
		{
			hue = (float)(60 * (g - b)) / (float)(num2 - num);
			if (g < b)
			{
				hue += 360f;
			}
		}
		else if (num2 == g)
		{
			hue = 60f * (float)(b - r) / (float)(num2 - num) + 120f;
		}
		else if (num2 == b)
		{
			hue = 60f * (float)(r - g) / (float)(num2 - num) + 240f;
		}
		luminosity = (float)(num + num2) / 510f;
		if (num2 == num)
		{
			saturation = 0f;
		}
		else if (luminosity <= 0.5f)
		{
			saturation = (float)(num2 - num) / (float)(num2 + num);
		}
		else
		{
			saturation = (float)(num2 - num) / (float)(510 - num2 - num);
		}
		hue /= 360f;
	}

	/// <summary>
	/// A positive percent moves luminosity toward 1 by that share of the distance left. A negative
	/// percent moves it toward 0 by that share of the current value. With luminosity 0.5,
	/// Lighten(20) gives 0.6 and Lighten(-20) gives 0.4.
	/// </summary>
	public HslColor Lighten(int percent)
	{
		float num = luminosity;
		if (percent < 0)
		{
			num += num * (float)percent * 0.01f;
		}
		else
		{
			num += (1f - num) * (float)percent * 0.01f;
		}
		return new HslColor(hue, saturation, num);
	}

	/// <summary>
	/// The mirror of Lighten. With luminosity 0.5, Darken(20) gives 0.4, and a negative percent
	/// raises luminosity toward 1.
	/// </summary>
	public HslColor Darken(int percent)
	{
		float num = luminosity;
		if (percent < 0)
		{
			num -= (1f - num) * (float)percent * 0.01f;
		}
		else
		{
			num -= num * (float)percent * 0.01f;
		}
		return new HslColor(hue, saturation, num);
	}

	public Color ToColor()
	{
		// num and num2 are the upper and lower bounds of the channel range. The red, green and
		// blue channels read the hue shifted by +1/3, 0 and −1/3, wrapped into 0 to 1. For red
		// (hue 0, saturation 1, luminosity 0.5), the bounds are 1 and 0, giving R = 255 and G = 0.
		float num = ((!(luminosity < 0.5f)) ? (luminosity + saturation - luminosity * saturation) : (luminosity * (saturation + 1f)));
		float num2 = luminosity + luminosity - num;
		float num3 = hue + 0.33333334f;
		if (num3 > 1f)
		{
			num3 -= 1f;
		}
		float num4 = hue;
		float num5 = hue - 0.33333334f;
		if (num5 < 0f)
		{
			num5 += 1f;
		}
		// Within each channel, a shifted hue below 1/6 ramps up from num2. From there to 1/2 it
		// stays at num. Up to 2/3 it ramps back down, and above that it stays at num2.
		num3 = ((!(num3 < 0.16666667f)) ? ((!(num3 < 0.5f)) ? ((!(num3 < 0.6666667f)) ? num2 : ((num - num2) * (2f / 3f - num3) * 6f + num2)) : num) : ((num - num2) * num3 * 6f + num2));
		num4 = ((!(num4 < 0.16666667f)) ? ((!(num4 < 0.5f)) ? ((!(num4 < 0.6666667f)) ? num2 : ((num - num2) * (2f / 3f - num4) * 6f + num2)) : num) : ((num - num2) * num4 * 6f + num2));
		num5 = ((!(num5 < 0.16666667f)) ? ((!(num5 < 0.5f)) ? ((!(num5 < 0.6666667f)) ? num2 : ((num - num2) * (2f / 3f - num5) * 6f + num2)) : num) : ((num - num2) * num5 * 6f + num2));
		return Color.FromArgb(Convert.ToInt32(num3 * 255f), Convert.ToInt32(num4 * 255f), Convert.ToInt32(num5 * 255f));
	}
}

/// <summary>
/// Holds the tint color as red, green and blue factors from 0 to 1, taken from the bits of an ARGB
/// integer.
/// </summary>
internal class ThemeTintProcessor
{
	private float rFactor;

	private float gFactor;

	private float bFactor;

	private const float minimumLimit = 0.05f;

	private const float maximumLimit = 0.3f;

	internal ThemeTintProcessor(Color color)
		: this(color.ToArgb())
	{
	}

	internal ThemeTintProcessor(int rgbColor)
	{
		rFactor = (uint)((rgbColor >> 16) & 0xFF);
		gFactor = (uint)((rgbColor >> 8) & 0xFF);
		bFactor = (uint)(rgbColor & 0xFF);
		rFactor /= 255f;
		gFactor /= 255f;
		bFactor /= 255f;
	}

	/// <summary>
	/// Reads the source as 32-bit ARGB, tints the pixels into a second array, and writes that array
	/// to the destination as premultiplied ARGB. The rectangle must fit inside both bitmaps. Width
	/// and height must be positive, because the fixed statements take the address of element 0.
	/// </summary>
	public unsafe void ProcessImage(Bitmap sourceBitmap, Bitmap destinationBitmap, int width, int height)
	{
		Rectangle rect = new Rectangle(0, 0, width, height);
		System.Drawing.Imaging.BitmapData bitmapData = sourceBitmap.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadOnly, System.Drawing.Imaging.PixelFormat.Format32bppArgb);
		int num = width * height;
		int[] array = new int[num];
		System.Runtime.InteropServices.Marshal.Copy(bitmapData.Scan0, array, 0, num);
		sourceBitmap.UnlockBits(bitmapData);
		int[] array2 = new int[num];
		fixed (int* pRGB = &array[0])
		{
			fixed (int* pASrc = &array2[0])
			{
				Process((uint*)pRGB, (uint*)pASrc, num);
			}
		}
		bitmapData = destinationBitmap.LockBits(rect, System.Drawing.Imaging.ImageLockMode.WriteOnly, System.Drawing.Imaging.PixelFormat.Format32bppPArgb);
		System.Runtime.InteropServices.Marshal.Copy(array2, 0, bitmapData.Scan0, num);
		destinationBitmap.UnlockBits(bitmapData);
	}

	/// <summary>
	/// Pixels are read as little-endian ARGB integers, so the lowest byte is blue. num2, num3, num4
	/// and num5 hold blue, green, red and alpha as values from 0 to 1.
	/// </summary>
	private unsafe void Process(uint* pRGB, uint* pASrc, int pixelCount)
	{
		uint* ptr = pASrc + pixelCount;
		while (pASrc < ptr)
		{
			uint num = *pRGB;
			float num2 = (float)(num & 0xFF);
			float num3 = (float)((num >> 8) & 0xFF);
			float num4 = (float)((num >> 16) & 0xFF);
			float num5 = (float)((num >> 24) & 0xFF);
			num2 /= 255f;
			num3 /= 255f;
			num4 /= 255f;
			num5 /= 255f;
			// Darkness is 1 minus a weighted brightness. Below 0.05 the pixel becomes fully
			// transparent. Between 0.05 and 0.3 its alpha ramps linearly, so a darkness of 0.175
			// halves it. From 0.3 up, alpha is kept.
			float num6 = (1f - (num4 * 0.299f + num3 * 0.587f + num2 * 0.114f));
			if (num6 < 0.05f)
			{
				num5 = 0f;
			}
			else if (num6 < 0.3f)
			{
				num5 *= (num6 - 0.05f) / 0.25f;
			}
			// The output is the tint color premultiplied by the new alpha. An opaque black pixel
			// becomes the tint color at full alpha, and a white pixel becomes fully transparent.
			// Adding 0.5 rounds each byte to the nearest value.
			num5 *= 255f;
			num = (uint)(num5 + 0.5f);
			num = (num << 8) + (uint)(rFactor * num5 + 0.5f);
			num = (num << 8) + (uint)(gFactor * num5 + 0.5f);
			num = (num << 8) + (uint)(bFactor * num5 + 0.5f);
			*pASrc = num;
			pRGB++;
			pASrc++;
		}
	}
}
