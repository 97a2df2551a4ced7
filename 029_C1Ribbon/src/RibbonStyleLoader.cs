/*
 * Loads a ribbon theme into a RibbonStyle. ApplyStyle first resets the style from the palette
 * named by two enum keys, then walks a fixed list of backslash-separated keys. Each key goes to a
 * typed helper that writes one of the style's sets: colours, brushes, fonts, integer constants,
 * flags or glyph images. Every helper checks HasValue before reading, so a key the theme lacks
 * keeps the palette value; the tooltip gradient is the one setting written unconditionally. All
 * writes sit between the style's BeginUpdate and EndUpdate, after Refresh, which would otherwise
 * overwrite them.
 */
using C1.Win.C1Ribbon;
internal static class RibbonStyleLoader
{
    /// <summary>
    /// State names form the last folder before a key name: TabsPath + HotState gives
    /// C1Ribbon\Tabs\Hot\, the prefix of the hot-tab keys read in ApplyStyle.
    /// </summary>
    private const string DefaultState = "Default\\";
    private const string InactiveState = "Inactive\\";
    private const string DisabledState = "Disabled\\";
    private const string HotState = "Hot\\";
    private const string HotPressedState = "HotPressed\\";
    private const string PressedState = "Pressed\\";
    private const string HotToggledState = "HotToggled\\";
    /// <summary>
    /// Prefix of every key in this class; internal, so other classes in the assembly can build keys
    /// from it.
    /// </summary>
    internal const string RootPath = "C1Ribbon\\";
    private const string PalettePath = "C1Ribbon\\Palette\\";
    private const string FormPath = "C1Ribbon\\Form\\";
    private const string FormTitlePath = "C1Ribbon\\Form\\Title\\";
    private const string FormButtonsPath = "C1Ribbon\\Form\\Buttons\\";
    private const string FormQatPath = "C1Ribbon\\Form\\Qat\\";
    /// <summary>
    /// Prefix of the key-tip and watermark keys; internal like RootPath.
    /// </summary>
    internal const string FormMiscellaneousPath = "C1Ribbon\\Form\\Miscellaneous\\";
    private const string AppButtonPath = "C1Ribbon\\AppButton\\";
    private const string AppMenuItemsPath = "C1Ribbon\\AppMenuItems\\";
    private const string AppMenuSubmenuArrowPath = "C1Ribbon\\AppMenuItems\\SubmenuArrow\\";
    private const string TabsPath = "C1Ribbon\\Tabs\\";
    private const string TabGroupsPath = "C1Ribbon\\TabGroups\\";
    /// <summary>
    /// Each contextual tab group colour has its own folder holding the same four keys.
    /// </summary>
    private const string TabGroupsBluePath = "C1Ribbon\\TabGroups\\Blue\\";
    private const string TabGroupsCyanPath = "C1Ribbon\\TabGroups\\Cyan\\";
    private const string TabGroupsGreenPath = "C1Ribbon\\TabGroups\\Green\\";
    private const string TabGroupsOrangePath = "C1Ribbon\\TabGroups\\Orange\\";
    private const string TabGroupsRedPath = "C1Ribbon\\TabGroups\\Red\\";
    private const string TabGroupsVioletPath = "C1Ribbon\\TabGroups\\Violet\\";
    private const string TabGroupsYellowPath = "C1Ribbon\\TabGroups\\Yellow\\";
    private const string GroupsPath = "C1Ribbon\\Groups\\";
    private const string DialogLauncherPath = "C1Ribbon\\Groups\\DialogLauncher\\";
    private const string GroupButtonPath = "C1Ribbon\\Groups\\GroupButton\\";
    private const string GroupPopupPath = "C1Ribbon\\Groups\\GroupPopup\\";
    private const string ToolBarPath = "C1Ribbon\\ToolBar\\";
    private const string ContentPath = "C1Ribbon\\Content\\";
    private const string ElementsPath = "C1Ribbon\\Elements\\";
    private const string CheckBoxPath = "C1Ribbon\\Elements\\CheckBox\\";
    private const string CheckBoxBoxPath = "C1Ribbon\\Elements\\CheckBox\\Box\\";
    private const string CheckBoxMarkPath = "C1Ribbon\\Elements\\CheckBox\\Mark\\";
    private const string EditBoxPath = "C1Ribbon\\Elements\\EditBox\\";
    private const string ProgressBarPath = "C1Ribbon\\Elements\\ProgressBar\\";
    /// <summary>
    /// Progress and track bars split into Ribbon and StatusBar folders that feed separate style
    /// slots.
    /// </summary>
    private const string ProgressBarRibbonPath = "C1Ribbon\\Elements\\ProgressBar\\Ribbon\\";
    private const string ProgressBarStatusBarPath = "C1Ribbon\\Elements\\ProgressBar\\StatusBar\\";
    private const string TrackBarPath = "C1Ribbon\\Elements\\TrackBar\\";
    private const string TrackBarRibbonPath = "C1Ribbon\\Elements\\TrackBar\\Ribbon\\";
    private const string TrackBarStatusBarPath = "C1Ribbon\\Elements\\TrackBar\\StatusBar\\";
    private const string ElementsMiscellaneousPath = "C1Ribbon\\Elements\\Miscellaneous\\";
    private const string DropDownsPath = "C1Ribbon\\DropDowns\\";
    private const string MenuHeaderPath = "C1Ribbon\\DropDowns\\MenuHeader\\";
    private const string MenuItemsPath = "C1Ribbon\\DropDowns\\MenuItems\\";
    private const string MenuCheckPath = "C1Ribbon\\DropDowns\\MenuCheck\\";
    private const string SubmenuArrowPath = "C1Ribbon\\DropDowns\\SubmenuArrow\\";
    private const string ButtonBoxPath = "C1Ribbon\\DropDowns\\ButtonBox\\";
    private const string GalleryPath = "C1Ribbon\\DropDowns\\Gallery\\";
    private const string GalleryItemPath = "C1Ribbon\\DropDowns\\Gallery\\Item\\";
    private const string CalendarPath = "C1Ribbon\\DropDowns\\Calendar\\";
    private const string CalendarHeaderPath = "C1Ribbon\\DropDowns\\Calendar\\Header\\";
    private const string PaletteColorPath = "C1Ribbon\\DropDowns\\PaletteColor\\";
    private const string DropDownsMiscellaneousPath = "C1Ribbon\\DropDowns\\Miscellaneous\\";
    private const string ScrollBarsPath = "C1Ribbon\\ScrollBars\\";
    private const string ScrollBarButtonsPath = "C1Ribbon\\ScrollBars\\Buttons\\";
    private const string ScrollBarThumbPath = "C1Ribbon\\ScrollBars\\Thumb\\";
    private const string StatusBarPath = "C1Ribbon\\StatusBar\\";
    private const string TooltipsPath = "C1Ribbon\\Tooltips\\";
    private const string TooltipStylePath = "C1Ribbon\\Tooltips\\TooltipStyle\\";

