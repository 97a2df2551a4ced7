/*
 * Defines three ribbon elements: a configuration toolbar that hit-tests and exposes its ribbon
 * children, a contextual tab group caption that paints a colored header over its tabs and selects
 * one of them when clicked, and an element that hosts a Windows Forms control inside the ribbon.
 * Each element is styled along one of two paths: a RibbonStyler path (PropagateStyleRequest,
 * ApplyContextStyle) or a RibbonThemeSet path (PropagateLayoutRequest, LayoutContextual). The
 * owner's Renderer, a RibbonHost, is the shared state. The caption and hosted-control code read
 * its flags and call SetDirty on it to request repaint or relayout.
 */
using System;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;
using System.Collections;
using C1.Framework;
using C1.Win.C1Ribbon;

#region ConfigToolBarElement
/// <summary>
/// Toolbar element whose accessibility role is ToolBar; only elements that pass IsChildOf belong to
/// it.
/// </summary>
internal class ConfigToolBarElement : RibbonElement
{
    internal ConfigToolBarElement(IRibbonElement owner) : base(owner)
    {
    }

    #region Override
    internal override bool IsAlwaysInQat { get { return false; } }
    protected override AccessibleRole AccessibilityRole { get { return AccessibleRole.ToolBar; } }
    protected override string AccessibleNameText { get { return "Configuration Toolbar"; } }

    #region IE Access
    protected override ArrayList AccessibilityChildren
    {
        get
        {
            ArrayList children = new ArrayList();
            // Builds a fresh list on every read, holding only the children that
            // CollectVisibleElements keeps.
            RibbonUtilities.CollectVisibleElements(children, this.Children);
            return children;
        }
    }
    #endregion

    /// <summary>
    /// Accepts any element reporting IsAlwaysInQat, except RibbonToolBar2 instances, whatever their
    /// IsAlwaysInQat value.
    /// </summary>
    internal override bool IsChildOf(RibbonElement element)
    {
        return element.IsAlwaysInQat && !(element is RibbonToolBar2);
    }

    /// <summary>
    /// Without the ribbon flag the base hit test is used. Otherwise the point is moved into this
    /// element's coordinates and children are tested from last to first, so a later child wins
    /// where two overlap. Non-RibbonElement children are skipped. Example: with Bounds at (50, 10),
    /// the point (60, 15) is passed to children as (10, 5).
    /// </summary>
    public override Element HitTest(Point pt)
    {
        if (!IsRibbonFlagged()) return base.HitTest(pt);
        if (!this.Visible) return null;
        pt.Offset(-this.Bounds.X, -this.Bounds.Y);
        for (int i = this.Children.Count - 1; i >= 0; i--)
        {
            Element child = this.Children[i];
            if (child is RibbonElement)
            {
                Element element = child.HitTest(pt);
                if (element != null) return element;
            }
        }
        return null;
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        // On the styler path the height is pinned to the theme's tab-area height before the
        // children are styled by the base call.
        this.Height = styler.AppliedStyle.ConstSet[StyleConst.TabAreaHeight];
        this.Style = styler[XRibbonStyles.ConfigToolBar];
        base.PropagateStyleRequest(styler);
    }

    internal override void PropagateLayoutRequest(RibbonThemeSet style)
    {
        // The theme path sets Height to -1 instead of the fixed tab-area height that the styler
        // path uses.
        this.Height = -1;
        Style stl = style[RibbonStyles.ConfigToolBar];
        if (style.IsClassicLayout)
        {
            // Clones before changing margins so the shared style held by the theme set is left
            // untouched.
            stl = stl.Clone();
            stl.Margins = DpiHelper.ToDeviceThicknessSides(0, 1, 0, 2);
        }

        this.Style = stl;
        base.PropagateLayoutRequest(style);
    }
    #endregion

