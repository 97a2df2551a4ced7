// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonStyle
	{
		/// <summary>
		/// BuildStyles reads the colour, brush, const, font and flag sets from the owner's
		/// RibbonStyle and dereferences each one, so they must be set before any build.
		/// </summary>
		internal StyleColorSet ColorSet;
		internal StyleBrushSet BrushSet;
		internal StyleConstSet ConstSet;
		internal StyleGlyphSet GlyphSet;
		/// <summary>
		/// Returns false and leaves image as passed, for any slot and size.
		/// </summary>
		internal bool b(ref System.Drawing.Image image, SlotKind slot, int width, int height) { return default(bool); }
		internal void BeginUpdate() { }
		internal void Refresh(C1.Win.C1Ribbon.ThemeColor themeColor, C1.Win.C1Ribbon.ThemeLightness themeLightness, bool a2) { }
		internal void EndUpdate() { }
		internal StyleFontSet FontSet;
		internal StyleFlagSet FlagSet;
		/// <summary>
		/// Created once at type initialisation, and every reader of Instance gets that same object.
		/// </summary>
		internal static readonly C1.Win.C1Ribbon.RibbonStyle Instance = new C1.Win.C1Ribbon.RibbonStyle();
		internal event System.EventHandler StyleChanged;
		internal void Dispose() { }
		/// <summary>
		/// These read-only fields pair a ThemeColor with a ThemeLightness, the same two types that
		/// Refresh takes.
		/// </summary>
		internal static readonly ThemeColor InitFlagsStandardThemeSupport = ThemeColor.Blue;
		internal static readonly ThemeLightness InitFlagsAllAppearanceTemplates = ThemeLightness.LightGray;
		internal static readonly ThemeColor DefaultColorNames = ThemeColor.Blue;
		internal static readonly ThemeLightness DefaultFontNames = ThemeLightness.LightGray;
	}
}
