/*
 * Holds appearance and state values shared by the RibbonGroupElement entries in Items, and
 * propagates most changes to each of them. Image, ImageIndex and ImageKey re-run layout on the
 * owning RibbonHost only when IsUpdateItem accepts at least one item. SetVisible also updates the
 * surrounding container buttons and asks the owning C1Ribbon to repaint or refresh. GetOwner
 * supplies the host as the first Renderer found among the items.
 */
using System.Windows.Forms;
using System.Drawing;
using C1.Win.C1Ribbon;

internal partial class SharedItemState
{
    /// <summary>
    /// Tag, Position and IsPinned are plain stored values, and setting them updates no item.
    /// </summary>
    object _tag;
    internal object Tag {
        get { return _tag; }
        set {
            _tag = value;
        }
    }

    int _phase = 0;
    internal int Position {
        get { return _phase; }
        set {
            _phase = value;
        }
    }

    bool _isPinned = true;
    internal bool IsPinned {
        get { return _isPinned; }
        set {
            _isPinned = value;
        }
    }

    Image _smallImage = null;
    internal Image Image {
        get { return _smallImage; }
        set {
            // Assigning the same reference does nothing. Items are not given the image here, and
            // the loop only decides whether a layout is needed.
            if (ReferenceEquals(_smallImage, value)) return;
            _smallImage = value;
            bool isUpdate = false;
            foreach (RibbonGroupElement o in this.Items) {
                // One matching item is enough to force the layout.
                isUpdate |= IsUpdateItem(o);
            }
            if (isUpdate) {
                RibbonHost ownerGroup = GetOwner();
                if (ownerGroup != null) ownerGroup.PerformLayout(true);
            }
        }
    }

    int _smallImageIndex = -1;
    internal int ImageIndex {
        get { return _smallImageIndex; }
        set {
            // ImageIndex and ImageKey exclude each other: a non-negative index clears the key, and
            // a non-empty key resets the index to -1. For example, ImageKey "open" followed by
            // ImageIndex 3 leaves ImageKey empty, while setting ImageIndex -1 leaves the key
            // alone.
            if (_smallImageIndex != value) {
                if (value >= 0)
                    _smallImageKey = string.Empty;
                _smallImageIndex = value;
                bool isUpdate = false;
                foreach (RibbonGroupElement o in this.Items) {
                    isUpdate |= IsUpdateItem(o);
                }
                if (isUpdate) {
                    RibbonHost ownerGroup = GetOwner();
                    if (ownerGroup != null) ownerGroup.PerformLayout(true);
                }
            }
        }
    }

    string _smallImageKey = string.Empty;
    internal string ImageKey {
        get { return _smallImageKey; }
        set {
            if (_smallImageKey != value) {
                // An empty key does not touch the index, so clearing the key keeps any index
                // already set.
                if (value.Length > 0)
                    _smallImageIndex = -1;
                _smallImageKey = value;
                bool isUpdate = false;
                foreach (RibbonGroupElement o in this.Items) {
                    isUpdate |= IsUpdateItem(o);
                }
                if (isUpdate) {
                    RibbonHost ownerGroup = GetOwner();
                    if (ownerGroup != null) ownerGroup.PerformLayout(true);
                }
            }
        }
    }

    /// <summary>
    /// Returns true when the item's Element2.Parent2 is a RibbonQatGroupButton, or when its Element
    /// parent is a RibbonPanelBase whose OwnerControl is a GroupButtonElement. Only these cases
    /// make an image change re-run layout.
    /// </summary>
    static bool IsUpdateItem(RibbonGroupElement ctrl) {
        if (ctrl.Element2.Parent2 is RibbonQatGroupButton) return true;
        if (((C1.Framework.Element) ctrl).Parent is RibbonPanelBase && ((RibbonPanelBase) ((C1.Framework.Element) ctrl).Parent).OwnerControl is GroupButtonElement)
            return true;
        return false;
    }

    private bool _isLarge;
    /// <summary>
    /// IsLarge, ShowLabel and ShowIcon write through to each item's IsLauncherVisible,
    /// IsLauncherEnabled and IsTrimmed respectively, and only on a real change. ApplyTo copies the
    /// same fields onto newly added items.
    /// </summary>
    internal bool IsLarge {
        get { return _isLarge; }
        set {
            if (_isLarge != value) {
                _isLarge = value;
                foreach (RibbonGroupElement c in Items) {
                    c.IsLauncherVisible = value;
                }
            }
        }
    }

