/*
 * Builds the body of a gallery's drop-down popup and lets the user resize it with a grip.
 * GalleryScrollPanel stacks a scroll area showing the owner gallery's items, a separator row, a
 * column of extra menu items and a grip row, and the grip row can sit at the bottom or top. It is
 * styled by either of two routes: ApplyStyle takes a RibbonStyler and ApplyRenderStyle takes a
 * RibbonThemeSet, and UpdateStyle fills in the dynamic scroll-bar and grip styles. Layout scrolls
 * the selected item into view once when ScrollToItemPending is set, and puts a gripper image on
 * the thumb when it is tall enough. GripResizer takes a snapshot of popup and panel sizes on a
 * left mouse press, resizes the popup, host view and scroll container by the clamped mouse offset
 * on each move, and ends the drag on release or lost capture. RibbonGroupPanel is a simpler popup
 * panel whose items are its own children.
 */
using C1.Win.C1Ribbon;

/// <summary>
/// Child order is scroll area, separator, item column, grip row; GripOnTop moves the grip row to
/// the front, and the grip styles and glyphs follow that position.
/// </summary>
internal class GalleryScrollPanel : RibbonPanelBase
{
    private RibbonGalleryElement owner;
    private C1.Framework.ValueElement upArrow;
    private C1.Framework.ValueElement downArrow;
    private C1.Framework.ScrollBarPanel scrollBarPanel;
    private C1.Framework.RowPanel separatorRow;
    private C1.Framework.ColumnPanel itemColumn;
    private C1.Framework.RowPanel gripRow;
    private GripResizer gripHandle;
    /// <summary>
    /// Only stored and exposed through LayoutVersion; nothing in this class reads it.
    /// </summary>
    private long layoutVersion;
    /// <summary>
    /// Lower bound for the host view's height, applied by GripResizer.OnMouseMove while dragging.
    /// </summary>
    private int minimumPanelHeight;
    /// <summary>
    /// Lower bound for the host view's width, applied by GripResizer.OnMouseMove while dragging.
    /// </summary>
    private int minimumPanelWidth;
    /// <summary>
    /// One-shot request that Layout consumes: it clears the flag and scrolls to the owner's
    /// SelectedItem.
    /// </summary>
    private bool scrollToItemPending;
    /// <summary>
    /// Starts false, which is why the constructor adds the grip row last, at the bottom.
    /// </summary>
    private bool gripOnTop;

    internal GalleryScrollPanel(RibbonGalleryElement gallery) : base(gallery)
    {
        owner = gallery;
        scrollBarPanel = new C1.Framework.ScrollBarPanel();
        upArrow = new C1.Framework.ValueElement();
        downArrow = new C1.Framework.ValueElement();
        separatorRow = new C1.Framework.RowPanel();
        itemColumn = new C1.Framework.ColumnPanel();
        gripRow = new C1.Framework.RowPanel();
        // The resizer gets this panel so it can reach the popup, the host view, the minimum sizes
        // and the scroll container while dragging.
        gripHandle = new GripResizer(this);
        gripRow.Children.Add(gripHandle);
        // The same order that the GripOnTop setter uses when the grip is at the bottom.
        this.Children.Add(scrollBarPanel);
        this.Children.Add(separatorRow);
        this.Children.Add(itemColumn);
        this.Children.Add(gripRow);
        C1.Framework.ScrollBarElement scrollBar = scrollBarPanel.ScrollBarVertical;
        // The arrow glyph elements sit inside the line buttons; UpdateStyle tells them apart by
        // comparing references with upArrow.
        scrollBar.LineUpButton.Children.Add(upArrow);
        scrollBar.LineDownButton.Children.Add(downArrow);
        // Hover over the scroll bar swaps the back images of its buttons and thumb in
        // OnScrollBarHotChanged.
        scrollBarPanel.ScrollBarVertical.HotChanged += new System.EventHandler(OnScrollBarHotChanged);
    }

    internal int MinimumPanelHeight { get { return minimumPanelHeight; } set { minimumPanelHeight = value; } }

    internal int MinimumPanelWidth { get { return minimumPanelWidth; } set { minimumPanelWidth = value; } }

