using C1.Win.MellaRa;
internal static class RibbonStyleLoader
{
    private const string DefaultState = "Default\\";
    private const string InactiveState = "Inactive\\";
    private const string DisabledState = "Disabled\\";
    private const string HotState = "Hot\\";
    private const string HotPressedState = "HotPressed\\";
    private const string PressedState = "Pressed\\";
    private const string HotToggledState = "HotToggled\\";
    internal const string RootPath = "MellaRa\\";
    private const string PalettePath = "MellaRa\\Palette\\";
    private const string FormPath = "MellaRa\\Form\\";
    private const string FormTitlePath = "MellaRa\\Form\\Title\\";
    private const string FormButtonsPath = "MellaRa\\Form\\Buttons\\";
    private const string FormQatPath = "MellaRa\\Form\\Qat\\";
    internal const string FormMiscellaneousPath = "MellaRa\\Form\\Miscellaneous\\";
    private const string AppButtonPath = "MellaRa\\AppButton\\";
    private const string AppMenuItemsPath = "MellaRa\\AppMenuItems\\";
    private const string AppMenuSubmenuArrowPath = "MellaRa\\AppMenuItems\\SubmenuArrow\\";
    private const string TabsPath = "MellaRa\\Tabs\\";
    private const string TabGroupsPath = "MellaRa\\TabGroups\\";
    private const string TabGroupsBluePath = "MellaRa\\TabGroups\\Blue\\";
    private const string TabGroupsCyanPath = "MellaRa\\TabGroups\\Cyan\\";
    private const string TabGroupsGreenPath = "MellaRa\\TabGroups\\Green\\";
    private const string TabGroupsOrangePath = "MellaRa\\TabGroups\\Orange\\";
    private const string TabGroupsRedPath = "MellaRa\\TabGroups\\Red\\";
    private const string TabGroupsVioletPath = "MellaRa\\TabGroups\\Violet\\";
    private const string TabGroupsYellowPath = "MellaRa\\TabGroups\\Yellow\\";
    private const string GroupsPath = "MellaRa\\Groups\\";
    private const string DialogLauncherPath = "MellaRa\\Groups\\DialogLauncher\\";
    private const string GroupButtonPath = "MellaRa\\Groups\\GroupButton\\";
    private const string GroupPopupPath = "MellaRa\\Groups\\GroupPopup\\";
    private const string ToolBarPath = "MellaRa\\ToolBar\\";
    private const string ContentPath = "MellaRa\\Content\\";
    private const string ElementsPath = "MellaRa\\Elements\\";
    private const string CheckBoxPath = "MellaRa\\Elements\\CheckBox\\";
    private const string CheckBoxBoxPath = "MellaRa\\Elements\\CheckBox\\Box\\";
    private const string CheckBoxMarkPath = "MellaRa\\Elements\\CheckBox\\Mark\\";
    private const string EditBoxPath = "MellaRa\\Elements\\EditBox\\";
    private const string ProgressBarPath = "MellaRa\\Elements\\ProgressBar\\";
    private const string ProgressBarRibbonPath = "MellaRa\\Elements\\ProgressBar\\Ribbon\\";
    private const string ProgressBarStatusBarPath = "MellaRa\\Elements\\ProgressBar\\StatusBar\\";
    private const string TrackBarPath = "MellaRa\\Elements\\TrackBar\\";
    private const string TrackBarRibbonPath = "MellaRa\\Elements\\TrackBar\\Ribbon\\";
    private const string TrackBarStatusBarPath = "MellaRa\\Elements\\TrackBar\\StatusBar\\";
    private const string ElementsMiscellaneousPath = "MellaRa\\Elements\\Miscellaneous\\";
    private const string DropDownsPath = "MellaRa\\DropDowns\\";
    private const string MenuHeaderPath = "MellaRa\\DropDowns\\MenuHeader\\";
    private const string MenuItemsPath = "MellaRa\\DropDowns\\MenuItems\\";
    private const string MenuCheckPath = "MellaRa\\DropDowns\\MenuCheck\\";
    private const string SubmenuArrowPath = "MellaRa\\DropDowns\\SubmenuArrow\\";
    private const string ButtonBoxPath = "MellaRa\\DropDowns\\ButtonBox\\";
    private const string GalleryPath = "MellaRa\\DropDowns\\Gallery\\";
    private const string GalleryItemPath = "MellaRa\\DropDowns\\Gallery\\Item\\";
    private const string CalendarPath = "MellaRa\\DropDowns\\Calendar\\";
    private const string CalendarHeaderPath = "MellaRa\\DropDowns\\Calendar\\Header\\";
    private const string PaletteColorPath = "MellaRa\\DropDowns\\PaletteColor\\";
    private const string DropDownsMiscellaneousPath = "MellaRa\\DropDowns\\Miscellaneous\\";
    private const string ScrollBarsPath = "MellaRa\\ScrollBars\\";
    private const string ScrollBarButtonsPath = "MellaRa\\ScrollBars\\Buttons\\";
    private const string ScrollBarThumbPath = "MellaRa\\ScrollBars\\Thumb\\";
    private const string StatusBarPath = "MellaRa\\StatusBar\\";
    private const string TooltipsPath = "MellaRa\\Tooltips\\";
    private const string TooltipStylePath = "MellaRa\\Tooltips\\TooltipStyle\\";

