/*
 * Handles placement and keyboard navigation of the application menu popup. Each time it is shown,
 * it gathers the visible, enabled items of the left, right and bottom panes into one ordered list,
 * with counts marking where each pane starts. Flagged children of right-pane rows go into a
 * separate list. It hooks the BottomMargin event on these items, and on hide removes the handler
 * from items in the main list. Arrow, Home, End, Enter and mnemonic keys move one focused item
 * through these lists. The highlight is drawn by setting hot state quietly, and the Restoring and
 * scrolledIntoView flags stop hot changes caused by its own highlighting or scrolling from moving
 * focus.
 */
using C1.Framework;

using System;

using System.Collections.Generic;

using System.Windows.Forms;

using System.Drawing;


namespace C1.Win.C1Ribbon
{
	internal partial class AppMenuNavigator : PopupWindow
	{
		/// <summary>
		/// Flag bit marking children of right-pane rows that can take keyboard focus.
		/// </summary>
		private const Element.ElementFlags NavigableChildFlag = (Element.ElementFlags)2048;

		private AppMenuPanel2 menuPanel;

		/// <summary>
		/// Left-pane entries fill navigableItems indices 0 to leftCount-1, right-pane entries
		/// follow, then bottom-pane entries.
		/// </summary>
		private int leftCount;

		private int rightCount;

		private int bottomCount;

		private DropDownElementBase activeDropDown;

		private List<IRibbonElementHolder> navigableItems = new List<IRibbonElementHolder>();

		/// <summary>
		/// Focusable children of right-pane rows; they are not in navigableItems and are reached
		/// only through their parent row.
		/// </summary>
		private List<IRibbonElementHolder> subItems = new List<IRibbonElementHolder>();

		/// <summary>
		/// Currently focused item; null means nothing has keyboard focus.
		/// </summary>
		private object focusedItem;

		/// <summary>
		/// Set when a focus change scrolled the middle area and cleared on pointer move; while set,
		/// hot changes only re-assert the focused item's highlight.
		/// </summary>
		private bool scrolledIntoView;
		
		public AppMenuNavigator(AppMenuButton a)
			: base(a)
		{
			menuPanel = (AppMenuPanel2)(object)a.Elements;
			Standalone = true;
			FocusReturn = true;
			AcceptsEnter = true;
			EscapeBlocked = true;
			// The whole-form menu is both embedded and starts with Closing set.
			Closing = IsEmbedded = menuPanel.IsWholeFormAppMenu;
		}

		/// <summary>
		/// Clearing the field first makes the setter run even if a is already focused, and its
		/// SetHighlight(false) then has no item to clear.
		/// </summary>
		internal void FocusItem(RibbonElement a)
		{
			focusedItem = null;
			FocusedElement = a;
		}