    /// <summary>
    /// Gallery items live in the owner's ItemsPanel, not in this panel; GetChildElements and
    /// GetElementList(Items) expose them from there.
    /// </summary>
    internal C1.Framework.ElementList OwnerChildren { get { return owner.ItemsPanel.Children; } }

    internal C1.Framework.ElementList PanelChildren { get { return itemColumn.Children; } }

    internal C1.Framework.ScrollBarPanel ScrollPanelContainer { get { return scrollBarPanel; } }

    internal C1.Framework.ScrollablePanel ScrollContent { get { return scrollBarPanel.ScrollablePanel; } }

    internal C1.Framework.RowPanel SeparatorRow { get { return separatorRow; } }

    internal C1.Framework.ColumnPanel ItemColumn { get { return itemColumn; } }

    internal C1.Framework.RowPanel GripRow { get { return gripRow; } }

    internal RibbonGalleryElement Owner { get { return owner; } }

    internal long LayoutVersion { get { return layoutVersion; } set { layoutVersion = value; } }

    internal bool GripOnTop
    {
        get { return gripOnTop; }
        set
        {
            // Rebuilds the children only on an actual change; the children are cleared first so no
            // element ends up added twice. RefreshStyle then lets the grip glyph and grip styles
            // follow the new position.
            if (gripOnTop != value)
            {
                Children.Clear();
                gripOnTop = value;
                if (value)
                {
                    Children.Add(gripRow);
                    Children.Add(scrollBarPanel);
                    Children.Add(separatorRow);
                    Children.Add(itemColumn);
                }
                else
                {
                    Children.Add(scrollBarPanel);
                    Children.Add(separatorRow);
                    Children.Add(itemColumn);
                    Children.Add(gripRow);
                }
                RefreshStyle();
            }
        }
    }

    internal bool ScrollToItemPending { get { return scrollToItemPending; } set { scrollToItemPending = value; } }

    /// <summary>
    /// Lists the owner's ItemsPanel first, then whatever CollectVisibleElements picks from the
    /// menu-item column.
    /// </summary>
    internal override System.Collections.ArrayList GetChildElements()
    {
        System.Collections.ArrayList result = new System.Collections.ArrayList();
        result.Add(this.owner.ItemsPanel);
        RibbonUtilities.CollectVisibleElements(result, GetElementList(ItemCollectionKind.MenuItems));
        return result;
    }

    /// <summary>
    /// Items maps to the gallery's own items and MenuItems to the extra column; any other kind
    /// yields null, which callers have to handle.
    /// </summary>
    internal override C1.Framework.ElementList GetElementList(ItemCollectionKind kind)
    {
        switch (kind)
        {
            case ItemCollectionKind.Items: return OwnerChildren;
            case ItemCollectionKind.MenuItems: return PanelChildren;
            default: return null;
        }
    }

