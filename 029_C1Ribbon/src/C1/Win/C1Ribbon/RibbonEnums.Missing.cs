// Enums the part's files use but define nowhere: declared from their uses.
namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// The 58 members take the values 0 through 57 in the order they are declared. Inserting or
	/// reordering a member shifts every later value.
	/// </summary>
	internal enum ElementKind { Part0, Part1, Part2, Part3, Part4, Part5, Part6, Part7, Part8, Part9, Part10, Part11, Part12, Part13, Part14, Part15, Part16, Part17, Part18, Part19, Part20, Part21, Part22, Part23, Part24, Part25, Part26, Part27, Part28, Part29, Part30, Part31, Part32, Part33, Part34, Part35, Part36, Part37, Part38, Part39, Part40, Part41, Part42, Part43, Part44, Part45, Part46, Part47, Part48, Part49, Part50, Part51, Part52, Part53, Part54, Part55, Part56, Part57 }
	internal enum QatItem { AppButtonQatBackground, QatBackground, QatLeft, QatLeftWin7, QatRight }
	/// <summary>
	/// Normal is declared last, so a zero-initialized field of this type is Hot, not Normal.
	/// </summary>
	internal enum CollapsedGroupState { Hot, Pressed, Normal }
	/// <summary>
	/// This enum has no Normal member, so its zero value is Hot.
	/// </summary>
	internal enum RibbonTabState { Hot, Selected, HotSelected }
	internal enum ExpandedGroupState { Hot, Normal }
	internal enum SplitButtonState { Hot, LightHot, Pressed }
	internal enum SplitDropDownState { Hot, Pressed }
	internal enum ToolBarItemPosition { Default, Single, First, Last, Middle }
	/// <summary>
	/// As in CollapsedGroupState, Normal comes last, so the default value of this type is Hot.
	/// </summary>
	internal enum ToolBarButtonState { Hot, Pressed, Normal }
	/// <summary>
	/// Normal is the zero value. Several Rtl members follow the plain member they mirror, so the
	/// underlying values are not grouped by direction.
	/// </summary>
	internal enum ImageCellStyle { Normal, PressedHotImage, PressedHotNoImage, PressedRtlHotNoImage, PressedDisabledButtonImage, PressedDisabledButtonNoImage, PressedRtlDisabledButtonNoImage, PressedImage, PressedDisabledImage, PressedNoImage, PressedDisabledNoImage, PressedRtlNoImage, PressedRtlDisabledNoImage }
	internal enum SplitLargeDropDownState { LightHot, Hot, Pressed }
	internal enum ToolBarSplitOuterState { Normal, LightHot }
	internal enum ToolBarSplitButtonState { LightHot, Hot, Pressed }
	internal enum MaximizedMdiButton { Close, Minimize, Restore }
	internal enum DropDownArrowState { Normal, SplitButtonHotOnQat, Disabled, HotPressed, ComboBoxHotPressed }
	internal enum ScrollBarButtonState { Normal, ScrollBarHot, Hot, Pressed, Disabled }
	internal enum ScrollBarThumbState { Normal, ScrollBarHot, Hot, Pressed }
	internal enum ScrollBarGripperState { Normal }
	internal enum ComboBoxDropDownState { Normal, Disabled, EditorHot, Hot, Pressed }
	internal enum TextAreaState { Normal, Disabled, Active }
	internal enum SpinUpDownButtonState { UpHot, UpEditorHot, UpPressed, DownHot, DownEditorHot, DownPressed }
	internal enum KeyTipBackgroundState { Normal, Disabled, Layered }
	internal enum QatShevronArrowState { Normal, Pressed }
	internal enum QatDropDownArrowState { Normal, Pressed }
	internal enum GroupOnQatState { Normal, Hot, Pressed }
	internal enum SpinUpDownArrowState { UpNormal, UpDisabled, DownNormal, DownDisabled }
	internal enum DialogLauncherState { Normal, Hot, Pressed, Disabled }
	internal enum ToolBarSplitDropDownState { Hot, Pressed }
	/// <summary>
	/// The zero value is Disabled. Each Rtl member repeats one of the first three states in the
	/// same order, three positions later. For example, NormalRtl is 4, which is Normal (1) plus 3.
	/// </summary>
	internal enum DatePickerDropDownArrowState { Disabled, Normal, HotPressed, DisabledRtl, NormalRtl, HotPressedRtl }
	internal enum SubMenuArrowState { Disabled, Normal }
	internal enum GripPanelStyle { Bottom, Top }
	/// <summary>
	/// Disabled comes before Normal in each direction, so UpNormal is 1 and DownNormal is 3.
	/// </summary>
	internal enum ScrollBarArrowState { UpDisabled, UpNormal, DownDisabled, DownNormal }
	internal enum ScrollBarTrackState { Pressed, Normal }
	internal enum StackScrollButtonState { Normal, Hot }
	internal enum StackScrollArrowState { NearNormal, FarNormal }
	internal enum AppMenuBorder { LeftBorder, RightBorder }
	internal enum AppMenuBottomButtonState { Normal, Hot, Pressed }
	/// <summary>
	/// Prev and Next share one four-state pattern, so each Next member equals its Prev counterpart
	/// plus 4. For example, NextHot is 6 and PrevHot is 2.
	/// </summary>
	internal enum SliderButtonState { PrevNormal, PrevDisabled, PrevHot, PrevPressed, NextNormal, NextDisabled, NextHot, NextPressed }
	internal enum SliderThumbState { BottomNormal, BottomHot, BottomPressed }
	internal enum ProgressBarProgressState { Disabled, Normal }
	internal enum GalleryBackgroundState { Normal, Hot }
	internal enum ToggleButtonState { Hot, Pressing, PressedHot, Pressed }
	internal enum GalleryButtonState { Normal, Hot, Pressed, Disabled }
	internal enum GalleryResizeGripperStyle { Bottom, Top }
	/// <summary>
	/// Focused is the zero value, so an unset field of this type reads as Focused.
	/// </summary>
	internal enum DayCellState { Focused, Hot, HotSelected, Selected, Today }
	internal enum MonthYearButtonState { Prev, PrevHot, Next, NextHot }
	/// <summary>
	/// None is the zero value, so a field of this type that has not been assigned is None.
	/// </summary>
	internal enum KeyTipState { None, Menu }
}
