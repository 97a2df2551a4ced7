// Missing part of 029_C1Ribbon: the localizable strings of the ribbon (C1.Win.C1Ribbon.Localization).
// Each string is looked up in the ResourceManager that an application may assign, by
// "Class.Name"; without one, the English text made from the name is used.
using System;
using System.Globalization;
using System.Reflection;
using System.Resources;
using C1.Win.Localization;

namespace C1.Win.C1Ribbon.Localization
{
    [AttributeUsage(AttributeTargets.All)]
    internal class C1DescriptionAttribute : C1.Win.Localization.C1DescriptionAttribute
    {
        /// <summary>
        /// With a single argument the description is passed twice, as key and as text, so the
        /// English wording itself becomes the key; rewording the sentence therefore also changes
        /// the key argument that the base constructor receives.
        /// </summary>
        public C1DescriptionAttribute(string description) : base(typeof(DesignStrings), description, description) { }
        /// <summary>
        /// Key and English text are given separately and still resolved against DesignStrings, so
        /// the wording can be changed while the key the base receives stays the same.
        /// </summary>
        public C1DescriptionAttribute(string key, string description) : base(typeof(DesignStrings), key, description) { }
        /// <summary>
        /// The overloads taking a Type let a description be looked up in a strings class other than
        /// DesignStrings, such as Strings. This one and the next pass the same three values to the
        /// same base constructor in the same order; they differ only in where the Type sits in the
        /// argument list.
        /// </summary>
        public C1DescriptionAttribute(string key, string description, Type stringsType) : base(stringsType, key, description) { }
        /// <summary>
        /// Type-first spelling of the overload above: C1Description(typeof(Strings), "k", "text")
        /// and C1Description("k", "text", typeof(Strings)) reach the base with identical arguments.
        /// </summary>
        public C1DescriptionAttribute(Type stringsType, string key, string description) : base(stringsType, key, description) { }
    }

    /// <summary>
    /// Category counterpart of C1DescriptionAttribute. Both of its constructors pass
    /// typeof(DesignStrings), so through this type a category is always resolved against
    /// DesignStrings and can never be pointed at another strings class.
    /// </summary>
    [AttributeUsage(AttributeTargets.All)]
    internal class C1CategoryAttribute : C1.Win.Localization.C1CategoryAttribute
    {
        /// <summary>
        /// Hands only the category name to the base's two-argument form. Unlike the one-argument
        /// description constructor, it does not pass the name as an explicit key, so how a key is
        /// chosen in that case is left to the base class.
        /// </summary>
        public C1CategoryAttribute(string categoryName) : base(typeof(DesignStrings), categoryName) { }
        /// <summary>
        /// Explicit key plus English category name, both resolved against DesignStrings; the name
        /// can be reworded without changing the key passed on.
        /// </summary>
        public C1CategoryAttribute(string key, string categoryName) : base(typeof(DesignStrings), key, categoryName) { }
    }

