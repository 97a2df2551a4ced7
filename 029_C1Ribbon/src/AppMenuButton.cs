/*
 * Runs the ribbon's application button, a drop-down element whose inner CheckButton holds an
 * image, a text label and a glyph, and whose popup is an AppMenuNavigator over the AppMenuPanel2
 * made by CreateElementGroup. The button has two modes kept in inApplicationMenu: ClosePopupWindow
 * enters the menu mode (small image, text and glyph shown) and NotifyPressedChanged leaves it
 * (large image if any, text and glyph hidden). CanMeasure, CanArrange and the two Propagate
 * methods reload smallImage and largeImage, dispose the previous ones when HasLargeImage or
 * HasScaledImage is set, and choose CurrentImage by mode. Members that read menuPanel need
 * CreateElementGroup to have run first.
 */
using C1.Win.C1Ribbon;
internal partial class AppMenuButton : DropDownElementBase
{
    /// <summary>
    /// Set only by CreateElementGroup; before that MenuPanel returns null, and CollectEntries,
    /// DeactivateDropDown and IsMenuActive throw a NullReferenceException.
    /// </summary>
    private AppMenuPanel2 menuPanel;

    private C1.Framework.ImageElement imageElement;

    private RibbonLabel2 textLabel;

    private C1.Framework.ImageElement glyphElement;

    /// <summary>
    /// Released in Dispose, CanMeasure, PropagateStyleRequest and PropagateLayoutRequest only while
    /// HasLargeImage is set, and each of them clears that flag before disposing.
    /// </summary>
    private System.Drawing.Image smallImage;

    private C1.Win.C1Ribbon.ColoredButton buttonColor = C1.Win.C1Ribbon.ColoredButton.Default;

    /// <summary>
    /// Released only while HasScaledImage is set; when it is null, each place that would show it
    /// falls back to smallImage.
    /// </summary>
    private System.Drawing.Image largeImage;

    /// <summary>
    /// True after ClosePopupWindow and false after NotifyPressedChanged; it decides which image is
    /// shown, whether text and glyph appear, and how ComputeOffset places the popup vertically.
    /// </summary>
    private bool inApplicationMenu;

    private bool locked;

    private C1.Win.C1Ribbon.AppMenuAppearance appearance;

    internal AppMenuButton(IRibbonElement element) : base(element)
    {
    }

    /// <summary>
    /// base.CreateChildren runs first. Image, text label and glyph are then added to CheckButton in
    /// that order, each hidden until a mode switch or an image makes it visible, and CheckButton
    /// itself is added last to this element's children.
    /// </summary>
    protected override void CreateChildren()
    {
        base.CreateChildren();
        imageElement = new C1.Framework.ImageElement();
        ((System.Collections.ArrayList)((C1.Framework.Element)CheckButton).Children).Add((object)imageElement);
        ((C1.Framework.Element)imageElement).Visible = false;
        textLabel = new RibbonLabel2(null);
        ((System.Collections.ArrayList)((C1.Framework.Element)CheckButton).Children).Add((object)textLabel);
        ((C1.Framework.Element)textLabel).Visible = false;
        glyphElement = new C1.Framework.ImageElement();
        ((System.Collections.ArrayList)((C1.Framework.Element)CheckButton).Children).Add((object)glyphElement);
        ((C1.Framework.Element)glyphElement).Visible = false;
        ((System.Collections.ArrayList)base.Children).Add((object)CheckButton);
    }

    /// <summary>
    /// Only the images marked by the flags are released before the base element. The fields are
    /// nulled and the flags cleared, so a second call skips both images.
    /// </summary>
    internal override void Dispose()
    {
        if (base.HasLargeImage)
        {
            base.HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
        }

        if (base.HasScaledImage)
        {
            base.HasScaledImage = false;
            largeImage.Dispose();
            largeImage = null;
        }

        base.Dispose();
    }

    internal override bool IsAlwaysInQat => false;

    internal override bool HasDropDownContent()
    {
        return true;
    }

    internal override bool IsCollapsible()
    {
        return true;
    }