    #region OnStateChanged
    protected override void OnStateChanged(ElementFlags old)
    {
        base.OnStateChanged(old);

        // XOR of the current and previous Hot flag is true only on a transition, so UpdateHotState
        // runs on enter and on leave but not on other state changes.
        if (this.IsHot ^ ((old & ElementFlags.Hot) == ElementFlags.Hot))
            this.UpdateHotState();
    }
    #endregion
}
#endregion

#region ContextualTabGroupElement
internal partial class ContextualTabGroupElement : StackPanel, IRibbonElementHolder, IToolTipElement, IAccessibleElement
{
    /// <summary>
    /// The owning ribbon item; its Renderer supplies the host used for dirty marking and the mode
    /// flags read below.
    /// </summary>
    private IRibbonElement _owner;
    private TabAccessibleObject _accObj;
    private RibbonLabel2 _text;
    /// <summary>
    /// Row panel created with this element as its argument but not added to Children;
    /// GetTabGroupBounds merges its bounds with this element's.
    /// </summary>
    private ContextualTabRowPanel _sizeGrip;
    private Font _font;
    /// <summary>
    /// Defaults to Orange; UpdateStyle and LayoutContextual pick brushes, text colors and back
    /// images from this value.
    /// </summary>
    private RibbonTabColor _color = RibbonTabColor.Orange;
    /// <summary>
    /// Transparent means no text color was set; any other value overrides the theme text color in
    /// UpdateStyle and LayoutContextual.
    /// </summary>
    private Color _foreColor = System.Drawing.Color.Transparent;
    public string toolTipText = string.Empty;
    private bool _showContent = true;

    internal ContextualTabGroupElement(IRibbonElement owner)
    {
        this.HitTestable = true;
        _owner = owner;
        _text = new RibbonLabel2(null);
        _sizeGrip = new ContextualTabRowPanel(this);

        this.Children.Add(_text);
    }

    #region IAccessibleEx
    Element IAccessibleElement.Element
    {
        get { return this; }
    }

    AccessibleObject IAccessibleElement.AccessibilityObject
    {
        get
        {
            // The accessible object is created lazily on first request and then reused.
            if (_accObj == null)
                _accObj = new TabAccessibleObject(this);
            return _accObj;
        }
    }

    AccessibleRole IAccessibleElement.Role
    {
        get { return AccessibleRole.PushButton; }
    }

    string IAccessibleElement.Label2
    {
        get
        {
            // Prefers the owner's caption; when that is null or empty it falls back to the label
            // text with access-key markers stripped.
            string str = _owner.Caption;
            if (string.IsNullOrEmpty(str))
                str = DpiHelper.RemoveAccessKeyMarkers(this.Text);
            return str;
        }
    }

    string IAccessibleElement.Value
    {
        get { return string.Empty; }
        set { }
    }

    AccessibleStates IAccessibleElement.AccessibilityState
    {
        get { return AccessibleStates.None; }
    }

    ArrayList IAccessibleElement.AccessibleChildren
    {
        get { return null; }
    }

    string IAccessibleElement.Description
    {
        get { return "Press"; }
    }
    /// <summary>
    /// Accessible activation takes the same path as a left click: ActivateTab.
    /// </summary>
    void IAccessibleElement.Activate() { ActivateTab(); }

    void IAccessibleElement.Deactivate() { }
    #endregion

    internal bool ShowContent
    {
        get { return _showContent; }
        set { _showContent = value; }
    }

    #region Internal
    internal TextElement TitleElement { get { return _text; } }
    internal ContextualTabRowPanel ContextElement { get { return _sizeGrip; } }
    internal RibbonTabColor TabColor
    {
        get { return _color; }
        set
        {
            // Assigning an equal value does nothing; a real change marks the element for repaint
            // through Invalidate.
            if (_color != value)
            {
                _color = value;
                Invalidate();
            }
        }
    }
    internal Font TabFont
    {
        get { return _font; }
        set
        {
            // A font change can alter the caption size, so it goes through Layout rather than
            // Invalidate.
            if (_font != value)
            {
                _font = value;
                Layout();
            }
        }
    }

