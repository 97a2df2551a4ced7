using C1.Win.C1Ribbon;

internal abstract class GalleryItemBase : RibbonElement
{
    #region Children

    private C1.Framework.TextElement text;
    private C1.Framework.ImageElement image;

    #endregion

    #region Construction

    internal GalleryItemBase(IRibbonElement owner)
        : base(owner)
    {
    }

    protected override void CreateChildren()
    {
        base.CreateChildren();

        text = new C1.Framework.TextElement();
        image = new C1.Framework.ImageElement();

        this.text.Visible = false;
        this.image.Visible = false;
    }

    #endregion

    #region Accessibility

    /// <summary>
    /// AccessibleRole.
    /// </summary>
    protected override System.Windows.Forms.AccessibleRole AccessibilityRole
    {
        get { return System.Windows.Forms.AccessibleRole.ListItem; }
    }

    /// <summary>
    /// AccessibleName.
    /// </summary>
    protected override string AccessibleNameText
    {
        get
        {
            string name = Text;
            name = name.Length > 0 ? DpiHelper.RemoveAccessKeyMarkers(name) : base.AccessibleNameText;
            return name;
        }
    }

    /// <summary>
    /// AccessibleStates.
    /// </summary>
    protected override System.Windows.Forms.AccessibleStates AccessibilityStates
    {
        get
        {
            return base.AccessibilityStates;
        }
    }

    #endregion

    #region Public Properties

    protected C1.Framework.ImageElement HasVisibleChildren
    {
        get { return image; }
    }

    protected C1.Framework.TextElement LabelElement
    {
        get { return text; }
    }

    internal string Text
    {
        get { return this.text.Text; }
        set
        {
            this.text.Text = value;
            this.text.Visible = value.Length > 0;
        }
    }

    #endregion

    #region Public Methods

    internal override System.Drawing.Rectangle GetContentBounds(C1.Framework.XView xview)
    {
        return xview.GetBounds(text);
    }
    #endregion

    #region Behavior
    internal override void PropagateLayoutRequest(RibbonThemeSet theme)
    {
        this.ApplyImage(theme, false, true);
    }

    internal virtual void ApplyImage(RibbonThemeSet theme, bool selected, bool refreshImage)
    {
        if (refreshImage)
        {
            if (HasScaledImage)
            {
                HasScaledImage = false;
                image.Image.Dispose();
            }

            System.Drawing.Image image_ = LoadLargeImageAlternate(null);

            image.Image = image_;

            if (image_ == null)
            {
                this.image.Visible = false;
            }
            else
            {
                this.image.Size = image_.Size;

                this.image.Visible = true;
            }
        }
    }
    #endregion
}

internal partial class GalleryItemElement : GalleryItemBase
{
    #region Children

    private C1.Framework.ButtonElement panel;

    #endregion

    #region Members

    internal bool isSyncingHot = false;
    private bool isSelected = false;

    #endregion

    #region Construction

    internal GalleryItemElement(IRibbonElement owner)
        : base(owner)
    {
    }

    protected override void CreateChildren()
    {
        base.CreateChildren();

        panel = new ItemButtonElement();

        this.panel.Children.Add(base.HasVisibleChildren);
        this.panel.Children.Add(this.LabelElement);

        this.Children.Add(this.panel);

        ((C1.Framework.StackPanel)this.panel).Orientation = System.Windows.Forms.Orientation.Vertical;
    }
    #endregion

    #region Overrides

    internal override bool IsCollapsible()
    {
        return true;
    }

    internal override bool HasDropDownContent()
    {
        return true;
    }

    protected override System.Windows.Forms.AccessibleStates AccessibilityStates
    {
        get
        {
            System.Windows.Forms.AccessibleStates state = base.AccessibilityStates;
            if (isSelected)
            {
                state |= System.Windows.Forms.AccessibleStates.Selected;
            }

            return state;
        }
    }

    protected override string AccessibilityDescription
    {
        get { return "Click"; }
    }

    protected override void NotifyAccessibilityChanged()
    {
        if (this.IsEnabled && this.IsVisible)
        {
            this.RaiseClick();
        }
    }
    #endregion

    #region Public Properties

    internal C1.Framework.ButtonElement InnerButton
    {
        get
        {
            return this.panel;
        }
    }

    internal override bool IsSelectable
    {
        get { return ((C1.Framework.StackPanel)this.panel).Orientation == System.Windows.Forms.Orientation.Vertical; }
        set { ((C1.Framework.StackPanel)this.panel).Orientation = value ? System.Windows.Forms.Orientation.Vertical : System.Windows.Forms.Orientation.Horizontal; }
    }
    #endregion

    #region Public Methods

    internal override void RaiseClick()
    {
        this.InvokeClicked();

        this.DetachOwnerItem();

        RibbonGalleryItem item = this.Element2 as RibbonGalleryItem;

        if (item != null)
        {
            RibbonGallery gallery = item.parentContainer as RibbonGallery;

            if (gallery != null)
            {
                gallery.ItemHandler.RaiseClick();
            }
        }
    }

