using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal static class RibbonUtilities
{
	
	#region Type Conversion
	
	/// <summary>
	/// Collects the visible items of an element list, descending into toolbars and nested groups.</summary>
	/// <param name="list">
	/// The list that receives the items.</param>
	/// <param name="elements">
	/// The elements to search.</param>
	internal static void CollectVisibleElements(System.Collections.ArrayList list, C1.Framework.ElementList elements)
	{
		if (elements != null)
		{
			foreach (C1.Framework.Element item in elements)
			{
				RibbonElement element = item as RibbonElement;

				if (element != null)
				{
					if ((item is RibbonToolBar2) || (item is RibbonGroup2))
						CollectVisibleElements(list, item.Children);
					else
					{
						if (!(item is SeparatorItem) && (item.Visible || element.IsHiddenByRibbon))
						{
							list.Add(item);
						}
					}
				}
				else if ((item is RibbonGroupElement) && item.Visible)
				{
					list.Add(item);
				}
			}
		}
	}
	
	/// <summary>
	/// Unlike CollectVisibleElements, toolbars and groups are only descended into when they are not
	/// AccessibleChild instances themselves or are hidden. Items are only clipped when the children
	/// sit inside a ScrollablePanel.
	/// </summary>
	internal static void CollectVisibleInViewport(System.Collections.Generic.List<AccessibleChild> pool, C1.Framework.ElementList children)
	{
		if (children != null)
		{
			C1.Framework.ScrollablePanel sp = null; 
			System.Drawing.Rectangle viewablebounds = System.Drawing.Rectangle.Empty;

			if (children.Owner != null)
			{
				sp = (C1.Framework.ScrollablePanel)children.Owner.GetParentOfType(typeof(C1.Framework.ScrollablePanel));
				if (sp != null)
					viewablebounds = sp.ContentBounds;
			}

			foreach (C1.Framework.Element item in children)
			{
				AccessibleChild ribbonitem = item as AccessibleChild;

				if (ribbonitem != null && item.Visible)
				{
					if (sp != null)
					{	
						// If the item lies outside the scroll panel's bounds, ignore it.
						System.Drawing.Rectangle itembounds = item.GetBounds(sp);

						// An item is dropped unless more than 12 pixels of it overlap the panel's
						// content bounds vertically. Example: with a bottom edge of 100, an item
						// whose top is 90 gives 102 > 100, so it is skipped. Horizontal position
						// is not checked.
						if ((itembounds.Top + 12) > viewablebounds.Bottom || (itembounds.Bottom - 12) < viewablebounds.Top)
							continue;
					}

					pool.Add(ribbonitem);
				}
				else if (item is RibbonToolBar2 || item is RibbonGroup2)
					CollectVisibleInViewport(pool, item.Children);
			}
		}
	}

	#endregion Type Conversion
	
	#region Mouse Tracking
	
	/// <summary>
	/// Checks if the mouse is over a specific element.</summary>
	/// <param name="element">
	/// The element in which to check if the mouse is over.</param>
	/// <returns>
	/// True if the mouse is over the element.</returns>
	internal static bool IsPointerOverElement(C1.Framework.Element element)
	{
		bool is_mouse_over = false;
		C1.Framework.XView xView = element.HostControl as C1.Framework.XView;
		
		if ((xView != null) && (!xView.IsDisposed))
		{
			if (element.IsVisible && element.IsEnabled)
			{
				// Checking the window under the mouse first prevents a hit when another window
				// covers the element at the cursor position.
				if (DpiHelper.IsWindowUnderMouse(xView.Handle))
				{
					System.Windows.Forms.Form frm = xView.FindForm();
				
					if ((frm == null) || frm.Visible)
					{
						System.Drawing.Point cursorPos = System.Windows.Forms.Cursor.Position;
						cursorPos = xView.PointToClient(cursorPos);
						
						System.Drawing.Rectangle elmBounds = xView.GetBounds(element);
						elmBounds = element.RenderStyle.MarginsRtl.Deflate(elmBounds);
						is_mouse_over = elmBounds.Contains(cursorPos);
					}
				}
			}
		}
		
		return is_mouse_over;
	}
	
	#endregion Mouse Tracking
	
	#region Other
	
	/// <summary>
	/// Marks all the specified, and the recursively all of the specified element's children as dirty.</summary>
	/// <param name="element">
	/// The element for which to recursively mark as dirty.</param>
	internal static void MarkDirtyRecursive(C1.Framework.Element element)
	{
		C1.Framework.Element parent = element.Parent;
	
		while ((parent != null) && (!parent.IsDirty))
		{
			parent.SetFlags(C1.Framework.Element.ElementFlags.Dirty, true);
			parent = parent.Parent;
		}

		element.SetFlags(C1.Framework.Element.ElementFlags.Dirty, true);

		if (element.HasChildren)
		{
			foreach (object elm in element.Children)
				MarkDirtyRecursive((C1.Framework.Element)elm);
		}
		
		if (element is DropDownElementBase)
		{
			MarkDirtyRecursive(((DropDownElementBase)element).Elements);
		}
	}
	
	/// <summary>
	/// Gets the first enabled parent of an element.</summary>
	/// <param name="elm">
	/// The element.</param>
	/// <returns>
	/// The first enabled parent, or null if the top parent is reached first.</returns>
	internal static C1.Framework.Element FindEnabledAncestor(C1.Framework.Element elm)
	{
		C1.Framework.Element parent = elm.Parent;

		while ((parent != null) && (!parent.IsEnabled))
		{
			if (parent.GetFlags(C1.Framework.Element.ElementFlags.TopParent))
				return null;

			parent = parent.Parent;
		}
		
		return parent;
	}
	
	/// <summary>
	/// Returns true only for the nearest ancestor that is both enabled and hot. The search is
	/// bounded by a TopParent in the same way as FindEnabledAncestor.
	/// </summary>
	internal static bool HasHotAncestor(C1.Framework.Element elm)
	{
		C1.Framework.Element parent = elm.Parent;

		while ((parent != null) && ((!parent.IsEnabled) || (!parent.IsHot)))
		{
			if (parent.GetFlags(C1.Framework.Element.ElementFlags.TopParent))
				return false;

			parent = parent.Parent;
		}

		return (parent != null);
	}
	
	/// <summary>
	/// Determines whether an item is rendered (visible) by checking it and its parents visible and enabled status.</summary>
	/// <param name="item">
	/// The item to check.</param>
	/// <returns>
	/// True if the item is rendered (visible); otherwise, false.</returns>
	internal static bool IsEffectivelyEnabled(RibbonElement item)
	{
		bool is_rendered = false;
		
		if (item.IsEnabled && item.IsVisible)
		{
			System.Windows.Forms.Control c = item.HostControl;

			if (c != null)
			{			
				is_rendered = true;
				
				while (c != null)
				{
					if ((!c.Enabled) || (!c.Visible))
					{
						is_rendered = false;
						break;
					}
					
					c = c.Parent;
				}
			}
		}
		
		return is_rendered;
	}
	
	#endregion Other

	#region Font Utilities

	/// <summary>
	/// Gets the font used by an item, inherited from its parents when not set.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The item's font, or the message box font if none is set.</returns>
	internal static System.Drawing.Font GetFont(IRibbonElement item)
	{
		while ((item != null) && (item.Font == null))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.SystemFonts.MessageBoxFont;

		return item.Font;
	}

	/// <summary>
	/// Gets a font family's font or returns null if the font family doesn't exist.</summary>
	/// <param name="family">
	/// The font family.</param>
	/// <param name="emSize">
	/// The em size.</param>
	/// <returns>
	/// A font or null if the font family doesn't exist.</returns>
	internal static System.Drawing.Font CreateFontWithAvailableStyle(System.Drawing.FontFamily family, float emSize)
	{
		if (family.IsStyleAvailable(System.Drawing.FontStyle.Regular))
		{
			return new System.Drawing.Font(family, emSize, System.Drawing.FontStyle.Regular);
		}
		else if (family.IsStyleAvailable(System.Drawing.FontStyle.Italic))
		{
			return new System.Drawing.Font(family, emSize, System.Drawing.FontStyle.Italic);
		}
		else if (family.IsStyleAvailable(System.Drawing.FontStyle.Bold))
		{
			return new System.Drawing.Font(family, emSize, System.Drawing.FontStyle.Bold);
		}

		return null;
	}

	#endregion Font Utilities

	#region Item Utilities

	/// <summary>
	/// Gets if an item will have text with additional padding.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// True if the font padding is on; otherwise, false.</returns>
	internal static bool HasFontPadding(IRibbonElement item)
	{
		while ((item != null) && (item.FontPadding == C1.Win.C1Ribbon.FontPadding.Inherit))
			item = item.Parent2;

		return ((item != null) && (item.FontPadding == C1.Win.C1Ribbon.FontPadding.Yes));
	}
	
	#endregion Item Utilities

	#region Color Utilities

	/// <summary>
	/// Gets the disabled foreground color.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The disabled foreground color or transparent if none.</returns>
	internal static System.Drawing.Color GetDisabledForeColor(IRibbonElement item)
	{
		while ((item != null) && (item.ForeColorDisabled == System.Drawing.Color.Transparent))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.Color.Transparent;

		return item.ForeColorDisabled;
	}

	/// <summary>
	/// Gets the inner area foreground color.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The inner foreground color or transparent if none.</returns>
	internal static System.Drawing.Color GetInnerForeColor(IRibbonElement item)
	{
		while ((item != null) && (item.ForeColorInner == System.Drawing.Color.Transparent))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.Color.Transparent;

		return item.ForeColorInner;
	}
	
	/// <summary>
	/// Gets the menu item foreground color.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The menu item foreground color or transparent if none.</returns>
	internal static System.Drawing.Color GetMenuItemForeColor(IRibbonElement item)
	{
		while ((item != null) && (item.ForeColorMenuItem == System.Drawing.Color.Transparent))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.Color.Transparent;

		return item.ForeColorMenuItem;
	}
	
	/// <summary>
	/// Gets the outer area foreground color.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The outer foreground color or transparent if none.</returns>
	internal static System.Drawing.Color GetOuterForeColor(IRibbonElement item)
	{
		while ((item != null) && (item.ForeColorOuter == System.Drawing.Color.Transparent))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.Color.Transparent;

		return item.ForeColorOuter;
	}

	/// <summary>
	/// Gets the TextBox foreground color.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The TextBox foreground color or transparent if none.</returns>
	internal static System.Drawing.Color GetTextBoxForeColor(IRibbonElement item)
	{
		while ((item != null) && (item.ForeColorTextBox == System.Drawing.Color.Transparent))
			item = item.Parent2;

		if (item == null)
			return System.Drawing.Color.Transparent;

		return item.ForeColorTextBox;
	}

	#endregion Color Utilities

	/// <summary>
	/// Works on a clone, so the shared theme style is never changed. Every state gets the same
	/// font. When setFgColor is true, the outer colour is the base colour and the inner colour only
	/// reaches the pressed states. When it is false, the inner colour becomes the base. hotIsInner
	/// decides which of the two colours the hot state takes.
	/// </summary>
	internal static C1.Framework.Style CreateItemStyle(C1.Framework.Style baseStyle, IRibbonElement item, bool useBoldFont, bool setFgColor, bool hotIsInner)
	{
		baseStyle = baseStyle.Clone();
		
		System.Drawing.Font f = GetFont(item);

		if (useBoldFont)
			f = new System.Drawing.Font(f, f.Style | System.Drawing.FontStyle.Bold);

		baseStyle.Font = f;

		if (baseStyle.Hot != null)
			baseStyle.Hot.Font = f;

		if (baseStyle.Pressed != null)
			baseStyle.Pressed.Font = f;

		if (baseStyle.HotPressed != null)
			baseStyle.HotPressed.Font = f;
		
		if (baseStyle.Disabled != null)
			baseStyle.Disabled.Font = f;

		System.Drawing.Color color;

		if (setFgColor)
		{
			color = GetOuterForeColor(item);

			if (color != System.Drawing.Color.Transparent)
			{
				baseStyle.ForeColor = color;

				if ((hotIsInner) && (baseStyle.Hot != null))
					baseStyle.Hot.ForeColor = color;
			}
		}

		color = GetInnerForeColor(item);

		if (color != System.Drawing.Color.Transparent)
		{
			if (!setFgColor)
				baseStyle.ForeColor = color;

			if ((!hotIsInner) && (baseStyle.Hot != null))
				baseStyle.Hot.ForeColor = color;

			if (baseStyle.Pressed != null)
				baseStyle.Pressed.ForeColor = color;

			if (baseStyle.HotPressed != null)
				baseStyle.HotPressed.ForeColor = color;
		}
	
		if (baseStyle.Disabled != null)
		{
			color = GetDisabledForeColor(item);
			
			if (color != System.Drawing.Color.Transparent)
				baseStyle.Disabled.ForeColor = color;
		}
		
		return baseStyle;
	}

	/// <summary>
	/// Combines a base style with an item's font and menu item fore color properties.</summary>
	/// <param name="baseStyle">
	/// The style to start from.</param>
	/// <param name="item">
	/// The item.</param>
	/// <param name="useBoldFont">
	/// If true, a bold font is used; otherwise, the item's specified font is used.</param>
	/// <returns>
	/// A style with the item's font and fore color specified.</returns>
	internal static C1.Framework.Style CreateMenuItemStyle(C1.Framework.Style baseStyle, IRibbonElement item, bool useBoldFont)
	{
		baseStyle = baseStyle.Clone();
		
		System.Drawing.Font f = GetFont(item);

		if (useBoldFont)
			f = new System.Drawing.Font(f, f.Style | System.Drawing.FontStyle.Bold);

		baseStyle.Font = f;

		if (baseStyle.Hot != null)
			baseStyle.Hot.Font = f;

		if (baseStyle.Pressed != null)
			baseStyle.Pressed.Font = f;
		
		if (baseStyle.Disabled != null)
			baseStyle.Disabled.Font = f;

		System.Drawing.Color color = GetMenuItemForeColor(item);

		if (color != System.Drawing.Color.Transparent)
		{
			baseStyle.ForeColor = color;
			
			if (baseStyle.Hot != null)
				baseStyle.Hot.ForeColor = color;

			if (baseStyle.Pressed != null)
				baseStyle.Pressed.ForeColor = color;
		}

		if (baseStyle.Disabled != null)
		{
			color = GetDisabledForeColor(item);
			
			if (color != System.Drawing.Color.Transparent)
				baseStyle.Disabled.ForeColor = color;
		}
		return baseStyle;
	}

	/// <summary>
	/// Combines a base style with an item's font and fore color properties.</summary>
	/// <param name="style">
	/// The style to start from.</param>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// A style with the item's font and fore color specified.</returns>
	internal static C1.Framework.Style CreateTextBoxStyle(C1.Framework.Style style, IRibbonElement item)
	{
		style = style.Clone();
		
		style.Font = GetFont(item); 

		if (style.Hot != null)
			style.Hot.Font = style.Font;

		if (style.Disabled != null)
			style.Disabled.Font = style.Font;

		System.Drawing.Color color = GetTextBoxForeColor(item);

		if (color != System.Drawing.Color.Transparent)
		{
			style.ForeColor = color;

			if (style.Hot != null)
				style.Hot.ForeColor = color;
		}

		if (style.Disabled != null)
		{
			color = GetDisabledForeColor(item);

			if (color != System.Drawing.Color.Transparent)
				style.Disabled.ForeColor = color;
		}

		return style;
	}

	/// <summary>
	/// Gets the content style used by an item.</summary>
	/// <param name="re">
	/// The theme set.</param>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The content style used by an item.</returns>
	internal static C1.Framework.Style SelectContentStyle(RibbonThemeSet re, RibbonElement item)
	{
		if (item.IsInDropDownMenu || item.IsInListItem || (item.Element2.Parent2 is RibbonApplicationMenu))
			return re[RibbonStyles.MenuContent];

		C1.Framework.Style content = re[RibbonStyles.Content];

		C1.Win.C1Ribbon.C1StatusBar statusbar = item.Element2.Renderer as C1.Win.C1Ribbon.C1StatusBar;

		if ((statusbar != null) && statusbar.CompactMode)
			content = re[RibbonStyles.MenuContent];

		return content;
	}

	#region Group Utilities
	
	/// <summary>
	/// Removes contextual tab group items from the quick access toolbar.</summary>
	/// <param name="qat">
	/// A RibbonQat.</param>
	/// <param name="group">
	/// The RibbonContextualTabGroup to remove from the quick access toolbar.</param>
	internal static void RemoveContextualGroupFromQat(C1.Win.C1Ribbon.RibbonQat qat,
							C1.Win.C1Ribbon.RibbonContextualTabGroup group)
	{
		foreach (C1.Win.C1Ribbon.RibbonTab item in group.Tabs)
		{
			RemoveTabFromQat(qat, item);
		}
	}
	
	/// <summary>
	/// Removes tab group items from the quick access toolbar.</summary>
	/// <param name="qat">
	/// A RibbonQat.</param>
	/// <param name="tab">
	/// The RibbonTab to remove from the quick access toolbar.</param>
	internal static void RemoveTabFromQat(C1.Win.C1Ribbon.RibbonQat qat,
							C1.Win.C1Ribbon.RibbonTab tab)
	{
		C1.Win.C1Ribbon.RibbonGroupCollection groups = tab.Groups;

		foreach (C1.Win.C1Ribbon.RibbonGroup item in groups)
			groups.RemoveFromQat(item);
	}
	
	/// <summary>
	/// Removes group items from the quick access toolbar.</summary>
	/// <param name="qat">
	/// A RibbonQat.</param>
	/// <param name="group">
	/// The RibbonGroup to remove from the quick access toolbar.</param>
	internal static void RemoveGroupFromQat(C1.Win.C1Ribbon.RibbonQat qat,
							C1.Win.C1Ribbon.RibbonGroup group)
	{
		C1.Win.C1Ribbon.RibbonItemCollection items = group.Items;

		foreach (C1.Win.C1Ribbon.RibbonItem item in items)
			items.RemoveFromQatItem(item);
		
		C1.Win.C1Ribbon.RibbonQatItemCollection qatItems = qat.Items;
		int index = qatItems.IndexOf(group);

		if (index >= 0)
		{
			// The copy is detached before it is removed and disposed, so disposing it cannot reach
			// back into the source item.
			C1.Win.C1Ribbon.RibbonItem qatItem = qatItems[index];
			qatItem.Detach();
			qatItems.RemoveAt(index);
			qatItem.Dispose();
		}
		
		qatItems = qat.MenuItems;
		index = qatItems.IndexOf(group);

		if (index >= 0)
		{
			C1.Win.C1Ribbon.RibbonItem qatItem = qatItems[index];
			qatItem.Detach();
			qatItems.RemoveAt(index);
			qatItem.Dispose();
		}
	}
	
	#endregion Group Utilities

	#region Item Utilities
	
	/// <summary>
	/// Removes items from the quick access toolbar.</summary>
	/// <param name="qat">
	/// A RibbonQat.</param>
	/// <param name="item">
	/// The RibbonItem to remove from the quick access toolbar.</param>
	internal static void RemoveItemFromQat(C1.Win.C1Ribbon.RibbonQat qat,
							C1.Win.C1Ribbon.RibbonItem item)
	{
		C1.Win.C1Ribbon.RibbonItemCollectionBase items = item.GetItemCollection(ItemCollectionKind.Primary);

		if (items != null)
		{
			foreach (C1.Win.C1Ribbon.RibbonItem child in items)
				items.RemoveFromQatItem(child);
		}

		items = item.GetItemCollection(ItemCollectionKind.Secondary);

		if (items != null)
		{
			foreach (C1.Win.C1Ribbon.RibbonItem child in items)
				items.RemoveFromQatItem(child);
		}

		items = item.GetItemCollection(ItemCollectionKind.Tertiary);

		if (items != null)
		{
			foreach (C1.Win.C1Ribbon.RibbonItem child in items)
				items.RemoveFromQatItem(child);
		}

		C1.Win.C1Ribbon.RibbonQatItemCollection qatItems = qat.Items;
		int index = qatItems.IndexOf(item);

		if (index >= 0)
		{
			C1.Win.C1Ribbon.RibbonItem qatItem = qatItems[index];
			qatItem.Detach();
			qatItems.RemoveAt(index);
			qatItem.Dispose();
		}
		
		qatItems = qat.MenuItems;
		index = qatItems.IndexOf(item);

		if (index >= 0)
		{
			C1.Win.C1Ribbon.RibbonItem qatItem = qatItems[index];
			qatItem.Detach();
			qatItems.RemoveAt(index);
			qatItem.Dispose();
		}
	}
	#endregion Item Utilities

	#region Mnemonic Utilities
	/// <summary>
	/// Searches breadth first at each level: every direct item name is compared before any child
	/// collection is entered. A match at a shallower level therefore wins over a deeper one. comp
	/// is only assigned when a match is found, and the name must not be null.
	/// </summary>
	internal static bool FindItemByName(string name, C1.Win.C1Ribbon.RibbonItemCollectionBase collection, ref System.ComponentModel.Component comp)
	{
		System.Collections.ArrayList items = collection.GetInnerList();
	
		for (int i = 0; i < items.Count; i++)
		{
			// Compare this name to item's name.
			if (name.Equals(((C1.Win.C1Ribbon.RibbonItem)items[i]).Name))
			{
				comp = (System.ComponentModel.Component)items[i];
				return true;
			}
		}
	
		// Recurisvely search all item's children for it.
		for (int i = 0; i < items.Count; i++)
		{
			IRibbonElement item = (IRibbonElement)items[i];
		
			// The collection parameter is reused as scratch for each child kind. This is safe
			// because the outer list was already captured in items.
			if ((collection = item.GetItemCollection(ItemCollectionKind.Primary)) != null && FindItemByName(name, collection, ref comp))
				return true;

			if ((collection = item.GetItemCollection(ItemCollectionKind.Secondary)) != null && FindItemByName(name, collection, ref comp))
				return true;
		
			if ((collection = item.GetItemCollection(ItemCollectionKind.Tertiary)) != null && FindItemByName(name, collection, ref comp))
				return true;
		}
	
		return false;
	}
	
	/// <summary>
	/// Gets the mnemonics for the specified string.</summary>
	/// <param name="str">
	/// The string to retrieve the mnemonics for.</param>
	/// <returns>
	/// The mnemonics for the string.</returns>
	internal static string GetMnemonicFromText(string str)
	{
		string mnemonics = String.Empty;

		if (str != null)
		{
			// A single "&" marks the next character as a mnemonic, and "&&" is an escaped literal
			// ampersand. Example: "&File &&Save" yields "F". The "&&" at index 6 moves i to 7,
			// which is skipped, and the search then resumes after it. A trailing "&" ends the
			// scan, and a null or empty string yields an empty string.
			for (int i = 0, length = str.Length; i < length; i++)
			{
				// Find the next ampersand char, starting after the current &.
				i = str.IndexOf('&', i) + 1;
				// IndexOf returns -1 when no ampersand is left, which makes i zero. An ampersand
				// in the last position makes i equal to length. Both cases end the loop before
				// str[i] could be read out of range.
				if ((i <= 0) || (i >= length))
					break;

				// If this char isn't an escaped ampersand, return its uppercase value.
				if (str[i] != '&')
					mnemonics += str.Substring(i, 1).ToUpper(System.Globalization.CultureInfo.CurrentCulture);
			}
		}

		return mnemonics;
	}
	
	#endregion Mnemonic Utilities	
	
	#region QAT Utilities
	
	/// <summary>
	/// Retrieves the key tip for the QAT item.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The keyboard shortcut characters or an empty string if none exist.</returns>
	internal static string GetQatKeyTip(IRibbonElement item)
	{
		// Numbering is 1-based. Only earlier QAT items whose element is a visible AccessibleChild
		// are counted, so hidden items take no number. If the item is not found, num ends as one
		// more than the number of counted visible items.
		int num = 1;
		var items = ((RibbonQat)item.Parent2).Items;

		for (int i = 0; i < items.Count; i++)
		{
			RibbonItem qatItem = items[i];
			if (qatItem == item)
				break;
			
			RibbonElement el = qatItem.Elem;
			if ((el is AccessibleChild) && el.Visible)
				num++;
		}

		// Worked numbers: positions 1 to 9 give "1" to "9". Positions 10 to 18 count down as two
		// digits: 10 gives "09" and 18 gives "01". Positions 19 to 44 give "0" plus a letter: 19
		// gives "0A" and 44 gives "0Z". Anything above 44 gets an empty key tip.
		if (num <= 9)
			return num.ToString();

		if (num <= 18)
			return (19 - num).ToString("00");
		
		if (num <= 44)
			return "0" + ((char)(65 + (num - 19))).ToString();

		return String.Empty;
	}	
	#endregion QAT Utilities
	
	internal static bool IsControlChainVisible(System.Windows.Forms.Control control)
	{
		if (!control.Enabled || !control.Visible)
			return false;
		
		return (control.Parent == null || IsControlChainVisible(control.Parent));
	}

	internal static IEnumerable<C1.Framework.IMnemonicElement> EnumerateMnemonicElements(C1.Framework.Element element, char mnemonicChar)
	{
		if (element.IsVisible && element.IsEnabled)
		{
			// Determine native mnemonics.
			C1.Framework.ContentElement ce = element as C1.Framework.ContentElement;

			if ((ce != null) && (ce.RenderStyle.HotkeyPrefix != System.Drawing.Text.HotkeyPrefix.None))
			{
				string s = ce.GetValue() as string;
				if ((s != null) && Control.IsMnemonic(mnemonicChar, s))
				{
					C1.Framework.IMnemonicElement mnElement = ce.GetParentOfType(typeof(C1.Framework.IMnemonicElement)) as C1.Framework.IMnemonicElement;
					if (mnElement != null)
						yield return mnElement;
				}
			}

			// Search children.
			if (element.HasChildren)
			{
				foreach (C1.Framework.Element childElement in element.Children)
					foreach (C1.Framework.IMnemonicElement mnElement in EnumerateMnemonicElements(childElement, mnemonicChar))
					{
						yield return mnElement;
					}
			}
		}
		
		yield break;
	}

	#region Version / Visual Style Utilities
	
	internal static object SyncRoot = new object();
	
	internal static C1.Framework.ElementList EmptyElements = new C1.Framework.ElementList((C1.Framework.Element)null);
	
	internal static C1.Win.C1Ribbon.C1RibbonForm ActiveRibbonForm;
	
	internal static bool IsInitialized;
	private static System.Version assemblyVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;

	internal static void NotifyLayoutPass(int value)
	{
	}

	internal static void NotifyStateChange(int value)
	{
	}

	internal static void NotifyRenderPass(int value)
	{
	}

	/// <summary>
	/// Returns true if the visual style is Office2007Black, Office2007Blue or Office2007Silver; otherwise false.</summary>
	/// <param name="style">
	/// The visual style to check against.</param>
	/// <returns>
	/// True if the style is one of the three Office2007 visual styles; otherwise false.</returns>
	internal static bool IsOffice2007Style(VisualStyle style)
	{
		return
			(
				(style == VisualStyle.Office2007Black) ||
				(style == VisualStyle.Office2007Blue) ||
				(style == VisualStyle.Office2007Silver)
			);
	}
	
	/// <summary>
	/// Returns true if the visual style is Office2010Black, Office2010Blue or Office2010Silver; otherwise false.</summary>
	/// <param name="style">
	/// The visual style to check against.</param>
	/// <returns>
	/// True if the style is one of the three Office2010 visual styles; otherwise false.</returns>
	internal static bool IsOffice2010Style(VisualStyle style)
	{
		return
			(
				(style == VisualStyle.Office2010Black) ||
				(style == VisualStyle.Office2010Blue) ||
				(style == VisualStyle.Office2010Silver)
			);
	}

	#endregion Version / Visual Style Utilities
	
	/// <summary>
	/// Gets a display text for an item, made of its caption or tooltip and its type name.</summary>
	/// <param name="item">
	/// The item.</param>
	/// <returns>
	/// The display text, or an empty string if the item is null.</returns>
	internal static string GetItemDisplayText(IRibbonElement item)
	{
		string displayText = String.Empty;

		if (item != null)
		{
			string text = item.Caption;

			if (String.IsNullOrEmpty(text))
				text = item.Tooltip;

			if (String.IsNullOrEmpty(text))
				displayText = String.Format("[{0}]", item.GetType().Name);
			else
				displayText = String.Format("{0} [{1}]", text, item.GetType().Name);
		}

		return displayText;
	}
	
	/// <summary>
	/// Propagates a visual style through all C1Ribbons or C1StatusBar found in the supplied control collection.</summary>
	/// <param name="container">
	/// The form or any form holding C1Ribbons.</param>
	/// <param name="style">
	/// The visual style to set.</param>
	/// <param name="issuer">
	/// The C1Ribbon or C1StatusBar that issued this call.</param>
	internal static void ApplyVisualStyle(Form container, VisualStyle style, Control issuer)
	{
		// Stays null unless the form is sited in a designer, which selects the direct path in the
		// recursive walk.
		IComponentChangeService cc = null;

		ISite site = container.Site;

		if (site != null && site.DesignMode)
		{
			cc = (IComponentChangeService)site.GetService(typeof(IComponentChangeService));
		}

		ApplyVisualStyleRecursive(container, style, issuer, cc);
	}
	
	/// <summary>
	/// Walks the control tree depth first and skips the issuer, so the ribbon or status bar that
	/// started the change is not set again. Ribbons and status bars are never searched for nested
	/// controls; only other containers are.
	/// </summary>
	private static void ApplyVisualStyleRecursive(Control container, VisualStyle style, Control issuer,
											IComponentChangeService cc)
	{
		foreach (Control item in container.Controls)
		{
			if (item != issuer)
			{
				if (item is C1.Win.C1Ribbon.C1Ribbon)
				{
					C1.Win.C1Ribbon.C1Ribbon ribbon = (C1.Win.C1Ribbon.C1Ribbon)item;

					// Ribbons that report an application form are left alone; only free-standing
					// ribbons take the propagated style.
					if (!ribbon.HasApplicationForm)
					{							
						if (cc == null)
						{
							ribbon.SetVisualStyleDirect(style);
						}
						else
						{
							// In design mode the change goes through the component change service.
							// The designer then records it for undo and marks the form as modified
							// so it is serialized. Outside design mode, cc is null and the style
							// is set directly.
							PropertyDescriptor pd = TypeDescriptor.GetProperties(ribbon).Find("VisualStyle", false);
											
							cc.OnComponentChanging(ribbon, pd);
							ribbon.SetVisualStyleDirect(style);
							cc.OnComponentChanged(ribbon, pd, null, null);
						}
					}
				}
				else if (item is C1.Win.C1Ribbon.C1StatusBar)
				{
					C1.Win.C1Ribbon.C1StatusBar statusBar = (C1.Win.C1Ribbon.C1StatusBar)item;

					// A status bar that has an owner ribbon is skipped here.
					if (!statusBar.HasOwnerRibbon)
					{							
						if (cc == null)
						{
							statusBar.ApplyVisualStyle2(style);
						}
						else
						{
							PropertyDescriptor pd = TypeDescriptor.GetProperties(statusBar).Find("VisualStyle", false);
										
							cc.OnComponentChanging(statusBar, pd);
							statusBar.ApplyVisualStyle2(style);
							cc.OnComponentChanged(statusBar, pd, null, null);
						}
					}
				}
				else if (item.HasChildren)
				{
					ApplyVisualStyleRecursive(item, style, issuer, cc);
				}
			}
		}
	}
	
	/// <summary>
	/// Propagates the current visual style to the RibbonForm and any C1Ribbons or C1StatusBar found in the supplied control collection.</summary>
	/// <param name="container">
	/// The form or any form holding C1Ribbons.</param>
	/// <param name="issuer">
	/// The C1Ribbon or C1StatusBar that issued this call.</param>
	internal static void RefreshRibbonsExcept(Form container, Control issuer)
	{
		IComponentChangeService cc = null;

		ISite site = container.Site;

		if (site != null && site.DesignMode)
		{
			cc = (IComponentChangeService)site.GetService(typeof(IComponentChangeService));
		}

		RefreshRibbonsRecursive(container, issuer, cc);
	}
	
	/// <summary>
	/// This mirrors ApplyVisualStyleRecursive, but it resets the style state instead of setting a
	/// given style. The same issuer, owner and design-mode rules apply.
	/// </summary>
	private static void RefreshRibbonsRecursive(Control container, Control issuer, IComponentChangeService cc)
	{
		foreach (Control item in container.Controls)
		{
			if (item != issuer)
			{
				if (item is C1.Win.C1Ribbon.C1Ribbon)
				{
					C1.Win.C1Ribbon.C1Ribbon ribbon = (C1.Win.C1Ribbon.C1Ribbon)item;			
				
					if (!ribbon.HasApplicationForm)
					{			
						if (cc == null)
						{
							ribbon.ResetVisualStyleDirect();
						}
						else
						{
							PropertyDescriptor pd = TypeDescriptor.GetProperties(ribbon).Find("VisualStyle", false);
						
							cc.OnComponentChanging(ribbon, pd);
							ribbon.ResetVisualStyleDirect();
							cc.OnComponentChanged(ribbon, pd, null, null);
						}
					}
				}
				else if (item is C1.Win.C1Ribbon.C1StatusBar)
				{
					C1.Win.C1Ribbon.C1StatusBar statusBar = (C1.Win.C1Ribbon.C1StatusBar)item;			
				
					if (!statusBar.HasOwnerRibbon)
					{			
						if (cc == null)
						{
							statusBar.ResetVisualStyleState();
						}
						else
						{
							PropertyDescriptor pd = TypeDescriptor.GetProperties(statusBar).Find("VisualStyle", false);
						
							cc.OnComponentChanging(statusBar, pd);
							statusBar.ResetVisualStyleState();
							cc.OnComponentChanged(statusBar, pd, null, null);
						}
					}
				}
				else if (item.HasChildren)
				{
					RefreshRibbonsRecursive(item, issuer, cc);
				}
			}
		}
	}
}