    internal override System.Drawing.Point ComputeOffset(System.Drawing.Size size, System.Drawing.Rectangle bounds)
    {
        // Centers size horizontally in bounds: with X 10, width 100 and a size width of 40, the
        // result is (100 - 40) / 2 + 10 = 40.
        int num = (bounds.Width - size.Width) / 2 + bounds.X;
        int num2;
        // Inside the application menu, size.Height is ignored. The point sits at three quarters of
        // the height plus one (Y 0 and height 40 give 31) or, when the panel owner reports a
        // compact app menu, at two thirds minus DpiHelper.ToDevice(1) (height 30 gives 20 minus
        // that). Outside the menu the height is centered like the width.
        if (inApplicationMenu)
        {
            RibbonLayout layout = this.RibbonPanelOwner;
            if (layout == null || !layout.IsAppMenuCompact)
            {
                num2 = bounds.Height * 3 / 4 + bounds.Y + 1;
            }
            else
            {
                num2 = bounds.Height * 2 / 3 + bounds.Y - DpiHelper.ToDevice(1);
            }
        }
        else
        {
            num2 = (bounds.Height - size.Height) / 2 + bounds.Y;
        }

        return new System.Drawing.Point(num, num2);
    }

    /// <summary>
    /// Builds the accessible entries in three passes. First come the visible-in-viewport elements
    /// of list a, then each visible, hit-testable MenuListItem of list b followed directly by its
    /// own visible items, then list c. Objects in list b that are not MenuListItem are skipped.
    /// </summary>
    internal override void CollectEntries(System.Collections.Generic.List<AccessibleChild> entries)
    {
        RibbonUtilities.CollectVisibleInViewport(entries, menuPanel.GetElementList(ItemCollectionKind.a));
        foreach (object item in (System.Collections.ArrayList)menuPanel.GetElementList(ItemCollectionKind.b))
        {
            MenuListItem menuItem = item as MenuListItem;
            if (menuItem != null && ((C1.Framework.Element)menuItem).Visible && ((C1.Framework.Element)menuItem).HitTestable)
            {
                entries.Add(menuItem);
                menuItem.CollectVisibleItems(entries);
            }
        }

        RibbonUtilities.CollectVisibleInViewport(entries, menuPanel.GetElementList(ItemCollectionKind.c));
    }

    protected override System.Windows.Forms.AccessibleRole AccessibilityRole => System.Windows.Forms.AccessibleRole.ButtonDropDownGrid;

    protected override string AccessibleNameText
    {
        get
        {
            // An empty Text gives the fixed name; otherwise the name is Text with its access-key
            // markers removed.
            if (this.Text.Length <= 0)
            {
                return "Application Button";
            }

            return DpiHelper.RemoveAccessKeyMarkers(this.Text);
        }
    }

    protected override string AccessibilityDescription => "Press";

    internal AppMenuPanel2 MenuPanel => menuPanel;

    internal bool IsLocked
    {
        get
        {
            return locked;
        }
        set
        {
            locked = value;
        }
    }

    internal override bool IsInApplicationMenu => inApplicationMenu;

    /// <summary>
    /// Enters the menu mode. The small image is shown even when a large one is loaded, the label
    /// appears only if it has text, and the glyph is always shown.
    /// </summary>
    internal void ClosePopupWindow()
    {
        CurrentImage = smallImage;
        ((C1.Framework.Element)textLabel).Visible = textLabel.Text.Length > 0;
        ((C1.Framework.Element)glyphElement).Visible = true;
        inApplicationMenu = true;
    }

    /// <summary>
    /// Reverse of ClosePopupWindow: the large image when loaded, else the small one, and no text or
    /// glyph.
    /// </summary>
    internal void NotifyPressedChanged()
    {
        if (largeImage != null)
        {
            CurrentImage = largeImage;
        }
        else
        {
            CurrentImage = smallImage;
        }

        ((C1.Framework.Element)textLabel).Visible = false;
        ((C1.Framework.Element)glyphElement).Visible = false;
        inApplicationMenu = false;
    }

    internal C1.Win.C1Ribbon.ColoredButton ButtonColor
    {
        get
        {
            return buttonColor;
        }
        set
        {
            buttonColor = value;
        }
    }

    internal System.Drawing.Image CurrentImage
    {
        get
        {
            return imageElement.Image;
        }
        set
        {
            // Setting the same image again does nothing; the image element is visible exactly when
            // an image is set.
            if (CurrentImage != value)
            {
                imageElement.Image = value;
                ((C1.Framework.Element)imageElement).Visible = value != null;
            }
        }
    }

