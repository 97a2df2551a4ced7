// Missing halves of 029_C1Ribbon element classes: each class implements AccessibleChild and
// IKeyTipSource under one name per member; the contract also carries the names the other
// classes use, and these halves answer them through the class's own implementation.
using C1.Win.C1Ribbon;

internal partial class DropDownElementBase
{
    /// <summary>
    /// Each string member here returns whatever GetAccessibleKeyboardShortcut returns. The tooltip,
    /// label, proxy text and bh therefore always agree. The cast to AccessibleChild is needed
    /// because an explicit interface member can only be called through the interface type, not
    /// through this.
    /// </summary>
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).GetAccessibleKeyboardShortcut(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).GetAccessibleKeyboardShortcut(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).GetAccessibleKeyboardShortcut(); }
    string AccessibleChild.bh() { return ((AccessibleChild)this).GetAccessibleKeyboardShortcut(); }
    /// <summary>
    /// The four location members pass size and bounds unchanged to CalculatePopupLocation. For the
    /// same arguments they all return the same Point, so popup placement for this class is changed
    /// in that one member only.
    /// </summary>
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalculatePopupLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalculatePopupLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalculatePopupLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.bi(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalculatePopupLocation(size, bounds); }
    /// <summary>
    /// These getters return what CreatePopup returns, null included. Nothing is cached, so each
    /// call runs CreatePopup again.
    /// </summary>
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).CreatePopup(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).CreatePopup(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).CreatePopup(); }
    IKeyTipSource AccessibleChild.bj() { return ((AccessibleChild)this).CreatePopup(); }
    /// <summary>
    /// ds hands the caller's list instance to SetChildrenAccessibleInfo, so any entries that method
    /// adds are visible to the caller of ds afterwards.
    /// </summary>
    void IKeyTipSource.ds(System.Collections.Generic.List<AccessibleChild> children) { ((IKeyTipSource)this).SetChildrenAccessibleInfo(children); }
    /// <summary>
    /// dt adds no work of its own; everything done when the popup closes happens in PopupClosed.
    /// </summary>
    void IKeyTipSource.dt() { ((IKeyTipSource)this).PopupClosed(); }
}

internal partial class MenuListItem
{
    /// <summary>
    /// MenuListItem takes GetProxyText as its single text source. The member every forwarder
    /// targets must be one the class defines itself; if it forwarded back into this group, the
    /// calls would recurse until the stack overflows.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).GetProxyText(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).GetProxyText(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).GetProxyText(); }
    string AccessibleChild.bh() { return ((AccessibleChild)this).GetProxyText(); }
    /// <summary>
    /// GetProxyHintPoint is the only placement routine for a menu item. These four members pass
    /// size and bounds through untouched, so a given pair gives the same point under any of the
    /// five names.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetProxyHintPoint(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetProxyHintPoint(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetProxyHintPoint(size, bounds); }
    System.Drawing.Point AccessibleChild.bi(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetProxyHintPoint(size, bounds); }
    /// <summary>
    /// Each of these returns the object GetProxyReference gives. Asking for a popup, drop-down info
    /// or resizable item yields the same reference, or null if that member returns null.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).GetProxyReference(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).GetProxyReference(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).GetProxyReference(); }
    IKeyTipSource AccessibleChild.bj() { return ((AccessibleChild)this).GetProxyReference(); }
}

internal partial class NumericBoxElement
{
    /// <summary>
    /// NumericBoxElement routes every string name to bh. A screen reader asking for the keyboard
    /// shortcut therefore gets the same text as one asking for the label.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).bh(); }
    /// <summary>
    /// Placement for the numeric box comes from bi alone; size and bounds reach it unchanged.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    /// <summary>
    /// All four IKeyTipSource getters resolve to bj, so a caller sees the same source whichever of
    /// the names it uses.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).bj(); }
}

internal partial class RibbonButtonElement
{
    /// <summary>
    /// RibbonButtonElement follows the same routing as the numeric box: text to bh, locations to
    /// bi, key-tip sources to bj.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).bh(); }
    /// <summary>
    /// The button's popup location is whatever bi computes for the given size and bounds.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    /// <summary>
    /// These getters add nothing to bj's result.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).bj(); }
}

