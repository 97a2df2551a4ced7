/*
 * Four popup windows size and place ribbon drop-downs against the screen working area of the
 * button they open from. RibbonDropDownPopup lays out a group and retries with tighter layout
 * flags while the result is wider than the screen. GalleryPopup2 sizes a vertical scroll stack,
 * can cap its width and visible rows, and places it beside or below the button. It also runs
 * keyboard navigation over an Items list that is rebuilt on show and emptied on hide, and it
 * follows mouse hover through each item's BottomMargin event. RibbonPanelPopup fits a horizontal
 * scroll stack to the screen width, and TabPopup2 spans the ribbon under its tab strip.
 */
using System;
using System.Collections.Generic;
using System.Security.Permissions;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Resources;
using C1.Win.C1SuperTooltip;
using C1.Framework;
using C1.Win.C1Ribbon;

#region ** controllers

#region ** RibbonDropDownPopup
internal partial class RibbonDropDownPopup : PopupWindow
{
	public RibbonDropDownPopup(DropDownElementBase owner)
		: base(owner)
	{
		this.Standalone = true;
		this.AcceptsEnter = true;
	}
	/// <summary>
	/// The owner is expected to be a GroupButtonElement or a QatGroupDropDown, the only two kinds a
	/// group is taken from here. The method always returns true, with the position and size written
	/// through the ref arguments.
	/// </summary>
	protected override bool TryPlace(ref int left, ref int top, ref int width, ref int height, Rectangle button)
	{
		RibbonGroupElement group = null;
		DropDownElementBase ps = this.Owner;
		RibbonGroupPanel panel = (RibbonGroupPanel)ps.Elements;

		if (ps is GroupButtonElement)
			group = ((GroupButtonElement)ps).ButtonData;
		else if (ps is QatGroupDropDown)
			group = ((QatGroupDropDown)ps).ButtonItem;

		RibbonHost rt = group.Element2.Renderer;
		ElementList els = group.Element2.GetElements(ItemCollectionKind.Items);

		Rectangle rScreen = Screen.FromRectangle(button).WorkingArea;

		top = button.Bottom;

		// A collapsed ribbon sizes the owner's panel, with height fixed and width free, through
		// style requests. Otherwise the group itself is sized, with both dimensions free, through
		// layout requests against the theme set.
		if (ps.IsRibbonCollapsed)
		{
			RibbonStyler styler = rt.Styler;

			panel.Height = ps.RibbonStyleValue.ConstSet[StyleConst.ContentAreaHeight];

			// The panel is marked dirty before new flags are pushed so that the next Layout
			// recomputes sizes instead of reusing cached ones. The group's own state is then
			// recorded without raising notifications.
			panel.SetDirty(true, false);
			foreach (RibbonElement rsc in els)
				rsc.AcceptsStyleRequest(LayoutFlags.Restricted, styler);
			group.SetStateSilently(LayoutFlags.Restricted);

			// CreateGraphics needs a live window, so layout runs only while the view exists;
			// otherwise width and height are read from the panel's previous size.
			if (!this.View.IsDisposed)
			{
				panel.Width = -1;
				using (var g = this.View.CreateGraphics())
				{
					panel.Layout(g);
				}
			}
			width = panel.Width;
			height = panel.Height;

			// Escalation goes Restricted, then Compress, then DirectionAndCompress, then
			// DirectionAndCondense, stopping at the first result that fits the screen width.
			// Example: on a 1024-wide screen, widths of 1300, 1100 and 980 stop at
			// DirectionAndCompress. When RestrictedGroupSizing is set, Restricted is final.
			if (width > rScreen.Width && !((C1.Win.C1Ribbon.C1Ribbon)rt).RestrictedGroupSizing)
			{
				panel.SetDirty(true, false);
				foreach (RibbonElement rsc in els)
					rsc.AcceptsStyleRequest(LayoutFlags.Compress, styler);
				group.SetStateSilently(LayoutFlags.Compress);

				panel.Width = -1;
				using (var g = this.View.CreateGraphics())
				{
					panel.Layout(g);
				}
				width = panel.Width;
				height = panel.Height;

				if (width > rScreen.Width)
				{
					panel.SetDirty(true, false);
					foreach (RibbonElement rsc in els)
						rsc.AcceptsStyleRequest(LayoutFlags.DirectionAndCompress, styler);
					group.SetStateSilently(LayoutFlags.DirectionAndCompress);

					if (!this.View.IsDisposed)
					{
						panel.Width = -1;
						using (var g = this.View.CreateGraphics())
						{
							panel.Layout(g);
						}
					}
					width = panel.Width;
					height = panel.Height;

					if (width > rScreen.Width)
					{
						panel.SetDirty(true, false);
						foreach (RibbonElement rsc in els)
							rsc.AcceptsStyleRequest(LayoutFlags.DirectionAndCondense, styler);
						group.SetStateSilently(LayoutFlags.DirectionAndCondense);

						if (!this.View.IsDisposed)
						{
							panel.Width = -1;
							using (var g = this.View.CreateGraphics())
							{
								panel.Layout(g);
							}
						}
						width = panel.Width;
						height = panel.Height;
					}
				}
			}

			// A collapsed group button drops its popup 2 pixels higher, so the popup's top edge
			// sits 2 pixels above the button's bottom.
			if (ps is GroupButtonElement)
				top -= 2;
		}
		else
		{
			RibbonThemeSet policy = rt.ThemeSet;

			panel.Height = -1;

			group.SetDirty(true, false);
			foreach (RibbonElement rsc in els)
				rsc.AcceptsLayoutRequest(LayoutFlags.Restricted, policy);
			group.SetStateSilently(LayoutFlags.Restricted);

			if (!this.View.IsDisposed)
			{
				group.Width = -1;
				group.Height = -1;
				using (var g = this.View.CreateGraphics())
				{
					group.Layout(g);
				}
			}
			width = group.Width;
			height = group.Height;

			if (width > rScreen.Width && !((C1.Win.C1Ribbon.C1Ribbon)rt).RestrictedGroupSizing)
			{
				group.SetDirty(true, false);
				foreach (RibbonElement rsc in els)
					rsc.AcceptsLayoutRequest(LayoutFlags.Compress, policy);
				group.SetStateSilently(LayoutFlags.Compress);

				if (!this.View.IsDisposed)
				{
					group.Width = -1;
					group.Height = -1;
					using (var g = this.View.CreateGraphics())
					{
						group.Layout(g);
					}
				}
				width = group.Width;
				height = group.Height;

				if (width > rScreen.Width)
				{
					group.SetDirty(true, false);
					foreach (RibbonElement rsc in els)
						rsc.AcceptsLayoutRequest(LayoutFlags.DirectionAndCompress, policy);
					group.SetStateSilently(LayoutFlags.DirectionAndCompress);

					if (!this.View.IsDisposed)
					{
						group.Width = -1;
						group.Height = -1;
						using (var g = this.View.CreateGraphics())
						{
							group.Layout(g);
						}
					}
					width = group.Width;
					height = group.Height;

					if (width > rScreen.Width)
					{
						group.SetDirty(true, false);
						foreach (RibbonElement rsc in els)
							rsc.AcceptsLayoutRequest(LayoutFlags.DirectionAndCondense, policy);
						group.SetStateSilently(LayoutFlags.DirectionAndCondense);

						if (!this.View.IsDisposed)
						{
							group.Width = -1;
							group.Height = -1;
							using (var g = this.View.CreateGraphics())
							{
								group.Layout(g);
							}
						}
						width = group.Width;
						height = group.Height;
					}
				}
			}
		}

		// Right-to-left aligns the popup's right edge with the button, otherwise the left edges.
		// The screen-left clamp comes last, so it wins when the popup is wider than the screen.
		// Example: screen 0–1280, button X 1200, width 300 gives left 1200, then 980.
		left = ps.IsRibbonRightToLeft ? button.Right - width : button.X;

		if (left + width > rScreen.Right)
			left = rScreen.Right - width;
		// When the popup overflows the bottom, it is flipped above the button; the new top is not
		// checked against the screen top.
		if (top + height > rScreen.Bottom)
			top = button.Top - height;

		if (left < rScreen.Left)
			left = rScreen.Left;

		return true;
	}

