// Missing part of 029_C1Ribbon: the internal contracts between the ribbon components and their
// elements. Members are those the part's classes implement and call; where a member is
// implemented under two names in different files, the contract carries both (the *.Members.cs
// halves answer the other name).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1SuperTooltip;
using C1.Win.C1Ribbon;

/// <summary>A ribbon component (tab, group, item, status bar...) as the ribbon sees it.</summary>
internal partial interface IRibbonElement
{
    void Refresh();
    bool CanAccept(IRibbonElement item, ItemCollectionKind strip);
    ElementList GetElements(ItemCollectionKind strip);
    RibbonItemCollectionBase GetItemCollection(ItemCollectionKind strip);
    string GetItemName(ItemCollectionKind strip);
    Type[] GetItemTypes(ItemCollectionKind strip);
    void AddItemsTo(IRibbonElement item, CollectionBase collection);
    Element Surface { get; }
    Font Font { get; }
    FontPadding FontPadding { get; }
    Color ForeColorDisabled { get; }
    Color ForeColorInner { get; }
    Color ForeColorMenuItem { get; }
    Color ForeColorOuter { get; }
    Color ForeColorTextBox { get; }
    IContainer Components { get; }
    IRibbonElement Parent2 { get; }
    ItemKind Children { get; }
    RibbonHost Renderer { get; set; }
    bool IsSelected { get; }
    bool IsVisible { get; }
    string Caption { get; }
    string Tooltip { get; }
}

/// <summary>An element that stands for a ribbon component.</summary>
internal interface IRibbonElementHolder
{
    IRibbonElement Element2 { get; }
}

/// <summary>An element with a tooltip text.</summary>
internal interface IToolTipElement
{
    string ToolTipText { get; }
}

/// <summary>An element that answers to accessibility clients.</summary>
internal partial interface IAccessibleElement
{
    Element Element { get; }
    AccessibleObject AccessibilityObject { get; }
    AccessibleRole Role { get; }
    string Label2 { get; }
    string Value { get; set; }
    AccessibleStates AccessibilityState { get; }
    ArrayList AccessibleChildren { get; }
    string Description { get; }
    void Activate();
    void Deactivate();
}

/// <summary>An element with a popup whose key tips are shown.</summary>
internal interface IKeyTipSource
{
    void SetChildrenAccessibleInfo(List<AccessibleChild> children);
    void ds(List<AccessibleChild> children);
    void PopupClosed();
    void dt();
}

/// <summary>An element that shows a key tip and opens a popup with key tips.</summary>
internal partial interface AccessibleChild
{
    string GetAccessibleKeyboardShortcut();
    string GetDropDownToolTip();
    string GetLabelText();
    string GetProxyText();
    string bh();
    Point CalculatePopupLocation(Size size, Rectangle bounds);
    Point GetDropDownLocation(Size size, Rectangle bounds);
    Point CalcLabelLocation(Size size, Rectangle bounds);
    Point GetProxyHintPoint(Size size, Rectangle bounds);
    Point bi(Size size, Rectangle bounds);
    IKeyTipSource CreatePopup();
    IKeyTipSource GetDropDownInfo();
    IKeyTipSource GetProxyReference();
    IKeyTipSource GetResizableItem();
    IKeyTipSource bj();
}

/// <summary>An element that takes the focus for typing.</summary>
internal interface IFocusableItem
{
    RibbonItem Element2 { get; }
    bool Focused { get; }
}


/// <summary>A part of the ribbon form frame (caption buttons) driven by the ribbon.</summary>
internal interface IRibbonPart
{
    void Arrange();
    void Blur();
    void DrawAt(Graphics g, int dx, int dy);
    void Focus();
    void HidePopup();
    void Hover();
    void Measure();
    void Press();
    void Release();
    void SetEnabledState(bool value);
    void ShowPopup();
    void ToggleState();
    void Unhover();
    bool IsChecked { get; }
    bool IsDisabled { get; }
    bool IsExpanded { get; }
    bool IsHot { get; }
    bool IsPressed { get; }
    int X { get; }
    int Y { get; }
}