    internal string Text
    {
        get
        {
            return textLabel.Text;
        }
        set
        {
            // Null is stored as an empty string, so the comparison and the Length check below
            // always work on a string.
            if (value == null)
            {
                value = string.Empty;
            }

            // The label shows only in the menu mode and only with non-empty text.
            if (Text != value)
            {
                textLabel.Text = value;
                ((C1.Framework.Element)textLabel).Visible = inApplicationMenu && value.Length > 0;
            }
        }
    }

    internal void ActivateDropDown()
    {
        // DateTime ticks are 100 ns, so 10000 ticks make one millisecond and the product turns
        // DoubleClickTime, given in milliseconds, into ticks: 500 ms gives a window of 5,000,000
        // ticks. OnActivated runs only when this call falls within that window after the value in
        // OpenedTicks.
        if (System.DateTime.UtcNow.Ticks - this.OpenedTicks < 10000 * System.Windows.Forms.SystemInformation.DoubleClickTime)
        {
            this.OnActivated();
        }
    }

    internal C1.Win.C1Ribbon.AppMenuAppearance Appearance
    {
        get
        {
            return appearance;
        }
        set
        {
            // A real change closes the popup before the new value is stored; assigning the current
            // value leaves the popup as it is.
            if (appearance != value)
            {
                IsPopupOpen = false;
                appearance = value;
            }
        }
    }

    internal override string GetFallbackText()
    {
        return Text;
    }

    internal override RibbonPanelBase CreateElementGroup()
    {
        // The instance returned is the one kept in menuPanel, so the returned panel and MenuPanel
        // are the same object.
        menuPanel = new AppMenuPanel2(this);
        return menuPanel;
    }

    internal override PopupWindow CreatePopupWindow()
    {
        return new AppMenuNavigator(this);
    }