	internal override AccessibleRole Role
	{
		get
		{
			return AccessibleRole.Pane;
		}
	}

	/// <summary>
	/// This moves a non-balloon tooltip to the popup's bottom edge, lined up with the hovered
	/// element. The hit element's parents are walked up to the first IRibbonElementHolder. Groups
	/// align to their label text, items to their element, and groups with a launcher to 2 pixels
	/// left of it. Anything else leaves the tooltip where it was.
	/// </summary>
	protected override void OnTooltipPopupShown(C1.Win.C1SuperTooltip.PopupEventArgs e)
	{
		if (this.View.EffectiveTooltip.IsBalloon)
			return;

		Point pt = this.View.PointToClient(e.Location);
		Element el = this.View.HitTest(pt);

		while (el != null && !(el is IRibbonElementHolder))
			el = el.Parent;

		if (el == null)
			return;
		if (el is RibbonGroupElement)
			pt.X = this.View.GetBounds((Element)((RibbonGroupElement)el).LabelTextElement).X;
		else
		{
			IRibbonElement re = ((IRibbonElementHolder)el).Element2;
			RibbonItem ri = re as RibbonItem;

			if (ri != null)
				pt.X = this.View.GetBounds((Element)ri.Elem).X;
			else
			{
				RibbonGroup rg = re as RibbonGroup;

				if (rg != null && rg.HasLauncherButton)
					pt.X = this.View.GetBounds((Element)rg.GroupElementInternal.Launcher).X - 2;
				else
					return;
			}
		}
		// Y takes the view's Bottom value, one pixel lower when the ribbon is collapsed, before it
		// is converted back to screen coordinates.
		pt.Y = this.View.Bottom;

		if (this.Owner.IsRibbonCollapsed)
			pt.Y += 1;

		e.Location = this.View.PointToScreen(pt);
	}
}
#endregion