		/// <summary>
		/// Width comes from the panel's preferred width in device pixels. The popup opens below the
		/// owner, shifted up and sideways by offsets. An embedded menu instead fills the parent
		/// form's client area.
		/// </summary>
		protected override void ComputePosition(ref int a, ref int b, ref int c, ref int d, Rectangle e)
		{
			View.AutoSizeElement = AutoSizeElement.Width;
			Rectangle ownerBounds = e;
			Rectangle workArea = Screen.FromRectangle(ownerBounds).WorkingArea;
			AppMenuButton button = (AppMenuButton)(object)Owner;
			c = DpiHelper.ToDevice(menuPanel.PreferredWidth);
			bool rightToLeft = button.IsRibbonRightToLeft;
			int horizontalOffset = 0;
			int verticalOffset = 0;
			if (button.IsRibbonCollapsed)
			{
				if (!menuPanel.IsCompactAppMenu)
				{
					verticalOffset = ((Element)button).Height;
				}
			}
			else if (button.IsInApplicationMenu)
			{
				// Each DPI level has its own offsets; a level not listed leaves both at zero.
				switch (DpiHelper.CurrentDpiLevel)
				{
				case RowKind.Row0:
					horizontalOffset = DpiHelper.ToDevice(1);
					verticalOffset = DpiHelper.ToDevice(24);
					break;
				case RowKind.Row1:
					horizontalOffset = DpiHelper.ToDeviceFloat(0.8f);
					verticalOffset = DpiHelper.ToDevice(24);
					break;
				case RowKind.Row2:
					horizontalOffset = DpiHelper.ToDeviceFloat(0.67f);
					verticalOffset = DpiHelper.ToDeviceFloat(23.33f);
					break;
				case RowKind.Row3:
					horizontalOffset = DpiHelper.ToDeviceFloat(1.143f);
					verticalOffset = DpiHelper.ToDevice(24);
					break;
				case RowKind.Row4:
					horizontalOffset = DpiHelper.ToDevice(1);
					verticalOffset = DpiHelper.ToDevice(24);
					break;
				case RowKind.Row5:
					horizontalOffset = DpiHelper.ToDevice(1);
					verticalOffset = DpiHelper.ToDeviceFloat(23.6f);
					break;
				case RowKind.Row6:
					horizontalOffset = DpiHelper.ToDevice(1);
					verticalOffset = DpiHelper.ToDevice(24);
					break;
				}
			}
			else
			{
				horizontalOffset = 1;
				verticalOffset = DpiHelper.ToDevice(19);
			}
			// With offsets 1 and 19, an owner at X 100 and Bottom 130 gives a 99 and b 111; in
			// right-to-left, a is Right + 1 - c.
			a = (rightToLeft ? (ownerBounds.Right + horizontalOffset - c) : (ownerBounds.X - horizontalOffset));
			b = ownerBounds.Bottom - verticalOffset;
			// Not enough room below: the popup opens above the owner, clamped to the top of the
			// working area, and the panel's app button is hidden.
			if (b + d > workArea.Bottom)
			{
				((Element)menuPanel.AppButton).Visible = false;
				b = ownerBounds.Top - d;
				if (((RibbonElement)button).IsRibbonCollapsed)
				{
					b++;
				}
				if (b < workArea.Top)
				{
					b = workArea.Top;
				}
			}
			else
			{
				((Element)menuPanel.AppButton).Visible = true;
			}
			if (IsEmbedded)
			{
				XView xView = GetHostControl() as XView;
				Element element = Owner.ElementSelf;
				Rectangle bounds = xView.GetBounds(element);
				if (element.Style != null)
				{
					bounds = element.Style.MarginsRtl.Deflate(bounds);
				}
				a = 0;
				b = 0;
				c = ParentForm.ClientRectangle.Width;
				// b is 0 here, so the full client height is used.
				d = ParentForm.ClientRectangle.Height - b;
			}
		}

		protected override void WndProc(ref Message a)
		{
			// Handles WM_NCHITTEST, message 132. A point over the caption panel returns
			// HTTRANSPARENT (-1), and any other point is passed to the default hit-test handling.
			if (a.Msg == 132)
			{
				int x = C1.Util.Win.Win32.GET_X_LPARAM(a.LParam);
				int y = C1.Util.Win.Win32.GET_Y_LPARAM(a.LParam);
				Point point = PointToClient(new Point(x, y));
				Point p = point;
				if (!(View.HitTest(p) is AppMenuPanel2.CaptionPanel2))
				{
					base.WndProc(ref a);
					return;
				}
				a.Result = new IntPtr(-1);
			}
			else
			{
				base.WndProc(ref a);
			}
		}

		protected override void HandlePointerMove()
		{
			// Pointer movement lets hot changes from the mouse move focus again.
			scrolledIntoView = false;
		}

		/// <summary>
		/// The lists are rebuilt on every show, and their order (left, right, bottom) is what
		/// GetGroup and the Move methods rely on.
		/// </summary>
		protected override void NotifyShown()
		{
			navigableItems.Clear();
			subItems.Clear();
			leftCount = 0;
			rightCount = 0;
			bottomCount = 0;
			foreach (Element item in (System.Collections.ArrayList)((Element)menuPanel.LeftPane).Children)
			{
				if (!item.Visible || !item.Enabled)
				{
					continue;
				}
				if (item is RibbonButtonElement || item is DropDownElementBase || item is RibbonMenuItemButton)
				{
					RibbonElement element = (RibbonElement)(object)item;
					navigableItems.Add((IRibbonElementHolder)element);
					leftCount++;
					element.BottomMargin += new EventHandler(OnItemHotChanged);
					continue;
				}
				RibbonGroup2 group = item as RibbonGroup2;
				if (group != null)
				{
					// Children of a group are added without checking Visible or Enabled.
					foreach (Element groupItem in (System.Collections.ArrayList)group.Children)
					{
						navigableItems.Add((IRibbonElementHolder)groupItem);
						leftCount++;
						((RibbonElement)groupItem).BottomMargin += new EventHandler(OnItemHotChanged);
					}
				}
			}
			foreach (MenuListItem listItem in (System.Collections.ArrayList)((Element)menuPanel.RightPane).Children)
			{
				// Right-pane rows must also be hit-testable to be navigable.
				if (!listItem.Visible || !listItem.Enabled || !listItem.HitTestable)
				{
					continue;
				}
				listItem.BottomMargin += new EventHandler(OnItemHotChanged);
				navigableItems.Add((IRibbonElementHolder)listItem);
				rightCount++;
				foreach (RibbonElement child in (System.Collections.ArrayList)((Element)listItem).Children)
				{
					if (((Element)child).GetFlags(NavigableChildFlag))
					{
						child.BottomMargin += new EventHandler(OnItemHotChanged);
						subItems.Add((IRibbonElementHolder)child);
					}
				}
			}
			foreach (RibbonButtonElement bottomItem in (System.Collections.ArrayList)((Element)menuPanel.BottomPane).Children)
			{
				if (((Element)bottomItem).Visible && ((Element)bottomItem).Enabled)
				{
					bottomItem.BottomMargin += new EventHandler(OnItemHotChanged);
					navigableItems.Add((IRibbonElementHolder)bottomItem);
					bottomCount++;
				}
			}
			// Highlight is cleared before base.NotifyShown so no item starts focused.
			ClearHighlight();
			base.NotifyShown();
		}

