// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class ThemeImages
	{
		/// <summary>No palette data exists in the part: every visual style uses this neutral set (no images, system colours).</summary>
		internal static readonly ThemeImages Neutral = new ThemeImages();

		/// <summary>A blank (transparent) placeholder image; a new one each time, as callers may flip it.</summary>
		internal static System.Drawing.Image Blank()
		{
			return new System.Drawing.Bitmap(1, 1);
		}

		/// <summary>
		/// A plain placeholder of a part that the layout sizes from its art (track bar, spin buttons), in the system colours:
		/// its glyph's rectangles (gray when disabled), framed and filled when it is a thumb or is hot or pressed (lighter when
		/// the mouse is on it than while only its box is hot).
		/// </summary>
		static System.Drawing.Image Plain(int width, int height, object state, bool framed, params System.Drawing.Rectangle[] glyph)
		{
			var bmp = new System.Drawing.Bitmap(width, height);
			string s = state.ToString();
			using (var g = System.Drawing.Graphics.FromImage(bmp))
			{
				if (framed || s.Contains("Hot") || s.Contains("Pressed"))
				{
					g.FillRectangle(s.Contains("Pressed") ? System.Drawing.SystemBrushes.ControlDark : s.Contains("Hot") && !s.Contains("EditorHot") ? System.Drawing.SystemBrushes.ControlLight : System.Drawing.SystemBrushes.Control, 0, 0, width, height);
					g.DrawRectangle(System.Drawing.SystemPens.ControlDarkDark, 0, 0, width - 1, height - 1);
				}
				if (glyph.Length > 0)
					g.FillRectangles(s.Contains("Disabled") ? System.Drawing.SystemBrushes.GrayText : System.Drawing.SystemBrushes.ControlText, glyph);
			}
			return bmp;
		}

		internal static System.Drawing.Color NeutralColor(C1.Win.C1Ribbon.ThemeBrushColor color)
		{
			switch (color)
			{
				case C1.Win.C1Ribbon.ThemeBrushColor.AppMenuLeftPane:
				case C1.Win.C1Ribbon.ThemeBrushColor.TextArea:
				case C1.Win.C1Ribbon.ThemeBrushColor.TextAreaHot:
					return System.Drawing.SystemColors.Window;
				case C1.Win.C1Ribbon.ThemeBrushColor.AppMenuRightPane:
				case C1.Win.C1Ribbon.ThemeBrushColor.FormBackground:
				case C1.Win.C1Ribbon.ThemeBrushColor.TextAreaDisabled:
					return System.Drawing.SystemColors.Control;
				case C1.Win.C1Ribbon.ThemeBrushColor.DisabledText:
				case C1.Win.C1Ribbon.ThemeBrushColor.InactiveFormText:
					return System.Drawing.SystemColors.GrayText;
				default:
					return System.Drawing.SystemColors.ControlText;
			}
		}

		internal static System.Drawing.Image GetAppButtonImage(C1.Win.C1Ribbon.ColoredButton buttonColor, C1.Win.C1Ribbon.AppButtonState normal) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages Get(C1.Win.C1Ribbon.VisualStyle vs) { return Neutral; }
		internal System.Drawing.Image GetHeaderAreaImage(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal System.Drawing.Image GetImage(object a0) { return Blank(); }
		internal System.Drawing.Image GetImage(object part10, object a1) { return Blank(); }
		internal System.Drawing.Image GetCaptionImage() { return Blank(); }
		internal System.Drawing.Image GetCaptionTabImage() { return Blank(); }
		internal System.Drawing.Image GetContentAreaImage(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal System.Drawing.Image GetTabBottomImage(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal static System.Drawing.Image GetQatBackground(C1.Win.C1Ribbon.QatStyle qatStyle, object appButtonQatBackground, bool useLightImages) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages l(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image n(object a0) { return Blank(); }
		internal System.Drawing.Image m(object part10, object part35) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages GetThemeImages(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetContextTabGroup(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages Instance(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetTabGroupImage(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal static System.Drawing.Image GetQatImage(C1.Win.C1Ribbon.QatStyle qatStyle, object qatBackground, bool useLightImages) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages GetImages(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetLeftImage() { return Blank(); }
		internal System.Drawing.Image GetRightImage() { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages FromVisualStyle(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetCollapsedGroupImage(C1.Win.C1Ribbon.RibbonTabColor tabColor, object hot) { return Blank(); }
		internal System.Drawing.Image GetTabImage(C1.Win.C1Ribbon.RibbonTabColor rt, object hot) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages Cache(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetPopupTop(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal static C1.Win.C1Ribbon.ThemeImages GetTheme(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
		internal System.Drawing.Image GetExpandedGroupCenterFillImage(C1.Win.C1Ribbon.RibbonTabColor tc, object hot) { return Blank(); }
		internal System.Drawing.Image GetExpandedGroupCaptionFillImage(C1.Win.C1Ribbon.RibbonTabColor tc, object hot) { return Blank(); }
		internal System.Drawing.Image GetButtonImage(C1.Win.C1Ribbon.ButtonState hot) { return Blank(); }
		internal System.Drawing.Image GetLargeButtonImage(C1.Win.C1Ribbon.ButtonState hot) { return Blank(); }
		internal System.Drawing.Image GetSmallSplitButtonImage(object pressed) { return Blank(); }
		internal System.Drawing.Image GetSmallSplitDropDownImage(object pressed) { return Blank(); }
		internal System.Drawing.Image GetToolBarButtonImage(object position, object hot) { return Blank(); }
		internal System.Drawing.Image GetImageCellImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetCheckBoxImage(int index) { return Blank(); }
		internal System.Drawing.Image GetPlainBackgroundImage() { return Blank(); }
		internal System.Drawing.Image GetSplitButtonImage(object lightHot) { return Blank(); }
		internal System.Drawing.Image GetSplitLargeDropDownImage(object lightHot) { return Blank(); }
		internal System.Drawing.Image GetPlainButtonImage() { return Blank(); }
		internal System.Drawing.Image GetToolBarSplitOuterImage(object position, object normal) { return Blank(); }
		internal System.Drawing.Image GetToolBarSplitButtonImage(object position, object lightHot) { return Blank(); }
		internal System.Drawing.Image GetMdiButtonImage(object close) { return Blank(); }
		internal System.Drawing.Image GetDropDownArrowImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetScrollBarButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetScrollBarThumbImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetScrollBarGripperImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetScrollBarTrackImage() { return Blank(); }
		internal System.Drawing.Image GetComboBoxDropDownImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetComboBoxArrowImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetTextAreaImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetTextAreaOuterImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetNumericTextAreaImage(object normal) { return Blank(); }
		// A numeric box's spin button (shown hot, pressed, or while the box is hot or focused): 15 wide as the custom styles
		// lay it out (RibbonStyler SpinUpButton: a 5 px arrow with 1 px and the button's 4 px padding on each side), 10 high:
		// half of a small item's 22 px row less the box's 1 px border.
		internal System.Drawing.Image GetSpinButtonImage(object upHot) { return Plain(15, 10, upHot, false); }
		internal System.Drawing.Image GetKeyTipBackgroundImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetAppMenuImage(C1.Win.C1Ribbon.AppButtonState normal) { return Blank(); }
		internal System.Drawing.Image GetQatChevronArrowImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetQatDropDownArrowImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetGroupOnQatImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetBottomAreaImage() { return Blank(); }
		internal System.Drawing.Image dc(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal System.Drawing.Image dg(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal System.Drawing.Image de(C1.Win.C1Ribbon.RibbonTabColor tabColor) { return Blank(); }
		internal System.Drawing.Image GetGroupItemSeparatorImage() { return Blank(); }
		// A spin button's arrow, 5 px wide as the custom styles' small arrow.
		internal System.Drawing.Image GetSpinArrowImage(object upNormal) { bool up = upNormal.ToString().StartsWith("Up"); return Plain(5, 3, upNormal, false, new System.Drawing.Rectangle(2, up ? 0 : 2, 1, 1), new System.Drawing.Rectangle(1, 1, 3, 1), new System.Drawing.Rectangle(0, up ? 2 : 0, 5, 1)); }
		internal System.Drawing.Image am(C1.Win.C1Ribbon.RibbonTabColor tabColor, object hot) { return Blank(); }
		internal System.Drawing.Image ax(C1.Win.C1Ribbon.RibbonTabColor tabColor, object hot) { return Blank(); }
		internal System.Drawing.Image GetDialogLauncherImage(object normal) { return Blank(); }
		internal System.Drawing.Image aa(C1.Win.C1Ribbon.RibbonTabColor tabColor, object normal) { return Blank(); }
		internal System.Drawing.Image GetGroupButtonImage() { return Blank(); }
		internal System.Drawing.Image GetToolBarSplitDropDownImage(object position, object hot) { return Blank(); }
		internal System.Drawing.Image GetToolBarSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetOuterSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetNotificationsAreaImage() { return Blank(); }
		internal System.Drawing.Image GetStatusBarItemSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetStatusBarAreaSeparatorImage() { return Blank(); }
		internal System.Drawing.Image cw() { return Blank(); }
		internal System.Drawing.Image GetSizingGripImage() { return Blank(); }
		internal System.Drawing.Image GetDatePickerDropDownArrowImage(object disabled) { return Blank(); }
		internal System.Drawing.Image GetSubMenuArrowImage(object disabled) { return Blank(); }
		internal System.Drawing.Image GetPopupPanelSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetComboGripPanelImage(object bottom) { return Blank(); }
		internal System.Drawing.Image GetGripHandleImage() { return Blank(); }
		internal System.Drawing.Image GetDropDownSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetDropDownLabelImage() { return Blank(); }
		internal System.Drawing.Image GetScrollBarArrowImage(object upDisabled) { return Blank(); }
		internal System.Drawing.Image GetScrollBarTrackImage(object pressed) { return Blank(); }
		internal System.Drawing.Image GetStackScrollButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetStackScrollArrowHImage(object nearNormal) { return Blank(); }
		internal System.Drawing.Image GetStackScrollArrowVImage(object nearNormal) { return Blank(); }
		internal System.Drawing.Image GetDropDownChevronImage() { return Blank(); }
		internal System.Drawing.Image GetAppMenuTopAreaImage() { return Blank(); }
		internal System.Drawing.Image GetAppMenuBottomAreaImage() { return Blank(); }
		internal System.Drawing.Image GetAppMenuButtonImage() { return Blank(); }
		internal System.Drawing.Image GetAppMenuBorderImage(object leftBorder) { return Blank(); }
		internal System.Drawing.Image GetAppMenuPanelSeparatorImage() { return Blank(); }
		internal static System.Drawing.Color b(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal static System.Drawing.Color c(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal static System.Drawing.Color d(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal System.Drawing.Image GetAppMenuBottomButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetMenuSeparatorImage() { return Blank(); }
		// The track bar's -/+ buttons, as large as the layout makes them (RibbonSizes.TrackBarButton).
		internal System.Drawing.Image GetSliderButtonImage(object prevNormal) { var r = new System.Drawing.Rectangle(4, 7, 10, 2); return Plain(RibbonSizes.TrackBarButton.Width, RibbonSizes.TrackBarButton.Height, prevNormal, false, prevNormal.ToString().StartsWith("Next") ? new[] { r, new System.Drawing.Rectangle(8, 3, 2, 10) } : new[] { r }); }
		// The track: a line across the middle of the slider, which is as high as the -/+ buttons (wide, so that its ends
		// stay sharp when it is stretched over the slider).
		internal System.Drawing.Image GetSliderTrackImage() { return Plain(100, RibbonSizes.TrackBarButton.Height, "", false, new System.Drawing.Rectangle(0, RibbonSizes.TrackBarButton.Height / 2 - 1, 100, 2)); }
		// The thumb, as large as the custom styles make it (StyleConst.TrackBarThumbWidth/Height).
		internal System.Drawing.Image GetSliderThumbImage(object bottomNormal) { return Plain(StyleConstSet.DefaultValue(StyleConst.TrackBarThumbWidth), StyleConstSet.DefaultValue(StyleConst.TrackBarThumbHeight), bottomNormal, true); }
		internal System.Drawing.Image GetProgressBarImage() { return Blank(); }
		internal System.Drawing.Image GetProgressBarProgressImage(object disabled) { return Blank(); }
		internal System.Drawing.Image GetGalleryBackgroundImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetToggleButtonImage(object hot) { return Blank(); }
		internal System.Drawing.Image GetGalleryUpScrollButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetGalleryDownScrollButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetGalleryDropDownButtonImage(object normal) { return Blank(); }
		internal System.Drawing.Image GetGalleryGripPanelImage(object bottom) { return Blank(); }
		internal System.Drawing.Image GetGalleryResizeGripperImage(object bottom) { return Blank(); }
		internal System.Drawing.Image GetDayCellImage(object focused) { return Blank(); }
		internal System.Drawing.Image GetCalendarHeaderImage() { return Blank(); }
		internal System.Drawing.Image GetMonthButtonImage(object prev) { return Blank(); }
		internal System.Drawing.Image GetYearButtonImage(object prev) { return Blank(); }
		internal System.Drawing.Image GetDefaultImage() { return Blank(); }
		internal System.Drawing.Image GetSeparatorImage() { return Blank(); }
		internal System.Drawing.Image GetBackdropImage() { return Blank(); }
		internal System.Drawing.Image GetHeaderImage() { return Blank(); }
		internal System.Drawing.Image GetFooterImage() { return Blank(); }
		internal static System.Drawing.Color GetThemeColor(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal static System.Drawing.Color GetThemeColor2(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal static System.Drawing.Color GetThemeColor3(C1.Win.C1Ribbon.ThemeBrushColor color) { return NeutralColor(color); }
		internal static C1.Win.C1Ribbon.ThemeImages ForVisualStyle(C1.Win.C1Ribbon.VisualStyle visualStyle) { return Neutral; }
	}
}
