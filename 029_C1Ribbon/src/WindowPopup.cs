/*
 * Sizes, places and drives the popup windows for ribbon elements: a combo box item list, the quick
 * access toolbar context menu, a date picker drop-down and a gallery. Three classes derive from
 * PopupWindow and one from GalleryPopup2. Each overrides TryPlace, ComputePosition or both to size
 * its content panel and choose screen coordinates, clamping to the working area and opening above,
 * beside or overlapping the owner when space runs out. NotifyShown subscribes handlers to item
 * BottomMargin events and NotifyHidden removes them, so the two must stay paired. Keyboard
 * overrides let the base handle keys first and act only on unhandled events while AllowActive is
 * false.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using C1.Framework;
using C1.Win.C1Ribbon;

/// <summary>
/// Displays the combo box items in the popup window.
/// </summary>
internal partial class TextDropDownPopup : PopupWindow
{
	/// <summary>
	/// The combo box element whose Items fill this popup; also the source of the layout flags read
	/// during placement.
	/// </summary>
	private RibbonComboBoxElement _textbox;
	/// <summary>
	/// The combo box's Elements cast to RibbonDropDownPanel; the cast throws if Elements is another
	/// type. Its ScrollBarPanel and extra rows are resized in TryPlace and ComputePosition.
	/// </summary>
	private RibbonDropDownPanel _popupManager;

	public TextDropDownPopup(RibbonComboBoxElement textbox) : base(textbox)
	{
		_textbox = textbox;
		_popupManager = (RibbonDropDownPanel)textbox.Elements;
		FocusReturn = true;
		if (textbox.IsRibbonCollapsed)
			DrawsBorder = true;
		// When the drop-down is not open, the popup runs standalone, takes Enter and blocks
		// Escape; OnKeyDown and OnKeyPress also forward keys to the combo box only in this state.
		if (!textbox.IsDropDownOpen)
		{
			Standalone = true;
			AcceptsEnter = true;
			EscapeBlocked = true;
		}
	}

	/// <summary>
	/// Themed hosts (EnableClassicStyle false) paint the popup with the theme backdrop image;
	/// classic hosts keep the base image.
	/// </summary>
	protected override Image PopupImage
	{
		get
		{
			RibbonHost host = Owner.Element2.Host;
			if (!host.EnableClassicStyle)
				return host.ThemeSet.ThemeBackdropImage;
			return base.PopupImage;
		}
	}

	/// <summary>
	/// Puts the scroll panel back to vertical scrolling at the top and sets both widths to -1
	/// before measuring, then reports false.
	/// </summary>
	protected override bool TryPlace(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		ScrollBarPanel panel = _popupManager.ScrollBarPanel;
		panel.ScrollBars = ScrollBars.Vertical;
		panel.ScrollablePanel.ScrollPosition = Point.Empty;
		panel.ContentElement.Width = -1;
		panel.Width = -1;

		return false;
	}

	/// <summary>
	/// Height starts from the extra rows plus the panel height taken from IsRibbonFlagged, and
	/// width from the manager width, each plus 4 for a 2-unit frame on both sides. The vertical
	/// position is chosen by mode (beside a menu, above, or below), then scroll bars are decided
	/// from the resulting height, and the horizontal position comes last because it depends on the
	/// final width.
	/// </summary>
	protected override void ComputePosition(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		ScrollBarPanel panel = _popupManager.ScrollBarPanel;

		int border = _textbox.IsRibbonFlagged();
		panel.Height = border;

		int exp = 0;
		// Extra height counts the separator row and extra column only when the column has
		// children, plus the grip when the popup is resizable.
		if (_popupManager.ExtraColumnPanel.HasChildren)
			exp = _popupManager.SeparatorRowPanel.Height + _popupManager.ExtraColumnPanel.Height;
		if (_textbox.IsPopupResizable)
			exp += _popupManager.GripPanel.Height;

		int vh = _textbox.HideWithMemory();
		// Example: exp 30 and vh 200 give MinimumHeight 30 + min(200, ToDevice(40)), and
		// ScrollOffset 230.
		_popupManager.MinimumHeight = exp + Math.Min(vh, DpiHelper.ToDevice(40));
		_popupManager.ScrollOffset = exp + vh;

		height = exp + border;

		int vw = _popupManager.Width;
		panel.ContentElement.Width = vw;
		width = vw;

		width += 2 * 2;
		height += 2 * 2;

		Rectangle bounds = ownerBounds;
		Rectangle screen = Screen.FromRectangle(bounds).WorkingArea;

		bool flipped = false;
		bool rtl = _textbox.IsRibbonRightToLeft;

		// Inside a drop-down menu the list opens beside the owner, aligned to its top. If it
		// overflows the bottom it is pushed up to end at the screen bottom; if even that crosses
		// the top, it is pinned to the top and both the height and the panel height shrink to fit.
		if (_textbox.IsInDropDownMenu)
		{
			y = bounds.Top;
			if (y + height > screen.Bottom)
			{
				y = screen.Bottom - height;
				if (y >= screen.Top)
				{
					flipped = true;
				}
				else
				{
					y = screen.Top;
					height = screen.Bottom - y;
					panel.Height = height - exp - 4;
				}
			}
		}
		else if (DropDownsOnTop)
		{
			// Opening above always counts as flipped, even when the result is clamped to the
			// screen top.
			y = bounds.Top - height;
			flipped = true;
			if (y < screen.Top)
				y = screen.Top;
		}
		else // down
		{
			// Example: screen bottom 1000, owner Top 880, Bottom 900, height 300. Below fails
			// (1200 > 1000), so y becomes 580 and the popup flips. With owner Top 200, y would be
			// -100, so it stays at 900 and height shrinks to 100.
			y = bounds.Bottom;
			if (y + height > screen.Bottom)
			{
				y = bounds.Top - height;
				if (y >= screen.Top)
				{
					flipped = true;
				}
				else
				{
					y = bounds.Bottom;
					height = screen.Bottom - y;
					panel.Height = height - exp - 4;
				}
			}
		}

		// The 4 subtracted here is the frame added earlier, so the comparison is between the
		// visible list area and vh. Scroll bars are forced when the list does not fit or the popup
		// is resizable, and the width grows by the vertical bar width.
		if (height - exp - 4 < vh || _textbox.IsPopupResizable)
		{
			panel.ForceScrollBars = true;
			vw += panel.ScrollBarVertical.Width;
			panel.Width = vw;
			width = vw + 2 * 2;
		}
		else
		{
			panel.ForceScrollBars = false;
			panel.ScrollBars = ScrollBars.None;
		}

		// Beside a menu, x sits 1 unit past the owner's trailing edge (right, or left in
		// right-to-left), switching sides when that overflows the screen.
		if (_textbox.IsInDropDownMenu)
		{
			if (!rtl)
			{
				x = bounds.Right + 1;
				if (x + width > screen.Right)
					x = bounds.Left - width - 1;
			}
			else
			{
				x = bounds.Left - width - 1;
				if (x < screen.Left)
					x = bounds.Right + 1;
			}
		}
		else
		{
			// Below or above the owner the popup is at least as wide as the owner. The content
			// width leaves room for a forced scroll bar.
			if (width < bounds.Width)
			{
				width = bounds.Width;
				vw = width - 2 * 2;
				panel.Width = vw;
				if (panel.ForceScrollBars)
					vw -= panel.ScrollBarVertical.Width;
				panel.ContentElement.Width = vw;
			}

			switch (_textbox.DropDownAlignment)
			{
				case DropDownAlignment.Default:
				case DropDownAlignment.Left:
					// Default and Left both align to the owner's leading edge, mirrored for
					// right-to-left.
					x = rtl ? bounds.Right - width : bounds.X;
					break;
				case DropDownAlignment.Center:
					x = bounds.X + (bounds.Width - width) / 2;
					break;
				case DropDownAlignment.Right:
					x = rtl ? bounds.X : bounds.Right - width;
					break;
			}

			if (x + width > screen.Right)
				x = screen.Right - width;
		}

		// The left clamp runs after the right clamp, so a popup wider than the screen keeps its
		// left edge on screen.
		if (x < screen.Left)
			x = screen.Left;

		// Stores whether the popup ended up above the owner or was pushed up from it.
		_popupManager.IsGripOnTop = flipped;
	}

	internal override AccessibleRole Role
	{
		get { return AccessibleRole.Window; }
	}

	/// <summary>
	/// Hooks OnButtonsMouseEnter to each item's BottomMargin event; each item is cast to
	/// RibbonButtonElement, which throws for other types. The edit box gets focus only when the
	/// drop-down is open and IsRibbonFlagged is false.
	/// </summary>
	protected override void NotifyShown()
	{
		foreach (RibbonButtonElement item in _textbox.Items)
		{
			item.BottomMargin += new EventHandler(OnButtonsMouseEnter);
		}
		if (!((RibbonElement)_textbox).IsRibbonFlagged() && _textbox.IsDropDownOpen)
		{
			TextBox edit = _textbox.TextBox;
			if (!edit.Focused)
				edit.Focus();
		}
		base.NotifyShown();
		_popupManager.NeedsLayout = true;
	}

	protected override void NotifyHidden()
	{
		// Clears the hovered item before unhooking, so no stale hover survives the hide.
		_textbox.HoveredItem = null;
		foreach (RibbonButtonElement item in _textbox.Items)
		{
			// Removal with a new delegate works because delegates compare equal by target and
			// method.
			item.BottomMargin -= new EventHandler(OnButtonsMouseEnter);
		}
		base.NotifyHidden();
	}

	protected override void OnKeyDown(KeyEventArgs e)
	{
		base.OnKeyDown(e);
		// Keys go to the combo box only in standalone mode, when the drop-down is not open.
		if (!e.Handled && !this.AllowActive && !_textbox.IsDropDownOpen)
		{   
			_textbox.HandleKeyDown(e);
		}
	}

	protected override void OnKeyPress(KeyPressEventArgs e)
	{
		base.OnKeyPress(e);
		if (!e.Handled && !this.AllowActive && !_textbox.IsDropDownOpen)
		{
			_textbox.HandleKeyPress(e);
		}
	}

	/// <summary>
	/// Records the hovered item only when no layout is pending and the sender, cast to
	/// RibbonButtonElement, is hot.
	/// </summary>
	void OnButtonsMouseEnter(object sender, EventArgs e)
	{
		if (!LayoutPending)
		{
			RibbonButtonElement button = (RibbonButtonElement)sender;
			if (button.IsHot)
				_textbox.HoveredItem = button;
		}
	}
}

/// <summary>
/// Displays the quick access toolbar context menu in the popup window.
/// </summary>
internal class ContextMenuPopup : GalleryPopup2
{
	public ContextMenuPopup(RibbonQatContextMenu picker) : base(picker)
	{
	}

	/// <summary>
	/// Lays the content out with a Graphics from View (skipped once View is disposed), sizes the
	/// frame and heights to it, then positions the menu; both paths return true. With a visible
	/// ContextControl the menu is centered over the control's on-screen part; otherwise it starts
	/// at AnchorPoint.
	/// </summary>
	protected override bool TryPlace(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		RibbonQatContextMenu owner = (RibbonQatContextMenu)Owner;
		ScrollablePanel content = Owner2.ContentPanel;

		if (!View.IsDisposed)
		{
			content.Width = -1;
			content.Height = -1;
			using (Graphics g = View.CreateGraphics())
				content.Layout(g);
		}

		width = content.Width;
		height = content.Height;
		Owner2.ContentFrame.Size = new Size(width, height);

		Owner2.ContentHeight = height;
		Owner2.TotalHeight = height;

		width += 2 * 2;
		height += 2 * 2;

		x = owner.AnchorPoint.X;
		y = owner.AnchorPoint.Y;
		Control picker = owner.ContextControl;
		if (picker != null && picker.Visible)
		{
			Rectangle bounds = picker.RectangleToScreen(picker.ClientRectangle);
			x = bounds.Width / 2 + bounds.X;
			y = bounds.Height / 2 + bounds.Y;
			Rectangle screen1 = Screen.FromPoint(new Point(x,y)).WorkingArea;
			bounds.Intersect(screen1);
			// Example: visible part (100,100) sized 400x300 and menu 204x104 give x = 98 + 100 =
			// 198 and y = 98 + 100 = 198, then clamped to that screen.
			x = (bounds.Width - width) / 2 + bounds.X;
			if (x + width > screen1.Right)
				x = screen1.Right - width;
			if (x < screen1.Left)
				x = screen1.Left;

			y = (bounds.Height - height) / 2 + bounds.Y;
			if (y + height > screen1.Bottom)
				y = screen1.Bottom - height;
			if (y < screen1.Top)
				y = screen1.Top;
			return true;
		}
		Rectangle screen = Screen.FromPoint(new Point(x,y)).WorkingArea;
		// Normally the menu opens right of the anchor, flips left on overflow, and right-aligns to
		// the screen if both fail. With a collapsed ribbon it opens left of the anchor and moves
		// back to the right only when that side fits.
		if (!owner.IsRibbonCollapsed2)
		{
			if (x + width > screen.Right)
			{
				x = x - width;
				if (x < screen.Left)
					x = screen.Right - width;
			}
		}
		else
		{
			x = x - width;
			if (x < screen.Left && x + width + width <= screen.Right)
				x = x + width;
		}
		if (x < screen.Left)
			x = screen.Left;

		// On bottom overflow the menu opens upward; if that crosses the top it is aligned to the
		// screen bottom.
		if (y + height > screen.Bottom)
		{
			y = y - height;
			if (y < screen.Top)
				y = screen.Bottom - height;
		}

		return true;
	}

	protected override Control GetHostControl()
	{
		// Returns the control given back by the owner's ClosePopupWindow.
		return ((RibbonQatContextMenu)Owner).ClosePopupWindow();
	}
}

/// <summary>
/// Displays the date picker drop-down in the popup window.
/// </summary>
internal partial class ButtonDropDownPopup : PopupWindow
{
	/// <summary>
	/// Unlike the combo popup, the date picker always runs standalone with Enter accepted and
	/// Escape blocked; the border is drawn only on a collapsed ribbon.
	/// </summary>
	public ButtonDropDownPopup(DatePickerItem datePicker) : base(datePicker)
	{
		FocusReturn = true;
		Standalone = true;
		AcceptsEnter = true;
		EscapeBlocked = true;
		if (datePicker.IsRibbonCollapsed)
			DrawsBorder = true;
	}

	internal override XView CreateView()
	{
		// Hosts the calendar in a CaptureFreePanel, which drops day-cell mouse capture.
		return new CaptureFreePanel();
	}

	protected override Image PopupImage
	{
		get
		{
			// Themed hosts use the footer image instead of the base one.
			RibbonHost host = Owner.Element2.Host;
			if (!host.EnableClassicStyle)
				return host.ThemeSet.ThemeFooterImage;
			return base.PopupImage;
		}
	}

	internal override AccessibleRole Role
	{
		get { return AccessibleRole.Window; }
	}

	/// <summary>
	/// The incoming width and height are the content size; 4 is added for the frame. Horizontal
	/// alignment and clamping come first, then the vertical side.
	/// </summary>
	protected override void ComputePosition(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		width += 2 * 2;
		height += 2 * 2;

		Rectangle bounds = ownerBounds;
		Rectangle screen = Screen.FromRectangle(bounds).WorkingArea;

		bool rtl = Owner.IsRibbonRightToLeft;

		switch (Owner.DropDownAlignment)
		{
			case DropDownAlignment.Default:
				// Default centers a popup at least as wide as the owner; the shift binds after the
				// subtraction. Example: owner X 100 and width 80 with popup width 200 give x = 100
				// - (120 >> 1) = 40. A narrower popup aligns to the owner's trailing edge.
				if (width >= bounds.Width)
					x = bounds.X - (width - bounds.Width >> 1);
				else
					x = !rtl ? bounds.Right - width : bounds.X;
				break;
			case DropDownAlignment.Left:
				x = !rtl ? bounds.X : bounds.Right - width;
				break;
			case DropDownAlignment.Center:
				x = bounds.X + (bounds.Width - width) / 2;
				break;
			case DropDownAlignment.Right:
				x = !rtl ? bounds.Right - width : bounds.X;
				break;
		}

		if (x + width > screen.Right)
			x = screen.Right - width;

		if (x < screen.Left)
			x = screen.Left;

		// Above: clamped to the screen top. Below: flips above on overflow, and if that also fails
		// it ends at the screen bottom, possibly over the owner.
		if (DropDownsOnTop)
		{
			y = bounds.Top - height;
			if (y < screen.Top)
			{
				y = screen.Top;
			}
		}
		else
		{
			y = bounds.Bottom;
			if (y + height > screen.Bottom)
			{
				y = bounds.Top - height;
				if (y < screen.Top)
					y = screen.Bottom - height;
			}
		}
	}

	protected override void OnKeyDown(KeyEventArgs e)
	{
		base.OnKeyDown(e);
		if (!e.Handled && !this.AllowActive)
		{
			// KeyData equal to F4 means F4 with no modifier, and Alt+Up needs Alt alone; either
			// dismisses the popup and marks the key handled.
			if (e.KeyData == Keys.F4 || (e.Modifiers == Keys.Alt && e.KeyCode == Keys.Up))
			{
				e.Handled = true;
				Dismiss();
			}
		}
	}

	private partial class CaptureFreePanel : ScrollPanelBase
	{
		public CaptureFreePanel()
		{
			// A zero SmallChange is passed to the base scroll panel.
			SmallChange = new Size(0, 0);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			// After the base handler runs, capture taken by a CalendarPanel.DayCell2 is released.
			if (CapturedElement is CalendarPanel.DayCell2)
				CapturedElement = null;
		}
	}
}

/// <summary>
/// Displays RibbonGallery in the popup.
/// </summary>
internal partial class GalleryPopup : PopupWindow
{
	private RibbonGalleryElement _gallery;
	/// <summary>
	/// The gallery's Elements cast to GalleryScrollPanel; it provides the scroll container, rows
	/// and child lists used below.
	/// </summary>
	private GalleryScrollPanel _content;
	/// <summary>
	/// Element currently lit by keyboard navigation, or null; written by SelectedItem and cleared
	/// by ResetSelection.
	/// </summary>
	private RibbonElement _focusedItem;
	/// <summary>
	/// Navigation order for arrow keys, filled in NotifyShown and emptied in NotifyHidden; the
	/// MoveFocus methods index into it.
	/// </summary>
	private List<RibbonElement> _buttons = new List<RibbonElement>();

	public GalleryPopup(RibbonGalleryElement gallery) : base(gallery)
	{
		_gallery = gallery;
		_content = (GalleryScrollPanel)gallery.Elements;

		Standalone = true;
		FocusReturn = true;
		AcceptsEnter = true;
		EscapeBlocked = true;
		if (gallery.IsRibbonCollapsed)
			DrawsBorder = true;
	}

	/// <summary>
	/// Setting a new value first unlights the old one through ResetSelection, then lights the new
	/// element's clickable part quietly; gallery items are also scrolled into view. Restoring is
	/// true during the change so OnButtonsMouseEnter does not scroll in response. The combo box
	/// branch also lights its ImagePanel.
	/// </summary>
	internal RibbonElement SelectedItem
	{
		get { return _focusedItem; }
		set
		{
			if (value != _focusedItem)
			{
				Restoring = true;
				ResetSelection();
				_focusedItem = value;
				if (_focusedItem != null)
				{
					// scroll to the focused item
					if (_focusedItem is GalleryItemElement)
					{
						RibbonElement.SetHotQuietly(((GalleryItemElement) _focusedItem).InnerButton, true);
						_content.ScrollContent.ScrollIntoView(_focusedItem);
					}
					else if (_focusedItem is RibbonButtonElement)
					{
						RibbonElement.SetHotQuietly(((RibbonButtonElement) _focusedItem).ClickTarget, true);
					}
					else if (_focusedItem is SplitButtonElement)
					{
						RibbonElement.SetHotQuietly(((SplitButtonElement) _focusedItem).SplitButton, true);
					}
					else if (_focusedItem is RibbonComboBoxElement)
					{
						RibbonElement.SetHotQuietly(((DropDownElementBase) _focusedItem).CheckButton, true);
						((RibbonComboBoxElement) _focusedItem).ImagePanel.IsHot = true;
					}
					else if (_focusedItem is DropDownElementBase)
					{
						RibbonElement.SetHotQuietly(((DropDownElementBase) _focusedItem).CheckButton, true);
					}
				}
				Restoring = false;
			}
		}
	}

	/// <summary>
	/// Clearing the field first makes the setter run even for the current item; ResetSelection then
	/// finds nothing to unlight.
	/// </summary>
	internal void SetSelectedItem(RibbonElement item)
	{
		_focusedItem = null;
		SelectedItem = item;
	}

	protected override Image PopupImage
	{
		get
		{
			// Themed hosts use the header image.
			RibbonHost host = Owner.Element2.Host;
			if (!host.EnableClassicStyle)
				return host.ThemeSet.ThemeHeaderImage;
			return base.PopupImage;
		}
	}

	/// <summary>
	/// Resets the scroll container to the top with widths and heights of -1. When the gallery is
	/// not expanded, a collapsed ribbon calls HideWithMemory; otherwise the items are laid out with
	/// the theme and a Graphics from View, skipped once View is disposed. Always reports false.
	/// </summary>
	protected override bool TryPlace(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		ScrollBarPanel panel = _content.ScrollPanelContainer;
		panel.ScrollBars = ScrollBars.Vertical;
		panel.ScrollablePanel.ScrollPosition = Point.Empty;
		panel.Width = -1;
		_content.Width = -1;
		_content.Height = -1;

		if (!_gallery.IsExpanded2)
		{
			if (_gallery.IsRibbonCollapsed)
			{
				_gallery.HideWithMemory();
			}
			else
			{
				RibbonThemeSet theme = _gallery.Element2.Host.ThemeSet;
				if (!View.IsDisposed)
				{
					using (Graphics g = View.CreateGraphics())
						_gallery.LayoutItemsFor(theme, g);
				}
			}
		}
		return false;
	}

	/// <summary>
	/// border sums the separator and item column (when the column has children) and the grip when
	/// resizable. The visible item height is capped at ToDevice(420), and height2 is at least one
	/// item height.
	/// </summary>
	protected override void ComputePosition(ref int x, ref int y, ref int width, ref int height, Rectangle ownerBounds)
	{
		ScrollBarPanel panel = _content.ScrollPanelContainer;
		int border = 0;
		if (_content.ItemColumn.HasChildren)
			border += _content.SeparatorRow.Height + _content.ItemColumn.Height;
		if (_gallery.IsPopupResizable)
			border += _content.GripRow.Height;
		Rectangle bounds = ownerBounds;
		Rectangle screen = Screen.FromRectangle(bounds).WorkingArea;
		bool flipped = false;
		bool rtl = _gallery.IsRibbonRightToLeft;
		int maxVisualHeight = DpiHelper.ToDevice(420);
		int height2 = Math.Max(_gallery.ItemsPanel.Height, DpiHelper.ToDevice(_gallery.ItemSize.Height));
		int itemsWidth = _gallery.ItemsPanel.Width;
		int w;
		// The minimum panel height depends on three cases: a quick access or drop-down gallery (60
		// device units), a collapsed ribbon (style constant minus 4), or an expanded gallery (its
		// own height, capped).
		if (!_gallery.IsExpanded2)
		{
			// collapsed or quick access
			if (!_gallery.IsRibbonCollapsed)
			{
				_content.MinimumPanelHeight = border + DpiHelper.ToDevice(60);
			}
			else
			{
				_content.MinimumPanelHeight = border + _gallery.RibbonStyleValue.ConstSet[StyleConst.ExpandedGalleryHeight] - 4;
			}
		}
		else
		{
			int galleryHeight = _gallery.Height - 4;
			if (_gallery.IsRibbonCollapsed)
				galleryHeight -= _gallery.RibbonStyleValue.ConstSet[StyleConst.ExpandedGalleryPadding] * 2;
			_content.MinimumPanelHeight = border + Math.Min(maxVisualHeight, galleryHeight);
		}
		// Example: border 30, items height 600 and a cap of 420 give height 450, then 454 with the
		// frame; 454 - 30 - 4 = 420 < 600, so scroll bars are forced.
		height = border + Math.Min(maxVisualHeight, height2);

		// The popup is at least as wide as the items; w keeps the content width without the frame.
		w = itemsWidth;
		if (w < width)
			w = width;
		else
			width = w;

		panel.Height = height - border;
		panel.Width = width;

		width += 2 * 2;
		height += 2 * 2;

		if (_gallery.IsPopupResizable || (height - border - 4) < height2)
		{
			panel.ForceScrollBars = true;
			w += panel.ScrollBarVertical.Width;
			panel.Width = w;
			width = w + 2 * 2;
		}
		else
		{
			panel.ForceScrollBars = false;
			panel.ScrollBars = ScrollBars.None;
		}

		_content.MinimumPanelWidth = w + 1;

		// An expanded gallery opens over the owner from its top. On overflow it becomes
		// bottom-aligned with the owner, or is pinned to the screen top. Right-to-left
		// right-aligns it with the owner.
		if (_gallery.IsExpanded2)
		{
			y = bounds.Top;
			if (y + height > screen.Bottom)
			{
				y = bounds.Bottom - height;
				if (y >= screen.Top)
				{
					flipped = true;
				}
				else
				{
					y = screen.Top;
				}
			}
			if (!rtl)
			{
				x = bounds.X;
				if (x + width > screen.Right)
					x = screen.Right - width;
			}
			else
			{
				x = bounds.Right - width;
			}
		}
		else if (_gallery.IsFocusPending)
		{
			// When IsFocusPending is set, the popup opens beside the owner like a submenu with a
			// 1-unit gap, switching sides on overflow.
			if (!rtl)
			{
				x = bounds.Right + 1;
				if (x + width > screen.Right)
					x = bounds.Left - width - 1;
			}
			else
			{
				x = bounds.Left - width - 1;
				if (x < screen.Left)
					x = bounds.Right + 1;
			}
			y = bounds.Top;
			if (y + height > screen.Bottom)
			{
				y = screen.Bottom - height;
				if (y >= screen.Top)
				{
					flipped = true;
				}
				else
				{
					y = screen.Top;
					height = screen.Bottom - y;
				}
			}
		}
		else
		{
			switch (_gallery.DropDownAlignment)
			{
				case DropDownAlignment.Default:
					// Default aligns leading edges when the popup is at least as wide as the
					// owner, and trailing edges otherwise. Example: owner X 100, width 300, popup
					// 200 gives x = 200.
					if (!rtl)
					{
						x = width >= bounds.Width ? bounds.X : bounds.Right - width;
					}
					else
					{
						x = width >= bounds.Width ? bounds.Right - width : bounds.X;
					}
					break;
				case DropDownAlignment.Left:
					x = !rtl ? bounds.X : bounds.Right - width;
					break;
				case DropDownAlignment.Center:
					x = bounds.X + (bounds.Width - width) / 2;
					break;
				case DropDownAlignment.Right:
					x = !rtl ? bounds.Right - width : bounds.X;
					break;
			}

			if (x + width > screen.Right)
				x = screen.Right - width;
			// The same above and below rules as the combo popup: above always counts as flipped,
			// and failing both sides keeps it below with a reduced height.
			if (DropDownsOnTop)
			{
				y = bounds.Top - height;
				flipped = true;
				if (y < screen.Top)
					y = screen.Top;
			}
			else
			{
				y = bounds.Bottom;
				if (y + height > screen.Bottom)
				{
					y = bounds.Top - height;
					if (y >= screen.Top)
					{
						flipped = true;
					}
					else
					{
						y = bounds.Bottom;
						height = screen.Bottom - y;
					}
				}
			}
		}

		if (x < screen.Left)
			x = screen.Left;

		// Stores whether the popup was flipped.
		_content.GripOnTop = flipped;
	}

	internal override AccessibleRole Role
	{
		get { return AccessibleRole.Window; }
	}

	/// <summary>
	/// Rebuilds the navigation list from visible, enabled children: gallery items from
	/// OwnerChildren first, then buttons, drop-downs and the children of RibbonGroup2 panels from
	/// PanelChildren, each hooked to OnButtonsMouseEnter. This order is the order the arrow keys
	/// follow.
	/// </summary>
	protected override void NotifyShown()
	{
		_buttons.Clear();
		foreach (Element child in _content.OwnerChildren)
		{
			if (child.Visible && child.Enabled)
			{
				GalleryItemElement item = child as GalleryItemElement;
				if (item != null)
				{
					_buttons.Add(item);
					item.BottomMargin += new EventHandler(OnButtonsMouseEnter);
				}
			}
		}
		foreach (Element child in _content.PanelChildren)
		{
			if (child.Visible && child.Enabled)
			{
				if (child is RibbonButtonElement || child is DropDownElementBase)
				{
					RibbonElement item = (RibbonElement) child;
					_buttons.Add(item);
					item.BottomMargin += new EventHandler(OnButtonsMouseEnter);
				}
				else
				{
					RibbonGroup2 panel = child as RibbonGroup2;
					if (panel != null)
					{
						// Every child of a RibbonGroup2 is cast to CheckItemButton and added
						// without checking visibility or enabled state.
						foreach (CheckItemButton button in panel.Children)
						{
							_buttons.Add(button);
							button.BottomMargin += new EventHandler(OnButtonsMouseEnter);
						}
					}
				}
			}
		}
		base.NotifyShown();
		_content.ScrollToItemPending = true;
	}

	protected override void NotifyHidden()
	{
		// Unhooks every element collected in NotifyShown, then clears the list so the next show
		// starts empty.
		base.NotifyHidden();
		ResetSelection();
		for (int i=0; i<_buttons.Count; i++)
		{
			_buttons[i].BottomMargin -= new EventHandler(OnButtonsMouseEnter);
		}
		_buttons.Clear();
	}

	protected override void OnKeyDown(KeyEventArgs e)
	{
		bool rtl = Owner.IsRibbonRightToLeft;
		base.OnKeyDown(e);
		if (!e.Handled && !this.AllowActive)
		{
			// Return clicks a clickable focused item and otherwise acts as forward, or back in
			// right-to-left. Left and Right swap in right-to-left. Up and Down are handled even
			// with an empty list, but not while a focused combo box popup is open.
			switch (e.KeyCode)
			{
				case Keys.Return:
					if (IsDisposablePressed() || IsEditTextGalleryFocused())
						return;
					if (_focusedItem is GalleryItemElement
						|| _focusedItem is RibbonButtonElement
						|| _focusedItem is SplitButtonElement
						|| _focusedItem is RibbonComboBoxElement
						)
					{
						_focusedItem.RaiseClick();
						e.Handled = true;
					}
					else if (!rtl)
					{
						FocusForward(e);
					}
					else
					{
						FocusBack(e);
					}
					break;
				case Keys.Escape:
					CloseToParent(e);
					break;
				case Keys.Left:
					if (!rtl)
						FocusBack(e);
					else
						FocusForward(e);
					break;
				case Keys.Right:
					if (!rtl)
						FocusForward(e);
					else
						FocusBack(e);
					break;
				case Keys.Up:
					if (IsDisposablePressed())
						return;
					if (_buttons.Count > 0)
						MoveFocusUp();
					e.Handled = true;
					break;
				case Keys.Down:
					if (IsDisposablePressed())
						return;
					if (_buttons.Count > 0)
						MoveFocusDown();
					e.Handled = true;
					break;
			}
		}
	}

	/// <summary>
	/// An open combo box popup is closed alone. A focused edit box with its list dropped down keeps
	/// the key unhandled. Otherwise this popup closes and the parent container, checked by type,
	/// reselects the owner.
	/// </summary>
	private void CloseToParent(KeyEventArgs e)
	{
		if (IsDisposablePressed())
		{
			((DropDownElementBase)_focusedItem).Popup.Close(false);
		}
		else
		{
			if (IsEditTextGalleryFocused() && ((RibbonComboBoxElement)_focusedItem).IsListDroppedDown)
				return;
			Close(false);
			DropDownElementBase menu = Owner;
			if (menu.ParentContainerAccessor is GalleryPopup2)
				((GalleryPopup2)menu.ParentContainerAccessor).SelectItem(menu);
			else if (menu.ParentContainerAccessor is AppMenuNavigator)
				((AppMenuNavigator)menu.ParentContainerAccessor).FocusItem(menu);
			else if (menu.ParentContainerAccessor is GalleryPopup)
				((GalleryPopup)menu.ParentContainerAccessor).SetSelectedItem(menu);
		}
		e.Handled = true;
	}

	/// <summary>
	/// Gallery items move within the row. A focused edit box keeps the key. An open combo popup is
	/// dismissed. In a nested popup (owner form is a PopupWindow) the popup closes back to its
	/// parent.
	/// </summary>
	private void FocusBack(KeyEventArgs e)
	{
		if (_focusedItem is GalleryItemElement)
		{
			MoveFocusLeft();
			e.Handled = true;
		}
		else if (IsEditTextGalleryFocused())
		{
			return;
		}
		else if (IsDisposablePressed())
		{
			((DropDownElementBase)_focusedItem).Popup.Dismiss();
			e.Handled = true;
		}
		else if (GetOwnerForm() is PopupWindow)
		{
			CloseToParent(e);
		}
	}

	/// <summary>
	/// A drop-down item toggles its popup; if that is a visible GalleryPopup2 with items, its first
	/// item is selected.
	/// </summary>
	private void FocusForward(KeyEventArgs e)
	{
		if (_focusedItem is GalleryItemElement)
		{
			MoveFocusRight();
			e.Handled = true;
		}
		else if (IsEditTextGalleryFocused())
		{
			return;
		}
		else if (_focusedItem is DropDownElementBase)
		{
			DropDownElementBase di = (DropDownElementBase)_focusedItem;
			di.TogglePopup();
			GalleryPopup2 disposablePopup = di.Popup as GalleryPopup2;
			if (disposablePopup != null && disposablePopup.Visible && disposablePopup.Items.Count > 0)
				disposablePopup.SelectedItem = disposablePopup.Items[0];
			e.Handled = true;
		}
	}

	protected override void OnKeyPress(KeyPressEventArgs e)
	{
		base.OnKeyPress(e);
		// Only characters above 32 are treated as mnemonics; the space and control characters pass
		// through. Handled takes the result of HandleMnemonic.
		if (!e.Handled && !this.AllowActive && e.KeyChar > 32)
		{
			IMnemonicElement el = Element.FindMnemonic(_content, e.KeyChar);
			if (el != null)
			{
				ResetSelection();
				e.Handled = el.HandleMnemonic();
			}
		}
	}

	void OnButtonsMouseEnter(object sender, EventArgs e)
	{
		// Skipped while Restoring, so selection changes made by SelectedItem do not scroll; hot
		// gallery items are scrolled into view.
		if (!Restoring)
		{
			RibbonElement button = (RibbonElement)sender;
			if (button.IsHot && button is GalleryItemElement)
				_content.ScrollContent.ScrollIntoView(button);
		}
	}

	/// <summary>
	/// Rows are elements sharing the same Top. Moves to the previous element in the row, otherwise
	/// wraps to the row's last consecutive gallery item. Example: a row at indices 3 to 5 moves 5
	/// to 4, and 3 to 5. Each move stamps LayoutVersion with the current UTC tick count.
	/// </summary>
	private void MoveFocusLeft()
	{
		int galleryTops = _focusedItem.Top;
		int item = _buttons.IndexOf(_focusedItem);
		if (item > 0 && _buttons[item-1].Top == galleryTops)
		{
			item--;
		}
		else
		{
			while (item < _buttons.Count - 1 && _buttons[item + 1].Top == galleryTops && _buttons[item + 1] is GalleryItemElement)
				item++;
		}
		SelectedItem = _buttons[item];
		_content.LayoutVersion = System.DateTime.UtcNow.Ticks;
	}

	private void MoveFocusRight()
	{
		int galleryTops = _focusedItem.Top;
		int item = _buttons.IndexOf(_focusedItem);
		// Moves to the next gallery item in the row, otherwise wraps back to the row's first
		// element.
		if (item < _buttons.Count - 1 && _buttons[item+1].Top == galleryTops && _buttons[item+1] is GalleryItemElement)
		{
			item++;
		}
		else
		{
			while (item > 0 && _buttons[item-1].Top == galleryTops)
				item--;
		}
		SelectedItem = _buttons[item];
		_content.LayoutVersion = System.DateTime.UtcNow.Ticks;
	}

	private void MoveFocusUp()
	{
		// With nothing focused, or no row above, the target is the last element, so focus wraps.
		int galleryTops = _buttons.Count - 1;
		if (_focusedItem != null)
		{
			int item = _buttons.IndexOf(_focusedItem) - 1;
			if (_focusedItem is GalleryItemElement)
			{
				int top = _focusedItem.Top;
				int gvPosition = _focusedItem.Left;
				// Skip the items in the same row is any
				for (; item >= 0 && _buttons[item].Top == top; item--)
				{
				}
				// In the previous row, scans leftward while the Left distance does not grow.
				// Example: current Left 150 and that row's Lefts 0, 100, 200 pick Left 100; ties
				// favor the earlier element.
				if (item >= 0)
				{
					top = _buttons[item].Top;
					int close = Math.Abs(_buttons[item].Left - gvPosition);
					galleryTops = item;
					item--;
					for (; item >= 0 && _buttons[item].Top == top; item--)
					{
						int position = Math.Abs(_buttons[item].Left - gvPosition);
						if (position > close)
							break;
						close = position;
						galleryTops = item;
					}
				}
			}
			else
			{
				if (item >= 0)
					galleryTops = item;
			}
		}
		SelectedItem = _buttons[galleryTops];
		_content.LayoutVersion = System.DateTime.UtcNow.Ticks;
	}

	private void MoveFocusDown()
	{
		int galleryTops = 0;
		int last = _buttons.Count;
		if (_focusedItem != null)
		{
			int item = _buttons.IndexOf(_focusedItem) + 1;
			// The last element has no successor, so the key does nothing.
			if (item >= last)
				return;
			if (_buttons[item] is GalleryItemElement)
			{
				int top = _focusedItem.Top;
				int gvPosition = _focusedItem.Left;
				// Skip the items in the same row is any
				for (;item < last && _buttons[item].Top == top && _buttons[item] is GalleryItemElement; item++)
				{
				}
				// Lands on the first element after the current row; if that row is gallery items,
				// the nearest Left is chosen as in MoveFocusUp. Running off the end leaves the
				// target at 0, wrapping to the first element.
				if (item < last)
				{
					galleryTops = item;
					if (_buttons[item] is GalleryItemElement)
					{
						top = _buttons[item].Top;
						int close = Math.Abs(_buttons[item].Left - gvPosition);
						item ++;
						for (; item < last && _buttons[item].Top == top && _buttons[item] is GalleryItemElement; item++)
						{
							int position = Math.Abs(_buttons[item].Left - gvPosition);
							if (position > close)
								break;
							close = position;
							galleryTops = item;
						}
					}
				}
			}
			else
			{
				galleryTops = item;
			}
		}
		SelectedItem = _buttons[galleryTops];
		_content.LayoutVersion = System.DateTime.UtcNow.Ticks;
	}

	/// <summary>
	/// Turns off, quietly, the hot state the focused element's type uses, plus the image parts lit
	/// for keyboard selection. The field is always cleared, even for types with no branch here.
	/// </summary>
	internal void ResetSelection()
	{
		if (_focusedItem != null)
		{
			if (_focusedItem is GalleryItemElement)
			{
				RibbonElement.SetHotQuietly(((GalleryItemElement) _focusedItem).InnerButton, false);
			}
			else
			{
				if (_focusedItem is RibbonButtonElement)
				{
					RibbonButtonElement button = ((RibbonButtonElement)_focusedItem);
					RibbonElement.SetHotQuietly(button.ClickTarget, false);
					if (button.IsKeyboardSelected)
						button.ImageCellRow.IsHot = false;
				}
				else
				{
					if (_focusedItem is SplitButtonElement)
					{
						SplitButtonElement button = ((SplitButtonElement) _focusedItem);
						RibbonElement.SetHotQuietly(button.SplitButton, false);
						RibbonElement.SetHotQuietly(button.CheckButton, false);
						if (button.IsKeyboardSelected)
							button.ImageRow2.IsHot = false;
					}
					else
					{
						if (_focusedItem is RibbonComboBoxElement)
						{
							RibbonComboBoxElement textbox = ((RibbonComboBoxElement) _focusedItem);
							RibbonElement.SetHotQuietly(textbox, false);
							RibbonElement.SetHotQuietly(textbox.CheckButton, false);
							if (textbox.IsKeyboardSelected)
							{
								textbox.ImagePanel.IsHot = false;
								((Element)textbox.ActivateDropDown()).IsHot = false;
							}
						}
						else
						{
							if (_focusedItem is RibbonButton3)
							{
								RibbonButton3 checkbutton = ((RibbonButton3) _focusedItem);
								RibbonElement.SetHotQuietly(checkbutton.CheckButton, false);
								if (checkbutton.IsKeyboardSelected)
									checkbutton.ImageCellPanel.IsHot = false;
							}
							else
							{
								if (_focusedItem is RibbonGalleryElement)
								{
									RibbonGalleryElement gallery = ((RibbonGalleryElement) _focusedItem);
									RibbonElement.SetHotQuietly(gallery.CheckButton, false);
									if (gallery.IsKeyboardSelected)
										gallery.ImageCellPanel.IsHot = false;
								}
							}
						}
					}
				}
			}
		}
		_focusedItem = null;
	}

	/// <summary>
	/// True when the focused element is a combo box whose IsPopupOpen is set.
	/// </summary>
	private bool IsDisposablePressed()
	{
		RibbonComboBoxElement textbox = _focusedItem as RibbonComboBoxElement;
		return textbox != null && textbox.IsPopupOpen;
	}

	/// <summary>
	/// True when the focused combo box has its drop-down open and its edit box holds focus; Return
	/// and arrow handling then leave keys to the text box.
	/// </summary>
	private bool IsEditTextGalleryFocused()
	{
		RibbonComboBoxElement textbox = _focusedItem as RibbonComboBoxElement;
		return textbox != null && textbox.IsDropDownOpen && textbox.TextBox.Focused;
	}
}