    internal Color TabTextColor
    {
        get { return _foreColor; }
        set
        {
            if (_foreColor != value)
            {
                _foreColor = value;
                this.Invalidate();
            }
        }
    }

    public IRibbonElement Element2
    {
        get { return _owner; }
    }

    internal string Text
    {
        get { return _text.Text; }
        set
        {
            // Null is stored as an empty string, so Text never returns null; dirty marking happens
            // only when the text changes.
            if (value == null) value = string.Empty;
            if (_text.Text != value)
            {
                _text.Text = value;

                // Relayouting needed to fit the size of context tab group.
                RibbonHost rv = _owner.Renderer;
                if (rv != null && this.Visible)
                    rv.SetDirty(false, true);
            }
        }
    }

    public string ToolTipText
    {
        get { return toolTipText; }
        set
        {
            // Null is normalized to an empty string; unlike Text, setting it marks nothing dirty.
            if (value == null) value = string.Empty;
            toolTipText = value;
        }
    }
    #endregion

    #region Internal
    /// <summary>
    /// True only when a renderer exists and its IgnoreVisible flag is set. HitTest and OnMouseUp
    /// branch on this value.
    /// </summary>
    internal bool IsOwnerActive()
    {
        RibbonHost rv = _owner.Renderer;
        return rv != null && rv.IgnoreVisible;
    }
    /// <summary>
    /// True only when a renderer exists and its IgnoreEnabled flag is set.
    /// </summary>
    internal bool IsOwnerExpanded
    {
        get
        {
            RibbonHost rv = _owner.Renderer;
            return rv != null && rv.IgnoreEnabled;
        }
    }
    internal RibbonStyle OwnerStyle
    {
        get
        {
            RibbonHost rv = _owner.Renderer;
            if (rv == null) return null;
            return rv.RibbonStyle;
        }
    }
    /// <summary>
    /// Spans horizontally from the leftmost to the rightmost edge of this element and the row
    /// panel. It starts below the colored top line and runs down through the row panel, less one
    /// pixel. Example: bounds (10,0,100,30), panel (5,30,120,25) and line height 4 give
    /// (5,4,120,50).
    /// </summary>
    internal Rectangle GetTabGroupBounds(RibbonStyle style)
    {
        Rectangle bounds = GetBounds(null), szgRect = _sizeGrip.GetBounds(null);
        int colorLineHeight = style.ConstSet[StyleConst.TabGroupTopLineHeight];
        int left = Math.Min(bounds.X, szgRect.X), right = Math.Max(bounds.Right, szgRect.Right);
        return new Rectangle(
            left,
            bounds.Y + colorLineHeight,
            right - left,
            (bounds.Height - colorLineHeight) + szgRect.Height - 1);
    }
    #endregion

