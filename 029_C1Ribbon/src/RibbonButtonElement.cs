/*
 * A ribbon button element that builds and restyles its own child tree for wherever it sits: a
 * ribbon group, a toolbar or QAT, a drop-down or application menu, a combo box list, a list item
 * or a status bar. Images come in through ReloadImages, CanMeasure and CanArrange. PrepareLayout
 * and ResizeSmallImage then scale them to device-sized 16 or 32 squares and push the result into
 * Icon, while HasLargeImage and HasScaledImage record which scaled copies this element owns and
 * must dispose. Style passes pick a large, small or minimum look inside a group, or build a
 * menu-specific tree once through a Build...Layout method; these are PropagateStyleRequest with
 * AcceptsStyleRequest, and PropagateLayoutRequest with AcceptsLayoutRequest. A long label in the
 * large look is split across LabelText and SecondaryText later, at the next Layout or Render that
 * has a Graphics. Owner-drawn buttons hand measuring and painting to the RibbonButton's
 * MeasureItem and DrawItem events.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class RibbonButtonElement : RibbonElement, C1.Framework.IMnemonicElement, AccessibleChild
{

	#region FIELDS
	/// <summary>
	/// Bit mask 4, set together with FlagBit3 on IconElement in the style pass and on ImageCell in
	/// the layout pass for app menu and large menu entries.
	/// </summary>
	private const Element.ElementFlags FlagBit2 = (Element.ElementFlags)4;

	/// <summary>
	/// Bit mask 8. Besides the menu uses, AcceptsStyleRequest sets it on this element itself when
	/// it chooses the small group look.
	/// </summary>
	private const Element.ElementFlags FlagBit3 = (Element.ElementFlags)8;

	/// <summary>
	/// Bit mask 2048, read on this element. When set, the ListItemButton style reacts to hot and
	/// pressed. When clear, the list item button style loses its Hot state in
	/// PropagateLayoutRequest.
	/// </summary>
	private const Element.ElementFlags FlagBit11 = (Element.ElementFlags)2048;

	/// <summary>
	/// The panels below stay null until the Build...Layout method for the matching placement
	/// creates them, which is why ClearLayout null-checks them. LargeImagePanel exists only in the
	/// large menu layout, where it holds ImageCell.
	/// </summary>
	protected C1.Framework.RowPanel LargeImagePanel;

	/// <summary>
	/// Holds IconElement in every menu and combo layout. OnStateRefresh and OnPressedStateChanged
	/// copy the hot and pressed state onto it.
	/// </summary>
	protected C1.Framework.RowPanel ImageCell;

	/// <summary>
	/// Holds LabelText in the menu, combo and status bar layouts.
	/// </summary>
	protected C1.Framework.RowPanel LabelCell;

	/// <summary>
	/// The description cell and its paragraph exist only in the large menu layout. The paragraph is
	/// refilled from TextValue whenever that differs from lastDescription.
	/// </summary>
	protected C1.Framework.RowPanel DescriptionCell;

	protected C1.Framework.ParagraphElement DescriptionElement;

	/// <summary>
	/// The shortcut panel, cell and text exist only in the drop-down menu layout. The panel is
	/// docked right and holds ShortcutCell followed by SubmenuArrowCell.
	/// </summary>
	protected C1.Framework.RowPanel ShortcutPanel;

	protected C1.Framework.RowPanel ShortcutCell;

	protected C1.Framework.TextElement ShortcutText;

	/// <summary>
	/// Cell for the submenu arrow, created by the app menu, large menu and drop-down menu layouts
	/// and sized from the arrow glyph or the arrow cell size.
	/// </summary>
	protected C1.Framework.RowPanel SubmenuArrowCell;

	/// <summary>
	/// Root of the docked layouts. After a Build...Layout method it is Button's only child, and the
	/// image, arrow, label and description cells dock inside it.
	/// </summary>
	protected C1.Framework.DockPanel ContentDock;

	/// <summary>
	/// The inner element returned by CreateButtonElement. Clicks, orientation and button styles all
	/// target it through ClickTarget. IconWidth and IconHeight reach it only when it is a
	/// RepeatButtonElement2.
	/// </summary>
	protected C1.Framework.ButtonElement Button;

	/// <summary>
	/// Shows whatever Icon was last given. The menu and combo layouts move it from Button into
	/// ImageCell.
	/// </summary>
	protected C1.Framework.ImageElement IconElement;

	/// <summary>
	/// First caption line. When a split runs, the full text is divided between this element and
	/// SecondaryText.
	/// </summary>
	protected RibbonLabel2 LabelText;

	/// <summary>
	/// Second caption line, shown only in the large group look with non-compact, non-empty text.
	/// </summary>
	protected C1.Framework.TextElement SecondaryText;

	/// <summary>
	/// Last text written into DescriptionElement, so the paragraph is rebuilt only when TextValue
	/// changes.
	/// </summary>
	protected string lastDescription = string.Empty;

	/// <summary>
	/// Backing value for Text and the full string that every split divides; LabelText may hold only
	/// the first part of it.
	/// </summary>
	private string text = string.Empty;

	private string keyTip = string.Empty;

	/// <summary>
	/// When non-empty, shown in place of the text derived from ShortcutKeys.
	/// </summary>
	private string shortcutOverride = string.Empty;

	/// <summary>
	/// When HasLargeImage is set, this is a scaled copy owned by this element. Otherwise it is the
	/// loaded image, or the same object as largeImage.
	/// </summary>
	private System.Drawing.Image smallImage;

	/// <summary>
	/// When HasScaledImage is set, this is a scaled copy owned by this element and is disposed
	/// before being replaced.
	/// </summary>
	private System.Drawing.Image largeImage;

	/// <summary>
	/// A non-default value sends group layout through the small branch of AcceptsStyleRequest and
	/// AcceptsLayoutRequest.
	/// </summary>
	private C1.Win.C1Ribbon.TextImageRelation textImageRelation;

	/// <summary>
	/// Backing value for IsSelectable, which this class uses as its large-layout switch.
	/// </summary>
	private bool isLarge;

	/// <summary>
	/// UpdateShortcutText turns this into shortcut text unless ShortcutOverride is non-empty.
	/// </summary>
	private System.Windows.Forms.Keys shortcutKeys;
	#endregion

	#region CONSTRUCTION

	internal RibbonButtonElement(IRibbonElement owner) : base(owner)
	{
	}
	#endregion

	#region METHODS

	// Creates the child elements of the button.
	protected override void CreateChildren()
	{
		base.CreateChildren();
		// Default tree before any placement-specific layout: Button holds IconElement, LabelText
		// and SecondaryText in that order. The Build...Layout methods clear Button's children and
		// rebuild from these same elements.
		this.Button = this.CreateButtonElement();
		IconElement = new C1.Framework.ImageElement();
		// The icon starts hidden. The Icon setter shows it once an image is set or the placement
		// needs an image column.
		IconElement.Visible = false;
		LabelText = new RibbonLabel2(null);
		this.SecondaryText = new C1.Framework.TextElement();
		// The second caption line stays hidden until a large layout with non-compact text shows
		// it.
		this.SecondaryText.Visible = false;
		Button.Children.Add(IconElement);
		Button.Children.Add(LabelText);
		Button.Children.Add(this.SecondaryText);
		Children.Add(Button);
	}
	#endregion

	#region DISPOSING
	// When the element is disposed, dispose of images that the element owns.
	internal override void Dispose()
	{
		// Only scaled copies made by this element are disposed: HasLargeImage marks smallImage as
		// owned and HasScaledImage marks largeImage as owned. Loaded images, and a smallImage that
		// is the same object as largeImage, are not disposed here.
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
		base.Dispose();
	}
	#endregion

	#region PROPERTIES

	/// <summary>
	/// Gets a value indicating whether this item can be added to the Qat.
	/// </summary>
	internal override bool CanBeAddedToQat
	{
		get
		{
			// Items inside a combo box list are not offered to the QAT; every other placement is.
			return !this.IsInComboBox;
		}
	}
	#endregion

	#region REGION: SYSTEM
	internal override bool HasDropDownContent()
	{
		// Both overrides answer true for every instance, whatever the placement.
		return true;
	}

	internal override bool IsCollapsible()
	{
		return true;
	}
	#endregion

	#region HANDLE MNEMONIC

	bool C1.Framework.IMnemonicElement.HandleMnemonic()
	{
		// A mnemonic key clicks Button the same way a mouse click does, and the method returns
		// true to report the key as used.
		this.ClickTarget.PerformClick();

		return true;
	}
	#endregion

	#region KEY TIP

	string AccessibleChild.bh()
	{
		// Delegates to GetToolTipContent.
		return this.GetToolTipContent();
	}

	System.Drawing.Point AccessibleChild.bi(Size size, Rectangle bounds)
	{
		// Delegates to ComputeOffset with the given size and bounds.
		return this.ComputeOffset(size, bounds);
	}

	IKeyTipSource AccessibleChild.bj()
	{
		// Activating through this member clicks the button. If the parent is a MenuListItem inside
		// an AppMenuNavigator, the navigator's focused element moves to that item. No further
		// key-tip source is returned.
		ClickTarget.PerformClick();

		MenuListItem parentItem = Parent as MenuListItem;

		if (parentItem != null && parentItem.ParentContainerAccessor is AppMenuNavigator)
		{
			((AppMenuNavigator)parentItem.ParentContainerAccessor).FocusedElement = parentItem;
		}

		return null;
	}
	#endregion

	#region COMMANDKEY

	internal string KeyTip
	{
		get
		{
			// Plain storage; GetKeyTipText reads the same field.
			return keyTip;
		}
		set
		{
			keyTip = value;
		}
	}
	#endregion

	#region ACCESSIBILITY

	internal override string GetKeyTipText()
	{
		return keyTip;
	}

	internal override string GetFallbackText()
	{
		// Fallback text is the raw Text with its access-key markers, unlike AccessibleNameText.
		return this.Text;
	}

	protected override AccessibleRole AccessibilityRole
	{
		get
		{
			// The role follows the placement: combo list items are ListItem, drop-down and app
			// menu list entries are MenuItem, and all others are PushButton.
			// AccessibilityDescription applies the same tests in the same order.
			if (IsInComboBox)
				return AccessibleRole.ListItem;
			else if (IsInDropDownMenu || IsInAppMenuList)
				return AccessibleRole.MenuItem;
			else
				return AccessibleRole.PushButton;
		}
	}

	protected override string AccessibleNameText
	{
		get
		{
			// Empty Text falls back to the base name. Any other text is passed through
			// RemoveAccessKeyMarkers.
			string name = this.Text;
			// Remove the accelerator, if any.
			name = name.Length > 0 ? DpiHelper.RemoveAccessKeyMarkers(name) : base.AccessibleNameText;
			return name;
		}
	}

	protected override AccessibleStates AccessibilityStates
	{
		get
		{
			AccessibleStates states = base.AccessibilityStates;

			// Adds Selected only for combo list items that are the combo view's SelectedItem,
			// compared by reference through the object casts.
			if (this.IsInComboBox && (object)((RibbonComboBox)this.Element2.Parent2).View.SelectedItem == (object)this)
				states |= AccessibleStates.Selected;

			return states;
		}
	}

	protected override string AccessibilityDescription
	{
		get
		{
			if (IsInComboBox)
				return "Click";
			else if (this.IsInDropDownMenu || this.IsInAppMenuList)
				return "Execute";
			else
				return "Press";
		}
	}
	#endregion

	#region REGION: RENDERING AND LAYOUT
	protected override void NotifyAccessibilityChanged()
	{
		// Raises the click only when the element is enabled and is either visible or hidden by the
		// ribbon; in any other case the notification does nothing.
		if (IsEnabled)
		{
			if (IsVisible || IsHiddenByRibbon)
			{
				this.RaiseClick();
			}
		}
	}
	#endregion

	#region PROPERTIES
	internal C1.Framework.ButtonElement ClickTarget
	{
		get
		{
			// Clicks, orientation and button styles are applied to this inner element rather than
			// to the outer one.
			return this.Button;
		}
	}

	internal C1.Framework.RowPanel ImageCellRow
	{
		get
		{
			return ImageCell;
		}
	}

	internal int IconWidth
	{
		set
		{
			// Write-only. The value goes to the repeat button's Delay, and it is dropped when
			// CreateButtonElement produced something other than a RepeatButtonElement2.
			RepeatButtonElement2 repeatButton = Button as RepeatButtonElement2;

			if (repeatButton != null)
				repeatButton.Delay = value;
		}
	}

	internal int IconHeight
	{
		set
		{
			// Write-only. The value goes to the repeat button's RepeatInterval under the same type
			// test as IconWidth.
			RepeatButtonElement2 repeatButton = Button as RepeatButtonElement2;

			if (repeatButton != null)
				repeatButton.RepeatInterval = value;
		}
	}

	internal string ShortcutOverride
	{
		get
		{
			return this.shortcutOverride;
		}
		set
		{
			// Refreshes ShortcutText at once. Before the drop-down layout exists
			// UpdateShortcutText does nothing, and BuildDropDownMenuLayout applies the stored
			// value later.
			shortcutOverride = value;
			this.UpdateShortcutText();
		}
	}

	internal System.Windows.Forms.Keys ShortcutKeys
	{
		get
		{
			return shortcutKeys;
		}
		set
		{
			// Same refresh as ShortcutOverride; the override still wins whenever it is non-empty.
			shortcutKeys = value;
			this.UpdateShortcutText();
		}
	}

	internal string Text
	{
		get
		{
			return this.text;
		}
		set
		{
			// An equal value does nothing, so setting the same text again does not undo a
			// completed split.
			if (this.text != value)
			{
				this.text = value;
				LabelText.Text = value;
				// The second line is emptied because the new text has not been split yet.
				// RequestTextSplit below decides whether a split gets scheduled.
				this.SecondaryText.Text = string.Empty;
				// Visibility is recomputed only in the large layout while the ribbon is not
				// collapsed. In every other case both lines keep their current visibility.
				if (!IsRibbonCollapsed && this.IsSelectable)
				{
					this.UpdateTextVisibility(value);
				}
				this.RequestTextSplit();
				RequestRepaint();
			}
		}
	}

	internal System.Drawing.Image Icon
	{
		get
		{
			return IconElement.Image;
		}
		set
		{
			IconElement.Image = value;

			// The image element stays visible without an image in combo, drop-down menu and app
			// menu list placements, so those rows keep an empty image column. Elsewhere a null
			// image hides it.
			IconElement.Visible = (value != null || IsInComboBox || IsInDropDownMenu || IsInAppMenuList);
		}
	}

	internal System.Drawing.Image NormalImage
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

	internal override C1.Win.C1Ribbon.TextImageRelation TextImageRelation
	{
		get
		{
			return this.textImageRelation;
		}
		set
		{
			// Only a real change acts, and only inside a group. There the owner's ResolvedRenderer
			// flags are passed to TryRenderFromOwner and a repaint is requested.
			if (this.textImageRelation != value)
			{
				this.textImageRelation = value;
				if (IsInGroup)
				{
					this.TryRenderFromOwner(ResolvedRenderer);
					RequestRepaint();
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets whether the button uses the large layout.
	/// </summary>
	internal override bool IsSelectable
	{
		get
		{
			return this.isLarge;
		}
		set
		{
			// Switching to small is always applied: the split is undone and Button turns
			// horizontal. Switching to large is applied only when Element2 is not visible and the
			// element is in a group; otherwise the request is ignored and isLarge stays false.
			// Example: with Element2 visible in a group, AcceptsStyleRequest asking for large
			// leaves the small layout in place.
			if (this.IsSelectable != value)
			{
				if (!value)
				{
					ResetTextSplit();
					this.Button.Orientation = System.Windows.Forms.Orientation.Horizontal;
					this.isLarge = false;
				}
				else if (!this.Element2.IsVisible && IsInGroup)
				{
					// The split is marked pending directly, not through RequestTextSplit, so it is
					// pending even when the text is compact.
					TextSplitPending = true;
					this.Button.Orientation = System.Windows.Forms.Orientation.Vertical;
					this.isLarge = true;
				}
			}
		}
	}
	#endregion

	#region METHODS
	/// <summary>
	/// Shared code for pressing and unpressing the element.
	/// </summary>
	internal void SetPressed(bool pressed)
	{
		// The parent popup's LayoutPending is forced to true while the state changes, then
		// restored to its earlier value, true or false. Without a parent container the state
		// changes with no LayoutPending handling.
		bool layoutPending = false;
		if (this.ParentContainerAccessor != null)
		{
			layoutPending = this.ParentContainerAccessor.LayoutPending;
			this.ParentContainerAccessor.LayoutPending = true;
		}

		// Pressing only marks Button hot quietly and leaves IsPressed as it is. Releasing clears
		// IsPressed and the hot mark.
		if (pressed)
			RibbonElement.SetHotQuietly(this.Button, true);
		else
		{
			this.Button.IsPressed = false;
			RibbonElement.SetHotQuietly(this.Button, false);
		}

		if (this.ParentContainerAccessor != null)
			this.ParentContainerAccessor.LayoutPending = layoutPending;
	}

	internal void SetOwnerDraw(bool ownerDraw)
	{
		// Invalidates only on a real change of owner-draw mode.
		if (this.IsOwnerDraw != ownerDraw)
		{
			this.IsOwnerDraw = ownerDraw;
			Invalidate();
		}
	}

	internal void RequestTextSplit()
	{
		// A split is requested only in the large layout and only when the text is not compact. TextSplitPending
		// defers the split until a Graphics is available.
		if (this.IsSelectable && !this.IsTextCompact)
		{
			this.TextSplitPending = true;
		}
	}

	internal void ResetTextSplit()
	{
		// Three cases. A pending split is cancelled and the labels are left as they are. For
		// non-compact text, a completed split is undone by putting the full text back on LabelText
		// and emptying SecondaryText. Compact text with no pending split is left untouched.
		if (this.TextSplitPending)
		{
			this.TextSplitPending = false;
		}
		else if (!this.IsTextCompact)
		{
			this.LabelText.Text = this.text;
			this.SecondaryText.Text = string.Empty;
		}
	}

	/// <summary>
	/// Creates the inner button element; subclasses may override it.
	/// </summary>
	protected virtual C1.Framework.ButtonElement CreateButtonElement()
	{
		// IconWidth and IconHeight work only while this returns a RepeatButtonElement2. An
		// override returning another ButtonElement makes both setters ignore their values.
		return new RepeatButtonElement2();
	}

	protected virtual void OnStateRefresh()
	{
		// ImageCell is mirrored only after one of these three layouts was built. The combo layout
		// has an ImageCell but does not mirror hot state, and the status bar layout has none.
		if (this.HasAppMenuLayout || this.HasLargeMenuLayout || this.HasDropDownMenuLayout)
			this.ImageCell.IsHot = IsHot;
	}

	internal virtual void OnPressedChanged()
	{
		// Forwards to the virtual OnPressedStateChanged.
		this.OnPressedStateChanged();
	}

	protected virtual void OnPressedStateChanged()
	{
		// Same guard as OnStateRefresh, applied to the pressed state.
		if (this.HasAppMenuLayout || this.HasLargeMenuLayout || this.HasDropDownMenuLayout)
			this.ImageCell.IsPressed = IsPressed;
	}
	#endregion

	#region SMALL OR LARGE
	internal override bool CanMeasure()
	{
		// Once measured, the method returns true at once and no images are reloaded.
		if (IsMeasuredOnce)
			return true;

		// previous keeps the old reference even after it is disposed below; only whether it is
		// null is used afterwards.
		System.Drawing.Image previous = smallImage;

		if (HasLargeImage)
		{
			HasLargeImage = false;
			previous.Dispose();
			smallImage = null;
		}

		// Reloads the small image from Slot1 with no style.
		smallImage = LoadSmallImage(null, SlotKind.Slot1);

		// Returns true when the small image appeared or disappeared, that is, when exactly one of
		// old and new is null. Example: old null and new non-null gives true; both non-null gives
		// false and continues below.
		if (previous != null ^ smallImage != null)
			return true;

		if (IsInGroup)
		{
			// flag is the g bit of ResolvedRenderer, forced off in LargeImageOnly sizing. The
			// 16-square icon is prepared when there is no large image, or when a small image
			// exists and flag is set.
			bool flag = (ResolvedRenderer & LayoutFlags.g) != 0;
			if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
				flag = false;

			if (largeImage == null || smallImage != null && flag)
				PrepareLayout();
		}
		else if (HasAppMenuLayout || HasLargeMenuLayout)
		{
			// The app and large menu layouts keep a large image as their icon. The small image is
			// used only when there is no large image.
			if (largeImage == null)
				this.Icon = smallImage;
		}
		else
			PrepareLayout();

		// False when neither the measured-once shortcut nor a change in presence applied.
		return false;
	}

	internal override bool CanArrange()
	{
		if (IsMeasuredOnce)
			return true;

		// Same pattern as CanMeasure, applied to the large image and its HasScaledImage ownership
		// flag.
		System.Drawing.Image previous = largeImage;

		if (HasScaledImage)
		{
			HasScaledImage = false;
			previous.Dispose();
			largeImage = null;
		}

		// The large image is loaded with the menu flag set for app menu list items, large menu
		// entries and whole-form app menus.
		largeImage = LoadLargeImage(null, SlotKind.Slot1, IsInAppMenuList || IsLargeMenuEntry || IsInWholeFormAppMenu);

		// True when exactly one of the old and new large image is null.
		if (previous != null ^ largeImage != null)
			return true;

		if (IsInGroup)
		{
			bool flag = (ResolvedRenderer & LayoutFlags.g) != 0;
			if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
				flag = false;

			// In a group the 32-square large image is used when it exists and the small look is
			// not wanted, meaning there is no small image or flag is off. Compact text or
			// HasSmallImage makes the method return true before resizing.
			if (largeImage != null && (smallImage == null || !flag))
			{
				if (IsTextCompact || HasSmallImage)
					return true;
				ResizeSmallImage();
			}
		}
		else if (HasAppMenuLayout || HasLargeMenuLayout)
		{
			// Menu layouts show the large image directly, without scaling.
			if (largeImage != null)
				this.Icon = largeImage;
		}
		else if (HasLargeImage)
		{
			// Any other placement discards an owned scaled small copy, reloads the small image and
			// prepares it again, so it is rescaled from a freshly loaded image.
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
		// The target is the device-scaled 16 square. Example: a small image of 24 by 24 differs
		// from the target, so a scaled copy replaces it and HasLargeImage is set; an image already
		// at the target size is used as loaded.
		int dimension = DpiHelper.ToDevice(16);

		if (smallImage != null)
		{
			int width = smallImage.Width;
			int heigth = smallImage.Height;

			if (width != dimension || heigth != dimension)
			{
				// The image being replaced is disposed only if it was itself an owned copy; a
				// loaded image is not disposed here.
				System.Drawing.Image image = smallImage;
				smallImage = ScaleImage(image, width, heigth, dimension, dimension);
				if (HasLargeImage)
					image.Dispose();
				HasLargeImage = true;
			}
		}
		else if (largeImage != null)
		{
			// Without a small image the large one supplies it. It is scaled down into an owned
			// copy, or shared directly when it already has the target size; sharing does not set
			// HasLargeImage.
			int width = largeImage.Width;
			int heigth = largeImage.Height;

			if (width != dimension || heigth != dimension)
			{
				smallImage = ScaleImage(largeImage, width, heigth, dimension, dimension);
				HasLargeImage = true;
			}
			else
				smallImage = largeImage;
		}

		// Icon ends up null when neither image exists.
		this.Icon = smallImage;
	}

	/// <summary>
	/// Changes the size of the large image.  Disposes the image if it
	/// is no longer being used.
	/// </summary>
	internal virtual void ResizeSmallImage()
	{
		// The target is the device-scaled 32 square, with the same ownership rules as
		// PrepareLayout, tracked through HasScaledImage for largeImage.
		int dimension = DpiHelper.ToDevice(32);
		if (largeImage != null)
		{
			int width = largeImage.Width;
			int heigth = largeImage.Height;

			if (width != dimension || heigth != dimension)
			{
				System.Drawing.Image image = largeImage;
				largeImage = ScaleImage(image, width, heigth, dimension, dimension);
				if (HasScaledImage)
					image.Dispose();
				HasScaledImage = true;
			}
		}

		// Icon is set to largeImage even when it is null.
		this.Icon = largeImage;
	}
	#endregion

	#region REGION: STYLING

	protected override bool UpdateStyle(DynamicStyle style, Element element)
	{
		// Maps a style name to brushes and colors for the current state. Pressed is tested before
		// hot, and for text styles disabled comes first, so a pressed button that is also hot gets
		// the pressed look. Returns true for every name listed below and false for any other name,
		// leaving that style unchanged.
		RibbonStyle ribbonStyle = ((RibbonStyler)style.Owner).AppliedStyle;
		StyleColorSet colors = ribbonStyle.ColorSet;

		switch (style.Name)
		{
			case "LargeButton":
			case "SmallButton":
			case "VerticalButton":
				// The button backgrounds set no brush in the normal state, so the style keeps
				// whatever brush it already has.
				if (IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
				}

				else if (IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
				}
				return true;
			case "ToolBarButton":
				if (IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarPressed);
				}

				else if (IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.ToolBarHot);
				}
				return true;
			case "BottomButton":
				// The bottom button always gets a one-unit border. Its brush follows pressed, then
				// hot, then enabled or disabled.
				style.Border = DpiHelper.ToDeviceThickness(1);

				if (IsPressed)
				{
					style.BorderBrush = colors.GetBrush(C1.Win.C1Ribbon.StyleColor.ButtonBoxPressedBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Pressed);
				}

				else if (IsHot)
				{
					style.BorderBrush = colors.GetBrush(C1.Win.C1Ribbon.StyleColor.ButtonBoxHotBorder);
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.Hot);
				}

				else
				{
					style.BorderBrush = colors.GetBrush(IsEnabled ? C1.Win.C1Ribbon.StyleColor.ButtonBoxBorder : C1.Win.C1Ribbon.StyleColor.ButtonBoxDisabledBorder);
				}

				return true;
			case "ComboItem":
				// When the combo list forces scroll bars, each item gets a one-unit border on a
				// single side.
				if (((RibbonComboBoxElement)this.Element2.Parent2.Surface).ListState.ScrollBarPanel.ForceScrollBars)
				{
					style.Border = DpiHelper.ToDeviceThicknessSides(0, 0, 1, 0);
				}

				if (IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownHotItem);
				}

				return true;
			case "ListItemButton":
				// List item buttons react to hot and pressed only while FlagBit11 is set on this
				// element.
				if (GetFlags(FlagBit11))
				{
					if (this.IsPressed)
					{
						style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownPressedItem);
					}

					else if (this.IsHot)
					{
						style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownHotItem);
					}
				}
				return true;
			case "MenuItem":
				// Menu items change only on hover. The whole-form app menu uses its own hot brush
				// and other menus use the drop-down one.
				if (this.IsInWholeFormAppMenu)
				{
					if (this.IsHot)
					{
						style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.AppMenuHotItem);
					}
				}
				else
				{
					if (this.IsHot)
					{
						style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.DropDownHotItem);
					}
				}
				return true;
			case "StatusButton":
				if (this.IsPressed)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.StatusBarPressedItem);
				}

				else if (this.IsHot)
				{
					style.BackBrushProvider = ribbonStyle.BrushSet.b(C1.Win.C1Ribbon.StyleBrush.StatusBarHotItem);
				}
				return true;
			case "BoldText":
				// Bold menu text has no pressed state: disabled first, then hot, then the
				// bold-text color.
				if (!this.IsEnabled)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DropDownDisabledText];
				}

				else if (this.IsHot)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DropDownHotText];
				}

				else
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.MenuBoldText];
				}
				return true;
			case "ComboItemText":
			case "LabelText":
			case "MenuText":
			case "DescriptionElement":
				// The four menu text styles share colors: the AppMenu set in the whole-form app
				// menu, the DropDown set elsewhere.
				if (this.IsInWholeFormAppMenu)
				{
					if (!this.IsEnabled)
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.AppMenuItemDisabledText];
					}

					else if (this.IsHot)
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.AppMenuItemHotText];
					}

					else
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.AppMenuItemText];
					}
				}
				else
				{
					if (!this.IsEnabled)
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DropDownDisabledText];
					}

					else if (this.IsHot)
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DropDownHotText];
					}

					else
					{
						style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DropDownText];
					}
				}
				return true;
			case "CenteredText":
			case "NormalText":
				// Ribbon and toolbar text follows the order disabled, pressed, hot, normal; the
				// three blocks below differ only in the color set they use.
				if (!this.IsEnabled)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.DisabledText];
				}

				else if (this.IsPressed)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.PressedText];
				}

				else if (this.IsHot)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.HotText];
				}

				else
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.Text];
				}
				return true;
			case "ConfigText":
				if (!this.IsEnabled)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.ToolBarDisabledText];
				}

				else if (this.IsPressed)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.ToolBarPressedText];
				}

				else if (this.IsHot)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.ToolBarHotText];
				}

				else
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.ToolBarText];
				}

				return true;
			case "QatText":
				if (!this.IsEnabled)
				{
					// QAT text uses the floating QAT colors for its disabled and normal states
					// when IsInQatContext is set. Pressed and hot always use the generic colors.
					style.ForeColor = colors[this.IsInQatContext ? C1.Win.C1Ribbon.StyleColor.FloatingQatDisabledText : C1.Win.C1Ribbon.StyleColor.QatDisabledText];
				}

				else if (this.IsPressed)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.PressedText];
				}

				else if (this.IsHot)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.HotText];
				}

				else
				{
					style.ForeColor = colors[this.IsInQatContext ? C1.Win.C1Ribbon.StyleColor.FloatingQatText : C1.Win.C1Ribbon.StyleColor.QatText];
				}

				return true;
			case "OuterText":
			case "OuterTextWithHotKey":
				if (!this.IsEnabled)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.StatusBarDisabledText];
				}

				else if (this.IsPressed)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.StatusBarPressedText];
				}

				else if (this.IsHot)
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.StatusBarHotText];
				}

				else
				{
					style.ForeColor = colors[C1.Win.C1Ribbon.StyleColor.StatusBarText];
				}

				return true;
			default:
				return false;
		}
	}
	#endregion

	#region COMMON STYLE
	internal virtual void ReloadImages(C1.Win.C1Ribbon.RibbonStyle style, SlotKind slot = SlotKind.Slot1)
	{
		// Both images are replaced. Owned scaled copies are disposed first and their flags
		// cleared, because freshly loaded images are not owned. The slot argument chooses which
		// image set is loaded.
		if (HasLargeImage)
		{
			HasLargeImage = false;
			smallImage.Dispose();
			smallImage = null;
		}

		smallImage = LoadSmallImage(style, slot);

		if (HasScaledImage)
		{
			HasScaledImage = false;
			largeImage.Dispose();
			largeImage = null;
		}

		// The large image gets the menu flag under the same placement tests as CanArrange.
		largeImage = LoadLargeImage(style, slot, IsInAppMenuList || IsLargeMenuEntry || IsInWholeFormAppMenu);
	}
	#endregion

	#region STYLE
	/// <summary>
	/// Each placement builds its child tree once, guarded by its own Has...Layout flag, before
	/// styling it. ClearLayout resets all five guards, so switching placement rebuilds the tree.
	/// </summary>
	internal override void PropagateStyleRequest(RibbonStyler styler)
	{
		C1.Win.C1Ribbon.RibbonStyle ribbonStyle = styler.AppliedStyle;

		this.LabelText.UseVisualStyles = false;
		this.LabelText.InsetEnabled = false;

		// Every pass starts from the SpreadContents style and non-compact text; the placement
		// branch below then overrides what it needs.
		this.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];
		IsTextCompact = false;

		// Placements are tested in this order and the first matching test alone decides the
		// styling.
		if (IsInGroup)
		{
			// Group items use Slot1 images and leave the choice of large, small or minimum to
			// AcceptsStyleRequest, based on ResolvedRenderer.
			ReloadImages(ribbonStyle, SlotKind.Slot1);

			this.SecondaryText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.CenteredText];
			this.SecondaryText.Height = this.SecondaryText.Style.InflateHeight(styler.TextFontHeight);

			AcceptsStyleRequest(ResolvedRenderer, styler);
		}
		else if (IsInTopOrBottomToolBar)
		{
			// Top and bottom toolbars use Slot0 images at QAT item height. Their customizable area
			// gets the toolbar button and config text styles.
			ReloadImages(ribbonStyle, SlotKind.Slot0);

			Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];

			if (IsInCustomizableArea)
			{
				this.Button.Style = styler[C1.Win.C1Ribbon.XElementStyles.ToolBarButton];
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
			}
			else
			{
				this.Button.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];
			}

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);
			PrepareLayout();
		}
		else if (IsInToolBarOrConfig)
		{
			if (IsInConfigToolBar)
			{
				// The config toolbar uses Slot0 images and toolbar styles; other toolbars use
				// Slot1 with normal text and small button styles.
				ReloadImages(ribbonStyle, SlotKind.Slot0);
				LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.ConfigText];
				this.Button.Style = styler[C1.Win.C1Ribbon.XElementStyles.ToolBarButton];
			}
			else
			{
				ReloadImages(ribbonStyle, SlotKind.Slot1);
				LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
				this.Button.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
			}

			Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.LargeOverflowImage : C1.Win.C1Ribbon.XCommonStyles.LargeImage];

			LabelText.Height = LabelText.Style.InflateHeight(styler.TextFontHeight);

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);
			PrepareLayout();
		}
		else if (IsInAppMenuList)
		{
			// The app menu tree is built once, and the Has...Layout guard skips rebuilding on
			// later passes until ClearLayout resets it.
			if (!this.HasAppMenuLayout)
				BuildAppMenuLayout();

			ReloadImages(ribbonStyle, SlotKind.Slot3);

			IconElement.SetFlags(FlagBit2, true, false);
			IconElement.SetFlags(FlagBit3, true, false);

			// Icon prefers the secondary image and falls back to the main one when that is null.
			Icon = GetSecondaryImage() != null ? GetSecondaryImage() : GetMainImage();

			this.Button.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];

			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuImageCell];

			// App menu rows use a 32-square image cell and icon, unlike the 16 square of the
			// drop-down menu.
			int dimension = DpiHelper.ToDevice(32);
			ImageCell.Size = ImageCell.Style.Inflate(dimension, dimension);

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuLabelCell];

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (IsLargeMenuEntry)
		{
			if (!this.HasLargeMenuLayout)
				BuildLargeMenuLayout();

			ReloadImages(ribbonStyle, SlotKind.Slot3);

			IconElement.SetFlags(FlagBit2, true, false);
			IconElement.SetFlags(FlagBit3, true, false);

			Icon = GetSecondaryImage() != null ? GetSecondaryImage() : GetMainImage();

			// The description paragraph is refilled only when TextValue has changed since the last
			// pass.
			if (TextValue != lastDescription)
			{
				this.DescriptionElement.Children.Clear();
				this.DescriptionElement.AddText(TextValue);
				lastDescription = TextValue;
			}

			this.Button.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];
			// Inside a ColumnPanel the button is stretched to the parent's width.
			if (this.Parent is C1.Framework.ColumnPanel)
			{
				this.Button.Width = this.Parent.Width;
			}

			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			this.LargeImagePanel.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LargeImagePanel];
			this.ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuImageCell];

			int dimension = DpiHelper.ToDevice(32);
			ImageCell.Size = ImageCell.Style.Inflate(dimension, dimension);

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LargeLabelCell];

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.BoldText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.MenuBoldFontHeight);

			this.DescriptionCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.DescriptionCell];
			this.DescriptionElement.Style = styler[C1.Win.C1Ribbon.XMenuStyles.DescriptionElement];

			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (IsInDropDownMenu)
		{
			if (!this.HasDropDownMenuLayout)
				BuildDropDownMenuLayout();

			ReloadImages(ribbonStyle, SlotKind.Slot3);

			// Drop-down menus show the 16-square icon produced by PrepareLayout, while the app and
			// large menus above show the secondary image when there is one.
			PrepareLayout();

			this.Button.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuItem];

			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			this.ShortcutPanel.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			ImageCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuImageCell];

			int dimension = DpiHelper.ToDevice(16);
			ImageCell.Size = ImageCell.Style.Inflate(dimension, dimension);

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuLabelCell];

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			this.ShortcutCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuShortcutCell];
			this.ShortcutText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.MenuText];
			this.ShortcutText.Height = this.ShortcutText.Style.InflateHeight(styler.TextFontHeight);

			this.SubmenuArrowCell.Style = styler[C1.Win.C1Ribbon.XMenuStyles.SubmenuArrowCell];
			this.SubmenuArrowCell.Size = this.SubmenuArrowCell.Style.Inflate(ribbonStyle.GlyphSet.GetSize(C1.Win.C1Ribbon.StyleGlyph.SubmenuArrow));
		}
		else if (IsInQat)
		{
			ReloadImages(ribbonStyle, SlotKind.Slot0);

			Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.QatItemHeight];

			this.Button.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);
			PrepareLayout();

			// A QAT button with an icon shows no label; without an icon the label is styled and
			// shown.
			if (Icon != null)
				this.LabelText.Visible = false;
			else
			{
				this.LabelText.Style = styler[C1.Win.C1Ribbon.XQatStyles.QatText];

				this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

				this.LabelText.Visible = true;
			}

			// Regenerate the tooltip if it was generated before or is empty. A tooltip set by the
			// user (ToolTipFromLabel false, non-empty) is kept.
			if (this.ToolTipFromLabel || this.ToolTip.Length == 0)
			{
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.ToolTipFromLabel = true;
			}
		}
		else if (HasSeparatorChild)
		{
			// The status bar placement is detected through HasSeparatorChild. It uses Slot4 images
			// at status bar height.
			if (!this.HasStatusBarLayout)
				BuildStatusBarLayout();

			ReloadImages(ribbonStyle, SlotKind.Slot4);

			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.StatusBarHeight];
			this.Button.Style = styler[C1.Win.C1Ribbon.XStatusBarStyles.StatusButton];

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			this.LabelCell.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			var statusBar = this.Element2.Renderer as C1.Win.C1Ribbon.C1StatusBar;

			// A C1StatusBar renderer in CompactMode selects OuterTextWithHotKey; any other
			// renderer, or none, gets OuterText.
			this.LabelText.Style = statusBar != null && statusBar.CompactMode ? styler[C1.Win.C1Ribbon.XCommonStyles.OuterTextWithHotKey] : styler[C1.Win.C1Ribbon.XCommonStyles.OuterText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			PrepareLayout();
		}
		else if (IsInComboBox)
		{
			if (!this.HasComboItemLayout)
				BuildComboItemLayout();

			// Combo items load Slot3 images.
			ReloadImages(ribbonStyle, SlotKind.Slot3);

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XDropDownStyles.ComboItemText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			this.Button.Style = styler[C1.Win.C1Ribbon.XDropDownStyles.ComboItem];

			this.ContentDock.Style = styler[C1.Win.C1Ribbon.XCommonStyles.SpreadContents];

			// ItemsHaveImages on the combo decides whether items have an image column. Without it the image
			// cell is hidden and the label uses the image-less cell style.
			if (!((RibbonComboBoxElement)this.Element2.Parent2.Surface).ItemsHaveImages)
			{
				this.LabelCell.Style = styler[C1.Win.C1Ribbon.XDropDownStyles.ComboLabelCell];
				ImageCell.Visible = false;
			}
			else
			{
				this.LabelCell.Style = styler[C1.Win.C1Ribbon.XDropDownStyles.ComboLabel2Cell];

				ImageCell.Style = styler[C1.Win.C1Ribbon.XDropDownStyles.OptionalImageCell];

				int dimension = DpiHelper.ToDevice(16);
				ImageCell.Size = ImageCell.Style.Inflate(dimension, dimension);

				IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

				IconElement.Size = IconElement.Style.Inflate(dimension, dimension);
				ImageCell.Visible = true;

				PrepareLayout();
			}
		}
		else if (IsInAppMenuFooter)
		{
			// App menu footer buttons use Slot3 images at small item height with the bordered
			// bottom button style.
			ReloadImages(ribbonStyle, SlotKind.Slot3);

			this.Height = ribbonStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];

			this.Button.Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.BottomButton];

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			PrepareLayout();
		}
		else if (IsInListItem)
		{
			// List items prepare the 16-square icon before their styles are set.
			ReloadImages(ribbonStyle, SlotKind.Slot3);
			PrepareLayout();

			this.Button.Style = styler[C1.Win.C1Ribbon.XAppMenuStyles.ListItemButton];

			IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

			int dimension = DpiHelper.ToDevice(16);
			IconElement.Size = IconElement.Style.Inflate(dimension, dimension);

			this.LabelText.Style = styler[C1.Win.C1Ribbon.XMenuStyles.LabelText];

			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
		}
	}

	protected virtual System.Drawing.Image GetSecondaryImage()
	{
		// Image preferred by the app and large menu layouts and by the large group look;
		// subclasses can override it.
		return LargeImage;
	}

	protected virtual System.Drawing.Image GetMainImage()
	{
		// Image used by the small and minimum looks, and as the fallback when GetSecondaryImage
		// returns null.
		return NormalImage;
	}
	#endregion

	#region STYLE
	internal override bool AcceptsStyleRequest(LayoutFlags flags, RibbonStyler styler)
	{
		// flag is the g bit of flags, forced off in LargeImageOnly sizing. The method chooses one
		// of three looks and always returns true. Example: with the default TextImageRelation, a
		// large image and no small image gives Large; with both images and flag set it gives
		// Minimum.
		bool flag = (flags & LayoutFlags.g) != 0;
		if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
			flag = false;

		// ToolTipFromLabel means the current ToolTip was generated from Text. Clear it before the layout is
		// chosen again, so it is generated only when the new layout hides the label.
		if (ToolTipFromLabel)
		{
			this.ToolTip = string.Empty;
			ToolTipFromLabel = false;
		}

		// The small look needs a non-default TextImageRelation, at least one image, and one of: no
		// normal image, the h bit clear, or a non-default GroupSizingMode.
		if (TextImageRelation != default(C1.Win.C1Ribbon.TextImageRelation))
		{
			if (LargeImage != null || NormalImage != null)
			{
				if (NormalImage == null || (flags & LayoutFlags.h) == 0 || GroupSizingMode != default(SupportedGroupSizing))
				{
					// Small
					IsSelectable = false;

					// FlagBit3 is set and the element marked dirty only in this look.
					this.SetFlags(FlagBit3, true, false);
					this.SetDirty(true, true);

					// ImageBeforeText puts icon and text side by side; any other non-default
					// relation stacks them with the vertical button style.
					if (TextImageRelation == C1.Win.C1Ribbon.TextImageRelation.ImageBeforeText)
					{
						this.ClickTarget.Orientation = System.Windows.Forms.Orientation.Horizontal;

						this.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];
					}
					else
					{
						this.ClickTarget.Orientation = System.Windows.Forms.Orientation.Vertical;

						this.ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.VerticalButton];
					}

					this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
					this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
					this.LabelText.Visible = true;
					this.SecondaryText.Visible = false;

					this.IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.TinyOverflowImage : C1.Win.C1Ribbon.XCommonStyles.TinyImage];

					// With a large image and no usable small one, the small look shows the
					// 32-square large image. Otherwise it falls through to the 16 square.
					if (LargeImage != null)
					{
						if (NormalImage == null || (!flag))
						{
							// Large -> Small
							int dimensions = DpiHelper.ToDevice(32);
							IconElement.Size = IconElement.Style.Inflate(dimensions, dimensions);
							ResizeSmallImage();
							return true;
						}
					}

					// Minimum -> Small
					int dimension = DpiHelper.ToDevice(16);
					IconElement.Size = IconElement.Style.Inflate(dimension, dimension);
					PrepareLayout();
					return true;
				}
			}
		}

		// Large look: a large image plus either no small image or flag off. Both caption lines are
		// shown and the icon is the 32 square.
		if (largeImage != null)
		{
			if (smallImage == null || (!flag))
			{
				// Large
				IsSelectable = true;

				Height = styler.AppliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.LargeItemHeight];
				ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.LargeButton];

				this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.CenteredText];
				this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
				this.SecondaryText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.CenteredText];
				this.SecondaryText.Height = this.SecondaryText.Style.InflateHeight(styler.TextFontHeight);
				this.LabelText.Visible = true;
				this.SecondaryText.Visible = true;

				this.IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.LargeOverflowImage : C1.Win.C1Ribbon.XCommonStyles.LargeImage];

				int largeDimension = DpiHelper.ToDevice(32);
				IconElement.Size = IconElement.Style.Inflate(largeDimension, largeDimension);
				ResizeSmallImage();

				return true;
			}
		}

		// Minimum
		IsSelectable = false;
		Height = styler.AppliedStyle.ConstSet[C1.Win.C1Ribbon.StyleConst.SmallItemHeight];
		ClickTarget.Style = styler[C1.Win.C1Ribbon.XElementStyles.SmallButton];

		// The label is hidden only when the h bit is set, a normal image exists and
		// GroupSizingMode is default. The text then moves into the tooltip unless a tooltip is
		// already set.
		if ((flags & LayoutFlags.h) == 0 || NormalImage == null || GroupSizingMode != default(SupportedGroupSizing))
		{
			this.LabelText.Style = styler[C1.Win.C1Ribbon.XCommonStyles.NormalText];
			this.LabelText.Height = this.LabelText.Style.InflateHeight(styler.TextFontHeight);
			this.LabelText.Visible = true;
		}
		else
		{
			this.LabelText.Visible = false;

			if (this.ToolTip.Length == 0)
			{
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.ToolTipFromLabel = true;
			}
		}
		this.SecondaryText.Visible = false;

		// The minimum look uses the LargeImage style names but a 16-square size.
		this.IconElement.Style = styler[IsOverflowing ? C1.Win.C1Ribbon.XCommonStyles.LargeOverflowImage : C1.Win.C1Ribbon.XCommonStyles.LargeImage];

		int smallDimension = DpiHelper.ToDevice(16);
		IconElement.Size = IconElement.Style.Inflate(smallDimension, smallDimension);
		PrepareLayout();

		return true;
	}

	internal override bool AcceptsLayoutRequest(LayoutFlags flags, RibbonThemeSet theme)
	{
		// Theme-based counterpart of AcceptsStyleRequest with the same three tests. It takes
		// styles from the theme and assigns Icon directly instead of scaling images.
		bool flag = (flags & LayoutFlags.g) != 0;
		if (GroupSizingMode == SupportedGroupSizing.LargeImageOnly)
			flag = false;

		if (ToolTipFromLabel)
		{
			this.ToolTip = string.Empty;
			ToolTipFromLabel = false;
		}

		if (TextImageRelation != default(C1.Win.C1Ribbon.TextImageRelation))
		{
			if (LargeImage != null || NormalImage != null)
			{
				if (NormalImage == null || (flags & LayoutFlags.h) == 0 || GroupSizingMode != default(SupportedGroupSizing))
				{
					// Small
					IsSelectable = false;

					// inner comes from GetNormalStyle. The vertical arrangement overwrites its
					// padding, then copies that padding to the Hot, Pressed and Disabled states,
					// so a state change does not shift the spacing.
					Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
					Style inner = GetNormalStyle(theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner]);
					this.ClickTarget.Style = inner;

					if (TextImageRelation == C1.Win.C1Ribbon.TextImageRelation.ImageBeforeText)
					{
						this.Button.Orientation = System.Windows.Forms.Orientation.Horizontal;
					}
					else
					{
						this.Button.Orientation = System.Windows.Forms.Orientation.Vertical;
						inner.Padding = DpiHelper.ToDeviceThicknessSides(3, 1, 3, 0);
						inner.Hot.Padding = inner.Padding;
						inner.Pressed.Padding = inner.Padding;
						inner.Disabled.Padding = inner.Padding;
					}

					this.IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.ListOption : C1.Win.C1Ribbon.RibbonStyles.Option];
					this.LabelText.Visible = true;
					this.SecondaryText.Visible = false;
					IsTextCompact = false;

					if (LargeImage != null)
					{
						if (NormalImage == null || (!flag))
						{
							Icon = GetSecondaryImage();
							return true;
						}
					}

					Icon = GetMainImage();
					return true;
				}
			}
		}

		if (LargeImage != null)
		{
			if (NormalImage == null || (!flag))
			{
				// Small -> Large
				IsSelectable = true;

				Style = theme[C1.Win.C1Ribbon.RibbonStyles.LargeButtonOuter];
				ClickTarget.Style = GetNormalStyle(theme[C1.Win.C1Ribbon.RibbonStyles.LargeButtonInner]);

				this.IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.LargeListOption : C1.Win.C1Ribbon.RibbonStyles.LargeOption];

				// The large look recomputes caption visibility and makes the text compact when
				// HasSmallImage is set.
				UpdateTextVisibility(Text);
				SetTextCompact(HasSmallImage);

				Icon = GetSecondaryImage();

				return true;
			}
		}

		// Large <-> Minimum
		IsSelectable = false;
		// The minimum look forces horizontal orientation here; the large branch leaves orientation
		// to the IsSelectable setter.
		this.Button.Orientation = System.Windows.Forms.Orientation.Horizontal;

		Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
		ClickTarget.Style = GetNormalStyle(theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner]);

		this.IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.ListOption : C1.Win.C1Ribbon.RibbonStyles.Option];

		if ((flags & LayoutFlags.h) == 0 || NormalImage == null || GroupSizingMode != default(SupportedGroupSizing))
		{
			this.LabelText.Visible = true;
		}
		else
		{
			this.LabelText.Visible = false;

			if (this.ToolTip.Length == 0)
			{
				this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
				this.ToolTipFromLabel = true;
			}
		}
		this.SecondaryText.Visible = false;

		IsTextCompact = false;
		Icon = GetMainImage();

		return true;
	}
	#endregion

	#region STYLE
	internal override void PropagateLayoutRequest(RibbonThemeSet theme)
	{
		// Images are reloaded from Slot1 with no style, and the icon size and height are set to -1
		// before the placement branches assign what they need.
		ReloadImages(null, SlotKind.Slot1);
		IconElement.Size = new Size(-1, -1);
		this.Height = -1;

		// Both caption styles are taken through Clone before FontPadding and HotkeyPrefix are
		// changed on them below.
		Style contentStyle = RibbonUtilities.SelectContentStyle(theme, this).Clone();

		this.LabelText.Style = contentStyle;
		contentStyle = theme[C1.Win.C1Ribbon.RibbonStyles.Content2].Clone();
		this.SecondaryText.Style = contentStyle;

		// Large menu entries keep their heights. Every other placement uses a device-scaled 20 for
		// both lines, with FontPadding turned on once the style is resolved.
		if (!IsLargeMenuEntry)
		{
			this.LabelText.Height = DpiHelper.ToDevice(20);
			this.SecondaryText.Height = DpiHelper.ToDevice(20);

			if (IsStyleResolved)
			{
				this.LabelText.Style.FontPadding = true;
				this.SecondaryText.Style.FontPadding = true;
			}
		}

		this.LabelText.UseVisualStyles = false;
		this.LabelText.InsetEnabled = false;

		Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];

		// Unlike PropagateStyleRequest, the status bar test comes before the menu tests here. The
		// final else covers app menu footer, toolbar and customizable-area buttons.
		if (IsInGroup)
		{
			AcceptsLayoutRequest(ResolvedRenderer, theme);
		}
		else if (HasSeparatorChild)
		{
			if (!this.HasStatusBarLayout)
				BuildStatusBarLayout();

			PrepareLayout();
			this.Button.Style = GetHotStyle(theme[C1.Win.C1Ribbon.StatusBarStyles.ButtonInner]);

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.ListOption : C1.Win.C1Ribbon.RibbonStyles.Option];

			this.LabelCell.Style = theme[C1.Win.C1Ribbon.StatusBarStyles.TextCell];
		}
		else if (IsInAppMenuList)
		{
			if (!this.HasAppMenuLayout)
				BuildAppMenuLayout();

			// This pass sets the flags on ImageCell, whereas the style pass sets them on
			// IconElement.
			ImageCell.SetFlags(FlagBit2, true, false);
			ImageCell.SetFlags(FlagBit3, true, false);

			Icon = GetSecondaryImage() != null ? GetSecondaryImage() : GetMainImage();

			this.Button.Style = GetSelectedStyle(theme[C1.Win.C1Ribbon.AppMenuStyles.ButtonInner]);
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];
			ImageCell.Style = theme[C1.Win.C1Ribbon.AppMenuStyles.ImageCell];

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.AppMenuStyles.ListOptionImage : C1.Win.C1Ribbon.AppMenuStyles.OptionImage];

			this.LabelCell.Style = theme[C1.Win.C1Ribbon.AppMenuStyles.LabelCell];

			IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);

			// Arrow cell width is the scaled arrow size plus the theme's horizontal arrow padding.
			Size arrowSize = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);
			Thickness arrowPadding = theme[C1.Win.C1Ribbon.AppMenuStyles.ArrowCell].Padding;
			arrowSize.Width += arrowPadding.Width;
			this.SubmenuArrowCell.Size = arrowSize;
		}
		else if (IsLargeMenuEntry)
		{
			if (!this.HasLargeMenuLayout)
				BuildLargeMenuLayout();

			ImageCell.SetFlags(FlagBit2, true, false);
			ImageCell.SetFlags(FlagBit3, true, false);

			Icon = GetSecondaryImage() != null ? GetSecondaryImage() : GetMainImage();

			if (TextValue != lastDescription)
			{
				this.DescriptionElement.Children.Clear();
				this.DescriptionElement.AddText(TextValue);
				lastDescription = TextValue;
			}

			this.Button.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ButtonInner];
			if (this.Parent is C1.Framework.ColumnPanel)
			{
				this.Button.Width = this.Parent.Width;
			}

			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];

			LargeImagePanel.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ImagePanel];
			ImageCell.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.ImageCell];

			this.LabelCell.Style = GetCheckedStyle(theme[C1.Win.C1Ribbon.AppSubMenuStyles.LabelCell]);
			this.DescriptionCell.Style = GetSelectedStyle(theme[C1.Win.C1Ribbon.AppSubMenuStyles.DescriptionCell]);
			this.DescriptionElement.Style = theme[C1.Win.C1Ribbon.AppSubMenuStyles.DescriptionElement];

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.AppSubMenuStyles.ListOptionImage : C1.Win.C1Ribbon.AppSubMenuStyles.OptionImage];
			IconElement.Size = DpiHelper.ScaleSize(RibbonSizes.LargeImageSize);

			int arrowWidth = DpiHelper.ToDevice(RibbonSizes.ArrowCellSize.Width);
			arrowWidth += theme[C1.Win.C1Ribbon.AppSubMenuStyles.ArrowCell].Padding.Width;

			this.SubmenuArrowCell.Width = arrowWidth;
		}
		else if (IsInComboBox)
		{
			if (!this.HasComboItemLayout)
				BuildComboItemLayout();

			PrepareLayout();

			// Combo items show no access-key underline.
			this.LabelText.Style.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.None;
			this.Button.Style = GetSelectedStyle(theme[C1.Win.C1Ribbon.DropDownStyles.ButtonInner]);

			// The scroll bar track image serves as the hot and pressed background of combo items.
			this.Button.Style.Hot.BackImage = theme.ScrollBarTrack;
			this.Button.Style.Pressed.BackImage = theme.ScrollBarTrack;
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];

			ImageCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.OptionImageCell];
			ImageCell.Size = ImageCell.Style.Inflate(DpiHelper.ScaleSize(RibbonSizes.SmallImageSize));

			this.LabelCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.OptionLabelCell];

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.DropDownStyles.ListOptionImage : C1.Win.C1Ribbon.DropDownStyles.OptionImage];
		}
		else if (IsInDropDownMenu)
		{
			if (!this.HasDropDownMenuLayout)
				BuildDropDownMenuLayout();

			PrepareLayout();

			this.Button.Style = GetSelectedStyle(theme[C1.Win.C1Ribbon.DropDownStyles.ButtonInner]);
			this.ContentDock.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];

			this.ShortcutPanel.Style = theme[C1.Win.C1Ribbon.RibbonStyles.OuterElement];

			Style imageCellStyle = theme[C1.Win.C1Ribbon.DropDownStyles.ImageCell];
			// The image cell takes its size from its style's back image.
			ImageCell.Size = DpiHelper.ScaleSize(imageCellStyle.BackImage.Size);
			ImageCell.Style = imageCellStyle;

			this.LabelCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.LabelCell];
			this.ShortcutCell.Style = theme[C1.Win.C1Ribbon.DropDownStyles.ShortcutCell];
			this.SubmenuArrowCell.Size = DpiHelper.ScaleSize(RibbonSizes.ArrowCellSize);

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.DropDownStyles.ListOptionImage : C1.Win.C1Ribbon.DropDownStyles.OptionImage];
		}
		else if (IsInListItem)
		{
			PrepareLayout();

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.ListOption : C1.Win.C1Ribbon.RibbonStyles.Option];

			Style buttonStyle = GetSelectedStyle(theme[C1.Win.C1Ribbon.ListItemStyles.Button]);
			// Without FlagBit11 the list item button gets no hot style.
			if (!GetFlags(FlagBit11))
				buttonStyle.Hot = null;
			this.Button.Style = buttonStyle;
		}
		else
		{
			PrepareLayout();

			IconElement.Style = theme[IsOverflowing ? C1.Win.C1Ribbon.RibbonStyles.ListOption : C1.Win.C1Ribbon.RibbonStyles.Option];

			if (IsInAppMenuFooter)
			{
				this.Button.Style = GetNormalStyle(theme[C1.Win.C1Ribbon.AppMenuStyles.BottomButtonInner]);
			}
			else if (IsInToolBar)
			{
				Style buttonStyle;
				if (HasToolBarBorders)
					buttonStyle = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner];
				else
				{
					// Without toolbar borders the style depends on neighbours: both sides give
					// ButtonCenter, only a previous one ButtonRight, only a next one ButtonLeft,
					// and none the standalone Button style.
					bool hasPrevious, hasNext;
					GetNeighbourFlags(out hasPrevious, out hasNext);

					if (hasPrevious)
					{
						if (hasNext)
							buttonStyle = theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonCenter];
						else
							buttonStyle = theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonRight];
					}
					else if (hasNext)
					{
						buttonStyle = theme[C1.Win.C1Ribbon.ToolBarStyles.ButtonLeft];
					}
					else
						buttonStyle = theme[C1.Win.C1Ribbon.ToolBarStyles.Button];
				}
				this.Button.Style = GetNormalStyle(buttonStyle);
			}
			else if (IsInCustomizableArea)
			{
				this.Button.Style = GetHotStyle(theme[C1.Win.C1Ribbon.OuterStyles.Button]);
				if (IsInQat)
				{
					// In the QAT a button with an icon hides its label. A text-only button with
					// the QAT below the ribbon gets the ButtonInner fore brush and visual-style
					// text.
					if (Icon != null)
						this.LabelText.Visible = false;
					else if (IsQatBelowRibbon)
					{
						this.Button.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
						this.Button.Style = GetNormalStyle(this.Button.Style);
						LabelText.UseVisualStyles = true;
						LabelText.InsetEnabled = true;
					}

					if (this.ToolTipFromLabel || this.ToolTip.Length == 0)
					{
						this.ToolTip = DpiHelper.RemoveAccessKeyMarkers(this.Text);
						this.ToolTipFromLabel = true;
					}
				}
				else
				{
					// Outside the QAT, a visible top toolbar gets the same treatment, while a
					// styled config toolbar only turns on visual-style text.
					if (IsTopToolBarVisible)
					{
						this.Button.Style.ForeBrush = theme[C1.Win.C1Ribbon.RibbonStyles.ButtonInner].ForeBrush;
						this.Button.Style = GetNormalStyle(this.Button.Style);
						LabelText.UseVisualStyles = true;
						LabelText.InsetEnabled = true;
					}
					else if (IsConfigToolBarStyled)
					{
						LabelText.UseVisualStyles = true;
					}
				}
			}
		}
	}
	#endregion

	#region HIGH DPI SCALING
	/// <summary>
	/// When owner-drawn (IsOwnerDraw), the size comes from the MeasureItem handler. Height and Width are
	/// written only when they differ, to avoid needless layout invalidation.
	/// </summary>
	public override void Layout()
	{
		if (this.IsOwnerDraw)
		{
			// A Graphics from the host control is created for the measurement and disposed by the
			// using block.
			using (Graphics g = this.HostControl.CreateGraphics())
			{
				Size s = Size;
				RibbonButton button = this.Element2 as RibbonButton;
				C1.Win.C1Ribbon.MeasureItemEventArgs args = new C1.Win.C1Ribbon.MeasureItemEventArgs(g, button, s.Height, s.Width);
				button.RaiseMeasureItem(args);

				if (s.Height != args.ItemHeight)
					Height = args.ItemHeight;
				if (s.Width != args.ItemWidth)
					Width = args.ItemWidth;
			}
		}
		else
			base.Layout();
	}

	public override void Layout(System.Drawing.Graphics g)
	{
		// Perform the deferred split here, where a Graphics exists to measure the text. TextSplitPending is
		// cleared first so the split runs only once per request.
		if (this.TextSplitPending)
		{
			this.TextSplitPending = false;
			DpiHelper.SplitTextAcrossElements(g, this.text, this.LabelText, this.SecondaryText);
		}

		// The split above runs before MeasureItem is raised.
		if (this.IsOwnerDraw)
		{
			Size s = Size;
			RibbonButton button = this.Element2 as RibbonButton;
			C1.Win.C1Ribbon.MeasureItemEventArgs args = new C1.Win.C1Ribbon.MeasureItemEventArgs(g, button, s.Height, s.Width);
			button.RaiseMeasureItem(args);

			if (s.Height != args.ItemHeight)
				Height = args.ItemHeight;
			if (s.Width != args.ItemWidth)
				Width = args.ItemWidth;
		}

		// Only the large menu entry layout (HasLargeMenuLayout) has a description. Other layouts take the plain
		// path.
		if (!this.HasLargeMenuLayout)
		{
			base.Layout(g);
			return;
		}

		// Make sure that the description is re-laid out when its width changes.
		int descriptionWidth = this.DescriptionElement.Width;
		base.Layout(g);

		// A description width of zero before layout is not treated as a change, so the first
		// layout does not mark the description dirty.
		if (descriptionWidth != 0 && descriptionWidth != DescriptionElement.Width)
			this.DescriptionElement.SetDirty();
	}

	#endregion

	#region OWNERDRAWN ITEMS
	public override void Render(System.Drawing.Graphics g, Rectangle bounds)
	{
		// Owner drawing builds DrawItemState from hot (HotLight) and pressed (Selected) and raises
		// DrawItem. The element's own rendering, including any pending split, is skipped.
		if (this.IsOwnerDraw)
		{
			RibbonButton button = this.Element2 as RibbonButton;
			DrawItemState state = DrawItemState.None;

			if (IsHot)
				state |= DrawItemState.HotLight;

			if (IsPressed)
				state |= DrawItemState.Selected;

			System.Drawing.Font font;
			System.Drawing.Color foreColor;

			// A collapsed ribbon takes font and color from LabelText. Otherwise the menu item
			// color of Element2 is used, falling back to LabelText when its alpha is 0, a fully
			// transparent color.
			if (this.IsRibbonCollapsed)
			{
				font = Element.GetFont(LabelText);
				foreColor = Element.GetForeColor(LabelText, false);
			}
			else
			{
				font = RibbonUtilities.GetFont(this.Element2);
				foreColor = RibbonUtilities.GetMenuItemForeColor(this.Element2);

				if (foreColor.A == 0)
					foreColor = Element.GetForeColor(LabelText, false);
			}

			C1.Win.C1Ribbon.DrawItemEventArgs args = new C1.Win.C1Ribbon.DrawItemEventArgs(g,
				bounds, font, foreColor, button, state);

			button.RaiseDrawItem(args);
		}
		else
		{
			// Render also clears a pending split, so the text is split before painting even if
			// Layout(g) has not done it.
			if (this.TextSplitPending)
			{
				this.TextSplitPending = false;
				DpiHelper.SplitTextAcrossElements(g, this.text, this.LabelText, this.SecondaryText);
			}

			base.Render(g, bounds);
		}
	}
	#endregion

	#region KEY TIPS
	internal override System.Drawing.Rectangle GetContentBounds(C1.Framework.XView view)
	{
		// Content bounds follow the label, and a hidden label gives an empty rectangle.
		if (!this.LabelText.Visible)
			return System.Drawing.Rectangle.Empty;
		else
			return view.GetBounds(this.LabelText);
	}
	#endregion

	#region DEMAND-LOADED GUI

	internal override void RaiseClick()
	{
		// A click runs in two steps: the base click through InvokeClicked, then the RibbonButton's
		// Click through ActivateLauncher.
		this.InvokeClicked();
		this.ActivateLauncher();
	}

	internal override void InvokeClicked()
	{
		// HasComboItemLayout marks the combo layout. A click there is passed on only when the combo is not
		// read-only.
		if (!this.HasComboItemLayout || !((RibbonComboBox)this.Element2.Parent2).ReadOnly)
			base.InvokeClicked();
	}

	internal override void OnActivated()
	{
		base.OnActivated();
		// Activation ends with RefreshLayout, which raises the button's DoubleClick or passes a
		// double click to the parent list item.
		this.RefreshLayout();
	}

	public override void OnGotFocus(EventArgs e)
	{
		// Elements inside list items do not pass focus to the base handler.
		if (!this.IsInListItem)
			base.OnGotFocus(e);
	}

	internal override void UpdateHotState()
	{
		// ImageCell copies IsHot as it reads before base.UpdateHotState runs.
		this.OnStateRefresh();
		base.UpdateHotState();
	}

	private void ClearLayout()
	{
		// Detaches every child from Button and the layout containers so IconElement and LabelText
		// can be added to a new parent. Fields that the next Build method does not replace keep
		// pointing at the emptied panels.
		this.Button.Children.Clear();

		if (this.ContentDock != null)
			this.ContentDock.Children.Clear();

		if (this.DescriptionCell != null)
			this.DescriptionCell.Children.Clear();

		if (ImageCell != null)
			ImageCell.Children.Clear();

		if (this.LabelCell != null)
			this.LabelCell.Children.Clear();

		if (this.ShortcutCell != null)
			this.ShortcutCell.Children.Clear();

		if (this.ShortcutPanel != null)
			this.ShortcutPanel.Children.Clear();

		// All five guards are reset, so the next style pass builds whichever layout its placement
		// needs.
		this.HasStatusBarLayout = false;
		this.HasAppMenuLayout = false;
		this.HasLargeMenuLayout = false;
		this.HasComboItemLayout = false;
		this.HasDropDownMenuLayout = false;
	}

	protected void BuildStatusBarLayout()
	{
		ClearLayout();

		// Status bar layout: the icon and a label cell sit directly in Button, with no dock panel.
		this.LabelCell = new C1.Framework.RowPanel();

		Button.Children.Add(this.IconElement);
		Button.Children.Add(this.LabelCell);

		this.LabelCell.Children.Add(this.LabelText);

		this.HasStatusBarLayout = true;
	}

	protected void BuildAppMenuLayout()
	{
		ClearLayout();

		this.ContentDock = new C1.Framework.DockPanel();
		ImageCell = new C1.Framework.RowPanel();
		this.LabelCell = new C1.Framework.RowPanel();
		this.SubmenuArrowCell = new C1.Framework.RowPanel();

		// Image cell docked left, arrow cell right, label cell filling the rest.
		Button.Children.Add(ContentDock);
		ContentDock.AddChild(ImageCell, System.Windows.Forms.DockStyle.Left);
		ContentDock.AddChild(SubmenuArrowCell, System.Windows.Forms.DockStyle.Right);
		ContentDock.AddChild(LabelCell, System.Windows.Forms.DockStyle.Fill);

		ImageCell.Children.Add(IconElement);
		this.LabelCell.Children.Add(this.LabelText);

		this.HasAppMenuLayout = true;
		// The new ImageCell takes the current pressed state, and the icon is shown even without an
		// image.
		this.ImageCell.IsPressed = IsPressed;
		this.IconElement.Visible = true;
	}

	protected void BuildLargeMenuLayout()
	{
		ClearLayout();

		this.ContentDock = new C1.Framework.DockPanel();
		this.LargeImagePanel = new C1.Framework.RowPanel();
		ImageCell = new C1.Framework.RowPanel();
		this.LabelCell = new C1.Framework.RowPanel();
		this.DescriptionCell = new C1.Framework.RowPanel();
		this.DescriptionElement = new C1.Framework.ParagraphElement();
		this.SubmenuArrowCell = new C1.Framework.RowPanel();

		Button.Children.Add(ContentDock);
		// Large image panel docked left, arrow right, label top, description filling the rest.
		ContentDock.AddChild(LargeImagePanel, System.Windows.Forms.DockStyle.Left);
		ContentDock.AddChild(SubmenuArrowCell, System.Windows.Forms.DockStyle.Right);
		ContentDock.AddChild(LabelCell, System.Windows.Forms.DockStyle.Top);
		ContentDock.AddChild(DescriptionCell, System.Windows.Forms.DockStyle.Fill);

		LargeImagePanel.Children.Add(ImageCell);
		ImageCell.Children.Add(IconElement);
		this.LabelCell.Children.Add(this.LabelText);
		this.DescriptionCell.Children.Add(this.DescriptionElement);

		this.HasLargeMenuLayout = true;
		ImageCell.IsPressed = IsPressed;
		this.IconElement.Visible = true;
	}

	protected void BuildComboItemLayout()
	{
		ClearLayout();

		this.ContentDock = new C1.Framework.DockPanel();
		ImageCell = new C1.Framework.RowPanel();
		this.LabelCell = new C1.Framework.RowPanel();

		// Combo items have no arrow cell and do not copy the pressed state onto ImageCell.
		Button.Children.Add(ContentDock);
		ContentDock.AddChild(ImageCell, System.Windows.Forms.DockStyle.Left);
		ContentDock.AddChild(LabelCell, System.Windows.Forms.DockStyle.Fill);

		ImageCell.Children.Add(IconElement);
		this.LabelCell.Children.Add(this.LabelText);

		IconElement.Visible = true;
		this.HasComboItemLayout = true;
	}

	protected void BuildDropDownMenuLayout()
	{
		ClearLayout();

		this.ContentDock = new C1.Framework.DockPanel();
		this.ShortcutPanel = new C1.Framework.RowPanel();
		ImageCell = new C1.Framework.RowPanel();
		this.LabelCell = new C1.Framework.RowPanel();
		this.ShortcutCell = new C1.Framework.RowPanel();
		this.ShortcutText = new C1.Framework.TextElement();
		this.SubmenuArrowCell = new C1.Framework.RowPanel();

		// The shortcut panel docks right and holds the shortcut before the submenu arrow.
		Button.Children.Add(ContentDock);
		ContentDock.AddChild(ImageCell, System.Windows.Forms.DockStyle.Left);
		ContentDock.AddChild(ShortcutPanel, System.Windows.Forms.DockStyle.Right);
		ContentDock.AddChild(LabelCell, System.Windows.Forms.DockStyle.Fill);

		ImageCell.Children.Add(IconElement);
		this.LabelCell.Children.Add(this.LabelText);

		this.ShortcutPanel.Children.Add(this.ShortcutCell);
		this.ShortcutPanel.Children.Add(this.SubmenuArrowCell);

		this.ShortcutCell.Children.Add(this.ShortcutText);

		this.HasDropDownMenuLayout = true;
		ImageCell.IsPressed = IsPressed;
		IconElement.Visible = true;
		// Applies any ShortcutKeys or ShortcutOverride set before ShortcutText existed.
		UpdateShortcutText();
	}

	internal virtual void ActivateLauncher()
	{
		// An element whose Element2 is not a RibbonButton does nothing here.
		RibbonButton button = Element2 as RibbonButton;

		if (button != null)
		{
			// A list item whose button is not selectable passes the click to its parent instead of
			// raising the button's Click.
			if (IsInListItem && !button.SelectableInListItem)
			{
				this.Parent.OnClick(EventArgs.Empty);
				return;
			}
			PopupWindow popup = this.ParentContainerAccessor;
			if (!button.SelectableInListItem || popup == null)
				button.RaiseClick();
			else
			{
				// For selectable list items inside a popup, SkipCloseQueue is true only while the
				// Click handler runs and is set back to false afterwards.
				popup.SkipCloseQueue = true;
				button.RaiseClick();
				popup.SkipCloseQueue = false;
			}
		}
	}

	internal virtual void RefreshLayout()
	{
		// Same pattern as ActivateLauncher, but for double clicks.
		RibbonButton button = Element2 as RibbonButton;

		if (button != null)
		{
			if (IsInListItem && !button.SelectableInListItem)
			{
				this.Parent.OnDoubleClick(EventArgs.Empty);
				return;
			}
			button.RaiseDoubleClick();
		}
	}

	private void UpdateShortcutText()
	{
		if (ShortcutText != null)
		{
			// Priority: a non-empty override, then ShortcutKeys formatted by KeysToString,
			// otherwise empty. Nothing happens before the drop-down layout has created
			// ShortcutText.
			if (shortcutOverride.Length > 0)
			{
				ShortcutText.Text = shortcutOverride;
			}
			else if (shortcutKeys != System.Windows.Forms.Keys.None)
			{
				ShortcutText.Text = DpiHelper.KeysToString(shortcutKeys);
			}
			else
			{
				ShortcutText.Text = string.Empty;
			}
		}
	}

	private void UpdateTextVisibility(string value)
	{
		// Empty text hides both lines. Otherwise the label is shown, and the second line is shown
		// unless the text is compact.
		if (value.Length == 0)
		{
			LabelText.Visible = false;
			SecondaryText.Visible = false;
		}
		else
		{
			LabelText.Visible = true;
			SecondaryText.Visible = !this.IsTextCompact;
		}
	}

	/// <summary>
	/// IsTextCompact records the compact state. Compact text cancels any split and hides the second line.
	/// Non-compact text shows the second line only in the large layout with non-empty text, and
	/// asks for a new split.
	/// </summary>
	private void SetTextCompact(bool compact)
	{
		// Only a real change of the compact state touches visibility and the split.
		if (compact != IsTextCompact)
		{
			if (compact)
			{
				ResetTextSplit();
				SecondaryText.Visible = false;
				IsTextCompact = true;
			}
			else
			{
				SecondaryText.Visible = IsSelectable && text.Length > 0;
				IsTextCompact = false;
				RequestTextSplit();
			}
		}

		// Runs even when the state did not change: compact text makes LabelText use
		// SecondaryText's style whenever that style exists.
		if (compact && SecondaryText.Style != null)
		{
			LabelText.Style = SecondaryText.Style;
		}
	}
	#endregion
}