		protected override void NotifyHidden()
		{
			base.NotifyHidden();
			ClearHighlight();
			for (int i = 0; i < navigableItems.Count; i++)
			{
				RibbonElement element = navigableItems[i] as RibbonElement;
				if (element != null)
				{
					element.BottomMargin -= new EventHandler(OnItemHotChanged);
				}
			}
		}
		/// <summary>
		/// Keys are processed only when the base did not handle them and no child popup is open.
		/// Left and Right swap meaning in right-to-left layout.
		/// </summary>
		protected override void OnKeyDown(KeyEventArgs a)
		{
			bool rightToLeft = ((RibbonElement)Owner).IsRibbonRightToLeft;
			base.OnKeyDown(a);
			if (!a.Handled)
			{
				if (HasChildPopup)
				{
					return;
				}
				switch (a.KeyCode)
				{
				case Keys.IMEConvert:
				case Keys.IMENonconvert:
				case Keys.IMEAccept:
				case Keys.IMEModeChange:
				// Page keys and IME keys are left unhandled.
				case Keys.Prior:
				case Keys.Next:
					break;
				case Keys.Space:
					a.Handled = HandleSpace();
					break;
				case Keys.Return:
					a.Handled = HandleEnter();
					break;
				case Keys.Left:
					if (!rightToLeft)
					{
						a.Handled = MoveLeft();
					}
					else
					{
						a.Handled = MoveRight();
					}
					break;
				case Keys.Escape:
					if (IsEmbedded)
					{
						// The embedded menu has Closing cleared before it closes.
						Closing = false;
					}
					Close(false);
					a.Handled = true;
					break;
				case Keys.Right:
					if (!rightToLeft)
					{
						a.Handled = MoveRight();
					}
					else
					{
						a.Handled = MoveLeft();
					}
					break;
				case Keys.Up:
					if (CanMoveVertically())
					{
						SelectPreviousItem();
						a.Handled = true;
					}
					break;
				case Keys.Down:
					if (CanMoveVertically())
					{
						SelectNextItem();
						a.Handled = true;
					}
					break;
				case Keys.Home:
					SelectFirst();
					a.Handled = true;
					break;
				case Keys.End:
					SelectLast();
					a.Handled = true;
					break;
				}
			}
		}

		protected override void OnKeyPress(KeyPressEventArgs a)
		{
			base.OnKeyPress(a);
			// Control characters and space are not treated as mnemonics.
			if (a.Handled || HasChildPopup || a.KeyChar <= ' ')
			{
				return;
			}
			IMnemonicElement iMnemonicElement = Element.FindMnemonic(menuPanel, a.KeyChar);
			if (iMnemonicElement != null)
			{
				ClearHighlight();
				a.Handled = iMnemonicElement.HandleMnemonic();
			}
		}

		/// <summary>
		/// Returns false when a checked left-pane menu item hosts a control that has focus, so Up
		/// and Down stay with that control.
		/// </summary>
		private bool CanMoveVertically()
		{
			foreach (object item in (System.Collections.ArrayList)((Element)menuPanel.LeftPane).Children)
			{
				if (!(item is RibbonMenuItemButton))
				{
					continue;
				}
				RibbonMenuItemButton menuItem = item as RibbonMenuItemButton;
				if (menuItem.IsChecked && menuItem.HostedControl != null && menuItem.HostedControl.ContainsFocus)
				{
					return false;
				}
			}
			return true;
		}