    #region Override
    /// <summary>
    /// Returns true when it has filled in the style part named by newStyle, and false for any part
    /// name other than ContextTabGroup or TabGroupText.
    /// </summary>
    protected override bool UpdateStyle(DynamicStyle newStyle, Element target)
    {
        RibbonStyle style = ((RibbonStyler)newStyle.Owner).AppliedStyle;
        StyleColorSet colorSet = style.ColorSet;
        string partName = newStyle.Name;

        if (partName == "ContextTabGroup")
        {
            // The top border has the theme's top-line height, and BorderBrush paints it in the
            // group's color.
            newStyle.Border = new Thickness(0, style.ConstSet[StyleConst.TabGroupTopLineHeight], 0, 0);
            StyleBrush styleBrush = StyleBrush.None;
            StyleColor outLineColor = StyleColor.None;

            // A TabColor value not listed in these cases leaves both the brush and the line color
            // as None.
            switch (((ContextualTabGroupElement)target).TabColor)
            {
                case RibbonTabColor.Blue:
                    styleBrush = StyleBrush.TabGroup_Blue;
                    outLineColor = StyleColor.TabGroupLine_Blue;
                    break;
                case RibbonTabColor.Cyan:
                    styleBrush = StyleBrush.TabGroup_Cyan;
                    outLineColor = StyleColor.TabGroupLine_Cyan;
                    break;
                case RibbonTabColor.Green:
                    styleBrush = StyleBrush.TabGroup_Green;
                    outLineColor = StyleColor.TabGroupLine_Green;
                    break;
                case RibbonTabColor.Orange:
                    styleBrush = StyleBrush.TabGroup_Orange;
                    outLineColor = StyleColor.TabGroupLine_Orange;
                    break;
                case RibbonTabColor.Red:
                    styleBrush = StyleBrush.TabGroup_Red;
                    outLineColor = StyleColor.TabGroupLine_Red;
                    break;
                case RibbonTabColor.Violet:
                    styleBrush = StyleBrush.TabGroup_Violet;
                    outLineColor = StyleColor.TabGroupLine_Violet;
                    break;
                case RibbonTabColor.Yellow:
                    styleBrush = StyleBrush.TabGroup_Yellow;
                    outLineColor = StyleColor.TabGroupLine_Yellow;
                    break;
            }

            // The back brush is sized to the full group bounds (caption plus row panel), so the
            // brush covers both as one area.
            newStyle.BackBrushProvider =
                style.BrushSet.CreateVariableStyleBrush(
                styleBrush, this.GetTabGroupBounds(style));
            newStyle.BorderBrush = colorSet.GetBrush(outLineColor);
            return true;
        }

        if (partName == "TabGroupText")
        {
            // An explicit text color wins over every other rule, including the disabled color.
            if (this.TabTextColor != System.Drawing.Color.Transparent)
            {
                newStyle.ForeColor = this.TabTextColor;
                return true;
            }

            if (!target.IsEnabled)
                newStyle.ForeColor = colorSet[StyleColor.DisabledText];
            else
                switch (((ContextualTabGroupElement)target.Parent).TabColor)
                {
                    case RibbonTabColor.Blue:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Blue];
                        break;
                    case RibbonTabColor.Cyan:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Cyan];
                        break;
                    case RibbonTabColor.Green:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Green];
                        break;
                    case RibbonTabColor.Orange:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Orange];
                        break;
                    case RibbonTabColor.Red:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Red];
                        break;
                    case RibbonTabColor.Violet:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Violet];
                        break;
                    case RibbonTabColor.Yellow:
                        newStyle.ForeColor = colorSet[StyleColor.TabGroupText_Yellow];
                        break;
                }

            return true;
        }

        return false;
    }
    #endregion

    #region RibbonStyle Layout
    /// <summary>
    /// Styler path: the element takes the form title height, and the label is restyled with the
    /// tab-group text style.
    /// </summary>
    internal void ApplyContextStyle(RibbonStyler styler)
    {
        RibbonStyle style = styler.AppliedStyle;
        this.Style = styler[XRibbonStyles.ContextTabGroup];
        this.Height = style.ConstSet[StyleConst.FormTitleHeight];

        _text.UseVisualStyles = false;
        _text.InsetEnabled = false;

        Style textStyle = styler[XRibbonStyles.TabGroupText];
        if (this.TabFont != null)
        {
            // Cloned so the custom font does not alter the style shared through the styler.
            textStyle = textStyle.Clone();
            textStyle.Font = this.TabFont;
        }
        _text.Style = textStyle;
        _text.Height = -1;
    }
    #endregion

    #region ThemesRibbonStyle Layout
    /// <summary>
    /// Theme path: casts the renderer to C1Ribbon, then builds the item style with a theme back
    /// image that matches the tab color.
    /// </summary>
    internal void LayoutContextual(RibbonThemeSet style)
    {
        C1Ribbon ribbon = (C1Ribbon)_owner.Renderer;
        ThemeImages themeImg = ThemeImages.GetThemeImages(style.VisualStyle);
        Style stl = RibbonUtilities.CreateItemStyle(style[RibbonStyles.ContextualTabGroup], _owner, false, true, true);
        stl.BackImage = themeImg.GetContextTabGroup(_color);
        if (style.IsAltLayout)
            stl.Padding = DpiHelper.ToDeviceThicknessSides(6, 3, 6, 1);
        this.Style = stl;
        this.Height = -1;
        _text.UseVisualStyles = false;
        _text.InsetEnabled = false;
        // The label gets a device-scaled height of 20 plus 2 pixels.
        _text.Height = DpiHelper.ToDevice(20) + 2;
        stl = style[RibbonStyles.TabText].Clone();
        _text.Style = stl;
        stl.HotkeyPrefix = HotkeyPrefix.None;
        // With an expanded form the label itself is centered and drawn with visual styles, with an
        // inset in classic layout. Otherwise centering is set on this element's own style instead.
        if (ribbon.IsFormExpanded)
        {
            stl.HorizontalAlignment = Alignment.Center;
            _text.UseVisualStyles = true;
            if (style.IsClassicLayout) _text.InsetEnabled = true;
            base.Style.ForeBrush = style.GetTextBrush(ThemeTextBrush.DefaultInner);
        }
        else base.Style.HorizontalAlignment = Alignment.Center;

        if (RibbonUtilities.HasFontPadding(_owner))
        {
            stl.FontPadding = true;
            stl.Disabled.FontPadding = true;
        }
        // The custom font and text color are applied last so they override whatever the theme set
        // above.
        if (this.TabFont != null) base.Style.Font = this.TabFont;
        if (this.TabTextColor != System.Drawing.Color.Transparent) base.Style.ForeColor = this.TabTextColor;
    }
    #endregion

    #region Method
    /// <summary>
    /// When visible, asks the renderer for the relayout form of SetDirty (true, true); when hidden,
    /// only SetDirty(false), since there is no visible size to refit.
    /// </summary>
    private void Layout()
    {
        RibbonHost rv = _owner.Renderer;
        if (rv != null)
        {
            if (this.Visible)
                rv.SetDirty(true, true);
            else rv.SetDirty(false);
        }
    }

    private void Invalidate()
    {
        RibbonHost rv = _owner.Renderer;
        // Skipped while the renderer is changing styles; otherwise both the renderer and this
        // element are marked dirty.
        if (rv != null && !rv.StyleChanging)
        {
            rv.SetDirty(false);
            base.SetDirty();
        }
    }

    /// <summary>
    /// Expands the ribbon first if it is hidden. It then selects the first tab in the group that is
    /// both visible and clickable, and raises the group's Click. Click is raised even when the
    /// group has no ribbon or no tab qualifies.
    /// </summary>
    internal void ActivateTab()
    {
        // Casts the owner to RibbonContextualTabGroup; the cast throws if the owner is another
        // type.
        RibbonContextualTabGroup @group = (RibbonContextualTabGroup)_owner;
        C1Ribbon ribbon = @group.Ribbon;
        if (ribbon != null)
        {
            RibbonLayout layout = ribbon.RootElementLazy;
            if (layout.IsHidden) layout.ToggleRibbonCollapsed();
            foreach (RibbonTab tab in @group.Tabs)
                if (tab.Visible && tab.Clickable)
                {
                    ribbon.SelectedTab = tab;
                    break;
                }
        }
        @group.RaiseClick();
    }
    #endregion

    #region IMouseEventHandler Members
    /// <summary>
    /// When the owner is active, only the area inside the margins counts, mirrored for
    /// right-to-left. The element returns itself rather than a child, so the title label never
    /// receives the hit.
    /// </summary>
    public override Element HitTest(Point pt)
    {
        if (!IsOwnerActive()) return base.HitTest(pt);
        if (!this.Visible || !this.Bounds.Contains(pt)) return null;

        Rectangle bounds = this.RenderStyle.MarginsRtl.Deflate(this.Bounds);
        if (!bounds.Contains(pt)) return null;
        return this;
    }

    protected override void OnStateChanged(ElementFlags old)
    {
        base.OnStateChanged(old);

        // Same XOR transition test as the toolbar; raises tab enter or leave only when Hot
        // actually flips.
        if (this.IsHot ^ ((old & ElementFlags.Hot) == ElementFlags.Hot))
            this.ToggleTabHover();
    }

    /// <summary>
    /// Acts only when hot. Left press activates the tab; right press is forwarded to the ribbon's
    /// tab control.
    /// </summary>
    public override void OnMouseDown(MouseEventArgs e)
    {
        if (this.IsHot)
        {
            base.OnMouseDown(e);
            if (e.Button == MouseButtons.Left)
            {
                ActivateTab();
            }
            else if (e.Button == MouseButtons.Right)
            {
                C1Ribbon ribbon = _owner.Renderer as C1Ribbon;
                if (ribbon != null) ribbon.RootElementLazy.TabControl.OnMouseDown(e);
            }
        }
    }

    public override void OnMouseUp(MouseEventArgs e)
    {
        // A release on a non-hot element first makes it hot when the owner is not active. When the
        // owner is active, a left release activates the tab. A right release on a hot element is
        // forwarded to the tab control as mouse up.
        if (!this.IsHot)
        {
            if (!IsOwnerActive())
            {
                this.IsHot = true;
                return;
            }
            if (e.Button == MouseButtons.Left)
            {
                ActivateTab();
                return;
            }
        }
        else if (e.Button == MouseButtons.Right)
        {
            C1Ribbon ribbon = _owner.Renderer as C1Ribbon;
            if (ribbon != null) ribbon.RootElementLazy.TabControl.OnMouseUp(e);
        }
    }
    #endregion

    #region Method
    internal void ToggleTabHover()
    {
        // The mouse events are raised only when the owner is a RibbonTab; for any other owner this
        // does nothing.
        RibbonTab tab = _owner as RibbonTab;
        if (tab != null)
        {
            if (this.IsHot)
                tab.RaiseMouseEnter();
            else
                tab.RaiseMouseLeave();
        }
    }
    #endregion
}
#endregion

