/*
 * Holds the Quick Access Toolbar's two item lists: the toolbar items (ChildItems, exposed as
 * Items) and the menu items (menuItems, exposed as MenuItems). Designer-serialized links are kept
 * in two separate link collections (itemLinks and hotItemLinks), and Detach sorts each of them and
 * moves their contents into the matching item list. ToolTip, MenuVisible, Visible and Enabled are
 * stored in fields and also pushed to the ribbon's root element when one exists; ApplyStoredState
 * pushes them again later. UpdateCollapsedState sets the peer's width depending on whether any
 * toolbar item is visible, and the XML load and save methods write and read the same attributes
 * with the same defaults.
 */
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Xml;
using System;

using C1.Win.Localization;
using C1.Win.C1Ribbon.Localization;
using C1CategoryAttribute = C1.Win.C1Ribbon.Localization.C1CategoryAttribute;
using C1DescriptionAttribute = C1.Win.C1Ribbon.Localization.C1DescriptionAttribute;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Represents the Quick Access Toolbar (QAT).
	/// </summary>
	public partial class RibbonQat : RibbonItemContainer
	{
		/// <summary>
		/// Starts as the localized 'Customize QAT' text; the field keeps the value even when no
		/// root element exists yet, so ApplyStoredState can apply it later.
		/// </summary>
		private string toolTip = Strings.RibbonCustomization.CustomizeQat;
		private bool menuVisible = true;
		private bool visible = true;
		private bool enabled = true;
		private RibbonQatItemCollection menuItems;
		private RibbonQatLinkCollection itemLinks;
		private RibbonQatLinkCollection hotItemLinks;

		/// <summary>
		/// True after UpdateCollapsedState found no visible toolbar item and set the peer width to
		/// 0; starts false.
		/// </summary>
		private bool collapsed;

		/// <summary>
		/// Gets or sets whether the 'Show Below the Ribbon' QAT menu item is visible.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.ShowBelowItem", "Gets or sets whether the 'Show Below the Ribbon' QAT menu item is visible.")]
		[DefaultValue(true)]
		public bool ShowBelowItem
		{
			get; set;
		} = true;

		/// <summary>
		/// Gets or sets whether the 'Minimize the Ribbon' QAT menu item is visible.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.ShowMinimizeItem", "Gets or sets whether the 'Minimize the Ribbon' QAT menu item is visible.")]
		[DefaultValue(true)]
		public bool ShowMinimizeItem
		{
			get; set;
		} = true;

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonQat"/> class.
		/// </summary>
		public RibbonQat()
		{
		}

		//---------------------------------------------------------------------
		//
		// Protected methods
		//

		internal override void InitializeStorage()
        {
			this.element = new QuickAccessToolbarItem(this);
        }

		/// <summary>
		/// Link collections and item collections are paired by kind: Item for the toolbar and
		/// HotItem for the menu, the same mapping GetItemCollection uses.
		/// </summary>
		internal override void InitializeDefaults()
		{
			this.itemLinks = new RibbonQatLinkCollection(this, ItemCollectionKind.Item);
			this.hotItemLinks = new RibbonQatLinkCollection(this, ItemCollectionKind.HotItem);

			this.ChildItems = new RibbonQatItemCollection(this, ItemCollectionKind.Item);
			this.menuItems = new RibbonQatItemCollection(this, ItemCollectionKind.HotItem);
		}

		/// <summary>
		/// Links are cleared before the items are released, so neither link collection still refers
		/// to released items.
		/// </summary>
		internal override void ReleaseResources()
		{
			this.itemLinks.ClearLinks();
			this.hotItemLinks.ClearLinks();

			((RibbonQatItemCollection)this.ChildItems).ReleaseAllItems();
			this.menuItems.ReleaseAllItems();
		}

		/// <summary>
		/// Empty override, so a floatie host change has no effect on the QAT.
		/// </summary>
		internal override void OnFloatieHostChanged(ChangeNotifier notifier)
		{
		}

		/// <summary>
		/// Empty override, so cloning copies nothing extra for the QAT.
		/// </summary>
		internal override void OnCloned(RibbonItem source)
		{
		}

		//---------------------------------------------------------------------
		//
		// Internal properties
		//

		internal  override ItemKind GetDisplayMode()
		{
			return ItemKind.x;
		}

		/// <summary>
		/// Any kind other than Item or HotItem yields null.
		/// </summary>
		internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind kind)
		{
			switch (kind)
			{
				case ItemCollectionKind.Item: return this.ChildItems;
				case ItemCollectionKind.HotItem: return this.menuItems;
				default: return null;
			}
		}

		/// <summary>
		/// The two lists differ only by RibbonSeparator: toolbar items may include it (13 types),
		/// menu items may not (12 types).
		/// </summary>
		internal override Type[] GetItemTypes(ItemCollectionKind kind)
		{
			switch (kind)
			{
				case ItemCollectionKind.Item: return new Type[] { typeof(RibbonButton), typeof(RibbonCheckBox), typeof(RibbonColorPicker), typeof(RibbonComboBox),
																	typeof(RibbonDatePicker), typeof(RibbonFontComboBox), typeof(RibbonGallery), typeof(RibbonMenu), typeof(RibbonNumericBox),
																	typeof(RibbonSeparator), typeof(RibbonSplitButton), typeof(RibbonTimePicker), typeof(RibbonToggleButton)};

				case ItemCollectionKind.HotItem: return new Type[] { typeof(RibbonButton), typeof(RibbonCheckBox), typeof(RibbonColorPicker), typeof(RibbonComboBox),
																	   typeof(RibbonDatePicker), typeof(RibbonFontComboBox), typeof(RibbonGallery), typeof(RibbonMenu), typeof(RibbonNumericBox),
																	   typeof(RibbonSplitButton), typeof(RibbonTimePicker), typeof(RibbonToggleButton)};

				default: return null;
			}
		}

		internal override bool CanAccept(IRibbonElement element, ItemCollectionKind kind)
		{
			if (kind == ItemCollectionKind.Item || kind == ItemCollectionKind.HotItem)
			{
				// The element's kind comes from its Children member.
				ItemKind itemKind = element.Children;

				// Because && binds tighter than ||, ItemKind.aa is accepted only for the Item
				// collection, while every other listed kind is accepted for both Item and HotItem.
				if (itemKind == ItemKind.e || itemKind == ItemKind.f || itemKind == ItemKind.g || itemKind == ItemKind.i || itemKind == ItemKind.m || itemKind == ItemKind.n || itemKind == ItemKind.o || itemKind == ItemKind.u || itemKind == ItemKind.v || itemKind == ItemKind.y ||
					itemKind == ItemKind.aa && kind == ItemCollectionKind.Item ||
					itemKind == ItemKind.ab || itemKind == ItemKind.af || itemKind == ItemKind.ag || itemKind == ItemKind.r)
				{
					return true;
				}
			}

			return false;
		}

		/// <summary>
		/// Each missing attribute falls back to its default. For example, a node with no
		/// "belowRibbon" attribute sets BelowRibbon to false, and a missing "toolTip" gives the
		/// localized default text.
		/// </summary>
		internal override void LoadCustomXml(XmlNode node, RibbonHost host)
		{
			Name = C1.Framework.XmlUtil.Read(node, "id", string.Empty);
			ToolTip = XmlUtil.Read(node, "toolTip", C1.Win.C1Ribbon.Localization.Strings.RibbonCustomization.CustomizeQat);
			MenuVisible = XmlUtil.Read(node, "menuVisible", true);
			Visible = XmlUtil.Read(node, "visible", true);
			Enabled = XmlUtil.Read(node, "enabled", true);
			BelowRibbon = XmlUtil.Read(node, "belowRibbon", false);
			ShowBelowItem = XmlUtil.Read(node, "showBelowItem", true);
			ShowMinimizeItem = XmlUtil.Read(node, "showMinimizeItem", true);
		}

		internal override void SaveCustomXml(XmlWriter writer)
		{
			writer.WriteStartElement("qat");

			C1.Framework.XmlUtil.Write(writer, "id", Name, string.Empty);
			// ToolTip is written as a raw attribute only when ShouldSerializeToolTip says it
			// differs from the default text; the other values go through XmlUtil.Write with the
			// defaults that LoadCustomXml uses.
			if (ShouldSerializeToolTip()) writer.WriteAttributeString("toolTip", ToolTip);

			C1.Framework.XmlUtil.Write(writer, "menuVisible", MenuVisible, true);
			C1.Framework.XmlUtil.Write(writer, "visible", Visible, true);
			C1.Framework.XmlUtil.Write(writer, "enabled", Enabled, true);
			C1.Framework.XmlUtil.Write(writer, "belowRibbon", BelowRibbon, false);
			C1.Framework.XmlUtil.Write(writer, "showBelowItem", ShowBelowItem, true);
			C1.Framework.XmlUtil.Write(writer, "showMinimizeItem", ShowMinimizeItem, true);

			writer.WriteEndElement();
		}

		//---------------------------------------------------------------------
		//
		// Internal method
		//

		internal class SortOrderComparer : IComparer
		{
			internal SortOrderComparer()
			{
			}

			/// <summary>
			/// Orders by the low 16 bits of Order. Groups read it from StateInternal and items from
			/// StateValue. For example, Order 196610 (3·65536+2) against 5 gives 2−5 = −3, so x
			/// sorts first.
			/// </summary>
			public int Compare(object x, object y)
			{
				int x2 = (x is RibbonGroup) ? ((RibbonGroup)x).StateInternal.Order : ((RibbonItem)x).StateValue.Order;
				int y2 = (y is RibbonGroup) ? ((RibbonGroup)y).StateInternal.Order : ((RibbonItem)y).StateValue.Order;

				return (x2 & 0xFFFF) - (y2 & 0xFFFF);
			}
		}

		internal  class HotSortOrderComparer : IComparer
		{
			internal HotSortOrderComparer()
			{
			}

			/// <summary>
			/// Orders by the high 16 bits of Order, the menu position. For example, 196610
			/// (3·65536+2) against 65541 (1·65536+5) gives 3−1 = 2, so x sorts after y.
			/// </summary>
			public int Compare(object x, object y)
			{
				int x2 = (x is RibbonGroup) ? ((RibbonGroup)x).StateInternal.Order : ((RibbonItem)x).StateValue.Order;
				int y2 = (y is RibbonGroup) ? ((RibbonGroup)y).StateInternal.Order : ((RibbonItem)y).StateValue.Order;

				return (x2 >> 16) - (y2 >> 16);
			}
		}

		internal void Detach()
		{
			// Each link collection is sorted by its own half of Order before copying, so items are
			// added in their stored positions.
			this.itemLinks.Sort(new SortOrderComparer());
			this.hotItemLinks.Sort(new HotSortOrderComparer());

			// Item events are suppressed while items are added in bulk and turned back on
			// afterwards; a single Reset ItemsChanged is raised at the end instead.
			Items.SuppressItemEvents = true;
			foreach (Component c in this.itemLinks)
			{
				// Any link that is not a RibbonItem is handled as a RibbonGroup.
				RibbonItem item = c as RibbonItem;
				if (item != null)
				{
					// After adding, Order is reset to 0, because the packed positions are needed
					// only for this sort.
					this.ChildItems.Add(item);
					// reset index
					item.StateValue.Order = 0;
				}
				else
				{
					RibbonGroup group = c as RibbonGroup;
					((RibbonQatItemCollection)this.ChildItems).Add(group);
					// reset index
					group.StateInternal.Order = 0;
				}
			}
			Items.SuppressItemEvents = false;

			MenuItems.SuppressItemEvents = true;
			foreach (Component c in this.hotItemLinks)
			{
				RibbonItem item = c as RibbonItem;
				if (item != null)
				{
					// Same pass for the menu, filling menuItems from the sorted hotItemLinks.
					this.menuItems.Add(item);
					// reset index
					item.StateValue.Order = 0;
				}
				else
				{
					RibbonGroup group = c as RibbonGroup;
					this.menuItems.Add(group);
					// reset index
					group.StateInternal.Order = 0;
				}
			}
			MenuItems.SuppressItemEvents = false;

			// One Reset notification covers every item added above.
			this.RaiseItemsChanged(new QatItemsChangedEventArgs(QatItemAction.Reset, null));
		}

		//---------------------------------------------------------------------
		//
		// Public properties
		//

		/// <summary>
		/// Gets the collection of items in the QAT.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.Items", "Gets the collection of items in the QAT.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Editor("C1.Win.C1Ribbon.Design.QatItemsUITypeEditor", typeof(UITypeEditor))]
		public RibbonQatItemCollection Items => (RibbonQatItemCollection)this.ChildItems;


		/// <summary>
		/// Used by serialization.
		/// </summary>
		protected bool ShouldSerializeItems()
		{
			// The designer serializes Items only when the toolbar holds at least one item.
			return this.ChildItems.Count > 0;
		}

		/// <summary>
		/// Gets the collection of items in the QAT menu.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.MenuItems", "Gets the collection of items in the QAT menu.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Editor("C1.Win.C1Ribbon.Design.QatMenuItemsUITypeEditor", typeof(UITypeEditor))]
		public RibbonQatItemCollection MenuItems => this.menuItems;

		/// <summary>
		/// Used by serialization.
		/// </summary>
		protected bool ShouldSerializeMenuItems()
		{
			// The designer serializes MenuItems only when the menu holds at least one item.
			return this.menuItems.Count > 0;
		}

		/// <summary>
		/// Gets the collection of all <see cref="RibbonItem"/> and <see cref="RibbonGroup"/> objects in the 
		/// RibbonQat in sorted order.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public RibbonQatLinkCollection ItemLinks => this.itemLinks;

		/// <summary>
		/// Gets the collection of all <see cref="RibbonItem"/> and <see cref="RibbonGroup"/> objects in the 
		/// MenuItems in sorted order.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public RibbonQatLinkCollection HotItemLinks => this.hotItemLinks;

		/// <summary>
		/// Specifies whether the Quick Access Toolbar (QAT) will appear below the Ribbon.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonQat.BelowRibbon", "Specifies whether the Quick Access Toolbar (QAT) will appear below the Ribbon.")]
		[DefaultValue(false)]
		public bool BelowRibbon
		{
			// There is no backing field: the value lives in the peer element, and setting it
			// switches the peer's compact mode.
			get { return this.Peer.IsSelectedInGroup; }
			set
			{
				this.Peer.SetCompactMode(value);
				// Design glyphs are refreshed only when the QAT is not inert.
				if (!this.IsInert) this.Ribbon.ResetDesignGlyphs();
			}
		}

		/// <summary>
		/// Gets or sets the ToolTip string for the 'Customize QAT' drop-down button.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.ToolTip", "Gets or sets the ToolTip string for the 'Customize QAT' drop-down button.")]
		[Localizable(true)]
        public override string ToolTip
        {
            get { return this.toolTip; }
            set
			{
				// A null value is stored as an empty string.
				if (value == null) value = string.Empty;
				this.toolTip = value;

				// The root element is updated only when it already exists; otherwise the value
				// waits in the field for ApplyStoredState.
				C1Ribbon ribbon = this.Ribbon;
				if (ribbon is not null && ribbon.HasRootElement())
				{
					ribbon.RootElementLazy.bj.ToolTip = value;
				}
			}
        }

		/// <summary>
		/// Used by serialization.
		/// </summary>
		protected bool ShouldSerializeToolTip()
		{
			// The tooltip is serialized only if it differs from both the current localized text
			// and the text read with user resources skipped. For example, if a user resource
			// changed the default and ToolTip equals the built-in text, the second comparison
			// matches and false is returned.
			string s = Strings.RibbonCustomization.CustomizeQat;
			if (s != ToolTip)
			{
				StringsManager.SkipUserResources = true;
				try
				{
					s = Strings.RibbonCustomization.CustomizeQat;
				}
				finally
				{
					// Runs in finally so the skip flag is cleared even if the lookup throws.
					StringsManager.SkipUserResources = false;
				}

				if (s != ToolTip)
					return true;
			}
			return false;
		}

		/// <summary>
		/// Used by the Forms Designer.
		/// </summary>
		protected void ResetToolTip()
		{
			// Resets to the current localized default text.
			ToolTip = Strings.RibbonCustomization.CustomizeQat;
		}

                /// <summary>
		/// Gets or sets whether the 'Customize QAT' drop-down button is visible.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.MenuVisible", "Gets or sets whether the 'Customize QAT' drop-down button is visible.")]
		[DefaultValue(true)]
		public bool MenuVisible
		{
			get { return this.menuVisible; }
			set
			{
				// As with ToolTip, the field always updates, and the root element is updated only
				// when it exists.
				this.menuVisible = value;

				C1Ribbon ribbon = Ribbon;
				if (ribbon is not null && ribbon.HasRootElement())
				{
					ribbon.RootElementLazy.QatMenuVisible = value;
				}
			}
		}

		/// <summary>
		/// Gets or sets whether RibbonQat is visible.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.Visible", "Gets or sets whether RibbonQat is visible.")]
		public override bool Visible
		{
			get { return this.visible; }
			set
			{
				this.visible = value;

				C1Ribbon ribbon = Ribbon;
				if (ribbon is not null && ribbon.HasRootElement())
				{
					ribbon.RootElementLazy.QatVisible = value;
				}
			}
		}

		/// <summary>
		/// Gets or sets whether RibbonQat is enabled.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonQat.Enabled", "Gets or sets whether RibbonQat is enabled.")]
		public override bool Enabled
		{
			get { return this.enabled; }
			set
			{
				this.enabled = value;

				C1Ribbon ribbon = Ribbon;
				if (ribbon is not null && ribbon.HasRootElement())
				{
					ribbon.RootElementLazy.QatEnabled = value;
				}
			}
		}

		//---------------------------------------------------------------------
		//
		// Public class events
		//

		/// <summary>
		/// Occurs whenever a RibbonItem or RibbonGroup is added or removed to/from the Items collection.
		/// </summary>
		[C1Category("Items")]
		[C1Description("RibbonQat.ItemsChanged", "Occurs whenever a RibbonItem or RibbonGroup is added or removed to/from the Items collection.")]
		public event QatItemsChangedEventHandler ItemsChanged;

		/// <summary>
		/// Raises the <see cref="ItemsChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="QatItemsChangedEventArgs"/> that contains the event data.</param>
		protected virtual void OnItemsChanged(QatItemsChangedEventArgs e)
		{
			// Handlers are called only when at least one is attached.
			if (this.ItemsChanged != null)
			{
				this.ItemsChanged(this, e);
			}
		}

		internal void RaiseItemsChanged(QatItemsChangedEventArgs e)
		{
			// Once disposed, neither the handlers nor the owner are notified; otherwise handlers
			// run first and the owner is notified after them.
			if (!IsDisposed)
			{
				OnItemsChanged(e);
				this.NotifyOwner(RibbonEventType.QatItemsChanged);
			}
		}

		/// <summary>
		/// Occurs whenever the BelowRibbon property is changed.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("RibbonQat.PositionChanged", "Occurs whenever the BelowRibbon property is changed.")]
		public event EventHandler PositionChanged;

		/// <summary>
		/// Raises the <see cref="PositionChanged"/> event.
		/// </summary>
		/// <param name="e">A <see cref="EventArgs"/> that contains the event data.</param>
		protected virtual void OnPositionChanged(EventArgs e)
		{
			if (this.PositionChanged != null)
			{
				this.PositionChanged(this, e);
			}
		}

		internal void RaisePositionChanged()
		{
			// Same order as RaiseItemsChanged: handlers first, then the owner, and nothing once
			// disposed.
			if (!IsDisposed)
			{
				OnPositionChanged(EventArgs.Empty);
				this.NotifyOwner(RibbonEventType.QatPositionChanged);
			}
		}

		internal QuickAccessToolbarItem Peer
		{
			get { return (QuickAccessToolbarItem)this.element; }
		}

		internal bool IsCollapsed
		{
			get { return this.collapsed; }
		}

		/// <summary>
		/// Re-runs each setter with its own stored value so the root element receives it.
		/// BelowRibbon is not included because its value lives in the peer.
		/// </summary>
		internal void ApplyStoredState()
		{
			ToolTip = this.toolTip;
			MenuVisible = this.menuVisible;
			Visible = this.visible;
			Enabled = this.enabled;
		}

		/// <summary>
		/// Returns true only when it rewrote the peer width. If no ribbon or root element exists,
		/// it returns false and leaves the collapsed state unchanged.
		/// </summary>
		internal bool UpdateCollapsedState(bool force)
		{
			bool changed = false;
			C1Ribbon ribbon = Ribbon;
			if (ribbon is not null && ribbon.HasRootElement())
			{
				bool hasVisibleItems = false;
				// Stops at the first visible toolbar item; an empty collection counts as having no
				// visible items.
				for (int i = 0; i < this.ChildItems.Count; i++)
				{
					if (this.ChildItems[i].Visible)
					{
						hasVisibleItems = true;
						break;
					}
				}

				// Acts when forced or when the collapsed flag disagrees with the item scan. For
				// example, collapsed is false and no items are visible: the width becomes 0,
				// collapsed becomes true, and true is returned; an unforced repeat call then
				// returns false.
				if (force || (hasVisibleItems && this.collapsed || !hasVisibleItems && !this.collapsed))
				{
					if (hasVisibleItems)
					{
						// A width of −1 is written when items are visible, while 0 hides the
						// toolbar.
						this.Peer.Width = -1;
						this.collapsed = false;
					}
					else
					{
						this.Peer.Width = 0;
						this.collapsed = true;
					}
					changed = true;
				}
			}

			return changed;
		}
	}
}
