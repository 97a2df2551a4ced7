// Missing part of 029_C1Ribbon: the event delegates of the ribbon (their EventArgs classes are in the part).
namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Every delegate here follows the .NET event pattern: the object raising the event comes as
    /// sender, and an EventArgs subclass carries the data.
    /// </summary>
    public delegate void RibbonEventHandler(object sender, RibbonEventArgs e);
    public delegate void DrawItemEventHandler(object sender, DrawItemEventArgs e);
    public delegate void MeasureItemEventHandler(object sender, MeasureItemEventArgs e);
    public delegate void GalleryEventHandler(object sender, GalleryEventArgs e);
    public delegate void QatItemsChangedEventHandler(object sender, QatItemsChangedEventArgs e);
    public delegate void ShouldDrawFontEventHandler(object sender, ShouldDrawFontEventArgs e);
    public delegate void SpinButtonClickEventHandler(object sender, SpinButtonClickEventArgs e);
    public delegate void PrepareNumberFormatEventHandler(object sender, PrepareNumberFormatEventArgs e);
    /// <summary>
    /// RibbonDatePicker2 declares its SmallImage event with this type. Its
    /// GetDateFormatPreparingHandler passes that delegate list on to the items, or null when no
    /// handler is attached.
    /// </summary>
    public delegate void PrepareDateTimeFormatEventHandler(object sender, PrepareDateTimeFormatEventArgs e);
    public delegate void ToolTipLinkClickedEventHandler(object sender, ToolTipLinkClickedEventArgs e);
}