#region HostedControlElement
/// <summary>
/// Ribbon element that embeds a Windows Forms control through a ControlHostContainer child and
/// keeps its tooltip registered with the hosting view.
/// </summary>
internal class HostedControlElement : RibbonElement
{
    private ControlHostElement _chElement;
    /// <summary>
    /// Remembers the view where the tooltip is currently registered, so the registration can be
    /// removed when the view or the text changes.
    /// </summary>
    private XView _toolTip;

    internal HostedControlElement(IRibbonElement owner) : base(owner) { }

    protected override void CreateChildren()
    {
        base.CreateChildren();
        _chElement = new ControlHostContainer();
        this.Children.Add(_chElement);
    }

    /// <summary>
    /// Clears HostedControl before detaching the parent. The setter removes the ParentChanged
    /// handler, so setting Parent to null does not re-register a tooltip on a control about to be
    /// disposed.
    /// </summary>
    internal override void Dispose()
    {
        Control control = this.HostedControl;
        if (control != null)
        {
            OuterController.Unassociate(control);
            this.HostedControl = null;
            control.Parent = null;
            control.Dispose();
        }
        base.Dispose();
    }

    #region IKeyTipHandler Members

    internal override bool IsAlwaysInQat
    {
        get { return false; }
    }
    #endregion

