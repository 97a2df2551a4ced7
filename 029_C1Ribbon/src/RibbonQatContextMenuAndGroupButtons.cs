/*
 * Holds the ribbon's shared popup menu together with the button that stands in for a collapsed
 * group and the group's dialog-launcher button. The menu either lists quick access toolbar
 * commands for one element (add or remove it, move the toolbar above or below, minimize the
 * ribbon) or the ribbon's own context menu items. Each show fills ItemMenu, sets
 * PopupWindow.SuppressDismiss and opens the popup through IsPopupOpen. ResetMenu undoes that state
 * before a new show and when the popup closes. Both buttons take their look from a RibbonStyler or
 * a RibbonThemeSet, and UpdateStyle picks brushes, colors and glyphs by state.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

using C1.Win.C1Ribbon;
using C1.Win.C1Ribbon.Localization;
using C1.Framework;

internal partial class RibbonQatContextMenu : RibbonButton3 {
	/// <summary>
	/// Builds the four menu entries once, and each show only picks which of them go into ItemMenu.
	/// The click handlers are attached to each button's HasVisibleChildren event. The separator has
	/// none.
	/// </summary>
	internal RibbonQatContextMenu(IRibbonElement owner) : base(owner) {
		this.addRemoveButton = new RibbonButtonElement(owner);
		this.addRemoveButton.HasVisibleChildren += this.OnAddRemoveClick;
		this.positionButton = new RibbonButtonElement(owner);
		this.positionButton.HasVisibleChildren += this.OnPositionClick;
		this.separator = new SeparatorItem(owner);
		this.minimizeButton = new CheckItemButton(owner);
		this.minimizeButton.HasVisibleChildren += this.OnMinimizeClick;
		this.minimizeButton.Text = Strings.RibbonCustomization.MinimizeRibbon;
	}

	/// <summary>
	/// The menu itself is never offered for the quick access toolbar, never kept there, has no
	/// drop-down content and never collapses.
	/// </summary>
	internal override bool CanBeAddedToQat {
		get {
			return false;
		}
	}

	internal override bool IsAlwaysInQat {
		get {
			return false;
		}
	}

	internal override bool HasDropDownContent() {
		return false;
	}

	internal override bool IsCollapsible() {
		return false;
	}

	internal Point AnchorPoint {
		get {
			return this.anchorPoint;
		}
	}

	internal Control ContextControl {
		get {
			return this.contextControl;
		}
	}

	internal bool IsRibbonCollapsed2 {
		get {
			return this.isCollapsed;
		}
	}

	/// <summary>
	/// Returns the control the menu was shown for. When none was stored but a target exists, it
	/// falls back to the host control of the target's surface. It returns null when both are unset.
	/// </summary>
	internal Control ClosePopupWindow() {
		if (this.hostControl == null && this.target != null) {
			return this.target.Surface.HostControl;
		}
		return this.hostControl;
	}

	/// <summary>
	/// Order matters here. ResetMenu first closes any menu still showing and clears
	/// SuppressDismiss, so a SuppressDismiss that is still set afterwards belongs to another popup,
	/// and nothing is shown. fromQat turns the entry into Remove, and onQatArea replaces it with
	/// the above/below toggle.
	/// </summary>
	internal void ShowQatMenu(IRibbonElement element, bool fromQat, bool onQatArea, Point location, Control control) {
		this.ResetMenu(true);
		if (PopupWindow.SuppressDismiss) {
			return;
		}
		this.target = element;
		this.hostControl = control;
		// Cleared so that a toolbar entry found by an earlier show is never the one removed by
		// this menu's add/remove click.
		this.qatItem = null;

		C1Ribbon ribbon = (C1Ribbon)this.Element2;
		bool hasQatEntries = true;
		this.ItemMenu.Items.Clear();
		// A hidden toolbar gives no toolbar entries. With AllowMinimize also off, the menu stays
		// empty and the method returns below.
		if (ribbon.Qat.Visible == false) {
			hasQatEntries = false;
		} else {
			if (onQatArea) {
				this.positionButton.Text = ribbon.Qat.BelowRibbon ? Strings.RibbonCustomization.ShowQatAboveRibbon : Strings.RibbonCustomization.ShowQatBelowRibbon;
				this.ItemMenu.Items.Add(this.positionButton);
			} else {
				int index = -1;
				RibbonQatItemCollection qatItems = ribbon.Qat.Items;
				bool canAdd = true;
				if (element is RibbonItem) {
					// A group button on the toolbar is judged by the group it stands for.
					if (element is RibbonQatGroupButton) {
						canAdd = ((RibbonQatGroupButton)element).InnerGroup.CanBeAddedToQat;
					} else {
						canAdd = ((RibbonItem)element).CanBeAddedToQat;
					}
					// index is the element's position among the toolbar items. It is -1 when the
					// element is not there or is neither an item nor a group. A hit keeps that
					// toolbar entry for removal.
					index = qatItems.IndexOf((RibbonItem)element);
				} else if (element is RibbonGroup) {
					canAdd = ((RibbonGroup)element).CanBeAddedToQat;
					index = qatItems.IndexOf((RibbonGroup)element);
				}
				if (index >= 0) {
					this.qatItem = qatItems[index];
				}

				this.addRemoveButton.Text = !fromQat ? Strings.RibbonCustomization.AddToQat : Strings.RibbonCustomization.RemoveFromQat;
				// Operator precedence reads this as canAdd && ((qatItem == null) | fromQat).
				// Example: an addable item already on the toolbar, right-clicked on its tab, gives
				// true && (false | false), so Add is disabled.
				this.addRemoveButton.Enabled = canAdd && this.qatItem == null | fromQat;
				this.ItemMenu.Items.Add(this.addRemoveButton);
			}
		}
		if (ribbon.AllowMinimize) {
			// The separator is added only when a toolbar entry comes before the minimize entry.
			if (hasQatEntries) {
				this.ItemMenu.Items.Add(this.separator);
			}

			// The check mark mirrors whether the owning panel is hidden right now.
			this.minimizeButton.IsChecked = this.RibbonPanelOwner.IsHidden;
			this.ItemMenu.Items.Add(this.minimizeButton);
		} else if (!hasQatEntries) {
			// With no entries at all, it returns before SuppressDismiss is set, so no popup opens.
			return;
		}

		this.anchorPoint = location;
		this.contextControl = null;
		// isCollapsed, exposed as IsRibbonCollapsed2, takes the ribbon's right-to-left layout flag
		// here. ShowContextMenu stores its collapsed argument instead.
		this.isCollapsed = ribbon.IsRightToLeftLayout;
		// SuppressDismiss stays set while this menu shows and is cleared only in ResetMenu.
		// IsPopupOpen is set last, after every value the popup reads has been stored.
		PopupWindow.SuppressDismiss = true;
		this.isContextMenu = false;
		this.isShowing = true;
		base.IsPopupOpen = true;
	}

	/// <summary>
	/// Shows the ribbon's own context menu items instead of toolbar commands. control is kept as
	/// ContextControl and collapsed as IsRibbonCollapsed2.
	/// </summary>
	internal void ShowContextMenu(Control control, Point location, bool collapsed) {
		this.ResetMenu(true);
		if (PopupWindow.SuppressDismiss) {
			return;
		}

		C1Ribbon ribbon = (C1Ribbon)this.Element2;

		this.hostControl = ribbon;
		this.anchorPoint = location;
		this.contextControl = control;
		this.isCollapsed = collapsed;
		// The popup event is raised before ContextMenuItems is read, so item changes made by its
		// handlers are included.
		ribbon.RaiseContextMenuPopup();
		this.ItemMenu.Items.Clear();
		foreach (RibbonItem item in ribbon.ContextMenuItems) {
			if (item.Visible) {
				this.ItemMenu.Items.Add(item.Elem);
			}
		}
		// With no visible items, the collapse event is raised at once to pair the popup event, and
		// nothing opens.
		if (this.ItemMenu.Items.Count == 0) {
			ribbon.RaiseContextMenuCollapse();

			return;
		}
		// This flag tells ResetMenu to raise the collapse event when this menu goes away.
		this.isContextMenu = true;
		PopupWindow.SuppressDismiss = true;
		this.isShowing = true;
		base.IsPopupOpen = true;
	}

	internal override PopupWindow CreatePopupWindow() {
		return new ContextMenuPopup(this);
	}

	/// <summary>
	/// The window is already closing here, so ResetMenu is told not to close the active popup
	/// again.
	/// </summary>
	internal override void OnPopupClosed() {
		base.OnPopupClosed();
		this.ResetMenu(false);
	}

	/// <summary>
	/// Does nothing unless a menu is showing. Because isShowing is cleared first, any nested call
	/// made while the active popup closes also returns at once.
	/// </summary>
	private void ResetMenu(bool closeActivePopup) {
		if (this.isShowing) {
			this.isShowing = false;
			if (closeActivePopup && PopupWindow.ActivePopup != null) {
				PopupWindow.ActivePopup.CloseOnUiThread();
			}
			PopupWindow.SuppressDismiss = false;
			this.ItemMenu.Items.Clear();
			if (this.isContextMenu) {
				this.isContextMenu = false;
				((C1Ribbon)this.Element2).RaiseContextMenuCollapse();
			}
		}
	}

	/// <summary>
	/// If the element was found on the toolbar when the menu opened, that toolbar entry is removed
	/// and disposed. Otherwise the target is added as an item or a group. For other target types,
	/// only the layout refresh runs.
	/// </summary>
	private void OnAddRemoveClick(object sender, EventArgs e) {
		C1Ribbon ribbon = (C1Ribbon)this.Element2;
		if (this.qatItem != null) {
			ribbon.Qat.Items.RemoveItemInstance(this.qatItem);
			this.qatItem.Dispose();
		} else if (this.target is RibbonItem) {
			ribbon.Qat.Items.Add((RibbonItem)this.target);
		} else if (this.target is RibbonGroup) {
			ribbon.Qat.Items.Add((RibbonGroup)this.target);
		}
		ribbon.RootElementLazy.RefreshLayout();
	}

	private void OnPositionClick(object sender, EventArgs e) {
		// Element2.Renderer is cast directly, so the null check only covers a null renderer.
		C1Ribbon ribbon = (C1Ribbon)this.Element2.Renderer;
		if (ribbon != null) {
			ribbon.Qat.BelowRibbon = !ribbon.Qat.BelowRibbon;
		}
	}

	private void OnMinimizeClick(object sender, EventArgs e) {
		C1Ribbon ribbon = (C1Ribbon)this.Element2.Renderer;
		if (ribbon != null && ribbon.AllowMinimize) {
			// Any open popup is closed before the ribbon is minimized or restored.
			if (PopupWindow.ActivePopup != null) {
				PopupWindow.ActivePopup.CloseOnUiThread();
			}
			ribbon.RootElementLazy.ToggleMinimized();
		}
	}

	private RibbonButtonElement addRemoveButton;
	private RibbonButtonElement positionButton;
	private CheckItemButton minimizeButton;
	private SeparatorItem separator;
	private Point anchorPoint;
	private Control contextControl;
	private bool isCollapsed;
	private bool isContextMenu;
	private bool isShowing;
	private IRibbonElement target;
	private RibbonItem qatItem;
	private Control hostControl;
}

internal partial class GroupButtonElement : DropDownElementBase {
	internal GroupButtonElement(IRibbonElement owner) : base(owner) {
	}

	/// <summary>
	/// Stacks the image, the first text line, and a row holding the second text line and the
	/// drop-down arrow, one above another, inside CheckButton.
	/// </summary>
	protected override void CreateChildren() {
		base.CreateChildren();

		this.imageElement = new C1.Framework.ImageElement();
		this.textElement = new TextElement();
		this.arrowElement = new ImageElement();
		this.subTextElement = new TextElement();
		this.textRow = new C1.Framework.RowPanel();
		CheckButton.Orientation = System.Windows.Forms.Orientation.Vertical;
		CheckButton.Children.Add(this.imageElement);
		CheckButton.Children.Add(this.textElement);
		CheckButton.Children.Add(this.textRow);
		this.Children.Add(CheckButton);
		this.textRow.Children.Add(this.subTextElement);
		this.textRow.Children.Add(this.arrowElement);
	}

	/// <summary>
	/// Puts the group element into the drop-down content and leaves the second line empty. The text
	/// split needs a Graphics, so it waits for the next Layout or Render.
	/// </summary>
	internal void Bind(RibbonGroupElement group) {
		this.groupElement = group;
		Elements.Children.Add(group);

		this.textElement.Text = group.Text;
		this.subTextElement.Text = string.Empty;

		TextSplitPending = true;
		this.NotifyPressedChanged();
		base.Visible = group.Visible;
	}

	internal override bool IsAlwaysInQat {
		get {
			return false;
		}
	}

	/// <summary>
	/// Returns empty while hidden. Otherwise it returns the group's key tip, or, when that is
	/// empty, a mnemonic taken from the group text.
	/// </summary>
	internal override string GetToolTipContent() {
		string text = string.Empty;
		if (base.IsVisible) {
			text = this.groupElement.KeyTip;
			if (text.Length == 0) {
				text = RibbonUtilities.GetMnemonicFromText(this.groupElement.Text);
			}
		}
		return text;
	}

	/// <summary>
	/// Centers size horizontally in bounds and puts its top a third of its height above the bottom
	/// edge, one pixel higher than the launcher does. Example: X 10, width 60, bottom 100 and size
	/// 20×18 give x = (60 − 20) / 2 + 10 = 30 and y = 100 − 6 − 1 = 93.
	/// </summary>
	internal override Point ComputeOffset(System.Drawing.Size size, Rectangle bounds) {
		int x = (bounds.Width - size.Width) / 2 + bounds.X;
		int y = bounds.Bottom - size.Height / 3 - 1;

		return new Point(x, y);
	}

	internal override string GetKeyTipText() {
		return this.groupElement.KeyTip;
	}

	internal override string GetFallbackText() {
		return this.groupElement.Text;
	}

	internal override void CollectEntries(List<AccessibleChild> children) {
		this.groupElement.CollectChildren(children);
	}

	protected override AccessibleRole AccessibilityRole {
		get {
			return AccessibleRole.ButtonDropDownGrid;
		}
	}

	protected override string AccessibleNameText {
		get {
			return DpiHelper.RemoveAccessKeyMarkers(this.groupElement.Text);
		}
	}

	internal RibbonGroupElement ButtonData {
		get {
			return this.groupElement;
		}
	}

	/// <summary>
	/// The tooltip is the group's Description2, or the group text without access-key markers when
	/// that is empty.
	/// </summary>
	internal void NotifyPressedChanged() {
		string toolTip = this.groupElement.Description2;

		if (toolTip.Length == 0) {
			toolTip = DpiHelper.RemoveAccessKeyMarkers(this.groupElement.Text);
		}
		this.ToolTip = toolTip;
	}

	internal override RibbonPanelBase CreateElementGroup() {
		return new RibbonGroupPanel(this);
	}

	internal override PopupWindow CreatePopupWindow() {
		return new RibbonDropDownPopup(this);
	}

	internal override Element GetOwnerElement() {
		return this.arrowElement;
	}

	internal override void HideTooltips() {
		base.HideTooltips();
		this.groupElement.IsHot = false;
	}

	/// <summary>
	/// Layout and Render both check the flag because either may run first after Bind. Whichever
	/// runs first clears it, so the text is split once per bind.
	/// </summary>
	public override void Layout(Graphics graphics) {
		if (this.TextSplitPending) {
			this.TextSplitPending = false;
			DpiHelper.SplitTextAcrossElements(graphics, this.groupElement.Text, this.textElement, this.subTextElement);
		}

		base.Layout(graphics);
	}

	public override void Render(Graphics graphics, Rectangle clip) {
		if (this.TextSplitPending) {
			this.TextSplitPending = false;
			DpiHelper.SplitTextAcrossElements(graphics, this.groupElement.Text, this.textElement, this.subTextElement);
		}

		base.Render(graphics, clip);
	}

	/// <summary>
	/// Returns true only for the style names it handles. Popup-open beats hot for background and
	/// text. For text, disabled beats everything, but for the arrow, popup-open beats even
	/// disabled. A disabled inner button keeps the background the style already had.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle style, Element element) {
		RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		StyleColorSet colors = ribbonStyle.ColorSet;
		switch (style.Name) {
			case "GroupButtonInner": {
				style.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
				style.BorderBrush = colors.GetBrush(StyleColor.GroupSeparator);
				if (IsEnabled) {
					if (base.IsPopupOpen) {
						style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.GroupButtonPressed);
					} else if (base.IsHot) {
						style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.GroupButtonHot);
					} else {
						style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.GroupButton);
					}
				}
				break;
			}
			case "GroupButtonText":
			case "CenteredText": {
				if (!IsEnabled) {
					style.ForeColor = colors[StyleColor.DisabledText];
				} else if (base.IsPopupOpen) {
					style.ForeColor = colors[StyleColor.PressedText];
				} else if (base.IsHot) {
					style.ForeColor = colors[StyleColor.HotText];
				} else {
					style.ForeColor = colors[StyleColor.Text];
				}
				break;
			}
			case "DropDownArrow": {
				style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.SmallArrowDown, base.IsPopupOpen ? colors[StyleColor.GlyphPressed] : !IsEnabled ? colors[StyleColor.GlyphDisabled] : base.IsHot ? colors[StyleColor.GlyphHot] : colors[StyleColor.Glyph], false);
				break;
			}
			default: {
				return false;
			}
		}

		return true;
	}

	/// <summary>
	/// Height is the content-area height less the vertical padding of the tab content and tab pages
	/// areas. Example: 92 with paddings of 4 and 6 gives 82.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler styler) {
		RibbonStyle ribbonStyle = styler.AppliedStyle;
		int height = ribbonStyle.ConstSet[StyleConst.ContentAreaHeight];

		height -= styler[XRibbonStyles.TabContentArea].Padding.Height;
		height -= styler[XRibbonStyles.TabPagesArea].Padding.Height;
		this.Height = height;

		base.Style = styler[XGroupStyles.GroupButtonOuter];
		this.CheckButton.Height = -1;
		this.CheckButton.Style = styler[XGroupStyles.GroupButtonInner];

		this.imageElement.Image = this.groupElement.GroupIcon;
		this.imageElement.Width = ribbonStyle.ConstSet[StyleConst.GroupButtonBoxSize];
		this.imageElement.Height = ribbonStyle.ConstSet[StyleConst.GroupButtonBoxSize];
		this.imageElement.Style = styler[XGroupStyles.GroupImageBox];

		this.textElement.Style = styler[XGroupStyles.GroupButtonText];
		this.textElement.Height = this.textElement.Style.InflateHeight(styler.TextFontHeight);

		this.subTextElement.Style = styler[XCommonStyles.CenteredText];
		this.subTextElement.Height = this.subTextElement.Style.InflateHeight(styler.TextFontHeight);

		// The arrow's own image is cleared. Its width is the small down-arrow glyph width inflated
		// by the arrow style, and its height is the text font height.
		this.arrowElement.Image = null;
		this.arrowElement.Style = styler[XCommonStyles.DropDownArrow];
		this.arrowElement.Width = this.arrowElement.Style.InflateWidth(ribbonStyle.GlyphSet.GetSize(StyleGlyph.SmallArrowDown).Width);
		this.arrowElement.Height = styler.TextFontHeight;

		this.textRow.Style = styler[XElementStyles.Text2ArrowCell];
	}

	/// <summary>
	/// Walks back over hidden siblings to find the nearest visible one before this button. If there
	/// is none, the loop stops at 0 and the first-button style applies. Example: [hidden, hidden,
	/// this] steps index 2 → 1 → 0.
	/// </summary>
	internal override void PropagateLayoutRequest(RibbonThemeSet theme) {
		this.Height = -1;

		int index = this.Parent.Children.IndexOf(this);
		for (; index > 0 && !this.Parent.Children[index - 1].Visible; index--) {
			;
		}

		Style style;

		if (index == 0) {
			style = theme[GroupStyles.FirstButtonOuter].Clone();
			// Windows 7 and the alternate layout replace the theme margins with fixed values
			// converted to device pixels.
			if (theme.VisualStyle == VisualStyle.Windows7) {
				style.Margins = DpiHelper.ToDeviceThicknessSides(2, 2, 1, 2);
			} else if (theme.IsAltLayout) {
				style.Margins = DpiHelper.ToDeviceThicknessSides(1, 2, 0, 2);
			}
		} else {
			style = theme[GroupStyles.NextButtonOuter].Clone();
			if (theme.VisualStyle == VisualStyle.Windows7) {
				style.Margins = DpiHelper.ToDeviceThicknessSides(1, 2, 1, 2);
			} else if (theme.IsAltLayout) {
				style.Margins = DpiHelper.ToDeviceThicknessSides(0, 2, 0, 2);
			}
		}
		base.Style = style;

		this.CheckButton.Height = DpiHelper.ToDevice(98);
		style = this.GetNormalStyle(theme[GroupStyles.ButtonInner]);
		this.CheckButton.Style = style;

		// Outside Windows 7, a colored tab gets collapsed-group images in its color for normal,
		// hot and pressed. A tab with the default color borrows its contextual tab group's color.
		// With no color at all, the style keeps its theme images.
		if (theme.VisualStyle != VisualStyle.Windows7) {
			RibbonTabColor tabColor = ((RibbonTab)this.Element2).Color;
			if (tabColor == default(RibbonTabColor)) {
				if (this.Element2.Parent2 is RibbonContextualTabGroup contextualGroup) {
					tabColor = contextualGroup.Components.TabColor;
				}
			}
			if (tabColor != default(RibbonTabColor)) {
				ThemeImages themeImages = ThemeImages.FromVisualStyle(theme.VisualStyle);
				style.Hot.BackImage = themeImages.GetCollapsedGroupImage(tabColor, CollapsedGroupState.Hot);
				style.Pressed.BackImage = themeImages.GetCollapsedGroupImage(tabColor, CollapsedGroupState.Pressed);
				style.BackImage = themeImages.GetCollapsedGroupImage(tabColor, CollapsedGroupState.Normal);
			}
		}

		// A group without an icon shows the theme's default image.
		this.imageElement.Image = this.groupElement.GroupIcon != null ? this.groupElement.GroupIcon : theme.ThemeDefaultImage;
		bool fontPadding = this.IsStyleResolved;
		this.textElement.Height = DpiHelper.ToDevice(20);
		style = theme[RibbonStyles.Content].Clone();
		if (fontPadding) {
			style.FontPadding = true;
		}
		this.textElement.Style = style;

		this.subTextElement.Height = DpiHelper.ToDevice(20);
		style = theme[RibbonStyles.Content2].Clone();
		if (fontPadding) {
			style.FontPadding = true;
		}
		this.subTextElement.Style = style;

		style = theme[GroupStyles.ButtonImage];
		imageElement.Style = style;
		// The image box is the DPI-scaled back image plus the style's margins on each axis.
		Size imageSize = DpiHelper.ScaleSize(style.BackImage.Size);
		imageSize.Width = imageSize.Width + style.Margins.Width;
		imageSize.Height = imageSize.Height + style.Margins.Height;
		imageElement.Size = imageSize;

		this.arrowElement.Image = theme.DropDownArrow;
		this.arrowElement.Style = theme[RibbonStyles.DropDown];
		this.arrowElement.Size = DpiHelper.ScaleSizeWithMargin(RibbonSizes.DropDownArrowSize, 1);

		this.textRow.Style = theme[RibbonStyles.Text2ArrowCell];
	}

	private ImageElement imageElement;
	private TextElement textElement;
	protected TextElement subTextElement;
	private ImageElement arrowElement;
	protected RowPanel textRow;
	private RibbonGroupElement groupElement;
}

internal partial class GroupLauncherElement : RibbonButtonElement {
	internal GroupLauncherElement(IRibbonElement owner) : base(owner) {
	}

	/// <summary>
	/// The launcher never joins the toolbar, never collapses and has no drop-down content.
	/// </summary>
	internal override bool CanBeAddedToQat {
		get {
			return false;
		}
	}

	internal override bool IsAlwaysInQat {
		get {
			return false;
		}
	}

	internal override bool HasDropDownContent() {
		return false;
	}

	internal override bool IsCollapsible() {
		return false;
	}

	/// <summary>
	/// Same centering as the group button, but one pixel lower. Example: bottom 100 and height 18
	/// give y = 94.
	/// </summary>
	internal override Point ComputeOffset(System.Drawing.Size size, Rectangle bounds) {
		int x = (bounds.Width - size.Width) / 2 + bounds.X;
		int y = bounds.Bottom - size.Height / 3;

		return new Point(x, y);
	}

	/// <summary>
	/// The key tip comes from the nearest enclosing RibbonGroupElement and is empty when there is
	/// none.
	/// </summary>
	internal override string GetKeyTipText() {
		RibbonGroupElement group = (RibbonGroupElement)this.GetParentOfType(typeof(RibbonGroupElement));

		if (group != null) {
			return group.ShortcutHint;
		}

		return string.Empty;
	}

	internal override string GetFallbackText() {
		return string.Empty;
	}

	protected override AccessibleRole AccessibilityRole {
		get {
			return AccessibleRole.PushButton;
		}
	}

	/// <summary>
	/// Uses the owning group's label when Element2 is a RibbonGroup.
	/// </summary>
	protected override string AccessibleNameText {
		get {
			RibbonGroup group = this.Element2 as RibbonGroup;
			if (group != null) {
				return ((IAccessibleElement)group.GroupElementInternal).Label2;
			}

			return base.AccessibleNameText;
		}
	}

	protected override string AccessibilityDescription {
		get {
			return "Press";
		}
	}

	/// <summary>
	/// The outer background changes only when pressed or hot, otherwise the style keeps its brush.
	/// The inner part also picks the glyph color, with disabled taking priority over pressed and
	/// hot, and passes the style's RightToLeft flag to the glyph.
	/// </summary>
	protected override bool UpdateStyle(DynamicStyle style, Element element) {
		RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		StyleColorSet colors = ribbonStyle.ColorSet;
		switch (style.Name) {
			case "LauncherOuter": {
				if (this.IsPressed) {
					style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.Pressed);
				} else if (base.IsHot) {
					style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.Hot);
				}
				break;
			}
			case "LauncherInner": {
				StyleColor glyphColor;
				if (!IsEnabled) {
					glyphColor = StyleColor.GlyphDisabled;
				} else if (this.IsPressed) {
					style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.Pressed);
					glyphColor = StyleColor.GlyphPressed;
				} else if (base.IsHot) {
					style.BackBrushProvider = ribbonStyle.BrushSet.GetBrushProvider(StyleBrush.Hot);
					glyphColor = StyleColor.GlyphHot;
				} else {
					glyphColor = StyleColor.Glyph;
				}
				style.BackImage = ribbonStyle.GlyphSet.GetColored(StyleGlyph.DialogLauncher, colors[glyphColor], style.RightToLeft);
				break;
			}
			default: {
				return false;
			}
		}

		return true;
	}

	internal override void PropagateStyleRequest(RibbonStyler styler) {
		this.Style = styler[XGroupStyles.LauncherOuter];
		this.ClickTarget.Style = styler[XGroupStyles.LauncherInner];
		Size glyphSize = styler.AppliedStyle.GlyphSet.GetSize(StyleGlyph.DialogLauncher);
		// The click target is the dialog-launcher glyph size inflated by its style.
		this.ClickTarget.Size = this.ClickTarget.Style.Inflate(glyphSize);
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet theme) {
		this.Style = theme[GroupStyles.LauncherOuter];
		this.ClickTarget.Style = theme[GroupStyles.LauncherInner];
		this.ClickTarget.Size = DpiHelper.ScaleSize(this.ClickTarget.Style.BackImage.Size);
	}

	internal override Rectangle GetFullBounds(XView view) {
		return Rectangle.Empty;
	}

	/// <summary>
	/// Raises the group's launcher click only when Element2 is a RibbonGroup. Otherwise nothing
	/// happens.
	/// </summary>
	internal override void ActivateLauncher() {
		RibbonGroup group = this.Element2 as RibbonGroup;
		if (group != null) {
			group.FireDialogLauncherClick();
		}
	}
}