    private bool _showLabel = true;
    internal bool ShowLabel {
        get { return _showLabel; }
        set {
            if (_showLabel != value) {
                _showLabel = value;
                foreach (RibbonGroupElement c in Items) {
                    c.IsLauncherEnabled = value;
                }
            }
        }
    }

    private bool _showIcon;
    internal bool ShowIcon {
        get { return _showIcon; }
        set {
            if (_showIcon != value) {
                _showIcon = value;
                foreach (RibbonGroupElement c in Items) {
                    c.IsTrimmed = value;
                }
            }
        }
    }

    bool _enabled = true;
    internal bool IsEnabled {
        get { return _enabled; }
        set {
            if (_enabled != value) {
                _enabled = value;
                foreach (RibbonGroupElement c in Items) {
                    ((C1.Framework.Element) c).Enabled = value;
                }
            }
        }
    }

    bool _visible = true;
    /// <summary>
    /// This is read-only here, and SetVisible is the only writer of _visible.
    /// </summary>
    internal bool IsVisible {
        get { return _visible; }
    }
    /// <summary>
    /// Walks each item's Parent2 chain up to its RibbonTab. The result is true if no item lies
    /// under a tab or if any tab found IsSelected, and false if tabs are found but none is
    /// selected. For example, items under an unselected tab A and a selected tab B give true, and
    /// the loop stops at B.
    /// </summary>
    internal bool IsTabEnabled {
        get {
            bool ve = true;
            foreach (RibbonGroupElement sv in this.Items) {
                IRibbonElement ro = sv.Element2;
                while (ro != null && !(ro is RibbonTab)) {
                    ro = ro.Parent2;
                }
                if (ro != null) {
                    ve = ro.IsSelected;
                    if (ve) break;
                }
            }
            return ve;
        }
    }
    bool _actualVisible = true;
    /// <summary>
    /// This is backed by _actualVisible and is independent of SetVisible.
    /// </summary>
    internal bool AllowsMerge {
        get { return _actualVisible; }
        set {
            _actualVisible = value;
        }
    }

    internal void SetVisible(bool value) {
        _visible = value;

        // isSetVisible records whether any RibbonQat reported a change from UpdateCollapsedState,
        // and that decides the repaint below.
        bool isSetVisible = false;
        foreach (RibbonGroupElement v in this.Items) {
            ((C1.Framework.Element) v).Visible = value;
            RibbonQatGroupButton qgb = v.Element2.Parent2 as RibbonQatGroupButton;
            if (qgb != null) {
                qgb.ButtonElement.Visible = value;
                if (qgb.Parent is RibbonQat)
                    isSetVisible |= ((RibbonQat) qgb.Parent).UpdateCollapsedState(false);
            }
            else {
                // Items outside the quick-access toolbar show or hide the GroupButtonElement that
                // owns their panel, if there is one.
                if (((C1.Framework.Element) v).Parent is RibbonPanelBase) {
                    GroupButtonElement rg = ((RibbonPanelBase) ((C1.Framework.Element) v).Parent).OwnerControl as GroupButtonElement;
                    if (rg != null) ((C1.Framework.Element) rg).Visible = value;
                }
            }
        }

        C1Ribbon ctrl = this.GetOwner() as C1Ribbon;
        // Nothing is repainted or refreshed while the ribbon is initializing, or when the owner is
        // not a C1Ribbon.
        if (ctrl != null && !ctrl.IsInitializingNow) {
            if (isSetVisible)
                ctrl.InvalidateVisual(true);
            // Only the first item whose Element2.Parent2 is a RibbonTab is examined. If that tab
            // is the selected one a refresh is requested, and otherwise the loop stops without
            // one.
            foreach (RibbonGroupElement v in this.Items) {
                RibbonTab tabOwner = v.Element2.Parent2 as RibbonTab;
                if (tabOwner != null) {
                    if ((object)tabOwner != (object)ctrl.SelectedTab) break;
                    ctrl.RequestRefresh(false, true);
                    return;
                }
            }
        }
    }

    /// <summary>
    /// Returns the Renderer of the first item that has one, or null when Items is empty or no item
    /// has a Renderer.
    /// </summary>
    private RibbonHost GetOwner() {
        RibbonHost owner = null;
        for (int i = 0; i < Items.Count; i++) {
            owner = Items[i].Element2.Renderer;
            if (owner != null) break;
        }
        return owner;
    }
}
