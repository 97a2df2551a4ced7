using System;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon.Localization;
using System.Drawing;
using System.Drawing.Design;
using System.ComponentModel;
using System.Windows.Forms;
using System.Xml;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Represents a ribbon list item element.
    /// </summary>
    /// <remarks>
    /// RibbonListItem must be contained within a RibbonListBox element.
    /// In keyboard navigation, users can place focus on a RibbonListItem.
    /// </remarks>
    /// <example>
    /// The following example illustrates how to create a new list item and add a button to it
    /// <code>
    /// RibbonListItem listItem = new RibbonListItem();
    /// RibbonButton button = new RibbonButton();
    /// button.SmallImage = ...;
    /// button.Text = "...";
    /// listItem.Items.Add(button);
    ///	</code>
    /// Alternatively, it can be created and initialized via constructor:
    /// <code>
    /// RibbonButton button = new RibbonButton();
    /// button.SmallImage = ...;
    /// button.Text = "...";
    /// RibbonListItem listItem = new RibbonListItem(button);
    ///	</code>
    /// </example>
    public partial class RibbonListItem : RibbonItem
    {
        /// <summary>
        /// Created in InitializeDefaults. Items, ReleaseResources and the XML methods all assume it
        /// is set.
        /// </summary>
        private RibbonItemCollection _children;

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonListItem"/> class.
        /// </summary>
        public RibbonListItem()
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonListItem"/> class.
        /// </summary>
        /// <param name="item">Sets its child item.</param>
        public RibbonListItem(RibbonItem item)
        {
            // The single given item becomes the first child of this list item.
            this._children.Add(item);
        }

        #region Public Events

        /// <summary>
        /// Occurs when the list item is clicked.
        /// </summary>
        [
        C1Description("RibbonListItem.Click", "Occurs when the list item is clicked."),
        C1Category("Action")
        ]
        public event EventHandler Click;

        /// <summary>
        /// Raises the <see cref="P:Click"/> event.
        /// </summary>
        protected virtual void OnClick(EventArgs e)
        {
            // The handler is raised only when at least one subscriber exists.
            if (this.Click != null)
            {
                this.Click(this, e);
            }
        }

        internal void Detach()
        {
            // A disposed item raises nothing and leaves mouse capture unchanged.
            if (IsDisposed) return;
            // Mouse capture is released before the Click handlers run.
            Win32.ReleaseCapture();

            // Subscribers of Click run before the owner is notified of the click.
            OnClick(EventArgs.Empty);

            NotifyOwner(RibbonEventType.Click);
        }
        #endregion

        #region Public Properties

        /// <summary>
        /// Gets or sets a value indicating whether this item can be selected.
        /// </summary>
        [
        C1Description("RibbonListItem.AllowSelection", "Gets or sets a value indicating whether this item can be selected."),
        C1Category("Behavior"),
        DefaultValue(true)
        ]
        public bool AllowSelection
        {
            get
            {
                // AllowSelection is stored as the element's HitTestable flag, so a non-selectable
                // item also takes no hits.
                return this.element.HitTestable;
            }
            set
            {
                this.element.HitTestable = value;
            }
        }

        /// <summary>
        /// Gets or sets the KeyTip providing keyboard access to a RibbonListItem.
        /// </summary>
        /// <remarks>
        /// KeyTip contains 1-2 characters to be brought up with the Alt key pressed in the combination.
        /// </remarks>
        [
        C1Description("RibbonListItem.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonListItem."),
        C1Category("Behavior"),
        Localizable(true),
        DefaultValue("")
        ]
        public string KeyTip
        {
            get
            {
                // The KeyTip is kept in ListElement.Caption.
                return ListElement.Caption;
            }
            set
            {
                // The value is uppercased with the current culture, and null is stored as an empty
                // string. For example, "ab" is stored as "AB".
                ListElement.Caption = (value != null) ? value.ToUpper(System.Globalization.CultureInfo.CurrentCulture) : string.Empty;
            }
        }

        //Needed in the designer to show the collection editor for child items:
        [
        C1Description("RibbonListItem.Items", "Gets the collection of Ribbon items in this list item."),
        C1Category("Behavior"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
        ]
        /// <summary>
        /// Gets the collection of Ribbon items in this list item.
        /// </summary>
        public RibbonItemCollection Items
        {
            get
            {
                return _children;
            }
        }

        /// <summary>
        /// Determines whether the <see cref="P:Items"/> property should be persisted.
        /// </summary>
        /// <remarks>This method is reflectively invoked by the designer.</remarks>
        /// <returns>True if the collection contains items; otherwise, false.</returns>
        protected bool ShouldSerializeItems()
        {
            // The designer persists Items only when the list item has children.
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
            // Always empty; assigned descriptions are discarded.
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
            // A list item never reports an image; its children carry their own.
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
        /// See <see cref="RibbonItem.InitializeStorage"/> for details on this method
        /// </summary>
        internal override void InitializeStorage()
        {
            // element must be a MenuListItem, because ListElement casts to that type.
            this.element = new MenuListItem(this);
        }

        /// <summary>
        /// See <see cref="RibbonItem.InitializeEvents"/> for details on this method
        /// </summary>
        internal override void InitializeEvents()
        {
            // The state object wraps element, so InitializeStorage must run first.
            this.state = new RibbonItemGroup(this.element);
        }

        /// <summary>
        /// See <see cref="RibbonItem.InitializeDefaults"/> for details on this method
        /// </summary>
        internal override void InitializeDefaults()
        {
            this._children = new RibbonItemCollection(this, ItemCollectionKind.Default);
        }

        /// <summary>
        /// See <see cref="RibbonItem.ReleaseResources"/> for details on this method
        /// </summary>
        internal override void ReleaseResources()
        {
            // Disposes the child items themselves.
            this._children.DisposeItems();
        }

        /// <summary>
        /// See <see cref="RibbonItem.OnFloatieHostChanged"/> for details on this method
        /// </summary>
        internal override void OnFloatieHostChanged(ChangeNotifier sender)
        {
            // Children handle the host change before this item disposes them.
            foreach (RibbonItem item in this._children)
            {
                item.OnFloatieHostChanged(sender);
            }

            // The descriptor is found by the property name "Items".
            PropertyDescriptor itemsProperty = TypeDescriptor.GetProperties(this)["Items"];

            // Changing and Changed bracket the disposal so listeners see the state both before and
            // after.
            sender.Changing(this, itemsProperty);
            this._children.DisposeItems();
            sender.Changed(this, itemsProperty);
        }

        internal override string GetTextOverride()
        {
            // The text comes only from the first child, and only when it is a RibbonButton or a
            // RibbonLabel.
            if (this._children.Count > 0)
            {
                RibbonItem item = this._children[0];
                if (item is RibbonButton)
                {
                    return ((RibbonButton)item).Text;
                }
                else if (item is RibbonLabel)
                {
                    return ((RibbonLabel)item).Text;
                }
            }
            // Returns null when there are no children, or when the first child is of any other
            // type.
            return null;
        }

        /// <summary>
        /// See <see cref="RibbonItem.GetDisplayMode"/> for details on this method
        /// </summary>
        internal override ItemKind GetDisplayMode()
        {
            return ItemKind.ListItem;
        }

        /// <summary>
        /// See <see cref="RibbonItem.GetItemCollection"/> for details on this method
        /// </summary>
        internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind type)
        {
            switch (type)
            {
                case ItemCollectionKind.Default: return _children;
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
                    // Only buttons, labels, separators and toggle buttons can be placed in a list
                    // item.
                    return new Type[]{ typeof(RibbonButton)
                                        ,typeof(RibbonLabel)
                                        ,typeof(RibbonSeparator)
                                        ,typeof(RibbonToggleButton)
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
                ItemKind section = parentInfo.Children;
                switch (section)
                {
                    // A list item is accepted only by parents holding combo box, label, list box
                    // or font combo box children.
                    case ItemKind.ComboBox:
                    case ItemKind.Label:
                    case ItemKind.ListBox:
                    case ItemKind.FontComboBox:
                        return true;
                }
            }
            return false;
        }

		/// <summary>
		/// See <see cref="RibbonItem.GetItemName"/> for details in this method.
		/// </summary>
		internal override string GetItemName(ItemCollectionKind collectionType)
		{
			// Only the Default collection has a name; other kinds get null.
			if (collectionType == ItemCollectionKind.Default)
			{
				return Strings.MiscStrings.ListItemItemsCE;
			}
			return null;
		}

        /// <summary>
        /// See <see cref="RibbonItem.LoadCustomXml"/> for details on this method
        /// </summary>
		internal override void LoadCustomXml(XmlNode node, RibbonHost deserializer)
		{
            this.LoadFromXml(node);

            // When the attributes are absent, an item is selectable and has an empty KeyTip,
            // matching the DefaultValue attributes.
            this.AllowSelection = XmlUtil.Read(node, "selectable", true);
            // This goes through the KeyTip setter, so the loaded value is uppercased.
            this.KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
				
			this.LoadImageSettings(node);

            // Existing children are disposed first, so loading replaces them instead of appending.
            _children.ClearAndDisposeItems();
            foreach (XmlNode childNode in node.ChildNodes)
            {
                // Only element nodes become child items.
                if (childNode.NodeType == XmlNodeType.Element)
                {
                    RibbonItem item = RibbonItem.CreateFromXml(childNode, deserializer);
                    // The child is attached before it loads its own settings. Its ItemDeserialized
                    // event is raised after it has loaded.
                    _children.Add(item);
                    item.LoadCustomXml(childNode, deserializer);
                    deserializer.OnItemDeserialized(new ItemDeserializedEventArgs(item));
                }
            }
		}

        /// <summary>
        /// See <see cref="RibbonItem.SaveCustomXml"/> for details on this method
        /// </summary>
        internal override void SaveCustomXml(XmlWriter writer)
        {
            // The element name "listItem" identifies this item type when the XML is read back.
            writer.WriteStartElement("listItem");
            this.SaveToXml(writer);

            // The defaults passed here match the ones the reader uses.
            XmlUtil.Write(writer, "selectable", this.AllowSelection, true);
            XmlUtil.Write(writer, "keyTip", this.KeyTip, string.Empty);

            // Attributes and image settings must be written before the children, because XmlWriter
            // rejects attributes written after child content.
            this.SaveImageSettings(writer);
			
			foreach (RibbonItem item in this._children)
			{
				item.SaveCustomXml(writer);
			}

			writer.WriteEndElement();
		}
		#endregion

		internal MenuListItem ListElement
		{
            // The cast relies on InitializeStorage having created a MenuListItem.
            get { return (MenuListItem)this.element; }
		}
	}
}
