/*
 * Runs a ribbon split button, made of a clickable main part (SplitButton) and a drop-down part
 * (CheckButton), in each host context it checks: ribbon group, toolbars, quick access toolbar, app
 * menu, drop-down menu and status bar. For each context it rebuilds its child tree and assigns
 * styles. Styling takes one of two paths: PropagateStyleRequest/AcceptsStyleRequest/UpdateStyle
 * with a RibbonStyler, or PropagateLayoutRequest/AcceptsLayoutRequest/ApplyThemeStyles with a
 * RibbonThemeSet; ActivateDropDown picks one through host.dm after each state change. It keeps
 * four images (small, large, and pressed variants shown while IsToggled), rescales them to 16 or
 * 32 device pixels and disposes only the copies it created. The caption stays in LabelElement, is
 * wrapped into TextElement, or is split across both by a pending split that Layout or Render
 * performs.
 */
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class SplitButtonElement : DropDownElementBase
{
    /// <summary>
    /// These panels exist only after BuildStatusBarLayout, BuildAppMenuLayout,
    /// BuildAppSubMenuLayout or BuildDropDownLayout creates them, and stay null until then;
    /// ClearLayout null-checks each one before emptying it.
    /// </summary>
    protected C1.Framework.DockPanel MenuDock;
    protected C1.Framework.DockPanel SubmenuDock;
    protected C1.Framework.RowPanel ImageRow;
    protected C1.Framework.RowPanel LabelRow;
    protected C1.Framework.RowPanel DescriptionRow;
    protected C1.Framework.ParagraphElement DescriptionParagraph;
    protected C1.Framework.RowPanel ArrowRow;
    /// <summary>
    /// Shows IconImage. It sits directly in SplitButton in the default and status-bar trees, and
    /// inside ImageRow in the menu trees.
    /// </summary>
    protected C1.Framework.ImageElement IconElement;
    /// <summary>
    /// Holds the caption, or its first part while a two-line split is active; it moves between
    /// SplitButton and CheckButton when IsSelectable changes.
    /// </summary>
    protected RibbonLabel2 LabelElement;
    /// <summary>
    /// Second caption line, placed in TextRow next to the arrow; in wrapped mode (IsLabelWrapped)
    /// it holds the whole caption.
    /// </summary>
    protected C1.Framework.TextElement TextElement;
    protected C1.Framework.ImageElement DropDownArrowElement;
    protected C1.Framework.RowPanel TextRow;
    /// <summary>
    /// Main clickable part, exposed as SplitButton and created in CreateChildren before any other
    /// child.
    /// </summary>
    private SplitButtonElement2 buttonElement;
    /// <summary>
    /// Set only by CreateElementGroup; CollectEntries reads it, so that method must run first.
    /// </summary>
    private VerticalScrollStack itemStack;
    private int indent;
    private int spacing;
    /// <summary>
    /// Small (16-pixel) image. HasLargeImage is set when this reference holds an image made here by
    /// ScaleImage or DrawColorSwatch; only then is it disposed.
    /// </summary>
    private System.Drawing.Image smallImage;
    /// <summary>
    /// Large (32-pixel) image; disposed only while HasScaledImage is set.
    /// </summary>
    private System.Drawing.Image largeImage;
    private C1.Win.C1Ribbon.TextImageRelation textImageRelation;
    /// <summary>
    /// Backing value of IsSelectable; true only after the setter has moved the label into
    /// CheckButton and made the layout vertical.
    /// </summary>
    private bool isLargeLayout;
    /// <summary>
    /// Pressed variants are shown instead of the normal images while IsToggled; IsTextWrapped
    /// governs disposal of the small one and IsImageScaled that of the large one.
    /// </summary>
    private System.Drawing.Image pressedSmallImage;
    private System.Drawing.Image pressedLargeImage;
    /// <summary>
    /// Last TextValue copied into DescriptionParagraph, so the paragraph is rebuilt only when the
    /// description actually changes.
    /// </summary>
    private string lastDescription = string.Empty;
    /// <summary>
    /// Full caption as last assigned; both splitting and wrapping start from this value rather than
    /// from the text elements.
    /// </summary>
    private string text = string.Empty;

    internal SplitButtonElement(IRibbonElement owner) : base(owner)
    {
    }

    protected override void CreateChildren()
    {
        base.CreateChildren();
        // Builds the default tree: SplitButton = [IconElement, LabelElement] and CheckButton =
        // [TextRow = [TextElement, DropDownArrowElement]]. The IsSelectable setter depends on
        // these positions: LabelElement at SplitButton index 1, and the label inserted at
        // CheckButton index 0 ahead of TextRow.
        buttonElement = new SplitButtonElement2(this);
        IconElement = new C1.Framework.ImageElement();
        // The icon stays hidden until the IconImage setter gives it an image or the element is
        // placed in a menu.
        IconElement.Visible = false;
        LabelElement = new RibbonLabel2(null);
        DropDownArrowElement = new C1.Framework.ImageElement();
        TextElement = new C1.Framework.TextElement();
        this.TextRow = new C1.Framework.RowPanel();
        CheckButton.Children.Add(this.TextRow);
        SplitButton.Children.Add(IconElement);
        SplitButton.Children.Add(LabelElement);
        // SplitButton is added before CheckButton, so the main part comes first in the element's
        // child order.
        Children.Add(SplitButton);
        this.Children.Add(CheckButton);
        this.TextRow.Children.Add(TextElement);
        this.TextRow.Children.Add(DropDownArrowElement);
    }

    internal override void Dispose()
    {
        // Each ownership flag is paired with one image field. It is cleared before the image is
        // disposed and the field is nulled. Images that came from an image list or from settings
        // never have their flag set by the code here, so they are left alone.
        if (HasLargeImage)
        {
            HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
        }

        if (HasScaledImage)
        {
            HasScaledImage = false;
            largeImage.Dispose();
            largeImage = null;
        }

        if (IsTextWrapped)
        {
            IsTextWrapped = false;
            pressedSmallImage.Dispose();
            pressedSmallImage = null;
        }

        if (IsImageScaled)
        {
            IsImageScaled = false;
            pressedLargeImage.Dispose();
            pressedLargeImage = null;
        }

        base.Dispose();
    }

    internal override bool CanBeAddedToQat
    {
        get
        {
            return true;
        }
    }

    internal override bool IsFocusPending
    {
        get
        {
            // Reports a pending focus when any of the three menu layouts is active: the one
            // flagged by fj_, the app menu layout or the app submenu layout.
            return fj_ || HasAppMenuLayout || HasAppSubMenuLayout;
        }
    }

    internal override bool HasDropDownContent()
    {
        return true;
    }

    internal override bool IsCollapsible()
    {
        // The element can collapse unless IsInRibbonState holds.
        return !IsInRibbonState;
    }

    internal override void CollectEntries(List<AccessibleChild> entries)
    {
        // Only item-stack elements visible in the viewport are collected; itemStack is null until
        // CreateElementGroup has run.
        RibbonUtilities.CollectVisibleInViewport(entries, itemStack.GetElementList(ItemCollectionKind.a));
    }

    protected override AccessibleRole AccessibilityRole
    {
        get
        {
            return AccessibleRole.Grouping;
        }
    }

    protected override string AccessibleNameText
    {
        get
        {
            string retVal;
            // An empty caption falls back to the base name. Otherwise access-key markers are
            // stripped so screen readers do not read them.
            retVal = Text;
            if (retVal.Length > 0)
                retVal = DpiHelper.RemoveAccessKeyMarkers(retVal);
            else
                retVal = base.AccessibleNameText;
            return retVal;
        }
    }

    protected override AccessibleStates AccessibilityStates
    {
        get
        {
            // The HasPopup flag is removed from the base states, because the drop-down part is
            // reported as its own accessible child.
            return base.AccessibilityStates & ~AccessibleStates.HasPopup;
        }
    }

    protected override ArrayList AccessibilityChildren
    {
        get
        {
            ArrayList retVal;
            // Exactly two accessible children, the main part first and the drop-down part second;
            // the element itself reports the Grouping role.
            retVal = new ArrayList() { this.buttonElement, CheckButton };
            return retVal;
        }
    }

    protected override string AccessibilityDescription
    {
        get
        {
            return string.Empty;
        }
    }

    protected override void NotifyAccessibilityChanged()
    {
    }

    internal bool IsInRibbonState
    {
        get
        {
            // True when Element2.Children equals ItemKind.g; IsCollapsible negates this.
            return Element2.Children == ItemKind.g;
        }
    }

    internal SplitButtonElement2 SplitButton
    {
        get
        {
            return this.buttonElement;
        }
    }

    internal bool IsToggled
    {
        get
        {
            return this.buttonElement.IsToggled;
        }

        set
        {
            this.buttonElement.IsToggled = value;
        }
    }

    internal System.Drawing.Image IconImage
    {
        get
        {
            return IconElement.Image;
        }

        set
        {
            // The icon is visible when an image is set. It also stays visible without an image in
            // drop-down menus and app menu lists.
            IconElement.Image = value;
            IconElement.Visible = value != null || IsInDropDownMenu || IsInAppMenuList;
        }
    }

    internal C1.Framework.RowPanel ImageRow2
    {
        get
        {
            return this.ImageRow;
        }
    }

    /// <summary>
    /// Caption text. In wrapped mode (IsLabelWrapped) it goes to TextElement. Otherwise it goes to the label
    /// and the second text line is emptied. ClosePopupWindow then re-arms the caption split for the
    /// large layout.
    /// </summary>
    internal string Text
    {
        get
        {
            return this.text;
        }

        set
        {
            // Only a real change does any work, so assigning the same caption again requests
            // neither a split nor a repaint.
            if (this.text != value)
            {
                this.text = value;
                // Wrapped mode keeps the whole caption in TextElement. Otherwise the label gets
                // the whole caption, the second line is emptied, and in the large layout a split
                // is requested; for example "Paste Special" first lands entirely in the label,
                // then the next Layout or Render divides it between the label and TextElement.
                if (IsLabelWrapped)
                    TextElement.Text = value;
                else
                {
                    LabelElement.Text = value;
                    TextElement.Text = string.Empty;
                    RequestTextSplit();
                }

                RequestRepaint();
            }
        }
    }

    internal System.Drawing.Image SmallImage
    {
        get
        {
            return smallImage;
        }
    }

    internal System.Drawing.Image LargeImage
    {
        get
        {
            return largeImage;
        }
    }

    internal System.Drawing.Image SmallScaledImage
    {
        get
        {
            return pressedSmallImage;
        }
    }

    internal System.Drawing.Image LargeScaledImage
    {
        get
        {
            return pressedLargeImage;
        }
    }

    internal override C1.Win.C1Ribbon.TextImageRelation TextImageRelation
    {
        get
        {
            return textImageRelation;
        }

        set
        {
            // The new relation is stored in any case, but it is applied at once only inside a
            // group: TryRenderFromOwner runs with the resolved renderer flags and then a repaint
            // is requested.
            if (textImageRelation != value)
            {
                textImageRelation = value;
                if (IsInGroup)
                {
                    TryRenderFromOwner(ResolvedRenderer);
                    RequestRepaint();
                }
            }
        }
    }

    internal override bool IsSelectable
    {
        get
        {
            return isLargeLayout;
        }

        set
        {
            // Moves LabelElement between the two parts. Leaving the large layout first restores
            // the whole caption to the label through ResetTextSplit, then takes the label from
            // CheckButton index 0 and puts it back at SplitButton index 1 behind the icon, both
            // parts horizontal.
            if (IsSelectable != value)
            {
                if (!value)
                {
                    ResetTextSplit();
                    CheckButton.Children.RemoveAt(0);
                    SplitButton.Children.Insert(1, LabelElement);
                    CheckButton.Orientation = System.Windows.Forms.Orientation.Horizontal;
                    Orientation = System.Windows.Forms.Orientation.Horizontal;
                    isLargeLayout = false;
                }
                else if (!Element2.IsVisible && IsInGroup)
                {
                    TextSplitPending = true;
                    SplitButton.Children.RemoveAt(1);
                    CheckButton.Children.Insert(0, LabelElement);
                    CheckButton.Orientation = System.Windows.Forms.Orientation.Vertical;
                    Orientation = System.Windows.Forms.Orientation.Vertical;
                    isLargeLayout = true;
                }
            }
        }
    }

    internal void RequestTextSplit()
    {
        // A split is requested only in the large layout and only when not wrapped, since wrapped
        // mode already shows the whole caption in TextElement.
        if (IsSelectable)
        {
            if (!IsLabelWrapped)
                TextSplitPending = true;
        }
    }

    internal void ResetTextSplit()
    {
        // A split that has not run yet is just cancelled, because the label still holds the whole
        // caption. A split that already ran is undone: in the large unwrapped layout, "Paste" +
        // "Special" becomes the label "Paste Special" with an empty TextElement.
        if (TextSplitPending)
        {
            TextSplitPending = false;
        }
        else if (IsSelectable)
        {
            if (!IsLabelWrapped)
            {
                LabelElement.Text = this.text;
                TextElement.Text = string.Empty;
            }
        }
    }

    internal int Indent
    {
        get
        {
            return indent;
        }

        set
        {
            indent = value;
        }
    }

    internal int Spacing
    {
        get
        {
            return spacing;
        }

        set
        {
            spacing = value;
        }
    }

    internal void ActivateDropDown()
    {
        // With no host, nothing happens. Otherwise restyling is bracketed by layout-pass,
        // state-change and render-pass notifications that all carry 14, and the restyle itself
        // runs under RibbonUtilities.SyncRoot. host.dm picks the styler path; otherwise the theme
        // path runs, and only when the host has a theme set.
        RibbonHost host = Element2.Renderer;
        if (host != null)
        {
            RibbonUtilities.NotifyLayoutPass(14);
            lock (RibbonUtilities.SyncRoot)
            {
                RibbonUtilities.NotifyStateChange(14);
                if (host.dm)
                {
                    ApplyRibbonLayout(host.Styler);
                }
                else
                {
                    RibbonThemeSet theme = host.ThemeSet;
                    if ((object)theme != null)
                        ApplyThemeStyles(theme);
                }
            }

            RibbonUtilities.NotifyRenderPass(14);
        }
    }

    internal override string GetFallbackText()
    {
        return Text;
    }

    internal override RibbonPanelBase CreateElementGroup()
    {
        // Creates and keeps the scrollable item stack that CollectEntries later reads.
        itemStack = new VerticalScrollStack(this);
        return itemStack;
    }

    internal override PopupWindow CreatePopupWindow()
    {
        PopupWindow retVal;
        // App menu lists get an AppMenuLayout popup; every other context gets a GalleryPopup2.
        if (IsInAppMenuList)
            retVal = new AppMenuLayout(this);
        else
            retVal = new GalleryPopup2(this);
        return retVal;
    }

    /// <summary>
    /// Reloads the pressed small image the same way CanMeasure reloads the normal one. It returns
    /// true right away while IsMeasuredOnce is set, or when the image appeared or vanished; the XOR
    /// compares presence only, so old null with new image gives true, while two non-null images
    /// fall through to sizing.
    /// </summary>
    bool ReloadPressedSmallImage()
    {
        if (IsMeasuredOnce)
            return true;
        System.Drawing.Image oldImage;
        // oldImage is kept only for the presence test below; by then it may already have been
        // disposed.
        oldImage = pressedSmallImage;
        if (IsTextWrapped)
        {
            IsTextWrapped = false;
            oldImage.Dispose();
            pressedSmallImage = null;
        }

        pressedSmallImage = LoadPressedSmallImage(null, SlotKind.Slot1);
        if (oldImage != null ^ pressedSmallImage != null)
        {
            return true;
        }

        if (IsInGroup)
        {
            bool useSmallImage;
            // Small images are preferred when bit LayoutFlags.g of the resolved renderer flags is
            // set, unless the sizing mode is LargeImageOnly.
            useSmallImage = (ResolvedRenderer & LayoutFlags.g) != 0;
            if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
                useSmallImage = false;
            // Since & binds tighter than ||, this resizes when there is no pressed large image, or
            // when a pressed small image exists and small images are preferred.
            if (pressedLargeImage == null || pressedSmallImage != null & useSmallImage)
                ApplyPressedSmallImageSize();
        }
        else if (HasAppMenuLayout || HasAppSubMenuLayout)
        {
            // App menu layouts use the pressed small image as the icon only when no pressed large
            // image exists.
            if (pressedLargeImage == null)
                IconImage = pressedSmallImage;
        }
        else
            ApplyPressedSmallImageSize();

        return false;
    }

    internal override bool CanMeasure()
    {
        // While toggled, the pressed small image is reloaded first and a true result ends the
        // check. On false, the normal small image is reloaded as well; PrepareLayout then routes
        // back to the pressed image because IsToggled still holds.
        if (IsToggled && ReloadPressedSmallImage())
            return true;
        if (IsMeasuredOnce)
            return true;
        System.Drawing.Image oldImage;
        oldImage = smallImage;
        // An owned small image is disposed before reloading; the null-versus-non-null test below
        // uses only the old reference.
        if (HasLargeImage)
        {
            HasLargeImage = false;
            oldImage.Dispose();
            smallImage = null;
        }

        // A null style means style.b never runs here, so the final size comes from PrepareLayout.
        smallImage = LoadSmallImage(null, SlotKind.Slot1);
        if (oldImage != null ^ smallImage != null)
            return true;
        if (IsInGroup)
        {
            bool useSmallImage;
            useSmallImage = (ResolvedRenderer & LayoutFlags.g) != 0;
            if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
                useSmallImage = false;
            // The small layout is prepared when there is no large image, or when a small image
            // exists and is preferred.
            if (largeImage == null || smallImage != null & useSmallImage)
                PrepareLayout();
        }
        else if (HasAppMenuLayout || HasAppSubMenuLayout)
        {
            if (largeImage == null)
                IconImage = smallImage;
        }
        else
            PrepareLayout();
        return false;
    }

    /// <summary>
    /// Pressed-large counterpart of CanArrange: it returns true while IsMeasuredOnce is set or when
    /// the pressed large image appeared or vanished.
    /// </summary>
    bool ReloadPressedLargeImage()
    {
        if (IsMeasuredOnce)
            return true;
        System.Drawing.Image oldImage;
        oldImage = pressedLargeImage;
        if (IsImageScaled)
        {
            IsImageScaled = false;
            oldImage.Dispose();
            pressedLargeImage = null;
        }

        pressedLargeImage = LoadPressedLargeImage(null, SlotKind.Slot1);
        if (oldImage != null ^ pressedLargeImage != null)
        {
            return true;
        }

        if (IsInGroup)
        {
            bool useSmallImage;
            useSmallImage = (ResolvedRenderer & LayoutFlags.g) != 0;
            if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
                useSmallImage = false;
            // In a group, the pressed large image is used when no pressed small image exists or
            // small images are not preferred.
            if (pressedLargeImage != null && (pressedSmallImage == null || !useSmallImage))
            {
                // A wrapped label, or a pressed image loaded at physical size (IsImageAboveText),
                // makes the check return true before any 32-pixel resize is applied.
                if (IsLabelWrapped || IsImageAboveText)
                    return true;
                ApplyPressedLargeImageSize();
            }
        }
        else if (HasAppMenuLayout || HasAppSubMenuLayout)
        {
            if (pressedLargeImage != null)
                IconImage = pressedLargeImage;
        }
        else if (IsTextWrapped)
        {
            IsTextWrapped = false;
            pressedSmallImage.Dispose();
            pressedSmallImage = null;
            pressedSmallImage = LoadPressedSmallImage(null, SlotKind.Slot1);
            ApplyPressedSmallImageSize();
        }

        return false;
    }

    internal override bool CanArrange()
    {
        // A true result from the pressed-large path returns at once; otherwise the normal large
        // image is reloaded too, just as CanMeasure does for the small image.
        if (IsToggled && ReloadPressedLargeImage())
            return true;
        if (IsMeasuredOnce)
            return true;
        System.Drawing.Image oldImage;
        oldImage = largeImage;
        if (HasScaledImage)
        {
            HasScaledImage = false;
            oldImage.Dispose();
            largeImage = null;
        }

        // The third argument to LoadLargeImage is true in an app menu list, a large menu entry or
        // a whole-form app menu.
        largeImage = LoadLargeImage(null, SlotKind.Slot1, IsInAppMenuList || IsLargeMenuEntry || IsInWholeFormAppMenu);
        if (oldImage != null ^ largeImage != null)
            return true;
        if (IsInGroup)
        {
            bool useSmallImage;
            useSmallImage = (ResolvedRenderer & LayoutFlags.g) != 0;
            if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
                useSmallImage = false;
            if (largeImage != null && (smallImage == null || !useSmallImage))
            {
                // A wrapped label or a set HasSmallImage flag returns true before
                // ApplyLargeImageSize runs.
                if (IsLabelWrapped || HasSmallImage)
                    return true;
                ApplyLargeImageSize();
            }
        }
        else if (HasAppMenuLayout || HasAppSubMenuLayout)
        {
            if (largeImage != null)
                IconImage = largeImage;
        }
        else if (HasLargeImage)
        {
            HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
            smallImage = LoadSmallImage(null, SlotKind.Slot1);
            PrepareLayout();
        }

        return false;
    }

    internal override void PrepareLayout()
    {
        // While toggled, the pressed images take over and the normal small image is left
        // unchanged.
        if (IsToggled)
        {
            ApplyPressedSmallImageSize();
            return;
        }

        int size;
        size = DpiHelper.ToDevice(16);
        // Target edge is 16 device pixels. A 24×24 small image is replaced by a scaled copy and
        // HasLargeImage is set. With no small image, a 32×32 large image yields a scaled copy and
        // stays intact. A large image already at the target size is shared without changing the
        // flag. With no image at all, the icon becomes null.
        if (smallImage != null)
        {
            int width;
            int height;
            width = smallImage.Width;
            height = smallImage.Height;
            if (width != size || height != size)
            {
                System.Drawing.Image source;
                source = smallImage;
                smallImage = ScaleImage(source, width, height, size, size);
                // The replaced image is disposed only if it was already a copy owned here; an
                // image from a list or settings stays untouched.
                if (HasLargeImage)
                    source.Dispose();
                HasLargeImage = true;
            }
        }
        else if (largeImage != null)
        {
            int width;
            int height;
            width = largeImage.Width;
            height = largeImage.Height;
            if (width != size || height != size)
            {
                smallImage = ScaleImage(largeImage, width, height, size, size);
                HasLargeImage = true;
            }
            else
                smallImage = largeImage;
        }

        IconImage = smallImage;
    }

    internal void ApplyLargeImageSize()
    {
        // Toggled elements show the pressed large image instead.
        if (IsToggled)
        {
            ApplyPressedLargeImageSize();
            return;
        }

        int size;
        size = DpiHelper.ToDevice(32);
        // Only the large image is considered, at 32 device pixels; there is no fallback to the
        // small image, so a null large image clears the icon.
        if (largeImage != null)
        {
            int width;
            int height;
            width = largeImage.Width;
            height = largeImage.Height;
            if (width != size || height != size)
            {
                System.Drawing.Image source;
                source = largeImage;
                largeImage = ScaleImage(source, width, height, size, size);
                if (HasScaledImage)
                    source.Dispose();
                HasScaledImage = true;
            }
        }

        IconImage = largeImage;
    }

    /// <summary>
    /// Chooses one of three group layouts and returns true on every path: an explicit
    /// TextImageRelation in a small (horizontal or vertical) form, the two-line large layout, or
    /// the small layout with the caption possibly hidden.
    /// </summary>
    internal override bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler)
    {
        C1.Win.C1Ribbon.RibbonStyle ribbonStyle;
        bool useSmallImage;
        useSmallImage = (flags & LayoutFlags.g) != 0;
        if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
            useSmallImage = false;
        // A tooltip filled in only because the label was hidden (marked by ToolTipFromLabel) is cleared first.
        // It is set again below only if the label stays hidden, so a user-set tooltip is never
        // overwritten.
        if (ToolTipFromLabel)
        {
            ToolTip = string.Empty;
            ToolTipFromLabel = false;
        }

        ribbonStyle = styler.AppliedStyle;
        // The explicit relation applies only when some image exists and the large layout is ruled
        // out: there is no small image, the LayoutFlags.h bit is clear, or the sizing mode is not
        // Automatic.
        if (TextImageRelation != C1.Win.C1Ribbon.TextImageRelation.Automatic)
        {
            if (LargeImage != null || SmallImage != null)
            {
                if (SmallImage == null || (flags & LayoutFlags.h) == 0 || GroupSizingMode != C1.Win.C1Ribbon.SupportedGroupSizing.Automatic)
                {
                    // IsSelectable is cleared first so the label is back in SplitButton before the
                    // orientation is chosen; the element is then flagged for measuring and marked
                    // dirty.
                    IsSelectable = false;
                    SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
                    SetDirty(true, true);
                    // ImageBeforeText gives a horizontal row with the visible label. Any other
                    // explicit relation stacks vertically, with the caption shown by TextElement
                    // and the label hidden.
                    if (TextImageRelation == C1.Win.C1Ribbon.TextImageRelation.ImageBeforeText)
                    {
                        Orientation = System.Windows.Forms.Orientation.Horizontal;
                        LabelElement.Style = styler[XCommonStyles.NormalText];
                        LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
                        LabelElement.Visible = true;
                        TextElement.Visible = false;
                        Style = styler[XElementStyles.SmallSplit];
                        SplitButton.Style = styler[XElementStyles.SmallSplitButton];
                        CheckButton.Style = styler[XElementStyles.SmallSplitDropDown];
                    }
                    else
                    {
                        Orientation = System.Windows.Forms.Orientation.Vertical;
                        // TextElement takes the full caption because the label is hidden in this
                        // arrangement.
                        TextElement.Text = this.text;
                        TextElement.Style = styler[XCommonStyles.NormalText];
                        TextElement.Height = TextElement.Style.InflateHeight(styler.TextFontHeight);
                        TextElement.Visible = true;
                        LabelElement.Visible = false;
                        Style = styler[XElementStyles.LargeSplit];
                        SplitButton.Style = styler[XElementStyles.VerticalSplitButton];
                        CheckButton.Style = styler[XElementStyles.VerticalSplitDropDown];
                    }

                    IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
                    // The icon box is 32 device pixels when a large image exists and a small one
                    // is absent or not preferred, and 16 otherwise; the matching sizing method
                    // fills IconImage.
                    if (LargeImage != null)
                    {
                        if (SmallImage == null || !useSmallImage)
                        {
                            int largeSize;
                            largeSize = DpiHelper.ToDevice(32);
                            IconElement.Size = IconElement.Style.Inflate(largeSize, largeSize);
                            ApplyLargeImageSize();
                            return true;
                        }
                    }

                    int smallSize;
                    smallSize = DpiHelper.ToDevice(16);
                    IconElement.Size = IconElement.Style.Inflate(smallSize, smallSize);
                    PrepareLayout();
                    return true;
                }
            }
        }

        if (largeImage != null)
        {
            // Automatic relation, or a relation that does not apply: the large layout is used when
            // a large image exists and a small one is absent or not preferred.
            if (smallImage == null || !useSmallImage)
            {
                // This setter call moves the label into CheckButton only if its own conditions
                // hold; the styles below are applied either way.
                IsSelectable = true;
                Height = ribbonStyle.ConstSet[StyleConst.LargeItemHeight];
                IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
                int g;
                g = DpiHelper.ToDevice(32);
                IconElement.Size = IconElement.Style.Inflate(g, g);
                ApplyLargeImageSize();
                Style = styler[XElementStyles.LargeSplit];
                SplitButton.Style = styler[XElementStyles.LargeSplitButton];
                // The drop-down style is cloned, so changing its bottom padding leaves the shared
                // styler style as it is.
                var h = styler[XElementStyles.LargeSplitDropDown].Clone();
                int bottomPadding;
                bottomPadding = IconElement.Style.InflateHeight(g);
                bottomPadding = SplitButton.Style.InflateHeight(bottomPadding);
                // The bottom padding takes up the item height left after two text lines, the
                // inflated icon and button, and one more pixel; with height 70, text 12 and
                // inflated button 40 it gives 70 − 24 − 40 − 1 = 5.
                bottomPadding = ribbonStyle.ConstSet[StyleConst.LargeItemHeight] - styler.TextFontHeight * 2 - bottomPadding - 1;
                h.Padding = new C1.Framework.Thickness(h.Padding.Left, h.Padding.Top, h.Padding.Right, bottomPadding);
                CheckButton.Style = h;
                LabelElement.Style = styler[XCommonStyles.CenteredText];
                LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
                TextElement.Style = styler[XCommonStyles.CenteredText];
                TextElement.Height = TextElement.Style.InflateHeight(styler.TextFontHeight);
                LabelElement.Visible = true;
                TextElement.Visible = true;
                return true;
            }
        }

        // Small layout: the horizontal button with the icon at 16 device pixels.
        IsSelectable = false;
        Height = ribbonStyle.ConstSet[StyleConst.SmallItemHeight];
        Style = styler[XElementStyles.SmallSplit];
        SplitButton.Style = styler[XElementStyles.SmallSplitButton];
        CheckButton.Style = styler[XElementStyles.SmallSplitDropDown];
        // The label stays visible unless the LayoutFlags.h bit is set, a small image exists and
        // the sizing mode is Automatic; then only the icon shows.
        if ((flags & LayoutFlags.h) == 0 || SmallImage == null || GroupSizingMode != C1.Win.C1Ribbon.SupportedGroupSizing.Automatic)
        {
            LabelElement.Style = styler[XCommonStyles.NormalText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            LabelElement.Visible = true;
        }
        else
        {
            LabelElement.Visible = false;
            // When the caption is hidden, it is shown as the tooltip without access-key markers,
            // unless a tooltip is already set. ToolTipFromLabel records that this tooltip was generated here.
            if (ToolTip.Length == 0)
            {
                ToolTip = DpiHelper.RemoveAccessKeyMarkers(Text);
                ToolTipFromLabel = true;
            }
        }

        TextElement.Visible = false;
        // This path styles the icon with TextLeftImageQat, while the other paths here use
        // TextLeftImage.
        IconElement.Style = styler[XCommonStyles.TextLeftImageQat + (IsOverflowing ? 1 : 0)];
        int j;
        j = DpiHelper.ToDevice(16);
        IconElement.Size = IconElement.Style.Inflate(j, j);
        PrepareLayout();
        return true;
    }

    /// <summary>
    /// Dynamic-style callback keyed by style name. Each case writes brushes, borders, glyphs or
    /// text colours from the current state, checking states in a fixed priority. It returns false
    /// for names it does not handle.
    /// </summary>
    protected override bool UpdateStyle(C1.Framework.DynamicStyle style, C1.Framework.Element element)
    {
        RibbonStyle ribbonStyle;
        StyleColorSet colors;
        string name;
        // The style's owner must be a RibbonStyler, because the cast has no fallback.
        ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
        colors = ribbonStyle.ColorSet;
        name = style.Name;
        switch (name)
        {
            case "LargeSplit":
            case "SmallSplit":
                // Priority is popup open, then toggled, then hot. A toggled element uses
                // ToggledHot only while its main part is hot; with none of these states, the
                // background is left unchanged.
                if (IsPopupOpen)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Pressed);
                else if (IsToggled)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(SplitButton.IsHot ? StyleBrush.ToggledHot : StyleBrush.Toggled);
                else if (IsHot)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
                return true;
            case "ToolBarSplit":
                if (IsPopupOpen)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarPressed);
                else if (IsToggled)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(SplitButton.IsHot ? StyleBrush.ToolBarToggledHot : StyleBrush.ToolBarToggled);
                else if (IsHot)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarHot);
                return true;
            case "StatusSplit":
                // In the status bar only the open-popup state changes the outer background.
                if (IsPopupOpen)
                    style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.StatusBarPressedItem);
                return true;
            case "LargeSplitButton":
            case "VerticalSplitButton":
                // Nothing is set while the popup is open or the element is disabled. The border
                // set first is cleared again when the main part is pressed.
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(1, 1, 1, 0);
                    if (SplitButton.IsPressed)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Pressed);
                        style.Border = C1.Framework.Thickness.Empty;
                    }
                    else if (SplitButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
                    }
                    else if (IsToggled)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Toggled);
                    }
                    else if (IsHot)
                    {
                        // Hot over the element but not over the main part: the background is the
                        // tab colour inside a ribbon group (or a toolbar in one), and the form
                        // colour elsewhere.
                        if (IsInRibbonGroup())
                            style.BackBrushProvider = colors.b(StyleColor.TabBackground);
                        else
                            style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "SmallSplitButton":
                if (!IsPopupOpen && IsEnabled)
                {
                    // Small and toolbar main parts get a different side pattern from the large
                    // main part; the pressed state again drops the border.
                    style.Border = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
                    if (SplitButton.IsPressed)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Pressed);
                        style.Border = C1.Framework.Thickness.Empty;
                    }
                    else if (SplitButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
                    }
                    else if (IsToggled)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Toggled);
                    }
                    else if (IsHot)
                    {
                        if (IsInRibbonGroup())
                            style.BackBrushProvider = colors.b(StyleColor.TabBackground);
                        else
                            style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "ToolBarSplitButton":
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(1, 1, 0, 1);
                    if (SplitButton.IsPressed)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarPressed);
                        style.Border = C1.Framework.Thickness.Empty;
                    }
                    else if (SplitButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarHot);
                    }
                    else if (IsToggled)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarToggled);
                    }
                    else if (IsHot)
                    {
                        style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "StatusSplitButton":
                if (!IsPopupOpen && IsEnabled)
                {
                    // Pressed and toggled share one status-bar brush; hot applies only when
                    // neither is set.
                    if (SplitButton.IsPressed || IsToggled)
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.StatusBarPressedItem);
                    else if (SplitButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.StatusBarHotItem);
                    }
                }

                return true;
            case "LargeSplitDropDown":
            case "VerticalSplitDropDown":
                // Drop-down parts: being hot itself gives the Hot brush. When the whole element is
                // hot or toggled, the drop-down part gets the plain tab or form background.
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(1, 0, 1, 1);
                    if (CheckButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
                    }
                    else if (IsHot || IsToggled)
                    {
                        if (IsInRibbonGroup())
                            style.BackBrushProvider = colors.b(StyleColor.TabBackground);
                        else
                            style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "ToolBarSplitDropDown":
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 1);
                    if (CheckButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.ToolBarHot);
                    }
                    else if (IsHot || IsToggled)
                    {
                        style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "SmallSplitDropDown":
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 1);
                    if (CheckButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.Hot);
                    }
                    else if (IsHot || IsToggled)
                    {
                        if (IsInRibbonGroup())
                            style.BackBrushProvider = colors.b(StyleColor.TabBackground);
                        else
                            style.BackBrushProvider = colors.b(StyleColor.FormBackground);
                    }
                }

                return true;
            case "StatusSplitDropDown":
                if (!IsPopupOpen)
                {
                    if (IsEnabled)
                    {
                        if (CheckButton.IsHot)
                        {
                            style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.StatusBarHotItem);
                        }
                    }
                }

                return true;
            case "MenuSplit":
                if (IsInWholeFormAppMenu)
                {
                    if (IsPopupOpen)
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.AppMenuPressedItem);
                    else if (IsHot)
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.AppMenuHotItem);
                }
                else
                {
                    if (IsPopupOpen)
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.DropDownPressedItem);
                    else if (IsHot)
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.DropDownHotItem);
                }

                return true;
            case "MenuToggleImageCell":
                // A toggled menu item without an icon shows a check-mark glyph; with an icon it
                // gets a bordered check-box background behind it.
                if (IsToggled)
                {
                    if (IconElement.Image == null)
                    {
                        style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.MenuCheckMark, colors[StyleColor.MenuCheckMark], false);
                    }
                    else
                    {
                        style.Border = DpiHelper.ToDeviceThickness(1);
                        style.BorderBrush = colors.GetBrush(StyleColor.MenuCheckBoxBorder);
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.MenuCheckBox);
                    }
                }

                return true;
            case "MenuSplitDropDown":
                if (!IsPopupOpen && IsEnabled)
                {
                    style.Border = DpiHelper.ToDeviceThicknessSides(0, 1, 1, 1);
                    // Unlike the ribbon cases, a menu drop-down part that is not hot always
                    // receives the drop-down background.
                    if (CheckButton.IsHot)
                    {
                        style.BackBrushProvider = ribbonStyle.BrushSet.b(StyleBrush.DropDownHotItem);
                    }
                    else
                    {
                        style.BackBrushProvider = colors.b(StyleColor.DropDownBackground);
                    }
                }

                return true;
            case "SubmenuArrowElement":
                StyleColor sc;
                // A whole-form app menu tracks the element's own hot state; other menus track
                // CheckButton.IsHot. The glyph is mirrored by the style's RightToLeft.
                if (IsInWholeFormAppMenu)
                {
                    if (!IsEnabled)
                    {
                        sc = StyleColor.AppMenuDisabledSubmenuArrow;
                    }
                    else if (IsPopupOpen)
                    {
                        sc = StyleColor.AppMenuPressedSubmenuArrow;
                    }
                    else if (IsHot)
                    {
                        sc = StyleColor.AppMenuHotSubmenuArrow;
                    }
                    else
                    {
                        sc = StyleColor.AppMenuSubmenuArrow;
                    }
                }
                else if (!IsEnabled)
                {
                    sc = StyleColor.DisabledSubmenuArrow;
                }
                else if (IsPopupOpen)
                {
                    sc = StyleColor.PressedSubmenuArrow;
                }
                else if (CheckButton.IsHot)
                {
                    sc = StyleColor.HotSubmenuArrow;
                }
                else
                {
                    sc = StyleColor.SubmenuArrow;
                }
                style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SubmenuArrow, colors[sc], style.RightToLeft);
                return true;
            case "BoldText":
                if (!IsEnabled)
                    style.ForeColor = colors[StyleColor.DropDownDisabledText];
                else if (IsPopupOpen)
                    style.ForeColor = colors[StyleColor.DropDownPressedText];
                else if (CheckButton.IsHot)
                    style.ForeColor = colors[StyleColor.DropDownHotText];
                else
                    style.ForeColor = colors[StyleColor.MenuBoldText];
                return true;
            case "DescriptionElement":
            case "LabelText":
                if (IsInWholeFormAppMenu)
                {
                    if (!IsEnabled)
                    {
                        style.ForeColor = colors[StyleColor.AppMenuItemDisabledText];
                    }
                    else if (IsPopupOpen)
                    {
                        style.ForeColor = colors[StyleColor.AppMenuItemPressedText];
                    }
                    else if (IsHot)
                    {
                        style.ForeColor = colors[StyleColor.AppMenuItemHotText];
                    }
                    else
                    {
                        style.ForeColor = colors[StyleColor.AppMenuItemText];
                    }
                }
                else
                {
                    if (!IsEnabled)
                    {
                        style.ForeColor = colors[StyleColor.DropDownDisabledText];
                    }
                    else if (IsPopupOpen)
                    {
                        style.ForeColor = colors[StyleColor.DropDownPressedText];
                    }
                    else if (CheckButton.IsHot)
                    {
                        style.ForeColor = colors[StyleColor.DropDownHotText];
                    }
                    else
                    {
                        style.ForeColor = colors[StyleColor.DropDownText];
                    }
                }

                return true;
            case "OuterTextWithHotKey":
            case "OuterText":
                if (!IsEnabled)
                    style.ForeColor = colors[StyleColor.StatusBarDisabledText];
                else if (IsPopupOpen || SplitButton.IsPressed || IsToggled)
                    style.ForeColor = colors[StyleColor.StatusBarPressedText];
                else if (SplitButton.IsHot)
                    style.ForeColor = colors[StyleColor.StatusBarHotText];
                else
                    style.ForeColor = colors[StyleColor.StatusBarText];
                return true;
            case "NormalText":
            case "CenteredText":
                bool hor;
                // In horizontal orientation the caption belongs to the main part, so its pressed,
                // hot and toggled states colour it. In vertical orientation the visible caption
                // sits inside CheckButton (the label moved there, or TextElement), so
                // CheckButton.IsHot drives the hot colour.
                hor = Orientation == System.Windows.Forms.Orientation.Horizontal;
                if (!IsEnabled)
                    style.ForeColor = colors[StyleColor.DisabledText];
                else if (IsPopupOpen || hor && SplitButton.IsPressed)
                    style.ForeColor = colors[StyleColor.PressedText];
                else if (hor && SplitButton.IsHot || !hor && CheckButton.IsHot)
                    style.ForeColor = colors[StyleColor.HotText];
                else if (hor && IsToggled)
                    style.ForeColor = colors[StyleColor.ToggledText];
                else
                    style.ForeColor = colors[StyleColor.Text];
                return true;
            case "ConfigText":
                if (!IsEnabled)
                    style.ForeColor = colors[StyleColor.ToolBarDisabledText];
                else if (IsPopupOpen || SplitButton.IsPressed)
                    style.ForeColor = colors[StyleColor.ToolBarPressedText];
                else if (SplitButton.IsHot)
                    style.ForeColor = colors[StyleColor.ToolBarHotText];
                else if (IsToggled)
                    style.ForeColor = colors[StyleColor.ToolBarToggledText];
                else
                    style.ForeColor = colors[StyleColor.ToolBarText];
                return true;
            case "QatText":
                if (!IsEnabled)
                    style.ForeColor = colors[IsInQatContext ? StyleColor.DropDownDisabledText : StyleColor.DisabledText];
                else if (IsPopupOpen || SplitButton.IsPressed)
                    style.ForeColor = colors[StyleColor.PressedText];
                else if (SplitButton.IsHot)
                    style.ForeColor = colors[StyleColor.HotText];
                else if (IsToggled)
                    style.ForeColor = colors[StyleColor.ToggledText];
                else
                    style.ForeColor = colors[IsInQatContext ? StyleColor.DropDownText : StyleColor.Text];
                return true;
            case "DropDownArrow":
                StyleColor sc2;
                // Arrow colour priority: popup open, drop-down part hot, then a colour chosen by
                // context (QAT context, quick access or other) with a disabled variant for each.
                if (IsPopupOpen)
                    sc2 = StyleColor.DropDownArrowPressed;
                else if (CheckButton.IsHot)
                    sc2 = StyleColor.DropDownArrowHot;
                else if (IsInQatContext)
                    sc2 = IsEnabled ? StyleColor.DropDownMdArrow : StyleColor.DropDownMdArrowDisabled;
                else if (IsInQuickAccess)
                    sc2 = IsEnabled ? StyleColor.DropDownSdArrow : StyleColor.DropDownSdArrowDisabled;
                else
                    sc2 = IsEnabled ? StyleColor.DropDownArrow : StyleColor.DropDownArrowDisabled;
                style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowDown, colors[sc2], false);
                return true;
            case "ToolBarArrow":
                StyleColor sc3;
                if (IsPopupOpen)
                {
                    sc3 = StyleColor.ToolBarArrowPressed;
                }
                else if (CheckButton.IsHot)
                {
                    sc3 = StyleColor.ToolBarArrowHot;
                }
                else
                {
                    sc3 = IsEnabled ? StyleColor.ToolBarArrow : StyleColor.ToolBarArrowDisabled;
                }
                style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowDown, colors[sc3], false);
                return true;
            case "OuterDropDownArrow":
                StyleColor sc4;
                if (!IsEnabled)
                {
                    sc4 = StyleColor.StatusDropDownArrowDisabled;
                }
                else if (IsPopupOpen)
                {
                    sc4 = StyleColor.StatusDropDownArrowPressed;
                }
                else if (CheckButton.IsHot)
                {
                    sc4 = StyleColor.StatusDropDownArrowHot;
                }
                else
                {
                    sc4 = StyleColor.StatusDropDownArrow;
                }
                style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowDown, colors[sc4], false);
                return true;
            default:
                return false;
        }
    }

    /// <summary>
    /// True when the parent is a RibbonGroup, or a RibbonToolBar whose own parent is a RibbonGroup.
    /// </summary>
    bool IsInRibbonGroup()
    {
        IRibbonElement parent;
        parent = Element2.Parent2;
        if (parent is RibbonGroup)
        {
            return true;
        }
        else if (parent is RibbonToolBar && parent.Parent2 is RibbonGroup)
        {
            return true;
        }

        return false;
    }

    /// <summary>
    /// Reloads all four images for the given style and slot. Each owned image is disposed first.
    /// Color-picker elements get a colour swatch drawn onto the small and pressed-small images, and
    /// those results are marked as owned; the large images get no swatch.
    /// </summary>
    void LoadAllImages(RibbonStyle style, SlotKind slot = SlotKind.Slot1)
    {
        if (HasLargeImage)
        {
            HasLargeImage = false;
            smallImage.Dispose();
            smallImage = null;
        }

        smallImage = LoadSmallImage(style, slot);
        RibbonColorPicker colorPicker;
        colorPicker = Element2 as RibbonColorPicker;
        if (colorPicker != null && smallImage != null)
        {
            System.Drawing.Image source;
            source = smallImage;
            smallImage = colorPicker.DrawColorSwatch(source);
            // The flag was cleared above, so the loaded image is disposed only if LoadSmallImage
            // left HasLargeImage set.
            if (HasLargeImage)
                source.Dispose();
            HasLargeImage = true;
        }

        if (HasScaledImage)
        {
            HasScaledImage = false;
            largeImage.Dispose();
            largeImage = null;
        }

        largeImage = LoadLargeImage(style, slot, IsInAppMenuList || IsLargeMenuEntry || IsInWholeFormAppMenu);
        if (IsTextWrapped)
        {
            IsTextWrapped = false;
            pressedSmallImage.Dispose();
            pressedSmallImage = null;
        }

        pressedSmallImage = LoadPressedSmallImage(style, slot);
        if (colorPicker != null && pressedSmallImage != null)
        {
            System.Drawing.Image source;
            source = pressedSmallImage;
            pressedSmallImage = colorPicker.DrawColorSwatch(source);
            if (IsTextWrapped)
                source.Dispose();
            IsTextWrapped = true;
        }

        if (IsImageScaled)
        {
            IsImageScaled = false;
            pressedLargeImage.Dispose();
            pressedLargeImage = null;
        }

        pressedLargeImage = LoadPressedLargeImage(style, slot);
    }

    /// <summary>
    /// Only a RibbonSplitButton supplies settings through StateValue; any other element yields
    /// null. Lookup order: the host's LargeImages list by the GroupSizing key, then by the
    /// SmallImageKey index, then settings.SmallImageIndex, then the RibbonItemGroup's LargeImage.
    /// </summary>
    System.Drawing.Image LoadPressedSmallImage(RibbonStyle style, SlotKind slot = SlotKind.Slot1)
    {
        System.Drawing.Image retVal;
        retVal = null;
        RibbonButton2 settings;
        settings = null;
        if (Element2 is RibbonSplitButton)
        {
            settings = (RibbonButton2)((RibbonSplitButton)Element2).StateValue;
        }

        if (settings != null)
        {
            int imageIndex;
            string imageKey;
            imageIndex = settings.SmallImageKey;
            imageKey = settings.GroupSizing;
            // A non-empty key wins over the index, and an out-of-range index yields nothing from
            // the list.
            if (imageIndex >= 0 || imageKey.Length > 0)
            {
                System.Windows.Forms.ImageList imageList;
                RibbonHost host;
                imageList = null;
                host = Element2.Renderer;
                if (host != null)
                {
                    imageList = host.LargeImages;
                }

                if (imageList != null)
                {
                    if (imageKey.Length > 0)
                        retVal = imageList.Images[imageKey];
                    else if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
                        retVal = imageList.Images[imageIndex];
                }
            }

            if (retVal == null)
            {
                if (settings.SmallImageIndex != null)
                    retVal = settings.SmallImageIndex;
                else
                    retVal = ((RibbonItemGroup)settings).LargeImage;
            }

            if (retVal != null)
            {
                int height;
                int width;
                height = retVal.Height;
                width = retVal.Width;
                if (style != null)
                {
                    // style.b may replace retVal, and its result is stored in IsTextWrapped, which
                    // decides whether the unscaled image is disposed later. The width and height
                    // were read before this call, so scaling uses the original size.
                    IsTextWrapped = style.b(ref retVal, slot, width, height);
                }

                int size;
                size = DpiHelper.ToDevice(16);
                // Anything not exactly 16 device pixels square is rescaled, for example a 32×32
                // source, and the copy is marked owned.
                if (width != size || height != size)
                {
                    System.Drawing.Image source;
                    source = retVal;
                    retVal = ScaleImage(retVal, width, height, size, size);
                    if (IsTextWrapped)
                        source.Dispose();
                    IsTextWrapped = true;
                }
            }
        }

        return retVal;
    }

    /// <summary>
    /// Same settings lookup as the small variant, through the host's SmallImages with the Tag key
    /// and the ImageRelation index. It falls back to LargeImageKey and then to the
    /// RibbonItemGroup's SmallImage. IsImageAboveText is reset on every call.
    /// </summary>
    System.Drawing.Image LoadPressedLargeImage(RibbonStyle style, SlotKind slot = SlotKind.Slot1)
    {
        System.Drawing.Image retVal;
        retVal = null;
        RibbonButton2 settings;
        settings = null;
        if (Element2 is RibbonSplitButton)
        {
            settings = (RibbonButton2)((RibbonSplitButton)Element2).StateValue;
        }

        IsImageAboveText = false;
        if (settings != null)
        {
            int imageIndex;
            string imageKey;
            imageIndex = settings.ImageRelation;
            imageKey = settings.Tag;
            if (imageIndex >= 0 || imageKey.Length > 0)
            {
                System.Windows.Forms.ImageList imageList;
                RibbonHost host;
                imageList = null;
                host = Element2.Renderer;
                if (host != null)
                {
                    imageList = host.SmallImages;
                }

                if (imageList != null)
                {
                    if (imageKey.Length > 0)
                        retVal = imageList.Images[imageKey];
                    else if (imageIndex >= 0 && imageIndex < imageList.Images.Count)
                        retVal = imageList.Images[imageIndex];
                }
            }

            if (retVal == null)
            {
                if (settings.LargeImageKey != null)
                    retVal = settings.LargeImageKey;
                else
                    retVal = ((RibbonItemGroup)settings).SmallImage;
            }

            if (retVal != null)
            {
                int height;
                int width;
                height = retVal.Height;
                width = retVal.Width;
                float resolution;
                // Resolution is the mean of the horizontal and vertical DPI. A Bitmap below 95.99
                // is changed to 96 on the bitmap object itself, so an image with a low DPI value
                // is not enlarged by the physical-size formula below.
                resolution = (retVal.HorizontalResolution + retVal.VerticalResolution) * 0.5f;
                if (resolution < 95.99f && retVal is Bitmap)
                {
                    ((Bitmap)retVal).SetResolution(96f, 96f);
                    resolution = 96f;
                }

                if (style != null)
                {
                    IsImageScaled = style.b(ref retVal, slot, width, height);
                }

                System.Drawing.Image source;
                source = retVal;
                // Images taller than 0.34 inch keep their physical size, and IsImageAboveText is
                // set. A 96-pixel image at 144 DPI is 0.67 inch, so its target is 96 × 96 / 144 =
                // 64 before device scaling. A 32-pixel image at 96 DPI is 0.33 inch and goes to
                // the fixed 32-pixel branch.
                if (height / resolution > 0.34)
                {
                    IsImageAboveText = true;
                    int targetWidth;
                    int targetHeight;
                    targetWidth = DpiHelper.ToDeviceFloat(96f * width / resolution);
                    targetHeight = DpiHelper.ToDeviceFloat(96f * height / resolution);
                    if (width != targetWidth || height != targetHeight)
                    {
                        retVal = ScaleImage(retVal, width, height, targetWidth, targetHeight);
                        if (IsImageScaled)
                            source.Dispose();
                        IsImageScaled = true;
                    }
                }
                else
                {
                    int size;
                    size = DpiHelper.ToDevice(32);
                    if (width != size || height != size)
                    {
                        retVal = ScaleImage(retVal, width, height, size, size);
                        if (IsImageScaled)
                            source.Dispose();
                        IsImageScaled = true;
                    }
                }
            }
        }

        return retVal;
    }

    /// <summary>
    /// Pressed twin of PrepareLayout: 16 device pixels, taken from the pressed small image or else
    /// from a scaled copy of the pressed large one, with ownership tracked by IsTextWrapped.
    /// </summary>
    void ApplyPressedSmallImageSize()
    {
        int size;
        size = DpiHelper.ToDevice(16);
        if (pressedSmallImage != null)
        {
            int width;
            int height;
            width = pressedSmallImage.Width;
            height = pressedSmallImage.Height;
            if (width != size || height != size)
            {
                System.Drawing.Image source;
                source = pressedSmallImage;
                pressedSmallImage = ScaleImage(source, width, height, size, size);
                if (IsTextWrapped)
                    source.Dispose();
                IsTextWrapped = true;
            }
        }
        else if (pressedLargeImage != null)
        {
            int width;
            int height;
            width = pressedLargeImage.Width;
            height = pressedLargeImage.Height;
            if (width != size || height != size)
            {
                pressedSmallImage = ScaleImage(pressedLargeImage, width, height, size, size);
                IsTextWrapped = true;
            }
            else
                pressedSmallImage = pressedLargeImage;
        }

        IconImage = pressedSmallImage;
    }

    /// <summary>
    /// Pressed twin of ApplyLargeImageSize: 32 device pixels, with ownership tracked by
    /// IsImageScaled.
    /// </summary>
    void ApplyPressedLargeImageSize()
    {
        int size;
        size = DpiHelper.ToDevice(32);
        if (pressedLargeImage != null)
        {
            int width;
            int height;
            width = pressedLargeImage.Width;
            height = pressedLargeImage.Height;
            if (width != size || height != size)
            {
                System.Drawing.Image source;
                source = pressedLargeImage;
                pressedLargeImage = ScaleImage(source, width, height, size, size);
                if (IsImageScaled)
                    source.Dispose();
                IsImageScaled = true;
            }
        }

        IconImage = pressedLargeImage;
    }

    System.Drawing.Image GetCurrentLargeImage()
    {
        // The pressed image is preferred only while toggled and only if it exists; otherwise the
        // normal image is returned.
        if (IsToggled && pressedLargeImage != null)
            return pressedLargeImage;
        return largeImage;
    }

    System.Drawing.Image GetCurrentSmallImage()
    {
        if (IsToggled && pressedSmallImage != null)
            return pressedSmallImage;
        return smallImage;
    }

    internal override void PropagateStyleRequest(RibbonStyler styler)
    {
        RibbonStyle style;
        style = styler.AppliedStyle;
        // Switching to the styler path sets IsMeasuredOnce, so CanMeasure and CanArrange return
        // true at once until PropagateLayoutRequest clears it; SplitButton.IsPressed is cleared at
        // that switch.
        if (!IsMeasuredOnce)
        {
            IsMeasuredOnce = true;
            SplitButton.IsPressed = false;
        }

        // Resets state left by the theme path: label visual styles and inset, the arrow image, the
        // TextRow style and wrapped mode.
        LabelElement.UseVisualStyles = false;
        LabelElement.InsetEnabled = false;
        DropDownArrowElement.Image = null;
        TextRow.Style = styler[XElementStyles.Text2ArrowCell];
        IsLabelWrapped = false;
        Style = styler[XCommonStyles.SpreadContents];
        // In a group, AcceptsStyleRequest (through ApplyRibbonLayout) picks the layout. The arrow
        // then takes the height of whichever caption element ended up visible.
        if (IsInGroup)
        {
            LoadAllImages(style, SlotKind.Slot1);
            DropDownArrowElement.Style = styler[XCommonStyles.DropDownArrow];
            DropDownArrowElement.Width = DropDownArrowElement.Style.InflateWidth(style.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
            ApplyRibbonLayout(styler);
            if (TextElement.Visible)
                DropDownArrowElement.Height = TextElement.Height;
            else
                DropDownArrowElement.Height = LabelElement.Height;
            return;
        }

        TextElement.Visible = false;
        // Top or bottom toolbars use Slot0 images and the QAT item height. Customizable areas use
        // toolbar styles, other areas the small split styles.
        if (IsInTopOrBottomToolBar)
        {
            LoadAllImages(style, SlotKind.Slot0);
            Height = style.ConstSet[StyleConst.QatItemHeight];
            if (IsInCustomizableArea)
            {
                Style = styler[XElementStyles.ToolBarSplit];
                SplitButton.Style = styler[XElementStyles.ToolBarSplitButton];
                CheckButton.Style = styler[XElementStyles.ToolBarSplitDropDown];
                LabelElement.Style = styler[XCommonStyles.ConfigText];
                DropDownArrowElement.Style = styler[XCommonStyles.ToolBarArrow];
            }
            else
            {
                Style = styler[XElementStyles.SmallSplit];
                SplitButton.Style = styler[XElementStyles.SmallSplitButton];
                CheckButton.Style = styler[XElementStyles.SmallSplitDropDown];
                LabelElement.Style = styler[XQatStyles.QatText];
                DropDownArrowElement.Style = styler[XCommonStyles.DropDownArrow];
            }

            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            int f;
            f = DpiHelper.ToDevice(16);
            IconElement.Size = IconElement.Style.Inflate(f, f);
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            DropDownArrowElement.Width = DropDownArrowElement.Style.InflateWidth(style.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
            DropDownArrowElement.Height = LabelElement.Height;
            PrepareLayout();
            return;
        }

        // Toolbars and config bars use the small item height; config toolbars load Slot0 images,
        // other toolbars Slot1.
        if (IsInToolBarOrConfig)
        {
            if (IsInConfigToolBar)
            {
                LoadAllImages(style, SlotKind.Slot0);
                LabelElement.Style = styler[XCommonStyles.ConfigText];
                Style = styler[XElementStyles.ToolBarSplit];
                SplitButton.Style = styler[XElementStyles.ToolBarSplitButton];
                CheckButton.Style = styler[XElementStyles.ToolBarSplitDropDown];
                DropDownArrowElement.Style = styler[XCommonStyles.ToolBarArrow];
            }
            else
            {
                LoadAllImages(style, SlotKind.Slot1);
                LabelElement.Style = styler[XCommonStyles.NormalText];
                Style = styler[XElementStyles.SmallSplit];
                SplitButton.Style = styler[XElementStyles.SmallSplitButton];
                CheckButton.Style = styler[XElementStyles.SmallSplitDropDown];
                DropDownArrowElement.Style = styler[XCommonStyles.DropDownArrow];
            }

            Height = style.ConstSet[StyleConst.SmallItemHeight];
            IconElement.Style = styler[XCommonStyles.TextLeftImageQat + (IsOverflowing ? 1 : 0)];
            int g;
            g = DpiHelper.ToDevice(16);
            IconElement.Size = IconElement.Style.Inflate(g, g);
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            DropDownArrowElement.Width = DropDownArrowElement.Style.InflateWidth(style.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
            DropDownArrowElement.Height = LabelElement.Height;
            PrepareLayout();
            return;
        }

        // App menu list: the tree is built once, then Slot3 images are loaded and the icon prefers
        // the large image over the small one at 32 device pixels.
        if (IsInAppMenuList)
        {
            if (!HasAppMenuLayout)
                BuildAppMenuLayout();
            LoadAllImages(style, SlotKind.Slot3);
            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
            IconImage = GetCurrentLargeImage() != null ? GetCurrentLargeImage() : GetCurrentSmallImage();
            Style = styler[XMenuStyles.MenuSplit];
            SplitButton.Style = styler[XMenuStyles.MenuSplitButton];
            CheckButton.Style = styler[XMenuStyles.MenuSplitDropDown];
            MenuDock.Style = styler[XCommonStyles.SpreadContents];
            ImageRow.Style = styler[XMenuStyles.MenuToggleImageCell];
            int h;
            h = DpiHelper.ToDevice(32);
            ImageRow.Size = ImageRow.Style.Inflate(h, h);
            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            IconElement.Size = IconElement.Style.Inflate(h, h);
            LabelRow.Style = styler[XMenuStyles.MenuLabelCell];
            LabelElement.Style = styler[XMenuStyles.LabelText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            ArrowRow.Style = styler[XMenuStyles.SubmenuArrowCell];
            ArrowRow.Size = new System.Drawing.Size(-1, -1);
            DropDownArrowElement.Style = styler[XMenuStyles.SubmenuArrowElement];
            DropDownArrowElement.Size = style.GlyphSet.GetSize(StyleGlyph.SubmenuArrow);
            return;
        }

        if (IsLargeMenuEntry)
        {
            if (!HasAppSubMenuLayout)
                BuildAppSubMenuLayout();
            LoadAllImages(style, SlotKind.Slot3);
            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
            IconImage = GetCurrentLargeImage() != null ? GetCurrentLargeImage() : GetCurrentSmallImage();
            Style = styler[XMenuStyles.MenuSplit];
            SplitButton.Style = styler[XMenuStyles.MenuSplitButton];
            CheckButton.Style = styler[XMenuStyles.MenuSplitDropDown];
            // The description paragraph is rebuilt only when TextValue differs from the last text
            // copied in.
            if (TextValue != lastDescription)
            {
                DescriptionParagraph.Children.Clear();
                DescriptionParagraph.AddText(TextValue);
                this.lastDescription = TextValue;
            }

            // Inside a ColumnPanel the entry takes the column's width, so every entry in the
            // column gets the same width.
            if (Parent is C1.Framework.ColumnPanel)
                Width = Parent.Width;
            MenuDock.Style = styler[XCommonStyles.SpreadContents];
            this.SubmenuDock.Style = styler[XCommonStyles.SpreadContents];
            ImageRow.Style = styler[XMenuStyles.MenuToggleImageCell];
            int i;
            i = DpiHelper.ToDevice(32);
            ImageRow.Size = ImageRow.Style.Inflate(i, i);
            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            IconElement.Size = IconElement.Style.Inflate(i, i);
            LabelRow.Style = styler[XMenuStyles.LargeLabelCell];
            LabelElement.Style = styler[XMenuStyles.BoldText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.MenuBoldFontHeight);
            DescriptionRow.Style = styler[XMenuStyles.DescriptionCell];
            DescriptionParagraph.Style = styler[XMenuStyles.DescriptionElement];
            ArrowRow.Style = styler[XMenuStyles.SubmenuArrowCell];
            ArrowRow.Size = new System.Drawing.Size(-1, -1);
            DropDownArrowElement.Style = styler[XMenuStyles.SubmenuArrowElement];
            DropDownArrowElement.Size = style.GlyphSet.GetSize(StyleGlyph.SubmenuArrow);
            return;
        }

        if (IsInDropDownMenu)
        {
            // Drop-down menus reuse the layout flagged by fj_ once it is built and size the icon
            // cell at 16 device pixels.
            if (!fj_)
                BuildDropDownLayout();
            LoadAllImages(style, SlotKind.Slot3);
            PrepareLayout();
            Style = styler[XMenuStyles.MenuSplit];
            SplitButton.Style = styler[XMenuStyles.MenuSplitButton];
            CheckButton.Style = styler[XMenuStyles.MenuSplitDropDown];
            MenuDock.Style = styler[XCommonStyles.SpreadContents];
            ImageRow.Style = styler[XMenuStyles.MenuToggleImageCell];
            int j;
            j = DpiHelper.ToDevice(16);
            ImageRow.Size = ImageRow.Style.Inflate(j, j);
            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            IconElement.Size = IconElement.Style.Inflate(j, j);
            LabelRow.Style = styler[XMenuStyles.MenuLabelCell];
            LabelElement.Style = styler[XMenuStyles.LabelText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            ArrowRow.Style = styler[XMenuStyles.SubmenuArrowCell];
            ArrowRow.Size = new System.Drawing.Size(-1, -1);
            DropDownArrowElement.Style = styler[XMenuStyles.SubmenuArrowElement];
            DropDownArrowElement.Size = style.GlyphSet.GetSize(StyleGlyph.SubmenuArrow);
            return;
        }

        if (IsInQat)
        {
            LoadAllImages(style, SlotKind.Slot0);
            Height = style.ConstSet[StyleConst.QatItemHeight];
            Style = styler[XElementStyles.SmallSplit];
            SplitButton.Style = styler[XElementStyles.SmallSplitButton];
            CheckButton.Style = styler[XElementStyles.SmallSplitDropDown];
            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            int k;
            k = DpiHelper.ToDevice(16);
            IconElement.Size = IconElement.Style.Inflate(k, k);
            PrepareLayout();
            LabelElement.Style = styler[XQatStyles.QatText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            // In the QAT the caption shows only when there is no icon. The tooltip is refreshed
            // from the caption when it was generated before or is empty, so it follows caption
            // changes without replacing a user-set one.
            LabelElement.Visible = IconImage == null;
            DropDownArrowElement.Style = styler[XCommonStyles.DropDownArrow];
            DropDownArrowElement.Width = DropDownArrowElement.Style.InflateWidth(style.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
            DropDownArrowElement.Height = LabelElement.Height;
            if (ToolTipFromLabel || ToolTip.Length == 0)
            {
                ToolTip = DpiHelper.RemoveAccessKeyMarkers(Text);
                ToolTipFromLabel = true;
            }

            return;
        }

        if (HasSeparatorChild)
        {
            // Elements with a separator child get the status-bar tree, Slot4 images and the status
            // bar height.
            if (!HasStatusBarLayout)
                BuildStatusBarLayout();
            LoadAllImages(style, SlotKind.Slot4);
            Height = style.ConstSet[StyleConst.StatusBarHeight];
            Style = styler[XStatusBarStyles.StatusSplit];
            SplitButton.Style = styler[XStatusBarStyles.StatusSplitButton];
            CheckButton.Style = styler[XStatusBarStyles.StatusSplitDropDown];
            IconElement.Style = styler[XCommonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            int l;
            l = DpiHelper.ToDevice(16);
            IconElement.Size = IconElement.Style.Inflate(l, l);
            LabelRow.Style = styler[XCommonStyles.SpreadContents];
            TextRow.Style = styler[XCommonStyles.SpreadContents];
            C1.Win.C1Ribbon.C1StatusBar statusBar;
            statusBar = Element2.Renderer as C1.Win.C1Ribbon.C1StatusBar;
            // A status bar in compact mode uses the hot-key text style for the caption.
            if (statusBar != null && statusBar.CompactMode)
                LabelElement.Style = styler[XCommonStyles.OuterTextWithHotKey];
            else
                LabelElement.Style = styler[XCommonStyles.OuterText];
            LabelElement.Height = LabelElement.Style.InflateHeight(styler.TextFontHeight);
            DropDownArrowElement.Style = styler[XCommonStyles.OuterDropDownArrow];
            DropDownArrowElement.Width = DropDownArrowElement.Style.InflateWidth(style.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
            DropDownArrowElement.Height = LabelElement.Height;
            PrepareLayout();
            return;
        }
    }

    /// <summary>
    /// Theme-path counterpart of AcceptsStyleRequest, with the same three outcomes and the same
    /// conditions; it returns true on every path.
    /// </summary>
    internal override bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet theme)
    {
        bool useSmallImage;
        C1.Framework.Style buttonStyle;
        C1.Framework.Style dropDownStyle;
        useSmallImage = (flags & LayoutFlags.g) != 0;
        if (GroupSizingMode == C1.Win.C1Ribbon.SupportedGroupSizing.LargeImageOnly)
            useSmallImage = false;
        if (ToolTipFromLabel)
        {
            ToolTip = string.Empty;
            ToolTipFromLabel = false;
        }

        if (TextImageRelation != C1.Win.C1Ribbon.TextImageRelation.Automatic)
        {
            if (LargeImage != null || SmallImage != null)
            {
                if (SmallImage == null || (flags & LayoutFlags.h) == 0 || GroupSizingMode != C1.Win.C1Ribbon.SupportedGroupSizing.Automatic)
                {
                    IsSelectable = false;
                    Style = theme[RibbonStyles.OuterElement].Clone();
                    buttonStyle = null;
                    dropDownStyle = null;
                    if (TextImageRelation == C1.Win.C1Ribbon.TextImageRelation.ImageBeforeText)
                    {
                        Orientation = System.Windows.Forms.Orientation.Horizontal;
                        // SetLabelWrapped(false, true) keeps the caption in a visible label; the
                        // vertical branch wraps it into TextElement instead.
                        SetLabelWrapped(false, true);
                        buttonStyle = GetNormalStyle(theme[RibbonStyles.SmallSplitButton]);
                        dropDownStyle = GetNormalStyle(theme[RibbonStyles.SmallSplitDropDown]);
                        if (SplitButton.IsHot)
                        {
                            Style.BackImage = theme.PlainButton;
                        }

                        // When the drop-down part is hot or pressed, the outer background and the
                        // main part get the light-hot images.
                        if (CheckButton.IsHot || CheckButton.IsPressed)
                        {
                            Style.BackImage = theme.PlainButton;
                            buttonStyle.BackImage = theme.SplitButtonAltLightHot;
                        }
                    }
                    else
                    {
                        Orientation = System.Windows.Forms.Orientation.Vertical;
                        SetLabelWrapped(true, false);
                        buttonStyle = GetNormalStyle(theme[RibbonStyles.LargeSplitButton]);
                        dropDownStyle = GetNormalStyle(theme[RibbonStyles.LargeSplitDropDown]);
                        if (SplitButton.IsHot)
                        {
                            Style.BackImage = theme.PlainBackground;
                            dropDownStyle.BackImage = theme.SplitLargeDropDownLightHot;
                        }

                        if (CheckButton.IsHot || CheckButton.IsPressed)
                        {
                            Style.BackImage = theme.PlainBackground;
                            buttonStyle.BackImage = theme.SplitButtonLightHot;
                        }

                        // The padding is copied into the Hot, Pressed and Disabled variants, so
                        // the content does not shift when the state changes.
                        buttonStyle.Padding = DpiHelper.ToDeviceThicknessSides(2, 1, 2, 0);
                        buttonStyle.Hot.Padding = buttonStyle.Padding;
                        buttonStyle.Pressed.Padding = buttonStyle.Padding;
                        buttonStyle.Disabled.Padding = buttonStyle.Padding;
                        // TextElement reuses the label's style when there is one, so both caption
                        // lines render alike.
                        if (LabelElement.Style != null)
                        {
                            TextElement.Style = LabelElement.Style;
                        }
                    }

                    SplitButton.Style = buttonStyle;
                    CheckButton.Style = dropDownStyle;
                    if (LargeImage != null)
                    {
                        if (SmallImage == null || !useSmallImage)
                        {
                            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
                            IconElement.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
                            IconImage = GetCurrentLargeImage();
                            IconElement.Style = theme[RibbonStyles.ImageLeftText + (IsOverflowing ? 1 : 0)];
                            return true;
                        }
                    }

                    IconElement.Size = DpiHelper.ToDeviceSize(16, 16);
                    IconImage = GetCurrentSmallImage();
                    IconElement.Style = theme[RibbonStyles.ImageLeftText + (IsOverflowing ? 1 : 0)];
                    return true;
                }
            }
        }

        if (LargeImage != null)
        {
            if (SmallImage == null || !useSmallImage)
            {
                IsSelectable = true;
                Style = theme[RibbonStyles.LargeButtonOuter].Clone();
                SplitButton.Style = GetNormalStyle(theme[RibbonStyles.LargeSplitButton]);
                CheckButton.Style = GetNormalStyle(theme[RibbonStyles.LargeSplitDropDown]);
                if (SplitButton.IsHot)
                {
                    Style.BackImage = theme.PlainBackground;
                    CheckButton.Style.BackImage = theme.SplitLargeDropDownLightHot;
                }

                if (CheckButton.IsHot || CheckButton.IsPressed)
                {
                    Style.BackImage = theme.PlainBackground;
                    SplitButton.Style.BackImage = theme.SplitButtonLightHot;
                }

                // The label is wrapped when HasSmallImage is set, and shown as a label otherwise.
                SetLabelWrapped(HasSmallImage, true);
                IconElement.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
                IconElement.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
                IconImage = GetCurrentLargeImage();
                IconElement.Style = theme[RibbonStyles.ImageLeftText + (IsOverflowing ? 1 : 0)];
                return true;
            }
        }

        IsSelectable = false;
        Orientation = System.Windows.Forms.Orientation.Horizontal;
        Style = theme[RibbonStyles.OuterElement].Clone();
        SplitButton.Style = GetNormalStyle(theme[RibbonStyles.SmallSplitButton]);
        CheckButton.Style = GetNormalStyle(theme[RibbonStyles.SmallSplitDropDown]);
        if (SplitButton.IsHot)
        {
            Style.BackImage = theme.PlainButton;
        }

        if (CheckButton.IsHot || CheckButton.IsPressed)
        {
            Style.BackImage = theme.PlainButton;
            SplitButton.Style.BackImage = theme.SplitButtonAltLightHot;
        }

        // The label is hidden only when the LayoutFlags.h bit is set, a small image exists and the
        // sizing mode is Automatic; a hidden label gets a caption-derived tooltip if none is set.
        SetLabelWrapped(false, (flags & LayoutFlags.h) == 0 || SmallImage == null || GroupSizingMode != C1.Win.C1Ribbon.SupportedGroupSizing.Automatic);
        if (!LabelElement.Visible && ToolTip.Length == 0)
        {
            ToolTip = DpiHelper.RemoveAccessKeyMarkers(Text);
            ToolTipFromLabel = true;
        }
        IconElement.Size = DpiHelper.ToDeviceSize(16, 16);
        IconImage = GetCurrentSmallImage();
        IconElement.Style = theme[RibbonStyles.ImageLeftText + (IsOverflowing ? 1 : 0)];
        return true;
    }

    internal override void PropagateLayoutRequest(RibbonThemeSet theme)
    {
        C1.Framework.Style textStyle;
        // Passing a null style skips the style.b adjustments, so the images are loaded and sized
        // only by the code here.
        LoadAllImages(null, SlotKind.Slot1);
        if (!IsInGroup)
            IconImage = GetCurrentLargeImage() != null ? GetCurrentLargeImage() : GetCurrentSmallImage();
        IconElement.Size = new System.Drawing.Size(-1, -1);
        DropDownArrowElement.Size = new System.Drawing.Size(-1, -1);
        // Leaving the styler path clears IsMeasuredOnce, restores SplitButton.IsPressed from
        // IsToggled and sets Height to -1.
        if (IsMeasuredOnce)
        {
            IsMeasuredOnce = false;
            SplitButton.IsPressed = IsToggled;
            Height = -1;
        }

        // Text styles are cloned, so setting FontPadding below does not change the theme's shared
        // styles.
        textStyle = RibbonUtilities.SelectContentStyle(theme, this).Clone();
        LabelElement.Style = textStyle;
        textStyle = theme[RibbonStyles.Content2].Clone();
        TextElement.Style = textStyle;
        if (!IsLargeMenuEntry)
        {
            // Large menu entries keep their own label height; all other contexts use 20 device
            // pixels for both caption lines.
            LabelElement.Height = DpiHelper.ToDevice(20);
            TextElement.Height = DpiHelper.ToDevice(20);
            if (IsStyleResolved)
            {
                LabelElement.Style.FontPadding = true;
                TextElement.Style.FontPadding = true;
            }
        }

        Style = theme[RibbonStyles.OuterElement].Clone();
        // ApplyThemeStyles builds the context tree when it is missing, so LabelRow, MenuDock and
        // ImageRow exist before the branches below use them.
        ApplyThemeStyles(theme);
        LabelElement.UseVisualStyles = false;
        LabelElement.InsetEnabled = false;
        // Status bar: the small icon, the text cell style and the arrow image used on the QAT.
        if (HasSeparatorChild)
        {
            PrepareLayout();
            IconElement.Style = theme[RibbonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            LabelRow.Style = theme[StatusBarStyles.TextCell];
            TextRow.Style = theme[RibbonStyles.Text2ArrowCell];
            DropDownArrowElement.Image = theme.DropDownArrowSplitHotOnQat;
            return;
        }

        if (HasAppMenuLayout)
        {
            ImageRow.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
            ImageRow.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
            MenuDock.Style = theme[RibbonStyles.OuterElement];
            LabelRow.Style = theme[AppMenuStyles.LabelCell];
            IconElement.Style = theme[AppMenuStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);
            ArrowRow.Style = theme[AppMenuStyles.ArrowElement];
            ArrowRow.Size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
            return;
        }

        if (HasAppSubMenuLayout)
        {
            ImageRow.SetFlags(C1.Framework.Element.ElementFlags.Visible, true, false);
            ImageRow.SetFlags(C1.Framework.Element.ElementFlags.Measure, true, false);
            // Same change check as in the styler path, so the description is rebuilt only when it
            // changes.
            if (TextValue != lastDescription)
            {
                DescriptionParagraph.Children.Clear();
                DescriptionParagraph.AddText(TextValue);
                this.lastDescription = TextValue;
            }

            if (Parent is C1.Framework.ColumnPanel)
                Width = Parent.Width;
            MenuDock.Style = theme[RibbonStyles.OuterElement];
            this.SubmenuDock.Style = theme[RibbonStyles.OuterElement];
            LabelRow.Style = GetCheckedStyle(theme[AppSubMenuStyles.LabelCell]);
            DescriptionRow.Style = GetSelectedStyle(theme[AppSubMenuStyles.DescriptionCell]);
            DescriptionParagraph.Style = theme[AppSubMenuStyles.DescriptionElement];
            IconElement.Style = theme[AppSubMenuStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);
            ArrowRow.Style = theme[AppSubMenuStyles.ArrowElement];
            ArrowRow.Size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
            return;
        }

        if (fj_)
        {
            PrepareLayout();
            MenuDock.Style = theme[RibbonStyles.OuterElement];
            IconElement.Style = theme[DropDownStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            LabelRow.Style = theme[DropDownStyles.LabelCell];
            ArrowRow.Style = theme[DropDownStyles.ArrowElement];
            ArrowRow.Size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
            return;
        }

        // The default tree reached this point: a drop-down arrow sized with a margin and the
        // theme's arrow image.
        this.TextRow.Style = theme[RibbonStyles.Text2ArrowCell];
        DropDownArrowElement.Style = theme[RibbonStyles.DropDown];
        DropDownArrowElement.Size = DpiHelper.ScaleSizeWithMargin(RibbonSizes.SplitDropDownArrowSize, 1);
        DropDownArrowElement.Image = theme.DropDownArrow;
        if (!IsInGroup)
        {
            // Outside toolbars the arrow switches to the QAT hot-split image.
            if (!IsInToolBar)
                DropDownArrowElement.Image = theme.DropDownArrowSplitHotOnQat;
            PrepareLayout();
            IconElement.Style = theme[RibbonStyles.TextLeftImage + (IsOverflowing ? 1 : 0)];
            if (IsInQat)
            {
                // In the QAT an icon hides the caption. Without one, the caption uses visual
                // styles and inset only when the QAT sits below the ribbon.
                if (IconImage != null)
                    LabelElement.Visible = false;
                else if (IsQatBelowRibbon)
                {
                    LabelElement.UseVisualStyles = true;
                    LabelElement.InsetEnabled = true;
                }

                if (ToolTipFromLabel || ToolTip.Length == 0)
                {
                    ToolTip = DpiHelper.RemoveAccessKeyMarkers(Text);
                    ToolTipFromLabel = true;
                }

                return;
            }

            if (IsTopToolBarVisible)
            {
                LabelElement.UseVisualStyles = true;
                LabelElement.InsetEnabled = true;
                return;
            }

            if (IsConfigToolBarStyled)
            {
                LabelElement.UseVisualStyles = true;
            }
        }
    }

    /// <summary>
    /// A pending caption split (TextSplitPending) is done once, before layout, so both text parts are measured
    /// with their final text. The flag is cleared first so it is not repeated.
    /// </summary>
    public override void Layout(Graphics graphics)
    {
        // The pending split runs once, before base layout, so both caption parts are measured with
        // their final text; the flag is cleared first so the split is not repeated.
        if (TextSplitPending)
        {
            TextSplitPending = false;
            DpiHelper.SplitTextAcrossElements(graphics, text, LabelElement, TextElement);
        }

        if (!HasAppSubMenuLayout)
        {
            base.Layout(graphics);
        }
        else
        {
            int oldWidth;
            oldWidth = DescriptionParagraph.Width;
            base.Layout(graphics);
            // When the description width changes after a previous layout (old width not 0), the
            // paragraph is marked dirty; the first layout is skipped.
            if (oldWidth != 0 && oldWidth != DescriptionParagraph.Width)
            {
                DescriptionParagraph.SetDirty();
            }
        }
    }

    public override void Render(Graphics graphics, Rectangle bounds)
    {
        // Render performs the same pending split in case it runs before any Layout has done it.
        if (TextSplitPending)
        {
            TextSplitPending = false;
            DpiHelper.SplitTextAcrossElements(graphics, text, LabelElement, TextElement);
        }

        base.Render(graphics, bounds);
    }

    internal override Rectangle GetContentBounds(XView view)
    {
        // Content bounds come from TextElement in wrapped mode and from the label when it is
        // visible; otherwise they are empty.
        Rectangle retVal;
        retVal = Rectangle.Empty;
        if (IsLabelWrapped)
        {
            retVal = view.GetBounds(TextElement);
        }
        else if (LabelElement.Visible)
        {
            retVal = view.GetBounds(LabelElement);
        }

        return retVal;
    }

    internal override C1.Framework.Element GetOwnerElement()
    {
        // The drop-down arrow element is reported as the owner element.
        return DropDownArrowElement;
    }

    protected override void OnStateRefresh()
    {
        // In the three menu layouts the image cell follows the main part's hot state, so it
        // highlights together with the item.
        if (HasAppMenuLayout || HasAppSubMenuLayout || fj_)
        {
            ImageRow.IsHot = SplitButton.IsHot;
        }
    }

    protected override void OnPressedStateChanged()
    {
        // Likewise, the image cell follows the main part's pressed state in the menu layouts.
        if (HasAppMenuLayout || HasAppSubMenuLayout || fj_)
        {
            ImageRow.IsPressed = SplitButton.IsPressed;
        }
    }

    internal override void UpdateHotState()
    {
        // Restyles after the hot state changes, so the brushes picked by the styler or theme path
        // match the new state.
        base.UpdateHotState();
        ActivateDropDown();
    }

    internal override void RaiseClick()
    {
        // The click is raised first. A bordered element then flips its RibbonSplitButton's Pressed
        // value, restyles, and finally calls PerformClick through NotifyOwnerClick.
        InvokeClicked();
        if (IsDrawnWithBorder)
        {
            RibbonSplitButton splitButton = Element2 as RibbonSplitButton;
            if (splitButton != null)
            {
                splitButton.Pressed = !splitButton.Pressed;
            }
        }

        ActivateDropDown();
        NotifyOwnerClick();
    }

    internal override void HideTooltips()
    {
        // The main part's hot state is recomputed from the pointer position before the tooltips
        // are hidden and the element restyled.
        SplitButton.IsHot = RibbonUtilities.IsPointerOverElement(SplitButton);
        base.HideTooltips();
        ActivateDropDown();
    }

    internal override void OnPopupClosed()
    {
        // After the popup closes, the element restyles without the open-popup state and checks
        // whether the mouse has left.
        base.OnPopupClosed();
        ActivateDropDown();
        PollMouseLeft();
    }

    internal virtual void NotifyOwnerClick()
    {
        RibbonSplitButton splitButton;
        // Only a RibbonSplitButton owner gets PerformClick; other owners get nothing.
        splitButton = Element2 as RibbonSplitButton;
        if (splitButton != null)
            splitButton.PerformClick();
    }

    void SetLabelWrapped(bool wrapped, bool labelVisible)
    {
        // No mode change: only visibility is updated, and a wrapped caption always hides the
        // label. Entering wrapped mode first undoes any split, then moves the label text into
        // TextElement. Leaving it moves the text back, empties the second line and requests a new
        // split.
        if (IsLabelWrapped == wrapped)
        {
            LabelElement.Visible = !wrapped & labelVisible;
        }
        else if (wrapped)
        {
            this.ResetTextSplit();
            LabelElement.Visible = false;
            TextElement.Text = LabelElement.Text;
            IsLabelWrapped = true;
        }
        else
        {
            LabelElement.Text = TextElement.Text;
            TextElement.Text = string.Empty;
            LabelElement.Visible = labelVisible;
            IsLabelWrapped = false;
            RequestTextSplit();
        }
    }

    void ApplyRibbonLayout(RibbonStyler styler)
    {
        // Group-only: it forwards the resolved renderer flags to AcceptsStyleRequest.
        if (IsInGroup)
            AcceptsStyleRequest(ResolvedRenderer, styler);
    }

    void ApplyThemeStyles(RibbonThemeSet theme)
    {
        // In a group, AcceptsLayoutRequest does all the work and the rest is skipped. Otherwise
        // the context's tree is built if missing, in the same context order as
        // PropagateStyleRequest, before the main-part (c3) and drop-down (c4) styles are picked.
        if (IsInGroup)
        {
            AcceptsLayoutRequest(ResolvedRenderer, theme);
            return;
        }
        else if (HasSeparatorChild)
        {
            if (!HasStatusBarLayout)
                BuildStatusBarLayout();
        }
        else if (IsInAppMenuList)
        {
            if (!HasAppMenuLayout)
                BuildAppMenuLayout();
        }
        else if (IsLargeMenuEntry)
        {
            if (!HasAppSubMenuLayout)
                BuildAppSubMenuLayout();
        }
        else if (IsInDropDownMenu)
        {
            if (!fj_)
                BuildDropDownLayout();
        }

        C1.Framework.Style c3 = null;
        C1.Framework.Style c4 = null;
        // The foreground brush of ButtonInner, used below to recolour the main part's text when
        // the drop-down part is hot.
        var c5 = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
        Style.BackImage = null;
        if (HasSeparatorChild)
        {
            c3 = GetHotStyle(theme[C1.Win.C1Ribbon.StatusBarStyles.SmallSplitButton]);
            c4 = GetHotStyle(theme[C1.Win.C1Ribbon.StatusBarStyles.SmallSplitDropDown]);
            if (SplitButton.IsHot)
            {
                Style.BackImage = theme.PlainButton;
            }

            if (CheckButton.IsHot || CheckButton.IsPressed)
            {
                Style.BackImage = theme.PlainButton;
                c3.BackImage = theme.SplitButtonAltLightHot;
                c3.Disabled.BackImage = c3.BackImage;
                // Outside the alternative layout, the main part also takes the ButtonInner text
                // brush and is converted to its normal-state style.
                if (!theme.IsAltLayout)
                {
                    c3.ForeBrush = c5;
                    c3 = GetNormalStyle(c3);
                }
            }
        }
        else if (IsInAppMenuList)
        {
            c3 = GetSelectedStyle(theme[AppMenuStyles.SplitButton]);
            c4 = GetSelectedStyle(theme[AppMenuStyles.SplitDropDown]);
            C1.Framework.Style c6;
            // The image cell is the plain one unless the item is bordered or toggled. Then a
            // toggle cell is picked: the disabled plain cell, one with an image, or one without an
            // image for left-to-right or right-to-left. The main part's own Pressed style is
            // cleared in that case.
            if (!IsDrawnWithBorder && !IsToggled)
                c6 = theme[AppMenuStyles.ImageCell];
            else
            {
                c3.Pressed = null;
                if (!ImageRow.IsEnabled && !IsToggled)
                    c6 = theme[AppMenuStyles.ImageCell];
                else if (IconImage != null)
                    c6 = theme[AppMenuStyles.ToggleButtonImageCell];
                else if (!RightToLeft)
                    c6 = theme[AppMenuStyles.ToggleButtonNoImageCell];
                else
                    c6 = theme[AppMenuStyles.ToggleButtonRtlNoImageCell];
            }

            ImageRow.Style = c6;
            if (SplitButton.IsHot)
            {
                Style.BackImage = theme.PlainButton;
            }

            if (CheckButton.IsHot || CheckButton.IsPressed)
            {
                Style.BackImage = theme.PlainButton;
                c3.BackImage = theme.SplitButtonAltLightHot;
                if (IsDrawnWithBorder || IsToggled)
                {
                    // A hot drop-down part on a toggled or bordered item shows the hot-pressed
                    // background in the pressed image cell.
                    c6.Pressed.BackImage = c6.HotPressed.BackImage;
                }
            }
        }
        else if (IsLargeMenuEntry)
        {
            c3 = theme[AppSubMenuStyles.SplitButton].Clone();
            c4 = theme[AppSubMenuStyles.SplitDropDown];
            C1.Framework.Style c7;
            if (!IsDrawnWithBorder && !IsToggled)
                c7 = theme[AppSubMenuStyles.ImageCell];
            else
            {
                c3.Pressed = null;
                if (!ImageRow.IsEnabled && !IsToggled)
                    c7 = theme[AppSubMenuStyles.ImageCell];
                else if (IconImage != null)
                    c7 = theme[AppSubMenuStyles.ToggleButtonImageCell];
                else if (!RightToLeft)
                    c7 = theme[AppSubMenuStyles.ToggleButtonNoImageCell];
                else
                    c7 = theme[AppSubMenuStyles.ToggleButtonRtlNoImageCell];
            }

            ImageRow.Style = c7;
            if (SplitButton.IsHot)
            {
                Style.BackImage = theme.PlainButton;
            }

            if (CheckButton.IsHot || CheckButton.IsPressed)
            {
                Style.BackImage = theme.PlainButton;
                c3.BackImage = theme.SplitButtonAltLightHot;
                if (IsDrawnWithBorder || IsToggled)
                {
                    c7.Pressed.BackImage = c7.HotPressed.BackImage;
                }
            }

            // The outer style's Hot variant is a copy of its current state, so hovering does not
            // change the submenu entry's outer background.
            Style.Hot = Style.Clone();
        }
        else if (IsInDropDownMenu)
        {
            c3 = GetSelectedStyle(theme[DropDownStyles.SplitButton]);
            c4 = GetSelectedStyle(theme[DropDownStyles.SplitDropDown]);
            C1.Framework.Style c8;
            if (!IsDrawnWithBorder && !IsToggled)
                c8 = theme[DropDownStyles.ImageCell];
            else
            {
                c3.Pressed = null;
                if (!ImageRow.IsEnabled && !IsToggled)
                    c8 = theme[DropDownStyles.ImageCell];
                else if (IconImage != null)
                    c8 = theme[DropDownStyles.ToggleButtonImageCell];
                else if (!RightToLeft)
                    c8 = theme[DropDownStyles.ToggleButtonNoImageCell];
                else
                    c8 = theme[DropDownStyles.ToggleButtonRtlNoImageCell];
            }

            ImageRow.Size = DpiHelper.ScaleSize(RibbonSizes.cs);
            // The cell style is cloned, so the BackImage edits below stay local to this element.
            c8 = c8.Clone();
            ImageRow.Style = c8;
            bool c9;
            c9 = false;
            if (SplitButton.IsHot)
            {
                c9 = true;
            }

            if (CheckButton.IsHot || CheckButton.IsPressed)
            {
                c9 = true;
                c3.BackImage = theme.SplitButtonAltLightHot;
                c8.BackImage = null;
                if (IsDrawnWithBorder || IsToggled)
                {
                    c8.Pressed.BackImage = c8.HotPressed.BackImage;
                }
            }

            if (c9)
            {
                Style.BackImage = theme.PlainButton;
                // When the whole element is enabled but its main part is not, the cell's disabled
                // background is cleared unless the item is toggled; a toggled item gets a
                // pressed-disabled image chosen by icon presence and direction.
                if (!SplitButton.Enabled && Enabled)
                {
                    if (!IsDrawnWithBorder && !IsToggled)
                    {
                        c8.Disabled.BackImage = null;
                    }
                    else if (!IsToggled)
                    {
                        c8.Disabled.BackImage = null;
                    }
                    else if (IconImage != null)
                    {
                        c8.Disabled.BackImage = theme.PressedDisabledButton;
                    }
                    else if (!RightToLeft)
                    {
                        c8.Disabled.BackImage = theme.PressedDisabledButtonNoImage;
                    }
                    else
                    {
                        c8.Disabled.BackImage = theme.PressedRtlDisabledButtonNoImage;
                    }
                }
            }
        }
        else if (IsInToolBar)
        {
            if (HasToolBarBorders)
            {
                c3 = GetNormalStyle(theme[RibbonStyles.SmallSplitButton]);
                c4 = GetNormalStyle(theme[RibbonStyles.SmallSplitDropDown]);
                if (SplitButton.IsHot)
                {
                    Style.BackImage = theme.PlainButton;
                }

                if (CheckButton.IsHot || CheckButton.IsPressed)
                {
                    Style.BackImage = theme.PlainButton;
                    c3.BackImage = theme.SplitButtonAltLightHot;
                }
            }
            else
            {
                bool cb;
                bool cc;
                // The neighbour flags pick the segment images: cb selects centre or left pieces
                // for the main part, and cc selects centre or right pieces for the drop-down part.
                // This gives first, middle, last and single outer images, each in a normal and a
                // light-hot form.
                GetNeighbourFlags(out cb, out cc);
                bool cd;
                cd = SplitButton.IsHot;
                if (cb)
                {
                    c3 = GetNormalStyle(theme[ToolBarStyles.SplitButtonCenter]);
                    if (CheckButton.IsHot || CheckButton.IsPressed)
                    {
                        cd = true;
                        c3.BackImage = theme.ToolBarSplitButtonMiddle;
                        c3.Disabled.BackImage = c3.BackImage;
                        c3.ForeBrush = c5;
                    }

                    if (cc)
                    {
                        c4 = GetNormalStyle(theme[ToolBarStyles.SplitDropDownCenter]);
                        Style.BackImage = cd ? theme.ToolBarOuterLightHotMiddle : theme.ToolBarOuterNormalMiddle;
                    }
                    else
                    {
                        c4 = GetNormalStyle(theme[ToolBarStyles.SplitDropDownRight]);
                        Style.BackImage = cd ? theme.ToolBarOuterLightHotLast : theme.ToolBarOuterNormalLast;
                    }
                }
                else
                {
                    c3 = GetNormalStyle(theme[ToolBarStyles.SplitButtonLeft]);
                    if (CheckButton.IsHot || CheckButton.IsPressed)
                    {
                        cd = true;
                        c3.BackImage = theme.ToolBarSplitButtonFirst;
                        c3.Disabled.BackImage = c3.BackImage;
                        c3.ForeBrush = c5;
                    }

                    if (cc)
                    {
                        c4 = GetNormalStyle(theme[ToolBarStyles.SplitDropDownCenter]);
                        Style.BackImage = cd ? theme.ToolBarOuterLightHotFirst : theme.ToolBarOuterNormal;
                    }
                    else
                    {
                        c4 = GetNormalStyle(theme[ToolBarStyles.SplitDropDownRight]);
                        Style.BackImage = cd ? theme.ToolBarOuterLightHotSingle : theme.ToolBarOuterNormalSingle;
                    }
                }
            }
        }
        else if (IsInCustomizableArea)
        {
            c3 = GetHotStyle(theme[OuterStyles.SplitButton]);
            // With the QAT below the ribbon or the top toolbar visible, the main part takes the
            // ButtonInner text brush in its normal-state style.
            if (IsQatBelowRibbon || IsTopToolBarVisible)
            {
                c3.ForeBrush = c5;
                c3 = GetNormalStyle(c3);
            }

            if (CheckButton.IsHot || CheckButton.IsPressed)
            {
                Style.BackImage = theme.ToolBarOuterLightHotSingle;
                c3.BackImage = theme.ToolBarSplitButtonFirst;
                c3.Disabled.BackImage = c3.BackImage;
                if (!theme.IsAltLayout)
                {
                    c3.ForeBrush = c5;
                    c3 = GetNormalStyle(c3);
                }
            }

            c4 = GetHotStyle(theme[OuterStyles.SplitDropDown]);
            if (SplitButton.IsHot)
            {
                Style.BackImage = theme.ToolBarOuterLightHotSingle;
            }

            if (IsInQat)
            {
                // In the QAT the main part gets fixed padding, copied into each state so the
                // content does not shift.
                c3.Padding = DpiHelper.ToDeviceThicknessSides(4, 1, 3, 1);
                c3.Hot.Padding = c3.Padding;
                c3.Pressed.Padding = c3.Padding;
                c3.Disabled.Padding = c3.Padding;
            }
        }

        // If no context branch matched, both parts get a null style here.
        SplitButton.Style = c3;
        CheckButton.Style = c4;
    }

    void ClearLayout()
    {
        // Empties every container and clears the four layout flags, so only one Build*Layout
        // result is active at a time. The panel objects themselves are kept until a builder
        // replaces them.
        Children.Clear();
        SplitButton.Children.Clear();
        CheckButton.Children.Clear();
        this.TextRow.Children.Clear();
        if (LabelRow != null)
        {
            LabelRow.Children.Clear();
        }

        if (MenuDock != null)
        {
            MenuDock.Children.Clear();
        }

        if (this.SubmenuDock != null)
        {
            this.SubmenuDock.Children.Clear();
        }

        if (ImageRow != null)
        {
            ImageRow.Children.Clear();
        }

        if (DescriptionRow != null)
        {
            DescriptionRow.Children.Clear();
        }

        if (ArrowRow != null)
        {
            ArrowRow.Children.Clear();
        }

        HasStatusBarLayout = false;
        HasAppMenuLayout = false;
        HasAppSubMenuLayout = false;
        fj_ = false;
    }

    void BuildStatusBarLayout()
    {
        ClearLayout();
        // Status-bar tree: SplitButton = [IconElement, LabelRow = [LabelElement]] and CheckButton
        // = [TextRow = [TextElement, arrow]]; the icon starts hidden.
        LabelRow = new C1.Framework.RowPanel();
        this.Children.Add(SplitButton);
        this.Children.Add(CheckButton);
        CheckButton.Children.Add(this.TextRow);
        LabelRow.Children.Add(LabelElement);
        this.TextRow.Children.Add(TextElement);
        this.TextRow.Children.Add(DropDownArrowElement);
        SplitButton.Children.Add(IconElement);
        SplitButton.Children.Add(LabelRow);
        IconElement.Visible = false;
        HasStatusBarLayout = true;
    }

    void BuildAppMenuLayout()
    {
        ClearLayout();
        // App menu tree: MenuDock holds CheckButton docked right (arrow cell) and SplitButton
        // filling the rest (image cell, then label cell).
        MenuDock = new C1.Framework.DockPanel();
        ImageRow = new C1.Framework.RowPanel();
        LabelRow = new C1.Framework.RowPanel();
        ArrowRow = new C1.Framework.RowPanel();
        ImageRow.Children.Add(IconElement);
        LabelRow.Children.Add(LabelElement);
        SplitButton.Children.Add(ImageRow);
        SplitButton.Children.Add(LabelRow);
        ArrowRow.Children.Add(DropDownArrowElement);
        CheckButton.Children.Add(ArrowRow);
        Children.Add(MenuDock);
        MenuDock.AddChild(CheckButton, System.Windows.Forms.DockStyle.Right);
        MenuDock.AddChild(SplitButton, System.Windows.Forms.DockStyle.Fill);
        IconElement.Visible = true;
        // Bordered or toggled items carry the element's pressed state onto the image cell when the
        // tree is built.
        if (IsDrawnWithBorder || IsToggled)
            ImageRow.IsPressed = IsPressed;
        HasAppMenuLayout = true;
    }

    void BuildAppSubMenuLayout()
    {
        ClearLayout();
        // Submenu-entry tree: SubmenuDock puts the image cell on the left, the bold label on top
        // and the description filling the rest, all inside SplitButton; MenuDock puts the arrow
        // part on the right.
        MenuDock = new C1.Framework.DockPanel();
        ImageRow = new C1.Framework.RowPanel();
        LabelRow = new C1.Framework.RowPanel();
        ArrowRow = new C1.Framework.RowPanel();
        DescriptionRow = new C1.Framework.RowPanel();
        DescriptionParagraph = new C1.Framework.ParagraphElement();
        this.SubmenuDock = new C1.Framework.DockPanel();
        ImageRow.Children.Add(IconElement);
        LabelRow.Children.Add(LabelElement);
        DescriptionRow.Children.Add(DescriptionParagraph);
        this.SubmenuDock.AddChild(ImageRow, System.Windows.Forms.DockStyle.Left);
        this.SubmenuDock.AddChild(LabelRow, System.Windows.Forms.DockStyle.Top);
        this.SubmenuDock.AddChild(DescriptionRow, System.Windows.Forms.DockStyle.Fill);
        SplitButton.Children.Add(this.SubmenuDock);
        ArrowRow.Children.Add(DropDownArrowElement);
        CheckButton.Children.Add(ArrowRow);
        Children.Add(MenuDock);
        MenuDock.AddChild(CheckButton, System.Windows.Forms.DockStyle.Right);
        MenuDock.AddChild(SplitButton, System.Windows.Forms.DockStyle.Fill);
        IconElement.Visible = true;
        if (IsDrawnWithBorder || IsToggled)
            ImageRow.IsPressed = IsPressed;
        HasAppSubMenuLayout = true;
    }

    void BuildDropDownLayout()
    {
        ClearLayout();
        // Drop-down menu tree, built like the app menu tree; fj_ marks it as built, and
        // ClearLayout clears that mark.
        MenuDock = new C1.Framework.DockPanel();
        ImageRow = new C1.Framework.RowPanel();
        LabelRow = new C1.Framework.RowPanel();
        ArrowRow = new C1.Framework.RowPanel();
        ImageRow.Children.Add(IconElement);
        LabelRow.Children.Add(LabelElement);
        SplitButton.Children.Add(ImageRow);
        SplitButton.Children.Add(LabelRow);
        ArrowRow.Children.Add(DropDownArrowElement);
        CheckButton.Children.Add(ArrowRow);
        Children.Add(MenuDock);
        MenuDock.AddChild(CheckButton, System.Windows.Forms.DockStyle.Right);
        MenuDock.AddChild(SplitButton, System.Windows.Forms.DockStyle.Fill);
        IconElement.Visible = true;
        if (IsDrawnWithBorder || IsToggled)
            ImageRow.IsPressed = IsPressed;
        fj_ = true;
    }
}