		/// <summary>
		/// Runs on every hooked item's BottomMargin event. Restoring blocks re-entry from the
		/// navigator's own highlight changes. After a scroll, hot state is forced back to the
		/// focused item only. Otherwise an item turning hot takes focus, and the focused item
		/// turning cold drops it.
		/// </summary>
		private void OnItemHotChanged(object a, EventArgs b)
		{
			if (Restoring)
			{
				return;
			}
			Element element = a as Element;
			if (scrolledIntoView)
			{
				if (element == focusedItem)
				{
					RibbonElement.SetHotQuietly(element, true);
				}
				else if (element is RibbonElement)
				{
					RibbonElement.SetHotQuietly(element, false);
				}
			}
			else if (element == focusedItem && !element.IsHot)
			{
				Restoring = true;
				SetHighlight(false);
				focusedItem = null;
				Restoring = false;
			}
			else if (element != focusedItem && element.IsHot)
			{
				Restoring = true;
				SetHighlight(false);
				focusedItem = element;
				SetHighlight(true);
				Restoring = false;
			}
		}

		/// <summary>
		/// Opens or closes the drop-down of a, which must be a DropDownElementBase, and selects the
		/// first gallery item if the popup is visible with items.
		/// </summary>
		private void OpenDropDown(Element a)
		{
			DropDownElementBase dropDownElement = a as DropDownElementBase;
			activeDropDown = dropDownElement;
			dropDownElement.TogglePopup();
			GalleryPopup2 dropDown = dropDownElement.Popup as GalleryPopup2;
			if (dropDown != null)
			{
				if (dropDown.Visible && dropDown.Items.Count > 0)
				{
					dropDown.SelectedItem = dropDown.Items[0];
				}
			}
		}

		/// <summary>
		/// With leftCount 3 and rightCount 4, indices 0-2 are Primary, 3-6 Secondary and 7 on
		/// Outside (bottom pane). Sub items are Secondary, and unknown items Outside.
		/// </summary>
		private ElementGroup GetGroup(Element a)
		{
			int index = navigableItems.IndexOf(a as IRibbonElementHolder);
			if (index >= 0)
			{
				if (index < leftCount)
				{
					return ElementGroup.Primary;
				}
				if (index < leftCount + rightCount)
				{
					return ElementGroup.Secondary;
				}
			}
			else if (subItems.Contains(a as IRibbonElementHolder))
			{
				return ElementGroup.Secondary;
			}
			return ElementGroup.Outside;
		}

		private void MoveInBottomPane(int a)
		{
			// Index relative to the bottom pane, then wrapped: with 3 bottom items, 2 + 1 gives 0
			// and 0 - 1 gives 2.
			int index = navigableItems.IndexOf(FocusedElement as IRibbonElementHolder) - (rightCount + leftCount) + a;
			index = ((index < 0) ? (bottomCount - 1) : (index % bottomCount));
			if (index >= 0)
			{
				FocusedElement = ((Element)menuPanel.BottomPane).Children[index];
			}
		}

		/// <summary>
		/// Split buttons and RibbonButton3 open their drop-down instead unless entering sub items.
		/// Otherwise focus goes to the first hit-testable right-pane row whose bottom lies below
		/// the source's top, or to the first flagged child of that row. If no row matches, the last
		/// row checked is used.
		/// </summary>
		private void MoveToRightPane(Element source, bool enterSubItems)
		{
			if (!enterSubItems && (source is SplitButtonElement || source is RibbonButton3))
			{
				OpenDropDown(source);
				return;
			}
			Rectangle bounds = source.GetBounds(menuPanel);
			int start = leftCount;
			int end = leftCount + rightCount;
			Element element = source;
			for (int i = start; i < end; i++)
			{
				element = navigableItems[i] as Element;
				if (!element.HitTestable || element.GetBounds(menuPanel).Bottom <= bounds.Top)
				{
					continue;
				}
				if (enterSubItems && element is MenuListItem)
				{
					foreach (RibbonElement item in (System.Collections.ArrayList)element.Children)
					{
						if (((Element)item).GetFlags(NavigableChildFlag))
						{
							element = item;
							break;
						}
					}
				}
				break;
			}
			FocusedElement = element;
		}