#region ** GalleryPopup2
internal partial class GalleryPopup2 : PopupWindow
{
	/// <summary>
	/// This is the owner's Elements seen as a VerticalScrollStack. It is used for layout,
	/// scrolling, mnemonics and navigation.
	/// </summary>
	protected VerticalScrollStack Owner2;
	/// <summary>
	/// This is the keyboard-selected or hot item. The SelectedItem setter, item_Layout and Clear
	/// all write to it.
	/// </summary>
	private RibbonElement _activeItem;
	/// <summary>
	/// These are the items that can be navigated, in Up/Down order. NotifyShown fills the list,
	/// NotifyHidden empties it, and both the key handlers and the hot-tracking subscriptions depend
	/// on it.
	/// </summary>
	internal List<RibbonElement> Items = new List<RibbonElement>();
	public GalleryPopup2(DropDownElementBase owner)
		: base(owner)
	{
		this.Owner2 = owner.Elements as VerticalScrollStack;
		this.Standalone = true;
		this.FocusReturn = true;
		this.AcceptsEnter = true;
		this.EscapeBlocked = true;
		// A border is drawn only when the popup opens from a collapsed ribbon.
		if (owner.IsRibbonCollapsed)
			this.DrawsBorder = true;
	}

	#region ** service methods
	internal RibbonElement SelectedItem
	{
		get
		{
			return this._activeItem;
		}
		// Setting a new item marks it hot without raising events and scrolls it into view.
		// Restoring is held true meanwhile so item_Layout ignores the hot changes this causes. The
		// previous item is cleared first.
		set
		{
			if (value != this._activeItem)
			{
				this.Restoring = true;
				this.Clear();
				this.Restoring = false;
				this._activeItem = value;

				if (this._activeItem != null)
				{
					this.Restoring = true;

					// Which part turns hot depends on the item's type; a combo box also lights its
					// image panel.
					if (this._activeItem is RibbonButtonElement)
						RibbonElement.SetHotQuietly(((RibbonButtonElement)this._activeItem).ClickTarget, true);
					else if (this._activeItem is SplitButtonElement)
						RibbonElement.SetHotQuietly(((SplitButtonElement)this._activeItem).SplitButton, true);
					else if (this._activeItem is RibbonComboBoxElement)
					{
						RibbonElement.SetHotQuietly(((DropDownElementBase)this._activeItem).CheckButton, true);
						((Element)((RibbonComboBoxElement)this._activeItem).ImagePanel).IsHot = true;
					}
					else if (this._activeItem is DropDownElementBase)
						RibbonElement.SetHotQuietly(((DropDownElementBase)this._activeItem).CheckButton, true);

					// The visible element just before the item is found so a MenuLabelElement
					// header above it can be scrolled in too. Inside a RibbonGroup2, only the
					// group's first visible child looks before the group. Example: column items
					// [Label, Group(A, B)] and selecting A gives i = 0, so Label scrolls in, then
					// A.
					int i;
					Element parent = this._activeItem.Parent;
					ElementList items = this.Owner2.ColumnItems;

					if (parent is RibbonGroup2)
					{
						i = parent.Children.IndexOf(this._activeItem) - 1;
						while (i >= 0 && !parent.Children[i].Visible)
							i--;

						if (i < 0)
							i = items.IndexOf(parent) - 1;
						else
							i = -1;
					}
					else
						i = items.IndexOf(this._activeItem) - 1;

					while (i >= 0 && !items[i].Visible)
						i--;

					if (i >= 0 && items[i] is MenuLabelElement)
						this.Owner2.Scroller.ScrollIntoView(items[i]);

					// The header is scrolled first and the item second, so the item ends up in
					// view even when both cannot fit.
					this.Owner2.Scroller.ScrollIntoView(this._activeItem);
					this.Owner2.ScrollPanel.SetActiveItem(this._activeItem);

					this.Restoring = false;
				}
			}
		}
	}

	/// <summary>
	/// _activeItem is nulled first so the setter's equality check passes and the item is marked
	/// again even if it is already selected. Because of this, the setter's Clear does not reset the
	/// previous item on this path.
	/// </summary>
	internal void SelectItem(RibbonElement item)
	{
		this._activeItem = null;
		SelectedItem = item;
	}

	/// <summary>
	/// Unless the ribbon uses a custom style, the theme's footer image replaces the base popup
	/// image.
	/// </summary>
	protected override Image PopupImage
	{
		get
		{
			RibbonHost rib = this.Owner.Element2.Renderer;

			if (!rib.UsesCustomStyle)
				return rib.ThemeSet.ThemeFooterImage;
			return base.PopupImage;
		}
	}
	#endregion ** service methods