internal partial class RibbonMenuItemButton
{
    /// <summary>
    /// RibbonMenuItemButton answers every text request with GetLabelText. The accessible keyboard
    /// shortcut of such a button is therefore its label text, not a separate shortcut string.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).GetLabelText(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).GetLabelText(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).GetLabelText(); }
    string AccessibleChild.bh() { return ((AccessibleChild)this).GetLabelText(); }
    /// <summary>
    /// CalcLabelLocation is this button's one placement routine, and all four names reach it with
    /// the arguments unchanged.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalcLabelLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalcLabelLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalcLabelLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.bi(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).CalcLabelLocation(size, bounds); }
    /// <summary>
    /// GetResizableItem supplies the key-tip source for every name. A CreatePopup call on this
    /// button returns that same result instead of building anything here.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).GetResizableItem(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).GetResizableItem(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).GetResizableItem(); }
    IKeyTipSource AccessibleChild.bj() { return ((AccessibleChild)this).GetResizableItem(); }
}

internal partial class RibbonTabElement
{
    /// <summary>
    /// RibbonTabElement sends text to bh, locations to bi and key-tip sources to bj, like the
    /// numeric box and the ribbon button.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).bh(); }
    /// <summary>
    /// For a tab, placement is computed only in bi.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    /// <summary>
    /// All four names give bj's result unchanged.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).bj(); }
    /// <summary>
    /// The IKeyTipSource pair is routed the opposite way from DropDownElementBase: here the
    /// descriptive names forward to ds and dt, so for a tab the work lives in ds and dt.
    /// </summary>
    void IKeyTipSource.SetChildrenAccessibleInfo(System.Collections.Generic.List<AccessibleChild> children) { ((IKeyTipSource)this).ds(children); }
    /// <summary>
    /// PopupClosed does nothing beyond calling dt.
    /// </summary>
    void IKeyTipSource.PopupClosed() { ((IKeyTipSource)this).dt(); }
}

internal partial class RibbonTextBoxItem
{
    /// <summary>
    /// RibbonTextBoxItem takes GetDropDownToolTip as its text source. Its label, proxy text and
    /// keyboard shortcut are that tooltip string.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).GetDropDownToolTip(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).GetDropDownToolTip(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).GetDropDownToolTip(); }
    string AccessibleChild.bh() { return ((AccessibleChild)this).GetDropDownToolTip(); }
    /// <summary>
    /// GetDropDownLocation does the placement for the text box item; the other three names pass
    /// size and bounds to it unchanged.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetDropDownLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetDropDownLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetDropDownLocation(size, bounds); }
    System.Drawing.Point AccessibleChild.bi(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).GetDropDownLocation(size, bounds); }
    /// <summary>
    /// GetDropDownInfo supplies the key-tip source under every name, so CreatePopup on this item
    /// returns the drop-down info object.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).GetDropDownInfo(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).GetDropDownInfo(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).GetDropDownInfo(); }
    IKeyTipSource AccessibleChild.bj() { return ((AccessibleChild)this).GetDropDownInfo(); }
}

internal partial class TimePickerElement
{
    /// <summary>
    /// TimePickerElement uses bh for text, bi for locations and bj for key-tip sources, like the
    /// button and tab elements.
    /// </summary>
    string AccessibleChild.GetAccessibleKeyboardShortcut() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetDropDownToolTip() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetLabelText() { return ((AccessibleChild)this).bh(); }
    string AccessibleChild.GetProxyText() { return ((AccessibleChild)this).bh(); }
    /// <summary>
    /// For the same size and bounds, all four location names return the point bi computes.
    /// </summary>
    System.Drawing.Point AccessibleChild.CalculatePopupLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetDropDownLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.CalcLabelLocation(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    System.Drawing.Point AccessibleChild.GetProxyHintPoint(System.Drawing.Size size, System.Drawing.Rectangle bounds) { return ((AccessibleChild)this).bi(size, bounds); }
    /// <summary>
    /// These four getters add no logic; bj alone decides which IKeyTipSource, or null, the time
    /// picker hands out.
    /// </summary>
    IKeyTipSource AccessibleChild.CreatePopup() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetDropDownInfo() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetProxyReference() { return ((AccessibleChild)this).bj(); }
    IKeyTipSource AccessibleChild.GetResizableItem() { return ((AccessibleChild)this).bj(); }
}