		/// <summary>
		/// Focuses the first hit-testable left-pane item whose top lies below a's top. If none
		/// does, the last left item is used, or a itself when the left pane is empty.
		/// </summary>
		private void MoveToLeftPane(Element a)
		{
			Rectangle bounds = a.GetBounds(menuPanel);
			int start = 0;
			int end = leftCount;
			Element element = a;
			int i = start;
			while (i < end)
			{
				element = navigableItems[i] as Element;
				if (!element.HitTestable || element.GetBounds(menuPanel).Top <= bounds.Top)
				{
					i++;
					continue;
				}
				break;
			}
			FocusedElement = element;
		}

		internal object FocusedElement
		{
			get
			{
				return focusedItem;
			}
			// Restoring stays set while scrolling and moving the highlight, so the hot events
			// these raise do not change focus again.
			set
			{
				if (value != focusedItem)
				{
					Restoring = true;
					ScrollablePanel scrollablePanel = menuPanel.MiddleArea.ScrollablePanel;
					int y = scrollablePanel.ScrollPosition.Y;
					scrollablePanel.ScrollIntoView((Element)value);
					if (y != scrollablePanel.ScrollPosition.Y)
					{
						scrolledIntoView = true;
					}
					SetHighlight(false);
					focusedItem = value;
					SetHighlight(true);
					Restoring = false;
				}
			}
		}

		/// <summary>
		/// Space is never consumed.
		/// </summary>
		private bool HandleSpace()
		{
			return false;
		}

		/// <summary>
		/// A RibbonButton3 in the left pane opens its drop-down and consumes Enter. Other listed
		/// types raise Click but return false, leaving Enter unhandled.
		/// </summary>
		private bool HandleEnter()
		{
			if (FocusedElement is RibbonElement element && element is RibbonButton3 && GetGroup(element) == ElementGroup.Primary)
			{
				OpenDropDown(element);
				return true;
			}
			if (focusedItem is RibbonButtonElement || focusedItem is SplitButtonElement || focusedItem is RibbonComboBoxElement || focusedItem is MenuListItem || focusedItem is RibbonMenuItemButton)
			{
				((RibbonElement)focusedItem).RaiseClick();
			}
			return false;
		}

		/// <summary>
		/// Bottom-pane items step forward. A right-pane row enters its sub items. A sub item goes
		/// back through its parent row to the left pane. A left item moves to the right pane or
		/// opens its drop-down.
		/// </summary>
		private bool MoveRight()
		{
			bool result = false;
			Element element = FocusedElement as Element;
			if (element != null)
			{
				switch (GetGroup(element))
				{
				case ElementGroup.Outside:
					MoveInBottomPane(1);
					result = true;
					break;
				case ElementGroup.Secondary:
					if (element is MenuListItem)
					{
						MoveToRightPane(element, true);
					}
					else
					{
						if (element.Parent is MenuListItem)
						{
							element = element.Parent;
						}
						MoveToLeftPane(element);
					}
					result = true;
					break;
				case ElementGroup.Primary:
					MoveToRightPane(element, false);
					result = true;
					break;
				}
			}
			return result;
		}

		/// <summary>
		/// Bottom-pane items step backward. A sub item returns to the right pane at its parent row,
		/// and a row goes to the left pane. A left item enters sub items in the right pane.
		/// </summary>
		private bool MoveLeft()
		{
			bool result = false;
			Element element = FocusedElement as Element;
			if (element != null)
			{
				switch (GetGroup(element))
				{
				case ElementGroup.Outside:
					MoveInBottomPane(-1);
					result = true;
					break;
				case ElementGroup.Secondary:
					if (element.Parent is MenuListItem)
					{
						MoveToRightPane(element.Parent, false);
					}
					else
					{
						MoveToLeftPane(element);
					}
					result = true;
					break;
				case ElementGroup.Primary:
					MoveToRightPane(element, true);
					result = true;
					break;
				}
			}
			return result;
		}

		/// <summary>
		/// Acts only when focus is a direct child of the left pane. If the first child is a group,
		/// its first child is focused.
		/// </summary>
		private void SelectFirst()
		{
			if (FocusedElement == null)
			{
				return;
			}
			if (((System.Collections.ArrayList)((Element)menuPanel.LeftPane).Children).Contains(FocusedElement))
			{
				Element element = ((Element)menuPanel.LeftPane).Children[0];
				if (element is RibbonButtonElement || element is DropDownElementBase || element is RibbonMenuItemButton)
				{
					FocusedElement = element;
					return;
				}
				if (element is RibbonGroup2)
				{
					RibbonGroup2 group = element as RibbonGroup2;
					FocusedElement = ((Element)group).Children[0];
				}
			}
		}