    #region IKeyTipHandler Members
    internal override bool CanRespondToInput() { return false; }
    #endregion

    #region IE Access
    protected override System.Windows.Forms.AccessibleObject AccessibilityObject2
    {
        // Accessibility is delegated entirely to the hosted control's own accessible object.
        get { return _chElement.Control.AccessibilityObject; }
    }
    #endregion

    #region Properties
    internal ControlHostElement HostElement
    {
        get { return _chElement; }
    }

    internal Control HostedControl
    {
        get { return _chElement.Control; }
        set
        {
            // Moves the ParentChanged subscription from the old control to the new one, so only
            // the current control is watched.
            Control old = _chElement.Control;
            if (old != null)
                old.ParentChanged -= new System.EventHandler(OnControlParentChanged);
            _chElement.Control = value;
            if (value != null)
                value.ParentChanged += new System.EventHandler(OnControlParentChanged);
        }
    }
    #endregion

    #region Method
    internal override string ToolTip
    {
        get { return base.ToolTip; }
        set
        {
            if (base.ToolTip != value)
            {
                base.ToolTip = value;

                // Unregisters from the previously remembered view if the host view has changed. It
                // then registers the new text on the current view, which is remembered only when
                // the text is not empty.
                XView view = this.HostControl as XView;
                if (view != _toolTip && _toolTip != null)
                {
                    _toolTip.EffectiveTooltip.SetToolTipInt(this.HostedControl, null);
                    _toolTip = null;
                }

                if (view != null)
                {
                    view.EffectiveTooltip.SetToolTipInt(this.HostedControl, value);
                    if (!string.IsNullOrEmpty(value))
                        _toolTip = view;
                    else _toolTip = null;
                }
            }
        }
    }