	/// <summary>
	/// Owner-supplied values feed XButtonSize, used as a fixed width when it is 100 or more, and
	/// YButtonSize, used as a cap on visible rows. Both stay 0 inside the app menu list. The method
	/// always returns true.
	/// </summary>
	protected override bool TryPlace(ref int left, ref int top, ref int width, ref int height, Rectangle button)
	{
		int XButtonSize = 0;
		int YButtonSize = 0;

		if (!this.Owner.IsInAppMenuList)
		{
			RibbonButton3 rb = this.Owner as RibbonButton3;
			SplitButtonElement sb = this.Owner as SplitButtonElement;

			if (rb != null)
			{
				XButtonSize = rb.LargeImageFlags;
				YButtonSize = rb.SmallImageFlags;
			}
			else if (sb != null)
			{
				XButtonSize = sb.Indent;
				YButtonSize = sb.Spacing;
			}
		}

		// get size of content panel
		ScrollablePanel panel = this.Owner2.Scroller;
		// The scroll position is reset and the sizes are set to -1 so the layout measures the full
		// content from its start.
		panel.ScrollPosition = Point.Empty;
		panel.Width = panel.Height = -1;

		// A fixed width is pushed down to the scroll panel, the content column and the scroller
		// before layout, so the content wraps to that width.
		if (XButtonSize >= 100)
		{
			this.View.AutoSizeElement = AutoSizeElement.Width | AutoSizeElement.Height; // to apply autosize
			width = XButtonSize;
			this.Owner2.ScrollPanel.Width = width;
			this.Owner2.ContentColumn.Width = width;
			panel.Width = width;

			if (!this.View.IsDisposed)
			{
				using (var g = this.View.CreateGraphics())
				{
					panel.Layout(g);
				}
			}
			base.ApplyStyle();
		}

		if (!this.View.IsDisposed)
		{
			using (var g = this.View.CreateGraphics())
			{
				panel.Layout(g);
			}
		}

		width = panel.Width;
		height = panel.Height;

		// GetHeights collects one height per visible row, including RibbonGroup2 children. The
		// last rows are dropped until the cap is met, and a scroll button's height is added if any
		// were dropped. Example: 10 rows of 22 px with a cap of 6 gives 220 − 88 + ButtonSize.
		if (YButtonSize > 0 && this.Owner2.ColumnItems.Count > 0)
		{
			List<int> hs = new List<int>(this.Owner2.ColumnItems.Count);
			this.GetHeights(hs, this.Owner2.ColumnItems);

			int items = hs.Count;
			while (items > YButtonSize)
			{
				items--;
				height -= hs[items];
			}
			if (items < hs.Count)
				height += this.Owner2.ScrollPanel.ButtonSize;
		}

		this.Owner2.ScrollPanel.Size = new Size(width, height);

		int shiftPreArea = 0;

		// A resizable, unlocked popup reserves its grip's height and gives the grip the content
		// width.
		if (this.Owner.IsResizable && !this.Owner.IsResizeLocked)
		{
			shiftPreArea = this.Owner2.GripPanelElement.Height;
			this.Owner2.GripPanelElement.Width = panel.Width;
		}
		// The grip can shrink the popup to the grip plus at most 72 device pixels of content;
		// StackHeight keeps the full unclipped content height.
		this.Owner2.MinGripHeight = shiftPreArea + System.Math.Min(height, DpiHelper.ToDevice(72));
		this.Owner2.StackHeight = shiftPreArea + panel.Height;
		height += shiftPreArea;
		// The same 4 pixels added here are subtracted again below wherever the scroll panel height
		// is recomputed.
		width += 4;
		height += 4;

		Rectangle rMenu = button;

		// placement
		Rectangle screen = Screen.FromRectangle(rMenu).WorkingArea;
		bool above = false;

		bool rtl = this.Owner.IsRibbonRightToLeft;

		// This opens to the side, like a submenu: right of the button when left-to-right, flipped
		// to the left if that overflows, mirrored for right-to-left. Vertically it starts level
		// with the button and is pushed up to fit. If it is taller than the screen, it is pinned
		// to the top and the scroll panel is shortened.
		if (this.Owner.IsFocusPending)
		{
			if (!rtl)
			{
				left = rMenu.Right + 1;
				if (left + width > screen.Right)
					left = rMenu.Left - width - 1;
			}
			else
			{
				left = rMenu.Left - width - 1;
				if (left < screen.Left)
					left = rMenu.Right + 1;
			}

			top = rMenu.Top;
			if (top + height > screen.Bottom)
			{
				top = screen.Bottom - height;
				if (top >= screen.Top)
					above = true;
				else
				{
					top = screen.Top;
					height = screen.Bottom - top;
					this.Owner2.ScrollPanel.Height = height - shiftPreArea - 4;
				}
			}
		}
		else
		{
			// With Default alignment, a popup narrower than its button lines up with the button's
			// far edge, and a wider one with its near edge. Example: button 120 wide, popup 80
			// gives left = Right − 80 when left-to-right.
			switch (this.Owner.DropDownAlignment)
			{
				case DropDownAlignment.Default:
					if (width < rMenu.Width)
						left = !rtl ? rMenu.Right - width : rMenu.X;
					else
						left = !rtl ? rMenu.X : rMenu.Right - width;
					break;
				case DropDownAlignment.Left:
					left = !rtl ? rMenu.X : rMenu.Right - width;
					break;
				case DropDownAlignment.Center:
					left = rMenu.X + (rMenu.Width - width) / 2;
					break;
				case DropDownAlignment.Right:
					left = !rtl ? rMenu.Right - width : rMenu.X;
					break;
			}

			if (left + width > screen.Right)
				left = screen.Right - width;

			// DropDownsOnTop always opens above, clamping to the screen top without shortening.
			if (this.DropDownsOnTop)
			{
				top = rMenu.Top - height;
				above = true;
				if (top < screen.Top)
					top = screen.Top;
			}
			else
			{
				// The popup opens below and flips above only if it then fits. Otherwise it stays
				// below, trimmed to the space under the button, and the scroll panel loses the
				// grip height and the 4-pixel frame.
				top = rMenu.Bottom;
				if (top + height > screen.Bottom)
				{
					top = rMenu.Top - height;
					if (top >= screen.Top)
						above = true;
					else // reduce popup height
					{
						top = rMenu.Bottom;
						height = screen.Bottom - top;

						this.Owner2.ScrollPanel.Height = height - shiftPreArea - 4;
					}
				}
			}
		}

		if (left < screen.Left)
			left = screen.Left;

		// GripOnTop receives whether the popup ended up above the button.
		this.Owner2.GripOnTop = above;
		return true;
	}