    internal override void OnActivated()
    {
        // After the base activation, RefreshLayout detaches Element2 when it is a
        // RibbonApplicationMenu; RefreshLayout is virtual, so an override changes this step.
        base.OnActivated();
        RefreshLayout();
    }

    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        C1.Win.C1Ribbon.RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
        // Only the AppButton and AppButtonText styles are handled; any other name returns false
        // and leaves the style untouched. Both cases check states in the same priority (disabled,
        // then popup open, then hot, then normal), so a disabled button that is hot still gets the
        // disabled brush or color.
        switch (style.Name)
        {
            case "AppButton":
                if (!((C1.Framework.Element)this).IsEnabled)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppButtonDisabled);
                }
                else if (IsPopupOpen)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppButtonPressed);
                }
                else if (base.IsHot)
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppButtonHot);
                }
                else
                {
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppButton);
                }

                break;
            case "AppButtonText":
                if (!((C1.Framework.Element)this).IsEnabled)
                {
                    style.ForeColor = ribbonStyle.ColorSet[C1.Win.C1Ribbon.StyleColor.AppButtonDisabledText];
                }
                else if (IsPopupOpen)
                {
                    style.ForeColor = ribbonStyle.ColorSet[C1.Win.C1Ribbon.StyleColor.AppButtonPressedText];
                }
                else if (base.IsHot)
                {
                    style.ForeColor = ribbonStyle.ColorSet[C1.Win.C1Ribbon.StyleColor.AppButtonHotText];
                }
                else
                {
                    style.ForeColor = ribbonStyle.ColorSet[C1.Win.C1Ribbon.StyleColor.AppButtonText];
                }

                break;
            default:
                return false;
        }

        return true;
    }

    internal override bool CanMeasure()
    {
        // The old small image is kept so the reload can be compared with it.
        System.Drawing.Image image = smallImage;
        if (base.HasLargeImage)
        {
            base.HasLargeImage = false;
            image.Dispose();
            smallImage = null;
        }

        smallImage = LoadSmallImage(null, SlotKind.Slot1);
        // Applies when the small image is the one on show: ribbon collapsed, menu mode, or no
        // large image.
        if (IsRibbonCollapsed || inApplicationMenu || largeImage == null)
        {
            // Exactly one of the old and new images is null, so the result is true and
            // CurrentImage is not updated here. Only null-ness is compared, so an old image that
            // was just disposed still counts as present.
            if (image != null ^ smallImage != null)
            {
                return true;
            }

            CurrentImage = smallImage;
        }

        return false;
    }

    internal override bool CanArrange()
    {
        System.Drawing.Image image = largeImage;
        // Records whether an image was shown before, so the result is true only when that changes.
        // For example, CurrentImage was null and a large image now loads.
        bool flag = CurrentImage == null;
        if (base.HasScaledImage)
        {
            base.HasScaledImage = false;
            image.Dispose();
            largeImage = null;
        }

        largeImage = LoadLargeImage(null, SlotKind.Slot1, true);
        // The shown image is replaced only outside the menu mode and while the ribbon is not
        // collapsed; otherwise the reload only refreshes largeImage.
        if (!IsRibbonCollapsed && !inApplicationMenu)
        {
            CurrentImage = ((largeImage != null) ? largeImage : smallImage);
        }

        return flag ^ (CurrentImage == null);
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        C1.Win.C1Ribbon.RibbonStyle ribbonStyle = styler.AppliedStyle;
        if (base.HasLargeImage)
        {
            base.HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
        }

        smallImage = LoadSmallImage(null, SlotKind.Slot1);
        CurrentImage = smallImage;
        // This is a direct cast, so the path expects the renderer to be a C1Ribbon. Its
        // HideTabHeaderRow chooses which style constant gives the button height.
        C1.Win.C1Ribbon.C1Ribbon c1Ribbon = (C1.Win.C1Ribbon.C1Ribbon)this.Element2.Renderer;
        Height = ribbonStyle.ConstSet[c1Ribbon.HideTabHeaderRow ? C1.Win.C1Ribbon.StyleConst.AppButton7Height : C1.Win.C1Ribbon.StyleConst.AppButtonHeight];
        base.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
        ((C1.Framework.Element)imageElement).Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.AppButtonImage];
        ((C1.Framework.Element)imageElement).Height = -1;
        ((C1.Framework.Element)imageElement).Width = -1;
        textLabel.UseVisualStyles = false;
        ((C1.Framework.Element)textLabel).Height = -1;
        ((C1.Framework.Element)textLabel).Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.AppButtonText];
        ((C1.Framework.Element)glyphElement).Visible = false;
        ((C1.Framework.Element)CheckButton).Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.AppButton];
        ((C1.Framework.Element)CheckButton).Height = -1;
        ((C1.Framework.Element)CheckButton).Width = -1;
        // Only an open popup gets its background set, using the drop-down background color passed
        // through EnsureOpaque.
        if (IsPopupOpen)
        {
            Popup.BackColor = DpiHelper.EnsureOpaque(ribbonStyle.ColorSet[C1.Win.C1Ribbon.StyleColor.DropDownBackground]);
        }
    }

    internal bool UsesTooltip
    {
        get
        {
            C1.Win.C1Ribbon.C1Ribbon ribbon = Element2.Renderer as C1.Win.C1Ribbon.C1Ribbon;
            // True only for an expanded form whose ribbon uses the compact app menu or an Office
            // 2010 visual style. A renderer that is not a C1Ribbon gives false.
            // PropagateLayoutRequest reads this to turn on visual styles for the label.
            if (ribbon != null && ribbon.IsFormExpanded && (ribbon.RootElementLazy.IsAppMenuCompact || RibbonUtilities.IsOffice2010Style(ribbon.VisualStyle)))
            {
                return true;
            }

            return false;
        }
    }

    internal override void PropagateLayoutRequest(RibbonThemeSet themeSet)
    {
        if (base.HasLargeImage)
        {
            base.HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
        }

        smallImage = LoadSmallImage(null, SlotKind.Slot1);
        if (base.HasScaledImage)
        {
            base.HasScaledImage = false;
            largeImage.Dispose();
            largeImage = null;
        }

        largeImage = LoadLargeImage(null, SlotKind.Slot1, true);
        // The menu mode always shows the small image; otherwise the large one is shown, falling
        // back to the small one.
        CurrentImage = (inApplicationMenu ? smallImage : ((largeImage != null) ? largeImage : smallImage));
        Height = -1;
        base.Style = null;
        if (inApplicationMenu)
        {
            textLabel.UseVisualStyles = false;
            C1.Framework.Style style = themeSet[C1.Win.C1Ribbon.RibbonStyles.Content].Clone();
            // FontPadding is set on the label style only once the style is resolved.
            if (IsStyleResolved)
            {
                style.FontPadding = true;
            }

            ((C1.Framework.Element)textLabel).Style = style;
            ((C1.Framework.Element)textLabel).Height = DpiHelper.ToDevice(20);
            if (UsesTooltip)
            {
                textLabel.UseVisualStyles = true;
            }

            style = themeSet[C1.Win.C1Ribbon.RibbonStyles.App7MenuButton];
            // The button style comes from App7MenuButton through CreateItemStyle. Normal and
            // disabled states share the normal app-button image for buttonColor, and the hot state
            // gets the hot one.
            style = RibbonUtilities.CreateItemStyle(style, Element2, true, false, false);
            style.BackImage = C1.Win.C1Ribbon.ThemeImages.GetAppButtonImage(buttonColor, C1.Win.C1Ribbon.AppButtonState.Normal);
            style.Disabled.BackImage = style.BackImage;
            style.Hot.BackImage = C1.Win.C1Ribbon.ThemeImages.GetAppButtonImage(buttonColor, C1.Win.C1Ribbon.AppButtonState.Hot);
            ((C1.Framework.Element)CheckButton).Style = style;
            ((C1.Framework.Element)CheckButton).Height = DpiHelper.ToDevice(23);
            ((C1.Framework.Element)CheckButton).Width = -1;
            ((C1.Framework.Element)imageElement).Style = null;
            glyphElement.Image = themeSet.FallbackImage;
            ((C1.Framework.Element)glyphElement).Visible = true;
            ((C1.Framework.Element)imageElement).Height = -1;
            ((C1.Framework.Element)imageElement).Width = -1;
            // Returning here keeps the plain-mode styles and sizes below from being applied in the
            // menu mode.
            return;
        }

        ((C1.Framework.Element)CheckButton).Style = themeSet[C1.Win.C1Ribbon.RibbonStyles.AppMenu];
        ((C1.Framework.Element)imageElement).Style = themeSet[C1.Win.C1Ribbon.RibbonStyles.AppMenuImage];
        // Plain mode: the button takes the DPI-scaled AppButtonSize. A visible image is sized to
        // that size deflated by the button's style, and a hidden one gets -1 for both dimensions.
        System.Drawing.Size size = DpiHelper.ScaleSize(RibbonSizes.AppButtonSize);
        ((C1.Framework.Element)CheckButton).Size = size;
        ((C1.Framework.Element)glyphElement).Visible = false;
        if (((C1.Framework.Element)imageElement).Visible)
        {
            ((C1.Framework.Element)imageElement).Size = ((C1.Framework.Element)CheckButton).Style.Deflate(size);
        }
        else
        {
            ((C1.Framework.Element)imageElement).Height = -1;
            ((C1.Framework.Element)imageElement).Width = -1;
        }
    }

    protected override void OnStateChanged(C1.Framework.Element.ElementFlags flags)
    {
        base.OnStateChanged(flags);
        // Compares the element's Hidden flag with whether the passed flags have the bit of value 2
        // set. On a mismatch, and only when Element2 and its renderer exist, the host layout is
        // invalidated with both arguments true.
        if (Element2 != null && base.GetFlags(C1.Framework.Element.ElementFlags.Hidden) != ((((int)flags & 2) == 2) ? true : false))
        {
            RibbonHost host = Element2.Renderer;
            if (host != null)
            {
                host.InvalidateLayout(true, true);
            }
        }
    }

    internal virtual void RefreshLayout()
    {
        if (this.Element2 is C1.Win.C1Ribbon.RibbonApplicationMenu ribbonApplicationMenu)
        {
            ribbonApplicationMenu.Detach();
        }
    }

    internal bool DeactivateDropDown()
    {
        // Returns true as soon as any child of the menu panel's left pane is a
        // RibbonMenuItemButton, and false for an empty pane or one without such a child.
        foreach (object item in (System.Collections.ArrayList)((C1.Framework.Element)menuPanel.LeftPane).Children)
        {
            if (item is RibbonMenuItemButton)
            {
                return true;
            }
        }

        return false;
    }

    internal bool IsMenuActive => menuPanel.IsWholeFormAppMenu;

    internal void ApplyWholeFormAppearance()
    {
        // The popup is repositioned only while it is open, the appearance is WholeForm and the
        // ribbon is collapsed; the null-conditional call skips a missing Popup.
        if (IsPopupOpen)
        {
            if (Appearance == C1.Win.C1Ribbon.AppMenuAppearance.WholeForm && IsRibbonCollapsed)
            {
                Popup?.Reposition();
            }
        }
    }
}
