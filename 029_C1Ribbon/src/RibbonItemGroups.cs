/*
 * A group holds a list of ribbon elements together with a set of shared display settings, and
 * keeps every element in the list in step with them. Each element that joins the group, whether
 * through the constructor or through ApplySettings, receives the group's current values, and each
 * later change is pushed to every listed element. Changes that affect layout or styling locate the
 * host through GetRibbon, which takes the renderer of the first item that has one, and then mark
 * items dirty or invalidate the ribbon or a popup. Font and colour values live in an ItemFontInfo
 * that is created only on the first real change. RibbonTextGroup and RibbonSpinGroup override
 * ApplySettings so that their own values reach label or button elements before the base call runs.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using C1.Win.C1Ribbon;

/// <summary>
/// Group of similar Items styled in the same way.
/// </summary>    
internal partial class RibbonItemGroup
{
    #region Declaration Section

    // GroupSizing Property
    private SupportedGroupSizing _groupSizing;

    // Image Property
    private Image _largeImage;
    private Image _smallImage;

    // ImageRelation Property
    private TextImageRelation _imageRelation;

    // Font, Color Information
    private ItemFontInfo _fontInfo;

    private object _tag;

    private int _order;

    // IsCompact Property
    private bool _compact;

    // Remove ribbon.Site while removing in child collection
    private bool _removing;

    /// <summary>
    /// This is a field-like event, so code outside the class cannot read its delegate, and
    /// GetEnterHandler hands it out instead; MouseLeft works the same way through GetLeaveHandler.
    /// </summary>
    internal event EventHandler MouseEntered;

    internal event EventHandler MouseLeft;

    // Label Property
    private string _label = string.Empty;

    // KeyTip Property
    private string _keyTip = string.Empty;

    // ToolTip Property
    private string _toolTip = string.Empty;

    // LargeImageIndex Property
    private int _largeImageIndex = -1;

    // SmallImageIndex Property
    private int _smallImageIndex = -1;

    // LargeImageKey Property
    private string _largeImageKey = string.Empty;

    // SmallImageKey Property
    private string _smallImageKey = string.Empty;

    // Enabled Property
    private bool _enabled = true;

    // IsActive Property
    private bool _active = true;

    // ShowCaption Property
    private bool _showCaption = true;

    // Resizable Property
    private bool _resizable = true;

    // ShowOnQat Property
    private bool _showOnQat = true;

    // Collection of items
    internal List<RibbonElement> items = new List<RibbonElement>();
    #endregion

    #region Constructor

    /// <summary>
    /// Because ApplySettings is virtual, a derived override runs here before the derived
    /// constructor body. Derived field initializers have already run, so values such as _text are
    /// string.Empty rather than null.
    /// </summary>
    internal RibbonItemGroup(RibbonElement item)
    {
        this.ApplySettings(item);
    }

    #endregion

    #region Method

    /// <summary>
    /// Applies the group settings to an item and adds it to the group.
    /// </summary>
    /// <param name="item">Item Object.</param>
    internal virtual void ApplySettings(RibbonElement item)
    {
        // Only the cascading values are copied here: sizing, key tip, tooltip, image relation,
        // enabled, shown, overflow and QAT visibility. Label, images, font and colours are not
        // pushed at this point. The item is added without a duplicate check, so adding the same
        // item twice lists it twice.
        item.GroupSizingMode = _groupSizing;
        // The key tip goes into TextValue, matching what the KeyTip setter pushes to existing
        // items.
        item.TextValue = _keyTip;
        item.ToolTip = _toolTip;
        item.TextImageRelation = _imageRelation;
        ((C1.Framework.Element)item).Enabled = _enabled;
        item.IsShown = _active;
        item.IsOverflowing = _compact;
        item.QatItemVisible = _showOnQat;

        // Add to collection
        items.Add(item);
    }

    /// <summary>
    /// Remove item in the group collection.
    /// </summary>
    /// <param name="item">Item Object.</param>
    internal void RemoveItem(RibbonElement item)
    {
        // The item is matched by reference and only the first occurrence is found. An item that is
        // not in the list leaves the index at -1, and RemoveAt then throws
        // ArgumentOutOfRangeException, after any QAT site clearing below has already happened.
        int removeIndex = -1;
        for (int i = 0; i < items.Count; i++)
        {
            if (items[i] == item)
            {
                removeIndex = i;
                break;
            }
        }
        bool qatFound = false;
        // The walk climbs the parent chain and stops at the first RibbonQat or
        // RibbonQatGroupButton ancestor, so items nested anywhere under the quick access toolbar
        // count as being in it.
        IRibbonElement p = item.Element2.Parent2;
        while (p != null)
        {
            if (p is RibbonQat || p is RibbonQatGroupButton)
            {
                qatFound = true;
                break;
            }
            p = p.Parent2;
        }
        if (qatFound)
        {
            // IsRemoving reads true only while Site is being cleared, so code reacting to the Site
            // change can tell that the change comes from this removal.
            _removing = true;
            ((RibbonItem)item.Element2).Site = null;
            _removing = false;
        }

        items.RemoveAt(removeIndex);
    }
    #endregion

    #region Properties
    /// <summary>
    /// This flag is public to the assembly and can be set from outside, besides the temporary set
    /// in RemoveItem.
    /// </summary>
    internal bool IsRemoving
    {
        get { return _removing; }
        set { _removing = value; }
    }

    // Label Property
    internal string Label3
    {
        get
        {
            return _label;
        }
        set
        {
            // A null label is stored as string.Empty. Unlike most other setters, this one is not
            // pushed to the items.
            _label = value != null ? value : string.Empty;
        }
    }

    // KeyTip Property
    internal string KeyTip
    {
        get
        {
            return _keyTip;
        }
        set
        {
            // Null is normalised to string.Empty before the comparison, so setting null over an
            // empty key tip changes nothing and touches no item.
            if (value == null) value = string.Empty;
            if (_keyTip != value)
            {
                _keyTip = value;
                foreach (RibbonElement item in items)
                {
                    item.TextValue = value;
                }
            }
        }
    }

    // ToolTip Property
    internal string ToolTip
    {
        get
        {
            return _toolTip;
        }
        set
        {
            if (value == null) value = string.Empty;
            if (_toolTip != value)
            {
                _toolTip = value;
                foreach (RibbonElement item in items)
                {
                    // Each item has DefaultToolTip cleared as well as receiving the new text, and
                    // this happens only when the text actually changes.
                    item.DefaultToolTip = false;
                    item.ToolTip = value;
                }
            }
        }
    }

    internal bool IsCompact
    {
        get
        {
            return _compact;
        }
        set
        {
            // As with the other cascading setters, assigning the current value skips the loop, so
            // items changed directly keep their own value until the group value really changes.
            if (_compact != value)
            {
                _compact = value;
                foreach (RibbonElement item in items)
                {
                    item.IsOverflowing = value;
                }
            }
        }
    }

    internal bool ShowOnQat
    {
        get
        {
            return _showOnQat;
        }
        set
        {
            if (_showOnQat != value)
            {
                _showOnQat = value;
                foreach (RibbonElement item in items)
                {
                    item.QatItemVisible = value;
                }
            }
        }
    }

    // LargeImage Property
    internal Image LargeImage
    {
        get
        {
            return _largeImage;
        }
        set
        {
            if (_largeImage != value)
            {
                _largeImage = value;
                // The false argument selects the large-image path in RefreshItemImages, which
                // checks CanMeasure; the small-image setters pass true, which checks CanArrange.
                this.RefreshItemImages(false, false);
            }
        }
    }
    // SmallImage Property
    internal Image SmallImage
    {
        get
        {
            return _smallImage;
        }
        set
        {
            if (_smallImage != value)
            {
                _smallImage = value;
                this.RefreshItemImages(true, false);
            }
        }
    }
    // LargeImageIndex Property
    internal int LargeImageIndex
    {
        get
        {
            return _largeImageIndex;
        }
        set
        {
            if (_largeImageIndex != value)
            {
                // Index and key exclude each other. Setting index 3 clears the key, and a later
                // key "x" resets the index to -1. Setting a negative index or an empty key leaves
                // the other value as it was.
                if (value >= 0)
                    _largeImageKey = string.Empty;
                _largeImageIndex = value;
                this.RefreshItemImages(false, false);
            }
        }
    }

    // SmallImageIndex Property
    internal int SmallImageIndex
    {
        get
        {
            return _smallImageIndex;
        }
        set
        {
            if (_smallImageIndex != value)
            {
                if (value >= 0)
                    _smallImageKey = string.Empty;
                _smallImageIndex = value;
                this.RefreshItemImages(true, false);
            }
        }
    }

    // LargeImageKey Property
    internal string LargeImageKey
    {
        get
        {
            return _largeImageKey;
        }
        set
        {
            if (_largeImageKey != value)
            {
                // A non-empty key clears the index to -1. The refresh afterwards runs whether the
                // new key is empty or not.
                if (value.Length > 0)
                    _largeImageIndex = -1;
                _largeImageKey = value;
                this.RefreshItemImages(false, false);
            }
        }
    }

    // SmallImageKey Property
    internal string SmallImageKey
    {
        get
        {
            return _smallImageKey;
        }
        set
        {
            if (_smallImageKey != value)
            {
                if (value.Length > 0)
                    _smallImageIndex = -1;
                _smallImageKey = value;
                this.RefreshItemImages(true, false);
            }
        }
    }

    // ImageRelation Property
    internal TextImageRelation ImageRelation
    {
        get
        {
            return _imageRelation;
        }
        set
        {
            if (_imageRelation != value)
            {
                _imageRelation = value;
                foreach (RibbonElement item in items)
                {
                    item.TextImageRelation = value;
                }
            }
        }
    }

    // GroupSizing Property
    internal SupportedGroupSizing GroupSizing
    {
        get
        {
            return _groupSizing;
        }
        set
        {
            if (_groupSizing != value)
            {
                _groupSizing = value;
                foreach (RibbonElement item in items)
                {
                    item.GroupSizingMode = value;
                }
            }
        }
    }

    internal object Tag
    {
        get { return _tag; }
        set { _tag = value; }
    }

    internal int Order
    {
        get { return _order; }
        set { _order = value; }
    }

    internal bool Resizable
    {
        get { return _resizable; }
        set { _resizable = value; }
    }

    /// <summary>
    /// The cast makes each assignment go to the Enabled member of C1.Framework.Element, the same
    /// member ApplySettings sets.
    /// </summary>
    internal bool Enabled
    {
        get { return _enabled; }
        set
        {
            if (_enabled != value)
            {
                _enabled = value;
                foreach (RibbonElement item in items)
                {
                    ((C1.Framework.Element)item).Enabled = value;
                }
            }
        }
    }

    // IsActive Property
    internal bool IsActive
    {
        // This property is read-only; SetActive changes the value and pushes it to the items.
        get { return _active; }
    }

    // IsInQat Property
    internal bool IsInQat
    {
        get
        {
            // The result starts true, so an empty group, or one whose items have no parent or all
            // sit under a RibbonQat, reports true. Otherwise each item outside the QAT overwrites
            // the result with its direct parent's IsSelected, and the loop stops at the first
            // true. For example, parents that are not selected, then selected, give true; parents
            // that are selected, then not selected, give true at once; a single unselected parent
            // gives false.
            bool result = true;
            foreach (RibbonElement item in items)
            {
                IRibbonElement p = item.Element2.Parent2;
                if (p != null)
                {
                    bool bResult = p.IsSelected;
                    while (p != null && !(p is RibbonQat))
                    {
                        p = p.Parent2;
                    }
                    if (p == null)
                    {
                        result = bResult;
                        if (bResult)
                        {
                            break;
                        }
                    }
                }
            }

            return result;
        }
    }

    internal bool ShowCaption
    {
        get { return _showCaption; }
        set { _showCaption = value; }
    }

    // IsActive Property
    internal void SetActive(bool value)
    {
        // There is no early exit when the value is unchanged, so every call re-sets IsShown on all
        // items.
        _active = value;
        bool invalidate = false;
        foreach (RibbonElement item in items)
        {
            item.IsShown = value;
            if (item.Element2.Parent2 is RibbonQat)
            {
                // Only items whose direct parent is a RibbonQat are checked. The results are ORed,
                // so one true from UpdateCollapsedState is enough to trigger the single
                // invalidation below.
                invalidate |= ((RibbonQat)item.Element2.Parent2).UpdateCollapsedState(false);
            }
        }

        if (invalidate)
        {
            RibbonHost ribbon = GetRibbon();
            if (ribbon != null)
            {
                ribbon.InvalidateRibbon(true);
            }
        }
    }

    /// <summary>
    /// The info object is created on first use by a setter. The getters read _fontInfo directly and
    /// return defaults instead, so reading never allocates.
    /// </summary>
    private ItemFontInfo FontInfo
    {
        get
        {
            if (_fontInfo == null)
            {
                _fontInfo = new ItemFontInfo();
            }
            return _fontInfo;
        }
    }

    // Font Property
    internal Font Font
    {
        get
        {
            if (_fontInfo == null)
            {
                return null;
            }
            return _fontInfo.Font;
        }
        set
        {
            // The comparison goes through the getter, so assigning a default such as null while no
            // info exists does nothing and allocates nothing. A real change marks the items dirty
            // and requests a relayout.
            if (Font != value)
            {
                this.FontInfo.Font = value;
                UpdateItemStyles(true);
            }
        }
    }
    // Padding Property
    internal FontPadding Padding
    {
        get
        {
            if (_fontInfo == null)
            {
                return FontPadding.Inherit;
            }
            return _fontInfo.Padding;
        }
        set
        {
            if (Padding != value)
            {
                this.FontInfo.Padding = value;
                UpdateItemStyles(true);
            }
        }
    }

    // BackColor Property
    internal Color BackColor
    {
        get
        {
            if (_fontInfo == null)
            {
                return Color.Transparent;
            }
            return _fontInfo.BackColor;
        }
        set
        {
            // Colour setters pass relayout false, so the ribbon is repainted but not measured
            // again. Setting Color.Transparent before any font info exists is a no-op.
            if (BackColor != value)
            {
                this.FontInfo.BackColor = value;
                UpdateItemStyles(false);
            }
        }
    }

    // BorderColor Property
    internal Color BorderColor
    {
        get
        {
            if (_fontInfo == null)
            {
                return Color.Transparent;
            }
            return _fontInfo.ForeColor;
        }
        set
        {
            if (BorderColor != value)
            {
                this.FontInfo.ForeColor = value;
                UpdateItemStyles(false);
            }
        }
    }
    // TextColor Property
    internal Color TextColor
    {
        get
        {
            if (_fontInfo == null)
            {
                return Color.Transparent;
            }
            return _fontInfo.BorderColor;
        }
        set
        {
            if (TextColor != value)
            {
                this.FontInfo.BorderColor = value;
                UpdateItemStyles(false);
            }
        }
    }

    // HoverColor Property
    internal Color HoverColor
    {
        get
        {
            if (_fontInfo == null)
            {
                return Color.Transparent;
            }
            return _fontInfo.HoverColor;
        }
        set
        {
            if (HoverColor != value)
            {
                this.FontInfo.HoverColor = value;
                UpdateItemStyles(false);
            }
        }
    }

    // PressedColor Property
    internal Color PressedColor
    {
        get
        {
            if (_fontInfo == null)
            {
                return Color.Transparent;
            }
            return _fontInfo.PressedColor;
        }
        set
        {
            if (PressedColor != value)
            {
                this.FontInfo.PressedColor = value;
                UpdateItemStyles(false);
            }
        }
    }
    #endregion

    #region Protected function

    /// <summary>
    /// Nothing happens while the group has no attached host or the host is still initializing.
    /// Otherwise every item is marked dirty, and then there is a single invalidation, with relayout
    /// for font and padding or without it for colours.
    /// </summary>
    private void UpdateItemStyles(bool relayout)
    {
        RibbonHost ribbon = GetRibbon();
        if (ribbon != null && !ribbon.IsInitializing)
        {
            foreach (RibbonElement item in items)
            {
                RibbonUtilities.MarkDirtyRecursive(item);
            }
            if (relayout)
            {
                ribbon.InvalidateRibbon(false, true);
                return;
            }
            ribbon.InvalidateRibbon(false);
        }
    }

    /// <summary>
    /// Without a host there is nothing to refresh. With SharedSizeScope set, one full invalidation
    /// replaces the item-by-item checks.
    /// </summary>
    protected void RefreshItemImages(bool smallImage, bool updateSharedSize = false)
    {
        RibbonHost ribbon = GetRibbon();
        if (ribbon == null)
        {
            return;
        }

        if (ribbon.SharedSizeScope)
        {
            ribbon.InvalidateRibbon(true, true);
            return;
        }

        foreach (RibbonElement item in items)
        {
            // Hidden items and items in the ribbon root are skipped. For the rest, the small-image
            // path asks CanArrange and the large-image path asks CanMeasure.
            if (((C1.Framework.Element)item).IsVisible && !item.IsInRibbonRoot)
            {
                bool iv = false;
                if (smallImage)
                {
                    iv = item.CanArrange();
                }
                else
                {
                    iv = item.CanMeasure();
                }

                // An item inside a popup only invalidates that popup owner's elements, and the
                // loop continues. The first qualifying item outside any popup invalidates the
                // whole ribbon and returns, because that single call covers the remaining items.
                if (iv | updateSharedSize)
                {
                    PopupWindow popup = item.ParentContainerAccessor;
                    if (popup != null)
                    {
                        // update SharedSize
                        popup.Owner.Elements.Invalidate();
                    }
                    else
                    {
                        ribbon.InvalidateRibbon(true, item.IsOnSelectedTab);
                        return;
                    }
                }
            }
        }
    }
    #endregion

    internal EventHandler GetEnterHandler()
    {
        return MouseEntered;
    }

    internal EventHandler GetLeaveHandler()
    {
        return MouseLeft;
    }

    /// <summary>
    /// The host is taken from the first item whose Element2.Renderer is not null. An empty group,
    /// or one with no attached items, yields null, and the callers then skip their work.
    /// </summary>
    private RibbonHost GetRibbon()
    {
        RibbonHost ribbon = null;
        for (int i = 0; i < this.items.Count; i++)
        {
            ribbon = items[i].Element2.Renderer;
            if (ribbon != null)
            {
                break;
            }
        }
        return ribbon;
    }
}

/// <summary>
/// Label elements get the group's text and both offsets in addition to the base settings. Every
/// item is cast to MenuLabelElement, so only that element type may be added.
/// </summary>
internal class RibbonTextGroup : RibbonItemGroup
{
    int _leftOffset;
    int _topOffset;
    string _text = string.Empty;

    internal RibbonTextGroup(MenuLabelElement a) : base(a)
    {
    }

    internal override void ApplySettings(RibbonElement item)
    {
        // The label-specific values are set first, and then the base copies the shared settings
        // and adds the item to the list.
        MenuLabelElement label = (MenuLabelElement)item;
        label.Text = _text;
        label.LeftOffset = _leftOffset;
        label.TopOffset = _topOffset;
        base.ApplySettings(item);
    }

    /// <summary>
    /// Text displayed on the label items.
    /// </summary>
    internal string Text
    {
        get
        {
            return _text;
        }
        set
        {
            if (_text != value)
            {
                _text = value;
                foreach (RibbonElement item in items)
                {
                    ((MenuLabelElement)item).Text = value;
                }
            }
        }
    }

    internal new int MouseEntered
    {
        get
        {
            return _leftOffset;
        }
        set
        {
            // Negative values are ignored. When both values are nonzero, this one may not exceed
            // MouseLeft, so MouseLeft is raised first. For example, with MouseLeft 5 and
            // MouseEntered 2, setting MouseEntered to 8 first sets MouseLeft to 8 and then
            // MouseEntered to 8.
            if (_leftOffset != value && value >= 0)
            {
                if (value != 0 && this.MouseLeft != 0 && value > this.MouseLeft)
                {
                    this.MouseLeft = value;
                }
                this._leftOffset = value;
                foreach (RibbonElement item in items)
                {
                    ((MenuLabelElement)item).LeftOffset = value;
                }
            }
        }
    }

    internal new int MouseLeft
    {
        get
        {
            return _topOffset;
        }
        set
        {
            if (_topOffset != value && value >= 0)
            {
                // This mirrors MouseEntered. A nonzero value below a nonzero MouseEntered lowers
                // MouseEntered first, so the pair keeps MouseEntered ≤ MouseLeft whenever both are
                // nonzero. With MouseEntered 6, setting MouseLeft to 4 makes both 4.
                if (value != 0 && this.MouseEntered != 0 && value < this.MouseEntered)
                {
                    this.MouseEntered = value;
                }
                this._topOffset = value;
                foreach (RibbonElement item in items)
                {
                    ((MenuLabelElement)item).TopOffset = value;
                }
            }
        }
    }
}

/// <summary>
/// Button elements get the text, both flag values, wrap and arrow visibility. ApplySettings sets
/// these before the base call, and the setters below push changes to every item cast to
/// RibbonButton3.
/// </summary>
internal class RibbonSpinGroup : RibbonDropDownBase2
{
    int _largeImageFlags;
    int _smallImageFlags;
    bool _wrap;
    string _text = string.Empty;
    bool _arrowVisible = true;

    internal RibbonSpinGroup(RibbonButton3 a)
        : base(a)
    {
    }

    internal override void ApplySettings(RibbonElement item)
    {
        // The cast requires every item to be a RibbonButton3. The button-specific values are
        // copied before the base call adds the item.
        RibbonButton3 button = (RibbonButton3)item;
        button.Text = _text;
        button.LargeImageFlags = _largeImageFlags;
        button.SmallImageFlags = _smallImageFlags;
        ((RibbonElement)button).Wrap = _wrap;
        button.ArrowVisible = _arrowVisible;
        base.ApplySettings(item);
    }

    internal string Text
    {
        get
        {
            return _text;
        }
        set
        {
            if (_text != value)
            {
                _text = value;
                foreach (RibbonElement item in items)
                {
                    ((RibbonButton3)item).Text = value;
                }
            }
        }
    }

    internal new int MouseEntered
    {
        get
        {
            return _largeImageFlags;
        }
        set
        {
            // Values above 2000 are capped to 2000 before the change check, so setting 2500 when
            // the value is already 2000 changes nothing.
            if (value > 2000)
            {
                value = 2000;
            }
            if (_largeImageFlags != value)
            {
                _largeImageFlags = value;
                foreach (RibbonElement item in items)
                {
                    ((RibbonButton3)item).LargeImageFlags = value;
                }
            }
        }
    }

    internal new int MouseLeft
    {
        get
        {
            return _smallImageFlags;
        }
        set
        {
            // Negative values are raised to 0 before the change check; there is no upper cap here.
            if (value < 0)
            {
                value = 0;
            }
            if (_smallImageFlags != value)
            {
                _smallImageFlags = value;
                foreach (RibbonElement item in items)
                {
                    ((RibbonButton3)item).SmallImageFlags = value;
                }
            }
        }
    }

    internal bool Wrap
    {
        get
        {
            return _wrap;
        }
        set
        {
            if (_wrap != value)
            {
                _wrap = value;
                foreach (RibbonElement item in items)
                {
                    item.Wrap = value;
                }
            }
        }
    }

    /// <summary>
    /// Despite the name, this stores arrow visibility, which starts as true, and pushes it to every
    /// button's ArrowVisible when it changes.
    /// </summary>
    internal new bool KeyTip4
    {
        get
        {
            return _arrowVisible;
        }
        set
        {
            if (_arrowVisible != value)
            {
                _arrowVisible = value;
                foreach (RibbonElement item in items)
                {
                    ((RibbonButton3)item).ArrowVisible = value;
                }
            }
        }
    }
}