		private void SelectLast()
		{
			if (FocusedElement == null)
			{
				return;
			}
			// If the last left-pane child is a group, that group's first child is focused.
			if (((System.Collections.ArrayList)((Element)menuPanel.LeftPane).Children).Contains(FocusedElement))
			{
				int count = ((System.Collections.ArrayList)((Element)menuPanel.LeftPane).Children).Count;
				Element element = ((Element)menuPanel.LeftPane).Children[count - 1];
				if (element is RibbonButtonElement || element is DropDownElementBase || element is RibbonMenuItemButton)
				{
					FocusedElement = element;
					return;
				}
				if (element is RibbonGroup2)
				{
					RibbonGroup2 group = element as RibbonGroup2;
					FocusedElement = ((Element)group).Children[0];
				}
			}
		}

		/// <summary>
		/// From a sub item, focus goes to the first flagged child of the next right-pane row. If
		/// the next row has no such child, or this is the last row, focus goes to the item after
		/// the parent row. The list wraps from its end to index 0.
		/// </summary>
		private void SelectNextItem()
		{
			if (navigableItems.Count == 0)
			{
				return;
			}
			if (FocusedElement == null)
			{
				FocusedElement = navigableItems[0];
				return;
			}
			Element element = FocusedElement as Element;
			if (element.Parent is MenuListItem)
			{
				int parentIndex = navigableItems.IndexOf(element.Parent as IRibbonElementHolder);
				if (parentIndex < leftCount + rightCount - 1)
				{
					foreach (RibbonElement item in (System.Collections.ArrayList)((Element)navigableItems[parentIndex + 1]).Children)
					{
						if (((Element)item).GetFlags(NavigableChildFlag))
						{
							FocusedElement = item;
							return;
						}
					}
				}
				element = element.Parent;
			}
			int index = navigableItems.IndexOf(element as IRibbonElementHolder) + 1;
			if (index > navigableItems.Count - 1)
			{
				index = 0;
			}
			FocusedElement = navigableItems[index];
		}

		/// <summary>
		/// From a sub item, focus goes to the first flagged child of the previous right-pane row,
		/// except from the first row. Otherwise focus goes to the item before the parent row. The
		/// list wraps from index 0 to its end.
		/// </summary>
		private void SelectPreviousItem()
		{
			if (navigableItems.Count == 0)
			{
				return;
			}
			if (FocusedElement == null)
			{
				FocusedElement = navigableItems[navigableItems.Count - 1];
				return;
			}
			Element element = FocusedElement as Element;
			if (element.Parent is MenuListItem)
			{
				int parentIndex = navigableItems.IndexOf(element.Parent as IRibbonElementHolder);
				if (parentIndex > leftCount)
				{
					foreach (RibbonElement item in (System.Collections.ArrayList)((Element)navigableItems[parentIndex - 1]).Children)
					{
						if (((Element)item).GetFlags(NavigableChildFlag))
						{
							FocusedElement = item;
							return;
						}
					}
				}
				element = element.Parent;
			}
			int index = navigableItems.IndexOf(element as IRibbonElementHolder) - 1;
			if (index < 0)
			{
				index = navigableItems.Count - 1;
			}
			FocusedElement = navigableItems[index];
		}

		/// <summary>
		/// Picks the part whose hot state shows focus: the click target, the split button, the
		/// check button, or the item itself for list rows and menu items.
		/// </summary>
		private void SetHighlight(bool a)
		{
			if (focusedItem != null)
			{
				if (focusedItem is RibbonButtonElement)
				{
					RibbonElement.SetHotQuietly(((RibbonButtonElement)focusedItem).ClickTarget, a);
				}
				else if (focusedItem is SplitButtonElement)
				{
					RibbonElement.SetHotQuietly(((SplitButtonElement)focusedItem).SplitButton, a);
				}
				else if (focusedItem is DropDownElementBase)
				{
					RibbonElement.SetHotQuietly(((DropDownElementBase)focusedItem).CheckButton, a);
				}
				else if (focusedItem is MenuListItem)
				{
					RibbonElement.SetHotQuietly(focusedItem as Element, a);
				}
				else if (focusedItem is RibbonMenuItemButton)
				{
					RibbonElement.SetHotQuietly(focusedItem as Element, a);
				}
			}
		}

		private void ClearHighlight()
		{
			SetHighlight(false);
			focusedItem = null;
		}

		private enum ElementGroup
		{
			Primary,
			Secondary,
			Outside,
			Unused
		}
	}
}
