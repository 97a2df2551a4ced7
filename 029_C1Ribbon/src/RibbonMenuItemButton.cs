/*
 * Builds and drives one ribbon menu item as a tree of framework elements: a check-capable button
 * holding an icon, an inner label and an outer label, re-parented into one of several dock-panel
 * layouts. Image handling runs in two passes: CanMeasure loads and fits the small image,
 * CanArrange the large one, and both stop doing work once PropagateStyleRequest has set
 * IsMeasuredOnce. HasLargeImage and HasScaledImage record when _smallImage or _largeImage is a
 * scaled copy made here, so Dispose and the reload paths release only those copies. Text changes
 * set NeedOuterText, and the next Layout or Render splits the text between the inner and outer
 * labels. Clicks toggle the check state, or the selection of an app-menu tab.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal partial class RibbonMenuItemButton : RibbonElement, C1.Framework.IMnemonicElement, AccessibleChild
{
    /// <summary>
    /// Element flag values passed to SetFlags on the icon and its cell during styling; the bits are
    /// used as given.
    /// </summary>
    private const C1.Framework.Element.ElementFlags ImageScaleFlag = (C1.Framework.Element.ElementFlags)4;
    private const C1.Framework.Element.ElementFlags ImageAlignFlag = (C1.Framework.Element.ElementFlags)8;

    private ControlPanelHost _controlHostElement;
    private C1.Framework.RowPanel _leftCell;
    private C1.Framework.RowPanel _imagecell;
    private C1.Framework.RowPanel _menucell;
    private C1.Framework.RowPanel _paragraphCell;
    private C1.Framework.ParagraphElement _paragraph;
    private C1.Framework.RowPanel _rightCell;
    private C1.Framework.RowPanel _shortcutCell;
    private C1.Framework.TextElement _shortcutText;
    private C1.Framework.RowPanel _arrow;
    private C1.Framework.DockPanel _dockPanel;
    private C1.Framework.ButtonElement _button;
    private C1.Framework.ImageElement _image;
    private RibbonLabel2 _innerText;
    private C1.Framework.TextElement _outerText;
    /// <summary>
    /// HasLargeImage set means this field holds a copy produced by ScaleImage, which this class
    /// must dispose before replacing it.
    /// </summary>
    private Image _smallImage;
    /// <summary>
    /// HasScaledImage set means this field holds a copy produced by ScaleImage and owned by this
    /// class.
    /// </summary>
    private Image _largeImage;
    private C1.Win.C1Ribbon.TextImageRelation relation_;
    /// <summary>
    /// Backs IsSelectable; it has no setter path that turns it on.
    /// </summary>
    private bool _isOuterTextSupported;
    private string _text = string.Empty;
    private string _hotkeyDesc = string.Empty;

    internal RibbonMenuItemButton(IRibbonElement owner)
        : base(owner)
    {
    }

    /// <summary>
    /// The initial tree puts the icon and both labels straight into the button; any Build* layout
    /// later clears it and re-parents the pieces it uses.
    /// </summary>
    protected override void CreateChildren()
    {
        base.CreateChildren();

        _controlHostElement = new ControlPanelHost();
        _button = CreateButtonElement();
        _image = new C1.Framework.ImageElement();
        // Both the icon and the outer label start hidden until an image or a text split makes them
        // needed.
        _image.Visible = false;
        _innerText = new RibbonLabel2(null);
        _outerText = new C1.Framework.TextElement();
        _outerText.Visible = false;

        _button.Children.Add(_image);
        _button.Children.Add(_innerText);
        _button.Children.Add(_outerText);
        this.Children.Add(_button);
    }

    internal override void Dispose()
    {
        // A small image is disposed only when it is a scaled copy; an image returned by
        // LoadSmallImage is just dropped.
        if (HasLargeImage)
        {
            HasLargeImage = false;
            _smallImage.Dispose();
            _smallImage = null;
        }
        if (HasScaledImage)
        {
            HasScaledImage = false;
            _largeImage.Dispose();
            _largeImage = null;
        }
        if (_controlHostElement != null)
        {
            _controlHostElement.Dispose();
            _controlHostElement = null;
        }
        base.Dispose();
    }

    internal override bool HasDropDownContent()
    {
        return true;
    }

    internal override bool IsCollapsible()
    {
        return true;
    }

    // IMnemonicElement members:

    bool C1.Framework.IMnemonicElement.HandleMnemonic()
    {
        // Access keys act like a real click on the inner button, and the key counts as handled.
        Button.PerformClick();
        return true;
    }

    // AccessibleChild members:

    string AccessibleChild.GetLabelText()
    {
        return GetToolTipContent();
    }

    Point AccessibleChild.CalcLabelLocation(Size sz, Rectangle bounds)
    {
        return ComputeOffset(sz, bounds);
    }

    /// <summary>
    /// Besides clicking, this moves the focus of an app-menu navigator to the enclosing list item,
    /// so keyboard navigation continues from the item that was activated; the method always returns
    /// null.
    /// </summary>
    IKeyTipSource AccessibleChild.GetResizableItem()
    {
        Button.PerformClick();
        MenuListItem listItem = Parent as MenuListItem;
        if (listItem != null && listItem.ParentContainerAccessor is AppMenuNavigator)
            ((AppMenuNavigator)listItem.ParentContainerAccessor).FocusedElement = listItem;
        return null;
    }

    internal string Key
    {
        get { return _hotkeyDesc; }
        set { _hotkeyDesc = value; }
    }

    internal override string GetKeyTipText()
    {
        return _hotkeyDesc;
    }

    internal override string GetFallbackText()
    {
        return Text;
    }

    protected override AccessibleRole AccessibilityRole
    {
        get
        {
            return AccessibleRole.PageTab;
        }
    }

    protected override string AccessibleNameText
    {
        get
        {
            string name = Text;
            // Access key markers are removed so screen readers read the plain caption; an empty
            // caption falls back to the base name.
            name = name.Length > 0 ? DpiHelper.RemoveAccessKeyMarkers(name) : base.AccessibleNameText;
            return name;
        }
    }

    protected override AccessibleStates AccessibilityStates
    {
        get
        {
            AccessibleStates states = base.AccessibilityStates;

            // A checked item is reported with the Selected state, the way a chosen tab is.
            if (IsChecked)
                states |= AccessibleStates.Selected;

            return states;
        }
    }

    protected override string AccessibilityDescription
    {
        get
        {
            return "Press";
        }
    }

    /// <summary>
    /// A disabled item does nothing; an enabled one is clicked when it is visible or hidden by the
    /// ribbon, and stays idle otherwise.
    /// </summary>
    protected override void NotifyAccessibilityChanged()
    {
        if (!((C1.Framework.Element)this).IsEnabled)
            return;

        if (IsVisible || IsHiddenByRibbon)
        {
            RaiseClick();
        }
    }

    internal C1.Framework.ControlHostElement ControlHost
    {
        get { return _controlHostElement; }
    }

    internal Control HostedControl
    {
        get
        {
            return _controlHostElement.Control;
        }
        set
        {
            _controlHostElement.Control = value;
        }
    }

    internal C1.Framework.CheckButtonElement CheckButton
    {
        get
        {
            // The cast relies on _button being the element made by CreateButtonElement; assigning
            // a plain ButtonElement there would make this throw.
            return (C1.Framework.CheckButtonElement)this._button;
        }
    }

    internal bool IsChecked
    {
        get
        {
            return CheckButton.CheckState == CheckState.Checked;
        }
        set
        {
            CheckButton.Checked = value;
        }
    }

    internal C1.Framework.ButtonElement Button
    {
        get
        {
            return this._button;
        }
    }

    internal C1.Framework.RowPanel ImageCell
    {
        get
        {
            return _imagecell;
        }
    }

    internal string Text
    {
        get { return _text; }
        set
        {
            // Assigning the same string does nothing, so no relayout or repaint is requested.
            if (_text != value)
            {
                _text = value;
                // The whole text goes to the inner label and the outer label is emptied; the split
                // between the two happens later in Layout or Render once NeedOuterText is set.
                _innerText.Text = value;
                _outerText.Text = string.Empty;
                if (!IsRibbonCollapsed && IsSelectable)
                {
                    UpdateTextVisibility(value);
                }
                RequestTextRefresh();
                RequestRepaint();
            }
        }
    }

    internal Image IconImage
    {
        get { return _image.Image; }
        set
        {
            _image.Image = value;
            // Inside an app-menu list the icon stays visible even without an image, which keeps
            // the image column in place across items.
            _image.Visible = (value != null) || IsInAppMenuList;
        }
    }

    internal Image SmallImage
    {
        get { return _smallImage; }
    }

    internal Image LargeImage
    {
        get { return _largeImage; }
    }

    internal override C1.Win.C1Ribbon.TextImageRelation TextImageRelation
    {
        get
        {
            return relation_;
        }
        set
        {
            if (relation_ != value)
            {
                relation_ = value;
            }
        }
    }

    internal override bool IsSelectable
    {
        get { return _isOuterTextSupported; }
        // Only a change from true to false does anything: the pending or applied text split is
        // undone and the button is laid out horizontally. Setting true is ignored.
        set
        {
            if (IsSelectable != value && !value)
            {
                ResetTextDisplay();
                ((C1.Framework.StackPanel)_button).Orientation = Orientation.Horizontal;
                _isOuterTextSupported = false;
            }
        }
    }

    /// <summary>
    /// Pressing only marks the button hot, without raising hot events; releasing also clears
    /// IsPressed.
    /// </summary>
    internal void SetPressed(bool fPressed)
    {
        if (fPressed)
        {
            RibbonElement.SetHotQuietly(_button, true);
            return;
        }
        this._button.IsPressed = false;
        RibbonElement.SetHotQuietly(_button, false);
    }

    internal void SetHighlighted(bool draw)
    {
        // Repaints only when the owner-draw mode changes; Render reads DrawByOwner to choose
        // between raising DrawItem and normal rendering.
        if (DrawByOwner != draw)
        {
            DrawByOwner = draw;
            Invalidate();
        }
    }

    internal void RequestTextRefresh()
    {
        // The text is marked for splitting only when outer text is supported and not hidden.
        if (IsSelectable && !OuterTextHidden)
        {
            NeedOuterText = true;
        }
    }

    internal void ResetTextDisplay()
    {
        // A split that has not run yet is cancelled, and the inner label still holds the full text
        // from the Text setter. Otherwise, unless the outer text is hidden, the full text goes
        // back into the inner label.
        if (NeedOuterText)
        {
            NeedOuterText = false;
            return;
        }
        if (!OuterTextHidden)
        {
            _innerText.Text = _text;
            _outerText.Text = string.Empty;
        }
    }

    /// <summary>
    /// _imagecell exists only after a Build* layout has run, so this and ApplyPressedState need one
    /// of those first.
    /// </summary>
    protected void ApplyHotState()
    {
        _imagecell.IsHot = IsHot;
    }

    internal void SyncPressedState()
    {
        ApplyPressedState();
    }

    protected void ApplyPressedState()
    {
        _imagecell.IsPressed = IsPressed;
    }

    /// <summary>
    /// Returns true to end the pass early: always after the first style propagation, or when the
    /// small image appears or disappears on reload. For example, a small image that loads as null
    /// where one existed before returns true before any scaling.
    /// </summary>
    internal override bool CanMeasure()
    {
        if (IsMeasuredOnce)
            return true;

        Image oldImage = _smallImage;
        // An owned scaled copy is released before the reload; oldImage is still compared below
        // only as a reference.
        if (HasLargeImage)
        {
            HasLargeImage = false;
            oldImage.Dispose();
            _smallImage = null;
        }
        _smallImage = LoadSmallImage(null, SlotKind.Slot1);
        if ((oldImage != null) ^ (_smallImage != null))
            return true;

        if (IsInGroup)
        {
            // In a group the renderer flag chooses large images, except under LargeImageOnly
            // sizing, where this pass treats it as off.
            bool large = (ResolvedRenderer & LayoutFlags.ShowLargeImage) != 0;
            if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
                large = false;
            // The small image is fitted to the icon size when there is no large image, or when
            // both exist and large images are chosen.
            if (_largeImage == null || (_smallImage != null && large))
                PrepareLayout();
        }
        else if (IsImageLabelLayout || IsParagraphLayout)
        {
            // Image-and-label and paragraph layouts show the small image only when no large one is
            // loaded yet.
            if (_largeImage == null)
                IconImage = _smallImage;
        }
        else
        {
            PrepareLayout();
        }
        return false;
    }

    /// <summary>
    /// Second image pass, mirroring CanMeasure for the large image: it returns true after the first
    /// style propagation or when the large image's presence changes.
    /// </summary>
    internal override bool CanArrange()
    {
        if (IsMeasuredOnce)
            return true;

        Image oldImage = _largeImage;
        if (HasScaledImage)
        {
            HasScaledImage = false;
            oldImage.Dispose();
            _largeImage = null;
        }
        _largeImage = LoadLargeImage(null, SlotKind.Slot1, true);
        if ((oldImage != null) ^ (_largeImage != null))
            return true;

        if (IsInGroup)
        {
            bool large = (ResolvedRenderer & LayoutFlags.ShowLargeImage) != 0;
            if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
                large = false;
            // A large image is fitted when there is no small image or large images are not chosen,
            // unless the outer text is hidden or HasSmallImage is set, which end the pass with
            // true.
            if (_largeImage != null && (_smallImage == null || !large))
            {
                if (OuterTextHidden || HasSmallImage)
                    return true;
                ScaleLargeImage();
            }
        }
        else if (IsImageLabelLayout || IsParagraphLayout)
        {
            // In image-and-label and paragraph layouts a loaded large image replaces the small
            // icon.
            if (_largeImage != null)
                IconImage = _largeImage;
        }
        else if (HasLargeImage)
        {
            HasLargeImage = false;
            _smallImage.Dispose();
            _smallImage = null;
            _smallImage = LoadSmallImage(null, SlotKind.Slot1);
            PrepareLayout();
        }
        return false;
    }

    /// <summary>
    /// Fits the small icon to 16 logical units converted to device pixels. A small image of another
    /// size is replaced by a scaled copy; without a small image, a large one is scaled down or, if
    /// it already has that size, shared by reference.
    /// </summary>
    internal override void PrepareLayout()
    {
        int size = DpiHelper.ToDevice(16);
        if (_smallImage != null)
        {
            int width = _smallImage.Width;
            int height = _smallImage.Height;
            if (width != size || height != size)
            {
                Image oldImage = _smallImage;
                _smallImage = ScaleImage(oldImage, width, height, size, size);
                // The previous small image is disposed only if it was itself an owned copy; a
                // loaded image is left to whoever supplied it.
                if (HasLargeImage)
                    oldImage.Dispose();
                HasLargeImage = true;
            }
        }
        else if (_largeImage != null)
        {
            int width = _largeImage.Width;
            int height = _largeImage.Height;
            if (width != size || height != size)
            {
                _smallImage = ScaleImage(_largeImage, width, height, size, size);
                HasLargeImage = true;
            }
            else
            {
                // Sharing the large image does not set HasLargeImage, so Dispose and the reload
                // paths never release it through _smallImage.
                _smallImage = _largeImage;
            }
        }
        IconImage = _smallImage;
    }

    internal virtual void ScaleLargeImage()
    {
        // Same fitting as PrepareLayout, for large images at 32 logical units, with ownership
        // tracked in HasScaledImage.
        int size = DpiHelper.ToDevice(32);
        if (_largeImage != null)
        {
            int width = _largeImage.Width;
            int height = _largeImage.Height;
            if (width != size || height != size)
            {
                Image oldImage = _largeImage;
                _largeImage = ScaleImage(oldImage, width, height, size, size);
                if (HasScaledImage)
                    oldImage.Dispose();
                HasScaledImage = true;
            }
        }
        IconImage = _largeImage;
    }

    /// <summary>
    /// Picks brushes and colors from the applied ribbon style by style name and the current
    /// checked, pressed, hot and enabled states. It returns true for the names it handles, even
    /// when no property was changed, and false for all others.
    /// </summary>
    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element elm)
    {
        RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;
        StyleColorSet csSrc = rs.ColorSet;

        switch (style.Name)
        {
            case "LargeButton":
            case "SmallButton":
            case "VerticalButton":
                // Checked buttons use the toggled brush at rest; when hot they also get a 1-unit
                // border in the hot-toggled color. Unchecked buttons at rest keep the style's own
                // background.
                if (IsChecked)
                {
                    if (IsPressed)
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Pressed);
                    else if (IsHot)
                    {
                        style.Border = DpiHelper.ToDeviceThickness(1);
                        style.BorderBrush = csSrc.GetBrush(StyleColor.HotToggledBorder);
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Hot);
                    }
                    else
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Toggled);
                }
                else
                {
                    if (IsPressed)
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Pressed);
                    else if (IsHot)
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Hot);
                }

                return true;
            case "MenuItem":
                if (IsInWholeFormAppMenu)
                {
                    // For menu items hot wins over checked, so a checked item under the mouse is
                    // drawn with the hot brush.
                    if (IsHot)
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.AppMenuHotItem);
                    }
                    else if (IsChecked)
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.AppMenuPressedItem);
                    }
                }
                else
                {
                    if (IsHot)
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.DropDownHotItem);
                    }
                    else if (IsChecked)
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.DropDownPressedItem);
                    }
                }

                return true;
            case "MenuToggleImageCell":
                return true;
            // Color priority is disabled, then hot, then the default bold menu color.
            case "BoldText":
                if (!((C1.Framework.Element)this).IsEnabled)
                    style.ForeColor = csSrc[StyleColor.DropDownDisabledText];
                else if (IsHot)
                    style.ForeColor = csSrc[StyleColor.DropDownHotText];
                else
                    style.ForeColor = csSrc[StyleColor.MenuBoldText];

                return true;
            case "MenuText":
            case "LabelText":
            case "DescriptionElement":
                // App menus that fill the whole form use their own text colors; other menus use
                // the drop-down colors, both in the order disabled, hot, normal.
                if (IsInWholeFormAppMenu)
                {
                    if (!((C1.Framework.Element)this).IsEnabled)
                        style.ForeColor = csSrc[StyleColor.AppMenuItemDisabledText];
                    else if (IsHot)
                        style.ForeColor = csSrc[StyleColor.AppMenuItemHotText];
                    else
                        style.ForeColor = csSrc[StyleColor.AppMenuItemText];
                }
                else
                {
                    if (!((C1.Framework.Element)this).IsEnabled)
                        style.ForeColor = csSrc[StyleColor.DropDownDisabledText];
                    else if (IsHot)
                        style.ForeColor = csSrc[StyleColor.DropDownHotText];
                    else
                        style.ForeColor = csSrc[StyleColor.DropDownText];
                }

                return true;
            case "CenteredText":
            case "NormalText":
                // Priority is disabled, pressed, hot, checked, then normal text, so a pressed
                // checked button shows the pressed color.
                if (!((C1.Framework.Element)this).IsEnabled)
                    style.ForeColor = csSrc[StyleColor.DisabledText];
                else if (IsPressed)
                    style.ForeColor = csSrc[StyleColor.PressedText];
                else if (IsHot)
                    style.ForeColor = csSrc[StyleColor.HotText];
                else if (IsChecked)
                    style.ForeColor = csSrc[StyleColor.ToggledText];
                else
                    style.ForeColor = csSrc[StyleColor.Text];

                return true;
            case "OuterTextWithHotKey":
            case "OuterText":
                // Pressed and checked share one color here; hot applies only when the item is
                // neither pressed nor checked.
                if (!((C1.Framework.Element)this).IsEnabled)
                    style.ForeColor = csSrc[StyleColor.StatusBarDisabledText];
                else if (IsPressed || IsChecked)
                    style.ForeColor = csSrc[StyleColor.StatusBarPressedText];
                else if (IsHot)
                    style.ForeColor = csSrc[StyleColor.StatusBarHotText];
                else
                    style.ForeColor = csSrc[StyleColor.StatusBarText];

                return true;
            default:
                return false;
        }
    }

    /// <summary>
    /// Releases any owned scaled copies, then reloads both images from the given style and slot.
    /// The reloaded images are not owned, so both flags stay cleared until a later scaling pass.
    /// </summary>
    internal virtual void ApplyStyleImages(RibbonStyle rs, SlotKind src = SlotKind.Slot1)
    {
        if (HasLargeImage)
        {
            HasLargeImage = false;
            _smallImage.Dispose();
            _smallImage = null;
        }
        _smallImage = LoadSmallImage(rs, src);
        if (HasScaledImage)
        {
            HasScaledImage = false;
            _largeImage.Dispose();
            _largeImage = null;
        }
        _largeImage = LoadLargeImage(rs, src, true);
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        RibbonStyle rs = styler.AppliedStyle;
        // The first style propagation sets IsMeasuredOnce, after which CanMeasure and CanArrange
        // return true at once, and it clears any pressed state left on the button.
        if (!IsMeasuredOnce)
        {
            IsMeasuredOnce = true;
            _button.IsPressed = false;
        }
        _innerText.UseVisualStyles = false;
        _innerText.InsetEnabled = false;
        Style = styler[XCommonStyles.SpreadContents];
        OuterTextHidden = false;
        // Any layout other than image-and-label is rebuilt into image-and-label here. The build
        // must come before the lines below, which style _dockPanel, _imagecell, _menucell and
        // _arrow created by it.
        if (!IsImageLabelLayout)
            BuildImageAndLabel();
        ApplyStyleImages(rs, SlotKind.Slot3);
        _image.SetFlags(ImageScaleFlag, true, false);
        _image.SetFlags(ImageAlignFlag, true, false);
        // The large image is preferred as the icon and the small one is the fallback; both may be
        // null.
        IconImage = GetLargeImage() != null ? GetLargeImage() : GetSmallImage();
        Button.Style = styler[XMenuStyles.MenuItem];
        _dockPanel.Style = styler[XCommonStyles.SpreadContents];
        _imagecell.Style = styler[XMenuStyles.MenuToggleImageCell];
        // The image cell and the icon are sized from a 32-unit square inflated by their styles,
        // for example a 32 by 32 square grown by the style's padding.
        int nSize = DpiHelper.ToDevice(32);
        _imagecell.Size = _imagecell.Style.Inflate(nSize, nSize);
        _image.Style = styler[IsOverflowing ? XCommonStyles.MenuImage : XCommonStyles.MenuTextImage];
        _image.Size = _image.Style.Inflate(nSize, nSize);
        _menucell.Style = styler[XMenuStyles.MenuLabelCell];
        _innerText.Style = styler[XMenuStyles.LabelText];
        _innerText.Height = _innerText.Style.InflateHeight(styler.TextFontHeight);
        _arrow.Style = styler[XMenuStyles.SubmenuArrowCell];
        _arrow.Size = _arrow.Style.Inflate(rs.GlyphSet.GetSize(StyleGlyph.SubmenuArrow));
    }

    /// <summary>
    /// Restyles the item from a theme instead of a styler and reloads images from the default slot
    /// without a style. As in PropagateStyleRequest, the image-and-label layout is rebuilt whenever
    /// another layout is active.
    /// </summary>
    internal override void PropagateLayoutRequest(RibbonThemeSet theme)
    {
        ApplyStyleImages(null, SlotKind.Slot1);
        _image.Size = new Size(-1, -1);
        Height = -1;
        C1.Framework.Style ds = RibbonUtilities.SelectContentStyle(theme, this).Clone();
        _innerText.Style = ds;
        ds = theme[RibbonStyles.Content2].Clone();
        _outerText.Style = ds;
        // Items that are not large menu entries get 20-unit label heights, with font padding
        // turned on only after the style is resolved.
        if (!IsLargeMenuEntry)
        {
            _innerText.Height = DpiHelper.ToDevice(20);
            _outerText.Height = DpiHelper.ToDevice(20);
            if (IsStyleResolved)
            {
                _innerText.Style.FontPadding = true;
                _outerText.Style.FontPadding = true;
            }
        }
        _innerText.UseVisualStyles = false;
        _innerText.InsetEnabled = false;
        Style = theme[RibbonStyles.OuterElement];
        if (!IsImageLabelLayout)
            BuildImageAndLabel();
        _imagecell.SetFlags(ImageScaleFlag, true, false);
        _imagecell.SetFlags(ImageAlignFlag, true, false);
        IconImage = GetLargeImage() != null ? GetLargeImage() : GetSmallImage();
        Button.Style = GetSelectedStyle(theme[AppMenuStyles.ButtonInner]);
        _dockPanel.Style = theme[RibbonStyles.OuterElement];
        _imagecell.Style = theme[AppMenuStyles.ImageCell];
        _image.Style = theme[IsOverflowing ? AppMenuStyles.MenuImage : AppMenuStyles.MenuTextImage];
        _menucell.Style = theme[AppMenuStyles.LabelCell];
        _image.Size = DpiHelper.ScaleSize(RibbonSizes.MenuImageSize);
        // The arrow cell width is the scaled arrow size plus the horizontal padding of the theme's
        // arrow-cell style; its height is the arrow height alone.
        Size sz = DpiHelper.ScaleSize(RibbonSizes.MenuArrowSize);
        C1.Framework.Thickness padding = theme[AppMenuStyles.ArrowCell].Padding;
        sz.Width += padding.Width;
        _arrow.Size = sz;
    }

    public override void Layout(Graphics g)
    {
        // The pending split runs before layout so the labels are measured with their final text;
        // the flag is cleared first so Render does not split again.
        if (NeedOuterText)
        {
            NeedOuterText = false;
            DpiHelper.SplitTextAcrossElements(g, this._text, this._innerText, this._outerText);
        }
        if (!IsParagraphLayout)
        {
            base.Layout(g);
            return;
        }
        // The paragraph width is recorded before layout; if it changes from a non-zero value the
        // paragraph is marked dirty. For example, 200 to 180 marks it, while 0 to 180 on the first
        // layout does not.
        int r = this._paragraph.Width;
        base.Layout(g);
        if (r != 0 && r != _paragraph.Width)
            _paragraph.SetDirty();
    }

    public override void Render(Graphics g, Rectangle r)
    {
        // In owner-draw mode the item is not rendered here: DrawItem is raised on the related
        // RibbonButton with the hot and pressed states mapped to HotLight and Selected. A pending
        // text split is left until a normal render.
        if (DrawByOwner)
        {
            RibbonButton b = Element2 as RibbonButton;
            System.Windows.Forms.DrawItemState ds = System.Windows.Forms.DrawItemState.None;
            if (IsHot)
                ds |= System.Windows.Forms.DrawItemState.HotLight;

            if (IsPressed)
                ds |= System.Windows.Forms.DrawItemState.Selected;

            Font f; Color fc;
            // When the ribbon is collapsed, font and color come from the inner label; otherwise
            // from the related element, falling back to the inner label's color when the menu
            // color is empty.
            if (IsRibbonCollapsed)
            {
                f = C1.Framework.Element.GetFont(_innerText);
                fc = C1.Framework.Element.GetForeColor(_innerText, false);
            }
            else
            {
                f = RibbonUtilities.GetFont(Element2);
                fc = RibbonUtilities.GetMenuItemForeColor(Element2);
                if (fc.A == 0) // not set, == Color.Empty 
                    fc = C1.Framework.Element.GetForeColor(_innerText, false);
            }

            C1.Win.C1Ribbon.DrawItemEventArgs dea = new C1.Win.C1Ribbon.DrawItemEventArgs(g, r, f, fc, b, ds);
            b.RaiseDrawItem(dea);
            return;
        }
        if (NeedOuterText)
        {
            NeedOuterText = false;
            DpiHelper.SplitTextAcrossElements(g, this._text, this._innerText, this._outerText);
        }
        base.Render(g, r);
    }

    internal override Rectangle GetContentBounds(C1.Framework.XView v)
    {
        // An empty rectangle means there is no visible caption to measure content bounds against.
        if (!this._innerText.Visible)
            return Rectangle.Empty;
        else
            return v.GetBounds(this._innerText);
    }

    internal override void RaiseClick()
    {
        // Ordinary items toggle their check state. An app-menu tab toggles its selection, but a
        // selected tab that cannot be released stays selected.
        RibbonAppMenuTab tab = Element2 as RibbonAppMenuTab;
        if (tab == null)
        {
            IsChecked = !IsChecked;
        }
        else
        {
            if (!tab.Selected || tab.CanRelease)
                tab.Selected = !tab.Selected;
        }
    }

    internal override void OnActivated()
    {
        base.OnActivated();
    }

    public override void OnGotFocus(EventArgs e)
    {
        // Focus is ignored while the item sits inside a list item, where the list keeps track of
        // focus.
        if (!IsInListItem)
            base.OnGotFocus(e);
    }

    internal override void UpdateHotState()
    {
        // The image cell's hot state is updated before the base class reacts, so both show the
        // same state.
        ApplyHotState();
        base.UpdateHotState();
    }

    internal void IsRibbonFlagged()
    {
        // The whole ribbon layout is marked dirty when a panel owner exists; the repaint is
        // requested either way.
        RibbonPanelOwner?.Ribbon.Layout.Root.SetDirty(true);
        Invalidate();
    }

    internal RibbonAppMenuTab AppMenuTab
    {
        // Hard cast: it throws when Element2 is some other kind of element.
        get { return (RibbonAppMenuTab)Element2; }
    }

    /// <summary>
    /// Detaches every child from the button and from each cell and clears all layout flags. The
    /// cell objects stay in their fields until the next Build* method replaces the ones it uses.
    /// </summary>
    private void ClearLayout()
    {
        _button.Children.Clear();
        if (_dockPanel != null)
            _dockPanel.Children.Clear();
        if (_paragraphCell != null)
            _paragraphCell.Children.Clear();
        if (_imagecell != null)
            _imagecell.Children.Clear();
        if (_menucell != null)
            _menucell.Children.Clear();
        if (_shortcutCell != null)
            _shortcutCell.Children.Clear();
        if (_rightCell != null)
            _rightCell.Children.Clear();
        IsLabelOnlyLayout = false;
        IsImageLabelLayout = false;
        IsParagraphLayout = false;
        IsIconLayout = false;
        IsTextLayout = false;
    }

    /// <summary>
    /// The icon and a label cell sit directly in the button, with no dock panel and no arrow.
    /// </summary>
    protected void BuildLabelOnly()
    {
        ClearLayout();
        _menucell = new C1.Framework.RowPanel();
        _button.Children.Add(_image);
        _button.Children.Add(_menucell);
        _menucell.Children.Add(_innerText);
        IsLabelOnlyLayout = true;
    }

    /// <summary>
    /// The icon cell docks left, the arrow cell right, and the label cell fills the rest; the icon
    /// is made visible and the cell takes the current pressed state.
    /// </summary>
    protected void BuildImageAndLabel()
    {
        ClearLayout();
        _dockPanel = new C1.Framework.DockPanel();
        _imagecell = new C1.Framework.RowPanel();
        _menucell = new C1.Framework.RowPanel();
        _arrow = new C1.Framework.RowPanel();
        Button.Children.Add(_dockPanel);
        _dockPanel.AddChild(_imagecell, DockStyle.Left);
        _dockPanel.AddChild(_arrow, DockStyle.Right);
        _dockPanel.AddChild(_menucell, DockStyle.Fill);
        _imagecell.Children.Add(_image);
        _menucell.Children.Add(_innerText);
        IsImageLabelLayout = true;
        _imagecell.IsPressed = IsPressed;
        _image.Visible = true;
    }

    /// <summary>
    /// The label cell docks on top of the paragraph cell, between the icon column on the left and
    /// the arrow on the right.
    /// </summary>
    protected void BuildParagraphLayout()
    {
        ClearLayout();
        _dockPanel = new C1.Framework.DockPanel();
        _leftCell = new C1.Framework.RowPanel();
        _imagecell = new C1.Framework.RowPanel();
        _menucell = new C1.Framework.RowPanel();
        _paragraphCell = new C1.Framework.RowPanel();
        _paragraph = new C1.Framework.ParagraphElement();
        _arrow = new C1.Framework.RowPanel();
        Button.Children.Add(_dockPanel);
        _dockPanel.AddChild(_leftCell, DockStyle.Left);
        _dockPanel.AddChild(_arrow, DockStyle.Right);
        _dockPanel.AddChild(_menucell, DockStyle.Top);
        _dockPanel.AddChild(_paragraphCell, DockStyle.Fill);
        _leftCell.Children.Add(_imagecell);
        _imagecell.Children.Add(_image);
        _menucell.Children.Add(_innerText);
        _paragraphCell.Children.Add(_paragraph);
        IsParagraphLayout = true;
        _imagecell.IsPressed = IsPressed;
        _image.Visible = true;
    }

    /// <summary>
    /// Icon and label only: no arrow cell is created, and _arrow keeps whatever earlier layout set
    /// it.
    /// </summary>
    protected void BuildIconLayout()
    {
        ClearLayout();
        _dockPanel = new C1.Framework.DockPanel();
        _imagecell = new C1.Framework.RowPanel();
        _menucell = new C1.Framework.RowPanel();
        Button.Children.Add(_dockPanel);
        _dockPanel.AddChild(_imagecell, DockStyle.Left);
        _dockPanel.AddChild(_menucell, DockStyle.Fill);
        _imagecell.Children.Add(_image);
        _menucell.Children.Add(_innerText);
        _image.Visible = true;
        IsIconLayout = true;
    }

    /// <summary>
    /// The right cell stacks a shortcut text cell and the arrow; the shortcut text starts empty.
    /// </summary>
    protected void BuildTextLayout()
    {
        ClearLayout();
        _dockPanel = new C1.Framework.DockPanel();
        _rightCell = new C1.Framework.RowPanel();
        _imagecell = new C1.Framework.RowPanel();
        _menucell = new C1.Framework.RowPanel();
        _shortcutCell = new C1.Framework.RowPanel();
        _shortcutText = new C1.Framework.TextElement();
        _arrow = new C1.Framework.RowPanel();
        Button.Children.Add(_dockPanel);
        _dockPanel.AddChild(_imagecell, DockStyle.Left);
        _dockPanel.AddChild(_rightCell, DockStyle.Right);
        _dockPanel.AddChild(_menucell, DockStyle.Fill);
        _imagecell.Children.Add(_image);
        _menucell.Children.Add(_innerText);
        _rightCell.Children.Add(_shortcutCell);
        _rightCell.Children.Add(_arrow);
        _shortcutCell.Children.Add(_shortcutText);
        IsTextLayout = true;
        _imagecell.IsPressed = IsPressed;
        _image.Visible = true;
        ClearShortcutText();
    }

    private Image GetSmallImage()
    {
        return SmallImage;
    }

    private Image GetLargeImage()
    {
        return LargeImage;
    }

    private void ClearShortcutText()
    {
        if (_shortcutText != null)
            _shortcutText.Text = string.Empty;
    }

    /// <summary>
    /// Empty text hides both labels. Otherwise the inner label shows, and the outer one only when
    /// outer text is not hidden.
    /// </summary>
    private void UpdateTextVisibility(string text)
    {
        if (text.Length == 0)
        {
            _innerText.Visible = false;
            _outerText.Visible = false;
            return;
        }
        _innerText.Visible = true;
        _outerText.Visible = !OuterTextHidden;
    }

    /// <summary>
    /// The element created here must match the CheckButtonElement cast in CheckButton and the
    /// StackPanel cast in IsSelectable.
    /// </summary>
    private C1.Framework.ButtonElement CreateButtonElement()
    {
        return new RibbonCheckButton();
    }
}