	/// <summary>
	/// Visible, enabled buttons and drop-downs join Items directly, and RibbonGroup2 children join
	/// one by one. Each joins item_Layout on its BottomMargin event, and the selection is cleared
	/// before the base shows the popup.
	/// </summary>
	protected override void NotifyShown()
	{
		this.Items.Clear();

		foreach (Element el in this.Owner2.ColumnItems)
		{
			if (el.Visible && el.Enabled)
			{
				if (el is RibbonButtonElement || el is DropDownElementBase)
				{
					RibbonElement item = (RibbonElement)el;
					this.Items.Add(item);
					item.BottomMargin += new EventHandler(this.item_Layout);
				}
				else
				{
					RibbonGroup2 group = el as RibbonGroup2;

					if (group != null)
					{
						foreach (CheckItemButton cb in group.Children)
						{
							this.Items.Add((RibbonElement)cb);
							((RibbonElement)cb).BottomMargin += new EventHandler(this.item_Layout);
						}
					}
				}
			}
		}
		this.Clear();
		base.NotifyShown();
	}

	/// <summary>
	/// Unsubscribing with new delegate instances works because delegates compare by target and
	/// method.
	/// </summary>
	protected override void NotifyHidden()
	{
		base.NotifyHidden();
		this.Clear();

		for (int i = 0; i < this.Items.Count; i++)
			this.Items[i].BottomMargin -= new EventHandler(this.item_Layout);
		this.Items.Clear();
	}

	/// <summary>
	/// Keys are handled only after the base leaves them unhandled and the popup is not closing.
	/// Return clicks a button, split button or combo box, and otherwise acts as Right. Left and
	/// Right swap their flyout and submenu roles in right-to-left. Up, Down, Home and End are
	/// marked handled even with no items, unless a combo drop-down, or for Home and End a combo
	/// edit, claims them.
	/// </summary>
	protected override void OnKeyDown(KeyEventArgs e)
	{
		bool rtl = this.Owner.IsRibbonRightToLeft;
		base.OnKeyDown(e);
		if (!e.Handled && !this.IsClosing)
		{
			switch (e.KeyCode)
			{
				case Keys.Return:
					if (this.IsComboDropDownOpen() || this.IsComboEditing())
						return;
					if (this._activeItem is RibbonButtonElement || this._activeItem is SplitButtonElement || this._activeItem is RibbonComboBoxElement)
					{
						this._activeItem.RaiseClick();
						e.Handled = true;
						return;
					}
					this.HandleRightKey(e, rtl);
					break;
				case Keys.Escape:
					this.HandleEscapeKey(e);
					break;
				case Keys.Left:
					if (this.IsComboEditing())
						return;
					if (!rtl)
						this.HandleFlyoutKeys(e);
					else
						this.HandleSubmenuKeys(e);
					break;
				case Keys.Right:
					this.HandleRightKey(e, rtl);
					break;
				case Keys.Up:
					if (this.IsComboDropDownOpen())
						return;
					if (this.Items.Count > 0)
						this.MoveLineUp();
					e.Handled = true;
					break;
				case Keys.Down:
					if (this.IsComboDropDownOpen())
						return;
					if (this.Items.Count > 0)
						this.MoveLineDown();
					e.Handled = true;
					break;
				case Keys.Home:
					if (this.IsComboDropDownOpen() || this.IsComboEditing())
						return;
					if (this.Items.Count > 0)
						this.MoveFirst();
					e.Handled = true;
					break;
				case Keys.End:
					if (this.IsComboDropDownOpen() || this.IsComboEditing())
						return;
					if (this.Items.Count > 0)
						this.MoveLast();
					e.Handled = true;
					break;
			}
		}
	}

	/// <summary>
	/// While a combo's text box is being edited, Right is left to the text box.
	/// </summary>
	void HandleRightKey(KeyEventArgs e, bool rtl)
	{
		if (this.IsComboEditing())
			return;
		if (!rtl)
			this.HandleSubmenuKeys(e);
		else
			this.HandleFlyoutKeys(e);
	}