    /// <summary>Design-time strings.</summary>
    public static class DesignStrings
    {
        /// <summary>
        /// Static auto-property, null until an application assigns it, with a single per-AppDomain
        /// value shared by every reader of DesignStrings. It is independent of
        /// Strings.ResourceManager, so design-time and run-time texts can come from different
        /// resources, and setting one leaves the other unset.
        /// </summary>
        public static ResourceManager ResourceManager { get; set; }
        /// <summary>
        /// Every member below has the same shape: an expression-bodied getter that calls
        /// StringsManager.GetString with its own MethodBase and an English fallback. The getter
        /// runs on each read and stores nothing in a field, so nothing is cached here and each read
        /// asks StringsManager anew, even after a ResourceManager has been set or replaced.
        /// </summary>
        public static class MiscStrings
        {
            /// <summary>
            /// Inside a property getter, MethodBase.GetCurrentMethod() returns the property's get
            /// accessor, here get_AboutC1StatusBar, whose DeclaringType is
            /// DesignStrings.MiscStrings. That accessor is what identifies the entry, so renaming
            /// the property, or moving it into another nested class, changes what is looked up
            /// while the fallback literal stays as written.
            /// </summary>
            public static string AboutC1StatusBar => StringsManager.GetString(MethodBase.GetCurrentMethod(), "About C1 Status Bar");
            /// <summary>
            /// Trace: reading AboutC1Ribbon runs get_AboutC1Ribbon, which passes that accessor
            /// together with "About C1Ribbon". This fallback keeps "C1Ribbon" as one word while the
            /// line above splits it into "C1 Status Bar", so each fallback is a literal written per
            /// property, not text produced by splitting the name at run time.
            /// </summary>
            public static string AboutC1Ribbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "About C1Ribbon");
            public static string Actions => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Actions");
            /// <summary>
            /// The Add... entries hold one text per kind of item. A new kind needs its own
            /// property, and a translated entry has to match the property name, not the fallback
            /// text.
            /// </summary>
            public static string AddButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Button");
            public static string AddCheckBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Check Box");
            public static string AddColorPicker => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Color Picker");
            public static string AddComboBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Combo Box");
            public static string AddContextualTabGroup => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Contextual Tab Group");
            public static string AddControlHost => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Control Host");
            public static string AddDatePicker => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Date Picker");
            public static string AddFontComboBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Font Combo Box");
            public static string AddGallery => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Gallery");
            public static string AddGroup => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Group");
            public static string AddLabel => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Label");
            public static string AddLauncherButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Launcher Button");
            public static string AddMenu => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Menu");
            public static string AddNumericBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Numeric Box");
            public static string AddProgressBar => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Progress Bar");
            public static string AddSeparator => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Separator");
            public static string AddSplitButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Split Button");
            public static string AddTab => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Tab");
            public static string AddTextBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Text Box");
            public static string AddTimePicker => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Time Picker");
            public static string AddToHotItemList => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add To Hot Item List");
            public static string AddToQuickAccessToolbar => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add To Quick Access Toolbar");
            public static string AddToggleButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Toggle Button");
            public static string AddToolBar => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Tool Bar");
            public static string AddTrackBar => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add Track Bar");
            /// <summary>
            /// AddingControlHost and AddControlHost are distinct accessors and so distinct entries,
            /// even though their fallbacks differ only by "Adding" versus "Add".
            /// </summary>
            public static string AddingControlHost => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Adding Control Host");
            /// <summary>
            /// The Amp... fallbacks keep the prefix as a plain word, for example "Amp Alphabetic",
            /// and contain no ampersand; AmpCategorized, AmpDescription and AmpReset below follow
            /// the same pattern.
            /// </summary>
            public static string AmpAlphabetic => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Amp Alphabetic");
            public static string AmpCategorized => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Amp Categorized");
            public static string AmpDescription => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Amp Description");
            public static string AmpReset => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Amp Reset");
            /// <summary>
            /// With the fallback in use, this message is the bare "Bad Ribbon Xml". BadSbXml below
            /// is its counterpart, with "Sb" kept as it stands.
            /// </summary>
            public static string BadRibbonXml => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Bad Ribbon Xml");
            public static string BadSbXml => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Bad Sb Xml");
            public static string C1StatusBarDesigner => StringsManager.GetString(MethodBase.GetCurrentMethod(), "C1 Status Bar Designer");
            public static string Cancel => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Cancel");
            public static string CannotChangeImage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Cannot Change Image");
            public static string ChangeImage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Change Image");
            public static string ChangeVisualStyle => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Change Visual Style");
            /// <summary>
            /// The fallbacks mirror the name even where punctuation is dropped: "Class Name Cant Be
            /// Empty" has no apostrophe, and the same holds for TypeDoesntDeriveFromControlHost
            /// further down.
            /// </summary>
            public static string ClassNameCantBeEmpty => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Class Name Cant Be Empty");
            public static string ClassNameMustIncludeNamespace => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Class Name Must Include Namespace");
            public static string ClassNameOfControlHost => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Class Name Of Control Host");
            public static string ColorScheme => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Color Scheme");
            public static string ContextualColor => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Contextual Color");
            public static string Copy => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Copy");
            public static string CopyFailed => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Copy Failed");
            /// <summary>
            /// The ...Colon names fall back to the word itself, giving "Cue Banner Colon" rather
            /// than "Cue Banner:". LabelColon, TextColon, ToolTipColon and VisualStyleColon follow
            /// the same pattern.
            /// </summary>
            public static string CueBannerColon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Cue Banner Colon");
            public static string Cut => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Cut");
            public static string CutFailed => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Cut Failed");
            public static string Delete => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Delete");
            /// <summary>
            /// Copy, Cut, Delete and Paste each have a ...Failed partner. Each partner is a
            /// separate property and therefore a separate entry, so translating one does not
            /// translate the other.
            /// </summary>
            public static string DeleteFailed => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Delete Failed");
            public static string EditContextTabCaption => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Edit Context Tab Caption");
            public static string EditGroupCaption => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Edit Group Caption");
            public static string EditItemLabel => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Edit Item Label");
            public static string EditItemText => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Edit Item Text");
            public static string EditTabCaption => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Edit Tab Caption");
            public static string Editable => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Editable");
            public static string EnableSmartDesigner => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Enable Smart Designer");
            public static string HideShowItems => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Hide Show Items");
            public static string HideTabHeaderRow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Hide Tab Header Row");
            public static string HorizontalAlignment => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Horizontal Alignment");
            public static string Image => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Image");
            public static string ImageFileMask => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Image File Mask");
            public static string Import => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Import");
            public static string InvalidImageFile => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Invalid Image File");
            public static string LabelColon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Label Colon");
            public static string LargeImage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Large Image");
            public static string LoadRibbonTemplate => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Load Ribbon Template");
            public static string LoadSbTemplate => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Load Sb Template");
            public static string MaxTextLength => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Max Text Length");
            /// <summary>
            /// Declared among the M entries, yet the lookup goes by the accessor alone, so the
            /// order of declarations in this class has no effect on which text is returned.
            /// </summary>
            public static string C1RibbonDesigner => StringsManager.GetString(MethodBase.GetCurrentMethod(), "C1Ribbon Designer");
            public static string MiscSettings => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Misc Settings");
            public static string Miscellaneous => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Miscellaneous");
            public static string ModifyStateOfCheckBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Modify State Of Check Box");
            public static string ModifyToolTip => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Modify Tool Tip");
            public static string NoCtorWithoutParameters => StringsManager.GetString(MethodBase.GetCurrentMethod(), "No Ctor Without Parameters");
            /// <summary>
            /// Ok and Cancel fall back to "Ok" and "Cancel" verbatim, since a one-word name has
            /// nothing to split.
            /// </summary>
            public static string Ok => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Ok");
            public static string Paste => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Paste");
            public static string PasteFailed => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Paste Failed");
            public static string Preview => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Preview");
            public static string Properties => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Properties");
            /// <summary>
            /// "Qat" is kept as it stands in both the name and the fallback ("Qat Location"), as it
            /// is in RemoveFromQat below.
            /// </summary>
            public static string QatLocation => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Qat Location");
            public static string RemoveFromHot => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Remove From Hot");
            /// <summary>
            /// A property named RemoveFromQat also exists in Strings.RibbonCustomization. The two
            /// accessors have different declaring types, so they are separate entries that happen
            /// to share the same fallback text.
            /// </summary>
            public static string RemoveFromQat => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Remove From Qat");
            public static string RemoveLauncherButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Remove Launcher Button");
            public static string ResetProperties => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Reset Properties");
            public static string SaveRibbonTemplate => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Save Ribbon Template");
            public static string SaveSbTemplate => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Save Sb Template");
            /// <summary>
            /// Different from Strings.MiscStrings.SbLeftPaneItemsCE: the CE suffix makes a
            /// different property name and therefore a different entry, and the two are also
            /// declared in different classes.
            /// </summary>
            public static string SbLeftPaneItems => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Sb Left Pane Items");
            public static string SbRightPaneItems => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Sb Right Pane Items");
            public static string SelectImage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Select Image");
            public static string SmallImage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Small Image");
            public static string SwitchTabPage => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Switch Tab Page");
            public static string TextAreaWidth => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text Area Width");
            public static string TextColon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text Colon");
            public static string TextSettings => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text Settings");
            public static string ToolTipColon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tool Tip Colon");
            public static string ToolTipEditor => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tool Tip Editor");
            public static string TypeDoesntDeriveFromControlHost => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Type Doesnt Derive From Control Host");
            public static string TypeNotFound => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Type Not Found");
            public static string TypeResolutionNotAvailable => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Type Resolution Not Available");
            public static string UnableToChange => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Unable To Change");
            public static string UnableToModifyToolTip => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Unable To Modify Tool Tip");
            public static string VisualStyle => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Visual Style");
            public static string VisualStyleColon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Visual Style Colon");
            /// <summary>
            /// As with ImageFileMask above, the fallback is the split name, "Xml File Mask", and
            /// contains no file pattern.
            /// </summary>
            public static string XmlFileMask => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Xml File Mask");
        }
    }

    /// <summary>Run-time strings, one class per group.</summary>
    public static class Strings
        {
        /// <summary>
        /// Run-time counterpart of DesignStrings.ResourceManager. It is static, null until
        /// assigned, shared by every reader of the nested classes below, and independent of the
        /// design-time property.
        /// </summary>
        public static ResourceManager ResourceManager { get; set; }
        /// <summary>
        /// Each nested class below is the declaring type of its accessors, so the class a property
        /// sits in is part of what identifies its entry. Calendar holds the texts named for month,
        /// year and today navigation.
        /// </summary>
        public static class Calendar
        {
            /// <summary>
            /// NextMonth, NextYear and their Previous... partners are four separate entries, so
            /// each of the four needs its own translated entry.
            /// </summary>
            public static string NextMonth => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Next Month");
            public static string NextYear => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Next Year");
            public static string PreviousMonth => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Previous Month");
            public static string PreviousYear => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Previous Year");
            public static string Today => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Today");
        }
        /// <summary>
        /// The plain entries and their ...WithHotkey or ...WithDescription variants are separate
        /// properties, so they are separate entries. Their fallbacks carry only the split name,
        /// with no hotkey marker and no {0}-style placeholder for a description.
        /// </summary>
        public static class ColorPickerStrings
        {
            public static string Automatic => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Automatic");
            public static string AutomaticWithHotkey => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Automatic With Hotkey");
            public static string ColorWithDescription => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Color With Description");
            public static string DarkerColor => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Darker Color");
            public static string DarkerColorWithDescription => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Darker Color With Description");
            public static string LighterColor => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Lighter Color");
            public static string LighterColorWithDescription => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Lighter Color With Description");
            public static string MoreColors => StringsManager.GetString(MethodBase.GetCurrentMethod(), "More Colors");
            public static string MoreColorsWithHotkey => StringsManager.GetString(MethodBase.GetCurrentMethod(), "More Colors With Hotkey");
            public static string StandardColors => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Standard Colors");
            public static string ThemeColors => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Theme Colors");
        }
        /// <summary>
        /// One entry per color name. The set is fixed by these declarations, so a color with no
        /// property here has no localizable name in this class.
        /// </summary>
        public static class Colors
        {
            public static string Aqua => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Aqua");
            public static string Black => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Black");
            public static string Blue => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Blue");
            public static string BlueGray => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Blue Gray");
            public static string BrightGreen => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Bright Green");
            public static string Brown => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Brown");
            public static string DarkBlue => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Blue");
            public static string DarkGreen => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Green");
            public static string DarkPurple => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Purple");
            public static string DarkRed => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Red");
            public static string DarkTeal => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Teal");
            public static string DarkYellow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Dark Yellow");
            public static string Gold => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gold");
            /// <summary>
            /// Gray25, Gray50 and Gray80 keep their digits joined to the word in the fallback, for
            /// example "Gray25", just as Accent1 and Text1 do in OfficeColorDescriptions.
            /// </summary>
            public static string Gray25 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gray25");
            public static string Gray50 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gray50");
            public static string Gray80 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gray80");
            public static string Green => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Green");
            public static string IceBlue => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Ice Blue");
            public static string Indigo => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Indigo");
            public static string Lavender => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Lavender");
            public static string LightBlue => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Light Blue");
            public static string LightGreen => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Light Green");
            public static string LightTurquoise => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Light Turquoise");
            public static string LightYellow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Light Yellow");
            public static string Lime => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Lime");
            public static string OliveGreen => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Olive Green");
            public static string Orange => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Orange");
            public static string Periwinkle => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Periwinkle");
            public static string Pink => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Pink");
            public static string Plum => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Plum");
            public static string Purple => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Purple");
            public static string Red => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Red");
            public static string Rose => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Rose");
            public static string SkyBlue => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Sky Blue");
            public static string Tan => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tan");
            public static string Teal => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Teal");
            public static string Turquoise => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Turquoise");
            public static string Violet => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Violet");
            public static string White => StringsManager.GetString(MethodBase.GetCurrentMethod(), "White");
            public static string Yellow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Yellow");
        }
        /// <summary>
        /// Shares the simple name MiscStrings with DesignStrings.MiscStrings. As declared, no
        /// property name appears in both classes, so keys of the Class.Name form stay distinct;
        /// adding a Label property to the other class would give the same Class.Name as Label here.
        /// </summary>
        public static class MiscStrings
        {
            /// <summary>
            /// The CE suffix is used as it stands and appears as a separate word in fallbacks such
            /// as "App Menu Bottom CE".
            /// </summary>
            public static string AppMenuBottomCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "App Menu Bottom CE");
            public static string AppMenuLeftCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "App Menu Left CE");
            public static string AppMenuRightCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "App Menu Right CE");
            public static string BottomToolBarItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Bottom Tool Bar Items CE");
            public static string CollectionCantContainType => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Collection Cant Contain Type");
            public static string ComboBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Combo Box");
            public static string ComboBoxItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Combo Box Items CE");
            public static string ComboBoxMenuCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Combo Box Menu CE");
            public static string ConfigToolBarItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Config Tool Bar Items CE");
            public static string DatePicker => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Date Picker");
            public static string FontComboBoxMenuCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Font Combo Box Menu CE");
            public static string Gallery => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gallery");
            public static string GalleryItem => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gallery Item");
            public static string GalleryItemNotFound => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gallery Item Not Found");
            public static string GalleryItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gallery Items CE");
            public static string GalleryMenuCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gallery Menu CE");
            /// <summary>
            /// Short item-kind names such as Group, Menu and Tab are separate from the Add...
            /// entries in DesignStrings.MiscStrings; Tab here and AddTab there are unrelated
            /// entries.
            /// </summary>
            public static string Group => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Group");
            public static string GroupItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Group Items CE");
            public static string GroupNotDeriveFromRibbonGroup => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Group Not Derive From Ribbon Group");
            /// <summary>
            /// This fallback, like those of MustBeGreaterOrEqual and MustBeLessOrEqual, contains no
            /// {0}-style placeholder, so formatting the fallback with a value inserts nothing.
            /// </summary>
            public static string IndexOutOfRange => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Index Out Of Range");
            public static string KeysNotShortcut => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Keys Not Shortcut");
            public static string Label => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Label");
            public static string ListItemItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "List Item Items CE");
            public static string Menu => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Menu");
            public static string MenuItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Menu Items CE");
            public static string MustBeGreaterOrEqual => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Must Be Greater Or Equal");
            public static string MustBeLessOrEqual => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Must Be Less Or Equal");
            public static string NumericBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Numeric Box");
            /// <summary>
            /// PaDefault is used as it stands, and its fallback is "Pa Default".
            /// </summary>
            public static string PaDefault => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Pa Default");
            public static string RibbonAppMenuTabInDropDown => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Ribbon App Menu Tab In Drop Down");
            public static string RibbonItemNotFound => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Ribbon Item Not Found");
            public static string SbLeftPaneItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Sb Left Pane Items CE");
            public static string SbRightPaneItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Sb Right Pane Items CE");
            public static string SplitButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Split Button");
            public static string SplitButtonItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Split Button Items CE");
            public static string Tab => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tab");
            public static string TabGroup => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tab Group");
            public static string TabNotDeriveFromRibbonTab => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tab Not Derive From Ribbon Tab");
            public static string TextBox => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text Box");
            public static string TimePicker => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Time Picker");
            public static string ToggleButton => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Toggle Button");
            public static string ToggleGroupItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Toggle Group Items CE");
            public static string ToolBarItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Tool Bar Items CE");
            public static string TopToolBarItemsCE => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Top Tool Bar Items CE");
            public static string UnknownItemType => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Unknown Item Type");
            public static string ValueMustBePositive => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Value Must Be Positive");
        }
        /// <summary>
        /// Each numbered slot (Accent1 to Accent6, Background1, Background2, Text1, Text2) is its
        /// own property, giving ten fixed entries; a further slot would need a new property rather
        /// than an index.
        /// </summary>
        public static class OfficeColorDescriptions
        {
            public static string Accent1 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent1");
            public static string Accent2 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent2");
            public static string Accent3 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent3");
            public static string Accent4 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent4");
            public static string Accent5 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent5");
            public static string Accent6 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Accent6");
            public static string Background1 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Background1");
            public static string Background2 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Background2");
            public static string Text1 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text1");
            public static string Text2 => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Text2");
        }
        /// <summary>
        /// Each palette name falls back to itself unchanged, except GrayScale, which is split into
        /// "Gray Scale".
        /// </summary>
        public static class Palettes
        {
            public static string Apex => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Apex");
            public static string Aspect => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Aspect");
            public static string Civic => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Civic");
            public static string Concourse => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Concourse");
            public static string Equity => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Equity");
            public static string Flow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Flow");
            public static string Foundry => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Foundry");
            public static string GrayScale => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Gray Scale");
            public static string Median => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Median");
            public static string Metro => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Metro");
            public static string Module => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Module");
            public static string Office => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Office");
            public static string Opulent => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Opulent");
            public static string Oriel => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Oriel");
            public static string Origin => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Origin");
            public static string Paper => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Paper");
            public static string Solstice => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Solstice");
            public static string Technic => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Technic");
            public static string Trek => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Trek");
            public static string Urban => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Urban");
            public static string Verve => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Verve");
        }
        /// <summary>
        /// ShowAboveRibbon and ShowQatAboveRibbon, like their Below partners, are distinct
        /// properties with distinct entries even though they read alike, so each one is translated
        /// separately.
        /// </summary>
        public static class RibbonCustomization
        {
            public static string AddToQat => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Add To Qat");
            public static string CustomizeQat => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Customize Qat");
            public static string MinimizeRibbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Minimize Ribbon");
            public static string MoreControls => StringsManager.GetString(MethodBase.GetCurrentMethod(), "More Controls");
            public static string RemoveFromQat => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Remove From Qat");
            public static string ShowAboveRibbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Show Above Ribbon");
            public static string ShowBelowRibbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Show Below Ribbon");
            public static string ShowQatAboveRibbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Show Qat Above Ribbon");
            public static string ShowQatBelowRibbon => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Show Qat Below Ribbon");
        }
        /// <summary>
        /// Minimize and MinimizeWindow, and RestoreDown, RestoreUp and RestoreWindow, are separate
        /// entries, so the property a reader asks for decides which translation comes back.
        /// </summary>
        public static class WindowButtons
        {
            public static string Close => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Close");
            public static string Help => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Help");
            public static string Maximize => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Maximize");
            public static string Minimize => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Minimize");
            public static string MinimizeWindow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Minimize Window");
            public static string RestoreDown => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Restore Down");
            public static string RestoreUp => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Restore Up");
            /// <summary>
            /// Like every member here it has no setter, so a text cannot be replaced by assigning
            /// to the property; other texts come only through GetString.
            /// </summary>
            public static string RestoreWindow => StringsManager.GetString(MethodBase.GetCurrentMethod(), "Restore Window");
        }
    }
}