    /// <summary>
    /// Returns false only for style names it does not know, so the caller can handle those. A
    /// disabled element breaks out with ds untouched but still returns true.
    /// </summary>
    protected override bool UpdateStyle(C1.Framework.DynamicStyle ds, C1.Framework.Element element)
    {
        RibbonStyle style = ((RibbonStyler)ds.Owner).AppliedStyle;
        string name = ds.Name;
        switch (name)
        {
            case "ScrollArrow":
                if (!element.IsEnabled) { break; }
                // Any ScrollArrow element other than upArrow, including downArrow, gets the down
                // glyph.
                if (element != upArrow)
                {
                    ds.BackImage = style.GlyphSet.GetColored(StyleGlyph.ScrollArrowDown, style.ColorSet[StyleColor.ScrollBarArrow], ds.RightToLeft);
                }
                else
                {
                    ds.BackImage = style.GlyphSet.GetColored(StyleGlyph.ScrollArrowUp, style.ColorSet[StyleColor.ScrollBarArrow], ds.RightToLeft);
                }
                break;
            case "ScrollBarButton":
                if (!element.IsEnabled) { break; }
                // Pressed wins over hot, and hot wins over the normal look; every state gets the
                // same DPI-converted border thickness.
                ds.Border = DpiHelper.ToDeviceThickness(1);
                if (element.IsPressed)
                {
                    ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarButtonPressedBorder);
                    ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarButtonPressed);
                }
                else
                {
                    if (element.IsHot)
                    {
                        ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarButtonHotBorder);
                        ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarButtonHot);
                    }
                    else
                    {
                        ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarButtonBorder);
                        ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarButton);
                    }
                }
                break;
            case "ScrollBarThumb":
                if (!element.IsEnabled) { break; }
                ds.Border = DpiHelper.ToDeviceThickness(1);
                if (element.IsPressed)
                {
                    ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarThumbPressedBorder);
                    ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarThumbPressed);
                }
                else
                {
                    if (element.IsHot)
                    {
                        ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarThumbHotBorder);
                        ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarThumbHot);
                    }
                    else
                    {
                        ds.BorderBrush = style.ColorSet.GetBrush(StyleColor.ScrollBarThumbBorder);
                        ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarThumb);
                    }
                }
                break;
            case "ScrollBarPage":
                // Depends on the thumb being enabled, not on the page element itself, so the track
                // is painted only while there is something to scroll.
                if (scrollBarPanel.ScrollBarVertical.Thumb.IsEnabled)
                {
                    ds.BackBrushProvider = style.BrushSet.b(StyleBrush.ScrollBarTrack);
                }
                break;
            case "GripHandle":
                // The glyph depends on gripOnTop, which is why the GripOnTop setter calls
                // RefreshStyle.
                ds.BackImage = style.GlyphSet.GetColored(gripOnTop ? StyleGlyph.GalleryTopGripper : StyleGlyph.GalleryBottomGripper, style.ColorSet[StyleColor.GalleryResizeGripper], ds.RightToLeft);
                break;
            default:
                return false;
        }
        return true;
    }

    /// <summary>
    /// Styler route: it sets the scroll-bar part styles, passes the styler on to every
    /// RibbonElement item, and then sets up the separator, the item column and the grip.
    /// </summary>
    internal override void ApplyStyle(RibbonStyler styler)
    {
        RibbonStyle style = styler.AppliedStyle;
        Style = styler[XDropDownStyles.Panel];
        scrollBarPanel.Style = styler[XDropDownStyles.Panel];
        C1.Framework.ScrollBarElement scrollBar = scrollBarPanel.ScrollBarVertical;
        scrollBar.ProportionalThumb = true;
        scrollBar.Style = styler[XDropDownStyles.ScrollBar];
        upArrow.Style = styler[XDropDownStyles.ScrollArrow];
        downArrow.Style = styler[XDropDownStyles.ScrollArrow];
        scrollBar.LineUpButton.Style = styler[XDropDownStyles.ScrollBarButton];
        scrollBar.LineDownButton.Style = styler[XDropDownStyles.ScrollBarButton];
        scrollBar.PageUpButton.Style = styler[XDropDownStyles.ScrollBarPage];
        scrollBar.PageDownButton.Style = styler[XDropDownStyles.ScrollBarPage];
        scrollBar.Thumb.Style = styler[XDropDownStyles.ScrollBarThumb];
        // Cleared here; Layout puts the gripper image back when the thumb is tall enough.
        scrollBar.Thumb.Image = null;
        foreach (C1.Framework.Element el in OwnerChildren)
        {
            RibbonElement item = el as RibbonElement;
            if (item != null) { item.PropagateStyleRequest(styler); }
        }
        // With no menu items, the column and its separator are both hidden and only the scroll
        // area and the grip remain.
        if (itemColumn.HasChildren == false)
        {
            itemColumn.Visible = false;
            separatorRow.Visible = false;
        }
        else
        {
            itemColumn.Style = styler[XDropDownStyles.Panel];
            itemColumn.Visible = true;
            separatorRow.Style = styler[XDropDownStyles.PanelSeparator];
            // A fixed height of 3, converted to device units; the theme route uses the separator
            // image's height instead.
            separatorRow.Height = DpiHelper.ToDevice(3);
            separatorRow.Visible = true;
            foreach (C1.Framework.Element el in PanelChildren)
            {
                RibbonElement item = el as RibbonElement;
                if (item != null) { item.PropagateStyleRequest(styler); }
            }
        }
        // A gallery that cannot be resized hides the grip and returns before any grip styling.
        if (owner.IsResizable == false)
        {
            gripRow.Visible = false;
            return;
        }
        // The cursor is set below on this clone, not on the style the styler returns.
        gripHandle.Style = styler[XGalleryStyles.GripHandle].Clone();
        System.Drawing.Size gripSize;
        if (gripOnTop)
        {
            gripRow.Style = styler[XGalleryStyles.TopGripPanel];
            // The diagonal cursor matches the corner being dragged: for a top grip it is NESW left
            // to right and NWSE right to left, and the bottom grip is the reverse.
            gripHandle.Style.Cursor = RightToLeft ? System.Windows.Forms.Cursors.SizeNWSE : System.Windows.Forms.Cursors.SizeNESW;
            gripSize = style.GlyphSet.GetSize(StyleGlyph.GalleryTopGripper);
        }
        else
        {
            gripRow.Style = styler[XGalleryStyles.GripPanel];
            gripHandle.Style.Cursor = RightToLeft ? System.Windows.Forms.Cursors.SizeNESW : System.Windows.Forms.Cursors.SizeNWSE;
            gripSize = style.GlyphSet.GetSize(StyleGlyph.GalleryBottomGripper);
        }
        // The handle size is the gripper glyph's size, grown by the handle style's Inflate.
        gripHandle.Size = gripHandle.Style.Inflate(gripSize);
        gripRow.Height = -1;
        gripRow.Visible = true;
    }

    /// <summary>
    /// Theme route: the panel style is a clone of the Menu theme with the host view's font when the
    /// host is an XView, and the part styles and sizes come from theme images.
    /// </summary>
    internal override void ApplyRenderStyle(RibbonThemeSet themes)
    {
        C1.Framework.Style menuStyle = themes[DropDownStyles.Menu].Clone();
        C1.Framework.XView view = HostControl as C1.Framework.XView;
        if (view != null) { menuStyle.Font = view.Font; }
        Style = menuStyle;
        scrollBarPanel.Style = themes[DropDownStyles.ScrollBarPanel];
        C1.Framework.ScrollBarElement scrollBar = scrollBarPanel.ScrollBarVertical;
        scrollBar.ProportionalThumb = true;
        // No style on the bar itself; each part below gets its own style.
        scrollBar.Style = null;
        upArrow.Style = themes[DropDownStyles.ScrollArrowUp];
        // The arrow sizes follow their themes' back images, scaled by DpiHelper.
        upArrow.Size = DpiHelper.ScaleSize(upArrow.Style.BackImage.Size);
        downArrow.Style = themes[DropDownStyles.ScrollArrowDown];
        downArrow.Size = DpiHelper.ScaleSize(downArrow.Style.BackImage.Size);
        menuStyle = themes[DropDownStyles.ScrollBarButton];
        // OnScrollBarHotChanged writes BackImage on the line-button and thumb styles, so each of
        // these gets its own clone; the page buttons share one style object.
        scrollBar.LineUpButton.Style = menuStyle.Clone();
        scrollBar.LineDownButton.Style = menuStyle.Clone();
        menuStyle = themes[DropDownStyles.ScrollBarPage];
        scrollBar.PageUpButton.Style = menuStyle;
        scrollBar.PageDownButton.Style = menuStyle;
        scrollBar.Thumb.Style = themes[DropDownStyles.ScrollBarThumb].Clone();
        foreach (C1.Framework.Element el in OwnerChildren)
        {
            GalleryItemElement galleryItem = el as GalleryItemElement;
            // Each gallery item's image is picked by whether it is the owner's SelectedItem.
            if (galleryItem != null) { galleryItem.ApplyImage(themes, galleryItem == owner.SelectedItem, true); }
        }
        if (itemColumn.HasChildren == false)
        {
            itemColumn.Visible = false;
            separatorRow.Visible = false;
        }
        else
        {
            itemColumn.Style = themes[DropDownStyles.Menu];
            itemColumn.Visible = true;
            separatorRow.Style = themes[DropDownStyles.PopupPanelSeparator];
            // The height comes from the separator image, unlike the fixed 3 used in ApplyStyle.
            separatorRow.Height = separatorRow.Style.BackImage.Height;
            separatorRow.Visible = true;
            foreach (C1.Framework.Element el in PanelChildren)
            {
                RibbonElement item = el as RibbonElement;
                if (item != null) { item.PropagateLayoutRequest(themes); }
            }
        }
        if (owner.IsResizable == false)
        {
            gripRow.Visible = false;
            return;
        }
        if (gripOnTop)
        {
            gripRow.Style = themes[GalleryStyles.GalleryGripPanelTop];
            gripHandle.Style = themes[GalleryStyles.GalleryGripHandleTop];
            // Right to left, the handle gets a clone with the mirrored diagonal cursor; left to
            // right it uses the theme style as it is.
            if (RightToLeft)
            {
                gripHandle.Style = gripHandle.Style.Clone();
                gripHandle.Style.Cursor = System.Windows.Forms.Cursors.SizeNWSE;
            }
        }
        else
        {
            gripRow.Style = themes[GalleryStyles.GalleryGripPanelBottom];
            gripHandle.Style = themes[GalleryStyles.GalleryGripHandleBottom];
            if (RightToLeft)
            {
                gripHandle.Style = gripHandle.Style.Clone();
                gripHandle.Style.Cursor = System.Windows.Forms.Cursors.SizeNESW;
            }
        }
        // Row height and handle size come from the theme images, converted to device units.
        gripRow.Height = DpiHelper.ToDevice(gripRow.Style.BackImage.Height);
        gripHandle.Size = DpiHelper.ScaleSize(gripHandle.Style.BackImage.Size);
        gripRow.Visible = true;
    }

    /// <summary>
    /// The pending scroll runs after base layout, so sizes are known first. The flag is cleared
    /// even when no item is selected, so it fires at most once per request.
    /// </summary>
    public override void Layout(System.Drawing.Graphics g)
    {
        base.Layout(g);
        if (scrollToItemPending)
        {
            scrollToItemPending = false;
            if (owner.SelectedItem != null) { ScrollContent.ScrollIntoView(owner.SelectedItem); }
        }
        C1.Framework.ScrollBarElement scrollBar = scrollBarPanel.ScrollBarVertical;
        // In the disabled state only the arrows are sized to fill their buttons, and the thumb
        // image is left as it is.
        if (IsDisabledState)
        {
            upArrow.Size = scrollBar.LineUpButton.Size;
            downArrow.Size = scrollBar.LineDownButton.Size;
            return;
        }
        C1.Framework.ScrollBarElement.ScrollBarThumb thumb = scrollBar.Thumb;
        // A thumb at least 12 device-scaled units high gets the theme's gripper image; a shorter
        // one, e.g. 8, gets none.
        if (thumb.Height >= DpiHelper.ToDevice(12))
        {
            RibbonThemeSet themes = OwnerControl.Element2.Ribbon.ThemeSet;
            thumb.Image = themes.ScrollBarGripper;
            return;
        }
        thumb.Image = null;
    }

    /// <summary>
    /// Swaps the back images of the line buttons and thumb between their hot and normal theme
    /// images as the pointer enters or leaves the bar. Nothing happens if any of the three styles
    /// is null, and the bar is invalidated so it repaints.
    /// </summary>
    private void OnScrollBarHotChanged(object sender, System.EventArgs e)
    {
        if (IsDisabledState == false)
        {
            C1.Framework.ScrollBarElement scrollBar = scrollBarPanel.ScrollBarVertical;
            C1.Framework.Style upStyle = scrollBar.LineUpButton.Style,
                downStyle = scrollBar.LineDownButton.Style,
                thumbStyle = scrollBar.Thumb.Style;
            if (upStyle != null && downStyle != null && thumbStyle != null)
            {
                RibbonThemeSet themes = OwnerControl.Element2.Ribbon.ThemeSet;
                if (scrollBar.IsHot)
                {
                    upStyle.BackImage = themes.ScrollBarButtonHot;
                    downStyle.BackImage = themes.ScrollBarButtonHot;
                    thumbStyle.BackImage = themes.ScrollBarThumbHot;
                }
                else
                {
                    upStyle.BackImage = themes.ScrollBarButton;
                    downStyle.BackImage = themes.ScrollBarButton;
                    thumbStyle.BackImage = themes.ScrollBarThumb;
                }
                scrollBar.Invalidate();
            }
        }
    }
}