	/// <summary>
	/// Only an open combo drop-down is closed if there is one, and an editing combo keeps the key.
	/// Otherwise this popup closes and selection goes back to the owner in its parent container, by
	/// that container's type.
	/// </summary>
	void HandleEscapeKey(KeyEventArgs e)
	{
		if (this.IsComboDropDownOpen())
			((DropDownElementBase)this._activeItem).Popup.Close(false);
		else
		{
			if (this.IsComboEditing() && ((RibbonComboBoxElement)this._activeItem).IsEditing)
				return;
			this.Close(false);
			DropDownElementBase con = this.Owner;
			if (con.ParentContainerAccessor is GalleryPopup2)
				((GalleryPopup2)con.ParentContainerAccessor).SelectItem(con);
			else if (con.ParentContainerAccessor is AppMenuNavigator)
				((AppMenuNavigator)con.ParentContainerAccessor).FocusItem(con);
			else if (con.ParentContainerAccessor is GalleryPopup)
				((GalleryPopup)con.ParentContainerAccessor).SetSelectedItem(con);
		}
		e.Handled = true;
	}

	/// <summary>
	/// An open combo drop-down is dismissed first; otherwise the popup closes back only when its
	/// owner form is itself a PopupWindow.
	/// </summary>
	void HandleFlyoutKeys(KeyEventArgs e)
	{
		if (this.IsComboDropDownOpen())
		{
			((DropDownElementBase)this._activeItem).Popup.Dismiss();
			e.Handled = true;
			return;
		}
		if (this.GetOwnerForm() is PopupWindow)
			this.HandleEscapeKey(e);
	}

	/// <summary>
	/// The active drop-down's popup is toggled, and a newly visible GalleryPopup2 with items gets
	/// its first item selected.
	/// </summary>
	void HandleSubmenuKeys(KeyEventArgs e)
	{
		if (!(this._activeItem is DropDownElementBase))
			return;

		DropDownElementBase rmb = (DropDownElementBase)this._activeItem;

		rmb.TogglePopup();

		GalleryPopup2 ric = rmb.Popup as GalleryPopup2;

		if (ric != null && ric.Visible && ric.Items.Count > 0)
			ric.SelectedItem = ric.Items[0];
		e.Handled = true;
	}

	/// <summary>
	/// Only characters above space are looked up as mnemonics within Owner2, and the selection is
	/// cleared before the match handles the key.
	/// </summary>
	protected override void OnKeyPress(KeyPressEventArgs e)
	{
		base.OnKeyPress(e);
		if (!e.Handled && !this.IsClosing && e.KeyChar > ' ')
		{
			IMnemonicElement me = C1.Framework.Element.FindMnemonic((Element)this.Owner2, e.KeyChar);
			if (me != null)
			{
				this.Clear();
				e.Handled = me.HandleMnemonic();
			}
		}
	}

	/// <summary>
	/// This keeps selection in step with mouse hover while Restoring is false. An active item that
	/// lost its hot state clears the selection, and another item turning hot becomes active and
	/// scrolls into view.
	/// </summary>
	void item_Layout(object sender, EventArgs e)
	{
		if (!this.Restoring)
		{
			RibbonElement item = (RibbonElement)sender;
			if (item == this._activeItem && item.IsHot == false)
			{
				this.Restoring = true;
				this.Clear();
				this.Restoring = false;
				return;
			}
			if (item.IsHot && item != this._activeItem)
			{
				this._activeItem = item;
				this.Owner2.Scroller.ScrollIntoView(item);
				this.Owner2.ScrollPanel.SetActiveItem(item);
			}
		}
	}

	/// <summary>
	/// Invisible elements and their children are skipped, so the list matches the rows a user can
	/// see.
	/// </summary>
	void GetHeights(List<int> heights, ElementList els)
	{
		for (int cnt = 0; cnt < els.Count; cnt++)
		{
			Element el = els[cnt];
			if (el.Visible)
			{
				if (el is RibbonGroup2)
					GetHeights(heights, ((RibbonGroup2)el).Children);
				else
					heights.Add(el.Height);
			}
		}
	}

	/// <summary>
	/// Hot state is removed from the parts that the active item's type lights up. The reference is
	/// nulled in every case, even for types not listed.
	/// </summary>
	void Clear()
	{
		if (this._activeItem != null)
		{
			if (this._activeItem is RibbonButtonElement)
			{
				RibbonButtonElement rb = (RibbonButtonElement)this._activeItem;
				RibbonElement.SetHotQuietly(rb.ClickTarget, false);
				if (rb.IsSplit)
					((Element)rb.ImageCellRow).IsHot = false;
			}
			else if (this._activeItem is SplitButtonElement)
			{
				SplitButtonElement rsb = (SplitButtonElement)this._activeItem;
				RibbonElement.SetHotQuietly(rsb.SplitButton, false);
				RibbonElement.SetHotQuietly(rsb.CheckButton, false);
				if (rsb.IsSplit)
					((Element)rsb.ImageRow2).IsHot = false;
			}
			else if (this._activeItem is RibbonComboBoxElement)
			{
				RibbonComboBoxElement rcb = (RibbonComboBoxElement)this._activeItem;
				RibbonElement.SetHotQuietly(rcb, false);
				RibbonElement.SetHotQuietly(rcb.CheckButton, false);
				if (rcb.IsSplit)
				{
					((Element)rcb.ImagePanel).IsHot = false;
					((Element)rcb.ActivateDropDown()).IsHot = false;
				}
			}
			else if (this._activeItem is RibbonButton3)
			{
				RibbonButton3 rmb = (RibbonButton3)this._activeItem;
				RibbonElement.SetHotQuietly(rmb.CheckButton, false);
				if (rmb.IsSplit)
					rmb.ImageCellPanel.IsHot = false;
			}
			else if (this._activeItem is RibbonGalleryElement)
			{
				RibbonGalleryElement rge = (RibbonGalleryElement)this._activeItem;
				RibbonElement.SetHotQuietly(rge.CheckButton, false);
				if (rge.IsSplit)
					((Element)rge.ImageCellPanel).IsHot = false;
			}
		}
		this._activeItem = null;
	}

