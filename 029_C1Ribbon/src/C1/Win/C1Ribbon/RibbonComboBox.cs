using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Xml;
using System.Drawing.Design;
using C1.Win.C1Ribbon.Localization;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
    /// <summary>
    /// Represents a combo box implementation for a RibbonControl.
    /// RibbonComboBox has a drop-down menu, so it lets the user expand a list of selectable items.
    /// </summary>
    [DefaultEvent("SelectedIndexChanged")]
    public partial class RibbonComboBox : RibbonDropDownBase
    {
        #region fields and constructors

        #region RibbonItemCollection
        internal RibbonItemCollection menuItemCollection;
        #endregion

        /// <summary>
        /// Creates a new instance of a <see cref="RibbonComboBox"/> class with default values.
        /// </summary>
        public RibbonComboBox()
        {
        }
        #endregion

        #region methods

        /// <summary>
        /// Storage and event hooks fill the base fields that the View and Model casts at the end of
        /// the class read.
        /// </summary>
        internal override void InitializeStorage()
        {
            // The view object is created here, before InitializeEvents runs, because that method
            // passes View to the state object's constructor.
            element = new RibbonComboBoxElement(this);
        }

        internal override void InitializeEvents()
        {
            // The state wraps the view built in InitializeStorage. Keep this hook running after
            // that one, or View would still be unset here.
            state = new RibbonComboBox2(View);
        }

        internal override void InitializeDefaults()
        {
            base.InitializeDefaults();
            // The menu collection is created after the base defaults, so the base collections
            // already exist. Both are owned by this combo box and are disposed with it.
            menuItemCollection = new RibbonItemCollection(this, ItemCollectionKind.MenuItems);
        }

        internal override void ReleaseResources()
        {
            // Base resources are released first. The menu collection is disposed afterwards
            // because the base class does not own it.
            base.ReleaseResources();
            menuItemCollection.DisposeItems();
        }

        /// <summary>
        /// Each child is told about the new floatie host before both collections are emptied. That
        /// lets the children react while they still belong to this item.
        /// </summary>
        internal override void OnFloatieHostChanged(ChangeNotifier context)
        {
            foreach (RibbonItem item in ItemStore)
                item.OnFloatieHostChanged(context);

            foreach (RibbonItem item in menuItemCollection)
                item.OnFloatieHostChanged(context);

            // Each dispose sits between Changing and Changed for its named property. This lets the
            // change context record a change to Items and then to MenuItems. The property names
            // must match the public property names, or Find returns null.
            PropertyDescriptor prop = TypeDescriptor.GetProperties(this).Find("Items", false);

            context.Changing(this, prop);
            ItemStore.DisposeItems();
            context.Changed(this, prop);

            prop = TypeDescriptor.GetProperties(this).Find("MenuItems", false);
            context.Changing(this, prop);
            menuItemCollection.DisposeItems();
            context.Changed(this, prop);
        }

        /// <summary>
        /// Only menu items are copied here; base.OnCloned handles the rest. A child whose Clone
        /// returns null is skipped. AddSilently adds each clone without raising the usual add
        /// notifications.
        /// </summary>
        internal override void OnCloned(RibbonItem item)
        {
            base.OnCloned(item);

            foreach (RibbonItem mItem in ((RibbonComboBox)item).MenuItems)
            {
                RibbonItem collectionItem = mItem.Clone();
                if (collectionItem != null)
                    menuItemCollection.AddSilently(collectionItem);
            }            
        }

        /// <summary>
        /// Adding the combo box to any collection replaces its label with the localized default
        /// combo box caption.
        /// </summary>
        internal override void OnAddedToCollection(RibbonItemCollection collection)
        {
            Label = Strings.MiscStrings.ComboBox;
        }

        internal override ItemKind GetDisplayMode()
        {
            return ItemKind.ComboBox;
        }

        /// <summary>
        /// Any kind other than Items or MenuItems has no collection here and returns null.
        /// </summary>
        internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind type)
        {
            switch (type)
            {
                case ItemCollectionKind.Items: return ItemStore;
                case ItemCollectionKind.MenuItems: return menuItemCollection;
                default: return null;
            }
        }

        /// <summary>
        /// These are the types offered for each collection. A collection kind other than Items or
        /// MenuItems gets null.
        /// </summary>
        internal override Type[] GetItemTypes(ItemCollectionKind type)
        {
            switch (type)
            {
                case ItemCollectionKind.Items: return new Type[] { typeof(RibbonButton), typeof(RibbonLabel) };
                case ItemCollectionKind.MenuItems: return new Type[] { 
                        typeof(RibbonButton),
                        typeof(RibbonColorPicker),
                        typeof(RibbonColorPickerItem),
                        typeof(RibbonGallery),
                        typeof(RibbonLabel),
                        typeof(RibbonMenu),
                        typeof(RibbonSeparator),
                        typeof(RibbonSplitButton),
                        typeof(RibbonToggleButton)
                    };
                default: return null;
            }
        }

        /// <summary>
        /// The kind comes from item.Children. Items accepts only buttons and labels. MenuItems also
        /// accepts GalleryItem and ToggleGroup kinds, which GetItemTypes does not list. Any other
        /// collection kind returns false.
        /// </summary>
        internal override bool CanAccept(IRibbonElement item, ItemCollectionKind type)
        {
            ItemKind itemType = item.Children;

            if (type == ItemCollectionKind.Items)
            {
                if (itemType == ItemKind.Button ||
                    itemType == ItemKind.Label)
                    return true;
            }
            else if (type == ItemCollectionKind.MenuItems)
            {
                if (itemType == ItemKind.Button ||
                    itemType == ItemKind.ColorPicker ||
                    itemType == ItemKind.ColorPickerItem ||
                    itemType == ItemKind.Gallery ||
                    itemType == ItemKind.GalleryItem ||
                    itemType == ItemKind.Label ||
                    itemType == ItemKind.Menu ||
                    itemType == ItemKind.Separator ||
                    itemType == ItemKind.SplitButton ||
                    itemType == ItemKind.ToggleButton ||
                    itemType == ItemKind.ToggleGroup)
                    return true;
            }

            return false;
        }

        /// <summary>
        /// This gives the caption for each collection. Unknown kinds return null.
        /// </summary>
        internal override string GetItemName(ItemCollectionKind type)
        {
            switch (type)
            {
                case ItemCollectionKind.Items: return Strings.MiscStrings.ComboBoxItemsCE;
                case ItemCollectionKind.MenuItems: return Strings.MiscStrings.ComboBoxMenuCE;
                default: return null;
            }
        }

        internal override string GetDisplayText()
        {
            return Label;
        }

        internal override void LoadCustomXml(XmlNode node, RibbonHost host)
        {
            ReadComboBoxXml(node, host, true);
        }

        /// <summary>
        /// Every default read here must equal the default used by WriteComboBoxXml. The writer
        /// leaves out values that equal the default, so a mismatch would change a setting on a
        /// round trip. For example, a missing maxLength reads back as 250.
        /// </summary>
        internal void ReadComboBoxXml(XmlNode node, RibbonHost host, bool isItemsSerializable)
        {
            LoadFromXml(node);
            Label = XmlUtil.Read(node, "label", string.Empty);
            LabelWidth = XmlUtil.Read(node, "labelWidth", -1);
            KeyTip = XmlUtil.Read(node, "keyTip", string.Empty);
            GapBeforeTextArea = XmlUtil.Read(node, "gapBeforeTextArea", 0);
            TextAreaWidth = XmlUtil.Read(node, "textAreaWidth", 80);
            MaxLength = XmlUtil.Read(node, "maxLength", 250);
            CueBanner = XmlUtil.Read(node, "cueBanner", string.Empty);
            Text = XmlUtil.Read(node, "text", string.Empty);
            ReadOnly = XmlUtil.Read(node, "readOnly", false);

            // An absent or empty attribute falls back to the default. Enum.Parse is case sensitive
            // here and throws ArgumentException for a name that is not a member, so a bad value
            // stops the whole load.
            string attribute = XmlUtil.Read(node, "textAlign", string.Empty);
            if (attribute.Length > 0)
                TextAlign = (HorizontalAlignment)Enum.Parse(typeof(HorizontalAlignment), attribute);
            else TextAlign = HorizontalAlignment.Left;

            attribute = XmlUtil.Read(node, "dropDownStyle", string.Empty);
            if (attribute.Length > 0)
                DropDownStyle = (RibbonComboBoxStyle)Enum.Parse(typeof(RibbonComboBoxStyle), attribute);
            else DropDownStyle = RibbonComboBoxStyle.DropDown;

            attribute = XmlUtil.Read(node, "dropDownAlign", string.Empty);
            if (attribute.Length > 0)
                DropDownAlign = (DropDownAlignment)Enum.Parse(typeof(DropDownAlignment), attribute);
            else DropDownAlign = DropDownAlignment.Default;

            attribute = XmlUtil.Read(node, "autoCompleteMode", string.Empty);
            if (attribute.Length > 0)
                AutoCompleteMode = (ComboBoxAutoCompleteMode)Enum.Parse(typeof(ComboBoxAutoCompleteMode), attribute);
            else AutoCompleteMode = ComboBoxAutoCompleteMode.Append;

            // A missing maxDropDownItems reads as 8, which matches the writer's omitted default.
            MaxDropDownItems = XmlUtil.Read(node, "maxDropDownItems", 8);
            GripHandleVisible = XmlUtil.Read(node, "gripHandleVisible", false);
            LoadImageSettings(node);

            // When items are not serializable, the existing Items are left untouched. Otherwise
            // they are always cleared and disposed, even if the XML has no items element.
            if (isItemsSerializable)
            {
                ItemStore.ClearAndDisposeItems();
                XmlNode items = node.SelectSingleNode("items");
                if (items != null)
                {
                    foreach (XmlNode itemNode in items.ChildNodes)
                    {
                        // Whitespace, comment and other non-element nodes are skipped.
                        if (itemNode.NodeType == XmlNodeType.Element)
                        {
                            RibbonItem item = RibbonItem.CreateFromXml(itemNode, host);
                            // The item is added to the collection before its own XML is loaded, so
                            // it loads while already attached to this combo box. The host is
                            // notified only after the item is fully loaded.
                            ItemStore.Add(item);
                            item.LoadCustomXml(itemNode, host);

                            host.OnItemDeserialized(new ItemDeserializedEventArgs(item));
                        }
                    }
                }
            }

            // Menu items are always cleared and reloaded, whatever isItemsSerializable says. A
            // missing menuItems element leaves the collection empty.
            menuItemCollection.ClearAndDisposeItems();
            XmlNode menuItems = node.SelectSingleNode("menuItems");
            if (menuItems != null)
            {
                foreach (XmlNode itemNode in menuItems.ChildNodes)
                {
                    if (itemNode.NodeType == XmlNodeType.Element)
                    {
                        RibbonItem item = RibbonItem.CreateFromXml(itemNode, host);
                        menuItemCollection.Add(item);
                        item.LoadCustomXml(itemNode, host);

                        host.OnItemDeserialized(new ItemDeserializedEventArgs(item));
                    }
                }
            }
        }

        /// <summary>
        /// The comboBox element wraps the attributes and child collections written by
        /// WriteComboBoxXml.
        /// </summary>
        internal override void SaveCustomXml(XmlWriter writer)
        {
            writer.WriteStartElement("comboBox");
            WriteComboBoxXml(writer, true);
            writer.WriteEndElement();
        }

        /// <summary>
        /// Every attribute must be written before the first child element, because XmlWriter cannot
        /// add attributes once element content has started. New settings must therefore go above
        /// the items block. Values equal to their default are omitted, and ReadComboBoxXml restores
        /// them from the same defaults.
        /// </summary>
        internal void WriteComboBoxXml(XmlWriter w, bool isItemsSerializable)
        {
            SaveToXml(w);
            XmlUtil.Write(w, "label", Label, string.Empty);
            XmlUtil.Write(w, "labelWidth", LabelWidth, -1);
            XmlUtil.Write(w, "keyTip", KeyTip, string.Empty);
            XmlUtil.Write(w, "gapBeforeTextArea", GapBeforeTextArea, 0);
            XmlUtil.Write(w, "textAreaWidth", TextAreaWidth, 80);
            XmlUtil.Write(w, "maxLength", MaxLength, 250);
            XmlUtil.Write(w, "cueBanner", CueBanner, string.Empty);
            XmlUtil.Write(w, "text", Text, string.Empty);
            XmlUtil.Write(w, "readOnly", ReadOnly, false);
            // Enum values are written by name, which is the form Enum.Parse reads back.
            if (TextAlign != HorizontalAlignment.Left)
                w.WriteAttributeString("textAlign", TextAlign.ToString());
            if (DropDownStyle != RibbonComboBoxStyle.DropDown)
                w.WriteAttributeString("dropDownStyle", DropDownStyle.ToString());
            if (DropDownAlign != DropDownAlignment.Default)
                w.WriteAttributeString("dropDownAlign", DropDownAlign.ToString());
            if (AutoCompleteMode != ComboBoxAutoCompleteMode.Append)
                w.WriteAttributeString("autoCompleteMode", AutoCompleteMode.ToString());
            XmlUtil.Write(w, "maxDropDownItems", MaxDropDownItems, 8);
            XmlUtil.Write(w, "gripHandleVisible", GripHandleVisible, false);
            SaveImageSettings(w);

            // Empty collections write no element. The reader treats a missing element as an empty
            // collection.
            if (isItemsSerializable && ItemStore.Count > 0)
            {
                w.WriteStartElement("items");
                foreach (RibbonItem item in ItemStore)
                    item.SaveCustomXml(w);
                w.WriteEndElement();
            }

            if (menuItemCollection.Count > 0)
            {
                w.WriteStartElement("menuItems");
                foreach (RibbonItem item in menuItemCollection)
                    item.SaveCustomXml(w);
                w.WriteEndElement();
            }
        }

        #endregion

        #region properties and events

        #region public properties

        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public override bool CanBeAddedToQat
        {
            get { return base.CanBeAddedToQat; }
            set { base.CanBeAddedToQat = value; }
        }

        #region collections

        /// <summary>
        /// Gets an object representing the collection of the ribbon items
        /// that are contained in this RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.Items", "Gets an object representing the collection of the items contained in this RibbonComboBox.")]
        [C1Category("Behavior")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public new RibbonItemCollection Items
        {
            get { return base.Items; }
        }
        /// <summary>
        /// Items is serialized only when it holds at least one item.
        /// </summary>
        protected override bool ShouldSerializeItems()
        {
            return base.Items.Count > 0;
        }

        /// <summary>
        /// Gets the collection of menu items that are at the bottom of the drop-down portion 
        /// of this RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.MenuItems", "Gets the collection of menu items at the bottom of the drop-down portion of this RibbonComboBox.")]
        [C1Category("Behavior")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RibbonItemCollection MenuItems
        {
            get { return menuItemCollection; }
        }
        /// <summary>
        /// MenuItems is serialized only when it holds at least one item.
        /// </summary>
        protected bool ShouldSerializeMenuItems()
        {
            return menuItemCollection.Count > 0;
        }

        #endregion

        /// <summary>
        /// Gets or sets the label that is used to identify this RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.Label", "Gets or sets the label used to identify this RibbonComboBox.")]
        [C1Category("Appearance")]
        [DefaultValue("")]
        [Localizable(true)]
        public string Label
        {
            get { return Model.Label; }
            set { Model.Label = value; }
        }
        /// <summary>
        /// Gets or sets the KeyTip that provides keyboard access to a RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.KeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonComboBox.")]
        [C1Category("Behavior")]
        [DefaultValue("")]
        [Localizable(true)]
        public string KeyTip
        {
            get { return ((RibbonDropDownBase2)Model).KeyTip4; }
            set { ((RibbonDropDownBase2)Model).KeyTip4 = value; }
        }
        /// <summary>
        /// Gets or sets the text associated with the RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.Text", "Gets or sets the text in the RibbonComboBox.")]
        [C1Category("Appearance")]
        [DefaultValue("")]
        [Localizable(true)]
        public string Text
        {
            get { return Model.Text; }
            set
            {
                // Null is stored as an empty string, so the getter never returns null after a set.
                if (value == null)
                    value = string.Empty;

                // Setting the same text does nothing and raises no TextChanged. A new value goes
                // to the view first, and NotifyTextChanged then copies the view's text back into
                // the model.
                if(Model.Text != value)
                {
                    View.SetText(value);
                    NotifyTextChanged();
                }
            }
        }

        /// <summary>
        /// Gets or sets how text is aligned in the RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.TextAlign", "Gets or sets how text is aligned in the RibbonComboBox.")]
        [C1Category("Appearance")]
        [DefaultValue(HorizontalAlignment.Left)]
        [Localizable(true)]
        public HorizontalAlignment TextAlign
        {
            get { return Model.TextAlignment; }
            set { Model.TextAlignment = value; }
        }
        /// <summary>
        /// Gets or Sets how the combo box is to behave.
        /// </summary>
        [C1Description("RibbonComboBox.DropDownStyle", "Specifies the style of the RibbonComboBox.")]
        [C1Category("Appearance")]
        [DefaultValue(RibbonComboBoxStyle.DropDown)]
        public RibbonComboBoxStyle DropDownStyle
        {
            get { return Model.ComboBoxStyle; }
            set { Model.ComboBoxStyle = value; }
        }

        /// <summary>
        /// Gets or sets the alignment of the drop-down portion of this component relative to the component bounds.
        /// </summary>
        [C1Description("RibbonDropDownBase.DropDownAlign", "Alignment of the drop-down portion relative to this component.")]
        [C1Category("Appearance")]
        [DefaultValue(DropDownAlignment.Default)]
        [Localizable(true)]
        public DropDownAlignment DropDownAlign
        {
            get { return ((RibbonDropDownBase2)Model).Alignment; }
            set { ((RibbonDropDownBase2)Model).Alignment = value; }
        }

        /// <summary>
        /// Gets or Sets the option that controls how automatic completion works for the RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.AutoCompleteMode", "An option that controls how automatic completion works for the RibbonComboBox.")]
        [C1Category("Behavior")]
        [DefaultValue(ComboBoxAutoCompleteMode.Append)]
        public ComboBoxAutoCompleteMode AutoCompleteMode
        {
            get { return Model.LargeImageKey; }
            set { Model.LargeImageKey = value; }
        }
        /// <summary>
        /// Gets or sets the currently selected item in the RibbonComboBox.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int SelectedIndex
        { 
            get { return Model.IsInQat; }
            set {
                // -1 clears the selection. Any other index outside 0 to Count-1 throws
                // IndexOutOfRangeException. For example, with 3 items, 3 and -2 throw.
                if (value < 0 || value >= ItemStore.Count)
                {
                    if (value == -1)
                        View.SelectItem(null, true);
                    else throw new IndexOutOfRangeException(Strings.MiscStrings.IndexOutOfRange);
                }
                else
                {
                    // A valid index whose item is not a RibbonButton, such as a label, is ignored
                    // and the selection stays as it was.
                    RibbonButton button = Items[value] as RibbonButton;
                    if (button != null)
                        View.SelectItem(button.ButtonView, true);
                }
            }
        }

        /// <summary>
        /// Gets the currently selected item in the RibbonComboBox.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonButton SelectedItem
        {
            get
            {
                // This returns null when nothing is selected or the selected element does not
                // belong to a RibbonButton.
                RibbonButtonElement buttonElement = View.SelectedItem;
                if (buttonElement != null)
                    return ((IRibbonElementHolder)buttonElement).Element2 as RibbonButton;
                else return null;
            }
            set {
                // Null clears the selection. A button that is not in Items is ignored.
                if (value == null)
                    View.SelectItem(null, true);
                else
                {
                    if (ItemStore.IndexOf(value) >= 0)
                        View.SelectItem(value.ButtonView, true);
                }
            }
        }

        /// <summary>
        /// Gets the highlighted item index.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int HighlightedIndex
        {
            get { return View.HoveredIndex; }
        }

        /// <summary>
        /// Gets the highlighted item.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonButton HighlightedItem
        {
            get
            {
                // This returns null when nothing is highlighted.
                RibbonButtonElement buttonElement = View.HoveredItem;
                if (buttonElement != null)
                    return ((IRibbonElementHolder)buttonElement).Element2 as RibbonButton;
                else return null;
            }
        }
        /// <summary>
        /// Gets the TextBox object of this RibbonComboBox.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        public TextBox TextBox
        {
            get { return View.TextBox; }
        }

        /// <summary>
        /// Gets or sets the width of the text label.
        /// </summary>
        [C1Description("RibbonComboBox.LabelWidth", "The width of the text label. Set to -1 to let the label calculate width automatically.")]
        [C1Category("Appearance")]
        [DefaultValue(-1)]
        [Localizable(true)]
        public int LabelWidth
        {
            get { return Model.SmallImageKey; }
            set { Model.SmallImageKey = value; }
        }
        /// <summary>
        /// Gets or sets the gap between the label and text area when this RibbonComboBox appears on a RibbonGroup.
        /// </summary>
        [C1Description("RibbonComboBox.GapBeforeTextArea", "Gets or sets the gap between the label and text area when this RibbonComboBox appears on a RibbonGroup.")]
        [C1Category("Appearance")]
        [DefaultValue(0)]
        [Localizable(true)]
        public int GapBeforeTextArea
        {
            get { return Model.ImageRelation; }
            set { Model.ImageRelation = value; }
        }
        /// <summary>
        /// Gets or sets the width of the combobox's text area.
        /// </summary>
        [C1Description("RibbonComboBox.TextAreaWidth", "Gets or sets the width of the combobox's text area.")]
        [C1Category("Appearance")]
        [DefaultValue(80)]
        [Localizable(true)]
        public int TextAreaWidth
        {
            get { return Model.GroupSizing; }
            set { Model.GroupSizing = value; }
        }
        /// <summary>
        /// Gets or sets a textual cue, or tip, that is displayed in the control's text box to prompt the user for the information.
        /// </summary>
        [C1Description("RibbonComboBox.CueBanner", "Textual cue, or tip, to prompt the user for information.")]
        [C1Category("Appearance")]
        [DefaultValue("")]
        [Localizable(true)]
        public string CueBanner
        {
            get { return Model.Tag; }
            set { Model.Tag = value; }
        }

        /// <summary>
        /// Gets or sets the maximum length of the string in the Text property.
        /// </summary>
        [C1Description("RibbonComboBox.MaxLength", "Gets or sets the maximum length of the string in the Text property.")]
        [C1Category("Behavior")]
        [DefaultValue(250)]
        [Localizable(true)]
        public int MaxLength
        {
            get { return Model.Order; }
            set { Model.Order = value; }
        }
        /// <summary>
        /// Indicates whether the contents of the component can be changed.
        /// </summary>
        [C1Description("RibbonComboBox.ReadOnly", "Indicates whether the contents of the component can be changed.")]
        [C1Category("Behavior")]
        [DefaultValue(false)]
        public bool ReadOnly
        {
            get { return Model.Enabled; }
            set { Model.Enabled = value; }
        }

        /// <summary>
        /// Gets or sets the shortcut menu for this RibbonComboBox.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Advanced)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ContextMenuStrip ContextMenuStrip
        {
            get { return Model.Resizable; }
            set { Model.Resizable = value; }
        }

        /// <summary>
        /// Gets or sets the maximum number of items to be shown in the drop-down portion of a RibbonComboBox.
        /// </summary>
        [C1Description("RibbonComboBox.MaxDropDownItems", "Gets or sets the maximum number of items to display in the drop-down list.")]
        [C1Category("Behavior")]
        [DefaultValue(8)]
        public int MaxDropDownItems
        {
            get { return Model.IsActive; }
            set { Model.IsActive = value; }
        }

        /// <summary>
        /// Determines whether this RibbonComboBox can be resized.
        /// </summary>
        [C1Description("RibbonComboBox.GripHandleVisible", "Gets or sets a value indicating whether the drop-down list can be resized.")]
        [C1Category("Appearance")]
        [DefaultValue(false)]
        public bool GripHandleVisible
        {
            get { return Model.Exclusive; }
            set { Model.Exclusive = value; }
        }

        #endregion

        #region overrides

        /// <summary>
        /// Not used by the RibbonComboBox; always returns null.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Image LargeImage
        {
            // The combo box has no large image. The getter returns a fixed value and the setter
            // discards whatever it is given.
            get { return null; }
            set { }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int LargeImageIndex
        {
            // This always returns -1, and assigned values are discarded.
            get { return -1; }
            set { }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string LargeImageKey
        {
            // This always returns an empty string, and assigned values are discarded.
            get { return string.Empty; }
            set { }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override TextImageRelation TextImageRelation
        {
            get
            {
                // This always returns Automatic, and assigned values are discarded.
                return TextImageRelation.Automatic;
            }
            set { }
        }

        #endregion

        #endregion

        #region events

        /// <summary>
        /// Occurs when the value of the SelectedIndex property changes.
        /// </summary>
        [C1Description("RibbonComboBox.SelectedIndexChanged", "Occurs when the value of the SelectedIndex property changes.")]
        [C1Category("Behavior")]
        public event EventHandler SelectedIndexChanged
        {
            add { Model.MouseEntered += value; }
            // Every remove accessor checks Model for null, so unsubscribing while Model is null
            // does not throw.
            remove { if (Model != null) Model.MouseEntered -= value; }
        }
        /// <summary>
        /// Occurs when the value of the SelectedIndex property changes.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnSelectedIndexChanged(EventArgs e)
        {
            EventHandler eh = Model.GetSelectedIndexChangedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising SelectedIndexChanged event.
        /// </summary>
        internal void NotifySelectedIndexChanged()
        {
            // A disposed combo box raises nothing. The same guard starts every Notify method.
            if (IsDisposed)
                return;

            // The selected index is copied into the model before handlers run, so handlers that
            // read SelectedIndex see the new value.
            Model.IsInQat = View.SelectedIndex;            
            OnSelectedIndexChanged(EventArgs.Empty);
            // Local handlers run first, then the owner is notified.
            NotifyOwner(RibbonEventType.SelectedIndexChanged);
        }

        /// <summary>
        /// Occurs when the value of the HighlightedIndex property changes.
        /// </summary>
        [C1Description("RibbonComboBox.HighlightedIndexChanged", "Occurs when the value of the HighlightedIndex property changes.")]
        [C1Category("Behavior")]
        public event EventHandler HighlightedIndexChanged
        {
            add { Model.MouseLeft += value; }
            remove { if (Model != null) Model.MouseLeft -= value; }
        }
        /// <summary>
        /// Occurs when the value of the HighlightedIndex property changes.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnHighlightedIndexChanged(EventArgs e)
        {
            EventHandler eh = Model.GetEnterHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising HighlightedIndexChanged event.
        /// </summary>
        internal void NotifyHighlightedIndexChanged()
        {
            if (IsDisposed)
                return;

            OnHighlightedIndexChanged(EventArgs.Empty);
            NotifyOwner(RibbonEventType.HighlightedIndexChanged);
        }

        /// <summary>
        /// Occurs when the combo box receives focus.
        /// </summary>
        [C1Description("RibbonComboBox.GotFocus", "Occurs when the combo box receives focus.")]
        [C1Category("Focus")]
        public event EventHandler GotFocus
        {
            add { Model.Alignment += value; }
            remove { if (Model != null) Model.Alignment -= value; }
        }
        /// <summary>
        /// Occurs when the combo box receives focus.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnGotFocus(EventArgs e)
        {
            EventHandler eh = Model.GetLeaveHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising GotFocus event.
        /// </summary>
        internal void NotifyGotFocus()
        {
            if (IsDisposed)
                return;

            OnGotFocus(EventArgs.Empty);
            NotifyOwner(RibbonEventType.GotFocus);
        }

        /// <summary>
        /// Occurs when the combo box loses focus.
        /// </summary>
        [C1Description("RibbonComboBox.LostFocus", "Occurs when the combo box loses focus.")]
        [C1Category("Focus")]
        public event EventHandler LostFocus
        {
            add { Model.LostFocusEvent += value; }
            remove { if (Model != null) Model.LostFocusEvent -= value; }
        }
        /// <summary>
        /// Occurs when the combo box loses focus.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnLostFocus(EventArgs e)
        {
            EventHandler eh = Model.GetLostFocusHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising LostFocus event.
        /// </summary>
        internal void NotifyLostFocus()
        {
            if (IsDisposed)
                return;

            OnLostFocus(EventArgs.Empty);
            NotifyOwner(RibbonEventType.LostFocus);
        }

        /// <summary>
        /// Occurs when a key is first pressed.
        /// </summary>
        [C1Description("RibbonComboBox.KeyDown", "Occurs when a key is first pressed.")]
        [C1Category("Key")]
        public event KeyEventHandler KeyDown
        {
            add { Model.KeyTip4 += value; }
            remove { if (Model != null) Model.KeyTip4 -= value; }
        }
        /// <summary>
        /// Occurs when a key is first pressed.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnKeyDown(KeyEventArgs e)
        {
            KeyEventHandler eh = Model.GetKeyDownHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising KeyDown event.
        /// </summary>
        /// <param name="e">Event arguments</param>
        internal void NotifyKeyDown(KeyEventArgs e)
        {
            if (IsDisposed)
                return;

            // Key notifications go only to local handlers; the owner is not notified.
            OnKeyDown(e);
        }

        /// <summary>
        /// Occurs when the user presses and releases a key.
        /// </summary>
        [C1Description("RibbonComboBox.KeyPress", "Occurs when the user presses and releases a key.")]
        [C1Category("Key")]
        public event KeyPressEventHandler KeyPress
        {
            add { Model.KeyPressEvent += value; }
            remove { if (Model != null) Model.KeyPressEvent -= value; }
        }
        /// <summary>
        /// Occurs when the user presses and releases a key.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnKeyPress(KeyPressEventArgs e)
        {
            KeyPressEventHandler eh = Model.GetKeyPressHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising KeyPress event.
        /// </summary>
        /// <param name="e">Event arguments</param>
        internal void NotifyKeyPress(KeyPressEventArgs e)
        {
            if (IsDisposed)
                return;

            OnKeyPress(e);
        }

        /// <summary>
        /// Occurs when a key is released.
        /// </summary>
        [C1Description("RibbonComboBox.KeyUp", "Occurs when a key is released.")]
        [C1Category("Key")]
        public event KeyEventHandler KeyUp
        {
            add { Model.KeyUpEvent += value; }
            remove { if (Model != null) Model.KeyUpEvent -= value; }
        }
        /// <summary>
        /// Occurs when a key is released.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnKeyUp(KeyEventArgs e)
        {
            KeyEventHandler eh = Model.GetKeyUpHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising KeyUp event.
        /// </summary>
        /// <param name="e">Event arguments</param>
        internal void NotifyKeyUp(KeyEventArgs e)
        {
            if (IsDisposed)
                return;

            OnKeyUp(e);
        }

        /// <summary>
        /// Event raised when the text is changed.
        /// </summary>
        [C1Description("RibbonComboBox.TextChanged", "Event raised when the text is changed.")]
        [C1Category("PropertyChanged", "Property Changed")]
        public event EventHandler TextChanged
        {
            add { Model.TextChangedEvent += value; }
            remove { if (Model != null) Model.TextChangedEvent -= value; }
        }
        /// <summary>
        /// Event raised when the text is changed.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnTextChanged(EventArgs e)
        {
            EventHandler eh = Model.GetTextChangedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising TextChanged event.
        /// </summary>
        internal void NotifyTextChanged()
        {
            if (IsDisposed)
                return;

            // The view's text is copied into the model before handlers run, so Text already
            // returns the new value inside TextChanged handlers.
            Model.Text = View.Text;
            OnTextChanged(EventArgs.Empty);
            NotifyOwner(RibbonEventType.TextChanged);
        }

        /// <summary>
        /// Occurs when the user commits changes to the combo box. 
        /// </summary>
        [C1Description("RibbonComboBox.ChangeCommitted", "Occurs when the user commits changes to the combo box.")]
        [C1Category("Behavior")]
        public event EventHandler ChangeCommitted
        {
            add { Model.LargeImage += value; }
            remove { if (Model != null) Model.LargeImage -= value; }
        }
        /// <summary>
        /// Event raised when the user commits changes to the combo box.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnChangeCommitted(EventArgs e)
        {
            EventHandler eh = Model.GetChangeCommittedHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising ChangeCommitted event.
        /// </summary>
        internal void NotifyChangeCommitted()
        {
            if (IsDisposed)
                return;

            OnChangeCommitted(EventArgs.Empty);
            NotifyOwner(RibbonEventType.ChangeCommitted);
        }

        /// <summary>
        /// Occurs when the user cancels changes to the combo box.
        /// </summary>
        [C1Description("RibbonComboBox.ChangeCanceled", "Occurs when the user cancels changes to the combo box.")]
        [C1Category("Behavior")]
        public event System.EventHandler ChangeCanceled
        {
            add { Model.SmallImage += value; }
            remove { if (Model != null) Model.SmallImage -= value; }
        }
        /// <summary>
        /// Occurs when the user cancels changes to the combo box.
        /// You can use this method to raise the event from deriving classes.
        /// </summary>
        /// <param name="e">Event arguments</param>
        protected virtual void OnChangeCanceled(EventArgs e)
        {
            EventHandler eh = Model.GetChangeCanceledHandler();
            if (eh != null)
                eh(this, e);
        }

        /// <summary>
        /// Raising ChangeCanceled event.
        /// </summary>
        internal void NotifyChangeCanceled()
        {
            if (IsDisposed)
                return;

            OnChangeCanceled(EventArgs.Empty);
            NotifyOwner(RibbonEventType.ChangeCanceled);
        }

        #endregion

        #region properties

        internal RibbonComboBoxElement View
        {
            // This cast relies on InitializeStorage having stored a RibbonComboBoxElement in
            // element.
            get { return (RibbonComboBoxElement)element; }
        }
        internal RibbonComboBox2 Model
        {
            // This cast relies on InitializeEvents having stored a RibbonComboBox2 in state.
            get { return (RibbonComboBox2)state; }
        }

        #endregion
    }
}
