using System;
using System.ComponentModel;
using System.Drawing;
using System.Xml;

using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Gallery is a special dropdown menu with a set of gallery items.
	/// </summary>
	public partial class RibbonGallery : RibbonDropDownBase
	{
		#region Fields

		private RibbonItemCollection menuItems;

		#endregion

		#region Ctors

		/// <summary>
		/// Creates a new instance of the <see cref="RibbonGallery"/> class.
		/// </summary>
		public RibbonGallery()
		{
		}

		#endregion

		#region protected Methods
		/// <summary>
		/// The element is created here; ItemHandler casts it, so it must be a RibbonGalleryElement.
		/// </summary>
		internal override void InitializeStorage()
		{
			element = new RibbonGalleryElement(this);
		}
		internal override void InitializeEvents()
		{
			state = new RibbonGallery2(ItemHandler);
		}
		/// <summary>
		/// The caption is reset to the localized "Gallery" each time the gallery is added to a
		/// collection.
		/// </summary>
		internal override void OnAddedToCollection(RibbonItemCollection oldItems)
		{
			ApplyDefaultImage(oldItems);
			Text = Strings.MiscStrings.Gallery;
		}
		internal override void InitializeDefaults()
		{
			ItemStore = new RibbonGalleryItemCollection(this, ItemCollectionKind.Items);
			menuItems = new RibbonItemCollection(this, ItemCollectionKind.MenuItems);
		}
		/// <summary>
		/// Both collections own their items and dispose them on release.
		/// </summary>
		internal override void ReleaseResources()
		{
			Items.DisposeItems();
			menuItems.DisposeItems();
		}

		/// <summary>
		/// Child items get the notice first; then each collection is cleared inside its own
		/// Changing/Changed pair so the old context records both properties.
		/// </summary>
		internal override void OnFloatieHostChanged(ChangeNotifier oldContext)
		{
			PropertyDescriptor prop;

			foreach (RibbonItem item in Items)
				item.OnFloatieHostChanged(oldContext);
			foreach (RibbonItem item in MenuItems)
				item.OnFloatieHostChanged(oldContext);

			prop = TypeDescriptor.GetProperties(this).Find("Items", false);
			oldContext.Changing(this, prop);
			Items.DisposeItems();
			oldContext.Changed(this, prop);

			prop = TypeDescriptor.GetProperties(this).Find("MenuItems", false);
			oldContext.Changing(this, prop);
			menuItems.DisposeItems();
			oldContext.Changed(this, prop);
		}

		internal override void OnCloned(RibbonItem item)
		{
			RibbonGallery gallery = (RibbonGallery)item;

			foreach (RibbonItem wrapperItem in gallery.Items)
			{
				RibbonItem workingWrapperItem = wrapperItem.Clone();
				if (workingWrapperItem != null)
					Items.AddSilently(workingWrapperItem);
			}
			foreach (RibbonItem wrapperItem in gallery.MenuItems)
			{
				RibbonItem workingWrapperItem = wrapperItem.Clone();
				if (workingWrapperItem != null)
					menuItems.AddSilently(workingWrapperItem);
			}

			// After cloning items, the source's SelectedIndex is applied to the element so the
			// highlighted item matches.
			ItemHandler.SelectItem(GalleryView.SelectedIndex);
		}
		internal override ItemKind GetDisplayMode()
		{
			return ItemKind.Gallery;
		}

		internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind relationship)
		{
			switch (relationship)
			{
				case ItemCollectionKind.Items: return ItemStore;
				case ItemCollectionKind.MenuItems: return menuItems;
				default: return null;
			}
		}
		internal override ElementList GetElements(ItemCollectionKind relationship)
		{
			return ItemHandler.GetElements(relationship);
		}

		internal override Type[] GetItemTypes(ItemCollectionKind relationship)
		{
			switch (relationship)
			{
				case ItemCollectionKind.Items:
					return new Type[] { typeof(RibbonGalleryItem), typeof(RibbonGalleryLabel) };
				case ItemCollectionKind.MenuItems:
					return new Type[] { typeof(RibbonButton), typeof(RibbonColorPicker), typeof(RibbonColorPickerItem),
						typeof(RibbonComboBox), typeof(RibbonGallery), typeof(RibbonLabel), typeof(RibbonMenu),
						typeof(RibbonSeparator), typeof(RibbonSplitButton), typeof(RibbonToggleButton) };
				default: return null;
			}
		}
		/// <summary>
		/// The MenuItems list here also accepts CheckBox and RadioButton, which GetItemTypes does
		/// not list. Any other relationship rejects all children.
		/// </summary>
		internal override bool CanAccept(IRibbonElement child, ItemCollectionKind relationship)
		{
			ItemKind cType = child.Children;
			
			if (relationship == ItemCollectionKind.Items)
			{
				return cType == ItemKind.GalleryItem ||
					cType == ItemKind.GalleryLabel;
			}
			else if (relationship == ItemCollectionKind.MenuItems)
			{
				switch (cType)
				{
					case ItemKind.Button:
					case ItemKind.CheckBox:
					case ItemKind.ColorPicker:
					case ItemKind.ColorPickerItem:
					case ItemKind.ComboBox:
					case ItemKind.Gallery:
					case ItemKind.Label:
					case ItemKind.Menu:
					case ItemKind.RadioButton:
					case ItemKind.Separator:
					case ItemKind.SplitButton:
					case ItemKind.ToggleButton:
						return true;

					default:
						return false;
				}
			}
			return false;
		}
		internal override string GetItemName(ItemCollectionKind relationship)
		{
			switch (relationship)
			{
				case ItemCollectionKind.Items: return Strings.MiscStrings.GalleryItemsCE;
				case ItemCollectionKind.MenuItems: return Strings.MiscStrings.GalleryMenuCE;
				default: return null;
			}
		}
		internal override string GetDisplayText()
		{
			return Text;
		}
		internal override void LoadCustomXml(XmlNode nd, RibbonHost cd)
		{
			LoadFromXml(nd);
			Text = XmlUtil.Read(nd, "text", string.Empty);
			KeyTip = XmlUtil.Read(nd, "keyTip", string.Empty);
			// An empty or missing attribute means Default. Any other value must be an exact
			// DropDownAlignment name, or Enum.Parse throws.
			string s = XmlUtil.Read(nd, "dropDownAlign", "");
			if (s.Length > 0)
				DropDownAlign = (DropDownAlignment)Enum.Parse(typeof(DropDownAlignment), s);
			else
				DropDownAlign = DropDownAlignment.Default;
			Expanded = XmlUtil.Read(nd, "expanded", true);
			VisibleItems = XmlUtil.Read(nd, "visibleItems", 3);
			ItemSize = new Size(XmlUtil.Read(nd, "itemWidth", RibbonDefaults.GalleryItemSize.Width),
				XmlUtil.Read(nd, "itemHeight", RibbonDefaults.GalleryItemSize.Height));
			ItemSpacing = new Size(XmlUtil.Read(nd, "spacingWidth", RibbonDefaults.EmptySize.Width),
				XmlUtil.Read(nd, "spacingHeight", RibbonDefaults.EmptySize.Height));
			GripHandleVisible = XmlUtil.Read(nd, "gripHandleVisible", true);
			LoadImageSettings(nd);
			// Existing items are disposed before loading, so a load replaces the collection
			// instead of appending. When there is no "items" node, the gallery is left empty.
			ItemStore.ClearAndDisposeItems();
			XmlNode itemsNc = nd.SelectSingleNode("items");
			if (itemsNc != null)
			{
				foreach (XmlNode n in itemsNc.ChildNodes)
				{
					if (n.NodeType == XmlNodeType.Element)
					{
						RibbonItem item = RibbonItem.CreateFromXml(n, cd);
						// Each item is added to its collection before LoadCustomXml runs, so the
						// item already has its owner while it reads its settings. It is announced
						// to the host only afterwards.
						ItemStore.Add(item);
						item.LoadCustomXml(n, cd);
						cd.OnItemDeserialized(new ItemDeserializedEventArgs(item));
					}
				}
			}
			menuItems.ClearAndDisposeItems();
			itemsNc = nd.SelectSingleNode("menuItems");
			if (itemsNc != null)
			{
				foreach (XmlNode n in itemsNc.ChildNodes)
				{
					if (n.NodeType == XmlNodeType.Element)
					{
						RibbonItem item = RibbonItem.CreateFromXml(n, cd);
						menuItems.Add(item);
						item.LoadCustomXml(n, cd);
						cd.OnItemDeserialized(new ItemDeserializedEventArgs(item));
					}
				}
			}
		}
		internal override void SaveCustomXml(XmlWriter w)
		{
			w.WriteStartElement("gallery");
			SaveToXml(w);
			XmlUtil.Write(w, "text", Text, string.Empty);
			XmlUtil.Write(w, "keyTip", KeyTip, string.Empty);
			// The attribute is omitted for Default, which the loader reads back as Default.
			if (DropDownAlign != DropDownAlignment.Default)
				w.WriteAttributeString("dropDownAlign", DropDownAlign.ToString());
			XmlUtil.Write(w, "expanded", Expanded, true);
			XmlUtil.Write(w, "itemWidth", ItemSize.Width, RibbonDefaults.GalleryItemSize.Width);
			XmlUtil.Write(w, "itemHeight", ItemSize.Height, RibbonDefaults.GalleryItemSize.Height);
			XmlUtil.Write(w, "spacingWidth", ItemSpacing.Width, RibbonDefaults.EmptySize.Width);
			XmlUtil.Write(w, "spacingHeight", ItemSpacing.Height, RibbonDefaults.EmptySize.Height);
			XmlUtil.Write(w, "visibleItems", VisibleItems, 3);
			XmlUtil.Write(w, "gripHandleVisible", GripHandleVisible, true);
			SaveImageSettings(w);
			// Empty collections write no element; on load a missing element means an empty
			// collection.
			if (ItemStore.Count > 0)
			{
				w.WriteStartElement("items");
				foreach (RibbonItem item in ItemStore)
					item.SaveCustomXml(w);
				w.WriteEndElement();
			}
			if (menuItems.Count > 0)
			{
				w.WriteStartElement("menuItems");
				foreach (RibbonItem item in menuItems)
					item.SaveCustomXml(w);
				w.WriteEndElement();
			}
			w.WriteEndElement();
		}

		#endregion

		#region public Properties
		/// <summary>
		/// Gets or sets a value indicating whether to show this control in the Customize Quick Access Toolbar dialog.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public override bool CanBeAddedToQat {
			get { return base.CanBeAddedToQat; } 
			set { base.CanBeAddedToQat = value; } }

		/// <summary>
		/// Gets the collection of items in the gallery.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.Items", "Gets the collection of items in the gallery.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new RibbonGalleryItemCollection Items
		{
			get
			{
				return (RibbonGalleryItemCollection)ItemStore;
			}
		}
		/// <summary>
		/// Gets a value indicating whether the Items property should be serialized at design time.
		/// </summary>
		/// <returns></returns>
		protected override bool ShouldSerializeItems()
		{
			// Serialized only when non-empty, which keeps designer code for empty galleries short.
			return ItemStore.Count > 0;
		}
		/// <summary>
		/// Gets the collection of menu items at the bottom of the
		/// drop-down portion of this RibbonGallery.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.MenuItems", "Gets the collection of menu items at the bottom of the drop-down portion of this RibbonGallery.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public RibbonItemCollection MenuItems
		{
			get
			{
				return menuItems;
			}
		}
		/// <summary>
		/// Gets a value indicating whether the MenuItems property should be serialized at design time.
		/// </summary>
		/// <returns></returns>
		protected bool ShouldSerializeMenuItems()
		{
			return menuItems.Count > 0;
		}

		/// <summary>
		/// Gets or sets the text associated with the gallery.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonGallery.Text", "Gets or sets the text associated with the gallery.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string Text
		{
			get
			{
				return GalleryView.Text;
			}
			set
			{
				GalleryView.Text = value;
			}
		}

		/// <summary>
		/// Gets or sets the KeyTip providing keyboard access to a RibbonGallery.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonGallery.")]
		[DefaultValue("")]
		[Localizable(true)]
		public string KeyTip
		{
			get
			{
				return ((RibbonDropDownBase2)GalleryView).KeyTip4;
			}
			set
			{
				((RibbonDropDownBase2)GalleryView).KeyTip4 = value;
			}
		}

		/// <summary>
		/// Alignment of the drop-down portion relative to this component.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonDropDownBase.DropDownAlign", "Alignment of the drop-down portion relative to this component.")]
		[DefaultValue(DropDownAlignment.Default)]
		[Localizable(true)]
		public DropDownAlignment DropDownAlign
		{
			get
			{
				return ((RibbonDropDownBase2)GalleryView).Alignment;
			}
			set
			{
				((RibbonDropDownBase2)GalleryView).Alignment = value;
			}
		}

		/// <summary>
		/// Indicates if the gallery should appear expanded in a RibbonGroup.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.Expanded", "Indicates if the gallery should appear expanded in a RibbonGroup.")]
		[DefaultValue(true)]
		public bool Expanded
		{
			get
			{
				return GalleryView.Expanded;
			}
			set
			{
				GalleryView.Expanded = value;
			}
		}

		/// <summary>
		/// Gets a value indicating if a Gallery is currently expanded.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool IsExpanded
		{
			get
			{
				return ItemHandler.IsExpanded2;
			}
		}

		/// <summary>
		/// Gets or sets the size of the items in a gallery.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.ItemSize", "Gets or sets the size of the items in a gallery.")]
		public Size ItemSize
		{
			get
			{
				return GalleryView.ItemSize;
			}
			set
			{
				GalleryView.ItemSize = value;
			}
		}
		/// <summary>
		/// Gets a value indicating whether the ItemSize property should be serialized at design time.
		/// </summary>
		/// <returns></returns>
		protected bool ShouldSerializeItemSize()
		{
			return ItemSize != RibbonDefaults.GalleryItemSize;
		}
		/// <summary>
		/// Resets the value of the ItemSize property to its default value.
		/// </summary>
		protected void ResetItemSize()
		{
			ItemSize = RibbonDefaults.GalleryItemSize;
		}

		/// <summary>
		/// Gets or sets the spacing between gallery items.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.ItemSpacing", "Gets or sets the spacing between gallery items.")]
		public Size ItemSpacing
		{
			get
			{
				return GalleryView.ItemSpacing;
			}
			set
			{
				GalleryView.ItemSpacing = value;
			}
		}
		/// <summary>
		/// Gets a value indicating whether the ItemSpacing property should be serialized at design time.
		/// </summary>
		/// <returns></returns>
		protected bool ShouldSerializeItemSpacing()
		{
			return ItemSpacing != RibbonDefaults.EmptySize;
		}
		/// <summary>
		/// Resets the value of the ItemSpacing property to its default value.
		/// </summary>
		protected void ResetItemSpacing()
		{
			ItemSpacing = RibbonDefaults.EmptySize;
		}

		/// <summary>
		/// Specifies the number of visible items in expanded mode.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.VisibleItems", "Specifies the number of visible items in expanded mode.")]
		[DefaultValue(3)]
		public int VisibleItems
		{
			get
			{
				return GalleryView.VisibleItems;
			}
			set
			{
				GalleryView.VisibleItems = value;
			}
		}

		/// <summary>
		/// Indicates whether the drop-down can be resized.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("RibbonGallery.GripHandleVisible", "Indicates whether the drop-down can be resized.")]
		[DefaultValue(true)]
		public bool GripHandleVisible
		{
			get
			{
				return GalleryView.ShowLabels;
			}
			set
			{
				GalleryView.ShowLabels = value;
			}
		}

		/// <summary>
		/// Gets or sets the current gallery item index.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int SelectedIndex
		{
			get
			{
				return GalleryView.SelectedIndex;
			}
			// Setting the same index again raises nothing. A change raises SelectedIndexChanged
			// and notifies the owner.
			set
			{
				if (GalleryView.SelectedIndex != value)
				{
					GalleryView.SelectedIndex = value;
					Detach();
				}
			}
		}
		/// <summary>
		/// Gets or sets the gallery item selected at the current time.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonGalleryItem SelectedItem
		{
			get
			{
				// Returns null when nothing is selected, or when the selected element does not
				// belong to a RibbonGalleryItem, such as a label.
				GalleryItemElement vi = ItemHandler.SelectedItem;
				return vi == null ? null : ((IRibbonElementHolder)vi).Element2 as RibbonGalleryItem;
			}
		}
		#endregion

		#region Events
		/// <summary>
		/// Occurs when the value of the SelectedIndex property changes.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.SelectedIndexChanged", "Occurs when the value of the SelectedIndex property changes.")]
		public event EventHandler SelectedIndexChanged
		{
			add
			{
				GalleryView.MouseEntered += value;
			}
			remove
			{
				if (GalleryView != null)
				{
					GalleryView.MouseEntered -= value;
				}
			}
		}

		/// <summary>
		/// Calls all delegates that have subscribed to the SelectedIndexChanged event.
		/// </summary>
		/// <param name="e">Event data.</param>
		protected virtual void OnSelectedIndexChanged(EventArgs e)
		{
			EventHandler handler = GalleryView.GetDropDownClosedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}

		/// <summary>
		/// Raising the event is skipped once the gallery is disposed.
		/// </summary>
		internal new void Detach()
		{
			if (!IsDisposed)
			{
				OnSelectedIndexChanged(EventArgs.Empty);
				NotifyOwner(RibbonEventType.SelectedIndexChanged);
			}
		}
		/// <summary>
		/// Occurs when the mouse moves over a GalleryItem.
		/// </summary>
		[C1Category("Behavior")]
		[C1Description("RibbonGallery.HighlightedItemChanged", "Occurs when the mouse moves over a GalleryItem.")]
		public event GalleryEventHandler HighlightedItemChanged
		{
			add
			{
				GalleryView.MouseLeft += value;
			}
			remove
			{
				if (GalleryView != null)
				{
					GalleryView.MouseLeft -= value;
				}
			}
		}

		/// <summary>
		/// Calls all delegates that have subscribed to the HighlightedItemChanged event.
		/// </summary>
		/// <param name="e">Event data.</param>
		protected virtual void OnHighlightedItemChanged(GalleryEventArgs e)
		{
			GalleryEventHandler handler = GalleryView.GetHighlightedHandler();
			if (handler != null)
			{
				handler(this, e);
			}
		}
		/// <summary>
		/// Called with the item under the mouse. The event is skipped once the gallery is disposed.
		/// </summary>
		internal void NotifyHighlightChanged(RibbonGalleryItem item)
		{
			if (!IsDisposed)
			{
				OnHighlightedItemChanged(new GalleryEventArgs(item));
				NotifyOwner(RibbonEventType.HighlightedIndexChanged);
			}
		}
		#endregion

		#region Private Properties
		/// <summary>
		/// Valid only after InitializeStorage has set the element.
		/// </summary>
		internal RibbonGalleryElement ItemHandler
		{
			get
			{
				return (RibbonGalleryElement)element;
			}
		}

		internal RibbonGallery2 GalleryView
		{
			get
			{
				return (RibbonGallery2)state;
			}
		}
		#endregion
	}
}
