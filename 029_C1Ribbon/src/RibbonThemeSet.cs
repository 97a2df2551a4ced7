/*
 * Builds, and keeps one copy per visual style of, everything the ribbon needs to draw itself:
 * cached images, text brushes, and Style objects for each kind of element. GetInstance creates a
 * theme on first request with double-checked locking and stores it in a static array indexed by
 * the style's integer value. The constructor first records the style and fills the text brush
 * table. It then caches images from the style's ThemeImages object and builds Style entries family
 * by family into fourteen arrays reached through enum-typed indexers. Hot, Pressed, HotPressed and
 * Disabled variants are made by cloning a base Style and overriding its back image or fore brush,
 * mostly through the small static helpers after the constructor.
 */
using System;
using System.Drawing;
using System.Drawing.Text;
using C1.Win.C1Ribbon;
using Alignment = C1.Framework.Alignment;
using ImageAlignment = C1.Framework.ImageAlignment;
using ImageScaling = C1.Framework.ImageScaling;
using Style = C1.Framework.Style;
using Thickness = C1.Framework.Thickness;

/// <summary>
/// Theme of the ribbon for one visual style: images, text brushes and element styles.
/// </summary>
internal class RibbonThemeSet : C1.Framework.Theme
{
    internal const VisualStyle DefaultVisualStyle = VisualStyle.Office2007Blue;

    /// <summary>
    /// One slot for each VisualStyle value, filled lazily by GetInstance; a null slot means that
    /// style's theme has not been built yet. Slot i belongs to the style whose integer value is i,
    /// so the enum's values must run contiguously from zero for every style to have a slot.
    /// </summary>
    private static RibbonThemeSet[] instances;

    /// <summary>
    /// Assigned first in the constructor, because InitTextBrushes switches on it. IsClassicLayout,
    /// IsAltLayout and the three theme color properties read it again after construction.
    /// </summary>
    private VisualStyle visualStyle;
    /// <summary>
    /// Kept after construction because ThemeDefaultImage, ThemeSeparatorImage and the backdrop,
    /// header and footer properties ask it for an image on every read instead of caching the result
    /// in a field.
    /// </summary>
    private ThemeImages themeImages;
    internal Color ThemeTint;

    /// <summary>
    /// Style tables, one for each element family. The constructor sizes each one to its enum's name
    /// count and fills it through the matching indexer at the end of the class; the indexer casts
    /// the enum value to an array position, so the two must agree on ordering.
    /// </summary>
    private Style[] ribbonStyles;
    private Style[] groupStyles;
    private Style[] toolBarStyles;
    private Style[] outerStyles;
    private Style[] statusBarStyles;
    private Style[] comboTextStyles;
    private Style[] dropDownStyles;
    private Style[] appMenuStyles;
    private Style[] appSubMenuStyles;
    private Style[] listItemStyles;
    private Style[] trackBarStyles;
    private Style[] progressBarStyles;
    private Style[] galleryStyles;
    private Style[] calendarStyles;

    /// <summary>
    /// Brush table indexed by the integer value of ThemeTextBrush. InitTextBrushes fills it before
    /// any Style is built, because the constructor reads the default inner, default outer and
    /// disabled entries as soon as the image fields are cached.
    /// </summary>
    private Brush[] textBrushes;
    /// <summary>
    /// Indexed directly by the integer value of System.Windows.Forms.VisualStyles.CheckBoxState.
    /// That enum runs from 1 (UncheckedNormal) to 12 (MixedDisabled), so the array holds 13 entries
    /// and slot 0 is never assigned.
    /// </summary>
    private Image[] checkBoxImages;

    /// <summary>
    /// Images resolved once in the constructor and returned unchanged by the read-only properties
    /// near the end of the class. For the three Office 2010 styles, several of the tool bar fields
    /// below hold the very same Image object rather than separate images.
    /// </summary>
    private Image plainBackground;
    private Image splitButtonLightHot;
    private Image splitLargeDropDownLightHot;
    private Image plainButton;
    private Image splitButtonAltLightHot;
    private Image pressedDisabledButton;
    private Image pressedDisabledButtonNoImage;
    private Image pressedRtlDisabledButtonNoImage;
    private Image toolBarOuterNormal;
    private Image toolBarOuterNormalLast;
    private Image toolBarOuterNormalMiddle;
    private Image toolBarOuterNormalSingle;
    private Image toolBarOuterLightHotFirst;
    private Image toolBarOuterLightHotLast;
    private Image toolBarOuterLightHotMiddle;
    private Image toolBarOuterLightHotSingle;
    private Image toolBarSplitButtonFirst;
    private Image toolBarSplitButtonMiddle;
    private Image mdiCloseButton;
    private Image mdiMinimizeButton;
    private Image mdiRestoreButton;
    private Image mdiCloseButtonFlipped;
    private Image mdiMinimizeButtonFlipped;
    private Image mdiRestoreButtonFlipped;
    private Image fallbackImage;
    private Image dropDownArrow;
    private Image dropDownArrowSplitHotOnQat;
    private Image dropDownArrowDisabled;
    private Image dropDownArrowHotPressed;
    private Image scrollBarButton;
    private Image scrollBarButtonHot;
    private Image scrollBarThumb;
    private Image scrollBarThumbHot;
    private Image scrollBarGripper;
    private Image scrollBarTrack;
    private Image comboBoxDropDown;
    private Image comboBoxDropDownDisabled;
    private Image comboBoxDropDownEditorHot;
    private Image comboBoxDropDownHot;
    private Image comboBoxDropDownPressed;
    private Image comboBoxArrow;
    private Image comboBoxArrowDisabled;
    private Image comboBoxArrowEditorHot;
    private Image comboBoxArrowHot;
    private Image comboBoxArrowPressed;
    private Image textAreaNormal;
    private Image textAreaDisabled;
    private Image textAreaActive;
    private Image textAreaOuterNormal;
    private Image textAreaOuterDisabled;
    private Image textAreaOuterActive;
    private Image numericTextAreaNormal;
    private Image numericTextAreaDisabled;
    private Image numericTextAreaActive;
    private Image spinUpHot;
    private Image spinUpEditorHot;
    private Image spinUpPressed;
    private Image spinDownHot;
    private Image spinDownEditorHot;
    private Image spinDownPressed;
    private Image keyTipBackground;
    private Image keyTipBackgroundDisabled;
    private Image keyTipBackgroundLayered;

    /// <summary>
    /// Sizes the cache once, when the type is first used, from the number of VisualStyle names. A
    /// style added to the enum therefore gets a slot without further changes, as long as its value
    /// stays within 0 to count minus one.
    /// </summary>
    static RibbonThemeSet()
    {
        instances = new RibbonThemeSet[Enum.GetNames(typeof(VisualStyle)).Length];
    }

    /// <summary>
    /// Returns the cache array itself rather than a copy. Callers see null entries for styles that
    /// GetInstance has not built yet, and anything written into the array replaces the cached theme
    /// for that slot.
    /// </summary>
    internal static RibbonThemeSet[] Instances
    {
        get { return instances; }
    }

    /// <summary>
    /// Returns the shared theme for a style and builds it on the first request. The first read
    /// skips the lock, so calls for a style that is already built never contend for it. A style
    /// whose integer value lies outside the array bounds throws IndexOutOfRangeException on that
    /// first read.
    /// </summary>
    public static RibbonThemeSet GetInstance(VisualStyle style)
    {
        int index = (int)style;
        RibbonThemeSet theme = instances[index];
        if (theme == null)
        {
            // The three RibbonUtilities notifications fire only on the slow path, when the
            // unlocked read found an empty slot. Calls that hit the cache skip all of them, and
            // the middle one runs only after the lock has been acquired.
            RibbonUtilities.NotifyLayoutPass(25);
            lock (RibbonUtilities.SyncRoot)
            {
                RibbonUtilities.NotifyStateChange(25);
                // Re-read under the lock: another thread may have stored a theme between the
                // unlocked check and acquiring the lock. In that case that theme is returned, and
                // no second theme is built for the style.
                theme = instances[index];
                if (theme == null)
                {
                    // The theme is constructed while the lock is held and is stored in the slot
                    // only after the constructor returns, so the slot changes from null straight
                    // to a finished theme.
                    theme = new RibbonThemeSet(style);
                    instances[index] = theme;
                }
            }
            RibbonUtilities.NotifyRenderPass(25);
        }
        return theme;
    }