/// <summary>
/// Drag handle that resizes the popup: every move is computed from the snapshot taken at mouse
/// down, not step by step, so the size does not drift over many moves.
/// </summary>
internal class GripResizer : C1.Framework.RowPanel
{
    private GalleryScrollPanel owner;
    private System.Drawing.Point startPoint;
    private int startTop;
    private int startLeft;
    private int startHeight;
    private int startWidth;
    private int hostHeight;
    private int hostWidth;
    private int panelHeight;
    private int panelWidth;
    private int contentWidth;
    private bool resizing;

    internal GripResizer(GalleryScrollPanel panel)
    {
        owner = panel;
        HitTestable = true;
    }

    public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
    {
        base.OnMouseDown(e);
        if (e.Button == System.Windows.Forms.MouseButtons.Left)
        {
            PopupWindow popup = owner.OwnerControl.Popup;
            C1.Framework.XView view = owner.HostControl as C1.Framework.XView;
            if (popup != null && view != null)
            {
                // The popup region is dropped during the drag; OnMouseUp restores it through
                // UpdateRegion.
                popup.Region = null;
                // Screen coordinates keep the offsets valid even though the popup, and with it the
                // view, moves when the grip is on top or the layout is right to left.
                startPoint = view.PointToScreen(e.Location);
                startTop = popup.Top;
                startLeft = popup.Left;
                startHeight = popup.Height;
                startWidth = popup.Width;
                hostHeight = view.Height;
                hostWidth = view.Width;
                panelHeight = owner.ScrollPanelContainer.Height;
                panelWidth = owner.ScrollPanelContainer.Width;
                contentWidth = owner.ScrollPanelContainer.ContentElement.Width;
                // LayingOut stays true for the whole drag and is reset on release.
                popup.LayingOut = true;
                resizing = true;
            }
        }
    }

