/*
 * Builds and draws the title bar of a ribbon hosted in a form, and lays out the status bar strip.
 * The caption bar shares the ribbon's tab header row, sizes itself from either the custom ribbon
 * style or the standard theme set, and in RenderContent places the caption text around the
 * contextual tab group headers. The status bar panel docks a notification area, a separator, a
 * view-controls area and a sizing grip row. It applies one of two style paths, then in Layout
 * measures the items at their natural widths and hides or shrinks items until they fit before
 * laying out again.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;
using C1.Framework;
using C1.Win.C1Ribbon;

#region ** class RibbonCaptionBar
/// <summary>
/// Dock panel containing the child C1RibbonForm title bar and also its caption text.
/// </summary>
internal class RibbonCaptionBar : RibbonElement
{
    /// <summary>
    /// Element flags that LayoutChildren switches off around the base layout and sets back on
    /// afterwards.
    /// </summary>
    private const Element.ElementFlags DpiSensitiveFlag = (Element.ElementFlags)4;
    private const Element.ElementFlags DpiSensitiveSizeFlag = (Element.ElementFlags)8;

    /// <summary>
    /// The parent must be a C1Ribbon, or the cast below throws; the title row and the shared header
    /// row dock left, and the context row fills what is left.
    /// </summary>
    internal RibbonCaptionBar(IRibbonElement parent)
        : base(parent)
    {
        // Create children.
        _captionDPanel = new DockPanel();
        _titleRow = new RowPanel();
        // Not created here: the ribbon's own tab header row is reused, so the caption bar and the
        // ribbon act on the same row instance and its children.
        _spread = ((C1Ribbon)parent).TabHeaderAreaAccess;
        _contextDPanel = new RowPanel();

        // Set relationships.
        Children.Add(_captionDPanel);
        _captionDPanel.AddChild(_titleRow, DockStyle.Left);
        _captionDPanel.AddChild(_spread, DockStyle.Left);
        // The fill row's width is the space RenderContent uses for the caption whenever contextual
        // headers take up room.
        _captionDPanel.AddChild(_contextDPanel, DockStyle.Fill);

        // Set options.
        HitTestable = false;
    }

    internal override bool IsAlwaysInQat
    {
        get { return false; }
    }
    protected override AccessibleRole AccessibilityRole
    {
        get { return System.Windows.Forms.AccessibleRole.TitleBar; }
    }
    protected override string AccessibleNameText
    {
        get { return string.Empty; }
    }
    protected override System.Collections.ArrayList AccessibilityChildren
    {
        get
        {
            // Every child of the shared row is cast to ContextualTabGroupElement, so a child of
            // any other type would make this loop throw; hidden groups are left out.
            ArrayList ch = new ArrayList();
            foreach (ContextualTabGroupElement item in _spread.Children)
                if (item.Visible)
                    ch.Add(item);
            return ch;
        }
    }

    internal RowPanel LeftPanel { get { return _titleRow; } }
    /// <summary>
    /// Exposes the shared tab header row typed as its RowPanel base.
    /// </summary>
    internal RowPanel RibbonContents { get { return _spread; } }

    private DockPanel   _captionDPanel;
    private RowPanel    _titleRow;
    private RowPanel    _contextDPanel;
    private RibbonRowPanel _spread;
    /// <summary>
    /// Never null: both setters turn null into an empty string, so RenderContent can test Length
    /// directly.
    /// </summary>
    private string      _appCaption = string.Empty;
    private string      _childCaption = string.Empty;

    internal void SetTitle(string text)
    {
        if (text == null)
            text = string.Empty;
        _appCaption = text;
        // Marks the element dirty so the changed caption is drawn on the next paint.
        SetDirty();
    }
    internal void SetChildTitle(string text)
    {
        if (text == null)
            text = string.Empty;
        _childCaption = text;
        SetDirty();
    }
    internal void MarkDirty(bool requestVisible)
    {
        SetDirty();
    }

    #region - ElementBase Methods
    /// <summary>
    /// When the ribbon is flagged, only the contextual header row can be hit; the point is moved
    /// into bar-local coordinates first. Example: with Bounds at (10, 0), the point (50, 5) is
    /// passed on as (40, 5). A hidden bar, or a point outside it, gives null.
    /// </summary>
    public override Element HitTest(System.Drawing.Point p)
    {
        if (!IsRibbonFlagged())
            return base.HitTest(p);

        if (!Visible || !Bounds.Contains(p))
            return null;

        p.Offset(-Bounds.X, -Bounds.Y);
        return _spread.HitTest(p);
    }
    #endregion

    #region - Style Methods - Office2007-style implementation
    /// <summary>
    /// Custom-style path, the counterpart of PropagateLayoutRequest. Element2 must be a C1Ribbon.
    /// The height becomes the form title height constant when the caption row has something to
    /// show, and -1 otherwise.
    /// </summary>
    internal override void PropagateStyleRequest(RibbonStyler styLib)
    {
        C1Ribbon rbn = (C1Ribbon)Element2;
        RibbonStyle style = rbn.RibbonStyle;
        Style = styLib[XFormAreaStyles.WindowCaptionArea];
        // Determine whether the caption row holds any visible elements.
        bool foundElementsInCapRow = false;
        // A ribbon hosted in a form, or a quick access toolbar shown above the ribbon, counts as
        // content without looking at the tab groups.
        if (rbn.IsInHostForm || (rbn.Qat.Visible && !rbn.Qat.BelowRibbon))
            foundElementsInCapRow = true;
        else
        {
            foreach (RibbonContextualTabGroup ct in rbn.ContextualTabGroups)
            {
                if (ct.Visible)
                {
                    foundElementsInCapRow = true;
                    // One visible group is enough, so the search stops at the first one found.
                    break;
                }
            }
        }
        Height = foundElementsInCapRow ? style.ConstSet[StyleConst.FormTitleHeight] : -1;
        _spread.Style = styLib[XCommonStyles.SpreadContents];
        // Each contextual group element receives the same styler so its header matches the caption
        // area.
        foreach (ContextualTabGroupElement row in _spread.Children)
            row.ApplyContextStyle(styLib);
    }
    #endregion

    #region - Style Methods - Standard implementation
    /// <summary>
    /// Standard-theme path. The caption style is cloned, so the back image chosen below is set on
    /// the copy and not on the style held by the theme set. The height is 22 scaled units when the
    /// form is expanded. Otherwise it is 22 only if the top toolbar is hidden and either the
    /// application menu is visible (under the condition tested below) or a contextual group is
    /// visible, and -1 in every other case.
    /// </summary>
    internal override void PropagateLayoutRequest(RibbonThemeSet std)
    {
        C1Ribbon rbn = (C1Ribbon)Element2;
        RibbonLayout layout = rbn.RootElementLazy;
        VisualStyle visualStyle = std.VisualStyle;

        C1.Framework.Style style = std[RibbonStyles.WindowCaptionArea].Clone();
        if (rbn.IsFormExpanded)
            Height = DpiHelper.ToDevice(22);
        else
        {
            int height = -1;
            if (rbn.IsTopToolBarHidden)
            {
                if (rbn.ApplicationMenu.Visible && !rbn.ApplicationMenu.e.IsInApplicationMenu)
                    height = DpiHelper.ToDevice(22);
                else
                {
                    foreach (RibbonContextualTabGroup ct in rbn.ContextualTabGroups)
                    {
                        if (ct.Visible)
                        {
                            // The first visible group fixes the height, so the loop stops there.
                            height = DpiHelper.ToDevice(22);
                            break;
                        }
                    }
                }
            }
            Height = height;
            // A back image is set only for styles that are not Office 2010 styles; UseLightImages
            // picks which of the two parts is used.
            if (!RibbonUtilities.IsOffice2010Style(visualStyle))
            {
                ThemeImages images = ThemeImages.l(visualStyle);
                style.BackImage = images.n(layout.UseLightImages
                    ? ElementKind.Part2 : ElementKind.Part3);
            }
        }
        Style = style;
        _spread.Style = std[RibbonStyles.OuterElement];
        foreach (ContextualTabGroupElement row in _spread.Children)
            row.LayoutContextual(std);
    }
    #endregion

    /// <summary>
    /// When the top toolbar is shown, the two flags are cleared for the duration of the base
    /// layout. When it is hidden they are left untouched.
    /// </summary>
    protected override void LayoutChildren(Graphics g)
    {
        bool office = true;
        if (((C1Ribbon)Element2).IsTopToolBarHidden)
            office = false;

        if (office)
        {
            SetFlags(DpiSensitiveFlag, false);
            SetFlags(DpiSensitiveSizeFlag, false);
        }

        base.LayoutChildren(g);

        // 
        // Restore the flags that were turned off.
        // 
        if (office)
        {
            // The flags are set back to true whatever they held before the call.
            SetFlags(DpiSensitiveFlag, true);
            SetFlags(DpiSensitiveSizeFlag, true);
        }
    }

    /// <summary>
    /// The caption joins the child and application titles: with application "Editor" and child
    /// "Doc1" it reads "Doc1 - Editor", or "Editor - [Doc1]" when square brackets are requested.
    /// Nothing is drawn if the caption is empty or the ribbon is not hosted in a form, and the host
    /// form must then be a C1RibbonForm.
    /// </summary>
    public override void RenderContent(Graphics g, Rectangle rect)
    {
        base.RenderContent(g, rect);

        C1Ribbon rbn = (C1Ribbon)this.Element2;
        bool isChildCaptionInSquareBrackets = rbn.ChildCaptionInSquareBrackets;

        string caption = this._appCaption;
        if (_childCaption.Length > 0)
        {
            if (!isChildCaptionInSquareBrackets)
                caption = _childCaption + " - " + caption;
            else
                caption = caption + " - [" + _childCaption + "]";
        }

        if (caption.Length == 0 || !rbn.IsInHostForm)
            return;


        RibbonLayout layout = rbn.RootElementLazy;
        C1RibbonForm form = (C1RibbonForm)rbn.HostForm;
        // True only for the Custom visual style; it selects the RibbonStyle constants and colours
        // rather than the theme set.
        bool office = rbn.VisualStyle == VisualStyle.Custom;
        HorizontalAlignment alignment = rbn.CaptionAlignment;
        bool isRtl = rbn.IsRightToLeftLayout;
        // In right-to-left layout, Left and Right alignment swap so the caption mirrors; Center is
        // unchanged.
        if (isRtl)
        {
            if (alignment == HorizontalAlignment.Left)
                alignment = HorizontalAlignment.Right;
            else if (alignment == HorizontalAlignment.Right)
                alignment = HorizontalAlignment.Left;
        }


        // 
        // Determine caption bounds.
        // 
        if (this._spread.Width > 0)
        {
            // While contextual headers take width, the caption goes either into the title row or
            // into the context row. The title row is used only if it is wider than the context row
            // plus a quarter: a 200-wide context row gives a limit of 250. Either way the text is
            // inset by the spacing on both sides.
            int compactWidth = _contextDPanel.Width;
            compactWidth += compactWidth / 4;
            int spacing = DpiHelper.ToDevice(4);
            // Do not allow title row to be too thin.
            if (this._titleRow.Width > compactWidth)
            {
                if (!isRtl)
                    rect.X += spacing;
                else
                    rect.X = rect.Right - this._titleRow.Width + spacing;
                rect.Width = _titleRow.Width - spacing - spacing;
            }
            else
            {
                if (!isRtl)
                    rect.X += _titleRow.Width + _spread.Width + spacing;
                rect.Width = this._contextDPanel.Width - spacing - spacing;
            }
        }
        else
        {
            // Without contextual headers, the margin comes from the style constant (custom) or 5
            // scaled units, and the half margin is rounded up. With a margin of 5 the half is 3:
            // Center gives X+3 and Width-6, Left gives X+5 and Width-8, and Right gives X+3 and
            // Width-8.
            int spacingArea = office ? rbn.RibbonStyle.ConstSet[StyleConst.FormTextOffsetX] : DpiHelper.ToDevice(5);
            int spacingHalf = (spacingArea + 1) / 2;
            switch (alignment)
            {
                case HorizontalAlignment.Center:
                    rect.X += spacingHalf;
                    rect.Width -= spacingHalf * 2;
                    break;
                case HorizontalAlignment.Left:
                    rect.X += spacingArea;
                    rect.Width -= (spacingArea + spacingHalf);
                    break;
                case HorizontalAlignment.Right:
                    rect.X += spacingHalf;
                    rect.Width -= (spacingArea + spacingHalf);
                    break;
            }
        }

        // Check if the final rect is too narrow.
        if (rect.Width < DpiHelper.ToDevice(20))
            return;
        


        // Only reached when the caption rectangle is at least 20 scaled units wide; the font comes
        // from the host form.
        Font font = form.EffectiveCaptionFont;
        if (office)
        {
            // -- RIBBON CAPTION --

            RibbonStyle style = rbn.RibbonStyle;

            // The colour follows whether the host form is active, so an inactive window draws its
            // caption in the inactive colour.
            Color color = style.ColorSet[form.WindowActive ? StyleColor.FormCaptionText : StyleColor.FormCaptionInactiveText];

            TextFormatFlags flags = TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine;

            // 
            // Alignment
            // 
            if (DpiHelper.CurrentDpiLevel != 0)
                flags |= TextFormatFlags.VerticalCenter;
            else
            {
                // At the base DPI level the text is moved down by a style offset rather than
                // centred vertically. Top and height shift by the same amount, so the bottom edge
                // stays put: Y=0 and H=30 with offset 6 become Y=6 and H=24.
                int offsetY = style.ConstSet[StyleConst.FormTextOffsetY];
                rect.Height -= offsetY;
                rect.Y += offsetY;
            }

            // Left alignment needs no flag because it is TextRenderer's default.
            if (alignment == HorizontalAlignment.Center)
                flags |= TextFormatFlags.HorizontalCenter;
            else if (alignment == HorizontalAlignment.Right)
                flags |= TextFormatFlags.Right;

            if (isRtl)
                flags |= TextFormatFlags.RightToLeft;

            TextRenderer.DrawText(g, caption, font, rect, color, flags);
        }
        else
        {
            // Visual-style glow text is used only when the form is expanded and visual styles are
            // supported; every other case draws with TextRenderer inside the padded rectangle.
            if (!rbn.IsFormExpanded
                || !VisualStyleRenderer.IsSupported)
            {
                // - RIBBON CAPTION
                Thickness pad = RenderStyle.PaddingRtl;
                // The padding is the right-to-left-aware variant, so the left and right insets
                // follow the layout direction.
                rect = pad.Deflate(rect);

                // Saved here and restored after drawing, because the Graphics is shared with the
                // rest of the paint.
                TextRenderingHint oldHint = g.TextRenderingHint;
                g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit;

                TextFormatFlags flags = TextFormatFlags.EndEllipsis
                    | TextFormatFlags.NoPrefix | TextFormatFlags.SingleLine
                    | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPadding;
                if (isRtl)
                    flags |= TextFormatFlags.RightToLeft;
                Color color;
                RibbonThemeSet style = layout.StyleSet;
                // One colour for the whole caption when there is no child title or light images
                // are off: the accent colour with light images, the highlight colour otherwise.
                if (this._childCaption.Length == 0
                    || !layout.UseLightImages)
                {
                    if (alignment == HorizontalAlignment.Center)
                        flags |= TextFormatFlags.HorizontalCenter;
                    else if (alignment == HorizontalAlignment.Right)
                        flags |= TextFormatFlags.Right;

                    color = layout.UseLightImages ? style.ThemeAccentColor
                        : style.ThemeHighlightColor;
                    TextRenderer.DrawText(g, caption, font, rect, color, flags);
                }
                else
                {
                    string txtTitle;
                    string txtForm;
                    // Two parts in different colours. With no brackets, the child title is drawn
                    // in the border colour and " - App" in the accent colour. With brackets, the
                    // application title is drawn in the accent colour and " - [Child]" in the
                    // border colour.
                    if (!isChildCaptionInSquareBrackets)
                    {
                        txtTitle = _childCaption;
                        txtForm = " - " + _appCaption;
                        color = style.ThemeBorderColor;
                    }
                    else
                    {
                        txtTitle = _appCaption;
                        txtForm = " - [" + _childCaption + "]";
                        color = style.ThemeAccentColor;
                    }

                    Size boundTitle = rect.Size;
                    Size sizeTitle = TextRenderer.MeasureText(g, txtTitle, font, boundTitle, flags);
                    // What remains after the first part is measured. If less than 16 scaled units
                    // are left, only the first part is drawn, using the normal alignment flags.
                    boundTitle.Width -= sizeTitle.Width;
                    if (boundTitle.Width < DpiHelper.ToDevice(16))
                    {
                        if (alignment == HorizontalAlignment.Center)
                            flags |= TextFormatFlags.HorizontalCenter;
                        else if (alignment == HorizontalAlignment.Right)
                            flags |= TextFormatFlags.Right;
                        TextRenderer.DrawText(g, txtTitle, font, rect, color, flags);
                    }
                    else
                    {
                        // In right-to-left layout each part is right-aligned within its remaining
                        // rectangle. Because X is not advanced below, the second part lands to the
                        // left of the first.
                        if (isRtl)
                            flags |= TextFormatFlags.Right;

                        Size sizeForm = TextRenderer.MeasureText(g, txtForm, font, boundTitle, flags);
                        int diff = 0, space = 0;
                        // The two parts are placed as one block by moving the rectangle, not by
                        // using alignment flags. Example: width 300, parts of 100 and 80 leave
                        // 120. Center gives diff and space of 60 each (X+60, width 180), Left
                        // gives space 120 (width 180 at X), and Right gives diff 120 (X+120, width
                        // 180).
                        switch (alignment)
                        {
                            case HorizontalAlignment.Center:
                                diff = (rect.Width - sizeTitle.Width - sizeForm.Width) / 2;
                                space = diff;
                                break;
                            case HorizontalAlignment.Left:
                                space = rect.Width - sizeTitle.Width - sizeForm.Width;
                                break;
                            case HorizontalAlignment.Right:
                                diff = rect.Width - sizeTitle.Width - sizeForm.Width;
                                break;
                        }
                        rect.X += diff;
                        rect.Width -= diff + space;

                        TextRenderer.DrawText(g, txtTitle, font, rect, color, flags);
                        if (!isRtl)
                            rect.X += sizeTitle.Width;
                        // Width shrinks in both directions, so the second part never overlaps the
                        // first.
                        rect.Width -= sizeTitle.Width;

                        // The colours swap for the second part, so the two parts always differ.
                        if (!isChildCaptionInSquareBrackets)
                            color = style.ThemeAccentColor;
                        else
                            color = style.ThemeBorderColor;
                        TextRenderer.DrawText(g, txtForm, font, rect, color, flags);
                    }
                }
                g.TextRenderingHint = oldHint;
            }
            else
            {
                // - RIBBON CAPTION
                rect.Height -= DpiHelper.ToDevice(2);
                // DrawGlowText takes 0 for left, 1 for centre and 2 for right; the rectangle has
                // just been made 2 scaled units shorter.
                int align = 1;
                if (alignment == HorizontalAlignment.Left)
                    align = 0;
                else if (alignment == HorizontalAlignment.Right)
                    align = 2;
                DpiHelper.DrawGlowText(g, caption, font, rect, align, SystemColors.ActiveCaptionText, true, isRtl);
            }
        }
    }
}
#endregion

#region ** class StatusBarSizingGrip
/// <summary>
/// <see cref="C1.Framework.RowPanel"/> that renders the sizing grip of the status bar.
/// </summary>
internal class StatusBarSizingGrip : RowPanel, IAccessibleElement
{
    /// <summary>
    /// Created on first request and reused; the grip reports no accessible children and a fixed
    /// label.
    /// </summary>
    private TabAccessibleObject _accObjs;
    internal StatusBarSizingGrip()
    { }
    Element IAccessibleElement.Element { get { return this; } }
    AccessibleObject IAccessibleElement.AccessibilityObject
    {
        get
        {
            if (_accObjs == null)
                _accObjs = new TabAccessibleObject(this);
            return _accObjs;
        }
    }
    AccessibleRole IAccessibleElement.Role { get { return AccessibleRole.Grip; } }
    string IAccessibleElement.Label2 { get { return "Sizing Grip";} }
    string IAccessibleElement.Value { get { return string.Empty; } set { } }
    AccessibleStates IAccessibleElement.AccessibilityState { get { return AccessibleStates.None; } }
    ArrayList IAccessibleElement.AccessibleChildren { get { return null; } }
    string IAccessibleElement.Description { get { return string.Empty; } }
    void IAccessibleElement.Activate() { }
    void IAccessibleElement.Deactivate() { }
}
#endregion

#region ** class StatusBarPanel
/// <summary>
/// <see cref="C1.Framework.DockPanel"/> that encapsulates 
/// all status bar elements.
/// </summary>
internal class StatusBarPanel : DockPanel
{
    private C1StatusBar      _statusBar;
    private VisualStyle      _visualStyle;
    /// <summary>
    /// Built on demand by ThemeSet and cleared when the visual style changes.
    /// </summary>
    private RibbonThemeSet   _themeSet;
    /// <summary>
    /// Built once on demand by Styles and reused for the lifetime of the panel.
    /// </summary>
    private RibbonStyler     _styles;
    private RowPanel         _topRightPanel;
    private RowPanel         _centerRightPanel;
    private RowPanel         _bottomRightPanel;
    private RowPanel         _sizingGripRow;
    private StatusBarSizingGrip _sizingGrip;
    /// <summary>
    /// Set while Layout runs its truncation passes, so a nested Layout call only does the base
    /// layout.
    /// </summary>
    private bool             _lockLayout;

    #region [internal] StatusBarPanel()
    /// <summary>
    /// Creates a new instance of <see cref="StatusBarPanel"/>.
    /// </summary>
    /// <param name="statusBar"><see cref="C1StatusBar"/> containing child elements.</param>
    internal StatusBarPanel(C1StatusBar statusBar)
    {
        // Set initial members.
        _statusBar  = statusBar;
        // Holds this value until the VisualStyle setter is given another one.
        _visualStyle = VisualStyle.Office2007Blue;

        // Create children.
        _topRightPanel      = new RowPanel();
        _centerRightPanel   = new RowPanel();
        _bottomRightPanel   = new RowPanel();
        _sizingGripRow      = new RowPanel();
        _sizingGrip         = new StatusBarSizingGrip();
        // The grip sits alone in its own row, so the row's width can be set apart from the grip's
        // own size.
        _sizingGripRow.Children.Add(_sizingGrip);

        // Set relationships.
        AddChild(_sizingGripRow, DockStyle.Right);
        AddChild(_bottomRightPanel, DockStyle.Right);
        AddChild(_centerRightPanel, DockStyle.Right);
        // The three right-docked rows are added before the fill row, which takes the remaining
        // width as the notification area.
        AddChild(_topRightPanel, DockStyle.Fill);
    }
    #endregion

    #region - Methods - Public
    internal void ResetState()
    {
    }
    #endregion

    /// <summary>
    /// Layout measures and truncates the children of these two areas.
    /// </summary>
    internal Element NotificationsArea  { get { return _topRightPanel; } }
    internal Element ViewControlsArea   { get { return _bottomRightPanel; } }

    internal VisualStyle VisualStyle
    {
        get { return _visualStyle; }
        set 
        {
            // We should only re-create the theme set if different from current.
            if (_visualStyle != value)
            {
                _visualStyle    = value;
                // Only the theme set cache is cleared; the next ThemeSet read rebuilds it for the
                // new style, and the styler cache is kept.
                _themeSet = null;
            }
        }
    }
    internal bool IsCustomStyle
    {
        get { return _visualStyle == VisualStyle.Custom; }
    }
    internal RibbonThemeSet ThemeSet
    {
        get
        {
            if (_themeSet == null)
                _themeSet = RibbonThemeSet.GetInstance(_visualStyle);
            return _themeSet;
        }
    }
    /// <summary>
    /// The styler is created once for the status bar. Whenever the status bar reports that a
    /// tooltip refresh is needed, its styles are rebuilt on this read and the request is cleared.
    /// </summary>
    internal RibbonStyler Styles
    {
        get
        {
            if (_styles == null)
                _styles = new RibbonStyler(_statusBar);
            if (_statusBar.NeedsTooltipRefresh)
            {
                _styles.BuildStyles();
                _statusBar.NeedsTooltipRefresh = false;
            }
            return _styles;
        }
    }
    #region * internal int AvailableWidth
    /// <summary>
    /// The status bar width minus the grip row (only when shown) and the separator. Example: 800
    /// wide with a 16-wide grip and a 3-wide separator gives 781.
    /// </summary>
    internal int AvailableWidth
    {
        get
        {
            int centerRightPanelDeduct = _statusBar.Width;
            if (_sizingGripRow.Visible)
                centerRightPanelDeduct -= _sizingGripRow.Width;
            centerRightPanelDeduct -= _centerRightPanel.Width;
            return centerRightPanelDeduct;
        }
    }
    #endregion
    #region * internal bool IsSizingGripVisible
    internal bool IsSizingGripVisible
    {
        get { return _sizingGripRow.Visible; }
    }
    #endregion

    #region + internal ArrayList GetChildren()
    /// <summary>
    /// Visible notification items come first, then visible view controls, then the grip if its row
    /// is shown; the separator row is never included.
    /// </summary>
    internal ArrayList GetChildren()
    {
        ArrayList x = new ArrayList();
        RibbonUtilities.CollectVisibleElements(x, _topRightPanel.Children);
        RibbonUtilities.CollectVisibleElements(x, _bottomRightPanel.Children);
        if (_sizingGripRow.Visible)
            x.Add(_sizingGrip);
        return x;
    }
    #endregion
    internal StatusBarSizingGrip SizingGripElement  { get { return _sizingGrip; } }
    internal bool               IsRightToLeft
    {
        get { return _statusBar.IsRightToLeftLayout; }
    }

    #region - Methods - Internal
    #region * internal void UpdateSizingGrip()
    /// <summary>
    /// Called internally to determine whether or not the sizing grip 
    /// should be shown on this component.
    /// </summary>
    internal void UpdateSizingGrip()
    {
        // The grip is hidden whenever the SizingGrip option is off.
        if (!_statusBar.SizingGrip)
        {
            _sizingGripRow.Visible = false;
            return;
        }
        Form form = _statusBar.FindForm();
        // Otherwise it is shown when the status bar has no form, or when the form is not maximized
        // and has a sizable border.
        _sizingGripRow.Visible = (form == null
            || (!DpiHelper.IsWindowMaximized(form)
            && (form.FormBorderStyle == FormBorderStyle.Sizable
            || form.FormBorderStyle == FormBorderStyle.SizableToolWindow)));
    }
    #endregion
    #region * internal void ApplyCurrentStyle()
    internal void ApplyCurrentStyle()
    {
        // Custom style goes through the RibbonStyler; every other style goes through the cached
        // theme set.
        if (IsCustomStyle)
            ApplyRibbonStyles(Styles);
        else
            ApplyStandardStyle(ThemeSet);
    }
    #endregion
    #region - internal void ApplyRibbonStyles(RibbonStyler styLib)
    /// <summary>
    /// Sizes come from RibbonStyle constants, and the grip gets size (-1, -1). Afterwards the
    /// styler is passed down only to RibbonElement children of the notification and view-controls
    /// areas; children of other types are skipped.
    /// </summary>
    internal void ApplyRibbonStyles(RibbonStyler styLib)
    {
        RibbonStyle style = _statusBar.RibbonStyle;

        Style                               = styLib[XStatusBarStyles.StatusBar];

        Element ch                          = _topRightPanel;
        ch.Height                           = style.ConstSet[StyleConst.StatusBarHeight];
        ch.Style                            = styLib[XStatusBarStyles.NotificationsArea];
        ch                                  = _centerRightPanel;
        ch.Width                            = style.ConstSet[StyleConst.StatusBarAreaSeparatorWidth];
        ch.Style                            = styLib[XStatusBarStyles.AreaSeparator];
        ch                                  = _bottomRightPanel;
        ch.Height                           = style.ConstSet[StyleConst.StatusBarHeight];
        ch.Style                            = styLib[XStatusBarStyles.ViewControlsArea];
        ch                                  = _sizingGrip;
        ch.Style                            = styLib[XStatusBarStyles.SizingGrip];
        ch.Size                             = new Size(-1, -1);
        ch                                  = _sizingGripRow;
        ch.Width                            = style.ConstSet[StyleConst.SizingGripAreaWidth];
        ch.Style                            = styLib[XStatusBarStyles.SizingGripArea];

        foreach (Element ne in _topRightPanel.Children)
        {
            if (ne is RibbonElement)
                (ne as RibbonElement).PropagateStyleRequest(styLib);
        }
        foreach (Element ne in _bottomRightPanel.Children)
        {
            if (ne is RibbonElement)
                (ne as RibbonElement).PropagateStyleRequest(styLib);
        }
    }
    #endregion
    #region - private void ApplyStandardStyle(RibbonThemeSet std)
    /// <summary>
    /// The status bar style is cloned before its font is set, so the theme's shared style keeps its
    /// own font. Both areas are 23 scaled units tall. The separator width and the grip size come
    /// from their styles' back images, so those images must be set. The grip row is 16 scaled units
    /// wide.
    /// </summary>
    private void ApplyStandardStyle(RibbonThemeSet std)
    {
        Element ch                          = this;
        Style                               = std[RibbonStyles.StatusBar].Clone();
        Style.Font                          = _statusBar.Font;
        ch                                  = _topRightPanel;
        ch.Style                            = std[StatusBarStyles.NotificationsArea];
        ch.Height                           = DpiHelper.ToDevice(23);

        ch                                  = _centerRightPanel;
        ch.Style                            = std[StatusBarStyles.AreaSeparator];
        ch.Width                            = ch.Style.BackImage.Width;

        ch                                  = _bottomRightPanel;
        ch.Style                            = std[StatusBarStyles.ViewControlsArea];
        ch.Height                           = DpiHelper.ToDevice(23);

        ch                                  = _sizingGrip;
        ch.Style                            = std[StatusBarStyles.SizingGrip];
        ch.Size                             = DpiHelper.ScaleSize(ch.Style.BackImage.Size);

        ch                                  = _sizingGripRow;
        ch.Width                            = DpiHelper.ToDevice(16);
        // Cloned so that the extra bottom padding for a floating layout stays on this panel's
        // copy.
        C1.Framework.Style sgs = std[StatusBarStyles.SizingGripArea].Clone();
        if (_statusBar.IsFloatingLayout)
            sgs.Padding = DpiHelper.ToDeviceThicknessSides(0, 0, 0, 1);
        ch.Style = sgs;

        foreach (Element ne in _topRightPanel.Children)
        {
            if (ne is RibbonElement)
                (ne as RibbonElement).PropagateLayoutRequest(std);
        }
        foreach (Element ne in _bottomRightPanel.Children)
        {
            if (ne is RibbonElement)
                (ne as RibbonElement).PropagateLayoutRequest(std);
        }
    }
    #endregion
    #endregion

    #region + ElementBase Overrides
    #region - public override void Layout(Graphics g)
    /// <summary>
    /// Lays out the child elements.
    /// </summary>
    public override void Layout(Graphics g)
    {
        // this could get called again (probably by a height / itemsize change),
        // which would lead to elements getting resized over and over,
        // hence this pseudolock.
        if (_lockLayout)
        {
            base.Layout(g);
            return;
        }
        _lockLayout = true;
        bool flag = false;

        // Before doing the first round of layout, make sure previously hidden items are restored,
        // as the truncation requires knowing the natural width.
        ElementList ltpc = this.NotificationsArea.Children;
        // Each foreach below casts every child to RibbonElement, so both areas must hold only
        // ribbon elements.
        ElementList ctpc = this.ViewControlsArea.Children;
        foreach (RibbonElement sbi in ltpc)
            flag |= sbi.RestoreHidden();
        foreach (RibbonElement sbi in ctpc)
            flag |= sbi.RestoreHidden();

        // Lay out with natural width.
        base.Layout(g);

        // Hidden items count as 0 wide, so the totals hold only what the natural layout actually
        // placed.
        int topTotal = 0, centreTotal = 0;
        int[] topWidths = new int[ltpc.Count];
        for (int i = 0; i < ltpc.Count; ++i)
        {
            RibbonElement sbi = (RibbonElement)ltpc[i];
            topWidths[i] = sbi.Visible ? sbi.Width : 0;
            topTotal += topWidths[i];
        }
        int[] centreWidths = new int[ctpc.Count];
        for (int i = 0; i < ctpc.Count; ++i)
        {
            RibbonElement sbi = (RibbonElement)ctpc[i];
            centreWidths[i] = sbi.Visible ? sbi.Width : 0;
            centreTotal += centreWidths[i];
        }
        int rightRestrict = this.ViewControlsArea.Width;
        // When the view controls overflow, items are hidden from the last one backwards until the
        // rest fit. Example: widths 60, 50 and 40 in a 100-wide area: hiding the 40 leaves 110,
        // and hiding the 50 leaves 60, which fits.
        if (centreTotal > rightRestrict)
        {
            // Truncate right panel.
            for (int i = ctpc.Count - 1; i >= 0; --i)
            {
                flag |= ((RibbonElement)ctpc[i]).HideWithMemory();
                centreTotal -= centreWidths[i];
                if (centreTotal <= rightRestrict)
                    break;
            }
            // If the view area sizes itself, or is narrower than the configured right pane width,
            // every notification item is hidden as well.
            if (this.ViewControlsArea.AutoWidth
                || this.ViewControlsArea.Width < _statusBar.RightPaneWidth)
            {
                foreach (RibbonElement sbi in ltpc)
                    flag |= sbi.HideWithMemory();
            }
        }
        else
        {
            // Otherwise the notification items are checked: walking from the last item, each is
            // hidden until the total fits.
            int leftRestrict = this.NotificationsArea.Width;
            if (topTotal > leftRestrict)
            {
                // Truncate from right end.
                for (int i = ltpc.Count - 1; i >= 0 && topTotal > leftRestrict; --i)
                {
                    RibbonElement sbi = (RibbonElement)ltpc[i];
                    topTotal -= topWidths[i];
                    // A menu label is shrunk instead of hidden once removing it leaves at least 30
                    // scaled units spare. Example at scale factor 1: a 300-wide area with the
                    // label last and 220 before it gives a value of 300 - 220 - 6 = 74. The total
                    // then fits, which ends the loop.
                    if (sbi is MenuLabelElement && topTotal <= leftRestrict - DpiHelper.ToDevice(30))
                    {
                        // Priority for the label when truncation has exceeded maximum.
                        ((MenuLabelElement)sbi).LabelElement.i = leftRestrict - topTotal - DpiHelper.ToDevice(6);
                        flag = true;
                    }
                    else
                        flag |= sbi.HideWithMemory();
                }
            }
        }

        // After any hide, restore or shrink, the separator width is reset from the active style
        // path. The panel is then laid out, marked dirty and laid out again, calling the base
        // layout directly so that no truncation is repeated.
        if (flag)
        {
            if (this.IsCustomStyle)
            {
                _centerRightPanel.Width = _statusBar.RibbonStyle.ConstSet[StyleConst.StatusBarAreaSeparatorWidth];
            }
            else
                _centerRightPanel.Width = _centerRightPanel.Style.BackImage.Width;
            base.Layout(g);
            SetDirty(true, true);
            base.Layout(g);
        }
        _lockLayout = false;
    }
    #endregion
    #endregion
}
#endregion
