/*
 * Builds and styles the dropdown of an application-menu button as a tree of panels. The tree has a
 * top area (app-button column, caption, window buttons), a scrollable middle area holding a left
 * pane, a right pane and a popup container, and a bottom area. Styling can come from either of two
 * entry points: ApplyStyle reads a RibbonStyler, UpdateStyle answers its named dynamic styles, and
 * ApplyRenderStyle reads a RibbonThemeSet instead. Layout swaps the right pane for the hosted
 * control of a checked left-pane item. In whole-form mode it sizes itself to the host control and
 * lays out its children directly. Nested classes add arrow glyph elements to the scroll bars, draw
 * the form caption and expose panes to accessibility clients.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class AppMenuPanel2 : RibbonPanelBase
{
    /// <summary>
    /// The owning button; appearance mode, height, image, text and the ribbon and host form are all
    /// read through it.
    /// </summary>
    private AppMenuButton m_handler;
    private FormWindowButtons m_WindowButtons;
    private CaptionPanel2 m_CaptionPanel;
    private RowPanel m_AppButtonSpacer;
    private RowPanel m_LeftPaneSpacer;
    private ColumnPanel m_LeftPaneColumn;
    private DockPanel m_TopArea;
    private AppMenuScrollPanel m_MiddleArea;
    private RowPanel m_BottomArea;
    private ButtonElement m_AppPaneButton;
    private ImageElement m_AppButtonImage;
    private RibbonLabel2 m_AppButtonText;
    private ImageElement m_BackArrowImage;
    private RowPanel m_LeftBorder;
    private RowPanel m_RightBorder;
    private RowPanel m_PanelSeparator;
    private StackPanel m_LeftPane;
    private StackPanel m_RightPane;
    private DockPanel m_PopupContainer;
    private StackPanel m_BottomPane;
    private ColumnPanel m_AppButtonColumn;

    /// <summary>
    /// True only while m_AppButtonImage.Image was created here, either as a clone or as a cropped
    /// bitmap, so the next style pass disposes it before replacing it. Images taken straight from
    /// m_handler leave this false and are never disposed here.
    /// </summary>
    private bool m_ImageOwned = false;
    /// <summary>
    /// Default of 350, read and written only through PreferredWidth.
    /// </summary>
    private int m_PreferredWidth = 350;

    internal AppMenuPanel2(AppMenuButton owner)
        : base(owner)
    {
        // Kept as m_handler because every later style and layout decision depends on this button's
        // state.
        m_handler = owner;

        // Main Panels
        m_TopArea = new DockPanel();
        // The middle area scrolls a single content element, which is assigned further down.
        m_MiddleArea = new AppMenuScrollPanel();
        m_BottomArea = new RowPanel();
        // The three main areas are added to this panel as children in top, middle, bottom order.
        this.Children.Add(m_TopArea);
        this.Children.Add(m_MiddleArea);
        this.Children.Add(m_BottomArea);

        // App button column
        m_AppButtonColumn = new ColumnPanel();
        // The spacer sits above the app button inside its column. It is shown, at half the handler
        // height, only by AppMenu_UseIconPanel.
        m_AppButtonSpacer = new RowPanel();
        m_AppButtonColumn.Children.Add(m_AppButtonSpacer);
        m_AppPaneButton = new ButtonElement();
        m_AppButtonColumn.Children.Add(m_AppPaneButton);

        // Top Area
        m_CaptionPanel = new CaptionPanel2(owner);
        // The docks are added left, fill, right, so the caption takes whatever width the
        // app-button column and the window buttons leave.
        m_TopArea.AddChild(m_AppButtonColumn, DockStyle.Left);
        m_TopArea.AddChild(m_CaptionPanel, DockStyle.Fill);
        m_WindowButtons = new FormWindowButtons(owner.Element2);
        m_TopArea.AddChild(m_WindowButtons, DockStyle.Right);

        // Left Pane Button
        m_AppButtonImage = new ImageElement();
        // The label and the back arrow start hidden. Each style pass decides whether they show.
        m_AppButtonText = new RibbonLabel2(null);
        m_AppButtonText.Visible = false;
        m_BackArrowImage = new ImageElement();
        m_BackArrowImage.Visible = false;
        m_AppPaneButton.Children.Add(m_AppButtonImage);
        m_AppPaneButton.Children.Add(m_AppButtonText);
        m_AppPaneButton.Children.Add(m_BackArrowImage);
        // Clicking the pane button goes through OnMenuButtonClick, which clears the popup flag and
        // reactivates the dropdown.
        m_AppPaneButton.Click += new EventHandler(this.OnMenuButtonClick);

        // Left Popup
        m_PopupContainer = new DockPanel();
        // Stays hidden until Layout finds a checked RibbonMenuItemButton whose control host it can
        // show.
        m_PopupContainer.Visible = false;

        // Panels
        m_LeftBorder = new RowPanel();
        m_RightBorder = new RowPanel();
        m_PanelSeparator = new RowPanel();
        // Both panes are AccessiblePane instances, and these strings become their accessible
        // labels.
        m_LeftPane = new AccessiblePane("Left Pane");
        m_RightPane = new AccessiblePane("Recent Documents");
        m_BottomPane = new RowPanel();
        m_LeftPaneSpacer = new RowPanel();
        m_LeftPaneColumn = new ColumnPanel();
        // The left-pane spacer is stacked above the left pane in the same way the app-button
        // spacer is stacked above the button.
        m_LeftPaneColumn.Children.Add(m_LeftPaneSpacer);
        m_LeftPaneColumn.Children.Add(m_LeftPane);

        // The center panel.
        // This panel is to be on top of the middle area so that
        // scrolling works by mouse.
        DockPanel dp = new DockPanel();
        // Left docks are applied in the order added: left border, then left pane column, then
        // separator. The right border docks right. The right pane and the popup container both
        // fill, and Layout keeps only one of them visible at a time.
        dp.HitTestable = true;
        m_MiddleArea.ContentElement = dp;
        dp.AddChild(m_LeftBorder, DockStyle.Left);
        dp.AddChild(m_LeftPaneColumn, DockStyle.Left);
        dp.AddChild(m_PanelSeparator, DockStyle.Left);
        dp.AddChild(m_RightBorder, DockStyle.Right);
        dp.AddChild(m_RightPane, DockStyle.Fill);
        dp.AddChild(m_PopupContainer, DockStyle.Fill);

        // Position Panels
        m_BottomArea.Children.Add(m_BottomPane);
    }

    #region Internal Object Model

    internal CaptionPanel2 CaptionPanel
    {
        get { return m_CaptionPanel; }
    }

    /// <summary>
    /// Compact appearance counts only while the ribbon is collapsed. In that case ApplyStyle
    /// shrinks the top area and hides its children.
    /// </summary>
    internal bool IsCompactAppMenu
    {
        get
        {
            return m_handler.Appearance == AppMenuAppearance.Compact &&
                m_handler.IsRibbonCollapsed;
        }
    }

    /// <summary>
    /// Whole-form appearance also requires a collapsed ribbon. This flag selects the icon-panel
    /// styling and the direct layout path in Layout and LayoutChildren.
    /// </summary>
    internal bool IsWholeFormAppMenu
    {
        get
        {
            return m_handler.Appearance == AppMenuAppearance.WholeForm &&
                m_handler.IsRibbonCollapsed;
        }
    }

    internal int PreferredWidth
    {
        get { return m_PreferredWidth; }
        set { m_PreferredWidth = value; }
    }

    internal ButtonElement AppButton
    {
        get { return m_AppPaneButton; }
    }

    internal StackPanel LeftPane
    {
        get { return m_LeftPane; }
    }

    internal StackPanel RightPane
    {
        get { return m_RightPane; }
    }

    internal StackPanel BottomPane
    {
        get { return m_BottomPane; }
    }

    internal ScrollBarPanel MiddleArea
    {
        get { return m_MiddleArea; }
    }

    /// <summary>
    /// Clears Selected on the AppMenuTab of every RibbonMenuItemButton in the left pane. Children
    /// of any other type are skipped.
    /// </summary>
    internal void RefreshStyle()
    {
        foreach (object child in m_LeftPane.Children)
        {
            if (child is RibbonMenuItemButton)
            {
                (child as RibbonMenuItemButton).AppMenuTab.Selected = false;
            }
        }
    }
    #endregion // Internal Object Model

    #region Overrides
    /// <summary>
    /// The left and right panes are reported as single entries, while the bottom pane contributes
    /// each of its visible children separately.
    /// </summary>
    internal override ArrayList GetChildElements()
    {
        ArrayList list = new ArrayList();
        list.Add(this.m_LeftPane);
        list.Add(this.m_RightPane);
        RibbonUtilities.CollectVisibleElements(list, this.m_BottomPane.Children);
        return list;
    }

    /// <summary>
    /// Maps each pane kind to its child collection. Any other kind yields null, so callers must
    /// handle a null result.
    /// </summary>
    internal override ElementList GetElementList(ItemCollectionKind kind)
    {
        switch (kind)
        {
            case ItemCollectionKind.LeftPane:
                return this.m_LeftPane.Children;
            case ItemCollectionKind.RightPane:
                return this.m_RightPane.Children;
            case ItemCollectionKind.BottomPane:
                return this.m_BottomPane.Children;
        }
        return null;
    }

    /// <summary>
    /// Fills in the dynamic style named ds.Name for element e. It returns true for every name it
    /// recognises, even when a disabled element leaves ds untouched, and false for any other name.
    /// </summary>
    protected override bool UpdateStyle(DynamicStyle ds, Element e)
    {
        RibbonStyle rs = ((RibbonStyler)ds.Owner).AppliedStyle;
        switch (ds.Name)
        {
            case "ScrollArrow":
                // Set image by scroll buttons
                if (e.IsEnabled)
                {
                    // ArrowUp is the default, which covers the vertical line-up arrow. The three
                    // reference checks are independent ifs, and since the four arrow elements are
                    // distinct objects at most one of them matches.
                    StyleGlyph sg = StyleGlyph.ArrowUp;
                    if (e == m_MiddleArea.VerticalLineDownArrow)
                    {
                        sg = StyleGlyph.ArrowDown;
                    }
                    if (e == m_MiddleArea.HorizontalLineUpArrow)
                    {
                        sg = StyleGlyph.ArrowLeft;
                    }
                    if (e == m_MiddleArea.HorizontalLineDownArrow)
                    {
                        sg = StyleGlyph.ArrowRight;
                    }
                    // The glyph is tinted with the ScrollBarArrow colour and mirrored according to
                    // ds.RightToLeft.
                    ds.BackImage = rs.GlyphSet.GetColored(sg,
                        rs.ColorSet[StyleColor.ScrollBarArrow], ds.RightToLeft);
                }
                return true;

            case "ScrollBarButton":
                if (e.IsEnabled)
                {
                    // One logical pixel of border is scaled to device units. Pressed takes
                    // precedence over hot, and hot over normal, both for the fill brush and for
                    // the border colour chosen afterwards.
                    ds.Border = DpiHelper.ToDeviceThickness(1);
                    StyleColor sc;
                    if (e.IsPressed)
                    {
                        sc = StyleColor.ScrollBarButtonPressedBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarButtonPressed);
                    }
                    else if (e.IsHot)
                    {
                        sc = StyleColor.ScrollBarButtonHotBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarButtonHot);
                    }
                    else
                    {
                        sc = StyleColor.ScrollBarButtonBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarButton);
                    }
                    ds.BorderBrush = rs.ColorSet.GetBrush(sc);
                }
                return true;

            case "ScrollBarPage":
                // The track brush is set only when e is the vertical or horizontal thumb and that
                // thumb is enabled. For any other element this case changes nothing but still
                // returns true.
                if (m_MiddleArea.ScrollBarVertical.Thumb.IsEnabled &&
                    e == m_MiddleArea.ScrollBarVertical.Thumb)
                {
                    ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarTrack);
                }
                if (m_MiddleArea.ScrollBarHorizontal.Thumb.IsEnabled &&
                    e == m_MiddleArea.ScrollBarHorizontal.Thumb)
                {
                    ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarTrack);
                }
                return true;

            case "ScrollBarThumb":
                if (e.IsEnabled)
                {
                    // Same precedence as the scroll-bar buttons (pressed, then hot, then normal),
                    // but using the thumb brushes and colours.
                    ds.Border = DpiHelper.ToDeviceThickness(1);
                    StyleColor sc;
                    if (e.IsPressed)
                    {
                        sc = StyleColor.ScrollBarThumbPressedBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarThumbPressed);
                    }
                    else if (e.IsHot)
                    {
                        sc = StyleColor.ScrollBarThumbHotBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarThumbHot);
                    }
                    else
                    {
                        sc = StyleColor.ScrollBarThumbBorder;
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.ScrollBarThumb);
                    }
                    ds.BorderBrush = rs.ColorSet.GetBrush(sc);
                }
                return true;

            case "AppMenuTopArea":
                // The border is set only outside whole-form mode. When the tab header row is
                // hidden and the ribbon has a host form, the second side value drops from 1 to 0.
                if (!IsWholeFormAppMenu)
                {
                    C1Ribbon ribbon = (C1Ribbon)((RibbonStyler)ds.Owner).Ribbon;
                    if (ribbon.HideTabHeaderRow && ribbon.HostForm != null)
                    {
                        ds.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 1);
                    }
                    else
                    {
                        ds.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 1);
                    }
                    ds.BorderBrush = rs.ColorSet.GetBrush(StyleColor.DropDownBorder);
                }
                return true;

            case "AppMenuLeftPane":
                // Only the whole-form icon pane gets the app-button background. Otherwise the pane
                // keeps its registry style unchanged.
                if (IsWholeFormAppMenu)
                {
                    ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.AppButton);
                }
                return true;

            case "AppPaneButton":
                // In whole-form mode the button switches between the hot and normal app-button
                // brushes. In the popup layout it always uses the pressed brush.
                if (IsWholeFormAppMenu)
                {
                    // Icon pane, button "hilighted"
                    if (e.IsHot)
                    {
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.AppButtonHot);
                    }
                    else
                    {
                        ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.AppButton);
                    }
                }
                else
                {
                    // Popup window
                    ds.BackBrushProvider = rs.BrushSet.b(StyleBrush.AppButtonPressed);
                }
                return true;

            case "AppButtonText":
                // The label always uses the pressed-button text colour, whatever the mode.
                ds.ForeColor = rs.ColorSet[StyleColor.AppButtonPressedText];
                return true;
        }
        return false;
    }

    /// <summary>
    /// Styling pass driven by a RibbonStyler. It assigns registry styles to each panel and forwards
    /// the style request to pane children. It then chooses between the icon-panel and menu-panel
    /// arrangements based on IsWholeFormAppMenu.
    /// </summary>
    internal override void ApplyStyle(RibbonStyler registry)
    {
        // AppMenu Style
        base.Style = registry[XAppMenuStyles.AppMenu];

        // The two panes columns
        m_MiddleArea.Style = registry[XAppMenuStyles.AppMenuMiddleArea];

        // Left Pane Style
        m_LeftPane.Style = registry[XAppMenuStyles.AppMenuLeftRightPane];
        // Left and bottom panes forward the request to any RibbonElement child, while the right
        // pane forwards it only to MenuListItem children.
        foreach (object t in m_LeftPane.Children)
        {
            RibbonElement item = t as RibbonElement;
            if (item != null)
            {
                item.PropagateStyleRequest(registry);
            }
        }

        // Right Pane Style
        m_RightPane.Style = registry[XAppMenuStyles.AppMenuLeftRightPane];
        foreach (object t in m_RightPane.Children)
        {
            MenuListItem item = t as MenuListItem;
            if (item != null)
            {
                item.PropagateStyleRequest(registry);
            }
        }

        // Bottom Area Style
        m_BottomArea.Style = registry[XAppMenuStyles.AppMenuBottomArea];

        // Bottom Pane Style
        m_BottomPane.Style = registry[XAppMenuStyles.AppMenuBottomPane];
        foreach (object t in m_BottomPane.Children)
        {
            RibbonElement item = t as RibbonElement;
            if (item != null)
            {
                item.PropagateStyleRequest(registry);
            }
        }

        // Top Area Style
        m_TopArea.Style = registry[XAppMenuStyles.AppMenuTopArea];
        // The top area matches the handler's height, except in compact mode, where it becomes a
        // 5-logical-pixel strip with every child hidden. In the other case every child is made
        // visible again.
        m_TopArea.Height = m_handler.Height;
        if (IsCompactAppMenu)
        {
            m_TopArea.Height = DpiHelper.ToDevice(5);
            foreach (object child in m_TopArea.Children)
            {
                ((Element)child).Visible = false;
            }
        }
        else
        {
            foreach (object child in m_TopArea.Children)
            {
                ((Element)child).Visible = true;
            }
        }

        // Any image created on an earlier pass is disposed before it is replaced, so that each
        // pass holds at most one owned image.
        if (m_ImageOwned)
        {
            this.m_AppButtonImage.Image.Dispose();
            m_ImageOwned = false;
        }
        // A small image is shared by reference and left unowned. A large image is cloned, and the
        // clone is marked owned so a later pass disposes it.
        if (!m_handler.HasLargeImage)
        {
            this.m_AppButtonImage.Image = m_handler.CurrentImage;
        }
        else
        {
            this.m_AppButtonImage.Image = (Image)m_handler.CurrentImage.Clone();
            m_ImageOwned = true;
        }
        this.m_AppButtonImage.Visible = (this.m_AppButtonImage.Image != null);
        this.m_AppButtonImage.Style = registry[XAppMenuStyles.AppButtonImage];
        this.m_AppButtonImage.Height = -1;
        this.m_AppButtonImage.Width = -1;

        // Left Pane Button Area
        m_LeftPaneColumn.Style = registry[XAppMenuStyles.AppMenuLeftPane];
        m_AppPaneButton.Style = registry[XAppMenuStyles.AppPaneButton];
        m_AppPaneButton.Width = -1;

        // Scroll bars styling
        m_MiddleArea.ApplyStyle(registry);

        // Whole-form mode uses the icon arrangement. AppMenu_UseIconPanel runs after the image
        // visibility above has been set, and it hides the image again.
        if (IsWholeFormAppMenu)
        {
            // Left Pane Popup Area
            m_AppButtonSpacer.Style = registry[XAppMenuStyles.AppMenuLeftPane];

            // Icons
            AppMenu_UseIconPanel();

            // AppMenu_UseIconPanel makes the window buttons visible only when the ribbon has a
            // host form. Hidden buttons receive no style request.
            if (m_WindowButtons.Visible)
            {
                m_WindowButtons.PropagateStyleRequest(registry);
            }
        }
        else
        {
            // In the popup arrangement the pane button takes the handler's height and shows the
            // handler's text.
            m_AppPaneButton.Height = m_handler.Height;

            // Text
            this.m_AppButtonText.UseVisualStyles = false;
            this.m_AppButtonText.Text = m_handler.Text;
            this.m_AppButtonText.Visible = m_handler.Text.Length > 0;
            this.m_AppButtonText.Height = -1;
            this.m_AppButtonText.Style = registry[XAppMenuStyles.AppButtonText];

            // Icon panel and Message panel
            AppMenu_UseMenuPanel();
        }

        // Vertical separator
        m_PanelSeparator.Width = 1;
        m_PanelSeparator.Style = registry[XAppMenuStyles.AppMenuVerticalBorder];

        // Left Vertical border
        m_LeftBorder.Width = 1;
        m_LeftBorder.Style = registry[XAppMenuStyles.AppMenuVerticalBorder];

        // Right Vertical Border
        m_RightBorder.Width = 1;
        m_RightBorder.Style = registry[XAppMenuStyles.AppMenuVerticalBorder];
    }

    /// <summary>
    /// Styling pass driven by a RibbonThemeSet. It starts by restoring the menu-panel visibility
    /// flags, then styles each area from theme entries. After that it builds the app button either
    /// as a back button (when inside the application menu) or as a cropped copy of the handler
    /// image.
    /// </summary>
    internal override void ApplyRenderStyle(RibbonThemeSet m_r)
    {
        this.AppMenu_UseMenuPanel();
        // The AppMenu style is cloned, so the font taken from the host XView is set on the copy
        // rather than on the theme-set entry.
        Style style = m_r[AppMenuStyles.AppMenu].Clone();
        XView documentRoot = this.HostControl as XView;
        if (documentRoot != null)
        {
            style.Font = documentRoot.Font;
        }
        base.Style = style;
        m_MiddleArea.Style = m_r[AppMenuStyles.MiddleArea];
        // The left pane column loses any styler style left from ApplyStyle.
        m_LeftPaneColumn.Style = null;

        // Left Pane Style
        m_LeftPane.Style = m_r[AppMenuStyles.LeftPane];
        // Theme changes reach the children as layout requests, with the same type filters per pane
        // as in ApplyStyle.
        foreach (object o in m_LeftPane.Children)
        {
            RibbonElement b = o as RibbonElement;
            if (b != null)
            {
                b.PropagateLayoutRequest(m_r);
            }
        }

        // Right Pane Style
        m_RightPane.Style = m_r[AppMenuStyles.RightPane];
        foreach (object o in m_RightPane.Children)
        {
            MenuListItem b = o as MenuListItem;
            if (b != null)
            {
                b.PropagateLayoutRequest(m_r);
            }
        }

        // Bottom Area Style
        m_BottomArea.Style = m_r[AppMenuStyles.BottomArea];

        // Bottom Pane Style
        m_BottomPane.Style = m_r[AppMenuStyles.BottomPane];
        foreach (object o in m_BottomPane.Children)
        {
            RibbonElement b = o as RibbonElement;
            if (b != null)
            {
                b.PropagateLayoutRequest(m_r);
            }
        }
        // Disposes the image owned from the previous pass, as ApplyStyle does, before either
        // branch assigns a new one.
        if (m_ImageOwned)
        {
            this.m_AppButtonImage.Image.Dispose();
            m_ImageOwned = false;
        }
        if (m_handler.IsInApplicationMenu)
        {
            // Top Area Style
            style = m_r[AppMenuStyles.TopArea].Clone();
            RibbonLayout layout = m_handler.RibbonPanelOwner;
            if (layout != null)
            {
                // Padding grows by one on its last side only when the tab header row is hidden
                // under an Office 2007 visual style. With no RibbonPanelOwner the cloned padding
                // is kept unchanged.
                if (layout.Ribbon.HideTabHeaderRow &&
                    RibbonUtilities.IsOffice2007Style(layout.VisualStyle))
                {
                    style.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 2);
                }
                else
                {
                    style.Padding = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
                }
            }
            // The top area is the 23-logical-pixel button height plus the vertical padding. For
            // example, a padding height of 2 with ToDevice(23) equal to 23 gives 25.
            int height = DpiHelper.ToDevice(23);
            m_TopArea.Height = height + style.Padding.Height;
            m_TopArea.Style = style;

            //PopupMenu BackButton
            style = m_r[RibbonStyles.App7MenuPressedButton];
            // The back button's style is derived from the pressed app-button style, with its
            // background replaced by the pressed app-button image for the handler's colour.
            style = RibbonUtilities.CreateItemStyle(style, m_handler.Element2, true, false, false);
            style.BackImage = ThemeImages.GetAppButtonImage(m_handler.ButtonColor, AppButtonState.Pressed);
            m_AppPaneButton.Style = style;
            m_AppPaneButton.Height = height;
            m_AppPaneButton.Width = -1;

            if (!m_handler.HasLargeImage)
            {
                this.m_AppButtonImage.Image = m_handler.CurrentImage;
            }
            else
            {
                this.m_AppButtonImage.Image = (Image)m_handler.CurrentImage.Clone();
                m_ImageOwned = true;
            }
            this.m_AppButtonImage.Visible = (this.m_AppButtonImage.Image != null);
            this.m_AppButtonImage.Style = null;
            this.m_AppButtonImage.Height = -1;
            this.m_AppButtonImage.Width = -1;

            this.m_AppButtonText.UseVisualStyles = false;
            this.m_AppButtonText.Text = m_handler.Text;

            // Empty text hides the label. Otherwise the label gets a 20-logical-pixel height, a
            // cloned Content style, font padding once the handler's style is resolved, and visual
            // styles when the owning button uses tooltips.
            if (this.m_AppButtonText.Text.Length == 0)
            {
                this.m_AppButtonText.Visible = false;
            }
            else
            {
                style = m_r[RibbonStyles.Content].Clone();
                this.m_AppButtonText.Height = DpiHelper.ToDevice(20);
                if (m_handler.IsStyleResolved)
                {
                    style.FontPadding = true;
                }
                this.m_AppButtonText.Style = style;
                if (((AppMenuButton)OwnerControl).UsesTooltip)
                {
                    this.m_AppButtonText.UseVisualStyles = true;
                }
                this.m_AppButtonText.Visible = true;
            }

            // The back arrow shows the theme set's FallbackImage rather than the arrow resource
            // used by AppMenu_UseIconPanel.
            this.m_BackArrowImage.Image = m_r.FallbackImage;
            this.m_BackArrowImage.Visible = true;
        }
        else
        {
            // Top Area Style
            style = m_r[AppMenuStyles.TopArea].Clone();
            // Outside the application menu, the top area height and the button size both come from
            // the dimensions of the back image. The deflated size s1 then bounds the app-button
            // image.
            style.Padding = new Thickness(1, 0, 0, 0);
            m_TopArea.Style = style;
            m_TopArea.Height = DpiHelper.ToDevice(style.BackImage.Height);

            // AppMenu button
            style = m_r[AppMenuStyles.AppButton];
            m_AppPaneButton.Style = style;
            Size s1 = DpiHelper.ToDeviceSize(
                style.BackImage.Width,
                style.BackImage.Height);
            m_AppPaneButton.Size = s1;
            s1 = style.Deflate(s1);
            Image i1 = m_handler.CurrentImage;
            if (i1 == null)
            {
                this.m_AppButtonImage.Image = null;
                this.m_AppButtonImage.Visible = false;
            }
            else
            {
                // Keeps the bottom y rows of the handler image. For example, if ToDevice returns
                // its input, a 32-pixel-high image gives y = (24 >> 1) + 1 = 13, and rows 19 to 31
                // are copied. Images shorter than 8 device pixels give y of 0 or less, which the
                // Bitmap constructor rejects.
                int y = (((i1.Height - DpiHelper.ToDevice(8)) >> 1) + DpiHelper.ToDevice(1));
                Bitmap bitmap = new Bitmap(i1.Width, y);
                Graphics g1 = Graphics.FromImage(bitmap);
                Rectangle r1 = new Rectangle(0, 0, i1.Width, y);
                g1.DrawImage(i1, r1, 0, i1.Height - y, i1.Width, y, GraphicsUnit.Pixel);
                g1.Dispose();

                // The cropped bitmap belongs to this panel and is disposed at the start of the
                // next style pass.
                this.m_ImageOwned = true;
                this.m_AppButtonImage.Image = bitmap;
                this.m_AppButtonImage.Size = s1;
                this.m_AppButtonImage.Style = m_r[AppMenuStyles.AppButtonImage];
                this.m_AppButtonImage.Visible = true;
            }
            this.m_AppButtonText.Visible = false;
            this.m_BackArrowImage.Visible = false;
        }

        // Panel Separators
        style = m_r[AppMenuStyles.PanelSeparator];
        // Each border and the separator take the width of their theme image, in pixels as stored
        // and not scaled by DpiHelper.
        m_PanelSeparator.Width = style.BackImage.Width;
        m_PanelSeparator.Style = style;

        style = m_r[AppMenuStyles.LeftBorder];
        m_LeftBorder.Width = style.BackImage.Width;
        m_LeftBorder.Style = style;

        style = m_r[AppMenuStyles.RightBorder];
        m_RightBorder.Width = style.BackImage.Width;
        m_RightBorder.Style = style;
    }

    /// <summary>
    /// While dirty, checked left-pane items decide whether the popup container replaces the right
    /// pane. Whole-form mode then lays out children directly, sized to the host control, while
    /// other modes defer to the base layout.
    /// </summary>
    public override void Layout(System.Drawing.Graphics g)
    {
        if (this.IsDirty)
        {
            bool isPopup = false;
            // Every checked RibbonMenuItemButton clears the container and docks its own
            // ControlHost, so if several are checked the last one in the pane wins.
            foreach (object o in m_LeftPane.Children)
            {
                if (o is RibbonMenuItemButton)
                {
                    RibbonMenuItemButton quickItem = o as RibbonMenuItemButton;
                    if (quickItem.IsChecked)
                    {
                        isPopup = true;

                        // Remove all elements in the pop up container
                        ((ArrayList)m_PopupContainer.Children).Clear();

                        // Add the command pop up panel to the command
                        m_PopupContainer.AddChild(quickItem.ControlHost, DockStyle.Fill);
                        m_RightPane.Visible = false;
                        m_PopupContainer.Visible = true;
                        m_PopupContainer.Height = -1;
                        m_PopupContainer.Width = -1;

                        if (!IsWholeFormAppMenu)
                        {
                            // The middle area takes the largest of the left, right and popup
                            // heights. For example, a left pane of 300 and a right pane of 250
                            // give 300 unless the popup container reports more.
                            int height = (m_LeftPane.Height > m_RightPane.Height) ?
                                m_LeftPane.Height : m_RightPane.Height;
                            height = (m_PopupContainer.Height > height) ?
                                m_PopupContainer.Height : height;
                            m_MiddleArea.Height = height;
                        }
                        else
                        {
                            // The popup is at least as tall as the left pane, and taller when the
                            // hosted control's minimum height exceeds it. A positive minimum width
                            // fixes the popup width and turns on both scroll bars. Otherwise the
                            // width is reset to -1 and only vertical scrolling is kept.
                            if ((quickItem.HostedControl != null) && (
                                quickItem.HostedControl.MinimumSize.Height > m_LeftPane.Height))
                            {
                                m_PopupContainer.Height = quickItem.HostedControl.MinimumSize.Height;
                            }
                            else
                            {
                                m_PopupContainer.Height = m_LeftPane.Height;
                            }

                            if ((quickItem.HostedControl != null) &&
                                (quickItem.HostedControl.MinimumSize.Width > 0))
                            {
                                m_MiddleArea.ScrollBars = ScrollBars.Both;
                                m_PopupContainer.Width = quickItem.HostedControl.MinimumSize.Width;
                            }
                            else
                            {
                                m_MiddleArea.ScrollBars = ScrollBars.Vertical;
                                m_PopupContainer.Width = -1;
                            }
                        }
                    }
                }
            }
            // With no checked item the right pane is restored, and the popup container keeps its
            // previous children while hidden.
            if (!isPopup)
            {
                m_PopupContainer.Visible = false;
                m_RightPane.Visible = true;
            }
        }

        if (IsWholeFormAppMenu)
        {
            if (this.IsDirty)
            {
                // Auto dimensions follow the host control's client rectangle. A zero width or
                // height from that rectangle is ignored, so the previous bounds are kept.
                if (AutoSize && (this.HostControl != null) && (this.Parent != null))
                {
                    Rectangle rect1 = this.HostControl.ClientRectangle;
                    if (AutoWidth && (_bounds.Width != rect1.Width) && (rect1.Width != 0))
                    {
                        _bounds.Width = rect1.Width;
                    }
                    if (AutoHeight && (_bounds.Height != rect1.Height) && (rect1.Height != 0))
                    {
                        _bounds.Height = rect1.Height;
                    }
                }

                // We need not to go up the element stack hierarchy, we layout children directly
                this.LayoutChildren(g);
                SetDirty(false);
            }
        }
        else
        {
            base.Layout(g);
        }
    }

    protected override void LayoutChildren(Graphics g)
    {
        // Whole-form layout sizes the panel to content, gives the top area up to its own height
        // from the top of ContentBounds, and gives the middle area the rest. It then aligns the
        // app-button column with the left pane.
        if (IsWholeFormAppMenu)
        {
            Size s1 = new Size(this.Width, this.Height);
            SizeToContent(g, false, s1);
            Rectangle rect1 = ContentBounds;

            if (m_TopArea.IsVisible)
            {
                m_AppPaneButton.Visible = true;
                m_AppButtonSpacer.Visible = true;
                m_TopArea.Layout(g);

                Rectangle rect = rect1;
                // For example, 600 pixels of content and a 30-pixel top area give the top a
                // 30-pixel strip and the middle 570 pixels starting 30 lower. If only 20 pixels of
                // content exist, the top gets all 20 and the middle gets none.
                int height = Math.Min(m_TopArea.Height, rect1.Height);
                rect.Height = height;
                rect1.Y += height;
                rect1.Height -= height;
                m_TopArea.SetBounds(g, rect);
            }

            if (m_MiddleArea.Visible)
            {
                m_MiddleArea.SetBounds(g, rect1);
                m_MiddleArea.Layout(g);
            }

            int maxWidth;
            // The chained assignment makes the spacer, the column and the button all as wide as
            // the left pane.
            m_AppButtonSpacer.Width = maxWidth = m_AppButtonColumn.Width = m_LeftPane.Width;
            m_AppPaneButton.Width = maxWidth;

            // Any horizontal scroll offset is added to the button width, clamped at 0, so the
            // column follows the scrolled left pane. For example, a 120-pixel pane with an X
            // offset of -40 gives 80.
            if (m_MiddleArea.ScrollablePanel.ScrollPosition.X != 0)
            {
                int width = m_AppPaneButton.Width + m_MiddleArea.ScrollablePanel.ScrollPosition.X;
                m_AppPaneButton.Width = width > 0 ? width : 0;
                m_AppButtonSpacer.Width = maxWidth = m_AppPaneButton.Width;
                m_AppButtonColumn.Width = maxWidth;
            }

            if (m_CaptionPanel.Visible)
            {
                // The caption fills the top area's height and whatever width the app-button column
                // leaves. The top area is then laid out a second time so the new widths take
                // effect.
                m_CaptionPanel.Height = m_TopArea.Height;
                m_CaptionPanel.Width = m_TopArea.Width - m_AppButtonColumn.Width;
            }
            m_TopArea.Layout(g);
        }
        else
        {
            base.LayoutChildren(g);
        }
    }

    protected override void OnRightToLeftChanged()
    {
        base.OnRightToLeftChanged();
    }
    #endregion // Overrides

    #region Handlers

    /// <summary>
    /// Clears the handler's popup flag before asking it to activate its dropdown again.
    /// </summary>
    private void OnMenuButtonClick(
        object sender,
        EventArgs e)
    {
        m_handler.IsPopupOpen = false;
        m_handler.ActivateDropDown();
    }

    #endregion // Handlers

    /// <summary>
    /// Visibility for the popup-style menu: the bottom area, borders, separator and text label are
    /// shown, while the spacers, back arrow, caption and window buttons are hidden.
    /// </summary>
    private void AppMenu_UseMenuPanel()
    {
        m_BottomArea.Visible = true;
        m_AppButtonSpacer.Visible = false;
        m_LeftPaneSpacer.Visible = false;
        m_BackArrowImage.Visible = false;
        m_AppButtonText.Visible = true;
        m_LeftBorder.Visible = true;
        m_PanelSeparator.Visible = true;
        m_RightBorder.Visible = true;
        m_CaptionPanel.Visible = false;
        m_WindowButtons.Visible = false;
    }

    /// <summary>
    /// Visibility for the whole-form icon pane, roughly the reverse of AppMenu_UseMenuPanel. Both
    /// spacers get half the handler height by integer division, so a height of 51 gives 25 each.
    /// </summary>
    private void AppMenu_UseIconPanel()
    {
        m_AppButtonSpacer.Visible = true;
        m_BottomArea.Visible = false;
        m_LeftPaneSpacer.Visible = true;
        m_LeftBorder.Visible = false;
        m_PanelSeparator.Visible = false;
        m_BackArrowImage.Visible = true;
        m_AppButtonText.Visible = false;
        m_AppButtonImage.Visible = false;
        m_RightBorder.Visible = false;
        m_AppButtonSpacer.Height = m_handler.Height / 2;
        m_LeftPaneSpacer.Height = m_handler.Height / 2;

        // The shared back-arrow resource is cloned on every call, so the right-to-left mirror flip
        // changes only the copy.
        Image backArrow = (Image)ImageResources.AppMenuBackArrowImage.Clone();
        if (this.RightToLeft)
        {
            backArrow.RotateFlip(RotateFlipType.RotateNoneFlipX);
        }
        m_BackArrowImage.Image = backArrow;
        m_AppPaneButton.Height = -1;
        m_TopArea.Height = -1;

        // A null host form skips the caption and window buttons. A host form that is not a
        // C1RibbonForm makes this cast throw.
        C1RibbonForm form = (C1RibbonForm)m_handler.RibbonPanelOwner.Ribbon.HostForm;
        if (form != null)
        {
            m_CaptionPanel.Visible = true;
            m_WindowButtons.Visible = true;
            // The window buttons copy the host form's help flag and the shown state and k value of
            // its minimize, maximize and close buttons.
            m_WindowButtons.SetButtonStates(form.HelpButton,
                form.MinimizeButton.IsShown, form.MinimizeButton.k,
                form.MaximizeButton.IsShown, form.MaximizeButton.k,
                form.CloseButton.IsShown, form.CloseButton.k);
        }
    }

    #region MiddleArea
    private partial class AppMenuScrollPanel : ScrollBarPanel
    {
        /// <summary>
        /// These four elements sit inside the scroll bars' line buttons to carry the arrow glyphs.
        /// UpdateStyle tells them apart by reference through the four properties below.
        /// </summary>
        ValueElement up;
        ValueElement down;
        ValueElement left;
        ValueElement right;
        public AppMenuScrollPanel()
        {
            up = new ValueElement();
            down = new ValueElement();
            left = new ValueElement();
            right = new ValueElement();
            ScrollBarElement vertical = this.ScrollBarVertical;
            vertical.LineUpButton.Children.Add(up);
            vertical.LineDownButton.Children.Add(down);
            ScrollBarElement horizontal = this.ScrollBarHorizontal;
            horizontal.LineUpButton.Children.Add(left);
            horizontal.LineDownButton.Children.Add(right);
            // Scrolling starts as vertical only. AppMenuPanel2.Layout switches to both directions
            // when a hosted control has a minimum width.
            this.ScrollBars = ScrollBars.Vertical;
        }

        public ValueElement VerticalLineUpArrow
        {
            get { return up; }
        }

        public ValueElement VerticalLineDownArrow
        {
            get { return down; }
        }

        public ValueElement HorizontalLineUpArrow
        {
            get { return left; }
        }

        public ValueElement HorizontalLineDownArrow
        {
            get { return right; }
        }

        /// <summary>
        /// Styles both scroll bars, then gives all four arrow elements the ScrollArrow style, so
        /// that UpdateStyle can choose each glyph.
        /// </summary>
        public void ApplyStyle(RibbonStyler registry)
        {
            SetStyle(registry, this.ScrollBarVertical);
            SetStyle(registry, this.ScrollBarHorizontal);
            up.Style = registry[XDropDownStyles.ScrollArrow];
            down.Style = registry[XDropDownStyles.ScrollArrow];
            left.Style = registry[XDropDownStyles.ScrollArrow];
            right.Style = registry[XDropDownStyles.ScrollArrow];
        }

        private void SetStyle(RibbonStyler registry,
            ScrollBarElement scrollbar)
        {
            // The thumb is proportional, and its image is cleared so only the style's brush and
            // border are drawn.
            scrollbar.ProportionalThumb = true;
            scrollbar.Style = registry[XDropDownStyles.ScrollBar];
            scrollbar.LineUpButton.Style = registry[XDropDownStyles.ScrollBarButton];
            scrollbar.LineDownButton.Style = registry[XDropDownStyles.ScrollBarButton];
            scrollbar.PageUpButton.Style = registry[XDropDownStyles.ScrollBarPage];
            scrollbar.PageDownButton.Style = registry[XDropDownStyles.ScrollBarPage];
            scrollbar.Thumb.Style = registry[XDropDownStyles.ScrollBarThumb];
            (scrollbar.Thumb as ImageElement).Image = null;
        }

        /// <summary>
        /// While dirty, resets the content size and runs the base layout. It then narrows the
        /// content by the vertical bar's width and grows it back to at least ContentBounds in each
        /// direction. For example, 500 pixels of content with a 17-pixel bar becomes 483, and stays
        /// 483 if ContentBounds is 450 wide but becomes 490 if it is 490.
        /// </summary>
        public override void Layout(Graphics g)
        {
            if (IsDirty)
            {
                this.ContentElement.Height = -1;
                this.ContentElement.Width = -1;

                base.Layout(g);
                if (this.ContentElement != null)
                {
                    if (this.ScrollBarVertical.Visible)
                    {
                        this.ContentElement.Width -= this.ScrollBarVertical.Width;
                    }
                    if (this.ContentElement.Height < this.ContentBounds.Height)
                    {
                        this.ContentElement.Height = this.ContentBounds.Height;
                    }
                    if (this.ContentElement.Width < this.ContentBounds.Width)
                    {
                        this.ContentElement.Width = this.ContentBounds.Width;
                    }
                    this.ContentElement.Layout(g);
                }

                ScrollBarElement scrollBar = this.ScrollBarVertical;
                // Each arrow element takes the size of the line button that holds it, so the glyph
                // covers the whole button.
                this.VerticalLineUpArrow.Size = scrollBar.LineUpButton.Size;
                this.VerticalLineDownArrow.Size = scrollBar.LineDownButton.Size;
                scrollBar = this.ScrollBarHorizontal;
                this.HorizontalLineUpArrow.Size = scrollBar.LineUpButton.Size;
                this.HorizontalLineDownArrow.Size = scrollBar.LineDownButton.Size;

                SetDirty(false);
            }
        }
    }
    #endregion // MiddleArea

    #region ChildCaptions
    /// <summary>
    /// Row panel in the top area that draws the host form's title bar caption. It is shown only
    /// when AppMenu_UseIconPanel finds a host form.
    /// </summary>
    internal class CaptionPanel2 : RowPanel
    {
        private AppMenuButton m_handler;

        public CaptionPanel2(AppMenuButton handler)
        {
            // Hit testing is enabled here, which the base row panel does not set by itself in this
            // code.
            HitTestable = true;
            m_handler = handler;
        }

        private C1Ribbon Ribbon
        {
            get { return m_handler.RibbonPanelOwner.Ribbon; }
        }

        private C1RibbonForm RibbonForm
        {
            get { return (C1RibbonForm)this.Ribbon.HostForm; }
        }

        /// <summary>
        /// Draws the base content first, then the caption text. It returns early when there is no
        /// ribbon form, when the caption is empty, or when the ribbon is not in its host form.
        /// </summary>
        public override void RenderContent(
            Graphics g,
            Rectangle contentBounds)
        {
            base.RenderContent(g, contentBounds);

            if (RibbonForm == null)
            {
                return;
            }

            C1Ribbon ribbon = this.Ribbon;

            // caption
            string caption = RibbonForm.TitleBar.Caption;
            if ((caption.Length == 0) || !ribbon.IsInHostForm)
            {
                return;
            }
            C1RibbonForm form1 = RibbonForm;
            HorizontalAlignment alignment = ribbon.CaptionAlignment;
            bool rightToLeft = ribbon.IsRightToLeftLayout;
            // In right-to-left layout, Left and Right alignment swap, while Center is unchanged.
            if (rightToLeft)
            {
                if (alignment == HorizontalAlignment.Left)
                {
                    alignment = HorizontalAlignment.Right;
                }
                else if (alignment == HorizontalAlignment.Right)
                {
                    alignment = HorizontalAlignment.Left;
                }
            }

            int offsetX = ribbon.RibbonStyle.ConstSet[StyleConst.FormTextOffsetX];
            // Half the offset rounded up. For example, an offset of 7 gives 4: Left alignment
            // moves X by 7 and narrows by 11, Center moves by 4 and narrows by 8, and Right moves
            // by 4 and narrows by 11.
            int half_of_offsetX = (offsetX + 1) / 2;

            switch (alignment)
            {
                case HorizontalAlignment.Center:
                    contentBounds.X += half_of_offsetX;
                    contentBounds.Width -= (half_of_offsetX + half_of_offsetX);
                    break;
                case HorizontalAlignment.Left:
                    contentBounds.X += offsetX;
                    contentBounds.Width -= (offsetX + half_of_offsetX);
                    break;
                case HorizontalAlignment.Right:
                    contentBounds.X += half_of_offsetX;
                    contentBounds.Width -= (offsetX + half_of_offsetX);
                    break;
            }
            // Captions with less than 20 logical pixels of room are not drawn at all.
            if (contentBounds.Width < DpiHelper.ToDevice(20))
            {
                return;
            }

            Font f1 = form1.EffectiveCaptionFont;
            RibbonStyle rs = ribbon.RibbonStyle;
            // The text colour follows whether the host form window is active.
            Color textColor = rs.ColorSet[form1.WindowActive ? StyleColor.FormCaptionText : StyleColor.InactiveFormCaptionText];
            TextFormatFlags flags = TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine;
            // At any DPI level other than 0 the text is centred vertically. At level 0 it is
            // instead pushed down by the FormTextOffsetY constant.
            if (DpiHelper.CurrentDpiLevel != 0)
            {
                flags |= TextFormatFlags.VerticalCenter;
            }
            else
            {
                int y = rs.ConstSet[StyleConst.FormTextOffsetY];

                contentBounds.Height -= y;
                contentBounds.Y += y;
            }
            if (alignment == HorizontalAlignment.Center)
            {
                flags |= TextFormatFlags.HorizontalCenter;
            }
            else if (alignment == HorizontalAlignment.Right)
            {
                flags |= TextFormatFlags.Right;
            }
            if (rightToLeft)
            {
                flags |= TextFormatFlags.RightToLeft;
            }

            // Draws one line, cut with an ellipsis at the end, using the flags built above.
            TextRenderer.DrawText(g,
                caption,
                f1, contentBounds, textColor, flags);
        }
    }
    #endregion // ChildCaptions

    #region PopupPane
    /// <summary>
    /// Column panel that reports itself to accessibility clients as a pane, labelled with the title
    /// given at construction.
    /// </summary>
    private class AccessiblePane : ColumnPanel, IAccessibleElement
    {
        private string mChildTitle;
        private TabAccessibleObject accessibleObject;

        internal AccessiblePane(string childTitle)
        {
            this.mChildTitle = childTitle;
        }

        #region IAccessibleElement members
        Element IAccessibleElement.Element
        {
            get { return this; }
        }

        AccessibleObject IAccessibleElement.AccessibilityObject
        {
            get
            {
                // The accessible object is created on first request and reused afterwards.
                if (this.accessibleObject == null)
                {
                    this.accessibleObject = new TabAccessibleObject(this);
                }
                return this.accessibleObject;
            }
        }

        AccessibleRole IAccessibleElement.Role
        {
            get { return AccessibleRole.Pane; }
        }

        string IAccessibleElement.Label2
        {
            get { return this.mChildTitle; }
        }

        string IAccessibleElement.Value
        {
            get { return string.Empty; }
            // Assigned values are discarded, and the getter always returns an empty string.
            set { }
        }

        AccessibleStates IAccessibleElement.AccessibilityState
        {
            get { return AccessibleStates.None; }
        }

        ArrayList IAccessibleElement.AccessibleChildren
        {
            // A new list is built on each call, holding only the currently visible children.
            get
            {
                ArrayList children = new ArrayList();
                RibbonUtilities.CollectVisibleElements(children, this.Children);
                return children;
            }
        }

        string IAccessibleElement.Description
        {
            get { return string.Empty; }
        }

        void IAccessibleElement.Activate() { }

        void IAccessibleElement.Deactivate() { }
        #endregion
    }
    #endregion
}