/// <summary>
/// Holds the button state that every toolbar copy in items shares. Each setter only pushes a value
/// to all copies when it actually changes. ApplySettings copies the state back onto one item.
/// </summary>
internal class SharedItemSettings : RibbonItemGroup
{
	private string text = String.Empty;
	private string keyTip = String.Empty;
	private bool isChecked = false; 
	private System.Windows.Forms.Control hostedControl = null;
	private bool isShared = false;
	
	internal event System.EventHandler MouseEntered; 
	
	internal event System.EventHandler MouseLeft; 
	
	internal SharedItemSettings(RibbonMenuItemButton owner)
		: base(owner)
	{
	}

	/// <summary>
	/// Sets the custom properties on the original item.</summary>
	/// <param name="item">
	/// The original item.</param>
	internal override void ApplySettings(RibbonElement item)
	{
		RibbonMenuItemButton ab = (RibbonMenuItemButton)item;

		ab.IsChecked = isChecked;
		ab.Text = text;
		ab.Key = keyTip;

		base.ApplySettings(item);
	}
	
	/// <summary>
	/// Gets or sets the text displayed on the quick access toolbar.</summary>
	internal string Text
	{
		get
		{
			return this.text;
		}
		set
		{			
			if (this.text != value)
			{
				this.text = value;

				foreach (RibbonElement elm in this.items)
				{
					((RibbonMenuItemButton)elm).Text = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the shortcut key displayed on the quick access toolbar.</summary>
	internal String KeyTip2
	{
		get
		{
			return this.keyTip;
		}
		set
		{
			// A null key tip is stored as an empty string. Others are upper-cased with the current
			// culture, so comparisons and copies always see the normalized form.
			if (value != null)
			{
				value = value.ToUpper(System.Globalization.CultureInfo.CurrentCulture);
			}
			else
			{
				value = String.Empty;
			}

			if (this.keyTip != value)
			{
				this.keyTip = value;

				foreach (RibbonElement elm in this.items)
				{
					((RibbonMenuItemButton)elm).Key = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Gets or sets the toggle value.</summary>
	internal bool LargeImage
	{
		get
		{
			return this.isChecked;
		}
		set
		{
			if (this.isChecked != value)
			{
				this.isChecked = value;

				foreach (RibbonElement elm in this.items)
				{
					((RibbonMenuItemButton)elm).IsChecked = value;
				}
			}
		}
	}

	/// <summary>
	/// Gets or sets the linked control.</summary>
	internal Control SmallImage
	{
		get
		{
			return this.hostedControl;
		}
		set
		{
			if (this.hostedControl != value)
			{
				this.hostedControl = value;
				
				foreach (RibbonElement elm in this.items)
				{
					((RibbonMenuItemButton)elm).HostedControl = this.hostedControl;
				}
			}
		}
	}
	
	/// <summary>
	/// Gets or sets whether the item has been logically added (shared across) to another control.</summary>
	internal bool LargeImageIndex
	{
		get
		{
			return this.isShared;
		}
		set
		{
			this.isShared = value;
		}
	}
	
	/// <summary>
	/// Gets the handlers of the select event.</summary>
	internal EventHandler GetSelectedHandler()
	{
		return MouseEntered;
	}

	/// <summary>
	/// Gets the handlers of the deselect event.</summary>
	internal EventHandler GetDeselectedHandler()
	{
		return MouseLeft;
	}
}