    internal void SetSelected(bool selected)
    {
        if (isSelected != selected)
        {
            isSelected = selected;
            Invalidate();
        }
    }

    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;
        StyleColorSet csprov = rs.ColorSet;

        switch (style.Name)
        {
            case "ItemOuter":

                if (!this.IsEnabled)
                    break;

                if (isSelected)
                {
                    if (this.IsPressed)
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Pressed);
                    }
                    else if (this.IsHot)
                    {
                        style.Border = DpiHelper.ToDeviceThickness(1);
                        style.BorderBrush = csprov.GetBrush(StyleColor.HotToggledBorder);
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Hot);
                    }
                    else
                    {
                        style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Toggled);
                    }
                }

                else if (this.IsPressed)
                {
                    style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Pressed);
                }

                else if (this.IsHot)
                {
                    style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.Hot);
                }

                break;

            case "ItemInner":

                if (!this.IsEnabled)
                    break;

                if (this.IsPressed)
                {
                    style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.GalleryItemPressed);
                }

                else if (this.IsHot)
                {
                    style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.GalleryItemHot);
                }
                else
                {
                    style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.GalleryItem);
                }

                break;

            case "CenteredText":
                if (!this.IsEnabled)
                {
                    style.ForeColor = csprov[StyleColor.DropDownDisabledText];
                }

                else if (this.IsPressed)
                {
                    style.ForeColor = csprov[StyleColor.GalleryItemPressedText];
                }
                else if (this.IsHot)
                {
                    style.ForeColor = csprov[StyleColor.GalleryItemHotText];
                }
                else
                {
                    style.ForeColor = csprov[StyleColor.GalleryItemText];
                }
                break;

            default:
                return false;
        }

        return true;
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        RibbonStyle rs = styler.AppliedStyle;

        if (HasScaledImage)
        {
            HasScaledImage = false;
            base.HasVisibleChildren.Image.Dispose();
        }

        System.Drawing.Image image_ = LoadLargeImageAlternate(rs);

        base.HasVisibleChildren.Image = image_;

        if (image_ == null)
        {
            base.HasVisibleChildren.Visible = false;
        }
        else
        {
            base.HasVisibleChildren.Size = image_.Size;

            base.HasVisibleChildren.Visible = true;
        }

        base.Style = styler[XGalleryStyles.ItemOuter];
        ((C1.Framework.Element)InnerButton).Style = styler[XGalleryStyles.ItemInner];
        ((C1.Framework.Element)this.LabelElement).Style = styler[XCommonStyles.CenteredText];
    }

    internal override void ApplyImage(RibbonThemeSet theme, bool selected, bool refreshImage)
    {
        base.ApplyImage(theme, selected, refreshImage);

        C1.Framework.Style style;

        if (!selected)
        {
            style = theme[GalleryStyles.GalleryItemOuter];
        }
        else
        {
            style = theme[GalleryStyles.GalleryItemOuterSelected];
        }

        Style = style;

        isSelected = selected;

        ((C1.Framework.Element)InnerButton).Style = theme[GalleryStyles.GalleryItemInner];
        ((C1.Framework.Element)InnerButton).Size = base.Size;
        ((C1.Framework.Element)this.LabelElement).Style = this.GetSelectedStyle(theme[RibbonStyles.InnerText]);

        if (IsStyleResolved)
        {
            ((C1.Framework.Element)LabelElement).Style.FontPadding = true;
            ((C1.Framework.Element)LabelElement).Style.Disabled.FontPadding = true;
        }
    }
    #endregion

    protected override void OnStateChanged(C1.Framework.Element.ElementFlags oldstate)
    {
        base.OnStateChanged(oldstate);

        if (!isSyncingHot)
        {
            if (this.IsHot ^ ((oldstate & C1.Framework.Element.ElementFlags.Hot) == C1.Framework.Element.ElementFlags.Hot))
            {
                InnerButton.IsHot = this.IsHot;
            }
        }
    }
    internal override void InvokeHotChanged()
    {
        base.InvokeHotChanged();
        RibbonGalleryItem item = this.Element2 as RibbonGalleryItem;

        if (item != null)
        {
            RibbonGallery gallery = item.parentContainer as RibbonGallery;

            if (gallery != null)
            {
                gallery.ItemHandler.NotifyItemHotChanged(item);
            }
        }
    }
    internal override void OnShowContextMenu(System.Windows.Forms.MouseEventArgs e)
    {
        this.RaiseItemContextMenu(e);
    }
    private void DetachOwnerItem()
    {
        RibbonGalleryItem item = this.Element2 as RibbonGalleryItem;

        if (item != null)
        {
            item.Detach();
        }
    }
    private void RaiseItemContextMenu(System.Windows.Forms.MouseEventArgs args)
    {
        RibbonGalleryItem item = this.Element2 as RibbonGalleryItem;

        if (item != null)
        {
            item.RaiseShowContextMenu(args);
        }
    }

    internal class ItemButtonElement : C1.Framework.ButtonElement
    {
        protected override void OnClick()
        {
            this.IsHot = false;

            ((GalleryItemElement)this.Parent).RaiseClick();

            if (RibbonUtilities.IsPointerOverElement(this))
            {
                this.IsHot = true;
            }
        }

        protected override void OnStateChanged(C1.Framework.Element.ElementFlags oldstate)
        {
            base.OnStateChanged(oldstate);

            GalleryItemElement owner = (GalleryItemElement)this.Parent;

            if (this.IsPressed ^ ((oldstate & C1.Framework.Element.ElementFlags.Pressed) == C1.Framework.Element.ElementFlags.Pressed))
            {
                ((C1.Framework.Element)owner).IsPressed = this.IsPressed;
            }
            if (this.IsHot ^ ((oldstate & C1.Framework.Element.ElementFlags.Hot) == C1.Framework.Element.ElementFlags.Hot))
            {
                owner.isSyncingHot = true;

                ((C1.Framework.Element)owner).IsHot = this.IsHot;

                if (this.IsHot)
                {
                    foreach (C1.Framework.Element elem in ((C1.Framework.Element)owner).Parent.Children)
                    {
                        if (elem is GalleryItemElement && elem != owner)
                        {
                            ((GalleryItemElement)elem).InnerButton.IsHot = false;
                        }
                    }
                }

                owner.UpdateHotState();

                owner.isSyncingHot = false;
            }
        }

        public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
        {
            GalleryItemElement owner = (GalleryItemElement)this.Parent;

            if (this.IsEnabled)
            {
                if (this.IsHot)
                {
                    if (e.Button == System.Windows.Forms.MouseButtons.Left)
                    {
                        owner.FocusHostControl();
                    }

                    base.OnMouseDown(e);
                }
            }

            if (e.Button == System.Windows.Forms.MouseButtons.Right)
            {
                owner.BeginPress(e);
            }
        }

        public override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
        {
            base.OnMouseMove(e);

            if (e.Button == System.Windows.Forms.MouseButtons.Left && ((C1.Framework.Element)this).IsEnabled)
            {
                this.IsHot = this.IsPressed = RibbonUtilities.IsPointerOverElement(this);
            }
        }

        public override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
        {
            if (((C1.Framework.Element)this).IsEnabled == false)
            {
                C1.Framework.Element elem = RibbonUtilities.FindEnabledAncestor(this);

                if (elem != null)
                {
                    elem.IsHot = true;
                }
            }
            else if (!this.IsHot)
            {
                this.IsHot = true;
            }
            else
            {
                base.OnMouseUp(e);
            }

            if (e.Button == System.Windows.Forms.MouseButtons.Right)
            {
                ((RibbonElement)this.Parent).EndPressAndShowMenu(e);
            }
        }
    }
}