    /// <summary>
    /// Only a left-button release ends the drag and restores the region.
    /// </summary>
    public override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
    {
        base.OnMouseUp(e);
        if (e.Button == System.Windows.Forms.MouseButtons.Left)
        {
            PopupWindow popup = owner.OwnerControl.Popup;
            if (popup != null)
            {
                popup.LayingOut = false;
                popup.UpdateRegion();
            }
            resizing = false;
        }
    }

    public override void OnMouseLostCapture(System.Windows.Forms.MouseEventArgs e)
    {
        // Losing capture is treated as releasing the button, so the drag ends and the region is
        // restored, even when the args report no pressed button.
        OnMouseUp(e);
        // OnMouseUp only cleans up for the left button, so this block ends a drag that is still
        // running when the args carry another button or none.
        if (resizing)
        {
            PopupWindow popup = owner.OwnerControl.Popup;
            if (popup != null)
            {
                popup.LayingOut = false;
                popup.UpdateRegion();
            }
            resizing = false;
        }
    }

    /// <summary>
    /// Does nothing unless a drag began with a left press. It works out the offsets from the start
    /// point, clamps them to the minimum sizes and applies them to the popup, host view and scroll
    /// container.
    /// </summary>
    public override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
    {
        base.OnMouseMove(e);
        if (resizing)
        {
            PopupWindow popup = owner.OwnerControl.Popup;
            C1.Framework.XView view = owner.HostControl as C1.Framework.XView;
            if (popup != null && view != null)
            {
                bool rightToLeft = owner.OwnerControl.IsRibbonRightToLeft;
                System.Drawing.Point point = view.PointToScreen(e.Location);
                int dx = point.X - startPoint.X, dy = point.Y - startPoint.Y;
                // Right to left the grip is on the left side, so dragging left must widen the
                // popup; negating dx does that.
                if (rightToLeft) { dx = -dx; }
                // Clamps only the width from below; e.g. hostWidth 300, minimum 200, dx -150 gives
                // 150, so dx becomes -100 and the width stops at 200. There is no upper limit.
                if (hostWidth + dx < owner.MinimumPanelWidth) { dx = owner.MinimumPanelWidth - hostWidth; }
                if (owner.GripOnTop == true)
                {
                    // A top grip grows as the mouse moves up. E.g. hostHeight 400, minimum 150, dy
                    // 300 gives 100, so dy becomes 250 and the height stops at 150.
                    if (hostHeight - dy < owner.MinimumPanelHeight) { dy = hostHeight - owner.MinimumPanelHeight; }
                    if (rightToLeft == false)
                    {
                        // X is left out of the specified bounds, so the left edge stays put while
                        // the top moves by dy.
                        popup.SetBounds(0, startTop + dy, startWidth + dx, startHeight - dy, System.Windows.Forms.BoundsSpecified.Y | System.Windows.Forms.BoundsSpecified.Width | System.Windows.Forms.BoundsSpecified.Height);
                    }
                    else
                    {
                        // Right to left the left edge moves by -dx, so the right edge stays fixed
                        // while the width grows.
                        popup.SetBounds(startLeft - dx, startTop + dy, startWidth + dx, startHeight - dy, System.Windows.Forms.BoundsSpecified.All);
                    }
                    view.Size = new System.Drawing.Size(hostWidth + dx, hostHeight - dy);
                    // The scroll container takes up the whole height change, so the separator,
                    // item column and grip keep their sizes.
                    owner.ScrollPanelContainer.Height = panelHeight - dy;
                }
                else
                {
                    // A bottom grip grows downward. E.g. hostHeight 400, minimum 150, dy -300
                    // gives 100, so dy becomes -250.
                    if (hostHeight + dy < owner.MinimumPanelHeight) { dy = owner.MinimumPanelHeight - hostHeight; }
                    // Shifting the left edge keeps the right edge anchored when the layout is
                    // right to left.
                    if (rightToLeft) { popup.Left = startLeft - dx; }
                    popup.Size = new System.Drawing.Size(startWidth + dx, startHeight + dy);
                    view.Size = new System.Drawing.Size(hostWidth + dx, hostHeight + dy);
                    owner.ScrollPanelContainer.Height = panelHeight + dy;
                }
                // The scroll container and its content widen by the same clamped dx as the popup
                // and the view.
                owner.ScrollPanelContainer.Width = panelWidth + dx;
                owner.ScrollPanelContainer.ContentElement.Width = contentWidth + dx;
                owner.Width = -1;
            }
        }
    }
}

