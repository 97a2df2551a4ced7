using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Xml;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Abstract base for items that hold a flat list of child items. It hides the image,
	/// description and sizing properties inherited from RibbonItem.
	/// </summary>
	public abstract partial class RibbonItemContainer : RibbonItem
	{
		/// <summary>
		/// Created in InitializeDefaults. Every member that reads it assumes that has already run.
		/// </summary>
		internal RibbonItemCollection ChildItems;

		#region Constructors

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonItemContainer"/> class.
		/// </summary>
		public RibbonItemContainer()
		{
		}
		#endregion

		#region Public Properties

		//Needed in the designer to show the collection editor for child items:
		[
		C1Description("RibbonItemContainer.Items", "Gets the collection of child items of this RibbonItemContainer."),
		C1Category("Behavior"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		/// <summary>
		/// Gets the collection of child items of this RibbonItemContainer.
		/// </summary>
		public RibbonItemCollection Items
		{
			get
			{
				return ChildItems;
			}
		}

		/// <summary>
		/// Determines whether the <see cref="P:Items"/> property should be persisted.
		/// </summary>
		/// <remarks>This method is reflectively invoked by the designer.</remarks>
		/// <returns>True if the collection contains items; otherwise, false.</returns>
		protected bool ShouldSerializeItems()
		{
			// The designer persists Items only when the collection is non-empty, so an empty
			// container writes no collection content.
			return (Items.Count > 0);
		}

		/// <summary>
		/// See <see cref="RibbonItem.Description"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Description
		{
			// The getter always returns an empty string and the setter discards its value, so
			// assigning Description has no effect.
			get { return string.Empty; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.FlipImageRtl"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool FlipImageRtl
		{
			get { return false; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.AllowImageScaling"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AllowImageScaling
		{
			get { return false; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.SmallImage"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image SmallImage
		{
			// No image is ever reported for a container; assigned images are dropped.
			get { return null; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.SmallImageIndex"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int SmallImageIndex
		{
			// Always -1, whatever is assigned.
			get { return -1; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.SmallImageKey"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string SmallImageKey
		{
			get { return string.Empty; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.LargeImage"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Image LargeImage
		{
			get { return null; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.LargeImageIndex"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LargeImageIndex
		{
			get { return -1; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.LargeImageKey"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string LargeImageKey
		{
			get { return string.Empty; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.TextImageRelation"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TextImageRelation TextImageRelation
		{
			get { return TextImageRelation.Automatic; }
			set { }
		}

		/// <summary> 
		/// See <see cref="RibbonItem.SupportedGroupSizing"/> for details on this property
		/// </summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SupportedGroupSizing SupportedGroupSizing
		{
			get { return SupportedGroupSizing.Any; }
			set { }
		}
		#endregion

		#region Virtual/Abstract Methods

		/// <summary>
		/// See <see cref="RibbonItem.InitializeEvents"/> for details on this method
		/// </summary>
		internal override void InitializeEvents()
		{
			// The state object wraps element, so element must already exist when this runs.
			state = new RibbonItemGroup(element);
		}

		/// <summary>
		/// See <see cref="RibbonItem.InitializeDefaults"/> for details on this method
		/// </summary>
		internal override void InitializeDefaults()
		{
			// Every child collection of a container is of the Default kind.
			this.ChildItems = new RibbonItemCollection(this, ItemCollectionKind.Default);
		}

		/// <summary>
		/// See <see cref="RibbonItem.ReleaseResources"/> for details on this method
		/// </summary>
		internal override void ReleaseResources()
		{
			// Disposes the child items themselves, not just their entries in the list.
			this.ChildItems.DisposeItems();
		}

		/// <summary>
		/// See <see cref="RibbonItem.OnFloatieHostChanged"/> for details on this method
		/// </summary>
		internal override void OnFloatieHostChanged(ChangeNotifier sender)
		{
			// Children are notified before this container disposes them, so nested containers
			// handle the change for their own children first.
			foreach (RibbonItem item in this.ChildItems)
			{
				item.OnFloatieHostChanged(sender);
			}

			// The descriptor is looked up by the name "Items". Renaming that property would make
			// this lookup return null.
			PropertyDescriptor itemsProperty = TypeDescriptor.GetProperties(this)["Items"];

			// Changing and Changed bracket the disposal, so listeners see the state both before
			// and after the children are removed.
			sender.Changing(this, itemsProperty);
			this.ChildItems.DisposeItems();
			sender.Changed(this, itemsProperty);
		}

		internal override void OnCloned(RibbonItem item)
		{
			// The source item is cast to RibbonItemContainer, so it must be a container. Children
			// are cloned one by one.
			foreach (RibbonItem child in ((RibbonItemContainer)item).Items)
			{
				RibbonItem clone = child.Clone();
				// A child whose Clone returns null is left out of the copy.
				if (clone != null)
				{
					this.ChildItems.AddSilently(clone);
				}
			}
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetItemCollection"/> for details on this method
		/// </summary>
		internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind type)
		{
			switch (type)
			{
				// Only the Default kind has a collection. Any other kind returns null, and callers
				// must handle that.
				case ItemCollectionKind.Default: return ChildItems;
			}
			return null;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetElements"/> for details on this method
		/// </summary>
		internal override ElementList GetElements(ItemCollectionKind type)
		{
			switch (type)
			{
				case ItemCollectionKind.Default: return this.element.Children;
			}
			return null;
		}

		/// <summary>
		/// See <see cref="RibbonItem.GetItemTypes"/> for details on this method
		/// </summary>
		internal override Type[] GetItemTypes(ItemCollectionKind type)
		{
			switch (type)
			{
				case ItemCollectionKind.Default:
					// These are the item types offered for the Default collection of a container.
					return new Type[]{ typeof(RibbonButton), typeof(RibbonCheckBox), typeof(RibbonColorPicker),
																				typeof(RibbonComboBox), typeof(RibbonDatePicker), typeof(RibbonFontComboBox),
																				typeof(RibbonGallery), typeof(RibbonLabel), typeof(RibbonMenu),
																				typeof(RibbonNumericBox), typeof(RibbonProgressBar), typeof(RibbonSeparator),
																				typeof(RibbonSplitButton), typeof(RibbonTextBox), typeof(RibbonTimePicker),
																				typeof(RibbonToggleButton), typeof(RibbonTrackBar), typeof(RibbonControlHost)
					};
			}
			return null;
		}

		/// <summary>
		/// See <see cref="RibbonItem.CanAccept"/> for details on this method
		/// </summary>
		internal override bool CanAccept(IRibbonElement parentInfo, ItemCollectionKind collectionType)
		{
			if (collectionType == ItemCollectionKind.Default)
			{
				// Whether this container is accepted depends on the kind of children the parent
				// element holds.
				ItemKind section = parentInfo.Children;
				switch (section)
				{
					case ItemKind.ComboBox:
					case ItemKind.ColorPicker:
					case ItemKind.ColorPickerDefaultColor:
					case ItemKind.ColorPickerHighlight:
					case ItemKind.DatePicker:
					case ItemKind.Gallery:
					case ItemKind.CommandList:
					case ItemKind.MenuButton:
					case ItemKind.Label:
					case ItemKind.Menu:
					case ItemKind.SplitButton:
					case ItemKind.SplitButtonMenu:
					case ItemKind.ListBox:
					case ItemKind.StyleListBox:
					case ItemKind.TimePicker:
					case ItemKind.ApplicationMenu:
					case ItemKind.FontComboBox:
					case ItemKind.ContextMenu:
					case ItemKind.ToolBar:
						return true;
				}
			}
			// Any collection kind other than Default, and any parent kind not listed above, is
			// rejected.
			return false;
		}

		/// <summary>
		/// See <see cref="RibbonItem.LoadCustomXml"/> for details on this method
		/// </summary>
		internal override void LoadCustomXml(XmlNode node, RibbonHost deserializer)
		{
			// Base attributes are read first, then the container's own attributes, then the
			// children. SaveCustomXml writes them in the same order.
			this.LoadFromXml(node);
			this.DeserializeContainerAttributes(node);
			
			// Existing children are disposed before reading, so loading replaces the list instead
			// of appending to it.
			ChildItems.ClearAndDisposeItems();
			foreach (XmlNode childNode in node.ChildNodes)
			{
				// Text, whitespace and comment nodes are skipped; only element nodes become items.
				if (childNode.NodeType == XmlNodeType.Element)
				{
					RibbonItem item = RibbonItem.CreateFromXml(childNode, deserializer);
					// The child is added before it loads its own settings, so it is already
					// attached to this collection while it reads them. ItemDeserialized is raised
					// only after the child is fully loaded.
					ChildItems.Add(item);
					item.LoadCustomXml(childNode, deserializer);
					deserializer.OnItemDeserialized(new ItemDeserializedEventArgs(item));
				}
			}
		}

		/// <summary>
		/// Reads the container-specific attributes from the XML node.
		/// </summary>
		internal virtual void DeserializeContainerAttributes(XmlNode node)
		{
		}

		/// <summary>
		/// See <see cref="RibbonItem.SaveCustomXml"/> for details on this method
		/// </summary>
		internal override void SaveCustomXml(XmlWriter writer)
		{
			// No element is opened here, so attributes and children go into whatever element the
			// caller has open. Attributes must come before the children, because XmlWriter rejects
			// an attribute written after child content.
			this.SaveToXml(writer);
			this.SerializeContainerAttributes(writer);

			foreach (RibbonItem item in this.ChildItems)
			{
				item.SaveCustomXml(writer);
			}
		}

		/// <summary>
		/// Writes the container-specific attributes to the XML writer.
		/// </summary>
		internal virtual void SerializeContainerAttributes(XmlWriter writer)
		{
		}
		#endregion
	}
}