internal class GalleryHeaderElement : GalleryItemBase
{
    #region Construction

    internal GalleryHeaderElement(IRibbonElement owner)
        : base(owner)
    {
    }

    protected override void CreateChildren()
    {
        base.CreateChildren();

        this.Children.Add(this.LabelElement);
    }
    #endregion

    #region Overrides

    protected override System.Windows.Forms.AccessibleStates AccessibilityStates
    {
        get
        {
            return base.AccessibilityStates | System.Windows.Forms.AccessibleStates.ReadOnly;
        }
    }

    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        RibbonStyle rs = ((RibbonStyler)style.Owner).AppliedStyle;
        StyleColorSet csprov = rs.ColorSet;

        switch (style.Name)
        {
            case "HeaderPanel":
                style.BackBrushProvider = rs.BrushSet.GetProvider(StyleBrush.MenuHeader);
                return true;

            case "HeaderText":
                style.ForeColor = csprov[StyleColor.MenuHeaderText];
                return true;

            default:
                return false;
        }
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        RibbonStyle rs = styler.AppliedStyle;

        base.Style = styler[XMenuStyles.HeaderPanel];
        ((C1.Framework.Element)this.LabelElement).Style = styler[XMenuStyles.HeaderText];
        ((C1.Framework.Element)this.LabelElement).Height = ((C1.Framework.Element)LabelElement).Style.InflateHeight(styler.MenuHeaderFontHeight);
    }

    internal override void ApplyImage(RibbonThemeSet theme, bool selected, bool refreshImage)
    {
        base.ApplyImage(theme, selected, refreshImage);

        ((C1.Framework.Element)this.LabelElement).Height = DpiHelper.ToDevice(20);

        Style = this.GetCheckedStyle(theme[DropDownStyles.Label]);
        ((C1.Framework.Element)this.LabelElement).Style = theme[RibbonStyles.Content];

        if (IsStyleResolved)
        {
            ((C1.Framework.Element)LabelElement).Style.FontPadding = true;
            ((C1.Framework.Element)LabelElement).Style.Disabled.FontPadding = true;
        }
    }
    #endregion
}