    /// <summary>
    /// When auto-sizing, copies the hosted control's current size into the container's auto
    /// dimensions. This requires HostedControl to be non-null.
    /// </summary>
    internal void SyncSize()
    {
        if (_chElement.AutoSize)
        {
            Rectangle bounds = _chElement.ContentBounds;
            bounds.Size = HostedControl.Size;
            if (_chElement.AutoHeight)
                _chElement.SetHeight(bounds.Height);
            if (_chElement.AutoWidth)
                _chElement.SetWidth(bounds.Width);
        }
    }
    #endregion

    #region Layout
    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        // Unlike the toolbar, neither style method calls the base, so no further propagation
        // happens here.
        this.Style = styler[XCommonStyles.SpreadContents];
    }

    internal override void PropagateLayoutRequest(RibbonThemeSet style)
    {
        this.Style = style[RibbonStyles.OuterElement];
    }
    #endregion

    #region Override
    public override void OnGotFocus(EventArgs e)
    {
        // Focus on the element is passed on to the hosted control before the base handler runs.
        HostedControl.Focus();
        base.OnGotFocus(e);
    }
    #endregion

    /// <summary>
    /// After the control is reparented, any non-empty tooltip is removed from the previously
    /// remembered view and re-registered with the view that now hosts this element.
    /// </summary>
    private void OnControlParentChanged(object s, EventArgs e)
    {
        // Associate EffectiveTooltip
        if (this.ToolTip.Length > 0)
        {
            if (_toolTip != null)
            {
                _toolTip.EffectiveTooltip.SetToolTipInt(this.HostedControl, null);
                _toolTip = null;
            }

            XView view = this.HostControl as XView;
            if (view != null)
            {
                view.EffectiveTooltip.SetToolTipInt(this.HostedControl, this.ToolTip);
                _toolTip = view;
            }
        }
    }

    private RibbonControlHost OuterController
    {
        // Casts the owner; this throws if the owner is not a RibbonControlHost.
        get { return (RibbonControlHost)this.Element2; }
    }

    #region Helper Class
    /// <summary>
    /// Container that, when its style is applied, only mirrors the element's enabled state onto the
    /// hosted control and does not call the base ApplyStyle.
    /// </summary>
    private class ControlHostContainer : ControlHostElement
    {
        #region Method
        public override void ApplyStyle()
        {
            if (this.Control != null)
                this.Control.Enabled = IsEnabled;
        }
        #endregion
    }
    #endregion
}
#endregion