    /// <summary>
    /// Applies a theme to a ribbon style: the palette named by the theme is loaded first, then each
    /// setting the theme holds overrides it. A key missing from the theme keeps the palette's
    /// value.
    /// </summary>
    internal static void ApplyStyle(C1.Win.MellaRa.RibbonStyle style, ThemeReader reader)
    {
        // Palette keys are read before BeginUpdate because Refresh needs both of them. Defaults
        // apply when a key is absent, so a theme with no palette section still starts from Blue
        // and LightGray.
        C1.Win.MellaRa.ThemeColor themeColor = reader.GetEnum<C1.Win.MellaRa.ThemeColor>("MellaRa\\Palette\\ThemeColor", C1.Win.MellaRa.ThemeColor.Blue);
        C1.Win.MellaRa.ThemeLightness themeLightness = reader.GetEnum<C1.Win.MellaRa.ThemeLightness>("MellaRa\\Palette\\ThemeLightness", C1.Win.MellaRa.ThemeLightness.LightGray);
        // Every change below is batched between BeginUpdate and EndUpdate. The finally block ends
        // the update even if a reader call throws partway, so the style keeps whatever was applied
        // before the failure.
        style.BeginUpdate();
        try
        {
            // Refresh must run before any override, or it would replace the theme's values with
            // the palette's.
            style.Refresh(themeColor, themeLightness, false);
            // Background keys are read as brushes, but only a solid colour is stored. See
            // ApplyBackgroundColor.
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.FormBackground, "MellaRa\\Form\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormActiveBorder, "MellaRa\\Form\\ActiveBorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormInactiveBorder, "MellaRa\\Form\\InactiveBorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormTitle, "MellaRa\\Form\\Title\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormActiveTitleText, "MellaRa\\Form\\Title\\ActiveTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormActiveAppMenuTitleText, "MellaRa\\Form\\Title\\ActiveAppMenuTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormInactiveTitleText, "MellaRa\\Form\\Title\\InactiveTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormInactiveAppMenuTitleText, "MellaRa\\Form\\Title\\InactiveAppMenuTextColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.FormTitle, "MellaRa\\Form\\Title\\Font");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormTitleLine, "MellaRa\\Form\\Title\\HorizontalLineColor");
            // Pixel sizes and offsets pass scale = true, so they are converted with
            // DpiHelper.ToDevice. For example, a value of 20 read from the theme is stored as the
            // device-scaled value, not as 20.
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormIconOffsetX, "MellaRa\\Form\\Title\\IconOffsetX", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormIconOffsetY, "MellaRa\\Form\\Title\\IconOffsetY", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormTextOffsetX, "MellaRa\\Form\\Title\\TextOffsetX", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormTextOffsetY, "MellaRa\\Form\\Title\\TextOffsetY", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormTitleHeight, "MellaRa\\Form\\Title\\TitleHeight", true);
            // Form button glyph colours use a separate set for the app-menu variant of each state.
            // The AppMenu keys never write the plain Form glyph colours.
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormAppMenuActiveGlyph, "MellaRa\\Form\\Buttons\\AppMenuDefault\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormAppMenuInactiveGlyph, "MellaRa\\Form\\Buttons\\AppMenuInactive\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormAppMenuDisabledGlyph, "MellaRa\\Form\\Buttons\\AppMenuDisabled\\GlyphColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormAppMenuHotButton, "MellaRa\\Form\\Buttons\\AppMenuHot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormAppMenuHotGlyph, "MellaRa\\Form\\Buttons\\AppMenuHot\\GlyphColor");
            // The theme's HotPressed state fills the style's Pressed slots here and for the plain
            // form buttons below.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormAppMenuPressedButton, "MellaRa\\Form\\Buttons\\AppMenuHotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormAppMenuPressedGlyph, "MellaRa\\Form\\Buttons\\AppMenuHotPressed\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormActiveGlyph, "MellaRa\\Form\\Buttons\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormInactiveGlyph, "MellaRa\\Form\\Buttons\\Inactive\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormDisabledGlyph, "MellaRa\\Form\\Buttons\\Disabled\\GlyphColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormHotButton, "MellaRa\\Form\\Buttons\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormHotGlyph, "MellaRa\\Form\\Buttons\\Hot\\GlyphColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormPressedButton, "MellaRa\\Form\\Buttons\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormPressedGlyph, "MellaRa\\Form\\Buttons\\HotPressed\\GlyphColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormButtonOffsetY, "MellaRa\\Form\\Buttons\\ButtonOffsetY", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormButtonWidth, "MellaRa\\Form\\Buttons\\ButtonWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.MdiChildButtonWidth, "MellaRa\\Form\\Buttons\\MdiChildButtonWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.FormButtonHeight, "MellaRa\\Form\\Buttons\\ButtonHeight", true);
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.HelpButton, "MellaRa\\Form\\Buttons\\HelpGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.MinimizeButton, "MellaRa\\Form\\Buttons\\MinimizeGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.MaximizeButton, "MellaRa\\Form\\Buttons\\MaximizeGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.RestoreButton, "MellaRa\\Form\\Buttons\\RestoreGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.CloseButton, "MellaRa\\Form\\Buttons\\CloseGlyph");
            // The quick access toolbar's default background is stored in FormBackground2, not in a
            // Qat-specific slot.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.FormBackground2, "MellaRa\\Form\\Qat\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormItemText, "MellaRa\\Form\\Qat\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormDropDownArrow, "MellaRa\\Form\\Qat\\Default\\ArrowColor");
            // The QAT popup arrow keys write the shared MenuDropDownArrow colours. Any later
            // writer of those slots would override them.
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuDropDownArrow, "MellaRa\\Form\\Qat\\Default\\PopupArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormItemImageRecolor, "MellaRa\\Form\\Qat\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormItemDisabledText, "MellaRa\\Form\\Qat\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.FormDropDownArrowDisabled, "MellaRa\\Form\\Qat\\Disabled\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuDropDownArrowDisabled, "MellaRa\\Form\\Qat\\Disabled\\PopupArrowColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.CustomizeQatArrow, "MellaRa\\Form\\Qat\\CustomizeQatGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.QatChevron, "MellaRa\\Form\\Qat\\QatChevronGlyph");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.QatIndent, "MellaRa\\Form\\Qat\\QatIndent", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.QatItemHeight, "MellaRa\\Form\\Qat\\QatItemHeight", true);
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.KeyTipBackground, "MellaRa\\Form\\Miscellaneous\\KeyTipBackground");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.KeyTipText, "MellaRa\\Form\\Miscellaneous\\KeyTipTextColor");
            // Opacity is not a pixel length, so it is stored as read, without DPI scaling.
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.WatermarkOpacity, "MellaRa\\Form\\Miscellaneous\\WatermarkOpacity", false);
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppButton, "MellaRa\\AppButton\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppButtonText, "MellaRa\\AppButton\\Default\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppButtonDisabled, "MellaRa\\AppButton\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppButtonDisabledText, "MellaRa\\AppButton\\Disabled\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppButtonHot, "MellaRa\\AppButton\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppButtonHotText, "MellaRa\\AppButton\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppButtonPressed, "MellaRa\\AppButton\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppButtonPressedText, "MellaRa\\AppButton\\Pressed\\TextColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.AppButtonText, "MellaRa\\AppButton\\Font");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.AppButtonTextFontPadding, "MellaRa\\AppButton\\FontPadding");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuItemText, "MellaRa\\AppMenuItems\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuItemDisabledText, "MellaRa\\AppMenuItems\\Disabled\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppMenuHotItem, "MellaRa\\AppMenuItems\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuItemHotText, "MellaRa\\AppMenuItems\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.AppMenuPressedItem, "MellaRa\\AppMenuItems\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuItemPressedText, "MellaRa\\AppMenuItems\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuSubmenuArrow, "MellaRa\\AppMenuItems\\SubmenuArrow\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuDisabledSubmenuArrow, "MellaRa\\AppMenuItems\\SubmenuArrow\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuHotSubmenuArrow, "MellaRa\\AppMenuItems\\SubmenuArrow\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.AppMenuPressedSubmenuArrow, "MellaRa\\AppMenuItems\\SubmenuArrow\\Pressed\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabText, "MellaRa\\Tabs\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DisabledTabText, "MellaRa\\Tabs\\Disabled\\TextColor");
            // Tab backgrounds are solid colours only; a gradient value for these keys is ignored.
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.HotTabBackground, "MellaRa\\Tabs\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.HotTabText, "MellaRa\\Tabs\\Hot\\TextColor");
            // The theme's Pressed tab state supplies the selected tab's background, text and
            // border.
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.TabBackground, "MellaRa\\Tabs\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText, "MellaRa\\Tabs\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabBorder, "MellaRa\\Tabs\\Pressed\\BorderColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.TabText, "MellaRa\\Tabs\\Font");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TabTextFontPadding, "MellaRa\\Tabs\\FontPadding");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TabAreaHeight, "MellaRa\\Tabs\\TabAreaHeight", true);
            // The seven tab group colours follow the same four-key pattern: background brush,
            // text, selected-tab text and line colour.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Blue, "MellaRa\\TabGroups\\Blue\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Blue, "MellaRa\\TabGroups\\Blue\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Blue, "MellaRa\\TabGroups\\Blue\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Blue, "MellaRa\\TabGroups\\Blue\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Cyan, "MellaRa\\TabGroups\\Cyan\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Cyan, "MellaRa\\TabGroups\\Cyan\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Cyan, "MellaRa\\TabGroups\\Cyan\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Cyan, "MellaRa\\TabGroups\\Cyan\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Green, "MellaRa\\TabGroups\\Green\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Green, "MellaRa\\TabGroups\\Green\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Green, "MellaRa\\TabGroups\\Green\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Green, "MellaRa\\TabGroups\\Green\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Orange, "MellaRa\\TabGroups\\Orange\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Orange, "MellaRa\\TabGroups\\Orange\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Orange, "MellaRa\\TabGroups\\Orange\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Orange, "MellaRa\\TabGroups\\Orange\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Red, "MellaRa\\TabGroups\\Red\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Red, "MellaRa\\TabGroups\\Red\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Red, "MellaRa\\TabGroups\\Red\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Red, "MellaRa\\TabGroups\\Red\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Violet, "MellaRa\\TabGroups\\Violet\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Violet, "MellaRa\\TabGroups\\Violet\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Violet, "MellaRa\\TabGroups\\Violet\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Violet, "MellaRa\\TabGroups\\Violet\\LineColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabGroup_Yellow, "MellaRa\\TabGroups\\Yellow\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupText_Yellow, "MellaRa\\TabGroups\\Yellow\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SelectedTabText_Yellow, "MellaRa\\TabGroups\\Yellow\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupLine_Yellow, "MellaRa\\TabGroups\\Yellow\\LineColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TabGroupTabText, "MellaRa\\TabGroups\\TabTextColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.TabGroup, "MellaRa\\TabGroups\\TabGroupFont");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TabGroupFontPadding, "MellaRa\\TabGroups\\TabGroupFontPadding");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TabGroupTopLineHeight, "MellaRa\\TabGroups\\TopLineHeight", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TabGroupBottomPadding, "MellaRa\\TabGroups\\BottomPadding", true);
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GroupCaptionText, "MellaRa\\Groups\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GroupCaptionDisabledText, "MellaRa\\Groups\\DisabledTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GroupSeparator, "MellaRa\\Groups\\SeparatorColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.Glyph, "MellaRa\\Groups\\DialogLauncher\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GlyphDisabled, "MellaRa\\Groups\\DialogLauncher\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GlyphHot, "MellaRa\\Groups\\DialogLauncher\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GlyphPressed, "MellaRa\\Groups\\DialogLauncher\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.DialogLauncher, "MellaRa\\Groups\\DialogLauncher\\Glyph");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GroupButton, "MellaRa\\Groups\\GroupButton\\Default\\Background");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GroupButtonHot, "MellaRa\\Groups\\GroupButton\\Hot\\Background");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GroupButtonPressed, "MellaRa\\Groups\\GroupButton\\Pressed\\Background");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GroupButtonBox, "MellaRa\\Groups\\GroupButton\\BoxBackground");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GroupButtonBoxBorder, "MellaRa\\Groups\\GroupButton\\BoxBorderColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.GroupButtonBoxSize, "MellaRa\\Groups\\GroupButton\\BoxSize", true);
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GroupPopupBackground, "MellaRa\\Groups\\GroupPopup\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GroupPopupBorder, "MellaRa\\Groups\\GroupPopup\\BorderColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.GroupText, "MellaRa\\Groups\\Font");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.GroupTextFontPadding, "MellaRa\\Groups\\FontPadding");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarText, "MellaRa\\ToolBar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarArrow, "MellaRa\\ToolBar\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarDisabledText, "MellaRa\\ToolBar\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarArrowDisabled, "MellaRa\\ToolBar\\Disabled\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ToolBarHot, "MellaRa\\ToolBar\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarHotText, "MellaRa\\ToolBar\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarArrowHot, "MellaRa\\ToolBar\\Hot\\ArrowColor");
            // For the toolbar, the theme's HotPressed state maps to the style's Pressed slots, and
            // the theme's Pressed state maps to Toggled. The Content and Calendar sections use the
            // same mapping.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ToolBarPressed, "MellaRa\\ToolBar\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarPressedText, "MellaRa\\ToolBar\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarArrowPressed, "MellaRa\\ToolBar\\HotPressed\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ToolBarToggled, "MellaRa\\ToolBar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarToggledText, "MellaRa\\ToolBar\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToolBarHotToggledBorder, "MellaRa\\ToolBar\\HotToggled\\BorderColor");
            // The content area's default background is stored in TabBackground2.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.TabBackground2, "MellaRa\\Content\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.Text, "MellaRa\\Content\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownArrow, "MellaRa\\Content\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonItemImageRecolor, "MellaRa\\Content\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DisabledText, "MellaRa\\Content\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownArrowDisabled, "MellaRa\\Content\\Disabled\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.Hot, "MellaRa\\Content\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.HotText, "MellaRa\\Content\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownArrowHot, "MellaRa\\Content\\Hot\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.Pressed, "MellaRa\\Content\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.PressedText, "MellaRa\\Content\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownArrowPressed, "MellaRa\\Content\\HotPressed\\ArrowColor");
            // Theme Pressed means toggled here, so it fills Toggled and ToggledText.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.Toggled, "MellaRa\\Content\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ToggledText, "MellaRa\\Content\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.HotToggledBorder, "MellaRa\\Content\\HotToggled\\BorderColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.ContentAreaHeight, "MellaRa\\Content\\ContentAreaHeight", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.SmallItemHeight, "MellaRa\\Content\\SmallItemHeight", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.LargeItemHeight, "MellaRa\\Content\\LargeItemHeight", true);
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CheckBox, "MellaRa\\Elements\\CheckBox\\Box\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckBoxBorder, "MellaRa\\Elements\\CheckBox\\Box\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CheckBoxDisabled, "MellaRa\\Elements\\CheckBox\\Box\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckBoxDisabledBorder, "MellaRa\\Elements\\CheckBox\\Box\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckBoxHotBorder, "MellaRa\\Elements\\CheckBox\\Box\\Hot\\BorderColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.CheckBoxSize, "MellaRa\\Elements\\CheckBox\\Box\\Size", true);
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckMark, "MellaRa\\Elements\\CheckBox\\Mark\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckMarkDisabled, "MellaRa\\Elements\\CheckBox\\Mark\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckMarkHot, "MellaRa\\Elements\\CheckBox\\Mark\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CheckMarkPressed, "MellaRa\\Elements\\CheckBox\\Mark\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.CheckMark, "MellaRa\\Elements\\CheckBox\\Mark\\Glyph");
            // Edit box backgrounds are taken only when the theme gives a solid colour.
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.BoxBackground, "MellaRa\\Elements\\EditBox\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxText, "MellaRa\\Elements\\EditBox\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxBorder, "MellaRa\\Elements\\EditBox\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxDropDownArrow, "MellaRa\\Elements\\EditBox\\Default\\ArrowColor");
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.BoxDisabledBackground, "MellaRa\\Elements\\EditBox\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxDisabledText, "MellaRa\\Elements\\EditBox\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxDisabledBorder, "MellaRa\\Elements\\EditBox\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxDropDownArrowDisabled, "MellaRa\\Elements\\EditBox\\Disabled\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.BoxHotBorder, "MellaRa\\Elements\\EditBox\\Hot\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.RibbonProgress, "MellaRa\\Elements\\ProgressBar\\Ribbon\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonProgressBorder, "MellaRa\\Elements\\ProgressBar\\Ribbon\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.RibbonDisabledProgress, "MellaRa\\Elements\\ProgressBar\\Ribbon\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonProgressDisabledBorder, "MellaRa\\Elements\\ProgressBar\\Ribbon\\Disabled\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.StatusProgress, "MellaRa\\Elements\\ProgressBar\\StatusBar\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusProgressBorder, "MellaRa\\Elements\\ProgressBar\\StatusBar\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.StatusDisabledProgress, "MellaRa\\Elements\\ProgressBar\\StatusBar\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusProgressDisabledBorder, "MellaRa\\Elements\\ProgressBar\\StatusBar\\Disabled\\BorderColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.ProgressBarPadding, "MellaRa\\Elements\\ProgressBar\\Padding", true);
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBar, "MellaRa\\Elements\\TrackBar\\Ribbon\\Default\\SliderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBarGlyph, "MellaRa\\Elements\\TrackBar\\Ribbon\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBarDisabled, "MellaRa\\Elements\\TrackBar\\Ribbon\\Disabled\\SliderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBarDisabledGlyph, "MellaRa\\Elements\\TrackBar\\Ribbon\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBarHotGlyph, "MellaRa\\Elements\\TrackBar\\Ribbon\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.RibbonTrackBarPressedGlyph, "MellaRa\\Elements\\TrackBar\\Ribbon\\HotPressed\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBar, "MellaRa\\Elements\\TrackBar\\StatusBar\\Default\\SliderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBarGlyph, "MellaRa\\Elements\\TrackBar\\StatusBar\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBarDisabled, "MellaRa\\Elements\\TrackBar\\StatusBar\\Disabled\\SliderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBarDisabledGlyph, "MellaRa\\Elements\\TrackBar\\StatusBar\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBarHotGlyph, "MellaRa\\Elements\\TrackBar\\StatusBar\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusTrackBarPressedGlyph, "MellaRa\\Elements\\TrackBar\\StatusBar\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.MinusButton, "MellaRa\\Elements\\TrackBar\\MinusGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.PlusButton, "MellaRa\\Elements\\TrackBar\\PlusGlyph");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TrackBarThumbWidth, "MellaRa\\Elements\\TrackBar\\ThumbWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TrackBarThumbHeight, "MellaRa\\Elements\\TrackBar\\ThumbHeight", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TrackBarTickWidth, "MellaRa\\Elements\\TrackBar\\TickWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.TrackBarTickHeight, "MellaRa\\Elements\\TrackBar\\TickHeight", true);
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ItemSeparator, "MellaRa\\Elements\\Miscellaneous\\SeparatorColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.ItemSeparatorWidth, "MellaRa\\Elements\\Miscellaneous\\SeparatorWidth", true);
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.SmallArrowUp, "MellaRa\\Elements\\Miscellaneous\\ArrowUpGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.SmallArrowDown, "MellaRa\\Elements\\Miscellaneous\\ArrowDownGlyph");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.Text, "MellaRa\\Elements\\Font");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TextFontPadding, "MellaRa\\Elements\\FontPadding");
            // The drop-down background must be a solid colour; other brush kinds leave the palette
            // value.
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownBackground, "MellaRa\\DropDowns\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownBorder, "MellaRa\\DropDowns\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.MenuHeader, "MellaRa\\DropDowns\\MenuHeader\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuHeaderText, "MellaRa\\DropDowns\\MenuHeader\\TextColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.MenuHeader, "MellaRa\\DropDowns\\MenuHeader\\Font");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.MenuHeaderFontPadding, "MellaRa\\DropDowns\\MenuHeader\\FontPadding");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownText, "MellaRa\\DropDowns\\MenuItems\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuBoldText, "MellaRa\\DropDowns\\MenuItems\\Default\\BoldTextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownImageRecolor, "MellaRa\\DropDowns\\MenuItems\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownDisabledText, "MellaRa\\DropDowns\\MenuItems\\Disabled\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.DropDownHotItem, "MellaRa\\DropDowns\\MenuItems\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownHotText, "MellaRa\\DropDowns\\MenuItems\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.DropDownPressedItem, "MellaRa\\DropDowns\\MenuItems\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownPressedText, "MellaRa\\DropDowns\\MenuItems\\Pressed\\TextColor");
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.MenuBold, "MellaRa\\DropDowns\\MenuItems\\BoldFont");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.MenuBoldFontPadding, "MellaRa\\DropDowns\\MenuItems\\BoldFontPadding");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.MenuCheckBox, "MellaRa\\DropDowns\\MenuCheck\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuCheckBoxBorder, "MellaRa\\DropDowns\\MenuCheck\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuCheckMark, "MellaRa\\DropDowns\\MenuCheck\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.MenuCheckMark, "MellaRa\\DropDowns\\MenuCheck\\CheckMarkGlyph");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.SubmenuArrow, "MellaRa\\DropDowns\\SubmenuArrow\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DisabledSubmenuArrow, "MellaRa\\DropDowns\\SubmenuArrow\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.HotSubmenuArrow, "MellaRa\\DropDowns\\SubmenuArrow\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.PressedSubmenuArrow, "MellaRa\\DropDowns\\SubmenuArrow\\Pressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.SubmenuArrow, "MellaRa\\DropDowns\\SubmenuArrow\\Glyph");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ButtonBoxBorder, "MellaRa\\DropDowns\\ButtonBox\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StackScrollArrow, "MellaRa\\DropDowns\\ButtonBox\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ButtonBoxDisabledBorder, "MellaRa\\DropDowns\\ButtonBox\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ButtonBoxHotBorder, "MellaRa\\DropDowns\\ButtonBox\\Hot\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StackScrollHotArrow, "MellaRa\\DropDowns\\ButtonBox\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ButtonBoxPressedBorder, "MellaRa\\DropDowns\\ButtonBox\\HotPressed\\BorderColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StackScrollButtonHeight, "MellaRa\\DropDowns\\ButtonBox\\StackScrollHeight", true);
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GalleryItem, "MellaRa\\DropDowns\\Gallery\\Item\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GalleryItemText, "MellaRa\\DropDowns\\Gallery\\Item\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GalleryItemImageRecolor, "MellaRa\\DropDowns\\Gallery\\Item\\Default\\ImageRecolor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GalleryItemHot, "MellaRa\\DropDowns\\Gallery\\Item\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GalleryItemHotText, "MellaRa\\DropDowns\\Gallery\\Item\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.GalleryItemPressed, "MellaRa\\DropDowns\\Gallery\\Item\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GalleryItemPressedText, "MellaRa\\DropDowns\\Gallery\\Item\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.GalleryResizeGripper, "MellaRa\\DropDowns\\Gallery\\ResizeGripperColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.GalleryBottomGripper, "MellaRa\\DropDowns\\Gallery\\BottomGripperGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.GalleryTopGripper, "MellaRa\\DropDowns\\Gallery\\TopGripperGlyph");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.ExpandedGalleryHeight, "MellaRa\\DropDowns\\Gallery\\ExpandedGalleryHeight", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.ExpandedGalleryPadding, "MellaRa\\DropDowns\\Gallery\\ExpandedGalleryPadding", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.GalleryButtonWidth, "MellaRa\\DropDowns\\Gallery\\GalleryButtonWidth", true);
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CalendarHeader, "MellaRa\\DropDowns\\Calendar\\Header\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarHeaderText, "MellaRa\\DropDowns\\Calendar\\Header\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarArrowGlyph, "MellaRa\\DropDowns\\Calendar\\Header\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarArrowGlyphHot, "MellaRa\\DropDowns\\Calendar\\Header\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarArrowGlyphPressed, "MellaRa\\DropDowns\\Calendar\\Header\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.PrevMonthArrow, "MellaRa\\DropDowns\\Calendar\\Header\\PrevMonthGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.NextMonthArrow, "MellaRa\\DropDowns\\Calendar\\Header\\NextMonthGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.PrevYearArrow, "MellaRa\\DropDowns\\Calendar\\Header\\PrevYearGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.NextYearArrow, "MellaRa\\DropDowns\\Calendar\\Header\\NextYearGlyph");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarText, "MellaRa\\DropDowns\\Calendar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarTextInactive, "MellaRa\\DropDowns\\Calendar\\Inactive\\TextColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CalendarHotDay, "MellaRa\\DropDowns\\Calendar\\Hot\\Background");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CalendarPressedDay, "MellaRa\\DropDowns\\Calendar\\HotPressed\\Background");
            // The theme's Pressed day state maps to CalendarToggledDay, and HotPressed maps to
            // CalendarPressedDay.
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.CalendarToggledDay, "MellaRa\\DropDowns\\Calendar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.CalendarHotToggledBorder, "MellaRa\\DropDowns\\Calendar\\HotToggled\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DayTodayBorder, "MellaRa\\DropDowns\\Calendar\\TodayBorderColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.CalendarDropDown, "MellaRa\\DropDowns\\Calendar\\DropDownGlyph");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ColorBorder, "MellaRa\\DropDowns\\PaletteColor\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ColorHotBorder, "MellaRa\\DropDowns\\PaletteColor\\Hot\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ColorInnerHotBorder, "MellaRa\\DropDowns\\PaletteColor\\Hot\\InnerBorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ColorPressedBorder, "MellaRa\\DropDowns\\PaletteColor\\Pressed\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.DropDownItemSeparator, "MellaRa\\DropDowns\\MenuItems\\SeparatorColor");
            // The menu separator paddings are stored unscaled, unlike the other sizes in this
            // section.
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.MenuSeparatorLeftPadding, "MellaRa\\DropDowns\\Miscellaneous\\ItemSeparatorLeftPadding", false);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.LargeMenuSeparatorLeftPadding, "MellaRa\\DropDowns\\Miscellaneous\\LargeItemSeparatorLeftPadding", false);
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.MenuResizeGripper, "MellaRa\\DropDowns\\Miscellaneous\\ResizeGripperColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.PopupResizeGripper, "MellaRa\\DropDowns\\Miscellaneous\\ResizeGripperGlyph");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.GripPanelHeight, "MellaRa\\DropDowns\\Miscellaneous\\GripPanelHeight", true);
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.FontSample, "MellaRa\\DropDowns\\Miscellaneous\\FontSampleFont");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarTrack, "MellaRa\\ScrollBars\\TrackBackground");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarButton, "MellaRa\\ScrollBars\\Buttons\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarButtonBorder, "MellaRa\\ScrollBars\\Buttons\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarArrow, "MellaRa\\ScrollBars\\Buttons\\Default\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarButtonHot, "MellaRa\\ScrollBars\\Buttons\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarButtonHotBorder, "MellaRa\\ScrollBars\\Buttons\\Hot\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarButtonPressed, "MellaRa\\ScrollBars\\Buttons\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarButtonPressedBorder, "MellaRa\\ScrollBars\\Buttons\\HotPressed\\BorderColor");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.ArrowUp, "MellaRa\\ScrollBars\\Buttons\\ArrowUpGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.ArrowDown, "MellaRa\\ScrollBars\\Buttons\\ArrowDownGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.ArrowLeft, "MellaRa\\ScrollBars\\Buttons\\ArrowLeftGlyph");
            ApplyGlyph(reader, style, C1.Win.MellaRa.StyleGlyph.ArrowRight, "MellaRa\\ScrollBars\\Buttons\\ArrowRightGlyph");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarThumb, "MellaRa\\ScrollBars\\Thumb\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarThumbBorder, "MellaRa\\ScrollBars\\Thumb\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarThumbHot, "MellaRa\\ScrollBars\\Thumb\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarThumbHotBorder, "MellaRa\\ScrollBars\\Thumb\\Hot\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.ScrollBarThumbPressed, "MellaRa\\ScrollBars\\Thumb\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.ScrollBarThumbPressedBorder, "MellaRa\\ScrollBars\\Thumb\\HotPressed\\BorderColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.StatusBar, "MellaRa\\StatusBar\\Default\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarText, "MellaRa\\StatusBar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusDropDownArrow, "MellaRa\\StatusBar\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarImageRecolor, "MellaRa\\StatusBar\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarDisabledText, "MellaRa\\StatusBar\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusDropDownArrowDisabled, "MellaRa\\StatusBar\\Disabled\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.StatusBarHotItem, "MellaRa\\StatusBar\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarHotText, "MellaRa\\StatusBar\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusDropDownArrowHot, "MellaRa\\StatusBar\\Hot\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.MellaRa.StyleBrush.StatusBarPressedItem, "MellaRa\\StatusBar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarPressedText, "MellaRa\\StatusBar\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusDropDownArrowPressed, "MellaRa\\StatusBar\\Pressed\\ArrowColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.StatusBarSeparator, "MellaRa\\StatusBar\\SeparatorColor");
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StatusBarAreaSeparatorWidth, "MellaRa\\StatusBar\\AreaSeparatorWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StatusBarSeparatorWidth, "MellaRa\\StatusBar\\SeparatorWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StatusBarSeparatorHorizontalPadding, "MellaRa\\StatusBar\\SeparatorHorizontalPadding", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StatusBarSeparatorVerticalPadding, "MellaRa\\StatusBar\\SeparatorVerticalPadding", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.SizingGripAreaWidth, "MellaRa\\StatusBar\\SizingGripAreaWidth", true);
            ApplyConst(reader, style, C1.Win.MellaRa.StyleConst.StatusBarHeight, "MellaRa\\StatusBar\\StatusBarHeight", true);
            ApplyFont(reader, style, C1.Win.MellaRa.StyleFont.Tooltip, "MellaRa\\Tooltips\\TooltipStyle\\Font");
            ApplyBackgroundColor(reader, style, C1.Win.MellaRa.StyleColor.TooltipBackground, "MellaRa\\Tooltips\\TooltipStyle\\Background");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TooltipText, "MellaRa\\Tooltips\\TooltipStyle\\ForeColor");
            ApplyColor(reader, style, C1.Win.MellaRa.StyleColor.TooltipBorder, "MellaRa\\Tooltips\\TooltipStyle\\BorderColor");
            // Unlike every other setting, the tooltip gradient is always written. A theme without
            // this key resets it to None rather than keeping the palette's value. The enum is
            // stored as its integer value in the constant set.
            style.ConstSet[C1.Win.MellaRa.StyleConst.TooltipGradient] = (int)reader.GetEnum<C1.Win.MellaRa.ToolTipGradient>("MellaRa\\Tooltips\\BackgroundGradient", C1.Win.MellaRa.ToolTipGradient.None);
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TooltipShadow, "MellaRa\\Tooltips\\Shadow");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TooltipBorder, "MellaRa\\Tooltips\\Border");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TooltipRoundedCorners, "MellaRa\\Tooltips\\RoundedCorners");
            ApplyFlag(reader, style, C1.Win.MellaRa.StyleFlag.TooltipUseFading, "MellaRa\\Tooltips\\UseFading");
        }
        finally
        {
            style.EndUpdate();
        }
    }

    /// <summary>
    /// Stores the theme font as the style font's SpecificFont. Nothing changes when the key is
    /// absent.
    /// </summary>
    private static void ApplyFont(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleFont font, string key)
    {
        if (reader.HasValue(key))
        {
            style.FontSet[font].SpecificFont = reader.GetFont(key);
        }
    }

    /// <summary>
    /// Copies a colour only when the key exists, so absent keys keep the palette colour.
    /// </summary>
    private static void ApplyColor(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleColor color, string key)
    {
        if (reader.HasValue(key))
        {
            style.ColorSet[color] = reader.GetColor(key);
        }
    }

    /// <summary>
    /// Reads the key as a brush and keeps it only if it is a ColorValue. Any other brush kind, or a
    /// null result, leaves the colour unchanged without an error.
    /// </summary>
    private static void ApplyBackgroundColor(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleColor color, string key)
    {
        if (reader.HasValue(key))
        {
            ColorValue value = (object)ValueReader.ReadBrush(reader, key) as ColorValue;
            if (value != null)
            {
                // The colour goes through DpiHelper.EnsureOpaque before it is stored.
                style.ColorSet[color] = DpiHelper.EnsureOpaque(value.Color);
            }
        }
    }

    /// <summary>
    /// Stores any brush kind the reader returns. A null brush leaves the existing brush in place.
    /// </summary>
    private static void ApplyBrush(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleBrush brush, string key)
    {
        if (reader.HasValue(key))
        {
            BrushValue value = ValueReader.ReadBrush(reader, key);
            if (value != null)
            {
                style.BrushSet.SetBrush(brush, value);
            }
        }
    }

    /// <summary>
    /// The scale flag decides whether the integer is a pixel measure converted with
    /// DpiHelper.ToDevice or a plain value stored as read.
    /// </summary>
    private static void ApplyConst(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleConst constant, string key, bool scale)
    {
        if (reader.HasValue(key))
        {
            if (scale)
            {
                style.ConstSet[constant] = DpiHelper.ToDevice(reader.GetInt(key));
                // The return stops the unscaled assignment below from overwriting the scaled
                // value.
                return;
            }
            style.ConstSet[constant] = reader.GetInt(key);
        }
    }

    /// <summary>
    /// Sets a boolean style flag only when the theme has the key.
    /// </summary>
    private static void ApplyFlag(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleFlag flag, string key)
    {
        if (reader.HasValue(key))
        {
            style.FlagSet[flag] = reader.GetBool(key);
        }
    }

    /// <summary>
    /// Replaces a glyph image only when the theme has the key. Otherwise the palette glyph stays.
    /// </summary>
    private static void ApplyGlyph(ThemeReader reader, C1.Win.MellaRa.RibbonStyle style, C1.Win.MellaRa.StyleGlyph glyph, string key)
    {
        if (reader.HasValue(key))
        {
            style.GlyphSet.Update(glyph, reader.GetImage(key), false);
        }
    }
}