/// <summary>The control that shows a ribbon host (status bar or ribbon).</summary>
internal interface IRibbonHostView
{
    void ApplyPartState(IRibbonPart part);
    void ApplyRibbonStyle(RibbonStyle style);
    void ApplyVisualStyle(VisualStyle style);
    void RefreshLayout();
    Rectangle Bounds { get; }
    bool Visible { get; }
}

/// <summary>A control that holds a ribbon (C1Ribbon).</summary>
internal interface IC1RibbonHolder
{
    C1Ribbon GetRibbonControl();
}

/// <summary>A control that holds a status bar.</summary>
internal interface IC1StatusBarHolder
{
    C1StatusBar GetStatusBarControl();
}

/// <summary>The Visual Studio designer of a ribbon host, as the run-time classes see it.</summary>
internal interface ChangeNotifier
{
    IComponentChangeService ChangeService { get; }
    IDesignerHost DesignerHost { get; }
    ISelectionService SelectionService { get; }
    bool Initialized { get; }
    bool UndoInProgress { get; }
    void Changed(Component component, PropertyDescriptor pd);
    bool Changing(Component component, PropertyDescriptor pd);
    void AddAppMenuFloatieOwner(RibbonApplicationMenu appMenu);
    void AddBottomToolBarFloatieOwner(RibbonBottomToolBar bottomToolBar);
    void AddConfigToolBarFloatieOwner(RibbonConfigToolBar configToolBar);
    void AddGroupFloatieOwner(RibbonGroup group);
    void AddItemFloatieOwner(RibbonItem item);
    void AddQatFloatieOwner(RibbonQat qat);
    void AddStatusBarPaneFloatieOwner(bool isRightPane);
    void AddTabFloatieOwner(RibbonTab tab);
    void AddTabGroupFloatieOwner(RibbonContextualTabGroup tabGroup);
    void AddTopToolBarFloatieOwner(RibbonTopToolBar topToolBar);
    void ClearFloatieOwners();
    void DeselectQatItem(object item);
    void RemoveFloatieOwner(object element);
    void ResetGlyphsIfNotHovered();
    void SmartClear(RibbonGroup group);
}

/// <summary>The control that hosts ribbon components (C1Ribbon, C1StatusBar): styles, images, tooltips, events, refresh.</summary>
internal partial interface RibbonHost
{
    bool IsInitializing { get; }
    bool IsUpdating { get; }
    bool IsDesignMode { get; }
    bool IsRightToLeft { get; }
    Font Font { get; }
    bool IsCustomStyle { get; }
    RibbonStyle RibbonStyle { get; }
    RibbonThemeSet ThemeSet { get; }
    RibbonStyler Styler { get; }
    ImageList SmallImageList { get; }
    ImageList LargeImageList { get; }
    ChangeNotifier Designer { get; }
    bool HasToolTip { get; }
    C1SuperTooltipBase ToolTip { get; }
    ToolTipSettings ToolTipSettings { get; }
    bool PermanentIDs { get; }
    Control AdditionalHostControl { get; set; }
    void RegisterHotKey(RibbonItemGroup itemOrInputControl, Keys shortcut);
    void UnregisterHotKey(RibbonItemGroup itemOrInputControl);
    void RefreshView(bool structural);
    void RefreshView(bool structural, bool style);
    void RefreshAll();
    void RaiseRibbonEvent(IRibbonElement item, RibbonEventType eventType);
    void RaiseToolTipLinkClicked(object sender, C1SuperLabelLinkClickedEventArgs e);
    void ControlHostFromXmlNode(ControlHostFromXmlNodeEventArgs e);
    void ItemDeserialized(ItemDeserializedEventArgs e);
    void GroupDeserialized(GroupDeserializedEventArgs e);
    void TabDeserialized(TabDeserializedEventArgs e);
    void TabGroupDeserialized(TabGroupDeserializedEventArgs e);
    void MouseEnter();
    void MouseLeave();
}