    /// <summary>
    /// Applies a theme to a ribbon style: the palette named by the theme is loaded first, then each
    /// setting the theme holds overrides it. A key missing from the theme keeps the palette's
    /// value.
    /// </summary>
    internal static void ApplyStyle(C1.Win.C1Ribbon.RibbonStyle style, ThemeReader reader)
    {
        // Palette keys are read before BeginUpdate because Refresh needs both of them. Defaults
        // apply when a key is absent, so a theme with no palette section still starts from Blue
        // and LightGray.
        C1.Win.C1Ribbon.ThemeColor themeColor = reader.GetEnum<C1.Win.C1Ribbon.ThemeColor>("C1Ribbon\\Palette\\ThemeColor", C1.Win.C1Ribbon.ThemeColor.Blue);
        // Both palette reads sit outside the try. If either throws, the style is untouched and
        // EndUpdate is never called without a matching BeginUpdate.
        C1.Win.C1Ribbon.ThemeLightness themeLightness = reader.GetEnum<C1.Win.C1Ribbon.ThemeLightness>("C1Ribbon\\Palette\\ThemeLightness", C1.Win.C1Ribbon.ThemeLightness.LightGray);
        // Every change below is batched between BeginUpdate and EndUpdate. The finally block ends
        // the update even if a reader call throws partway, so the style keeps whatever was applied
        // before the failure.
        style.BeginUpdate();
        // The try opens straight after BeginUpdate, so this BeginUpdate is paired with exactly one
        // EndUpdate.
        try
        {
            // Refresh must run before any override, or it would replace the theme's values with
            // the palette's.
            style.Refresh(themeColor, themeLightness, false);
            // Background keys are read as brushes, but only a solid colour is stored. See
            // ApplyBackgroundColor.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormBackground, "C1Ribbon\\Form\\Background");
            // Border colours go through ApplyColor, which stores GetColor as read, without the
            // opacity step of ApplyBackgroundColor.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormActiveBorder, "C1Ribbon\\Form\\ActiveBorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormInactiveBorder, "C1Ribbon\\Form\\InactiveBorderColor");
            // The title background is a brush slot, so gradients and any other brush kind the
            // reader returns are kept, unlike the FormBackground colour above.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormTitle, "C1Ribbon\\Form\\Title\\Background");
            // Active and inactive title text and their app-menu variants are four separate slots;
            // setting one never sets another.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormActiveTitleText, "C1Ribbon\\Form\\Title\\ActiveTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormActiveAppMenuTitleText, "C1Ribbon\\Form\\Title\\ActiveAppMenuTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormInactiveTitleText, "C1Ribbon\\Form\\Title\\InactiveTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormInactiveAppMenuTitleText, "C1Ribbon\\Form\\Title\\InactiveAppMenuTextColor");
            // Only the SpecificFont of the FormTitle font entry is replaced.
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.FormTitle, "C1Ribbon\\Form\\Title\\Font");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormTitleLine, "C1Ribbon\\Form\\Title\\HorizontalLineColor");
            // Pixel sizes and offsets pass scale = true, so they are converted with
            // DpiHelper.ToDevice. For example, a value of 20 read from the theme is stored as the
            // device-scaled value, not as 20.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormIconOffsetX, "C1Ribbon\\Form\\Title\\IconOffsetX", true);
            // Each offset is applied on its own, so a theme can give IconOffsetX without
            // IconOffsetY and keep the palette's Y.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormIconOffsetY, "C1Ribbon\\Form\\Title\\IconOffsetY", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormTextOffsetX, "C1Ribbon\\Form\\Title\\TextOffsetX", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormTextOffsetY, "C1Ribbon\\Form\\Title\\TextOffsetY", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormTitleHeight, "C1Ribbon\\Form\\Title\\TitleHeight", true);
            // Form button glyph colours use a separate set for the app-menu variant of each state.
            // The AppMenu keys never write the plain Form glyph colours.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormAppMenuActiveGlyph, "C1Ribbon\\Form\\Buttons\\AppMenuDefault\\GlyphColor");
            // The AppMenuInactive key supplies FormAppMenuInactiveGlyph.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormAppMenuInactiveGlyph, "C1Ribbon\\Form\\Buttons\\AppMenuInactive\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormAppMenuDisabledGlyph, "C1Ribbon\\Form\\Buttons\\AppMenuDisabled\\GlyphColor");
            // Of the app-menu states, only Hot and HotPressed carry a background brush; Default,
            // Inactive and Disabled give glyph colours only.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormAppMenuHotButton, "C1Ribbon\\Form\\Buttons\\AppMenuHot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormAppMenuHotGlyph, "C1Ribbon\\Form\\Buttons\\AppMenuHot\\GlyphColor");
            // The theme's HotPressed state fills the style's Pressed slots here and for the plain
            // form buttons below.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormAppMenuPressedButton, "C1Ribbon\\Form\\Buttons\\AppMenuHotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormAppMenuPressedGlyph, "C1Ribbon\\Form\\Buttons\\AppMenuHotPressed\\GlyphColor");
            // Theme Default fills the Active glyph slot; there is no separate Default slot for
            // form button glyphs.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormActiveGlyph, "C1Ribbon\\Form\\Buttons\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormInactiveGlyph, "C1Ribbon\\Form\\Buttons\\Inactive\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormDisabledGlyph, "C1Ribbon\\Form\\Buttons\\Disabled\\GlyphColor");
            // Plain form buttons also have background brushes only for Hot and HotPressed.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormHotButton, "C1Ribbon\\Form\\Buttons\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormHotGlyph, "C1Ribbon\\Form\\Buttons\\Hot\\GlyphColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormPressedButton, "C1Ribbon\\Form\\Buttons\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormPressedGlyph, "C1Ribbon\\Form\\Buttons\\HotPressed\\GlyphColor");
            // Button metrics are pixel values and are scaled; MdiChildButtonWidth is read from the
            // same Buttons folder.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormButtonOffsetY, "C1Ribbon\\Form\\Buttons\\ButtonOffsetY", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormButtonWidth, "C1Ribbon\\Form\\Buttons\\ButtonWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.MdiChildButtonWidth, "C1Ribbon\\Form\\Buttons\\MdiChildButtonWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.FormButtonHeight, "C1Ribbon\\Form\\Buttons\\ButtonHeight", true);
            // One glyph key per caption button (help, minimize, maximize, restore and close), each
            // replacing the image through GlyphSet.Update.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.HelpButton, "C1Ribbon\\Form\\Buttons\\HelpGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.MinimizeButton, "C1Ribbon\\Form\\Buttons\\MinimizeGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.MaximizeButton, "C1Ribbon\\Form\\Buttons\\MaximizeGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.RestoreButton, "C1Ribbon\\Form\\Buttons\\RestoreGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.CloseButton, "C1Ribbon\\Form\\Buttons\\CloseGlyph");
            // The quick access toolbar's default background is stored in FormBackground2, not in a
            // Qat-specific slot.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.FormBackground2, "C1Ribbon\\Form\\Qat\\Default\\Background");
            // Text colour for QAT items, a separate slot from the content area's Text colour.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormItemText, "C1Ribbon\\Form\\Qat\\Default\\TextColor");
            // FormDropDownArrow is the QAT item arrow; the popup arrow on the next key writes a
            // different slot.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormDropDownArrow, "C1Ribbon\\Form\\Qat\\Default\\ArrowColor");
            // The QAT popup arrow keys write the shared MenuDropDownArrow colours. Any later
            // writer of those slots would override them.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuDropDownArrow, "C1Ribbon\\Form\\Qat\\Default\\PopupArrowColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormItemImageRecolor, "C1Ribbon\\Form\\Qat\\Default\\ImageRecolor");
            // The Disabled QAT state gives text and both arrow colours but no background.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormItemDisabledText, "C1Ribbon\\Form\\Qat\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.FormDropDownArrowDisabled, "C1Ribbon\\Form\\Qat\\Disabled\\ArrowColor");
            // Writes the disabled MenuDropDownArrow slot, which is shared like its default
            // counterpart.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuDropDownArrowDisabled, "C1Ribbon\\Form\\Qat\\Disabled\\PopupArrowColor");
            // Two QAT glyph images: the customize arrow and the chevron.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.CustomizeQatArrow, "C1Ribbon\\Form\\Qat\\CustomizeQatGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.QatChevron, "C1Ribbon\\Form\\Qat\\QatChevronGlyph");
            // QAT indent and item height are pixel values and are scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.QatIndent, "C1Ribbon\\Form\\Qat\\QatIndent", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.QatItemHeight, "C1Ribbon\\Form\\Qat\\QatItemHeight", true);
            // Key-tip backgrounds are kept only as solid colours and pass through EnsureOpaque.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.KeyTipBackground, "C1Ribbon\\Form\\Miscellaneous\\KeyTipBackground");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.KeyTipText, "C1Ribbon\\Form\\Miscellaneous\\KeyTipTextColor");
            // Opacity is not a pixel length, so it is stored as read, without DPI scaling.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.WatermarkOpacity, "C1Ribbon\\Form\\Miscellaneous\\WatermarkOpacity", false);
            // App button states Default, Disabled, Hot and Pressed each give a background brush
            // and a text colour. Here theme Pressed fills the Pressed slots, and there is no
            // HotPressed key.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppButton, "C1Ribbon\\AppButton\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppButtonText, "C1Ribbon\\AppButton\\Default\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppButtonDisabled, "C1Ribbon\\AppButton\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppButtonDisabledText, "C1Ribbon\\AppButton\\Disabled\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppButtonHot, "C1Ribbon\\AppButton\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppButtonHotText, "C1Ribbon\\AppButton\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppButtonPressed, "C1Ribbon\\AppButton\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppButtonPressedText, "C1Ribbon\\AppButton\\Pressed\\TextColor");
            // Font and FontPadding come as a pair: the font goes to FontSet and the padding to a
            // boolean flag. Tabs, tab groups, groups, elements, menu headers and bold menu text
            // repeat this pair.
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.AppButtonText, "C1Ribbon\\AppButton\\Font");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.AppButtonTextFontPadding, "C1Ribbon\\AppButton\\FontPadding");
            // App menu items have no Default or Disabled background key; only Hot and Pressed
            // carry backgrounds.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuItemText, "C1Ribbon\\AppMenuItems\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuItemDisabledText, "C1Ribbon\\AppMenuItems\\Disabled\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppMenuHotItem, "C1Ribbon\\AppMenuItems\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuItemHotText, "C1Ribbon\\AppMenuItems\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.AppMenuPressedItem, "C1Ribbon\\AppMenuItems\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuItemPressedText, "C1Ribbon\\AppMenuItems\\Pressed\\TextColor");
            // The app-menu submenu arrow reads four glyph colours into its own slots, separate
            // from the drop-down submenu arrow further down.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuSubmenuArrow, "C1Ribbon\\AppMenuItems\\SubmenuArrow\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuDisabledSubmenuArrow, "C1Ribbon\\AppMenuItems\\SubmenuArrow\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuHotSubmenuArrow, "C1Ribbon\\AppMenuItems\\SubmenuArrow\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.AppMenuPressedSubmenuArrow, "C1Ribbon\\AppMenuItems\\SubmenuArrow\\Pressed\\GlyphColor");
            // Default and Disabled tab states give text colours only.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabText, "C1Ribbon\\Tabs\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DisabledTabText, "C1Ribbon\\Tabs\\Disabled\\TextColor");
            // Tab backgrounds are solid colours only; a gradient value for these keys is ignored.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.HotTabBackground, "C1Ribbon\\Tabs\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.HotTabText, "C1Ribbon\\Tabs\\Hot\\TextColor");
            // The theme's Pressed tab state supplies the selected tab's background, text and
            // border.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabBackground, "C1Ribbon\\Tabs\\Pressed\\Background");
            // The selected tab's text colour comes from the Pressed folder but goes to
            // SelectedTabText, not a Pressed slot.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText, "C1Ribbon\\Tabs\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabBorder, "C1Ribbon\\Tabs\\Pressed\\BorderColor");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.TabText, "C1Ribbon\\Tabs\\Font");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TabTextFontPadding, "C1Ribbon\\Tabs\\FontPadding");
            // TabAreaHeight is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TabAreaHeight, "C1Ribbon\\Tabs\\TabAreaHeight", true);
            // The seven tab group colours follow the same four-key pattern: background brush,
            // text, selected-tab text and line colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Blue, "C1Ribbon\\TabGroups\\Blue\\Background");
            // For Blue, the four keys under C1Ribbon\TabGroups\Blue\ fill TabGroup_Blue,
            // TabGroupText_Blue, SelectedTabText_Blue and TabGroupLine_Blue. Each other colour
            // swaps the folder name and the suffix.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Blue, "C1Ribbon\\TabGroups\\Blue\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Blue, "C1Ribbon\\TabGroups\\Blue\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Blue, "C1Ribbon\\TabGroups\\Blue\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Cyan, "C1Ribbon\\TabGroups\\Cyan\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Cyan, "C1Ribbon\\TabGroups\\Cyan\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Cyan, "C1Ribbon\\TabGroups\\Cyan\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Cyan, "C1Ribbon\\TabGroups\\Cyan\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Green, "C1Ribbon\\TabGroups\\Green\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Green, "C1Ribbon\\TabGroups\\Green\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Green, "C1Ribbon\\TabGroups\\Green\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Green, "C1Ribbon\\TabGroups\\Green\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Orange, "C1Ribbon\\TabGroups\\Orange\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Orange, "C1Ribbon\\TabGroups\\Orange\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Orange, "C1Ribbon\\TabGroups\\Orange\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Orange, "C1Ribbon\\TabGroups\\Orange\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Red, "C1Ribbon\\TabGroups\\Red\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Red, "C1Ribbon\\TabGroups\\Red\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Red, "C1Ribbon\\TabGroups\\Red\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Red, "C1Ribbon\\TabGroups\\Red\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Violet, "C1Ribbon\\TabGroups\\Violet\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Violet, "C1Ribbon\\TabGroups\\Violet\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Violet, "C1Ribbon\\TabGroups\\Violet\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Violet, "C1Ribbon\\TabGroups\\Violet\\LineColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabGroup_Yellow, "C1Ribbon\\TabGroups\\Yellow\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupText_Yellow, "C1Ribbon\\TabGroups\\Yellow\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SelectedTabText_Yellow, "C1Ribbon\\TabGroups\\Yellow\\SelectedTabTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupLine_Yellow, "C1Ribbon\\TabGroups\\Yellow\\LineColor");
            // One tab text colour is shared by all seven colours and is read from the TabGroups
            // root, not from a colour folder.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TabGroupTabText, "C1Ribbon\\TabGroups\\TabTextColor");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.TabGroup, "C1Ribbon\\TabGroups\\TabGroupFont");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TabGroupFontPadding, "C1Ribbon\\TabGroups\\TabGroupFontPadding");
            // Top line height and bottom padding are scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TabGroupTopLineHeight, "C1Ribbon\\TabGroups\\TopLineHeight", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TabGroupBottomPadding, "C1Ribbon\\TabGroups\\BottomPadding", true);
            // Group captions have text, disabled text and separator colours, with no state
            // folders.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GroupCaptionText, "C1Ribbon\\Groups\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GroupCaptionDisabledText, "C1Ribbon\\Groups\\DisabledTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GroupSeparator, "C1Ribbon\\Groups\\SeparatorColor");
            // The dialog launcher's glyph colours fill the unprefixed Glyph slots, not
            // launcher-specific ones; its HotPressed state feeds GlyphPressed.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.Glyph, "C1Ribbon\\Groups\\DialogLauncher\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GlyphDisabled, "C1Ribbon\\Groups\\DialogLauncher\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GlyphHot, "C1Ribbon\\Groups\\DialogLauncher\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GlyphPressed, "C1Ribbon\\Groups\\DialogLauncher\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.DialogLauncher, "C1Ribbon\\Groups\\DialogLauncher\\Glyph");
            // Group button backgrounds for Default, Hot and Pressed are all brushes.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GroupButton, "C1Ribbon\\Groups\\GroupButton\\Default\\Background");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GroupButtonHot, "C1Ribbon\\Groups\\GroupButton\\Hot\\Background");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GroupButtonPressed, "C1Ribbon\\Groups\\GroupButton\\Pressed\\Background");
            // The box keys sit directly in the GroupButton folder rather than in a state folder;
            // BoxSize is scaled.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GroupButtonBox, "C1Ribbon\\Groups\\GroupButton\\BoxBackground");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GroupButtonBoxBorder, "C1Ribbon\\Groups\\GroupButton\\BoxBorderColor");
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.GroupButtonBoxSize, "C1Ribbon\\Groups\\GroupButton\\BoxSize", true);
            // The group popup has one background brush and one border colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GroupPopupBackground, "C1Ribbon\\Groups\\GroupPopup\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GroupPopupBorder, "C1Ribbon\\Groups\\GroupPopup\\BorderColor");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.GroupText, "C1Ribbon\\Groups\\Font");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.GroupTextFontPadding, "C1Ribbon\\Groups\\FontPadding");
            // Toolbar Default and Disabled states give text and arrow colours but no background.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarText, "C1Ribbon\\ToolBar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarArrow, "C1Ribbon\\ToolBar\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarDisabledText, "C1Ribbon\\ToolBar\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarArrowDisabled, "C1Ribbon\\ToolBar\\Disabled\\ArrowColor");
            // Hot gives a background, a text colour and an arrow colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ToolBarHot, "C1Ribbon\\ToolBar\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarHotText, "C1Ribbon\\ToolBar\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarArrowHot, "C1Ribbon\\ToolBar\\Hot\\ArrowColor");
            // For the toolbar, the theme's HotPressed state maps to the style's Pressed slots, and
            // the theme's Pressed state maps to Toggled. The Content and Calendar sections use the
            // same mapping.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ToolBarPressed, "C1Ribbon\\ToolBar\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarPressedText, "C1Ribbon\\ToolBar\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarArrowPressed, "C1Ribbon\\ToolBar\\HotPressed\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ToolBarToggled, "C1Ribbon\\ToolBar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarToggledText, "C1Ribbon\\ToolBar\\Pressed\\TextColor");
            // HotToggled supplies only a border colour, here and in the Content and Calendar
            // sections.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToolBarHotToggledBorder, "C1Ribbon\\ToolBar\\HotToggled\\BorderColor");
            // The content area's default background is stored in TabBackground2.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.TabBackground2, "C1Ribbon\\Content\\Default\\Background");
            // Default content colours write the unprefixed Text and DropDownArrow slots.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.Text, "C1Ribbon\\Content\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownArrow, "C1Ribbon\\Content\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonItemImageRecolor, "C1Ribbon\\Content\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DisabledText, "C1Ribbon\\Content\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownArrowDisabled, "C1Ribbon\\Content\\Disabled\\ArrowColor");
            // Hot and HotPressed each write a background, a text colour and an arrow colour;
            // HotPressed lands in Pressed, PressedText and DropDownArrowPressed.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.Hot, "C1Ribbon\\Content\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.HotText, "C1Ribbon\\Content\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownArrowHot, "C1Ribbon\\Content\\Hot\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.Pressed, "C1Ribbon\\Content\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.PressedText, "C1Ribbon\\Content\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownArrowPressed, "C1Ribbon\\Content\\HotPressed\\ArrowColor");
            // Theme Pressed means toggled here, so it fills Toggled and ToggledText.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.Toggled, "C1Ribbon\\Content\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ToggledText, "C1Ribbon\\Content\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.HotToggledBorder, "C1Ribbon\\Content\\HotToggled\\BorderColor");
            // The three content heights are scaled and applied separately, so a theme can override
            // one and keep the palette's others.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.ContentAreaHeight, "C1Ribbon\\Content\\ContentAreaHeight", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.SmallItemHeight, "C1Ribbon\\Content\\SmallItemHeight", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.LargeItemHeight, "C1Ribbon\\Content\\LargeItemHeight", true);
            // The check box background is a brush and its borders are colours; the Hot state gives
            // only a border.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CheckBox, "C1Ribbon\\Elements\\CheckBox\\Box\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckBoxBorder, "C1Ribbon\\Elements\\CheckBox\\Box\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CheckBoxDisabled, "C1Ribbon\\Elements\\CheckBox\\Box\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckBoxDisabledBorder, "C1Ribbon\\Elements\\CheckBox\\Box\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckBoxHotBorder, "C1Ribbon\\Elements\\CheckBox\\Box\\Hot\\BorderColor");
            // The check box size is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.CheckBoxSize, "C1Ribbon\\Elements\\CheckBox\\Box\\Size", true);
            // The check mark has four glyph colours, with HotPressed feeding CheckMarkPressed,
            // plus its own glyph image.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckMark, "C1Ribbon\\Elements\\CheckBox\\Mark\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckMarkDisabled, "C1Ribbon\\Elements\\CheckBox\\Mark\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckMarkHot, "C1Ribbon\\Elements\\CheckBox\\Mark\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CheckMarkPressed, "C1Ribbon\\Elements\\CheckBox\\Mark\\HotPressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.CheckMark, "C1Ribbon\\Elements\\CheckBox\\Mark\\Glyph");
            // Edit box backgrounds are taken only when the theme gives a solid colour.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxBackground, "C1Ribbon\\Elements\\EditBox\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxText, "C1Ribbon\\Elements\\EditBox\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxBorder, "C1Ribbon\\Elements\\EditBox\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxDropDownArrow, "C1Ribbon\\Elements\\EditBox\\Default\\ArrowColor");
            // The disabled edit box background is also kept only when solid.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxDisabledBackground, "C1Ribbon\\Elements\\EditBox\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxDisabledText, "C1Ribbon\\Elements\\EditBox\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxDisabledBorder, "C1Ribbon\\Elements\\EditBox\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxDropDownArrowDisabled, "C1Ribbon\\Elements\\EditBox\\Disabled\\ArrowColor");
            // Edit box Hot gives only a border colour.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.BoxHotBorder, "C1Ribbon\\Elements\\EditBox\\Hot\\BorderColor");
            // Ribbon and status bar progress bars write separate slots; each has Default and
            // Disabled states, as a background brush and a border colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.RibbonProgress, "C1Ribbon\\Elements\\ProgressBar\\Ribbon\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonProgressBorder, "C1Ribbon\\Elements\\ProgressBar\\Ribbon\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.RibbonDisabledProgress, "C1Ribbon\\Elements\\ProgressBar\\Ribbon\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonProgressDisabledBorder, "C1Ribbon\\Elements\\ProgressBar\\Ribbon\\Disabled\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.StatusProgress, "C1Ribbon\\Elements\\ProgressBar\\StatusBar\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusProgressBorder, "C1Ribbon\\Elements\\ProgressBar\\StatusBar\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.StatusDisabledProgress, "C1Ribbon\\Elements\\ProgressBar\\StatusBar\\Disabled\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusProgressDisabledBorder, "C1Ribbon\\Elements\\ProgressBar\\StatusBar\\Disabled\\BorderColor");
            // One padding serves both progress bars, and it is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.ProgressBarPadding, "C1Ribbon\\Elements\\ProgressBar\\Padding", true);
            // Track bar slider colours exist for Default and Disabled only; Hot and HotPressed
            // change the glyph colour alone. The StatusBar keys below repeat this into the Status
            // slots.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBar, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\Default\\SliderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBarGlyph, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBarDisabled, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\Disabled\\SliderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBarDisabledGlyph, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBarHotGlyph, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.RibbonTrackBarPressedGlyph, "C1Ribbon\\Elements\\TrackBar\\Ribbon\\HotPressed\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBar, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\Default\\SliderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBarGlyph, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBarDisabled, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\Disabled\\SliderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBarDisabledGlyph, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBarHotGlyph, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusTrackBarPressedGlyph, "C1Ribbon\\Elements\\TrackBar\\StatusBar\\HotPressed\\GlyphColor");
            // The minus and plus glyph images sit in the TrackBar root and serve both track bar
            // kinds.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.MinusButton, "C1Ribbon\\Elements\\TrackBar\\MinusGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.PlusButton, "C1Ribbon\\Elements\\TrackBar\\PlusGlyph");
            // Thumb and tick sizes are scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TrackBarThumbWidth, "C1Ribbon\\Elements\\TrackBar\\ThumbWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TrackBarThumbHeight, "C1Ribbon\\Elements\\TrackBar\\ThumbHeight", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TrackBarTickWidth, "C1Ribbon\\Elements\\TrackBar\\TickWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.TrackBarTickHeight, "C1Ribbon\\Elements\\TrackBar\\TickHeight", true);
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ItemSeparator, "C1Ribbon\\Elements\\Miscellaneous\\SeparatorColor");
            // Separator width is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.ItemSeparatorWidth, "C1Ribbon\\Elements\\Miscellaneous\\SeparatorWidth", true);
            // These small up and down arrows are separate slots from the scroll bar arrow glyphs
            // further down.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.SmallArrowUp, "C1Ribbon\\Elements\\Miscellaneous\\ArrowUpGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.SmallArrowDown, "C1Ribbon\\Elements\\Miscellaneous\\ArrowDownGlyph");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.Text, "C1Ribbon\\Elements\\Font");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TextFontPadding, "C1Ribbon\\Elements\\FontPadding");
            // The drop-down background must be a solid colour; other brush kinds leave the palette
            // value.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownBackground, "C1Ribbon\\DropDowns\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownBorder, "C1Ribbon\\DropDowns\\BorderColor");
            // Menu header: a background brush, a text colour and the font pair.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.MenuHeader, "C1Ribbon\\DropDowns\\MenuHeader\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuHeaderText, "C1Ribbon\\DropDowns\\MenuHeader\\TextColor");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.MenuHeader, "C1Ribbon\\DropDowns\\MenuHeader\\Font");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.MenuHeaderFontPadding, "C1Ribbon\\DropDowns\\MenuHeader\\FontPadding");
            // Menu item Default gives text, bold text and image recolour colours; Disabled gives
            // text only.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownText, "C1Ribbon\\DropDowns\\MenuItems\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuBoldText, "C1Ribbon\\DropDowns\\MenuItems\\Default\\BoldTextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownImageRecolor, "C1Ribbon\\DropDowns\\MenuItems\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownDisabledText, "C1Ribbon\\DropDowns\\MenuItems\\Disabled\\TextColor");
            // Hot and Pressed menu items each give a background brush and a text colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.DropDownHotItem, "C1Ribbon\\DropDowns\\MenuItems\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownHotText, "C1Ribbon\\DropDowns\\MenuItems\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.DropDownPressedItem, "C1Ribbon\\DropDowns\\MenuItems\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownPressedText, "C1Ribbon\\DropDowns\\MenuItems\\Pressed\\TextColor");
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.MenuBold, "C1Ribbon\\DropDowns\\MenuItems\\BoldFont");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.MenuBoldFontPadding, "C1Ribbon\\DropDowns\\MenuItems\\BoldFontPadding");
            // The menu check keys have no state folders: one background, one border, one mark
            // colour and a glyph.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.MenuCheckBox, "C1Ribbon\\DropDowns\\MenuCheck\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuCheckBoxBorder, "C1Ribbon\\DropDowns\\MenuCheck\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuCheckMark, "C1Ribbon\\DropDowns\\MenuCheck\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.MenuCheckMark, "C1Ribbon\\DropDowns\\MenuCheck\\CheckMarkGlyph");
            // Drop-down submenu arrows: four state colours and a glyph image, kept apart from the
            // app-menu arrow slots.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.SubmenuArrow, "C1Ribbon\\DropDowns\\SubmenuArrow\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DisabledSubmenuArrow, "C1Ribbon\\DropDowns\\SubmenuArrow\\Disabled\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.HotSubmenuArrow, "C1Ribbon\\DropDowns\\SubmenuArrow\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.PressedSubmenuArrow, "C1Ribbon\\DropDowns\\SubmenuArrow\\Pressed\\GlyphColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow, "C1Ribbon\\DropDowns\\SubmenuArrow\\Glyph");
            // Button box GlyphColor keys fill the StackScrollArrow slots; Disabled and HotPressed
            // give only border colours.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ButtonBoxBorder, "C1Ribbon\\DropDowns\\ButtonBox\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StackScrollArrow, "C1Ribbon\\DropDowns\\ButtonBox\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ButtonBoxDisabledBorder, "C1Ribbon\\DropDowns\\ButtonBox\\Disabled\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ButtonBoxHotBorder, "C1Ribbon\\DropDowns\\ButtonBox\\Hot\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StackScrollHotArrow, "C1Ribbon\\DropDowns\\ButtonBox\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ButtonBoxPressedBorder, "C1Ribbon\\DropDowns\\ButtonBox\\HotPressed\\BorderColor");
            // The stack scroll button height is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StackScrollButtonHeight, "C1Ribbon\\DropDowns\\ButtonBox\\StackScrollHeight", true);
            // Gallery items: Default, Hot and HotPressed each give a background and a text colour;
            // only Default adds an image recolour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GalleryItem, "C1Ribbon\\DropDowns\\Gallery\\Item\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GalleryItemText, "C1Ribbon\\DropDowns\\Gallery\\Item\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GalleryItemImageRecolor, "C1Ribbon\\DropDowns\\Gallery\\Item\\Default\\ImageRecolor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GalleryItemHot, "C1Ribbon\\DropDowns\\Gallery\\Item\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GalleryItemHotText, "C1Ribbon\\DropDowns\\Gallery\\Item\\Hot\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.GalleryItemPressed, "C1Ribbon\\DropDowns\\Gallery\\Item\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GalleryItemPressedText, "C1Ribbon\\DropDowns\\Gallery\\Item\\HotPressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.GalleryResizeGripper, "C1Ribbon\\DropDowns\\Gallery\\ResizeGripperColor");
            // Separate bottom and top gripper glyphs.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.GalleryBottomGripper, "C1Ribbon\\DropDowns\\Gallery\\BottomGripperGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.GalleryTopGripper, "C1Ribbon\\DropDowns\\Gallery\\TopGripperGlyph");
            // Expanded gallery height, its padding and the gallery button width are scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.ExpandedGalleryHeight, "C1Ribbon\\DropDowns\\Gallery\\ExpandedGalleryHeight", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.ExpandedGalleryPadding, "C1Ribbon\\DropDowns\\Gallery\\ExpandedGalleryPadding", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.GalleryButtonWidth, "C1Ribbon\\DropDowns\\Gallery\\GalleryButtonWidth", true);
            // Calendar header: Default gives background, text and arrow glyph colours; Hot and
            // HotPressed give only glyph colours.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CalendarHeader, "C1Ribbon\\DropDowns\\Calendar\\Header\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarHeaderText, "C1Ribbon\\DropDowns\\Calendar\\Header\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarArrowGlyph, "C1Ribbon\\DropDowns\\Calendar\\Header\\Default\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarArrowGlyphHot, "C1Ribbon\\DropDowns\\Calendar\\Header\\Hot\\GlyphColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarArrowGlyphPressed, "C1Ribbon\\DropDowns\\Calendar\\Header\\HotPressed\\GlyphColor");
            // Four navigation glyphs: previous and next month, previous and next year.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.PrevMonthArrow, "C1Ribbon\\DropDowns\\Calendar\\Header\\PrevMonthGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.NextMonthArrow, "C1Ribbon\\DropDowns\\Calendar\\Header\\NextMonthGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.PrevYearArrow, "C1Ribbon\\DropDowns\\Calendar\\Header\\PrevYearGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.NextYearArrow, "C1Ribbon\\DropDowns\\Calendar\\Header\\NextYearGlyph");
            // Day text has Default and Inactive colours; Hot and HotPressed day backgrounds are
            // brushes.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarText, "C1Ribbon\\DropDowns\\Calendar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarTextInactive, "C1Ribbon\\DropDowns\\Calendar\\Inactive\\TextColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CalendarHotDay, "C1Ribbon\\DropDowns\\Calendar\\Hot\\Background");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CalendarPressedDay, "C1Ribbon\\DropDowns\\Calendar\\HotPressed\\Background");
            // The theme's Pressed day state maps to CalendarToggledDay, and HotPressed maps to
            // CalendarPressedDay.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.CalendarToggledDay, "C1Ribbon\\DropDowns\\Calendar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.CalendarHotToggledBorder, "C1Ribbon\\DropDowns\\Calendar\\HotToggled\\BorderColor");
            // Today's border colour is read outside any state folder.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DayTodayBorder, "C1Ribbon\\DropDowns\\Calendar\\TodayBorderColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.CalendarDropDown, "C1Ribbon\\DropDowns\\Calendar\\DropDownGlyph");
            // Colour-palette cells: a Default border, Hot outer and inner borders, and a Pressed
            // border.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ColorBorder, "C1Ribbon\\DropDowns\\PaletteColor\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ColorHotBorder, "C1Ribbon\\DropDowns\\PaletteColor\\Hot\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ColorInnerHotBorder, "C1Ribbon\\DropDowns\\PaletteColor\\Hot\\InnerBorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ColorPressedBorder, "C1Ribbon\\DropDowns\\PaletteColor\\Pressed\\BorderColor");
            // The drop-down item separator colour is read from MenuItems, while its paddings come
            // from Miscellaneous.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.DropDownItemSeparator, "C1Ribbon\\DropDowns\\MenuItems\\SeparatorColor");
            // The menu separator paddings are stored unscaled, unlike the other sizes in this
            // section.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.MenuSeparatorLeftPadding, "C1Ribbon\\DropDowns\\Miscellaneous\\ItemSeparatorLeftPadding", false);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.LargeMenuSeparatorLeftPadding, "C1Ribbon\\DropDowns\\Miscellaneous\\LargeItemSeparatorLeftPadding", false);
            // Resize gripper colour and glyph image.
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.MenuResizeGripper, "C1Ribbon\\DropDowns\\Miscellaneous\\ResizeGripperColor");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.PopupResizeGripper, "C1Ribbon\\DropDowns\\Miscellaneous\\ResizeGripperGlyph");
            // Grip panel height is scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.GripPanelHeight, "C1Ribbon\\DropDowns\\Miscellaneous\\GripPanelHeight", true);
            // The font sample font has no padding flag.
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.FontSample, "C1Ribbon\\DropDowns\\Miscellaneous\\FontSampleFont");
            // The scroll bar track background is a brush.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarTrack, "C1Ribbon\\ScrollBars\\TrackBackground");
            // Scroll bar buttons and thumb each use Default, Hot and HotPressed, as a background
            // brush plus a border colour; only Default buttons also set the arrow colour.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarButton, "C1Ribbon\\ScrollBars\\Buttons\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarButtonBorder, "C1Ribbon\\ScrollBars\\Buttons\\Default\\BorderColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarArrow, "C1Ribbon\\ScrollBars\\Buttons\\Default\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarButtonHot, "C1Ribbon\\ScrollBars\\Buttons\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarButtonHotBorder, "C1Ribbon\\ScrollBars\\Buttons\\Hot\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarButtonPressed, "C1Ribbon\\ScrollBars\\Buttons\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarButtonPressedBorder, "C1Ribbon\\ScrollBars\\Buttons\\HotPressed\\BorderColor");
            // Four arrow glyphs for the scroll bar buttons.
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.ArrowUp, "C1Ribbon\\ScrollBars\\Buttons\\ArrowUpGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.ArrowDown, "C1Ribbon\\ScrollBars\\Buttons\\ArrowDownGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.ArrowLeft, "C1Ribbon\\ScrollBars\\Buttons\\ArrowLeftGlyph");
            ApplyGlyph(reader, style, C1.Win.C1Ribbon.StyleGlyph.ArrowRight, "C1Ribbon\\ScrollBars\\Buttons\\ArrowRightGlyph");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarThumb, "C1Ribbon\\ScrollBars\\Thumb\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarThumbBorder, "C1Ribbon\\ScrollBars\\Thumb\\Default\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarThumbHot, "C1Ribbon\\ScrollBars\\Thumb\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarThumbHotBorder, "C1Ribbon\\ScrollBars\\Thumb\\Hot\\BorderColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.ScrollBarThumbPressed, "C1Ribbon\\ScrollBars\\Thumb\\HotPressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.ScrollBarThumbPressedBorder, "C1Ribbon\\ScrollBars\\Thumb\\HotPressed\\BorderColor");
            // The status bar follows the content area's Default, Disabled and Hot keys. Its
            // Pressed key fills the pressed slots, and it has no HotPressed or HotToggled keys.
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.StatusBar, "C1Ribbon\\StatusBar\\Default\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarText, "C1Ribbon\\StatusBar\\Default\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusDropDownArrow, "C1Ribbon\\StatusBar\\Default\\ArrowColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarImageRecolor, "C1Ribbon\\StatusBar\\Default\\ImageRecolor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarDisabledText, "C1Ribbon\\StatusBar\\Disabled\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusDropDownArrowDisabled, "C1Ribbon\\StatusBar\\Disabled\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.StatusBarHotItem, "C1Ribbon\\StatusBar\\Hot\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarHotText, "C1Ribbon\\StatusBar\\Hot\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusDropDownArrowHot, "C1Ribbon\\StatusBar\\Hot\\ArrowColor");
            ApplyBrush(reader, style, C1.Win.C1Ribbon.StyleBrush.StatusBarPressedItem, "C1Ribbon\\StatusBar\\Pressed\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarPressedText, "C1Ribbon\\StatusBar\\Pressed\\TextColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusDropDownArrowPressed, "C1Ribbon\\StatusBar\\Pressed\\ArrowColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.StatusBarSeparator, "C1Ribbon\\StatusBar\\SeparatorColor");
            // All six status bar sizes below are scaled.
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StatusBarAreaSeparatorWidth, "C1Ribbon\\StatusBar\\AreaSeparatorWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StatusBarSeparatorWidth, "C1Ribbon\\StatusBar\\SeparatorWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StatusBarSeparatorHorizontalPadding, "C1Ribbon\\StatusBar\\SeparatorHorizontalPadding", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StatusBarSeparatorVerticalPadding, "C1Ribbon\\StatusBar\\SeparatorVerticalPadding", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.SizingGripAreaWidth, "C1Ribbon\\StatusBar\\SizingGripAreaWidth", true);
            ApplyConst(reader, style, C1.Win.C1Ribbon.StyleConst.StatusBarHeight, "C1Ribbon\\StatusBar\\StatusBarHeight", true);
            // The tooltip font has no padding flag.
            ApplyFont(reader, style, C1.Win.C1Ribbon.StyleFont.Tooltip, "C1Ribbon\\Tooltips\\TooltipStyle\\Font");
            // The tooltip background is kept only as a solid colour.
            ApplyBackgroundColor(reader, style, C1.Win.C1Ribbon.StyleColor.TooltipBackground, "C1Ribbon\\Tooltips\\TooltipStyle\\Background");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TooltipText, "C1Ribbon\\Tooltips\\TooltipStyle\\ForeColor");
            ApplyColor(reader, style, C1.Win.C1Ribbon.StyleColor.TooltipBorder, "C1Ribbon\\Tooltips\\TooltipStyle\\BorderColor");
            // Unlike every other setting, the tooltip gradient is always written. A theme without
            // this key resets it to None rather than keeping the palette's value. The enum is
            // stored as its integer value in the constant set.
            style.ConstSet[C1.Win.C1Ribbon.StyleConst.TooltipGradient] = (int)reader.GetEnum<C1.Win.C1Ribbon.ToolTipGradient>("C1Ribbon\\Tooltips\\BackgroundGradient", C1.Win.C1Ribbon.ToolTipGradient.None);
            // The four tooltip flags are each set only when present.
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TooltipShadow, "C1Ribbon\\Tooltips\\Shadow");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TooltipBorder, "C1Ribbon\\Tooltips\\Border");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TooltipRoundedCorners, "C1Ribbon\\Tooltips\\RoundedCorners");
            ApplyFlag(reader, style, C1.Win.C1Ribbon.StyleFlag.TooltipUseFading, "C1Ribbon\\Tooltips\\UseFading");
        }
        finally
        {
            // Runs even when a helper throws, closing the batch opened before the try.
            style.EndUpdate();
        }
    }

    /// <summary>
    /// Stores the theme font as the style font's SpecificFont. Nothing changes when the key is
    /// absent.
    /// </summary>
    private static void ApplyFont(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleFont font, string key)
    {
        // GetFont is called only when the key exists.
        if (reader.HasValue(key))
        {
            // The existing FontSet entry is changed in place rather than replaced.
            style.FontSet[font].SpecificFont = reader.GetFont(key);
        }
    }

    /// <summary>
    /// Copies a colour only when the key exists, so absent keys keep the palette colour.
    /// </summary>
    private static void ApplyColor(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleColor color, string key)
    {
        // GetColor is called only when the key exists.
        if (reader.HasValue(key))
        {
            // Stored as read, with no EnsureOpaque step, unlike ApplyBackgroundColor.
            style.ColorSet[color] = reader.GetColor(key);
        }
    }

    /// <summary>
    /// Reads the key as a brush and keeps it only if it is a ColorValue. Any other brush kind, or a
    /// null result, leaves the colour unchanged without an error.
    /// </summary>
    private static void ApplyBackgroundColor(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleColor color, string key)
    {
        if (reader.HasValue(key))
        {
            // The as-cast gives null both for a null brush and for any brush that is not a
            // ColorValue, so gradients and other kinds fall through to the skip below.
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
    private static void ApplyBrush(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleBrush brush, string key)
    {
        if (reader.HasValue(key))
        {
            // Any non-null brush kind is stored, plain colours and gradients alike.
            BrushValue value = ValueReader.ReadBrush(reader, key);
            if (value != null)
            {
                // Brushes are written through SetBrush rather than an indexer as the other sets
                // are.
                style.BrushSet.SetBrush(brush, value);
            }
        }
    }

    /// <summary>
    /// The scale flag decides whether the integer is a pixel measure converted with
    /// DpiHelper.ToDevice or a plain value stored as read.
    /// </summary>
    private static void ApplyConst(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleConst constant, string key, bool scale)
    {
        if (reader.HasValue(key))
        {
            // Example: a value of 12 with scale false is stored as 12; with scale true it is
            // stored as DpiHelper.ToDevice(12).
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
    private static void ApplyFlag(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleFlag flag, string key)
    {
        if (reader.HasValue(key))
        {
            // GetBool is read only when the key exists.
            style.FlagSet[flag] = reader.GetBool(key);
        }
    }

    /// <summary>
    /// Replaces a glyph image only when the theme has the key. Otherwise the palette glyph stays.
    /// </summary>
    private static void ApplyGlyph(ThemeReader reader, C1.Win.C1Ribbon.RibbonStyle style, C1.Win.C1Ribbon.StyleGlyph glyph, string key)
    {
        if (reader.HasValue(key))
        {
            // The theme image replaces the glyph through GlyphSet.Update.
            style.GlyphSet.Update(glyph, reader.GetImage(key), false);
        }
    }
}