	/// <summary>
	/// Items must be non-empty, as the callers check. Each move stamps Owner2 with the current UTC
	/// ticks.
	/// </summary>
	void MoveFirst()
	{
		this.SelectedItem = this.Items[0];
		this.Owner2.Timestamp = DateTime.UtcNow.Ticks;
	}

	void MoveLast()
	{
		this.SelectedItem = this.Items[this.Items.Count - 1];
		this.Owner2.Timestamp = DateTime.UtcNow.Ticks;
	}

	/// <summary>
	/// Down wraps around. Example: 5 items with the last active gives next = 5, which is not &lt;
	/// 5, so index 0 is selected. With nothing active, the first item is chosen.
	/// </summary>
	void MoveLineDown()
	{
		int pos = 0;

		if (this._activeItem != null)
		{
			int next = this.Items.IndexOf(this._activeItem) + 1;
			if (next < this.Items.Count)
				pos = next;
		}
		this.SelectedItem = this.Items[pos];
		this.Owner2.Timestamp = DateTime.UtcNow.Ticks;
	}

	void MoveLineUp()
	{
		// Up wraps to the last item, and with nothing active it starts there.
		int pos = this.Items.Count - 1;

		if (this._activeItem != null)
		{
			int previous = this.Items.IndexOf(this._activeItem) - 1;
			if (previous >= 0)
				pos = previous;
		}
		this.SelectedItem = this.Items[pos];
		this.Owner2.Timestamp = DateTime.UtcNow.Ticks;
	}

	bool IsComboDropDownOpen()
	{
		RibbonComboBoxElement rcb = this._activeItem as RibbonComboBoxElement;
		return rcb != null && rcb.IsPopupOpen;
	}

	bool IsComboEditing()
	{
		RibbonComboBoxElement rcb = this._activeItem as RibbonComboBoxElement;
		// Editing requires the drop-down to be open and the combo's text box to hold focus.
		return rcb != null && rcb.IsDropDownOpen && rcb.TextBox.Focused;
	}
}
#endregion

#region ** RibbonPanelPopup
internal partial class RibbonPanelPopup : PopupWindow
{
	/// <summary>
	/// This is the owner's Elements seen as a HorizontalScrollStack, measured and resized in
	/// ComputePosition.
	/// </summary>
	private HorizontalScrollStack _stack;
	public RibbonPanelPopup(DropDownElementBase owner)
		: base(owner)
	{
		this._stack = owner.Elements as HorizontalScrollStack;
		this.Standalone = true;
		this.AcceptsEnter = true;
		if (owner.IsRibbonCollapsed)
			this.DrawsBorder = true;
	}
	/// <summary>
	/// The stack is measured from scroll position zero with its scroll buttons hidden. Custom-style
	/// layouts add 4 pixels per side. A result wider than the screen is capped, and the scroll
	/// panel loses the excess. Example: width 1500 on a 1280 screen gives delta 220.
	/// </summary>
	protected override void ComputePosition(ref int left, ref int top, ref int width, ref int height, Rectangle button)
	{
		C1.Win.C1Ribbon.C1Ribbon ribbon = (C1.Win.C1Ribbon.C1Ribbon)this.Owner.Element2.Renderer;
		bool rtl = ribbon.IsRightToLeftLayout;

		this._stack.ScrollPanel.ScrollPosition = Point.Empty;
		((Element)this._stack.ScrollPanel.ButtonPrevious).Visible = false;
		((Element)this._stack.ScrollPanel.ButtonNext).Visible = false;

		if (!this.View.IsDisposed)
		{
			this._stack.ScrollPanel.Width = -1;
			this._stack.Scroller.Width = -1;
			this._stack.Width = -1;
			this._stack.Height = -1;

			using (var g = this.View.CreateGraphics())
			{
				this._stack.Layout(g);
			}
		}
		width = this._stack.Width;
		height = this._stack.Height;

		if (ribbon.IsCustomStyleLayout)
		{
			width += 4;
			height += 4;
		}

		Rectangle screen = Screen.FromRectangle(button).WorkingArea;

		// resize contentpanel
		int delta = 0;
		if (width > screen.Width)
		{
			delta = width - screen.Width;
			width = screen.Width;
		}
		if (delta > 0)
			this._stack.ScrollPanel.Width = this._stack.Scroller.Width - delta;

		// placement
		if (!rtl)
		{
			left = button.X;
			if (left + width > screen.Right)
				left = screen.Right - width;
		}
		else
		{
			// In right-to-left the popup's right edge matches the button's, and only the later
			// left clamp keeps it on screen.
			left = button.Right - width;
		}

		if (left < screen.Left)
			left = screen.Left;

		// The popup goes below the button, or above it when it would pass the screen bottom.
		top = button.Bottom;
		if (top + height > screen.Bottom)
			top = button.Top - height;
	}