/// <summary>
/// Popup panel for a ribbon group: its own children are the Items list and every other kind yields
/// null; styling goes to the first child when that child is a RibbonGroupElement.
/// </summary>
internal class RibbonGroupPanel : RibbonPanelBase
{
    internal RibbonGroupPanel(DropDownElementBase dropDown) : base(dropDown) { }

    internal override C1.Framework.ElementList GetElementList(ItemCollectionKind kind)
    {
        if (kind == ItemCollectionKind.Items) { return Children; }
        return null;
    }

    internal override void ApplyStyle(RibbonStyler styler)
    {
        Style = styler[XRibbonStyles.GroupPopup];
        // Only the first child is styled here, and only when it is a RibbonGroupElement.
        RibbonGroupElement group = Children[0] as RibbonGroupElement;
        if (group != null) { group.ApplyStyle(styler); }
    }

    /// <summary>
    /// Sets a clone of the Menu theme carrying the host view's font, then leaves the rest of the
    /// theme styling to the base class.
    /// </summary>
    internal override void ApplyRenderStyle(RibbonThemeSet themes)
    {
        C1.Framework.Style menuStyle = themes[DropDownStyles.Menu].Clone();
        C1.Framework.XView view = HostControl as C1.Framework.XView;
        if (view != null) { menuStyle.Font = view.Font; }
        Style = menuStyle;
        base.ApplyRenderStyle(themes);
    }
}