    /// <summary>
    /// Builds every image, brush and style for one visual style. The base theme is named after the
    /// enum value's name, for example "Office2007Blue" for VisualStyle.Office2007Blue. Construction
    /// runs as one long pass in a fixed order, and later steps read locals and brushes set up by
    /// earlier ones.
    /// </summary>
    public RibbonThemeSet(VisualStyle style) : base(style.ToString())
    {
        visualStyle = style;
        ThemeImages images = ThemeImages.l(style);
        themeImages = images;
        // The three flags choose between the per-style variants further down. isOffice2007 gates
        // the app menu images, padding and spacing. isOffice2010 maps every tool bar position to
        // ToolBarItemPosition.Default. isWindows7 leaves the tab bottom area without a back image.
        bool isOffice2007 = RibbonUtilities.IsOffice2007Style(style);
        bool isOffice2010 = style == VisualStyle.Office2010Black || style == VisualStyle.Office2010Blue || style == VisualStyle.Office2010Silver;
        bool isWindows7 = style == VisualStyle.Windows7;
        // Must run after visualStyle is assigned, because it switches on that field. It must also
        // run before the first GetTextBrush call further down; otherwise those calls would read an
        // unallocated table.
        InitTextBrushes();

        // Images shared by several style entries below are fetched once into locals. The tool bar
        // hot and pressed images use the Default position for Office 2010 styles and the Single
        // position for all other styles.
        Image buttonHot = images.GetButtonImage(C1.Win.C1Ribbon.ButtonState.Hot);
        Image buttonPressed = images.GetButtonImage(C1.Win.C1Ribbon.ButtonState.Pressed);
        Image largeButtonHot = images.GetLargeButtonImage(C1.Win.C1Ribbon.ButtonState.Hot);
        Image largeButtonPressed = images.GetLargeButtonImage(C1.Win.C1Ribbon.ButtonState.Pressed);
        Image smallSplitButtonHot = images.GetSmallSplitButtonImage(SplitButtonState.Hot);
        Image smallSplitDropDownHot = images.GetSmallSplitDropDownImage(SplitDropDownState.Hot);
        Image toolBarButtonHot = images.GetToolBarButtonImage(isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Single, ToolBarButtonState.Hot);
        Image toolBarButtonPressed = images.GetToolBarButtonImage(isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Single, ToolBarButtonState.Pressed);
        Image imageCellNormal = images.GetImageCellImage(ImageCellStyle.Normal);
        Image imageCellPressedHot = images.GetImageCellImage(ImageCellStyle.PressedHotImage);
        Image imageCellPressedHotNoImage = images.GetImageCellImage(ImageCellStyle.PressedHotNoImage);
        Image imageCellPressedRtlHotNoImage = images.GetImageCellImage(ImageCellStyle.PressedRtlHotNoImage);

        // Slots 1 through 12 take ThemeImages indices 0 through 11, so CheckBoxState value n maps
        // to ThemeImages index n minus 1. For example, CheckedNormal (5) returns the image fetched
        // with index 4, and MixedDisabled (12) returns the one fetched with index 11.
        checkBoxImages = new Image[13];
        checkBoxImages[1] = images.GetCheckBoxImage(0);
        checkBoxImages[2] = images.GetCheckBoxImage(1);
        checkBoxImages[3] = images.GetCheckBoxImage(2);
        checkBoxImages[4] = images.GetCheckBoxImage(3);
        checkBoxImages[5] = images.GetCheckBoxImage(4);
        checkBoxImages[6] = images.GetCheckBoxImage(5);
        checkBoxImages[7] = images.GetCheckBoxImage(6);
        checkBoxImages[8] = images.GetCheckBoxImage(7);
        checkBoxImages[9] = images.GetCheckBoxImage(8);
        checkBoxImages[10] = images.GetCheckBoxImage(9);
        checkBoxImages[11] = images.GetCheckBoxImage(10);
        checkBoxImages[12] = images.GetCheckBoxImage(11);

        plainBackground = images.GetPlainBackgroundImage();
        splitButtonLightHot = images.GetSplitButtonImage(SplitButtonState.LightHot);
        splitLargeDropDownLightHot = images.GetSplitLargeDropDownImage(SplitLargeDropDownState.LightHot);
        plainButton = images.GetPlainButtonImage();
        splitButtonAltLightHot = images.GetSmallSplitButtonImage(SplitButtonState.LightHot);
        pressedDisabledButton = images.GetImageCellImage(ImageCellStyle.PressedDisabledButtonImage);
        pressedDisabledButtonNoImage = images.GetImageCellImage(ImageCellStyle.PressedDisabledButtonNoImage);
        pressedRtlDisabledButtonNoImage = images.GetImageCellImage(ImageCellStyle.PressedRtlDisabledButtonNoImage);
        // For Office 2010 styles, one Default image is fetched for each state and assigned to
        // every position field. The four Normal fields then share one Image object, the four
        // LightHot fields share another, and both split button fields share a third.
        if (isOffice2010)
        {
            toolBarOuterNormal = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Default, ToolBarSplitOuterState.Normal);
            toolBarOuterNormalLast = toolBarOuterNormal;
            toolBarOuterNormalMiddle = toolBarOuterNormal;
            toolBarOuterNormalSingle = toolBarOuterNormal;
            toolBarOuterLightHotFirst = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Default, ToolBarSplitOuterState.LightHot);
            toolBarOuterLightHotLast = toolBarOuterLightHotFirst;
            toolBarOuterLightHotMiddle = toolBarOuterLightHotFirst;
            toolBarOuterLightHotSingle = toolBarOuterLightHotFirst;
            toolBarSplitButtonFirst = images.GetToolBarSplitButtonImage(ToolBarItemPosition.Default, ToolBarSplitButtonState.LightHot);
            toolBarSplitButtonMiddle = toolBarSplitButtonFirst;
        }
        else
        {
            // Every other style fetches a separate image for each position: first, last, middle
            // and single for the outer images, and first and middle for the split button.
            toolBarOuterNormal = images.GetToolBarSplitOuterImage(ToolBarItemPosition.First, ToolBarSplitOuterState.Normal);
            toolBarOuterNormalLast = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Last, ToolBarSplitOuterState.Normal);
            toolBarOuterNormalMiddle = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Middle, ToolBarSplitOuterState.Normal);
            toolBarOuterNormalSingle = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Single, ToolBarSplitOuterState.Normal);
            toolBarOuterLightHotFirst = images.GetToolBarSplitOuterImage(ToolBarItemPosition.First, ToolBarSplitOuterState.LightHot);
            toolBarOuterLightHotLast = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Last, ToolBarSplitOuterState.LightHot);
            toolBarOuterLightHotMiddle = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Middle, ToolBarSplitOuterState.LightHot);
            toolBarOuterLightHotSingle = images.GetToolBarSplitOuterImage(ToolBarItemPosition.Single, ToolBarSplitOuterState.LightHot);
            toolBarSplitButtonFirst = images.GetToolBarSplitButtonImage(ToolBarItemPosition.First, ToolBarSplitButtonState.LightHot);
            toolBarSplitButtonMiddle = images.GetToolBarSplitButtonImage(ToolBarItemPosition.Middle, ToolBarSplitButtonState.LightHot);
        }
        mdiCloseButton = images.GetMdiButtonImage(MaximizedMdiButton.Close);
        mdiMinimizeButton = images.GetMdiButtonImage(MaximizedMdiButton.Minimize);
        mdiRestoreButton = images.GetMdiButtonImage(MaximizedMdiButton.Restore);
        // Each flipped MDI image comes from its own GetMdiButtonImage call and is then mirrored
        // with RotateFlip, which changes the Image it is called on. The unflipped fields above
        // stay unmirrored only as long as each call yields a different Image object.
        mdiCloseButtonFlipped = images.GetMdiButtonImage(MaximizedMdiButton.Close);
        mdiCloseButtonFlipped.RotateFlip(RotateFlipType.RotateNoneFlipX);
        mdiMinimizeButtonFlipped = images.GetMdiButtonImage(MaximizedMdiButton.Minimize);
        mdiMinimizeButtonFlipped.RotateFlip(RotateFlipType.RotateNoneFlipX);
        mdiRestoreButtonFlipped = images.GetMdiButtonImage(MaximizedMdiButton.Restore);
        mdiRestoreButtonFlipped.RotateFlip(RotateFlipType.RotateNoneFlipX);
        // Taken from ImageResources rather than from this style's ThemeImages, so the value does
        // not vary with the style passed to the constructor.
        fallbackImage = ImageResources.AppMenuArrowImage;
        dropDownArrow = images.GetDropDownArrowImage(DropDownArrowState.Normal);
        dropDownArrowSplitHotOnQat = images.GetDropDownArrowImage(DropDownArrowState.SplitButtonHotOnQat);
        dropDownArrowDisabled = images.GetDropDownArrowImage(DropDownArrowState.Disabled);
        dropDownArrowHotPressed = images.GetDropDownArrowImage(DropDownArrowState.HotPressed);
        scrollBarButton = images.GetScrollBarButtonImage(ScrollBarButtonState.Normal);
        scrollBarButtonHot = images.GetScrollBarButtonImage(ScrollBarButtonState.ScrollBarHot);
        scrollBarThumb = images.GetScrollBarThumbImage(ScrollBarThumbState.Normal);
        scrollBarThumbHot = images.GetScrollBarThumbImage(ScrollBarThumbState.ScrollBarHot);
        scrollBarGripper = images.GetScrollBarGripperImage(ScrollBarGripperState.Normal);
        scrollBarTrack = images.GetScrollBarTrackImage();
        comboBoxDropDown = images.GetComboBoxDropDownImage(ComboBoxDropDownState.Normal);
        comboBoxDropDownDisabled = images.GetComboBoxDropDownImage(ComboBoxDropDownState.Disabled);
        comboBoxDropDownEditorHot = images.GetComboBoxDropDownImage(ComboBoxDropDownState.EditorHot);
        comboBoxDropDownHot = images.GetComboBoxDropDownImage(ComboBoxDropDownState.Hot);
        comboBoxDropDownPressed = images.GetComboBoxDropDownImage(ComboBoxDropDownState.Pressed);
        comboBoxArrow = images.GetComboBoxArrowImage(ComboBoxDropDownState.Normal);
        comboBoxArrowDisabled = images.GetComboBoxArrowImage(ComboBoxDropDownState.Disabled);
        comboBoxArrowEditorHot = images.GetComboBoxArrowImage(ComboBoxDropDownState.EditorHot);
        comboBoxArrowHot = images.GetComboBoxArrowImage(ComboBoxDropDownState.Hot);
        comboBoxArrowPressed = images.GetComboBoxArrowImage(ComboBoxDropDownState.Pressed);
        textAreaNormal = images.GetTextAreaImage(TextAreaState.Normal);
        textAreaDisabled = images.GetTextAreaImage(TextAreaState.Disabled);
        textAreaActive = images.GetTextAreaImage(TextAreaState.Active);
        textAreaOuterNormal = images.GetTextAreaOuterImage(TextAreaState.Normal);
        textAreaOuterDisabled = images.GetTextAreaOuterImage(TextAreaState.Disabled);
        textAreaOuterActive = images.GetTextAreaOuterImage(TextAreaState.Active);
        numericTextAreaNormal = images.GetNumericTextAreaImage(TextAreaState.Normal);
        numericTextAreaDisabled = images.GetNumericTextAreaImage(TextAreaState.Disabled);
        numericTextAreaActive = images.GetNumericTextAreaImage(TextAreaState.Active);
        spinUpHot = images.GetSpinButtonImage(SpinUpDownButtonState.UpHot);
        spinUpEditorHot = images.GetSpinButtonImage(SpinUpDownButtonState.UpEditorHot);
        spinUpPressed = images.GetSpinButtonImage(SpinUpDownButtonState.UpPressed);
        spinDownHot = images.GetSpinButtonImage(SpinUpDownButtonState.DownHot);
        spinDownEditorHot = images.GetSpinButtonImage(SpinUpDownButtonState.DownEditorHot);
        spinDownPressed = images.GetSpinButtonImage(SpinUpDownButtonState.DownPressed);
        keyTipBackground = images.GetKeyTipBackgroundImage(KeyTipBackgroundState.Normal);
        keyTipBackgroundDisabled = images.GetKeyTipBackgroundImage(KeyTipBackgroundState.Disabled);
        keyTipBackgroundLayered = images.GetKeyTipBackgroundImage(KeyTipBackgroundState.Layered);

        // The default inner, default outer and disabled brushes. Most entries below take one of
        // these as their ForeBrush or pass the disabled one to AddDisabled and the state helpers,
        // so they are read once here instead of at every use.
        Brush innerBrush = GetTextBrush(ThemeTextBrush.DefaultInner);
        Brush outerBrush = GetTextBrush(ThemeTextBrush.DefaultOuter);
        Brush disabledBrush = GetTextBrush(ThemeTextBrush.Disabled);

        // Each table gets one slot for each name in its enum. A slot the constructor never assigns
        // stays null, and its indexer then returns null.
        ribbonStyles = new Style[Enum.GetNames(typeof(RibbonStyles)).Length];
        groupStyles = new Style[Enum.GetNames(typeof(GroupStyles)).Length];
        toolBarStyles = new Style[Enum.GetNames(typeof(ToolBarStyles)).Length];
        outerStyles = new Style[Enum.GetNames(typeof(OuterStyles)).Length];
        statusBarStyles = new Style[Enum.GetNames(typeof(StatusBarStyles)).Length];
        comboTextStyles = new Style[Enum.GetNames(typeof(ComboTextStyles)).Length];
        dropDownStyles = new Style[Enum.GetNames(typeof(DropDownStyles)).Length];
        appMenuStyles = new Style[Enum.GetNames(typeof(AppMenuStyles)).Length];
        appSubMenuStyles = new Style[Enum.GetNames(typeof(AppSubMenuStyles)).Length];
        listItemStyles = new Style[Enum.GetNames(typeof(ListItemStyles)).Length];
        trackBarStyles = new Style[Enum.GetNames(typeof(TrackBarStyles)).Length];
        progressBarStyles = new Style[Enum.GetNames(typeof(ProgressBarStyles)).Length];
        galleryStyles = new Style[Enum.GetNames(typeof(GalleryStyles)).Length];
        calendarStyles = new Style[Enum.GetNames(typeof(CalendarStyles)).Length];

        // Ribbon
        Style s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        this[RibbonStyles.Ribbon] = s;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
        this[RibbonStyles.App7MenuArea] = s;

        // Shared starting point for the app menu button. The normal entry is built from a clone of
        // this base. The pressed entry at the end of this block stores appButtonBase itself after
        // setting its BackImage; nothing reads the base after that point.
        Style appButtonBase = new Style
        {
            ForeColor = Color.White,
            HorizontalAlignment = Alignment.Center,
            VerticalAlignment = Alignment.Center,
            ChildSpacing = DpiHelper.ToDeviceSize(4, 0),
            Padding = DpiHelper.ToDeviceThicknessSides(9, 1, 8, 1),
            BackImageScaling = ImageScaling.TileStretch
        };
        s = appButtonBase.Clone();
        this[RibbonStyles.App7MenuButton] = s;
        // The hot variant is cloned before any back image is set and then receives the hot image.
        // The normal image is assigned to s afterwards, and AddDisabled runs after that
        // assignment, so the disabled clone is taken from s with the normal image already in
        // place.
        Style hot = s.Clone();
        hot.BackImage = ThemeImages.GetAppButtonImage(ColoredButton.Default, AppButtonState.Hot);
        s.BackImage = ThemeImages.GetAppButtonImage(ColoredButton.Default, AppButtonState.Normal);
        AddDisabled(s, disabledBrush);
        s.Hot = hot;
        s = appButtonBase;
        s.BackImage = ThemeImages.GetAppButtonImage(ColoredButton.Default, AppButtonState.Pressed);
        this[RibbonStyles.App7MenuPressedButton] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Near;
        s.BackImageAlignment = ImageAlignment.LeftBottom;
        s.BackImageScaling = ImageScaling.Clip;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        this[RibbonStyles.AppMenuPanel] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        s.Margins = DpiHelper.ToDeviceThicknessSides(4, 3, 4, 3);
        this[RibbonStyles.AppMenu] = s;
        // Only Office 2007 styles give the app menu its own normal, hot and pressed images. For
        // every other style this entry has no back image and none of the Hot, Pressed or Disabled
        // variants, because SetHotPressed is called only inside this branch.
        if (isOffice2007)
        {
            s.BackImage = images.GetAppMenuImage(AppButtonState.Normal);
            SetHotPressed(s, images.GetAppMenuImage(AppButtonState.Hot), images.GetAppMenuImage(AppButtonState.Pressed), disabledBrush);
        }

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        this[RibbonStyles.AppMenuImage] = s;
        // Calling AddDisabled after the style is registered still affects the table entry. Style
        // is a reference type, since the static helpers change it through a parameter, so the
        // table holds the same object that AddDisabled modifies.
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.BackImageAlignment = ImageAlignment.LeftBottom;
        this[RibbonStyles.TopQatArea] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 2);
        this[RibbonStyles.QuickAccessToolbar] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.BackImageScaling = ImageScaling.Scale;
        this[RibbonStyles.QatLeftRightCell] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.QatOuter2010] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.Margins = DpiHelper.ToDeviceThicknessHV(2, 0);
        s.BackImageScaling = ImageScaling.Scale;
        this[RibbonStyles.QatLeftRightCell2010] = s;

        s = new Style();
        this[RibbonStyles.QatShevronArrow] = s;
        s.BackImageScaling = ImageScaling.Scale;
        // Pressed is cloned after the scaling is set but before either image. The next two
        // assignments then each go to a separate object: the normal chevron image to s and the
        // pressed image to s.Pressed.
        s.Pressed = s.Clone();
        s.BackImage = images.GetQatChevronArrowImage(QatShevronArrowState.Normal);
        s.Pressed.BackImage = images.GetQatChevronArrowImage(QatShevronArrowState.Pressed);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[RibbonStyles.QatDropDownArrow] = s;
        s.Pressed = s.Clone();
        s.BackImage = images.GetQatDropDownArrowImage(QatDropDownArrowState.Normal);
        s.Pressed.BackImage = images.GetQatDropDownArrowImage(QatDropDownArrowState.Pressed);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Near;
        this[RibbonStyles.QatDropDownOuter] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.QatDropDown] = s;
        // A null disabled brush is passed here, so SetHotPressed skips AddDisabled. This entry
        // gets Hot and Pressed variants but no Disabled variant.
        SetHotPressed(s, buttonHot, buttonPressed, null);

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Stretch;
        s.Padding = DpiHelper.ToDeviceThickness(3);
        this[RibbonStyles.QatGroupButtonImage] = s;
        // The normal group-on-QAT image is assigned before SetHotPressed runs. As a result, the
        // hot, pressed and disabled clones made inside the helper are all taken after that
        // assignment.
        s.BackImage = images.GetGroupOnQatImage(GroupOnQatState.Normal);
        SetHotPressed(s, images.GetGroupOnQatImage(GroupOnQatState.Hot), images.GetGroupOnQatImage(GroupOnQatState.Pressed), disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.WindowCaptionArea] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 2);
        this[RibbonStyles.WindowButtonArea] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 2);
        this[RibbonStyles.ChildWindowButtonArea] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.ChildWindowButton] = s;
        // Child window buttons reuse the tool bar hot and pressed images fetched earlier, so their
        // look follows the Default or Single tool bar position chosen for the style.
        SetHotPressed(s, toolBarButtonHot, toolBarButtonPressed, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 2);
        this[RibbonStyles.ConfigToolBar] = s;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 1, 0);
        s.BackImage = images.GetBottomAreaImage();
        this[RibbonStyles.BottomArea] = s;

        s = new Style();
        s.ForeBrush = outerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(6, 2, 6, 2);
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        s.BackImageScaling = ImageScaling.TileStretch;
        this[RibbonStyles.ContextualTabGroup] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.ContextualTabPlace] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(10, 2, 10, 2);
        s.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.Tab] = s;
        // Pressed is cloned while ForeBrush still holds innerBrush, hot only after ForeBrush is
        // switched to outerBrush, and hotPressed is cloned from pressed. This order decides which
        // brush each tab state starts from; each state then gets its own tab image.
        Style pressed = s.Clone();
        s.ForeBrush = outerBrush;
        hot = s.Clone();
        hot.BackImage = images.GetTabImage(RibbonTabColor.Default, RibbonTabState.Hot);
        pressed.BackImage = images.GetTabImage(RibbonTabColor.Default, RibbonTabState.Selected);
        Style hotPressed = pressed.Clone();
        hotPressed.BackImage = images.GetTabImage(RibbonTabColor.Default, RibbonTabState.HotSelected);
        s.Hot = hot;
        s.Pressed = pressed;
        s.HotPressed = hotPressed;

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 2, 1, 2);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Scale;
        this[RibbonStyles.TabImage] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
        s.HotkeyPrefix = HotkeyPrefix.Hide;
        s.WordWrap = false;
        this[RibbonStyles.TabText] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.TabArea] = s;

        s = new Style();
        s.BackImage = images.dc(RibbonTabColor.Default);
        s.BackImageAlignment = ImageAlignment.RightCenter;
        this[RibbonStyles.RibbonHeaderArea] = s;

        s = new Style();
        s.BackImage = images.dg(RibbonTabColor.Default);
        this[RibbonStyles.ContentArea] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        // Windows 7 leaves the tab bottom area with neither a back image nor horizontal tiling;
        // every other style sets both.
        if (!isWindows7)
        {
            s.BackImage = images.de(RibbonTabColor.Default);
            s.BackImageScaling = ImageScaling.TileStretchHorizontal;
        }
        this[RibbonStyles.TabBottomArea] = s;

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Clip;
        this[RibbonStyles.ButtonImage] = s;
        AddDisabled(s, disabledBrush);

        // Each Flip entry matches its plain counterpart above or below it except that
        // ImageAllowFlip is true. The large button pair also adds a one-unit margin on one side of
        // the image.
        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAllowFlip = true;
        this[RibbonStyles.ButtonImageFlip] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        this[RibbonStyles.SplitButtonImage] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        s.ImageAllowFlip = true;
        this[RibbonStyles.SplitButtonImageFlip] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Clip;
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        this[RibbonStyles.LargeButtonImage] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAllowFlip = true;
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        this[RibbonStyles.LargeButtonImageFlip] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.OuterElement] = s;
        // LargeButtonOuter starts as a clone of OuterElement, so it keeps the spread alignment in
        // both directions and adds its own margin and zero child spacing.
        s = s.Clone();
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(0, 0);
        this[RibbonStyles.LargeButtonOuter] = s;

        // Base for the inner parts of buttons, check boxes and split items. Each of those entries
        // is a clone of this base with its own padding, so a change made to this initializer
        // reaches all of them.
        Style innerBase = new Style
        {
            ForeBrush = innerBrush,
            HorizontalAlignment = Alignment.Center,
            VerticalAlignment = Alignment.Center,
            ChildSpacing = DpiHelper.ToDeviceSize(3, 0)
        };
        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 2, 3, 2);
        this[RibbonStyles.ButtonInner] = s;
        SetHotPressed(s, buttonHot, buttonPressed, disabledBrush);

        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 2, 2, 0);
        this[RibbonStyles.LargeButtonInner] = s;
        SetHotPressed(s, largeButtonHot, largeButtonPressed, disabledBrush);

        // Check box content is left-aligned with wider child spacing than buttons. It gets only a
        // Disabled variant, with no hot or pressed image.
        s = innerBase.Clone();
        s.ForeBrush = innerBrush;
        s.ChildSpacing = DpiHelper.ToDeviceSize(5, 0);
        s.HorizontalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 1);
        this[RibbonStyles.CheckBox] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        this[RibbonStyles.CheckBoxImage] = s;

        // The large split halves take their hot and pressed images straight from the ThemeImages
        // getters. The small halves further down reuse the smallSplitButtonHot and
        // smallSplitDropDownHot locals for their hot state.
        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 2, 2, 1);
        this[RibbonStyles.LargeSplitButton] = s;
        SetHotPressed(s, images.GetSplitButtonImage(SplitButtonState.Hot), images.GetSplitButtonImage(SplitButtonState.Pressed), disabledBrush);

        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessHV(2, 0);
        this[RibbonStyles.LargeSplitDropDown] = s;
        SetHotPressed(s, images.GetSplitLargeDropDownImage(SplitLargeDropDownState.Hot), images.GetSplitLargeDropDownImage(SplitLargeDropDownState.Pressed), disabledBrush);

        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 2);
        this[RibbonStyles.SmallSplitButton] = s;
        SetHotPressed(s, smallSplitButtonHot, images.GetSmallSplitButtonImage(SplitButtonState.Pressed), disabledBrush);

        s = innerBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 2, 4, 2);
        this[RibbonStyles.SmallSplitDropDown] = s;
        SetHotPressed(s, smallSplitDropDownHot, images.GetSmallSplitDropDownImage(SplitDropDownState.Pressed), disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        s.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
        this[RibbonStyles.Text2ArrowCell] = s;

        s = new Style();
        s.BackImage = images.GetGroupItemSeparatorImage();
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 8, 1, 10);
        this[RibbonStyles.GroupItemSeparator] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        this[RibbonStyles.Win7Icon] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 3, 0, 0);
        this[RibbonStyles.Win7IconArea] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[RibbonStyles.TextBoxOuter] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.WordWrap = false;
        this[RibbonStyles.TextBoxInner] = s;
        // Hot is a plain clone with no further changes. The disabled variant is then given the
        // numeric text area's disabled image as its background.
        hot = s.Clone();
        AddDisabled(s, disabledBrush);
        s.Disabled.BackImage = numericTextAreaDisabled;
        s.Hot = hot;

        // Text boxes drawn on glass use fixed white text on a black background regardless of
        // visual style. Their hot variant is an unchanged clone.
        s = new Style();
        s.ForeBrush = Brushes.White;
        s.BackBrush = Brushes.Black;
        s.Padding = DpiHelper.ToDeviceThickness(1);
        s.WordWrap = false;
        this[RibbonStyles.TextBoxOnGlass] = s;
        hot = s.Clone();
        AddDisabled(s, disabledBrush);
        s.Hot = hot;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.VerticalAlignment = Alignment.Center;
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[RibbonStyles.ComboBox] = s;
        SetHotPressed(s, buttonHot, buttonPressed, disabledBrush);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[RibbonStyles.SpinUpArrow] = s;
        // Disabled is cloned before the normal arrow image is set and then receives the disabled
        // arrow image; the down arrow entry follows the same order.
        s.Disabled = s.Clone();
        s.BackImage = images.GetSpinArrowImage(SpinUpDownArrowState.UpNormal);
        s.Disabled.BackImage = images.GetSpinArrowImage(SpinUpDownArrowState.UpDisabled);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[RibbonStyles.SpinDownArrow] = s;
        s.Disabled = s.Clone();
        s.BackImage = images.GetSpinArrowImage(SpinUpDownArrowState.DownNormal);
        s.Disabled.BackImage = images.GetSpinArrowImage(SpinUpDownArrowState.DownDisabled);

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.SpinUpButton] = s;
        // Hot, Pressed and Disabled here are plain clones with no images. The spin button images
        // cached in fields are not assigned to any style entry in this constructor; they are
        // reachable through their properties.
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.SpinDownButton] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.VerticalAlignment = Alignment.Center;
        s.HotkeyPrefix = HotkeyPrefix.Hide;
        s.WordWrap = false;
        this[RibbonStyles.Content] = s;
        // Content is kept in a local and cloned for MenuContent, Content2, InnerText and
        // OuterText. MenuContent is the only one of these that shows hotkey prefixes; the rest
        // keep Hide.
        Style content = s;

        s = content.Clone();
        s.HotkeyPrefix = HotkeyPrefix.Show;
        this[RibbonStyles.MenuContent] = s;

        s = content.Clone();
        s.VerticalAlignment = Alignment.Near;
        this[RibbonStyles.Content2] = s;

        s = content.Clone();
        s.ForeBrush = innerBrush;
        this[RibbonStyles.InnerText] = s;
        AddDisabled(s, disabledBrush);

        s = content.Clone();
        s.ForeBrush = outerBrush;
        this[RibbonStyles.OuterText] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 4, 2);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        this[RibbonStyles.Label] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        s.Padding = DpiHelper.ToDeviceThickness(1);
        this[RibbonStyles.DropDown] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.ToolBar] = s;

        s = new Style();
        this[RibbonStyles.WinButtonArea] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        this[RibbonStyles.TopHost] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        this[RibbonStyles.TopToolBar] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 2);
        this[RibbonStyles.BottomToolBar] = s;

        s = new Style();
        this[RibbonStyles.StatusBar] = s;

        // Groups
        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 0);
        // Group margins differ by position: the first group gets extra space on one side, and
        // later groups get none there. Popup groups use a smaller margin on two sides.
        this[GroupStyles.PopupGroup] = s;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(3, 2, 1, 1);
        this[GroupStyles.FirstGroup] = s;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 2, 1, 1);
        this[GroupStyles.NextGroup] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        this[GroupStyles.CenterPane] = s;
        // Hot is cloned before the normal back image is assigned, and each then receives its own
        // image for the Hot or Normal expanded-group state.
        hot = s.Clone();
        hot.BackImage = images.am(RibbonTabColor.Default, ExpandedGroupState.Hot);
        s.BackImage = images.am(RibbonTabColor.Default, ExpandedGroupState.Normal);
        s.Hot = hot;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(5, 2, 6, 0);
        s.VerticalAlignment = Alignment.Center;
        s.ChildSpacing = DpiHelper.ToDeviceSize(2, 1);
        this[GroupStyles.ContentArea] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Far;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
        this[GroupStyles.CaptionArea] = s;
        hot = s.Clone();
        hot.BackImage = images.ax(RibbonTabColor.Default, ExpandedGroupState.Hot);
        s.BackImage = images.ax(RibbonTabColor.Default, ExpandedGroupState.Normal);
        s.Hot = hot;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 0, 1, 1);
        this[GroupStyles.LabelArea] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 0, 1, 1);
        this[GroupStyles.LabelAreaTrimmed] = s;
        AddDisabled(s, disabledBrush);

        // Group labels take the GroupLabel brush from the text table rather than innerBrush.
        s = new Style();
        s.ForeBrush = GetTextBrush(ThemeTextBrush.GroupLabel);
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.HotkeyPrefix = HotkeyPrefix.Hide;
        s.WordWrap = false;
        this[GroupStyles.Label] = s;
        s.Disabled = s.Clone();
        // Office 2007 Black is the only style whose disabled group label uses Brushes.LightGray;
        // every other style uses the theme's disabled brush.
        if (style == VisualStyle.Office2007Black)
            s.Disabled.ForeBrush = Brushes.LightGray;
        else
            s.Disabled.ForeBrush = disabledBrush;

        s = new Style();
        s.VerticalAlignment = Alignment.Far;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 3);
        this[GroupStyles.LauncherOuter] = s;

        // Here the normal launcher image is set before the clones are taken. Each clone then
        // replaces BackImage with its own state image, and Disabled gets a dedicated image instead
        // of only a disabled brush.
        s = new Style();
        s.BackImage = images.GetDialogLauncherImage(DialogLauncherState.Normal);
        s.BackImageScaling = ImageScaling.Scale;
        this[GroupStyles.LauncherInner] = s;
        hot = s.Clone();
        hot.BackImage = images.GetDialogLauncherImage(DialogLauncherState.Hot);
        pressed = s.Clone();
        pressed.BackImage = images.GetDialogLauncherImage(DialogLauncherState.Pressed);
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetDialogLauncherImage(DialogLauncherState.Disabled);
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(3, 2, 2, 2);
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        this[GroupStyles.FirstButtonOuter] = s;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 2, 2, 2);
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        this[GroupStyles.NextButtonOuter] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 3, 4, 4);
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Near;
        this[GroupStyles.ButtonInner] = s;
        // The normal collapsed-group image is assigned before SetHotPressed, so the clones made
        // inside the helper are taken after it and then receive the hot and pressed images.
        s.BackImage = images.aa(RibbonTabColor.Default, CollapsedGroupState.Normal);
        SetHotPressed(s, images.aa(RibbonTabColor.Default, CollapsedGroupState.Hot), images.aa(RibbonTabColor.Default, CollapsedGroupState.Pressed), disabledBrush);

        // Group button images are stretched into the space left by the large padding, with the
        // back image centered and stretched behind them; a Disabled variant is added.
        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(4, 2, 4, 0);
        s.Padding = DpiHelper.ToDeviceThicknessSides(7, 5, 8, 10);
        s.ImageAlignment = ImageAlignment.LeftCenter;
        s.ImageScaling = ImageScaling.Stretch;
        s.BackImage = images.GetGroupButtonImage();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Stretch;
        this[GroupStyles.ButtonImage] = s;
        AddDisabled(s, disabledBrush);

        // Toolbars
        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessHV(4, 1);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        s.VerticalAlignment = Alignment.Center;
        // The tool bar item base uses the Default position image for Office 2010 styles and the
        // Single position image for the others.
        s.BackImage = images.GetToolBarButtonImage(isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Single, ToolBarButtonState.Normal);
        this[ToolBarStyles.Item] = s;
        // toolBarItem is cloned before AddDisabled runs, so it serves as the base for the
        // positional entries below. Each Item entry then gets its own Disabled, and each Button
        // entry clones its Item before SetHotPressed replaces that Disabled with a fresh one.
        Style toolBarItem = s.Clone();
        AddDisabled(s, disabledBrush);
        s = s.Clone();
        this[ToolBarStyles.Button] = s;
        SetHotPressed(s, toolBarButtonHot, toolBarButtonPressed, disabledBrush);

        // Position mapping for styles other than Office 2010: Center uses Middle, Left uses First,
        // and Right uses Last. For Office 2010 all three use Default, so ItemCenter, ItemLeft and
        // ItemRight request the same image.
        ToolBarItemPosition position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Middle;
        s = toolBarItem.Clone();
        s.BackImage = images.GetToolBarButtonImage(position, ToolBarButtonState.Normal);
        this[ToolBarStyles.ItemCenter] = s;
        AddDisabled(s, disabledBrush);
        s = s.Clone();
        this[ToolBarStyles.ButtonCenter] = s;
        SetHotPressed(s, images.GetToolBarButtonImage(position, ToolBarButtonState.Hot), images.GetToolBarButtonImage(position, ToolBarButtonState.Pressed), disabledBrush);

        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.First;
        s = toolBarItem.Clone();
        s.BackImage = images.GetToolBarButtonImage(position, ToolBarButtonState.Normal);
        this[ToolBarStyles.ItemLeft] = s;
        AddDisabled(s, disabledBrush);
        s = s.Clone();
        this[ToolBarStyles.ButtonLeft] = s;
        SetHotPressed(s, images.GetToolBarButtonImage(position, ToolBarButtonState.Hot), images.GetToolBarButtonImage(position, ToolBarButtonState.Pressed), disabledBrush);

        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Last;
        s = toolBarItem.Clone();
        s.BackImage = images.GetToolBarButtonImage(position, ToolBarButtonState.Normal);
        this[ToolBarStyles.ItemRight] = s;
        AddDisabled(s, disabledBrush);
        s = s.Clone();
        this[ToolBarStyles.ButtonRight] = s;
        SetHotPressed(s, images.GetToolBarButtonImage(position, ToolBarButtonState.Hot), images.GetToolBarButtonImage(position, ToolBarButtonState.Pressed), disabledBrush);

        // Split buttons clear the back image inherited from toolBarItem. splitButtonBase is cloned
        // before SetHotPressed, so SplitButtonLeft starts from a state that has no hot, pressed or
        // disabled variants yet.
        s = toolBarItem.Clone();
        s.BackImage = null;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 2, 3, 2);
        this[ToolBarStyles.SplitButtonCenter] = s;
        Style splitButtonBase = s.Clone();
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Middle;
        SetHotPressed(s, images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Hot), images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Pressed), disabledBrush);

        s = splitButtonBase.Clone();
        this[ToolBarStyles.SplitButtonLeft] = s;
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.First;
        SetHotPressed(s, images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Hot), images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Pressed), disabledBrush);

        // SplitDropDownCenter is built from splitButtonBase with narrower padding on one side. It
        // is then copied as splitDropDownBase for the right-hand drop down, which uses the Last
        // position for styles other than Office 2010.
        s = splitButtonBase.Clone();
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 2, 4, 2);
        this[ToolBarStyles.SplitDropDownCenter] = s;
        Style splitDropDownBase = s.Clone();
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Middle;
        SetHotPressed(s, images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Hot), images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Pressed), disabledBrush);

        s = splitDropDownBase.Clone();
        this[ToolBarStyles.SplitDropDownRight] = s;
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Last;
        SetHotPressed(s, images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Hot), images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Pressed), disabledBrush);

        s = new Style();
        s.BackImage = images.GetToolBarSeparatorImage();
        this[ToolBarStyles.Separator] = s;

        // Outer items
        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 1);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[OuterStyles.Item] = s;
        // outerItem is cloned before AddDisabled and before ForeBrush is switched to outerBrush.
        // The Item entry itself ends up with outerBrush and a disabled variant.
        Style outerItem = s.Clone();
        AddDisabled(s, disabledBrush);
        s.ForeBrush = outerBrush;

        s = outerItem.Clone();
        this[OuterStyles.Button] = s;
        // SetHotPressed clones hot and pressed from outerItem with innerBrush still set, and only
        // afterwards assigns outerBrush to s. The outer brush is therefore assigned to the normal
        // state only.
        SetHotPressed(s, toolBarButtonHot, toolBarButtonPressed, disabledBrush, outerBrush);

        s = new Style();
        s.BackImage = images.GetOuterSeparatorImage();
        s.Margins = DpiHelper.ToDeviceThicknessHV(2, 0);
        this[OuterStyles.Separator] = s;

        s = outerItem.Clone();
        this[OuterStyles.SplitButton] = s;
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.First;
        SetHotPressed(s, images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Hot), images.GetToolBarSplitButtonImage(position, ToolBarSplitButtonState.Pressed), disabledBrush, outerBrush);

        s = outerItem.Clone();
        this[OuterStyles.SplitDropDown] = s;
        position = isOffice2010 ? ToolBarItemPosition.Default : ToolBarItemPosition.Last;
        SetHotPressed(s, images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Hot), images.GetToolBarSplitDropDownImage(position, ToolBarSplitDropDownState.Pressed), disabledBrush, outerBrush);

        // Status bar
        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
        this[StatusBarStyles.ButtonOuter] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[StatusBarStyles.ButtonInner] = s;
        // Same pattern as the outer button: hot and pressed are cloned while ForeBrush is
        // innerBrush, then the helper adds Disabled and assigns outerBrush to the normal state.
        SetHotPressed(s, buttonHot, buttonPressed, disabledBrush, outerBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 3, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[StatusBarStyles.SmallSplitButton] = s;
        SetHotPressed(s, smallSplitButtonHot, images.GetSmallSplitButtonImage(SplitButtonState.Pressed), disabledBrush, outerBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 3, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[StatusBarStyles.SmallSplitDropDown] = s;
        SetHotPressed(s, smallSplitDropDownHot, images.GetSmallSplitDropDownImage(SplitDropDownState.Pressed), disabledBrush, outerBrush);

        // Status bar text boxes use fixed colors rather than theme brushes: a white background
        // with a LightSteelBlue border, which the hot variant darkens to SteelBlue.
        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 0, 0);
        s.BackBrush = Brushes.White;
        s.Border = DpiHelper.ToDeviceThickness(1);
        s.BorderBrush = Brushes.LightSteelBlue;
        s.WordWrap = false;
        this[StatusBarStyles.TextBoxInner] = s;
        hot = s.Clone();
        hot.BorderBrush = Brushes.SteelBlue;
        AddDisabled(s, disabledBrush);
        s.Hot = hot;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 4, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[StatusBarStyles.ComboBox] = s;
        SetHotPressed(s, buttonHot, buttonPressed, disabledBrush, outerBrush);

        s = new Style();
        s.VerticalAlignment = Alignment.Center;
        s.HorizontalAlignment = Alignment.Near;
        s.BackImage = images.GetNotificationsAreaImage();
        this[StatusBarStyles.NotificationsArea] = s;

        s = new Style();
        // The status bar text area uses outerBrush, unlike the status bar buttons, which start
        // from innerBrush.
        s.ForeBrush = outerBrush;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[StatusBarStyles.TextArea] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessHV(0, 1);
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        this[StatusBarStyles.TextCell] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Spread;
        s.Margins = DpiHelper.ToDeviceThicknessHV(1, 0);
        s.BackImage = images.GetStatusBarItemSeparatorImage();
        this[StatusBarStyles.ItemSeparator] = s;

        s = new Style();
        s.BackImage = images.GetStatusBarAreaSeparatorImage();
        this[StatusBarStyles.AreaSeparator] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Center;
        s.BackImage = images.cw();
        this[StatusBarStyles.ViewControlsArea] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Far;
        s.HorizontalAlignment = Alignment.Far;
        s.BackImage = images.cw();
        this[StatusBarStyles.SizingGripArea] = s;

        s = new Style();
        s.BackImage = images.GetSizingGripImage();
        s.BackImageScaling = ImageScaling.Scale;
        this[StatusBarStyles.SizingGrip] = s;

        // Combo and text boxes
        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 1, 0);
        s.VerticalAlignment = Alignment.Center;
        this[ComboTextStyles.ComboBoxInnerPanel] = s;
        // Hot and Disabled are cloned before the normal text area image is set, and each receives
        // its own text area image. The QS variant below does the same with the outer text area
        // images.
        hot = s.Clone();
        hot.BackImage = textAreaActive;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = textAreaDisabled;
        s.BackImage = textAreaNormal;
        s.Hot = hot;

        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 1, 0);
        s.VerticalAlignment = Alignment.Center;
        this[ComboTextStyles.ComboBoxInnerPanelQS] = s;
        hot = s.Clone();
        hot.BackImage = textAreaOuterActive;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = textAreaOuterDisabled;
        s.BackImage = textAreaOuterNormal;
        s.Hot = hot;

        s = new Style();
        s.VerticalAlignment = Alignment.Spread;
        this[ComboTextStyles.ComboBoxOuterPanel] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 1, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(3, 0);
        this[ComboTextStyles.ComboEditBox] = s;
        AddDisabled(s, disabledBrush);
        // ComboEditBoxOuter is cloned after AddDisabled has run on the inner entry, then switches
        // its own ForeBrush to outerBrush.
        s = s.Clone();
        s.ForeBrush = outerBrush;
        this[ComboTextStyles.ComboEditBoxOuter] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.VerticalAlignment = Alignment.Center;
        // Combo text uses HotkeyPrefix.None, so an ampersand in item text is not treated as a
        // prefix marker.
        s.HotkeyPrefix = HotkeyPrefix.None;
        s.WordWrap = false;
        this[ComboTextStyles.ComboText] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[ComboTextStyles.DropDownArrow] = s;
        hot = s.Clone();
        s.Disabled = s.Clone();
        s.Disabled.BackImage = dropDownArrowDisabled;
        s.BackImage = dropDownArrow;
        hot.BackImage = images.GetDropDownArrowImage(DropDownArrowState.ComboBoxHotPressed);
        // Hot and Pressed are set to the same Style object, so the combo arrow looks identical
        // when hovered and pressed, and any change to one affects the other.
        s.Hot = hot;
        s.Pressed = hot;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 0, 0);
        this[ComboTextStyles.DropDownButton] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[ComboTextStyles.DropDownDateArrow] = s;
        hot = s.Clone();
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.Disabled);
        s.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.Normal);
        hot.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.HotPressed);
        // The date picker arrow also shares one object between Hot and Pressed. The RTL entry
        // below follows the same pattern with the RTL images and leaves BackImageScaling unset.
        s.Hot = hot;
        s.Pressed = hot;

        s = new Style();
        this[ComboTextStyles.DropDownDateArrowRtl] = s;
        hot = s.Clone();
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.DisabledRtl);
        s.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.NormalRtl);
        hot.BackImage = images.GetDatePickerDropDownArrowImage(DatePickerDropDownArrowState.HotPressedRtl);
        s.Hot = hot;
        s.Pressed = hot;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 2, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(6, 0);
        this[ComboTextStyles.MenuComboBox] = s;
        // Menu combo boxes get a hot image and a Disabled variant through SetHot but no Pressed
        // variant.
        SetHot(s, buttonHot, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        this[ComboTextStyles.MenuImageCell] = s;
        // Hot and pressed are cloned before the normal image cell background is assigned and
        // receive no image of their own.
        hot = s.Clone();
        pressed = s.Clone();
        s.BackImage = imageCellNormal;
        AddDisabled(s, disabledBrush);
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 0, 2, 0);
        s.VerticalAlignment = Alignment.Center;
        this[ComboTextStyles.NumericBoxOuterPanel] = s;
        hot = s.Clone();
        hot.BackImage = numericTextAreaActive;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = numericTextAreaDisabled;
        s.BackImage = numericTextAreaNormal;
        s.Hot = hot;

        s = new Style();
        s.ChildSpacing = DpiHelper.ToDeviceSize(1, 0);
        s.VerticalAlignment = Alignment.Center;
        this[ComboTextStyles.NumericBoxTextPanel] = s;

        s = new Style();
        // Unlike most entries, this one takes both fore and back brushes from the text brush
        // table: DefaultTextBox for text, and TextArea, TextAreaHot and TextAreaDisabled as
        // backgrounds.
        s.ForeBrush = GetTextBrush(ThemeTextBrush.DefaultTextBox);
        s.WordWrap = false;
        this[ComboTextStyles.TextBoxInner] = s;
        hot = s.Clone();
        hot.BackBrush = GetTextBrush(ThemeTextBrush.TextAreaHot);
        s.Disabled = s.Clone();
        s.Disabled.BackBrush = GetTextBrush(ThemeTextBrush.TextAreaDisabled);
        s.Disabled.ForeBrush = disabledBrush;
        s.BackBrush = GetTextBrush(ThemeTextBrush.TextArea);
        s.Hot = hot;

        s = new Style();
        s.ForeBrush = Brushes.White;
        s.BackBrush = Brushes.Black;
        s.WordWrap = false;
        this[ComboTextStyles.TextBoxInnerOnGlass] = s;
        hot = s.Clone();
        AddDisabled(s, disabledBrush);
        s.Hot = hot;

        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 0);
        s.VerticalAlignment = Alignment.Center;
        // Plain text box panels reuse the numeric text area images rather than the text area
        // images used by the combo box panels above.
        this[ComboTextStyles.TextBoxPanel] = s;
        hot = s.Clone();
        hot.BackImage = numericTextAreaActive;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = numericTextAreaDisabled;
        s.BackImage = numericTextAreaNormal;
        s.Hot = hot;

        // Drop-downs
        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ImageCell] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.BackImage = imageCellNormal;
        AddDisabled(s, disabledBrush);
        s.Hot = hot;
        s.Pressed = pressed;
        // HotPressed is cloned from pressed, which carries no image change, so the
        // checked-and-hovered state starts from the same settings as pressed.
        s.HotPressed = pressed.Clone();

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 2, 1, 2);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        this[DropDownStyles.OptionImageCell] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ToggleButtonImageCell] = s;
        // For image cells, SetToggleStates assigns normal, pressed, hot-pressed and disabled
        // images in one call. The two no-image variants below differ only in the ImageCellStyle
        // values passed, the second one being the RTL set.
        SetToggleStates(s, imageCellNormal, images.GetImageCellImage(ImageCellStyle.PressedImage), imageCellPressedHot, images.GetImageCellImage(ImageCellStyle.PressedDisabledImage), disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ToggleButtonNoImageCell] = s;
        SetToggleStates(s, imageCellNormal, images.GetImageCellImage(ImageCellStyle.PressedNoImage), imageCellPressedHotNoImage, images.GetImageCellImage(ImageCellStyle.PressedDisabledNoImage), disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 3, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ToggleButtonRtlNoImageCell] = s;
        SetToggleStates(s, imageCellNormal, images.GetImageCellImage(ImageCellStyle.PressedRtlNoImage), imageCellPressedRtlHotNoImage, images.GetImageCellImage(ImageCellStyle.PressedRtlDisabledNoImage), disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(6, 0, 8, 0);
        this[DropDownStyles.LabelCell] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 3, 1);
        this[DropDownStyles.OptionLabelCell] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(10, 0, 0, 0);
        s.WordWrap = false;
        this[DropDownStyles.ShortcutCell] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 0, 0);
        this[DropDownStyles.ArrowCell] = s;

        s = new Style();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        // Submenu arrows get a Disabled variant with its own arrow image, cloned before the normal
        // arrow image is assigned.
        s.Margins = DpiHelper.ToDeviceThicknessSides(4, 7, 4, 8);
        this[DropDownStyles.ArrowElement] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Disabled);
        s.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Normal);

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ButtonImage] = s;

        s = new Style();
        s.ImageScaling = ImageScaling.Scale;
        s.ImageAllowFlip = true;
        this[DropDownStyles.ButtonImageFlip] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(6, 0, 3, 0);
        this[DropDownStyles.TextCell] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 0, 1);
        s.BackBrush = Brushes.White;
        s.Border = DpiHelper.ToDeviceThickness(1);
        s.BorderBrush = Brushes.LightSteelBlue;
        s.WordWrap = false;
        this[DropDownStyles.TextBox] = s;
        hot = s.Clone();
        hot.BorderBrush = Brushes.SteelBlue;
        AddDisabled(s, disabledBrush);
        s.Hot = hot;

        s = new Style();
        s.BackImage = images.GetPopupPanelSeparatorImage();
        this[DropDownStyles.PopupPanelSeparator] = s;

        s = new Style();
        s.BackBrush = Brushes.White;
        this[DropDownStyles.ColorPickerItem] = s;

        // The grip panels show a vertical resize cursor. The combo and menu grips are configured
        // identically, except that the menu grip handle does not set BackImageScaling.
        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 4, 0, 0);
        s.BackImage = images.GetComboGripPanelImage(GripPanelStyle.Bottom);
        s.Cursor = System.Windows.Forms.Cursors.SizeNS;
        this[DropDownStyles.ComboGripPanel] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 0);
        s.BackImage = images.GetComboGripPanelImage(GripPanelStyle.Top);
        s.Cursor = System.Windows.Forms.Cursors.SizeNS;
        this[DropDownStyles.ComboGripTopPanel] = s;

        s = new Style();
        s.BackImage = images.GetGripHandleImage();
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ComboGripHandle] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 4, 0, 0);
        s.BackImage = images.GetComboGripPanelImage(GripPanelStyle.Bottom);
        s.Cursor = System.Windows.Forms.Cursors.SizeNS;
        this[DropDownStyles.MenuGripPanel] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 0);
        s.BackImage = images.GetComboGripPanelImage(GripPanelStyle.Top);
        s.Cursor = System.Windows.Forms.Cursors.SizeNS;
        this[DropDownStyles.MenuGripTopPanel] = s;

        s = new Style();
        s.BackImage = images.GetGripHandleImage();
        this[DropDownStyles.MenuGripHandle] = s;

        s = new Style();
        s.BackImage = images.GetDropDownSeparatorImage();
        // Only the first value is converted through DpiHelper.ToDevice; the other three are
        // literal zeros.
        s.Margins = new Thickness(DpiHelper.ToDevice(6), 0, 0, 0);
        this[DropDownStyles.Separator] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(6, 1, 5, 1);
        s.Margins = DpiHelper.ToDeviceThicknessHV(0, 1);
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.BackImage = images.GetDropDownLabelImage();
        this[DropDownStyles.Label] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 3, 0);
        this[DropDownStyles.ButtonInner] = s;
        // SetHotAsPressed gives the drop-down button the same image when hovered and when pressed,
        // and adds a Disabled variant.
        SetHotAsPressed(s, buttonHot, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        this[DropDownStyles.SplitButton] = s;
        SetHotAsPressed(s, smallSplitButtonHot, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 3, 0);
        this[DropDownStyles.SplitDropDown] = s;
        SetHotAsPressed(s, smallSplitDropDownHot, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        this[DropDownStyles.ToggleGroup] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        this[DropDownStyles.ScrollBarPanel] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ScrollArrowUp] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetScrollBarArrowImage(ScrollBarArrowState.UpDisabled);
        s.BackImage = images.GetScrollBarArrowImage(ScrollBarArrowState.UpNormal);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.ScrollArrowDown] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetScrollBarArrowImage(ScrollBarArrowState.DownDisabled);
        s.BackImage = images.GetScrollBarArrowImage(ScrollBarArrowState.DownNormal);

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[DropDownStyles.ScrollBarButton] = s;
        hot = s.Clone();
        pressed = s.Clone();
        // Four separate state objects for the scroll bar button: the normal state reuses the
        // cached scrollBarButton field, while the hot, pressed and disabled images are fetched
        // directly from ThemeImages.
        Style disabled = s.Clone();
        s.BackImage = scrollBarButton;
        hot.BackImage = images.GetScrollBarButtonImage(ScrollBarButtonState.Hot);
        pressed.BackImage = images.GetScrollBarButtonImage(ScrollBarButtonState.Pressed);
        disabled.BackImage = images.GetScrollBarButtonImage(ScrollBarButtonState.Disabled);
        s.Hot = hot;
        s.Pressed = pressed;
        s.Disabled = disabled;

        s = new Style();
        this[DropDownStyles.ScrollBarPage] = s;
        s.Pressed = s.Clone();
        s.Pressed.BackImage = images.GetScrollBarTrackImage(ScrollBarTrackState.Pressed);
        s.BackImage = images.GetScrollBarTrackImage(ScrollBarTrackState.Normal);

        s = new Style();
        s.ImageAlignment = ImageAlignment.CenterCenter;
        // Back image flipping is turned off for the thumb.
        s.BackImageAllowFlip = false;
        this[DropDownStyles.ScrollBarThumb] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.BackImage = scrollBarThumb;
        hot.BackImage = images.GetScrollBarThumbImage(ScrollBarThumbState.Hot);
        pressed.BackImage = images.GetScrollBarThumbImage(ScrollBarThumbState.Pressed);
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        this[DropDownStyles.ScrollableStackH] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Near;
        this[DropDownStyles.ScrollableStackV] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[DropDownStyles.StackScrollButton] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.BackImage = images.GetStackScrollButtonImage(StackScrollButtonState.Normal);
        hot.BackImage = images.GetStackScrollButtonImage(StackScrollButtonState.Hot);
        // The pressed state reuses the hot image object, so a pressed stack scroll button looks
        // like a hovered one.
        pressed.BackImage = hot.BackImage;
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.BackImage = images.GetStackScrollArrowHImage(StackScrollArrowState.NearNormal);
        this[DropDownStyles.StackScrollArrowHPrev] = s;

        s = new Style();
        // The next arrow alone gets a margin on one side, separating it from the previous arrow;
        // the vertical pair below does the same on another side.
        s.Margins = DpiHelper.ToDeviceThicknessSides(2, 0, 0, 0);
        s.BackImage = images.GetStackScrollArrowHImage(StackScrollArrowState.FarNormal);
        this[DropDownStyles.StackScrollArrowHNext] = s;

        s = new Style();
        s.BackImage = images.GetStackScrollArrowVImage(StackScrollArrowState.NearNormal);
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.StackScrollArrowVPrev] = s;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 0);
        s.BackImage = images.GetStackScrollArrowVImage(StackScrollArrowState.FarNormal);
        s.BackImageScaling = ImageScaling.Scale;
        this[DropDownStyles.StackScrollArrowVNext] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        this[DropDownStyles.Menu] = s;

        s = new Style();
        // Same images call and argument as RibbonStyles.ContentArea.
        s.BackImage = images.dg(RibbonTabColor.Default);
        this[DropDownStyles.TabPopup] = s;

        s = new Style();
        s.BackImage = images.GetDropDownChevronImage();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        this[DropDownStyles.Shevron] = s;

        // Application menu
        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        this[AppMenuStyles.AppMenu] = s;

        s = new Style();
        s.BackImage = images.GetAppMenuTopAreaImage();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Near;
        this[AppMenuStyles.TopArea] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Spread;
        s.HorizontalAlignment = Alignment.Spread;
        this[AppMenuStyles.MiddleArea] = s;

        s = new Style();
        s.BackImage = images.GetAppMenuBottomAreaImage();
        // Office 2007 styles pad the app menu bottom area unevenly; the other styles use a smaller
        // symmetric padding.
        if (isOffice2007)
            s.Padding = DpiHelper.ToDeviceThicknessSides(0, 5, 0, 4);
        else
            s.Padding = DpiHelper.ToDeviceThicknessHV(0, 3);
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Spread;
        this[AppMenuStyles.BottomArea] = s;

        s = new Style();
        // Only Office 2007 styles give app menu buttons a right-aligned back image and horizontal
        // padding; the others register an empty style plus a Disabled variant.
        if (isOffice2007)
        {
            s.BackImage = images.GetAppMenuButtonImage();
            s.BackImageAlignment = ImageAlignment.RightCenter;
            s.BackImageScaling = ImageScaling.Scale;
            s.Padding = DpiHelper.ToDeviceThicknessSides(4, 0, 4, 0);
        }
        this[AppMenuStyles.AppButton] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageAlignment = ImageAlignment.LeftCenter;
        s.ImageScaling = ImageScaling.Clip;
        this[AppMenuStyles.AppButtonImage] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.BackImage = images.GetAppMenuBorderImage(AppMenuBorder.LeftBorder);
        s.BackImageScaling = ImageScaling.TileStretchVertical;
        this[AppMenuStyles.LeftBorder] = s;

        s = new Style();
        s.BackImage = images.GetAppMenuBorderImage(AppMenuBorder.RightBorder);
        s.BackImageScaling = ImageScaling.TileStretchVertical;
        this[AppMenuStyles.RightBorder] = s;

        s = new Style();
        s.BackImage = images.GetAppMenuPanelSeparatorImage();
        s.BackImageScaling = ImageScaling.TileStretchVertical;
        this[AppMenuStyles.PanelSeparator] = s;

        s = new Style();
        // Office 2007 styles look the left pane color up through a per-style method on
        // ThemeImages; the others use fixed colors, for example Office2010Blue gets (222, 236,
        // 252). A style with no matching case leaves BackColor unset.
        switch (style)
        {
            case VisualStyle.Office2007Black:
                s.BackColor = ThemeImages.b(ThemeBrushColor.AppMenuLeftPane);
                break;
            case VisualStyle.Office2007Blue:
                s.BackColor = ThemeImages.c(ThemeBrushColor.AppMenuLeftPane);
                break;
            case VisualStyle.Office2007Silver:
                s.BackColor = ThemeImages.d(ThemeBrushColor.AppMenuLeftPane);
                break;
            case VisualStyle.Office2010Black:
                s.BackColor = Color.FromArgb(215, 215, 215);
                break;
            case VisualStyle.Office2010Blue:
                s.BackColor = Color.FromArgb(222, 236, 252);
                break;
            case VisualStyle.Office2010Silver:
                s.BackColor = Color.FromArgb(254, 254, 254);
                break;
            case VisualStyle.Windows7:
                s.BackColor = Color.FromArgb(252, 252, 252);
                break;
        }
        s.HorizontalAlignment = Alignment.Spread;
        this[AppMenuStyles.LeftPane] = s;

        s = new Style();
        // The right pane uses (254, 254, 254) for all three Office 2010 styles and (239, 245, 250)
        // for Windows 7. The Office 2007 styles again use their per-style lookup.
        switch (style)
        {
            case VisualStyle.Office2007Black:
                s.BackColor = ThemeImages.b(ThemeBrushColor.AppMenuRightPane);
                break;
            case VisualStyle.Office2007Blue:
                s.BackColor = ThemeImages.c(ThemeBrushColor.AppMenuRightPane);
                break;
            case VisualStyle.Office2007Silver:
                s.BackColor = ThemeImages.d(ThemeBrushColor.AppMenuRightPane);
                break;
            case VisualStyle.Office2010Black:
                s.BackColor = Color.FromArgb(254, 254, 254);
                break;
            case VisualStyle.Office2010Blue:
                s.BackColor = Color.FromArgb(254, 254, 254);
                break;
            case VisualStyle.Office2010Silver:
                s.BackColor = Color.FromArgb(254, 254, 254);
                break;
            case VisualStyle.Windows7:
                s.BackColor = Color.FromArgb(239, 245, 250);
                break;
        }
        s.HorizontalAlignment = Alignment.Spread;
        this[AppMenuStyles.RightPane] = s;

        s = new Style();
        // Office 2007 styles give the bottom pane a wider margin and child spacing (5 and 4) than
        // the others (3 and 2).
        if (isOffice2007)
        {
            s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 5, 0);
            s.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
        }
        else
        {
            s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 3, 0);
            s.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
        }
        this[AppMenuStyles.BottomPane] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(5, 2, 5, 1);
        s.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
        s.HotkeyPrefix = HotkeyPrefix.Hide;
        s.WordWrap = false;
        this[AppMenuStyles.BottomButtonInner] = s;
        // The normal bottom-button image is set before SetHotPressed, so the helper's clones are
        // all taken after it.
        s.BackImage = images.GetAppMenuBottomButtonImage(AppMenuBottomButtonState.Normal);
        SetHotPressed(s, images.GetAppMenuBottomButtonImage(AppMenuBottomButtonState.Hot), images.GetAppMenuBottomButtonImage(AppMenuBottomButtonState.Pressed), disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
        this[AppMenuStyles.ButtonInner] = s;
        SetHotAsPressed(s, buttonHot, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 5, 4);
        s.VerticalAlignment = Alignment.Spread;
        s.HorizontalAlignment = Alignment.Spread;
        this[AppMenuStyles.ImageCell] = s;
        // Pressed and HotPressed are plain clones with no image change; AddDisabled runs after
        // both are taken.
        s.Pressed = s.Clone();
        s.HotPressed = s.Clone();
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAlignment = ImageAlignment.CenterCenter;
        this[AppMenuStyles.ButtonImage] = s;

        s = new Style();
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageAllowFlip = true;
        this[AppMenuStyles.ButtonImageFlip] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 8, 0);
        this[AppMenuStyles.LabelCell] = s;

        s = new Style();
        s.BackImage = images.GetMenuSeparatorImage();
        this[AppMenuStyles.Separator] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
        this[AppMenuStyles.SplitButton] = s;
        SetHotAsPressed(s, smallSplitButtonHot, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 1, 3, 1);
        this[AppMenuStyles.SplitDropDown] = s;
        SetHotAsPressed(s, smallSplitDropDownHot, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 3, 0);
        this[AppMenuStyles.ArrowCell] = s;

        s = new Style();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        s.Margins = DpiHelper.ToDeviceThicknessSides(4, 7, 4, 8);
        this[AppMenuStyles.ArrowElement] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Disabled);
        s.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Normal);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        this[AppMenuStyles.ToggleButtonImageCell] = s;
        // The app menu toggle cells pass a null disabled brush, so SetToggleImages adds no
        // Disabled variant. The app sub-menu toggle cells below pass disabledBrush and do get one.
        SetToggleImages(s, imageCellPressedHot, null);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        this[AppMenuStyles.ToggleButtonNoImageCell] = s;
        SetToggleImages(s, imageCellPressedHotNoImage, null);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        this[AppMenuStyles.ToggleButtonRtlNoImageCell] = s;
        SetToggleImages(s, imageCellPressedRtlHotNoImage, null);

        // Application sub-menu
        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThickness(1);
        this[AppSubMenuStyles.ButtonInner] = s;
        // Pressed is cloned from Hot after Hot receives buttonHot, so hovering and pressing share
        // the hot image. No Disabled variant is added.
        s.Hot = s.Clone();
        s.Hot.BackImage = buttonHot;
        s.Pressed = s.Hot.Clone();

        s = new Style();
        s.VerticalAlignment = Alignment.Near;
        this[AppSubMenuStyles.ImagePanel] = s;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 5, 4);
        this[AppSubMenuStyles.ImageCell] = s;
        s.Pressed = s.Clone();
        s.HotPressed = s.Clone();
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 5, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        this[AppSubMenuStyles.ToggleButtonImageCell] = s;
        SetToggleImages(s, imageCellPressedHot, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 5, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[AppSubMenuStyles.ToggleButtonNoImageCell] = s;
        SetToggleImages(s, imageCellPressedHotNoImage, disabledBrush);

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 4, 5, 4);
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        this[AppSubMenuStyles.ToggleButtonRtlNoImageCell] = s;
        SetToggleImages(s, imageCellPressedRtlHotNoImage, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAlignment = ImageAlignment.CenterCenter;
        this[AppSubMenuStyles.ButtonImage] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ImageScaling = ImageScaling.Clip;
        s.ImageAlignment = ImageAlignment.CenterCenter;
        s.ImageAllowFlip = true;
        this[AppSubMenuStyles.ButtonImageFlip] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 3, 8, 2);
        this[AppSubMenuStyles.LabelCell] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 2, 4);
        this[AppSubMenuStyles.DescriptionCell] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.HotkeyPrefix = HotkeyPrefix.None;
        // Description text is the one entry in this constructor that sets WordWrap to true; every
        // other entry that sets it uses false.
        s.WordWrap = true;
        this[AppSubMenuStyles.DescriptionElement] = s;

        s = new Style();
        s.BackImage = images.GetMenuSeparatorImage();
        this[AppSubMenuStyles.Separator] = s;

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Spread;
        s.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
        this[AppSubMenuStyles.SplitButton] = s;
        SetHotAsPressed(s, smallSplitButtonHot, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 1, 4, 1);
        this[AppSubMenuStyles.SplitDropDown] = s;
        SetHotAsPressed(s, smallSplitDropDownHot, disabledBrush);

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 0, 3, 0);
        this[AppSubMenuStyles.ArrowCell] = s;

        s = new Style();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.Scale;
        s.Margins = DpiHelper.ToDeviceThicknessSides(4, 7, 4, 8);
        this[AppSubMenuStyles.ArrowElement] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Disabled);
        s.BackImage = images.GetSubMenuArrowImage(SubMenuArrowState.Normal);

        // List items
        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Near;
        this[ListItemStyles.ListItem] = s;
        // List items get a hot image and a Disabled variant through SetHot, with no Pressed state.
        SetHot(s, buttonHot, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 1, 4, 0);
        s.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        this[ListItemStyles.Label] = s;
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.ForeBrush = innerBrush;
        s.HorizontalAlignment = Alignment.Near;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(4, 2, 4, 1);
        s.ChildSpacing = DpiHelper.ToDeviceSize(4, 0);
        this[ListItemStyles.Button] = s;
        SetHot(s, buttonHot, disabledBrush);

        s = new Style();
        // Builds the list separator from a 5 by 2 pixel bitmap: row 0 is a light gray line from x
        // 0 to 4, and row 1 is a white line over the same span. Horizontal tile-stretching then
        // widens the two-tone line to the cell.
        Bitmap separatorImage = new Bitmap(5, 2);
        using (Graphics g = Graphics.FromImage(separatorImage))
        {
            g.DrawLine(Pens.LightGray, 0, 0, 4, 0);
            g.DrawLine(Pens.White, 0, 1, 4, 1);
        }
        s.BackImage = separatorImage;
        s.Padding = DpiHelper.ToDeviceThicknessHV(3, 4);
        s.BackImageScaling = ImageScaling.TileStretchHorizontal;
        this[ListItemStyles.Separator] = s;

        // Track bar
        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
        s.BackImageScaling = ImageScaling.Scale;
        this[TrackBarStyles.Minus] = s;
        // Hot, pressed and disabled are cloned after the margin and scaling are set, and each
        // receives its own slider button image. The Plus entry below mirrors this with the Next
        // images and a margin on the other side.
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.BackImage = images.GetSliderButtonImage(SliderButtonState.PrevNormal);
        s.Disabled.BackImage = images.GetSliderButtonImage(SliderButtonState.PrevDisabled);
        hot.BackImage = images.GetSliderButtonImage(SliderButtonState.PrevHot);
        pressed.BackImage = images.GetSliderButtonImage(SliderButtonState.PrevPressed);
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(1, 0, 0, 0);
        s.BackImageScaling = ImageScaling.Scale;
        this[TrackBarStyles.Plus] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.BackImage = images.GetSliderButtonImage(SliderButtonState.NextNormal);
        s.Disabled.BackImage = images.GetSliderButtonImage(SliderButtonState.NextDisabled);
        hot.BackImage = images.GetSliderButtonImage(SliderButtonState.NextHot);
        pressed.BackImage = images.GetSliderButtonImage(SliderButtonState.NextPressed);
        s.Hot = hot;
        s.Pressed = pressed;

        s = new Style();
        s.HorizontalAlignment = Alignment.Spread;
        s.VerticalAlignment = Alignment.Center;
        s.Padding = DpiHelper.ToDeviceThicknessSides(2, 3, 2, 2);
        this[TrackBarStyles.TrackBar] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Spread;
        this[TrackBarStyles.DockPanel] = s;

        s = new Style();
        s.BackImage = images.GetSliderTrackImage();
        s.BackImageScaling = ImageScaling.TileStretchHorizontal;
        s.VerticalAlignment = Alignment.Center;
        s.HorizontalAlignment = Alignment.Near;
        this[TrackBarStyles.Slider] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[TrackBarStyles.Thumb] = s;
        hot = s.Clone();
        pressed = s.Clone();
        s.Disabled = s.Clone();
        s.BackImage = images.GetSliderThumbImage(SliderThumbState.BottomNormal);
        // The disabled thumb has its back image set to null, so a disabled track bar draws no
        // thumb image.
        s.Disabled.BackImage = null;
        hot.BackImage = images.GetSliderThumbImage(SliderThumbState.BottomHot);
        pressed.BackImage = images.GetSliderThumbImage(SliderThumbState.BottomPressed);
        s.Hot = hot;
        s.Pressed = pressed;

        // Progress bar
        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
        this[ProgressBarStyles.Element] = s;

        s = new Style();
        s.BackImage = images.GetProgressBarImage();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        this[ProgressBarStyles.ProgressBar] = s;
        // The progress bar frame gets only a Disabled fore brush, while the Progress fill below
        // swaps in a dedicated disabled image.
        AddDisabled(s, disabledBrush);

        s = new Style();
        s.BackImageScaling = ImageScaling.TileStretch;
        this[ProgressBarStyles.Progress] = s;
        s.Disabled = s.Clone();
        s.Disabled.BackImage = images.GetProgressBarProgressImage(ProgressBarProgressState.Disabled);
        s.BackImage = images.GetProgressBarProgressImage(ProgressBarProgressState.Normal);

        // Gallery
        s = new Style();
        this[GalleryStyles.Gallery] = s;

        s = new Style();
        this[GalleryStyles.GalleryOuterPanel] = s;
        // Hot is cloned before either gallery background image is set, so the normal and hot
        // images are each assigned to a separate object.
        s.Hot = s.Clone();
        s.BackImage = images.GetGalleryBackgroundImage(GalleryBackgroundState.Normal);
        s.Hot.BackImage = images.GetGalleryBackgroundImage(GalleryBackgroundState.Hot);

        s = new Style();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.TileStretch;
        this[GalleryStyles.GalleryItemOuter] = s;
        s.Hot = s.Clone();
        s.Hot.BackImage = images.GetToggleButtonImage(ToggleButtonState.Hot);
        // Pressed is cloned from Hot after Hot has its image, and then replaces that image with
        // the Pressing image.
        s.Pressed = s.Hot.Clone();
        s.Pressed.BackImage = images.GetToggleButtonImage(ToggleButtonState.Pressing);

        s = new Style();
        s.BackImageAlignment = ImageAlignment.CenterCenter;
        s.BackImageScaling = ImageScaling.TileStretch;
        this[GalleryStyles.GalleryItemOuterSelected] = s;
        // Selected gallery items use the Pressed toggle image as their normal background and
        // PressedHot when hovered.
        s.Hot = s.Clone();
        s.Hot.BackImage = images.GetToggleButtonImage(ToggleButtonState.PressedHot);
        s.BackImage = images.GetToggleButtonImage(ToggleButtonState.Pressed);

        s = new Style();
        s.BackColor = Color.White;
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        s.ChildSpacing = DpiHelper.ToDeviceSize(2, 0);
        s.Margins = DpiHelper.ToDeviceThickness(4);
        this[GalleryStyles.GalleryItemInner] = s;
        s.Pressed = s.Clone();
        // The pressed inner cell sets BackColor to Color.Empty in place of the white background.
        s.Pressed.BackColor = Color.Empty;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[GalleryStyles.UpScrollButton] = s;
        hot = s.Clone();
        pressed = s.Clone();
        disabled = s.Clone();
        s.BackImage = images.GetGalleryUpScrollButtonImage(GalleryButtonState.Normal);
        hot.BackImage = images.GetGalleryUpScrollButtonImage(GalleryButtonState.Hot);
        pressed.BackImage = images.GetGalleryUpScrollButtonImage(GalleryButtonState.Pressed);
        disabled.BackImage = images.GetGalleryUpScrollButtonImage(GalleryButtonState.Disabled);
        s.Hot = hot;
        s.Pressed = pressed;
        s.Disabled = disabled;

        // The down scroll button starts from a clone of the up button style and replaces the
        // normal, hot, pressed and disabled images; the drop-down button below starts from the
        // down button in the same way.
        s = s.Clone();
        s.BackImage = images.GetGalleryDownScrollButtonImage(GalleryButtonState.Normal);
        s.Hot.BackImage = images.GetGalleryDownScrollButtonImage(GalleryButtonState.Hot);
        s.Pressed.BackImage = images.GetGalleryDownScrollButtonImage(GalleryButtonState.Pressed);
        s.Disabled.BackImage = images.GetGalleryDownScrollButtonImage(GalleryButtonState.Disabled);
        this[GalleryStyles.DownScrollButton] = s;

        s = s.Clone();
        s.BackImage = images.GetGalleryDropDownButtonImage(GalleryButtonState.Normal);
        s.Hot.BackImage = images.GetGalleryDropDownButtonImage(GalleryButtonState.Hot);
        s.Pressed.BackImage = images.GetGalleryDropDownButtonImage(GalleryButtonState.Pressed);
        s.Disabled.BackImage = images.GetGalleryDropDownButtonImage(GalleryButtonState.Disabled);
        this[GalleryStyles.DropDownButton] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Far;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 1, 2, 1);
        s.BackImage = images.GetGalleryGripPanelImage(GripPanelStyle.Bottom);
        this[GalleryStyles.GalleryGripPanelBottom] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Near;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 2, 1);
        s.BackImage = images.GetGalleryGripPanelImage(GripPanelStyle.Top);
        this[GalleryStyles.GalleryGripPanelTop] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        s.BackImage = images.GetGalleryResizeGripperImage(GalleryResizeGripperStyle.Bottom);
        // The bottom grip handle uses a diagonal NW-SE resize cursor and the top handle a NE-SW
        // one, matching their positions at opposite corners.
        s.Cursor = System.Windows.Forms.Cursors.SizeNWSE;
        this[GalleryStyles.GalleryGripHandleBottom] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        s.BackImage = images.GetGalleryResizeGripperImage(GalleryResizeGripperStyle.Top);
        s.Cursor = System.Windows.Forms.Cursors.SizeNESW;
        this[GalleryStyles.GalleryGripHandleTop] = s;

        // Calendar
        Style dayBase = new Style
        {
            Padding = DpiHelper.ToDeviceThicknessSides(0, 2, 4, 2),
            HorizontalAlignment = Alignment.Far,
            VerticalAlignment = Alignment.Center,
            WordWrap = false
        };
        // Base for the day cell backgrounds, while dayBase holds the text layout for the day
        // numbers; the calendar entries below clone one or the other.
        Style dayCellBase = new Style();
        dayCellBase.HorizontalAlignment = Alignment.Spread;
        dayCellBase.VerticalAlignment = Alignment.Spread;
        // Two brushes created here and held only by the calendar styles: (0, 102, 204) for hovered
        // days and (177, 197, 252) for hovered trailing days.
        Brush hotDayBrush = new SolidBrush(Color.FromArgb(0, 102, 204));
        Brush hotTrailDayBrush = new SolidBrush(Color.FromArgb(177, 197, 252));
        Image dayFocused = images.GetDayCellImage(DayCellState.Focused);
        Image dayHot = images.GetDayCellImage(DayCellState.Hot);
        Image dayHotSelected = images.GetDayCellImage(DayCellState.HotSelected);
        Image daySelected = images.GetDayCellImage(DayCellState.Selected);
        Image dayToday = images.GetDayCellImage(DayCellState.Today);

        s = dayBase.Clone();
        this[CalendarStyles.Day] = s;
        s.Hot = s.Clone();
        s.Hot.ForeBrush = hotDayBrush;

        // Trailing days are cloned for Hot before ForeBrush is set to disabledBrush. The disabled
        // brush is assigned to the normal state only, while Hot receives the lighter trailing-day
        // brush.
        s = dayBase.Clone();
        this[CalendarStyles.DayTrail] = s;
        s.Hot = s.Clone();
        s.Hot.ForeBrush = hotTrailDayBrush;
        s.ForeBrush = disabledBrush;

        s = dayBase.Clone();
        s.BackImage = dayToday;
        this[CalendarStyles.DayToday] = s;
        s.Hot = s.Clone();
        s.Hot.ForeBrush = hotDayBrush;

        s = dayCellBase.Clone();
        this[CalendarStyles.DayCell] = s;
        s.Hot = s.Clone();
        s.Hot.BackImage = dayHot;

        // Focused and selected cells both use the hot-selected image when hovered. They differ
        // only in their normal background image, and both use innerBrush for text.
        s = dayCellBase.Clone();
        this[CalendarStyles.DayCellFocused] = s;
        s.Hot = s.Clone();
        s.Hot.BackImage = dayHotSelected;
        s.BackImage = dayFocused;
        s.ForeBrush = innerBrush;

        s = dayCellBase.Clone();
        this[CalendarStyles.DayCellSelected] = s;
        s.Hot = s.Clone();
        s.Hot.BackImage = dayHotSelected;
        s.BackImage = daySelected;
        s.ForeBrush = innerBrush;

        s = new Style();
        s.Margins = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 3);
        s.Padding = DpiHelper.ToDeviceThicknessHV(0, 3);
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Far;
        s.BackImage = images.GetCalendarHeaderImage();
        s.BackImageScaling = ImageScaling.TileStretch;
        s.ChildSpacing = DpiHelper.ToDeviceSize(6, 0);
        this[CalendarStyles.Header] = s;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThicknessHV(4, 1);
        s.HorizontalAlignment = Alignment.Far;
        s.VerticalAlignment = Alignment.Center;
        s.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        s.BorderBrush = Brushes.LightGray;
        s.WordWrap = false;
        this[CalendarStyles.DayHeader] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        s.VerticalAlignment = Alignment.Center;
        this[CalendarStyles.ImageCell] = s;

        s = new Style();
        s.HorizontalAlignment = Alignment.Center;
        this[CalendarStyles.MonthCaption] = s;

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[CalendarStyles.PrevMonth] = s;
        s.Hot = s.Clone();
        s.BackImage = images.GetMonthButtonImage(MonthYearButtonState.Prev);
        s.Hot.BackImage = images.GetMonthButtonImage(MonthYearButtonState.PrevHot);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[CalendarStyles.NextMonth] = s;
        s.Hot = s.Clone();
        s.BackImage = images.GetMonthButtonImage(MonthYearButtonState.Next);
        s.Hot.BackImage = images.GetMonthButtonImage(MonthYearButtonState.NextHot);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[CalendarStyles.PrevYear] = s;
        s.Hot = s.Clone();
        s.BackImage = images.GetYearButtonImage(MonthYearButtonState.Prev);
        s.Hot.BackImage = images.GetYearButtonImage(MonthYearButtonState.PrevHot);

        s = new Style();
        s.BackImageScaling = ImageScaling.Scale;
        this[CalendarStyles.NextYear] = s;
        s.Hot = s.Clone();
        s.BackImage = images.GetYearButtonImage(MonthYearButtonState.Next);
        s.Hot.BackImage = images.GetYearButtonImage(MonthYearButtonState.NextHot);

        s = new Style();
        s.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 0);
        s.BorderBrush = Brushes.LightGray;
        s.Padding = DpiHelper.ToDeviceThicknessSides(0, 3, 0, 0);
        s.HorizontalAlignment = Alignment.Center;
        this[CalendarStyles.BottomCell] = s;

        s = new Style();
        s.VerticalAlignment = Alignment.Center;
        s.ChildSpacing = DpiHelper.ToDeviceSize(6, 0);
        this[CalendarStyles.TodayDemo] = s;

        s = new Style();
        s.Padding = DpiHelper.ToDeviceThickness(2);
        // Converting through ToArgb produces a plain ARGB color rather than a system color, so the
        // value is fixed when the theme is built and later changes to the system's window text
        // color do not show in this entry.
        s.ForeColor = Color.FromArgb(SystemColors.WindowText.ToArgb());
        this[CalendarStyles.PaneGrid] = s;
    }

    /// <summary>
    /// Replaces any existing Disabled with a clone of style taken at the moment of the call, with
    /// ForeBrush set to disabledBrush. The call's position among a caller's assignments decides
    /// what the disabled state starts from.
    /// </summary>
    private static void AddDisabled(Style style, Brush disabledBrush)
    {
        style.Disabled = style.Clone();
        style.Disabled.ForeBrush = disabledBrush;
    }

    /// <summary>
    /// Adds a hot variant with hotImage and a Disabled variant but no Pressed state. Hot is cloned
    /// before AddDisabled runs.
    /// </summary>
    private static void SetHot(Style style, Image hotImage, Brush disabledBrush)
    {
        Style hot = style.Clone();
        hot.BackImage = hotImage;
        AddDisabled(style, disabledBrush);
        style.Hot = hot;
    }

    /// <summary>
    /// Like SetHot, except that Pressed is cloned from the hot variant, so pressing shows the same
    /// image as hovering.
    /// </summary>
    private static void SetHotAsPressed(Style style, Image hotImage, Brush disabledBrush)
    {
        Style hot = style.Clone();
        hot.BackImage = hotImage;
        AddDisabled(style, disabledBrush);
        style.Hot = hot;
        style.Pressed = hot.Clone();
    }

    /// <summary>
    /// Hot and pressed are cloned before anything else changes. A null disabledBrush skips
    /// AddDisabled entirely, so no Disabled variant is made. A non-null foreBrush is assigned only
    /// to style itself, after the clones are taken.
    /// </summary>
    private static void SetHotPressed(Style style, Image hotImage, Image pressedImage, Brush disabledBrush, Brush foreBrush = null)
    {
        Style hot = style.Clone();
        hot.BackImage = hotImage;
        Style pressed = style.Clone();
        pressed.BackImage = pressedImage;
        if (disabledBrush != null)
            AddDisabled(style, disabledBrush);
        if (foreBrush != null)
            style.ForeBrush = foreBrush;
        style.Hot = hot;
        style.Pressed = pressed;
    }

    /// <summary>
    /// Builds toggle states without changing the normal or hot image: pressed and hotPressed both
    /// receive pressedImage. A null disabledBrush leaves the style without a Disabled variant.
    /// </summary>
    private static void SetToggleImages(Style style, Image pressedImage, Brush disabledBrush)
    {
        Style hot = style.Clone();
        Style pressed = style.Clone();
        Style hotPressed = style.Clone();
        pressed.BackImage = pressedImage;
        hotPressed.BackImage = pressedImage;
        if (disabledBrush != null)
            AddDisabled(style, disabledBrush);
        style.Hot = hot;
        style.Pressed = pressed;
        style.HotPressed = hotPressed;
    }

    /// <summary>
    /// Unlike SetToggleImages, Disabled is always created, even when disabledBrush is null, and it
    /// receives disabledImage. The clones are taken before normalImage is assigned to style, and
    /// Hot gets no image assignment.
    /// </summary>
    private static void SetToggleStates(Style style, Image normalImage, Image pressedImage, Image hotPressedImage, Image disabledImage, Brush disabledBrush)
    {
        Style hot = style.Clone();
        Style pressed = style.Clone();
        Style hotPressed = style.Clone();
        pressed.BackImage = pressedImage;
        hotPressed.BackImage = hotPressedImage;
        style.Disabled = style.Clone();
        style.BackImage = normalImage;
        style.Disabled.BackImage = disabledImage;
        style.Disabled.ForeBrush = disabledBrush;
        style.Hot = hot;
        style.Pressed = pressed;
        style.HotPressed = hotPressed;
    }

    protected override string ComponentType
    {
        // Fixed component type string this theme reports to its base class.
        get { return "C1Ribbon"; }
    }

    internal VisualStyle VisualStyle
    {
        get { return visualStyle; }
    }

    internal bool IsClassicLayout
    {
        // Computed from visualStyle on every read rather than stored; IsAltLayout below does the
        // same with the Office 2010 test.
        get { return RibbonUtilities.IsOffice2007Style(visualStyle); }
    }

    internal bool IsAltLayout
    {
        get { return RibbonUtilities.IsOffice2010Style(visualStyle); }
    }

    /// <summary>
    /// Casts the state straight to an array index. A CheckBoxState value from 1 to 12 returns the
    /// cached image, a value of 0 returns null, and anything above 12 throws
    /// IndexOutOfRangeException.
    /// </summary>
    internal Image GetCheckBoxImage(System.Windows.Forms.VisualStyles.CheckBoxState state)
    {
        return checkBoxImages[(int)state];
    }

    internal Image PlainBackground { get { return plainBackground; } }
    internal Image SplitButtonLightHot { get { return splitButtonLightHot; } }
    internal Image SplitLargeDropDownLightHot { get { return splitLargeDropDownLightHot; } }
    internal Image PlainButton { get { return plainButton; } }
    internal Image SplitButtonAltLightHot { get { return splitButtonAltLightHot; } }
    internal Image PressedDisabledButton { get { return pressedDisabledButton; } }
    internal Image PressedDisabledButtonNoImage { get { return pressedDisabledButtonNoImage; } }
    internal Image PressedRtlDisabledButtonNoImage { get { return pressedRtlDisabledButtonNoImage; } }
    internal Image ToolBarOuterNormal { get { return toolBarOuterNormal; } }
    internal Image ToolBarOuterNormalLast { get { return toolBarOuterNormalLast; } }
    internal Image ToolBarOuterNormalMiddle { get { return toolBarOuterNormalMiddle; } }
    internal Image ToolBarOuterNormalSingle { get { return toolBarOuterNormalSingle; } }
    internal Image ToolBarOuterLightHotFirst { get { return toolBarOuterLightHotFirst; } }
    internal Image ToolBarOuterLightHotLast { get { return toolBarOuterLightHotLast; } }
    internal Image ToolBarOuterLightHotMiddle { get { return toolBarOuterLightHotMiddle; } }
    internal Image ToolBarOuterLightHotSingle { get { return toolBarOuterLightHotSingle; } }
    internal Image ToolBarSplitButtonFirst { get { return toolBarSplitButtonFirst; } }
    internal Image ToolBarSplitButtonMiddle { get { return toolBarSplitButtonMiddle; } }
    internal Image MdiCloseButton { get { return mdiCloseButton; } }
    internal Image MdiMinimizeButton { get { return mdiMinimizeButton; } }
    internal Image MdiRestoreButton { get { return mdiRestoreButton; } }
    internal Image MdiCloseButtonFlipped { get { return mdiCloseButtonFlipped; } }
    internal Image MdiMinimizeButtonFlipped { get { return mdiMinimizeButtonFlipped; } }
    internal Image MdiRestoreButtonFlipped { get { return mdiRestoreButtonFlipped; } }
    /// <summary>
    /// Unlike the field-backed properties around it, this one and ThemeSeparatorImage call into
    /// themeImages on every read.
    /// </summary>
    internal Image ThemeDefaultImage { get { return themeImages.GetDefaultImage(); } }
    internal Image ThemeSeparatorImage { get { return themeImages.GetSeparatorImage(); } }
    internal Image FallbackImage { get { return fallbackImage; } }
    internal Image DropDownArrow { get { return dropDownArrow; } }
    internal Image DropDownArrowSplitHotOnQat { get { return dropDownArrowSplitHotOnQat; } }
    internal Image DropDownArrowDisabled { get { return dropDownArrowDisabled; } }
    internal Image DropDownArrowHotPressed { get { return dropDownArrowHotPressed; } }
    internal Image ScrollBarButton { get { return scrollBarButton; } }
    internal Image ScrollBarButtonHot { get { return scrollBarButtonHot; } }
    internal Image ScrollBarThumb { get { return scrollBarThumb; } }
    internal Image ScrollBarThumbHot { get { return scrollBarThumbHot; } }
    internal Image ScrollBarGripper { get { return scrollBarGripper; } }
    internal Image ScrollBarTrack { get { return scrollBarTrack; } }
    internal Image ComboBoxDropDown { get { return comboBoxDropDown; } }
    internal Image ComboBoxDropDownDisabled { get { return comboBoxDropDownDisabled; } }
    internal Image ComboBoxDropDownEditorHot { get { return comboBoxDropDownEditorHot; } }
    internal Image ComboBoxDropDownHot { get { return comboBoxDropDownHot; } }
    internal Image ComboBoxDropDownPressed { get { return comboBoxDropDownPressed; } }
    internal Image ComboBoxArrow { get { return comboBoxArrow; } }
    internal Image ComboBoxArrowDisabled { get { return comboBoxArrowDisabled; } }
    internal Image ComboBoxArrowEditorHot { get { return comboBoxArrowEditorHot; } }
    internal Image ComboBoxArrowHot { get { return comboBoxArrowHot; } }
    internal Image ComboBoxArrowPressed { get { return comboBoxArrowPressed; } }
    internal Image TextAreaNormal { get { return textAreaNormal; } }
    internal Image TextAreaDisabled { get { return textAreaDisabled; } }
    /// <summary>
    /// Returns the active text area image cached from GetTextAreaImage(TextAreaState.Active).
    /// </summary>
    internal Image StyleSpacing { get { return textAreaActive; } }
    internal Image TextAreaOuterNormal { get { return textAreaOuterNormal; } }
    internal Image TextAreaOuterDisabled { get { return textAreaOuterDisabled; } }
    internal Image TextAreaOuterActive { get { return textAreaOuterActive; } }
    internal Image NumericTextAreaNormal { get { return numericTextAreaNormal; } }
    internal Image NumericTextAreaDisabled { get { return numericTextAreaDisabled; } }
    internal Image NumericTextAreaActive { get { return numericTextAreaActive; } }
    internal Image SpinUpHot { get { return spinUpHot; } }
    internal Image SpinUpEditorHot { get { return spinUpEditorHot; } }
    internal Image SpinUpPressed { get { return spinUpPressed; } }
    internal Image SpinDownHot { get { return spinDownHot; } }
    internal Image SpinDownEditorHot { get { return spinDownEditorHot; } }
    internal Image SpinDownPressed { get { return spinDownPressed; } }
    internal Image KeyTipBackground { get { return keyTipBackground; } }
    internal Image KeyTipBackgroundDisabled { get { return keyTipBackgroundDisabled; } }
    internal Image KeyTipBackgroundLayered { get { return keyTipBackgroundLayered; } }
    internal Image ThemeBackdropImage { get { return themeImages.GetBackdropImage(); } }
    internal Image ThemeHeaderImage { get { return themeImages.GetHeaderImage(); } }
    internal Image ThemeFooterImage { get { return themeImages.GetFooterImage(); } }

    /// <summary>
    /// Looked up from RibbonThemeResources on each read for this theme's style; the two properties
    /// below follow the same pattern with the child-form and inactive-form lookups.
    /// </summary>
    internal Color ThemeAccentColor
    {
        get { return RibbonThemeResources.ParentFormTextColor(visualStyle); }
    }

    internal Color ThemeBorderColor
    {
        get { return RibbonThemeResources.ChildFormTextColor(visualStyle); }
    }

    internal Color ThemeHighlightColor
    {
        get { return RibbonThemeResources.InactiveFormTextColor(visualStyle); }
    }

    /// <summary>
    /// Allocates one brush slot for each ThemeTextBrush name, then fills all eight for the current
    /// style. The three Office 2007 styles go through SetOffice2007TextBrushes with a per-style
    /// color lookup; the others use fixed colors. A style with no case here leaves every slot null,
    /// and GetTextBrush then returns null.
    /// </summary>
    private void InitTextBrushes()
    {
        textBrushes = new Brush[Enum.GetNames(typeof(ThemeTextBrush)).Length];
        switch (visualStyle)
        {
            case VisualStyle.Office2007Black:
                SetOffice2007TextBrushes(ThemeImages.b);
                break;
            case VisualStyle.Office2007Blue:
                SetOffice2007TextBrushes(ThemeImages.c);
                break;
            case VisualStyle.Office2007Silver:
                SetOffice2007TextBrushes(ThemeImages.d);
                break;
            case VisualStyle.Office2010Black:
                SetTextBrush(ThemeTextBrush.DefaultInner, Brushes.Black);
                // Office 2010 Black is the one non-2007 style whose outer text brush differs from
                // the inner one, (226, 226, 226) against black.
                SetTextBrush(ThemeTextBrush.DefaultOuter, new SolidBrush(Color.FromArgb(226, 226, 226)));
                SetTextBrush(ThemeTextBrush.DefaultTextBox, Brushes.Black);
                SetTextBrush(ThemeTextBrush.Disabled, new SolidBrush(Color.FromArgb(94, 94, 94)));
                SetTextBrush(ThemeTextBrush.GroupLabel, new SolidBrush(Color.FromArgb(36, 36, 36)));
                SetTextBrush(ThemeTextBrush.TextArea, new SolidBrush(Color.FromArgb(204, 204, 204)));
                SetTextBrush(ThemeTextBrush.TextAreaDisabled, new SolidBrush(Color.FromArgb(176, 176, 176)));
                SetTextBrush(ThemeTextBrush.TextAreaHot, Brushes.White);
                break;
            case VisualStyle.Office2010Blue:
                SetTextBrush(ThemeTextBrush.DefaultInner, new SolidBrush(Color.FromArgb(30, 57, 91)));
                // DefaultOuter is set to the same brush object as DefaultInner, so DefaultInner
                // must be assigned first; otherwise this reads a null slot. Windows 7 and Office
                // 2010 Silver below share brushes the same way.
                SetTextBrush(ThemeTextBrush.DefaultOuter, GetTextBrush(ThemeTextBrush.DefaultInner));
                SetTextBrush(ThemeTextBrush.DefaultTextBox, Brushes.Black);
                SetTextBrush(ThemeTextBrush.Disabled, new SolidBrush(Color.FromArgb(135, 146, 159)));
                SetTextBrush(ThemeTextBrush.GroupLabel, new SolidBrush(Color.FromArgb(56, 78, 115)));
                SetTextBrush(ThemeTextBrush.TextArea, new SolidBrush(Color.FromArgb(237, 245, 253)));
                SetTextBrush(ThemeTextBrush.TextAreaDisabled, new SolidBrush(Color.FromArgb(237, 245, 253)));
                SetTextBrush(ThemeTextBrush.TextAreaHot, Brushes.White);
                break;
            case VisualStyle.Office2010Silver:
                SetTextBrush(ThemeTextBrush.DefaultInner, new SolidBrush(Color.FromArgb(59, 59, 59)));
                SetTextBrush(ThemeTextBrush.DefaultOuter, GetTextBrush(ThemeTextBrush.DefaultInner));
                SetTextBrush(ThemeTextBrush.DefaultTextBox, Brushes.Black);
                SetTextBrush(ThemeTextBrush.Disabled, new SolidBrush(Color.FromArgb(152, 152, 152)));
                SetTextBrush(ThemeTextBrush.GroupLabel, new SolidBrush(Color.FromArgb(102, 109, 124)));
                SetTextBrush(ThemeTextBrush.TextArea, new SolidBrush(Color.FromArgb(254, 254, 254)));
                SetTextBrush(ThemeTextBrush.TextAreaDisabled, new SolidBrush(Color.FromArgb(250, 250, 250)));
                SetTextBrush(ThemeTextBrush.TextAreaHot, Brushes.White);
                break;
            case VisualStyle.Windows7:
                SetTextBrush(ThemeTextBrush.DefaultInner, new SolidBrush(Color.FromArgb(30, 57, 91)));
                SetTextBrush(ThemeTextBrush.DefaultOuter, GetTextBrush(ThemeTextBrush.DefaultInner));
                SetTextBrush(ThemeTextBrush.DefaultTextBox, new SolidBrush(Color.FromArgb(19, 37, 64)));
                SetTextBrush(ThemeTextBrush.Disabled, new SolidBrush(Color.FromArgb(141, 141, 141)));
                SetTextBrush(ThemeTextBrush.GroupLabel, new SolidBrush(Color.FromArgb(115, 131, 153)));
                SetTextBrush(ThemeTextBrush.TextArea, new SolidBrush(Color.FromArgb(243, 247, 252)));
                SetTextBrush(ThemeTextBrush.TextAreaDisabled, new SolidBrush(Color.FromArgb(250, 250, 250)));
                SetTextBrush(ThemeTextBrush.TextAreaHot, Brushes.White);
                break;
        }
    }

    /// <summary>
    /// Fills all eight ThemeTextBrush slots with new SolidBrush objects, each colored by passing
    /// the matching ThemeBrushColor to getColor; for example DefaultInner takes the color returned
    /// for ThemeBrushColor.InnerText.
    /// </summary>
    private void SetOffice2007TextBrushes(Func<ThemeBrushColor, Color> getColor)
    {
        SetTextBrush(ThemeTextBrush.DefaultInner, new SolidBrush(getColor(ThemeBrushColor.InnerText)));
        SetTextBrush(ThemeTextBrush.DefaultOuter, new SolidBrush(getColor(ThemeBrushColor.OuterText)));
        SetTextBrush(ThemeTextBrush.DefaultTextBox, new SolidBrush(getColor(ThemeBrushColor.TextBoxText)));
        SetTextBrush(ThemeTextBrush.Disabled, new SolidBrush(getColor(ThemeBrushColor.DisabledText)));
        SetTextBrush(ThemeTextBrush.GroupLabel, new SolidBrush(getColor(ThemeBrushColor.GroupLabelText)));
        SetTextBrush(ThemeTextBrush.TextArea, new SolidBrush(getColor(ThemeBrushColor.TextArea)));
        SetTextBrush(ThemeTextBrush.TextAreaDisabled, new SolidBrush(getColor(ThemeBrushColor.TextAreaDisabled)));
        SetTextBrush(ThemeTextBrush.TextAreaHot, new SolidBrush(getColor(ThemeBrushColor.TextAreaHot)));
    }

    /// <summary>
    /// Returns the slot for the given value, or null if it was never set. The table mixes shared
    /// system brushes from the Brushes class with brushes created here.
    /// </summary>
    internal Brush GetTextBrush(ThemeTextBrush brush)
    {
        return textBrushes[(int)brush];
    }

    private void SetTextBrush(ThemeTextBrush brush, Brush value)
    {
        textBrushes[(int)brush] = value;
    }

    /// <summary>
    /// Each indexer reads or writes its family's array at the enum's integer value. A value outside
    /// the array throws IndexOutOfRangeException, and the setter replaces the entry built by the
    /// constructor.
    /// </summary>
    internal Style this[RibbonStyles styleElement]
    {
        get { return ribbonStyles[(int)styleElement]; }
        set { ribbonStyles[(int)styleElement] = value; }
    }

    internal Style this[GroupStyles styleElement]
    {
        get { return groupStyles[(int)styleElement]; }
        set { groupStyles[(int)styleElement] = value; }
    }

    internal Style this[ToolBarStyles styleElement]
    {
        get { return toolBarStyles[(int)styleElement]; }
        set { toolBarStyles[(int)styleElement] = value; }
    }

    internal Style this[OuterStyles styleElement]
    {
        get { return outerStyles[(int)styleElement]; }
        set { outerStyles[(int)styleElement] = value; }
    }

    internal Style this[StatusBarStyles styleElement]
    {
        get { return statusBarStyles[(int)styleElement]; }
        set { statusBarStyles[(int)styleElement] = value; }
    }

    internal Style this[ComboTextStyles styleElement]
    {
        get { return comboTextStyles[(int)styleElement]; }
        set { comboTextStyles[(int)styleElement] = value; }
    }

    internal Style this[DropDownStyles styleElement]
    {
        get { return dropDownStyles[(int)styleElement]; }
        set { dropDownStyles[(int)styleElement] = value; }
    }

    internal Style this[AppMenuStyles styleElement]
    {
        get { return appMenuStyles[(int)styleElement]; }
        set { appMenuStyles[(int)styleElement] = value; }
    }

    internal Style this[AppSubMenuStyles styleElement]
    {
        get { return appSubMenuStyles[(int)styleElement]; }
        set { appSubMenuStyles[(int)styleElement] = value; }
    }

    internal Style this[ListItemStyles styleElement]
    {
        get { return listItemStyles[(int)styleElement]; }
        set { listItemStyles[(int)styleElement] = value; }
    }

    internal Style this[TrackBarStyles styleElement]
    {
        get { return trackBarStyles[(int)styleElement]; }
        set { trackBarStyles[(int)styleElement] = value; }
    }

    internal Style this[ProgressBarStyles styleElement]
    {
        get { return progressBarStyles[(int)styleElement]; }
        set { progressBarStyles[(int)styleElement] = value; }
    }

    internal Style this[GalleryStyles styleElement]
    {
        get { return galleryStyles[(int)styleElement]; }
        set { galleryStyles[(int)styleElement] = value; }
    }

    internal Style this[CalendarStyles styleElement]
    {
        get { return calendarStyles[(int)styleElement]; }
        set { calendarStyles[(int)styleElement] = value; }
    }
}