	internal override AccessibleRole Role
	{
		get
		{
			return AccessibleRole.Pane;
		}
	}
}
#endregion

#region ** TabPopup2
internal partial class TabPopup2 : PopupWindow
{
	public TabPopup2(RibbonTabPanel owner)
		: base(owner)
	{
		this.Standalone = true;
		this.AcceptsEnter = true;
	}
	/// <summary>
	/// The width starts at the ribbon's width and the height at the style's content area or 102
	/// device pixels. The horizontal span is taken from the ribbon's bounds in its parent when it
	/// has one.
	/// </summary>
	protected override void ComputePosition(ref int left, ref int top, ref int width, ref int height, Rectangle button)
	{
		this.View.AutoSizeElement = AutoSizeElement.Width | AutoSizeElement.Height;
		C1.Win.C1Ribbon.C1Ribbon ribbon = (C1.Win.C1Ribbon.C1Ribbon)this.Owner.Element2.Renderer;
		width = ((Control)ribbon).Width;
		if (ribbon.IsCustomStyleLayout)
			height = ribbon.RibbonStyle.ConstSet[StyleConst.ContentAreaHeight];
		else
			height = DpiHelper.ToDevice(102);

		Rectangle screen = Screen.FromControl((Control)ribbon).WorkingArea;

		Rectangle rTabGrand = ribbon.GetBounds((Element)ribbon.RootElementLazy.TabStrip);
		rTabGrand = ((Control)ribbon).RectangleToScreen(rTabGrand);
		if (((Control)ribbon).Parent != null)
		{
			Rectangle re = ((Control)ribbon).Parent.RectangleToScreen(((Control)ribbon).Bounds);
			rTabGrand.X = re.X;
			rTabGrand.Width = re.Width;
		}

		if (!this.Owner.IsRibbonRightToLeft)
		{
			left = rTabGrand.X;
			if (ribbon.TabPopupWidth > 0 && ribbon.TabPopupWidth < width)
				width = ribbon.TabPopupWidth;
		}
		else
		{
			// In right-to-left a narrower TabPopupWidth keeps the right edge fixed. Example: width
			// 800 and TabPopupWidth 600 move left by 200.
			left = rTabGrand.Right - width;
			if (ribbon.TabPopupWidth > 0 && ribbon.TabPopupWidth < width)
			{
				left = left + (width - ribbon.TabPopupWidth);
				width = ribbon.TabPopupWidth;
			}
		}

		top = rTabGrand.Bottom;
		// When the popup would pass the screen bottom, it is raised above the tab strip bottom by
		// the bottom bar's height plus its own height.
		if (top + height > screen.Bottom)
			top = rTabGrand.Bottom - ribbon.RootElementLazy.BottomBar.Height - height; // to position above button in floatating strip
	}

	internal override AccessibleRole Role
	{
		get
		{
			return AccessibleRole.Pane;
		}
	}

	/// <summary>
	/// This works like the drop-down tooltip placement but mirrors X for right-to-left. It also
	/// aligns GroupButtonElement one pixel inside its bounds and offsets the launcher 2 pixels
	/// outward.
	/// </summary>
	protected override void OnTooltipPopupShown(C1.Win.C1SuperTooltip.PopupEventArgs e)
	{
		if (this.View.EffectiveTooltip.IsBalloon)
			return;

		Point pt = this.View.PointToClient(e.Location);
		Element el = this.View.HitTest(pt);

		while (el != null && !(el is IRibbonElementHolder))
			el = el.Parent;

		if (el == null)
			return;

		bool rtl = this.Owner.IsRibbonRightToLeft;

		if (el is RibbonGroupElement)
		{
			Rectangle bounds = this.View.GetBounds((Element)((RibbonGroupElement)el).LabelTextElement);
			pt.X = rtl ? bounds.Right : bounds.X;
		}
		else if (el is GroupButtonElement)
		{
			Rectangle bounds = this.View.GetBounds(el);
			pt.X = rtl ? bounds.Right - 1 : bounds.X + 1;
		}
		else
		{
			IRibbonElement re = ((IRibbonElementHolder)el).Element2;
			RibbonItem ri = re as RibbonItem;

			if (ri != null)
			{
				Rectangle bounds = this.View.GetBounds((Element)ri.Elem);
				pt.X = rtl ? bounds.Right : bounds.X;
			}
			else
			{
				RibbonGroup rg = re as RibbonGroup;

				if (rg != null && rg.HasLauncherButton)
				{
					Rectangle bounds = this.View.GetBounds((Element)rg.GroupElementInternal.Launcher);
					pt.X = rtl ? bounds.Right + 2 : bounds.X - 2;
				}
				else
					return;
			}
		}
		pt.Y = this.View.Bottom;

		if (this.Owner.IsRibbonCollapsed)
			pt.Y += 1;

		e.Location = this.View.PointToScreen(pt);
	}
}
#endregion
#endregion
