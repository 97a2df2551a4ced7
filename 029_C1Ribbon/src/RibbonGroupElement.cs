/*
 * Builds and styles one ribbon group's visual block: a divider docked on the right, a caption
 * strip along the bottom holding the dialog launcher and a label row, and a center pane whose flow
 * panel holds the group's items. It has two styling paths. ApplyStyle serves the shared-design
 * renderer, sets a fixed height and computes RemainingHeight; ApplyGroupStyleSet serves theme sets
 * and picks popup, first or next group styles plus tab-colored fills. The State and IsTrimmed
 * setters both go through ShowsFullLabel to decide whether the label shows _text, and both can
 * call RefreshRibbon to reset the host's layout. Hot tracking in OnStateChanged raises the group's
 * mouse enter and leave events, and a right-button press followed by a release over the caption
 * opens the context menu.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using C1.Framework;
using C1.Win.C1Ribbon;
using System.Drawing.Design;
using System.Drawing.Imaging;
using SD = System.Drawing;
using SDD = System.Drawing.Drawing2D;

#region RibbonGroupElement

internal partial class RibbonGroupElement : DockPanel, IRibbonElementHolder, IAccessibleElement
{

    #region Fields

    /// <summary>
    /// Bit used both to test the hot bit in OnStateChanged's flags argument and to set it through
    /// SetFlags.
    /// </summary>
    const ElementFlags HotFlag = (ElementFlags)512;

    IRibbonElement _owner;
    TabAccessibleObject _accObj;
    /// <summary>
    /// Held until ReleasePopup disposes it; assigned from outside through PendingPopupHost.
    /// </summary>
    GroupButtonElement _popupHost;
    Element _divider;
    FlowPanel _content;
    DockPanel _caption;
    GroupLauncherElement _launcher;
    RowPanel _labelArea;
    RowPanel _centerPane;
    GroupLabelElement _label;
    /// <summary>
    /// Changed through State, which restyles items and the label, or through SetStateSilently,
    /// which restyles nothing.
    /// </summary>
    LayoutFlags _groupState;
    /// <summary>
    /// Height left for contents after the label area is subtracted; computed only in ApplyStyle and
    /// exposed as RemainingHeight, so it stays 0 until that runs.
    /// </summary>
    int _groupX;
    /// <summary>
    /// The full caption, kept apart from _label.Text because the label is blanked whenever
    /// ShowsFullLabel is false and must be restored later.
    /// </summary>
    string _text = string.Empty;
    string _shortcutHint = string.Empty;
    string _description = string.Empty;
    string _keyTip = string.Empty;
    /// <summary>
    /// Set by a right-button press and cleared once the pointer leaves the caption;
    /// CompleteRightClick opens the menu only if it is still set.
    /// </summary>
    bool _capturedMouse = false;
    /// <summary>
    /// When true, ShowsFullLabel is false whatever the layout state is; changed only through
    /// IsTrimmed.
    /// </summary>
    bool _forcedCompact = false;



    #endregion

    #region Construction

    /// <summary>
    /// Docks the divider on the right and the caption along the bottom, then adds the center pane
    /// with Fill. The caption gives the launcher the right edge and the label row the remaining
    /// width.
    /// </summary>
    internal RibbonGroupElement(IRibbonElement owner)
    {
        _owner = owner;

        _divider = new Element();
        AddChild(_divider, DockStyle.Right);

        _caption = new DockPanel();
        AddChild(_caption, DockStyle.Bottom);
        _launcher = new GroupLauncherElement(owner);
        // The launcher starts hidden; IsLauncherVisible shows it and triggers a ribbon relayout.
        _launcher.Visible = false;
        _caption.AddChild(_launcher, DockStyle.Right);

        _labelArea = new RowPanel();
        _caption.AddChild(_labelArea, DockStyle.Fill);
        _label = new GroupLabelElement(this);
        _labelArea.Children.Add(_label);

        _content = new FlowPanel();
        _centerPane = new RowPanel();
        _centerPane.Children.Add(_content);
        AddChild(_centerPane, DockStyle.Fill);
        
        // Lets HitTest return the group itself for points that fall inside its margin-deflated
        // bounds but hit no child.
        HitTestable = true;
    }


    /// <summary>
    /// Disposes the pending popup host and clears the reference, so a second call does nothing.
    /// </summary>
    internal void ReleasePopup()
    {
        if (null != _popupHost)
        {
            _popupHost.Dispose();
            _popupHost = null;
        }
    }
    #endregion

    #region Properties

    internal string ShortcutHint
    {
        get { return _shortcutHint; }
        set { _shortcutHint = value; }
    }

    internal string KeyTip
    {
        get { return _keyTip; }
        set { _keyTip = value; }
    }

    /// <summary>
    /// Lists content children that are visible in the viewport, then the launcher last when it is
    /// shown. AccessibleChildren below uses the visibility-only collector instead.
    /// </summary>
    internal void CollectChildren(List<AccessibleChild> list)
    {
        RibbonUtilities.CollectVisibleInViewport(list, this._content.Children);
        if (_launcher.Visible) list.Add(_launcher);
    }


    #region IAccessibleElement Members

    Element IAccessibleElement.Element
    {
        get { return this; }
    }

    System.Windows.Forms.AccessibleObject IAccessibleElement.AccessibilityObject
    {
        get
        {
            if (_accObj == null) _accObj = new TabAccessibleObject(this);
            return _accObj;
        }
    }

    System.Windows.Forms.AccessibleRole IAccessibleElement.Role
    {
        get { return AccessibleRole.ToolBar; }
    }

    /// <summary>
    /// Prefers the owner's Caption; when that is null or empty, falls back to Text with access-key
    /// markers removed.
    /// </summary>
    string IAccessibleElement.Label2
    {
        get
        {
            string name = _owner.Caption;
            if (string.IsNullOrEmpty(name))
            {
                name = DpiHelper.RemoveAccessKeyMarkers(Text);
            }
            return name;
        }
    }

    string IAccessibleElement.Value
    {
        get { return string.Empty; }
        set
        {
        }
    }

    System.Windows.Forms.AccessibleStates IAccessibleElement.AccessibilityState
    {
        get
        {
            return AccessibleStates.None;
        }
    }

    System.Collections.ArrayList IAccessibleElement.AccessibleChildren
    {
        get
        {
            ArrayList list = new ArrayList();
            RibbonUtilities.CollectVisibleElements(list, this._content.Children);
            if (IsLauncherVisible)
            {
                list.Add(_launcher);
            }
            return list;
        }
    }

    string IAccessibleElement.Description
    {
        get { return string.Empty; }
    }

    void IAccessibleElement.Activate()
    {
    }

    void IAccessibleElement.Deactivate()
    {
    }

    #endregion

    internal FlowPanel ContentArea
    {
        get { return _content; }
    }

    internal GroupLauncherElement Launcher
    {
        get { return _launcher; }
    }

    internal RowPanel LabelArea
    {
        get { return _labelArea; }
    }

    internal TextElement LabelTextElement
    {
        get { return _label; }
    }

    public IRibbonElement Element2
    {
        get { return _owner; }
    }

    /// <summary>
    /// Returns the value computed in ApplyStyle, not a live measurement.
    /// </summary>
    internal int RemainingHeight
    {
        get { return _groupX; }
    }

    internal LayoutFlags State
    {
        get { return _groupState; }
        // Does nothing when the value is unchanged. When the renderer is not a C1Ribbon, or it has
        // no root element yet, only the field is stored and the label text is left as it was.
        set
        {
            if (_groupState != value)
            {
                bool wasCollapsed = (_groupState == LayoutFlags.Collapsed);
                _groupState = value;

                RibbonHost host = _owner.Renderer;
                C1Ribbon ribbon = host as C1Ribbon;
                if (ribbon != null && ribbon.HasRootElement())
                {
                    if (host.UseSharedDesign)
                    {
                        RibbonStyler styles = host.SharedStyles;
                        // Item restyling is skipped only for the move from Collapsed to Compact.
                        // Any other transition, for example Normal to Large, sends the new state
                        // to every content item.
                        if (!wasCollapsed || _groupState != LayoutFlags.Compact)
                        {
                            ElementList contents = _owner.GetElements(ItemCollectionKind.Contents);
                            if (contents != null)
                                foreach (RibbonElement item in contents)
                                    item.AcceptsStyleRequest(value, styles);
                        }

                        // The label keeps its text only in Normal or Large and when not trimmed;
                        // otherwise it is blanked and given the trimmed area style.
                        if (ShowsFullLabel)
                        {
                            _label.Text = _text;
                            _labelArea.Style = styles[XGroupStyles.GroupLabelArea];
                        }
                        else
                        {
                            _label.Text = string.Empty;
                            _labelArea.Style = styles[XGroupStyles.TrimmedLabelArea];
                        }
                    }
                    else
                    {
                        // Theme-set path: the same steps as the shared-design branch above, but it
                        // uses layout requests and GroupStyles keys from the root element's style
                        // set.
                        RibbonThemeSet styles = ribbon.RootElementLazy.StyleSet;
                        if (!wasCollapsed || _groupState != LayoutFlags.Compact)
                        {
                            ElementList contents = _owner.GetElements(ItemCollectionKind.Contents);
                            if (contents != null)
                                foreach (RibbonElement item in contents)
                                    item.AcceptsLayoutRequest(value, styles);
                        }

                        if (ShowsFullLabel)
                        {
                            _label.Text = _text;
                            _labelArea.Style = styles[GroupStyles.LabelArea];
                        }
                        else
                        {
                            _label.Text = string.Empty;
                            _labelArea.Style = styles[GroupStyles.LabelAreaTrimmed];
                        }
                    }
                }
            }
        }
    }

    /// <summary>
    /// Stores the state with no restyling, item requests or label update; the label keeps whatever
    /// text it had.
    /// </summary>
    internal void SetStateSilently(LayoutFlags givenState)
    {
        _groupState = givenState;
    }

    /// <summary>
    /// True only in Normal or Large state and when IsTrimmed is false. Compact and Collapsed always
    /// hide the text.
    /// </summary>
    internal bool ShowsFullLabel
    {
        get { return (_forcedCompact == false && (_groupState == LayoutFlags.Normal || _groupState == LayoutFlags.Large)); }
    }

    internal RibbonGroup RibbonGroup
    {
        get { return (RibbonGroup)_owner; }
    }

    internal string Text
    {
        get { return _text; }
        // Always stores the new text. The visible label changes only when the full label is shown,
        // and the ribbon is relaid out only in Normal state, not in Large. Otherwise the label is
        // just marked dirty, and the text reappears when State or IsTrimmed later makes the full
        // label visible.
        set
        {
            if (_text != value)
            {
                _text = value;
                if (ShowsFullLabel)
                {
                    _label.Text = value;
                    if (_groupState == LayoutFlags.Normal)
                    {
                        RefreshRibbon();
                    }
                }
                else
                {
                    _label.SetDirty();
                }
            }
        }
    }

    internal bool IsLauncherVisible
    {
        get { return _launcher.Visible; }
        set
        {
            if (_launcher.Visible != value)
            {
                _launcher.Visible = value;
                // The relayout runs only on an actual change, because showing or hiding the
                // launcher alters the caption width.
                RefreshRibbon();
            }
        }
    }

    internal bool IsLauncherEnabled
    {
        get { return _launcher.Enabled; }
        set { _launcher.Enabled = value; }
    }

    internal bool IsTrimmed
    {
        get { return _forcedCompact; }
        // Mirrors the label handling in State but sends no requests to items. It also updates the
        // label text when no styled ribbon is available, which State does not do.
        set
        {
            if (_forcedCompact != value)
            {
                _forcedCompact = value;

                RibbonHost host = _owner.Renderer;
                C1Ribbon ribbon = host as C1Ribbon;
                if (ribbon != null && ribbon.HasRootElement())
                {
                    if (host.UseSharedDesign)
                    {
                        RibbonStyler xstyles = host.SharedStyles;

                        if (ShowsFullLabel)
                        {
                            _labelArea.Style = xstyles[XGroupStyles.GroupLabelArea];
                            _label.Text = _text;
                            // Relayout only happens when the label becomes visible in Normal
                            // state.
                            if (_groupState == LayoutFlags.Normal)
                            {
                                RefreshRibbon();
                            }
                        }
                        else
                        {
                            _labelArea.Style = xstyles[XGroupStyles.TrimmedLabelArea];
                            _label.Text = string.Empty;
                        }
                    }
                    else
                    {
                        RibbonThemeSet styles = ribbon.RootElementLazy.StyleSet;

                        if (ShowsFullLabel)
                        {
                            _labelArea.Style = styles[GroupStyles.LabelArea];
                            _label.Text = _text;
                            if (_groupState == LayoutFlags.Normal)
                            {
                                RefreshRibbon();
                            }
                        }
                        else
                        {
                            _labelArea.Style = styles[GroupStyles.LabelAreaTrimmed];
                            _label.Text = string.Empty;
                        }
                    }
                }
                else
                {
                    if (ShowsFullLabel)
                    {
                        _label.Text = _text;
                    }
                    else
                    {
                        _label.Text = string.Empty;
                    }
                }
            }
        }
    }

    internal bool IsInContextualTab
    {
        get
        {
            // True only when the parent panel is owned by a QatGroupDropDown.
            RibbonPanelBase panel = Parent as RibbonPanelBase;
            return (panel != null && panel.OwnerControl is QatGroupDropDown);
        }
    }

    internal string Description2
    {
        get { return _description; }
        set { _description = value; }
    }

    internal string LauncherToolTip
    {
        get { return _launcher.ToolTip; }
        set { _launcher.ToolTip = value; }
    }

    internal Image GroupIcon
    {
        // ImageKey wins over ImageIndex; an index is used only when it lies within the host's
        // image list. Example: an empty key, index 3 and a list of 2 images give null from the
        // list, so the state's own Image is returned.
        get
        {
            Image result = null;
            SharedItemState i = ((RibbonGroup)_owner).StateInternal;
            if (i != null)
            {
                int iIndex = i.ImageIndex;
                string sKey = i.ImageKey;

                if (iIndex >= 0 || sKey.Length > 0)
                {
                    ImageList imageList = null;
                    RibbonHost host = _owner.Renderer;
                    if (host != null)
                    {
                        imageList = host.Images;
                    }

                    if (imageList != null)
                    {
                        if (sKey.Length > 0)
                        {
                            result = imageList.Images[sKey];
                        }
                        else if (iIndex >= 0 && iIndex < imageList.Images.Count)
                        {
                            result = imageList.Images[iIndex];
                        }
                    }
                }

                if (result == null)
                {
                    result = i.Image;
                }
            }

            return result;

        }
    }

    /// <summary>
    /// False when the owner has no renderer or the renderer is disabled; HitTest then falls back to
    /// the base behavior.
    /// </summary>
    internal bool HasActiveRibbon()
    {
        RibbonHost host = this._owner.Renderer;
        return host != null && host.Enabled;
    }

    internal RibbonTabElement TabStyle
    {
        get
        {
            // Null when the owner's parent is not a RibbonTab.
            RibbonTab tab = _owner.Parent2 as RibbonTab;
            if (tab != null)
            {
                return tab.TabElementInternal;
            }
            return null;
        }
    }

    internal RibbonLayout RibbonStyleSet
    {
        get
        {
            C1Ribbon ribbon = _owner.Renderer as C1Ribbon;
            if (ribbon != null)
            {
                return ribbon.RootElementLazy;
            }
            return null;
        }
    }

    internal GroupButtonElement PendingPopupHost
    {
        get { return _popupHost; }
        set { _popupHost = value; }
    }

    /// <summary>
    /// True exactly when a renderer exists and uses shared design; Layout uses it to enlarge the
    /// popup window.
    /// </summary>
    internal bool IsCollapsed
    {
        get
        {
            RibbonHost host = this._owner.Renderer;
            return host != null && host.UseSharedDesign;
        }
    }

    internal C1.Win.C1Ribbon.RibbonStyle RibbonStyleInfo
    {
        get
        {
            RibbonHost host = _owner.Renderer;
            return host != null ? host.RibbonStyle : null;
        }
    }


    #endregion

    #region Methods


    /// <summary>
    /// Goes through the owner's parent's renderer. It does nothing when there is no parent or
    /// renderer, or when this element is not visible.
    /// </summary>
    internal void RefreshRibbon()
    {
        IRibbonElement tab = _owner.Parent2;
        if (tab != null)
        {
            RibbonHost ribbon = tab.Renderer;
            if (ribbon != null && base.IsVisible)
            {
                ribbon.ResetLayout(false, true);
            }
        }
    }

    /// <summary>
    /// A QAT group button parent takes precedence; otherwise, if the group sits in a panel owned by
    /// a group button, that button is notified instead.
    /// </summary>
    internal void InvokeDefault()
    {
        RibbonQatGroupButton qatgb = _owner.Parent2 as RibbonQatGroupButton;
        if (qatgb != null)
        {
            qatgb.GroupButton.NotifyPressedChanged();
            return;
        }
        RibbonPanelBase panel = Parent as RibbonPanelBase;
        if (panel != null && panel.OwnerControl is GroupButtonElement)
        {
            ((GroupButtonElement)panel.OwnerControl).NotifyPressedChanged();
        }
    }

    public override bool IsEnabled
    {
        // Disabled when the base reports disabled or when the owning tab exists and is disabled.
        get
        {
            bool enabled = base.IsEnabled;
            if (enabled)
            {
                RibbonTab tab = ((RibbonGroup)_owner).Tab;
                if (tab != null)
                {
                    enabled = tab.Enabled;
                }
            }
            return enabled;
        }
    }

    protected override bool UpdateStyle(DynamicStyle style, Element element)
    {
        // Only the "GroupLabelText" style is handled, and true is returned just for it. The
        // disabled color is chosen whenever IsEnabled is false, including when only the tab is
        // disabled.
        C1.Win.C1Ribbon.StyleColorSet colors = ((RibbonStyler)style.Owner).AppliedStyle.ColorSet;
        if (style.Name == "GroupLabelText")
        {
            style.ForeColor = colors[IsEnabled ? StyleColor.GroupLabelText : StyleColor.GroupLabelTextDisabled];
            return true;
        }
        return false;
    }


    /// <summary>
    /// Shared-design sizing. The group height is the constant content-area height minus the
    /// vertical padding of the tab content and tab pages areas. Example: 100 − 4 − 6 = 90.
    /// </summary>
    internal void ApplyStyle(RibbonStyler styles)
    {
        C1.Win.C1Ribbon.RibbonStyle rs = styles.AppliedStyle;

        //Group size
        int contentsHeight = rs.ConstSet[StyleConst.ContentAreaHeight];
        contentsHeight -= styles[XRibbonStyles.TabContentArea].Padding.Height;
        contentsHeight -= styles[XRibbonStyles.TabPagesArea].Padding.Height;

        this.Height = contentsHeight;

        base.Style = styles[XCommonStyles.SpreadContents];

        // No separator is drawn when the group is shown inside a group popup panel.
        if (Parent is RibbonGroupPanel)
        {
            _divider.Visible = false;
        }
        else
        {
            _divider.Width = 1;
            _divider.Style = styles[XGroupStyles.GroupSeparator];
            _divider.Visible = true;
        }

        _centerPane.Style = styles[XGroupStyles.CenterGroupPane];
        _content.Style = styles[XGroupStyles.GroupContentArea];
        _caption.Style = styles[XGroupStyles.GroupCaptionArea];

        _label.Height = -1;
        _label.Style = styles[XGroupStyles.GroupLabelText];

        // Both the style and its height inflation below depend on whether the full label is shown.
        if (ShowsFullLabel)
        {
            _labelArea.Style = styles[XGroupStyles.GroupLabelArea];
        }
        else
        {
            _labelArea.Style = styles[XGroupStyles.TrimmedLabelArea];
        }

        Size glyphSize = rs.GlyphSet.GetSize(StyleGlyph.DialogLauncher);
        int labelAreaContentHeight = styles[XGroupStyles.LauncherInner].InflateHeight(glyphSize.Height);
        // The label row is as tall as the larger of the inflated font height and the inflated
        // launcher glyph. Example: font 16 inflated to 20 and glyph 14 inflated to 22 give 22, so
        // with a height of 90, _groupX becomes 68.
        _labelArea.Height = Math.Max(_labelArea.Style.InflateHeight(styles.GroupTextFontHeight), labelAreaContentHeight);

        _launcher.PropagateStyleRequest(styles);

        _groupX = contentsHeight - _labelArea.Height;

        // Only children that are RibbonElement get the new styles; other elements in the flow
        // panel are skipped.
        foreach (Element e in _content.Children)
        {
            RibbonElement il = e as RibbonElement;
            if (il != null)
                il.PropagateStyleRequest(styles);
        }
    }

    /// <summary>
    /// Theme-set styling. Height is reset and the divider hidden first, so these hold even when the
    /// method returns early because the group's position is unknown.
    /// </summary>
    internal void ApplyGroupStyleSet(RibbonThemeSet rs)
    {
        //Reset Group Height
        this.Height = -1;
        _divider.Visible = false;

        // Finds the group's position among its siblings, stepping back over hidden predecessors so
        // the first visible group counts as index 0. Example: siblings [A hidden, B, C] give B
        // index 0 and the FirstGroup style.
        int index = -1;
        Element parent = Parent;
        if (parent != null)
        {
            index = parent.Children.IndexOf(this);
            while (index > 0 && !parent.Children[index - 1].Visible)
            {
                index--;
            }
        }
        else
        {
            RibbonTab tab = _owner.Parent2 as RibbonTab;
            if (tab != null)
            {
                index = tab.Groups.IndexOf(this.RibbonGroup);
                while (index > 0 && !tab.Groups[index - 1].Visible)
                {
                    index--;
                }
            }
        }

        if (index < 0)
            return;

        // Content height is fixed and scaled to the device DPI through DpiHelper.
        _content.Height = DpiHelper.ToDevice(79);

        if (parent is RibbonGroupPanel)
        {
            // Styles from the theme set are cloned before their margins are changed, so the shared
            // entries in rs are left unmodified.
            Style = rs[GroupStyles.PopupGroup].Clone();
        }
        else if (index == 0)
        {
            Style = rs[GroupStyles.FirstGroup].Clone();
            if (!rs.IsClassicLayout)
            {
                Style.Margins = DpiHelper.ToDeviceThicknessSides(1, 2, 0, 1);
            }

        }
        else
        {
            Style = rs[GroupStyles.NextGroup].Clone();
            if (!rs.IsClassicLayout)
            {
                Style.Margins = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 1);
            }
        }

        _centerPane.Style = rs[GroupStyles.CenterPane];
        _content.Style = rs[GroupStyles.ContentArea];
        _caption.Style = rs[GroupStyles.CaptionArea];
        // Tab-colored fills are skipped for the Windows7 visual style. An uncolored tab inherits
        // the color of its contextual tab group; if it still has no color, the plain theme styles
        // stay.
        if (rs.VisualStyle != C1.Win.C1Ribbon.VisualStyle.Windows7)
        {
            if (_owner.Parent2 is RibbonTab)
            {
                IRibbonElement self = _owner.Parent2;
                RibbonTabColor tc = ((RibbonTab)self).Color;
                if (tc == RibbonTabColor.None)
                {
                    RibbonContextualTabGroup ct = self.Parent2 as RibbonContextualTabGroup;
                    if (ct != null)
                        tc = ct.Components.Color;
                }

                if (tc != RibbonTabColor.None)
                {
                    ThemeImages images = ThemeImages.GetTheme(rs.VisualStyle);
                    Style style;

                    // The center and caption styles are cloned before their hot and normal back
                    // images are replaced, leaving the theme set's entries untouched.
                    style = _centerPane.Style.Clone();
                    _centerPane.Style = style;

                    style.Hot.BackImage = images.GetExpandedGroupCenterFillImage(tc, ExpandedGroupState.Hot);
                    style.BackImage = images.GetExpandedGroupCenterFillImage(tc, ExpandedGroupState.Normal);

                    style = _caption.Style.Clone();
                    _caption.Style = style;

                    style.Hot.BackImage = images.GetExpandedGroupCaptionFillImage(tc, ExpandedGroupState.Hot);
                    style.BackImage = images.GetExpandedGroupCaptionFillImage(tc, ExpandedGroupState.Normal);
                }
            }
        }

        _labelArea.Height = -1;
        _labelArea.Style = ShowsFullLabel ? rs[GroupStyles.LabelArea] : rs[GroupStyles.LabelAreaTrimmed];
        // The label style is built from the theme's label style and the owner; font padding is
        // turned on for both the normal and disabled states when the owner requires it.
        Style labelStyle = RibbonUtilities.CreateItemStyle(rs[GroupStyles.Label], _owner, false, true, true);
        if ( RibbonUtilities.HasFontPadding(_owner) )
        {
            labelStyle.FontPadding = true;
            labelStyle.Disabled.FontPadding = true; 
        }
        _label.Style = labelStyle;
        _label.Height = DpiHelper.ToDevice(19);

        // The launcher is restyled first, then each RibbonElement in the content area.
        _launcher.PropagateLayoutRequest(rs);

        foreach (Element e in _content.Children)
        {
            RibbonElement il = e as RibbonElement;
            if (il != null)
                il.PropagateLayoutRequest(rs);
        }


    }

    /// <summary>
    /// Clears the capture when the pointer is outside the caption's bounds. It also clears it when
    /// the group is not hot and is either enabled or has no hot ancestor.
    /// </summary>
    internal void CheckMouseLeave(MouseEventArgs e)
    {
        if (_capturedMouse)
        {
            if (!IsHot && (IsEnabled || !RibbonUtilities.HasHotAncestor(this)) || !((XView)HostControl).GetBounds(_caption).Contains(e.Location))
            {
                _capturedMouse = false;
            }
        }
    }

    /// <summary>
    /// Checks right away, so a right press outside the caption never arms the context menu.
    /// </summary>
    internal void BeginMouseTracking(MouseEventArgs e)
    {
        _capturedMouse = true;
        CheckMouseLeave(e);
    }


    /// <summary>
    /// Runs the leave check first, so the menu opens only if the release also happens over the
    /// caption and the host ribbon allows context menus. Inside a QatGroupDropDown panel, the menu
    /// is requested in its context-menu form. The release point is converted to screen coordinates.
    /// </summary>
    internal void CompleteRightClick(MouseEventArgs e)
    {
        CheckMouseLeave(e);

        if (_capturedMouse)
        {
            _capturedMouse = false;
            
            C1Ribbon ribbonControl = _owner.Renderer as C1Ribbon;
            if (ribbonControl != null && ribbonControl.AllowContextMenu)
            { 
                bool isContextMenu = false;

                RibbonPanelBase popPanel = (RibbonPanelBase)this.GetParentOfType(typeof(RibbonPanelBase));
                if (popPanel != null)
                {
                    if (popPanel.OwnerControl is QatGroupDropDown)
                    { 
                        isContextMenu = true;
                    }
                }

                ribbonControl.RootElementLazy.KeyTipOverlay.ShowContextMenu(this._owner, isContextMenu, false, HostControl.PointToScreen(e.Location), null);
            }
        }
    }

    /// <summary>
    /// With an active ribbon, children are tested from last to first, so later-added children take
    /// priority. The point is shifted into local coordinates and then restored. Example: bounds at
    /// (10, 0) turn point (15, 5) into (5, 5) for the children. With no child hit, the group itself
    /// counts only inside its margin-deflated bounds.
    /// </summary>
    public override Element HitTest(Point pt)
    {
        if (!HasActiveRibbon())
        {
            return base.HitTest(pt);
        }
        if (!Visible || !Bounds.Contains(pt))
        {
            return null;
        }
        if (HasChildren)
        {
            pt.Offset(-Bounds.X, -Bounds.Y);
            for (int i = Children.Count - 1; i >= 0; i--)
            {
                Element child = Children[i];
                if (child != null)
                {
                    Element hit = child.HitTest(pt);
                    if (hit != null)
                    {
                        return hit;
                    }
                }
            }
            pt.Offset(Bounds.X, Bounds.Y);
        }
        Rectangle inner = RenderStyle.MarginsRtl.Deflate(Bounds);
        if (!inner.Contains(pt))
        {
            return null;
        }
        return this;
    }

    protected override void OnStateChanged(ElementFlags flags)
    {
        base.OnStateChanged(flags);
        bool wasHot = IsHot;
        // Acts only when the current hot state differs from the hot bit in flags. It then
        // recomputes hotness from the real cursor position instead of trusting the flag.
        if (wasHot ^ ((flags & HotFlag) == HotFlag))
        {
            bool isHot = false;
            XView view = (XView)HostControl;
            // Hot requires the element to be visible and enabled, the host control to be
            // undisposed and under the mouse, and the cursor to lie within the margin-deflated
            // bounds.
            if (view != null && IsVisible && IsEnabled && !((Control)view).IsDisposed && DpiHelper.IsWindowUnderMouse(((Control)view).Handle))
            {
                Rectangle bounds = view.GetBounds(this);
                bounds = RenderStyle.MarginsRtl.Deflate(bounds);
                Point mouse = ((Control)view).PointToClient(Control.MousePosition);
                if (bounds.Contains(mouse))
                {
                    isHot = true;
                }
            }
            if (wasHot != isHot)
            {
                SetFlags(HotFlag, isHot, false);
            }
            // The center pane and caption follow the group's hot state so their hot back images
            // are used.
            _centerPane.IsHot = isHot;
            _caption.IsHot = isHot;
            // Group enter or leave events fire only when the recomputed state disagrees with the
            // hot bit that came in with flags.
            if (isHot ^ ((flags & HotFlag) == HotFlag))
            {
                if (isHot)
                {
                    ActivateGroup();
                    return;
                }
                DeactivateGroup();
            }
        }
    }

    public override void OnMouseDown(MouseEventArgs e)
    {
        // Right-button tracking starts even when the group is disabled or not hot; the base
        // handler runs only when it is both enabled and hot.
        if (e.Button == MouseButtons.Right)
        {
            BeginMouseTracking(e);
        }
        if (IsEnabled && IsHot)
        {
            base.OnMouseDown(e);
        }
    }

    public override void OnMouseUp(MouseEventArgs e)
    {
        // A disabled group makes its nearest enabled ancestor hot. An enabled group that is not
        // hot only becomes hot, and the base handler is skipped for that release.
        if (!IsEnabled)
        {
            Element ancestor = RibbonUtilities.FindEnabledAncestor(this);
            if (ancestor != null)
            {
                ancestor.IsHot = true;
            }
        }
        else if (!IsHot)
        {
            IsHot = true;
        }
        else
        {
            base.OnMouseUp(e);
        }
        // The right-click completion runs after the branches above in every case; the menu then
        // depends on whether the capture survived.
        if (e.Button == MouseButtons.Right)
        {
            CompleteRightClick(e);
        }
    }

    public override void Layout(Graphics g)
    {
        // Work is done only when the element is dirty. Inside a group popup panel, the popup view
        // is resized to the group's size unless the popup reports that it is laying out.
        if (IsDirty)
        {
            base.Layout(g);
            int width = Width;
            int height = Height;
            if (Parent is RibbonGroupPanel)
            {
                PopupWindow popup = ((RibbonGroupPanel)Parent).OwnerControl.Popup;
                if (!popup.LayingOut)
                {
                    // Under shared design the view is made larger than the group. Example: 120 ×
                    // 90 becomes 122 × 94.
                    if (IsCollapsed)
                    {
                        width += 2;
                        height += 4;
                    }
                    ((Control)popup.View).SetBounds(0, 0, width, height);
                }
            }
        }
    }

    /// <summary>
    /// Raises the group's mouse enter event only when the owner is a RibbonGroup; called when
    /// OnStateChanged finds the group became hot.
    /// </summary>
    internal void ActivateGroup()
    {
        RibbonGroup group = _owner as RibbonGroup;
        if (group != null)
        {
            group.FireMouseEnter();
        }
    }

    /// <summary>
    /// The counterpart of ActivateGroup, raising mouse leave when the hot state is lost.
    /// </summary>
    internal void DeactivateGroup()
    {
        RibbonGroup group = _owner as RibbonGroup;
        if (group != null)
        {
            group.FireMouseLeave();
        }
    }

    #endregion
}

#endregion
