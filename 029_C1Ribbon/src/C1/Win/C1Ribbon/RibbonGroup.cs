using System;
using System.Collections;

namespace C1.Win.C1Ribbon
{
    /// <c>RibbonGroup</c> represents a group of related controls on the Ribbon object.
    /// <remarks>
    /// <para>
    /// Controls may be added to the <see cref="RibbonGroup.Items">Items</see>
    /// collection of a RibbonGroup via the Designer or at run time. By default, a group is a 
    /// grayed rectangular area with space to display a caption for that group. The well-defined 
    /// upper right area of the group, in which the user can click to launch the more 
    /// specific, full-featured version of the group, is the default location for the Dialog 
    /// Launcher. If the RibbonGroup is moved to the Quick Access (QAT) area, then the group 
    /// becomes a button and the user must click on the button to see the group's contents.
    /// </para>
    /// </remarks>
    [System.ComponentModel.DesignTimeVisible(false)]
    [System.ComponentModel.ToolboxItem(false)]
    [System.ComponentModel.Designer(typeof(C1.Win.C1Ribbon.Design.RibbonGroupDesigner))]
    [System.ComponentModel.DefaultEvent("DialogLauncherClick")]
    public partial class RibbonGroup : System.ComponentModel.Component, IRibbonElement
    {
        #region Fields
        RibbonGroupElement _item;
        SharedItemState _impl;
        IRibbonElement _container;

        RibbonItemCollection _itemsFactory;
        RibbonHost _topContainer;
        RibbonGroupCollection _ownerCollection;
        bool _disposed;
        bool _itemDisposed;
        #endregion

        #region Constructors
        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonGroup"/> class.
        /// </summary>
        public RibbonGroup()
            : this(string.Empty)
        { 
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RibbonGroup"/> class with the specified text.
        /// </summary>
        /// <param name="text">The text.</param>
        public RibbonGroup(string text)
            : base()
        {
            InitializeComponents();

            // _item must exist before the shared state is created around it, so
            // InitializeComponents has to run first. Text is assigned last because its setter
            // writes into the state.
            _impl = new SharedItemState(_item);
            Text = text;
        }
        #endregion

        #region Methods
        internal void InitializeComponents()
        {
            _item = new RibbonGroupElement(this);
            _itemsFactory = new RibbonItemCollection(this, ItemCollectionKind.Normal);
        }

        /// <summary>
        /// Detach runs at most once; _itemDisposed guards against a second call from Dispose or
        /// elsewhere. The floatie owner is unregistered before the items are disposed, and the
        /// element is taken out of the shared state last.
        /// </summary>
        internal void Detach()
        {
            if (!_itemDisposed)
            {
                // Clean up floatie
                if (_topContainer != null)
                {
                    ChangeNotifier bar = _topContainer.HeaderContainer;
                    if (bar != null) bar.RemoveFloatieOwner(_item);
                }

                _itemsFactory.DisposeItems();
                _impl.RemoveItem(_item);
                _itemDisposed = true;
            }
        }

        /// <summary>
        /// Releases the unmanaged resources used by the <see cref="T:System.ComponentModel.Component"/> and optionally releases the managed resources.
        /// </summary>
        /// <param name="disposing">true to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Detaching happens before base.Dispose and before the _disposed check, so it
                // still runs if Dispose is called again after an earlier call with disposing set
                // to false.
                this.Detach();
            }
            base.Dispose(disposing);

            if (!_disposed)
            {
                if (disposing)
                {
                    // The group removes itself from its tab's collection. The Count check skips
                    // the removal when the collection is already empty.
                    if (_container is RibbonTab)
                    {
                        RibbonTab tab = (RibbonTab)_container;
                        if (tab.Groups != null &&
                            tab.Groups.Count > 0)
                        {
                            tab.Groups.Remove(this);
                        }
                    }

                    // After this point _impl is null. Most property accessors dereference it and
                    // will throw. Only the event remove accessors, Equals, GetHashCode, Site, Tab
                    // and IsSelected check for null.
                    _impl = null;

                    // This runs after _impl is cleared; it relies only on _item.
                    _item.ReleasePopup();
                }
                _disposed = true;
            }
        }

        internal void CopyItems(RibbonGroup group1)
        {
            // Deep copy items.
            foreach (object obj in group1.Items)
            {
                RibbonItem old_item = (RibbonItem)obj;
                RibbonItem new_item = old_item.Clone();
                // Items whose Clone returns null are skipped, so the copy can hold fewer items
                // than the source. AddSilently is used to add them.
                if (new_item != null)
                    _itemsFactory.AddSilently(new_item);
            }
        }

        internal void SetDefaultText()
        {
            // This sets the localized default caption.
            this.Text = Localization.Strings.MiscStrings.Group;
        }
        #endregion

        #region IRibbonElement Members

        #region Properties
        bool IRibbonElement.IsVisible
        {
            // With no container, the group counts as visible. Otherwise it follows the container's
            // visibility.
            get { return ((_container == null) || _container.IsVisible); }
        }

        string IRibbonElement.Caption
        {
            get { return Name; }
        }

        RibbonHost IRibbonElement.Renderer
        {
            get
            {
                return _topContainer;               
            }
            set
            {
                SetParent(value);
            }
        }

        bool IRibbonElement.IsSelected
        {
            get
            {
                // With null state, which is the case after Dispose, this reports true so no
                // callers filter the group out.
                return (_impl == null) ||
                    (Visible && _impl.IsTabEnabled);
            }
        }

        void IRibbonElement.Refresh()
        {
            RaisePropertyChanged();
        }

        IRibbonElement IRibbonElement.Parent2
        {
            get { return _container; }
        }

        void IRibbonElement.AddItemsTo(IRibbonElement parent, CollectionBase collection)
        {
            _container = parent;
            // The cast throws if the collection passed in is not a RibbonGroupCollection. The
            // owner collection is stored even when parent is null.
            _ownerCollection = (RibbonGroupCollection)collection;
            // The ribbon is set only when there is a parent, so removing the group from a tab
            // leaves the previous host association in place.
            if (parent != null)
                SetParent(parent.Renderer);
            RaisePropertyChanged();
        }

        ItemKind IRibbonElement.Children
        {
            get { return ItemKind.Group; }
        }

        C1.Framework.Element IRibbonElement.Surface
        {
            get { return _item; }
        }

        string IRibbonElement.Tooltip
        {
            get { return Text; }
        }

        System.ComponentModel.IContainer IRibbonElement.Components
        {
            get { return Container; }
        }
        #endregion

        #region Methods
        RibbonItemCollectionBase IRibbonElement.GetItemCollection(ItemCollectionKind type)
        {
            // Only the Normal kind has a collection. Any other kind gives null.
            if (type == ItemCollectionKind.Normal)
                return _itemsFactory;

            return null;
        }

        C1.Framework.ElementList IRibbonElement.GetElements(ItemCollectionKind type) 
        {
            // The kind argument is ignored; the element's content children are always returned.
            return _item.ContentArea.Children; 
        }

        Type[] IRibbonElement.GetItemTypes(ItemCollectionKind type)
        {
            switch (type)
            {
                case ItemCollectionKind.Normal:
                    return new Type[]
                        {
                            typeof(RibbonButton),
                            typeof(RibbonCheckBox),
                            typeof(RibbonColorPicker),
                            typeof(RibbonComboBox),
                            typeof(RibbonDatePicker),
                            typeof(RibbonGallery),
                            typeof(RibbonFontComboBox),
                            typeof(RibbonLabel),
                            typeof(RibbonMenu),
                            typeof(RibbonNumericBox),
                            typeof(RibbonProgressBar),
                            typeof(RibbonSeparator),
                            typeof(RibbonSplitButton),
                            typeof(RibbonTextBox),
                            typeof(RibbonTimePicker),
                            typeof(RibbonToggleButton),
                            typeof(RibbonToolBar),
                            typeof(RibbonTrackBar),
                            typeof(RibbonControlHost)
                        };
                default:
                    return null;
            }
        }

        bool IRibbonElement.CanAccept(IRibbonElement group, ItemCollectionKind type)
        {
            // Only the Normal collection accepts anything, and only the listed item kinds.
            // Everything else, including groups, is rejected.
            if (type == ItemCollectionKind.Normal)
            {
                ItemKind item_type = group.Children;

                if ((item_type == ItemKind.Button)
                    || (item_type == ItemKind.CheckBox)
                    || (item_type == ItemKind.ColorPicker)
                    || (item_type == ItemKind.ComboBox)
                    || (item_type == ItemKind.DatePicker)
                    || (item_type == ItemKind.DropDown)
                    || (item_type == ItemKind.Gallery)
                    || (item_type == ItemKind.FontComboBox)
                    || (item_type == ItemKind.Label)
                    || (item_type == ItemKind.Menu)
                    || (item_type == ItemKind.NumericBox)
                    || (item_type == ItemKind.ProgressBar)
                    || (item_type == ItemKind.Separator)
                    || (item_type == ItemKind.SplitButton)
                    || (item_type == ItemKind.TextBox)
                    || (item_type == ItemKind.TimePicker)
                    || (item_type == ItemKind.ToggleButton)
                    || (item_type == ItemKind.ToolBar)
                    || (item_type == ItemKind.TrackBar)
                    || (item_type == ItemKind.ControlHost))
                    return true;
            }

            return false;
        }

        string IRibbonElement.GetItemName(ItemCollectionKind type)
        {
            return Localization.Strings.MiscStrings.GroupItemsCE;
        }
        #endregion

        #endregion

        #region Serialization
        void SetParent(RibbonHost value)
        {
            // A null host is ignored, so an existing association is never cleared through this
            // method.
            if (value != null)
            {
                // First remove exising associations.
                if (_topContainer != null)
                {
                    // Re-attaching to the same host returns early. This avoids registering the
                    // floatie owner twice and walking the items again.
                    if (_topContainer == value)
                        return;

                    // The floatie registration with the old host's header is removed before
                    // switching, so the old host does not keep a reference to this element.
                    ChangeNotifier old_parent = _topContainer.HeaderContainer;
                    if (old_parent != null)
                        old_parent.RemoveFloatieOwner(_item);
                }

                // Establish a new association.
                _topContainer = value;
                ChangeNotifier new_parent = value.HeaderContainer;
                if (new_parent != null)
                    new_parent.AddGroupFloatieOwner(this);

                // Propagate the ribbon to all items.
                _itemsFactory.SetRibbonOnItems(_topContainer);
            }
        }

        internal void Deserialize(System.Xml.XmlNode node, RibbonHost ctl)
        {
            Visible = C1.Framework.XmlUtil.Read(node, "visible", true);
            Enabled = C1.Framework.XmlUtil.Read(node, "enabled", true);
            Text = C1.Framework.XmlUtil.Read(node, "text", string.Empty);
            string edit = C1.Framework.XmlUtil.Read(node, "tag", string.Empty);
            // Tag is assigned only for a non-empty string, so a missing attribute leaves any
            // existing Tag as it is. Serialize writes Tag only when it is a string.
            if (edit.Length > 0) Tag = edit;
            GroupKeyTip = C1.Framework.XmlUtil.Read(node, "groupKeyTip", string.Empty);
            GroupToolTip = C1.Framework.XmlUtil.Read(node, "groupToolTip", string.Empty);
            CanBeAddedToQat = C1.Framework.XmlUtil.Read(node, "canBeAddedToQat", true);
            TrimLongCaption = C1.Framework.XmlUtil.Read(node, "trimCaption", false);
            HasLauncherButton = C1.Framework.XmlUtil.Read(node, "launcher", false);
            LauncherEnabled = C1.Framework.XmlUtil.Read(node, "launcherEnabled", true);
            LauncherKeyTip = C1.Framework.XmlUtil.Read(node, "launcherKeyTip", string.Empty);
            edit = C1.Framework.XmlUtil.Read(node, "launcherToolTip", string.Empty);
            // An empty "launcherToolTip" falls back to the older "toolTip" attribute, so both
            // layout forms load into LauncherToolTip.
            if (edit.Length == 0) edit = C1.Framework.XmlUtil.Read(node, "toolTip", string.Empty);
            LauncherToolTip = edit;

            // Font
            edit = C1.Framework.XmlUtil.Read(node, "font", string.Empty);
            // A null Font makes the group use its parent's font. An explicit font is parsed with
            // the invariant culture, so it matches what Serialize wrote on any machine.
            if (edit.Length == 0)
            {
                // NOTE: If this is not set explicitly, then the default font will NOT be serialized.
                //       Thus the font will "follow" the parent's. 
                Font = null;
            }
            else
            {
                System.ComponentModel.TypeConverter converter = System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Font));
                Font = (System.Drawing.Font)converter.ConvertFromString(null, System.Globalization.CultureInfo.InvariantCulture, edit);
            }
            edit = C1.Framework.XmlUtil.Read(node, "fontPadding", string.Empty);
            // Enum.Parse throws on a name that FontPadding does not define. When the attribute is
            // missing, the value is Inherit, which is also the value Serialize omits.
            if (edit.Length > 0)
                FontPadding = (FontPadding)Enum.Parse(typeof(FontPadding), edit);
            else
                FontPadding = FontPadding.Inherit;

            // ForeColorDisabled
            edit = C1.Framework.XmlUtil.Read(node, "foreColorDisabled0x", string.Empty);
            if (edit.Length > 0)
            {
                // The "0x" attribute holds the eight-digit hex ARGB that Serialize writes. For
                // example, "FF0000FF" parses to the int -16776961, which is opaque blue. The hex
                // form wins over the plain decimal attribute when both are present.
                ForeColorDisabled = RibbonColorPalette.FromArgb(Int32.Parse(edit, System.Globalization.NumberStyles.AllowHexSpecifier));
            }
            else
            {
                // This is the fallback for layouts that store the colour as a decimal ARGB int. If
                // neither attribute is present, the colour is reset to Transparent, which counts
                // as "not set".
                edit = C1.Framework.XmlUtil.Read(node, "foreColorDisabled", string.Empty);
                if (edit.Length > 0)
                    ForeColorDisabled = RibbonColorPalette.FromArgb(Int32.Parse(edit));
                else
                    ResetForeColorDisabled();
            }
            edit = C1.Framework.XmlUtil.Read(node, "foreColorInner0x", string.Empty);
            if (edit.Length > 0)
            {
                ForeColorInner = RibbonColorPalette.FromArgb(Int32.Parse(edit, System.Globalization.NumberStyles.AllowHexSpecifier));
            }
            else
            {
                edit = C1.Framework.XmlUtil.Read(node, "foreColorInner", string.Empty);
                if (edit.Length > 0)
                    ForeColorInner = RibbonColorPalette.FromArgb(Int32.Parse(edit));
                else
                    ResetForeColorInner();
            }
            edit = C1.Framework.XmlUtil.Read(node, "foreColorMenuItem0x", string.Empty);
            if (edit.Length > 0)
            {
                ForeColorMenuItem = RibbonColorPalette.FromArgb(Int32.Parse(edit, System.Globalization.NumberStyles.AllowHexSpecifier));
            }
            else
            {
                edit = C1.Framework.XmlUtil.Read(node, "foreColorMenuItem", string.Empty);
                if (edit.Length > 0)
                    ForeColorMenuItem = RibbonColorPalette.FromArgb(Int32.Parse(edit));
                else
                    ResetForeColorMenuItem();
            }
            edit = C1.Framework.XmlUtil.Read(node, "foreColorOuter0x", string.Empty);
            if (edit.Length > 0)
            {
                ForeColorOuter = RibbonColorPalette.FromArgb(Int32.Parse(edit, System.Globalization.NumberStyles.AllowHexSpecifier));
            }
            else
            {
                edit = C1.Framework.XmlUtil.Read(node, "foreColorOuter", string.Empty);
                if (edit.Length > 0)
                    ForeColorOuter = RibbonColorPalette.FromArgb(Int32.Parse(edit));
                else
                    ResetForeColorOuter();
            }
            edit = C1.Framework.XmlUtil.Read(node, "foreColorTextBox0x", string.Empty);
            if (edit.Length > 0)
            {
                ForeColorTextBox = RibbonColorPalette.FromArgb(Int32.Parse(edit, System.Globalization.NumberStyles.AllowHexSpecifier));
            }
            else
            {
                edit = C1.Framework.XmlUtil.Read(node, "foreColorTextBox", string.Empty);
                if (edit.Length > 0)
                    ForeColorTextBox = RibbonColorPalette.FromArgb(Int32.Parse(edit));
                else
                    ResetForeColorTextBox();
            }

            C1Ribbon bar = this.Ribbon;
            if (bar != null && bar.IsLoadingXml)
            {
                // The QAT links are restored only while the ribbon reports it is loading XML. At
                // any other time the "qatIndex" and "hotIndex" attributes are read past and have
                // no effect. A missing attribute reads as -1, which means the group is not in that
                // list.
                int qatIndex = C1.Framework.XmlUtil.Read(node, "qatIndex", -1);
                int qatHotIndex = C1.Framework.XmlUtil.Read(node, "hotIndex", -1);
                if (qatIndex >= 0)
                {
                    bar.Qat.ItemLinks.Add(this);
                    if (qatHotIndex < 0)
                    {
                        _impl.Position = qatIndex;
                    }
                    else
                    {
                        bar.Qat.HotItemLinks.Add(this);
                        // The shared Position packs two indexes into one int: the QAT index sits
                        // in the low 16 bits and the hot-item index in the bits above them. For
                        // example, qatIndex 3 and hotIndex 2 give 3 + (2 << 16) = 131075. Each
                        // index must stay below 65536, or the two parts overlap.
                        _impl.Position = qatIndex + (qatHotIndex << 16);
                    }
                }
                else if (qatHotIndex >= 0)
                {
                    bar.Qat.HotItemLinks.Add(this);
                    // Only the hot-item index is present here, so the low 16 bits stay zero. For
                    // example, hotIndex 2 gives 131072.
                    _impl.Position = (qatHotIndex << 16);
                }
            }

            SmallImageIndex = C1.Framework.XmlUtil.Read(node, "smallImageIndex", -1);
            SmallImageKey = C1.Framework.XmlUtil.Read(node, "smallImageKey", string.Empty);

            System.Drawing.Image img = C1.Framework.XmlUtil.ReadImage(node, "image");
            // A missing image leaves the current Image unchanged instead of clearing it.
            if (img != null) Image = img;

            // The existing items are disposed before the child nodes are read, so a reload
            // replaces the group's content rather than appending to it.
            Items.ClearAndDisposeItems();
            foreach (System.Xml.XmlNode itemNode in node.ChildNodes)
            {
                // Non-element nodes, such as whitespace or comments, are skipped. Every other
                // element except "advanced" is treated as an item.
                if (itemNode.NodeType != System.Xml.XmlNodeType.Element) continue;
                if (itemNode.Name == "advanced")
                {
                    // An "advanced" child containing a "button" element switches the launcher on,
                    // even if the "launcher" attribute was false. It never switches it off.
                    if (itemNode.SelectSingleNode("button") != null) HasLauncherButton = true;
                }
                else // regular items
                {
                    RibbonItem item = RibbonItem.CreateFromXml(itemNode, ctl);
                    // The item is added before its custom XML is loaded, so it already has its
                    // owner and ribbon while it reads its own settings.
                    Items.Add(item);
                    item.LoadCustomXml(itemNode, ctl);
                    ctl.RaiseItemDeserializedEvent(new ItemDeserializedEventArgs(item));
                }
            }
            // This fires only after all child items have been created and their own events raised.
            ctl.RaiseDeserializedEvent(new GroupDeserializedEventArgs(this));
        }

        internal void Serialize(System.Xml.XmlWriter writer)
        {
            writer.WriteStartElement("group");
            C1.Framework.XmlUtil.Write(writer, "id", Name, string.Empty);
            C1.Framework.XmlUtil.Write(writer, "text", Text, string.Empty);
            if (Tag is string)
                C1.Framework.XmlUtil.Write(writer, "tag", (string)Tag, string.Empty);
            C1.Framework.XmlUtil.Write(writer, "groupKeyTip", GroupKeyTip, string.Empty);
            C1.Framework.XmlUtil.Write(writer, "groupToolTip", GroupToolTip, string.Empty);
            C1.Framework.XmlUtil.Write(writer, "visible", Visible, true);
            C1.Framework.XmlUtil.Write(writer, "enabled", Enabled, true);
            C1.Framework.XmlUtil.Write(writer, "canBeAddedToQat", CanBeAddedToQat, true);
            C1.Framework.XmlUtil.Write(writer, "trimCaption", TrimLongCaption, false);
            C1.Framework.XmlUtil.Write(writer, "launcher", HasLauncherButton, false);
            C1.Framework.XmlUtil.Write(writer, "launcherEnabled", LauncherEnabled, true);
            C1.Framework.XmlUtil.Write(writer, "launcherKeyTip", LauncherKeyTip, string.Empty);
            C1.Framework.XmlUtil.Write(writer, "launcherToolTip", LauncherToolTip, string.Empty);
            // A null font is not written, which keeps the group following its parent's font after
            // a reload.
            if (Font != null)
            {
                System.ComponentModel.TypeConverter converter = System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Font));
                string arg = converter.ConvertToString(null, System.Globalization.CultureInfo.InvariantCulture, Font);
                writer.WriteAttributeString("font", arg);
            }
            // Inherit is the default that Deserialize assumes when the attribute is absent, so it
            // is not written.
            if (this.FontPadding != FontPadding.Inherit)
                writer.WriteAttributeString("fontPadding", this.FontPadding.ToString());
            // The colours are written only in the hex form. Deserialize still accepts the older
            // decimal attribute names.
            if (ShouldSerializeForeColorDisabled())
                writer.WriteAttributeString("foreColorDisabled0x", ForeColorDisabled.ToArgb().ToString("X8"));
            if (ShouldSerializeForeColorInner())
                writer.WriteAttributeString("foreColorInner0x", ForeColorInner.ToArgb().ToString("X8"));
            if (ShouldSerializeForeColorMenuItem())
                writer.WriteAttributeString("foreColorMenuItem0x", ForeColorMenuItem.ToArgb().ToString("X8"));
            if (ShouldSerializeForeColorOuter())
                writer.WriteAttributeString("foreColorOuter0x", ForeColorOuter.ToArgb().ToString("X8"));
            if (ShouldSerializeForeColorTextBox())
                writer.WriteAttributeString("foreColorTextBox0x", ForeColorTextBox.ToArgb().ToString("X8"));

            C1Ribbon bar = Ribbon;
            if (bar != null)
            {
                // A group that is not in the list gives an IndexOf of -1. That equals the default,
                // so the attribute is omitted, and Deserialize then reads -1 back.
                C1.Framework.XmlUtil.Write(writer, "qatIndex", bar.Qat.Items.IndexOf(this), -1);
                C1.Framework.XmlUtil.Write(writer, "hotIndex", bar.Qat.MenuItems.IndexOf(this), -1); 
            }
            C1.Framework.XmlUtil.Write(writer, "smallImageIndex", SmallImageIndex, -1);
            C1.Framework.XmlUtil.Write(writer, "smallImageKey", SmallImageKey, string.Empty);

            // The image is passed even when it is null; whether anything is written is left to
            // WriteImage.
            C1.Framework.XmlUtil.WriteImage(writer, "image", Image);

            foreach (RibbonItem item in Items)
                item.SaveCustomXml(writer);

            writer.WriteEndElement();
        }
        #endregion


        #region Operators
        /// <summary>
        /// Determines whether the specified <see cref="T:System.Object"/> is equal to the current <see cref="T:System.Object"/>.
        /// </summary>
        /// <param name="obj">Object to compare with the current object.</param>
        /// <returns>
        /// <c>true</c> if the specified <see cref="T:System.Object"/> is equal to the current <see cref="T:System.Object"/>; otherwise, <c>false</c>.
        /// </returns>
        public override bool Equals(object obj)
        {
            // Equality means sharing the same SharedItemState, not being the same reference. A
            // clone therefore equals its source. Once disposed, _impl is null and the method falls
            // back to reference equality.
            if (_impl == null) 
                return base.Equals(obj);
            RibbonGroup group = obj as RibbonGroup;
            return (group != null && _impl == group._impl);
        }

        /// <summary>
        /// Implements  == operator for RibbonGroup.
        /// </summary>
        /// <param name="group1">Left operand.</param>
        /// <param name="group2">Right operand.</param>
        /// <returns>
        /// <c>true</c> if operands are equal; otherwise, <c>false</c>.
        /// </returns>
        public static bool operator ==(RibbonGroup group1, RibbonGroup group2)
        {
            // Object.Equals handles the null cases before calling the overridden Equals. Both
            // operands null gives true; exactly one null gives false.
            return Object.Equals(group1, group2);
        }

        /// <summary>
        /// Implements != operator for RibbonGroup.
        /// </summary>
        /// <param name="group1">Left operand.</param>
        /// <param name="group2">Right operand.</param>
        /// <returns>
        /// <c>true</c> if operands are not equal; otherwise, <c>false</c>.
        /// </returns>
        public static bool operator !=(RibbonGroup group1, RibbonGroup group2)
        {
            return !Object.Equals(group1, group2);
        }

        /// <summary>
        /// Returns the hash code for this object.
        /// </summary>
        /// <returns>
        /// A hash code for the current <see cref="T:System.Object"/>.
        /// </returns>
        public override int GetHashCode()
        {
            // This must stay consistent with Equals. Groups that share state hash alike, and
            // disposed groups hash by identity.
            if (_impl != null)
                return _impl.GetHashCode();
            return base.GetHashCode();
        }
        #endregion

        #region Properties

        /// <summary>
        /// Gets a value indicating whether this instance is disposed.
        /// </summary>
        /// <value>
        ///   <c>true</c> if this instance is disposed; otherwise, <c>false</c>.
        /// </value>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public bool IsDisposed
        {
            get { return _disposed; }
        }

        /// <summary>
        /// Gets or sets the site of the <see cref="T:System.ComponentModel.Component"/>.
        /// </summary>
        /// <returns>
        /// The <see cref="T:System.ComponentModel.ISite"/> that binds the <see cref="T:System.ComponentModel.Component"/> to a <see cref="T:System.ComponentModel.Container"/> and enables communication between them, or null if the <see cref="T:System.ComponentModel.Component"/> is not bound to an <see cref="T:System.ComponentModel.IContainer"/>.
        /// </returns>
        public override System.ComponentModel.ISite Site
        {
            get
            {
                return base.Site;
            }
            set
            {
                // When the state is shared by several groups, setting Site on one of them sets it
                // on every group whose element is registered with the shared state. SuppressSite
                // is raised during that loop, so each nested call takes the direct base.Site
                // branch instead of recursing. With a null _impl, which is the case after Dispose,
                // only this instance is affected.
                if ((_impl == null) || (_impl.SuppressSite))
                    base.Site = value;
                else
                {
                    _impl.SuppressSite = true;
                    foreach (RibbonGroupElement item in _impl.Items)
                        item.RibbonGroup.Site = value;
                    _impl.SuppressSite = false;
                }
            }
        }

        /// <summary>
        /// Gets or sets a name of the <c>RibbonGroup</c> object.
        /// </summary>
        /// <value>
        /// The name of the <c>RibbonGroup</c> object.
        /// </value>
        [System.ComponentModel.Browsable(false)]
        public string Name
        {
            get 
            {
                // When sited, the name comes from the site, which is what the designer shows.
                // Otherwise it comes from the shared KeyTip slot, which is also what the setter
                // always writes.
                if (Site == null) 
                    return _impl.KeyTip; 
                else 
                    return Site.Name;
            }
            set
            {
                _impl.KeyTip = value;
            }
        }

        /// <summary>
        /// Indicates if this significance of this property should be distributed to design-time.
        /// </summary>
        /// <returns>Returns true if this significance of this property should be distributed to design-time; otherwise false.</returns>
        protected bool ShouldSerializeName()
        {
            // Name and ID are serialized in complementary cases. ID is used only during the host's
            // initial load, and Name at all other times, so exactly one of the two is persisted.
            return _topContainer == null || 
                !_topContainer.IsInitialLoading;
        }

        /// <summary>
        /// Gets or sets a name of the <c>RibbonGroup</c> object.
        /// </summary>
        /// <value>
        /// The name of the <c>RibbonGroup</c> object.
        /// </value>
        /// <remarks>
        /// This property is only for backward compatibility. 
        /// Use <see cref="Name"/> instead.
        /// </remarks>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public string ID
        {
            get { return _impl.KeyTip; }
            set { _impl.KeyTip = value; }
        }

        /// <summary>
        /// Indicates if this significance of this property should be distributed to design-time.
        /// </summary>
        /// <returns>Returns true if this significance of this property should be distributed to design-time; otherwise false.</returns>
        protected bool ShouldSerializeID()
        {
            return _topContainer != null &&
                _topContainer.IsInitialLoading;
        }

        /// <summary>
        /// Gets or sets a value indicating whether the user can add this RibbonGroup to the Quick Access Toolbar at runtime.
        /// </summary>
        /// <value>
        /// A <see cref="System.Boolean"/> value indicating whether the user can add this RibbonGroup to the Quick Access Toolbar at runtime.
        /// The default is <c>true</c>.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.CanBeAddedToQat", "Indicates whether the user can add this RibbonGroup to the Quick Access Toolbar at runtime.")]
        [System.ComponentModel.DefaultValue(true)]
        public bool CanBeAddedToQat
        {
            get { return _impl.IsPinned; }
            set { _impl.IsPinned = value; }
        }

        /// <summary>
        /// Gets or sets whether this <c>RibbonGroup</c> has a dialog launcher button.
        /// </summary>
        /// <value>
        /// A <see cref="System.Boolean"/> value indicating whether this <c>RibbonGroup</c> has a dialog launcher button.
        /// The default is <c>false</c>
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.HasLauncherButton", "Gets or sets whether this RibbonGroup has a dialog launcher button.")]
        [System.ComponentModel.DefaultValue(false)]
        public bool HasLauncherButton
        {
            get { return _impl.IsLarge; }
            set { _impl.IsLarge = value; }
        }

        /// <summary>
        /// Gets or sets whether the dialog launcher button is enabled for this <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// A <see cref="System.Boolean"/> value indicating whether the dialog launcher button is enabled for this <c>RibbonGroup</c>.
        /// The default is <c>true</c>.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.LauncherEnabled", "Gets or sets whether the dialog launcher button is enabled for this RibbonGroup.")]
        [System.ComponentModel.DefaultValue(true)]
        public bool LauncherEnabled
        {
            get { return _impl.ShowLabel; }
            set { _impl.ShowLabel = value; }
        }

        /// <summary>
        /// Specifies whether the group caption should be trimmed if it is longer than the contents of the group.
        /// </summary>
        /// <value><c>true</c> if the caption is shorter than the contents of the group; otherwise <c>false</c>. The default value is <c>false</c>.</value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.TrimLongCaption", "Specifies whether the group caption should be trimmed if it is longer than the contents of the group.")]
        [System.ComponentModel.DefaultValue(false)]
        public bool TrimLongCaption
        {
            get { return _impl.ShowIcon; }
            set { _impl.ShowIcon = value; }
        }

        /// <summary>
        /// Gets or sets the text that appears at the bottom of this group.
        /// </summary>
        /// <value>
        /// A <see cref="System.String"/> value containing the text that appears at the bottom of this group.
        /// The default is <c>empty string</c>
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.Text", "Gets or sets the text that appears at the bottom of this group.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        public string Text
        {
            get { return _impl.Text; }
            set { _impl.Text = value; }
        }

        /// <summary>
        /// Gets or sets the KeyTip providing keyboard access to a <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// The text that appears in the KeyTip providing keyboard access to a <c>RibbonGroup</c>.
        /// Each line of the item is displayed as a separate KeyTip.
        /// The default is <c>empty string</c>.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.GroupKeyTip", "Gets or sets the KeyTip providing keyboard access to a RibbonGroup.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        public string GroupKeyTip
        {
            get { return _impl.AltKeyTip; }
            set { _impl.AltKeyTip = value; }
        }

        /// <summary>
        /// Gets or sets the KeyTip providing keyboard access to a dialog launcher button.
        /// </summary>
        /// <value>
        /// The text that appears in the KeyTip providing keyboard access to a <c>RibbonGroup</c> dialog launcher.
        /// Each line of the item is displayed as a separate KeyTip.
        /// The default is <c>empty string</c>.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.LauncherKeyTip", "Gets or sets the KeyTip providing keyboard access to a dialog launcher button.")]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        public string LauncherKeyTip
        {
            get { return _impl.KeyTipText; }
            set { _impl.KeyTipText = value; }
        }


        /// <summary>
        /// Gets or sets whether this item group is enabled.
        /// </summary>
        /// <value>
        /// A <see cref="System.Boolean"/> value indicating whether this item group is enabled.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.Enabled", "Gets or sets whether this item group is enabled.")]
        [System.ComponentModel.DefaultValue(true)]
        public bool Enabled
        {
            get { return _impl.IsEnabled; }
            set
            {
                _impl.IsEnabled = value;
                // Invalidate is called only when the host is live. With no host, _topContainer is
                // null and the cast is skipped.
                if (!CanNotifyOwner)
                    ((System.Windows.Forms.Control)_topContainer).Invalidate();
            }
        }

        /// <summary>
        /// Gets or sets whether this item is visible within its owner or not.
        /// </summary>
        /// <value>
        /// A <see cref="System.Boolean"/> value indicating whether this RibbonGroup is visible within its owner or not.
        /// </value>
        /// <remarks>
        /// <para>
        /// It only affects the visibility of the item within the owner.
        /// </para>
        /// </remarks>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.Visible", "Gets or sets whether this item group is visible.")]
        [System.ComponentModel.DefaultValue(true)]
        public bool Visible
        {
            get { return _impl.AllowsMerge; }
            set
            {
                // Setting the same value does nothing, which avoids a redundant visibility
                // recalculation.
                if (Visible != value)
                {
                    _impl.AllowsMerge = value;
                    RaisePropertyChanged();
                }
            }
        }

        void RaisePropertyChanged()
        {
            // Effective visibility is this group's Visible flag combined with the shared
            // IsTabEnabled state. A group with null state counts as visible. Work is done only
            // when that value actually changes.
            bool visible = ((IRibbonElement)this).IsSelected;
            if (_impl.IsVisible != visible)
            {
                // Items are released before the visibility switch, so their elements are rebuilt
                // for the new state.
                _itemsFactory.ReleaseAllItems();
                _impl.SetVisible(visible);
            }
        }

        /// <summary>
        /// Gets or sets the ToolTip title for the dialog launcher button.
        /// </summary>
        /// <value>
        /// A <see cref="System.Windows.Forms.ToolTip"/> string object.
        /// </value>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.LauncherToolTip", "Specifies the tooltip string for the dialog launcher button.")]
        [System.ComponentModel.Editor("C1.Win.C1Ribbon.Design.ToolTipEditor", typeof(System.Drawing.Design.UITypeEditor))]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        public string LauncherToolTip
        {
            get { return _impl.Hint; }
            set
            {
                _impl.Hint = value;
            }
        }

        /// <summary>
        /// Gets or sets the full-status tip for the RibbonGroup.
        /// </summary>
        /// <value>
        /// The ToolTip used for the current Ribbon.
        /// </value>
        /// <remarks>
        /// The ToolTip is the tip or message corresponding to an item
        /// that appears when the user lets the cursor hover over the item
        /// for a little of time.
        /// A full status tip displays a long explanation of the corresponding item.
        /// </remarks>
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.GroupToolTip", "Specifies the tooltip string for the collapsed group button.")]
        [System.ComponentModel.Editor("C1.Win.C1Ribbon.Design.ToolTipEditor", typeof(System.Drawing.Design.UITypeEditor))]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        public string GroupToolTip
        {
            get { return _impl.SubText; }
            set { _impl.SubText = value; }
        }

        /// <summary>
        /// Gets or sets the ToolTip title for the RibbonGroup.
        /// </summary>
        /// <value>
        /// A <see cref="System.Windows.Forms.ToolTip"/> object.
        /// </value>
        /// <remarks>
        /// <para>
        /// This property is only for backward compatibility and only targets the dialog launcher button.
        /// Use <see cref="LauncherToolTip"/> instead.
        /// </para>
        /// </remarks>
        /// <seealso cref="RibbonGroup.LauncherToolTip">RibbonGroup.LauncherToolTip</seealso>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public string ToolTip
        {
            get { return _impl.Hint; }
            set
            {
                _impl.Hint = value;
            }
        }

        /// <summary>
        /// Gets or sets the Font of the RibbonGroup.
        /// </summary>
        /// <value>
        /// The Font to apply to the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.Font", "The Font used by the RibbonGroup.")]
        [System.ComponentModel.DefaultValue(null)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Localizable(true)]
        public System.Drawing.Font Font
        {
            get { return _impl.Font; }
            set { _impl.Font = value; }
        }

        /// <summary>
        /// Gets or sets whether the RibbonGroup should use padding to avoid text clipping.
        /// </summary>
        /// <value>
        /// <see cref="FontPadding"/> value indicating whether the RibbonGroup should use padding to avoid text clipping.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.FontPadding", "Specifies whether the RibbonGroup should use padding to avoid text clipping.")]
        [System.ComponentModel.DefaultValue(FontPadding.Inherit)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public FontPadding FontPadding
        {
            get { return _impl.TextPadding; }
            set { _impl.TextPadding = value; }
        }

        /// <summary>
        /// Gets or sets the color used to display disabled text in the RibbonGroup.
        /// </summary>
        /// <value>
        /// <see cref="System.Drawing.Color"/> used to display disabled text in the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.ForeColorDisabled", "The Color used to display disabled text in the RibbonGroup.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Drawing.Color ForeColorDisabled
        {
            get { return _impl.BackColor; }
            set { _impl.BackColor = value; }
        }

        /// <summary>
        /// Determines if ForeColorDisabled should be serialized at design time.
        /// </summary>
        /// <returns>True if ForeColorDisabled should be serialized at design time; otherwise false.</returns>
        /// <remarks>
        /// Called by the ISite associated with a RibbonGroup control to determine if ForeColorDisabled
        /// needs to be persisted.
        /// </remarks>
        protected bool ShouldSerializeForeColorDisabled()
        {
            // Transparent means "not set" for every ForeColor property. It is what the Reset
            // methods assign and what Deserialize falls back to, so a truly transparent colour is
            // never persisted.
            return ForeColorDisabled != System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorDisabled property to its default value.
        /// </summary>
        /// <remarks>
        /// In C# the user should use the object's ResetForeColorDisabled method to reset the property to its default value.
        /// In Visual Basic the user should use the "Reset Value" command in the Properties window.
        /// </remarks>
        protected void ResetForeColorDisabled()
        {
            ForeColorDisabled = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the color used to display inner text in the RibbonGroup.
        /// </summary>
        /// <value>
        /// <see cref="System.Drawing.Color"/> used to display inner text in the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.ForeColorInner", "The Color used to display inner text in the RibbonGroup.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Drawing.Color ForeColorInner
        {
            get { return _impl.ForeColor; }
            set { _impl.ForeColor = value; }
        }

        /// <summary>
        /// Determines if ForeColorInner should be serialized at design time.
        /// </summary>
        /// <returns>True if ForeColorInner should be serialized at design time; otherwise false.</returns>
        /// <remarks>
        /// Called by the ISite associated with a RibbonGroup control to determine if ForeColorInner
        /// needs to be persisted.
        /// </remarks>
        protected bool ShouldSerializeForeColorInner()
        {
            return ForeColorInner != System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorInner property to its default value.
        /// </summary>
        /// <remarks>
        /// In C# the user should use the object's ResetForeColorInner method to reset the property to its default value.
        /// In Visual Basic the user should use the "Reset Value" command in the Properties window.
        /// </remarks>
        protected void ResetForeColorInner()
        {
            ForeColorInner = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the color used to display menu item text in the RibbonGroup.
        /// </summary>
        /// <value>
        /// <see cref="System.Drawing.Color"/> used to display menu item text in the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.ForeColorMenuItem", "The Color used to display menu item text in the RibbonGroup.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Drawing.Color ForeColorMenuItem
        {
            get { return _impl.BorderColor; }
            set { _impl.BorderColor = value; }
        }

        /// <summary>
        /// Determines if ForeColorMenuItem should be serialized at design time.
        /// </summary>
        /// <returns>True if ForeColorMenuItem should be serialized at design time; otherwise false.</returns>
        /// <remarks>
        /// Called by the ISite associated with a RibbonGroup control to determine if ForeColorMenuItem
        /// needs to be persisted.
        /// </remarks>
        protected bool ShouldSerializeForeColorMenuItem()
        {
            return ForeColorMenuItem != System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorMenuItem property to its default value.
        /// </summary>
        /// <remarks>
        /// In C# the user should use the object's ResetForeColorMenuItem method to reset the property to its default value.
        /// In Visual Basic the user should use the "Reset Value" command in the Properties window.
        /// </remarks>
        protected void ResetForeColorMenuItem()
        {
            ForeColorMenuItem = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the color used to display outer text in the RibbonGroup.
        /// </summary>
        /// <value>
        /// <see cref="System.Drawing.Color"/> used to display outer text in the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.ForeColorOuter", "The Color used to display outer text in the RibbonGroup.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Drawing.Color ForeColorOuter
        {
            get { return _impl.HoverColor; }
            set { _impl.HoverColor = value; }
        }

        /// <summary>
        /// Determines if ForeColorOuter should be serialized at design time.
        /// </summary>
        /// <returns>True if ForeColorOuter should be serialized at design time; otherwise false.</returns>
        /// <remarks>
        /// Called by the ISite associated with a RibbonGroup control to determine if ForeColorOuter
        /// needs to be persisted.
        /// </remarks>
        protected bool ShouldSerializeForeColorOuter()
        {
            return ForeColorOuter != System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorOuter property to its default value.
        /// </summary>
        /// <remarks>
        /// In C# the user should use the object's ResetForeColorOuter method to reset the property to its default value.
        /// In Visual Basic the user should use the "Reset Value" command in the Properties window.
        /// </remarks>
        protected void ResetForeColorOuter()
        {
            ForeColorOuter = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the color used to display editable text in the RibbonGroup.
        /// </summary>
        /// <value>
        /// Gets or sets the color used to display editable text in the RibbonGroup.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.ForeColorTextBox", "The Color used to display editable text in the RibbonGroup.")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Drawing.Color ForeColorTextBox
        {
            get { return _impl.PressedColor; }
            set { _impl.PressedColor = value; }
        }

        /// <summary>
        /// Determines if ForeColorTextBox should be serialized at design time.
        /// </summary>
        /// <returns>True if ForeColorTextBox should be serialized at design time; otherwise false.</returns>
        /// <remarks>
        /// Called by the ISite associated with a RibbonGroup control to determine if ForeColorTextBox
        /// needs to be persisted.
        /// </remarks>
        protected bool ShouldSerializeForeColorTextBox()
        {
            return ForeColorTextBox != System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorTextBox property to its default value.
        /// </summary>
        /// <remarks>
        /// In C# the user should use the object's ResetForeColorTextBox method to reset the property to its default value.
        /// In Visual Basic the user should use the "Reset Value" command in the Properties window.
        /// </remarks>
        protected void ResetForeColorTextBox()
        {
            ForeColorTextBox = System.Drawing.Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the ribbon tag value.
        /// </summary>
        /// <value>
        /// The object that contains the data about the control. The default is null.
        /// </value>
        /// <remarks>
        /// <para>
        /// The <c>Tag</c> property is defined as an Object type, so it can be
        /// set to any object type. The most common is to set the <c>Tag</c> property
        /// to a string, but it could also contain a value, a reference to a class, a type
        /// reference, or anything that you need to associate with this item group.
        /// </para>
        /// </remarks>
        [Localization.C1Category("Data")]
        [Localization.C1Description("RibbonGroup.Tag", "User-defined data associated with the RibbonGroup.")]
        [System.ComponentModel.DefaultValue(null)]
        [System.ComponentModel.TypeConverterAttribute(typeof(System.ComponentModel.StringConverter))]
        public object Tag
        {
            get { return _impl.Tag; }
            set { _impl.Tag = value; }
        }

        /// <summary>
        /// Gets the parent <see cref="C1Ribbon"/> of the <c>RibbonGroup</c>.
        /// </summary>
        /// <value>A <see cref="C1Ribbon"/> object.</value>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public C1Ribbon Ribbon
        {
            get { return (C1Ribbon)_topContainer; }
        }

        /// <summary>
        /// Gets the owner <see cref="RibbonTab"/> of the <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// A <see cref="RibbonTab"/> that is the owner of the group.
        /// </value>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public RibbonTab Tab
        {
            get 
            {
                if (_impl != null)
                {
                    foreach (RibbonGroupElement item in _impl.Items)
                    {
                        // All elements sharing this state are searched, so a clone without a
                        // parent can still report the tab of its source group.
                        IRibbonElement parent = ((IRibbonElement)item.RibbonGroup).Parent2;
                        if (parent is RibbonTab)
                            return (RibbonTab)parent;
                    }
                }
                // This is the fallback when the state is disposed or no sharing element sits in a
                // tab. It can be null.
                return ParentTab; 
            }
        }

        internal RibbonTab ParentTab
        {
            get { return _container as RibbonTab; }
        }

        /// <summary>
        /// Gets the collection of <see cref="RibbonGroup"/> objects that owns this object.
        /// </summary>
        /// <value>
        /// A <see cref="RibbonGroupCollection"/> object that owns this object.
        /// </value>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public RibbonGroupCollection OwnerCollection
        {
            get { return _ownerCollection; }
        }

        /// <summary>
        /// Gets the collection of Ribbon items in this <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// A <see cref="RibbonItemCollection"/> object containing the list of items in this <c>RibbonGroup</c>.
        /// </value>
        /// <remarks>
        /// Items supported:
        ///  * <see cref="RibbonButton">RibbonButton</see>
        ///  * <see cref="RibbonCheckBox">RibbonCheckBox</see>
        ///  * <see cref="RibbonColorPicker">RibbonColorPicker</see>
        ///  * <see cref="RibbonComboBox">RibbonComboBox</see>
        ///  * <see cref="RibbonDatePicker">RibbonDatePicker</see>
        ///  * <see cref="RibbonFontComboBox">RibbonFontComboBox</see>
        ///  * <see cref="RibbonGallery">RibbonGallery</see>
        ///  * <see cref="RibbonLabel">RibbonLabel</see>
        ///  * <see cref="RibbonMenu">RibbonMenu</see>
        ///  * <see cref="RibbonNumericBox">RibbonNumericBox</see>
        ///  * <see cref="RibbonProgressBar">RibbonProgressBar</see>
        ///  * <see cref="RibbonSeparator">RibbonSeparator</see>
        ///  * <see cref="RibbonSplitButton">RibbonSplitButton</see>
        ///  * <see cref="RibbonTextBox">RibbonTextBox</see>
        ///  * <see cref="RibbonTimePicker">RibbonTimePicker</see>
        ///  * <see cref="RibbonToggleButton">RibbonToggleButton</see>
        ///  * <see cref="RibbonToolBar">RibbonToolBar</see>
        ///  * <see cref="RibbonTrackBar">RibbonTrackBar</see>
        ///  * <see cref="RibbonControlHost">RibbonControlHost</see>
        /// </remarks>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)]
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonGroup.Items", "Gets the collection of Ribbon items in this group.")]
        public RibbonItemCollection Items
        {
            get { return _itemsFactory; }
        }

        /// <summary>
        /// Indicates if this significance of this property should be distributed to design-time.
        /// </summary>
        /// <returns>Returns true if this significance of this property should be distributed to design-time; otherwise false.</returns>
        protected bool ShouldSerializeItems()
        {
            // The Items collection is persisted only when it holds at least one item.
            return (_itemsFactory.Count > 0);
        }

        /// <summary>
        /// Gets or a small image used when the group is collapsed.
        /// </summary>
        /// <value>
        /// The image to display.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.Image", "Gets or sets the small image (16 x 16) used when the group is collapsed.")]
        [System.ComponentModel.DefaultValue(null)]
        [System.ComponentModel.RefreshPropertiesAttribute(System.ComponentModel.RefreshProperties.Repaint)]
        [System.ComponentModel.Editor("C1.Win.C1Ribbon.Design.SmallImageUITypeEditor", typeof(System.Drawing.Design.UITypeEditor))]
        public System.Drawing.Image Image
        {
            get { return _impl.Image;}
            // Assigned images are scaled to icon size before they are stored.
            set { _impl.Image = ImageResources.ScaleToIcon(value); }
        }

        /// <summary>
        /// Gets the image list to use for this item.
        /// </summary>
        /// <value>
        /// A <see cref="System.Windows.Forms.ImageList"/> that contains the images.
        /// </value>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Forms.ImageList SmallImageList
        {
            get
            {
                if (_topContainer == null)
                    return null;
                // Without a host there is no image list, so SmallImageIndex and SmallImageKey
                // cannot resolve to an image until the group is attached.
                return _topContainer.ImageList;
            }
        }

        /// <summary>
        /// Gets or sets the image index value of the image displayed on the <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// A zero-based index value that represents the image position in an <see cref="System.Windows.Forms.ImageList"/>.
        /// The default is -1.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.SmallImageIndex", "The index of the image in the SmallImageList.")]
        [System.ComponentModel.TypeConverter(typeof(System.Windows.Forms.ImageIndexConverter))]
        [System.ComponentModel.Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(System.Drawing.Design.UITypeEditor))]
        [System.ComponentModel.DefaultValue(-1)]
        [System.ComponentModel.Localizable(true)]
        [System.Windows.Forms.RelatedImageList("SmallImageList")]
        [System.ComponentModel.RefreshPropertiesAttribute(System.ComponentModel.RefreshProperties.Repaint)]
        public int SmallImageIndex
        {
            get { return _impl.ImageIndex; }
            set { _impl.ImageIndex = value; }
        }

        /// <summary>
        /// Gets or sets the image key value of the image displayed on the <c>RibbonGroup</c>.
        /// </summary>
        /// <value>
        /// The key of the image in the ImageList to display when the item is unselected.
        /// The default is <c>empty string</c>.
        /// </value>
        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonGroup.SmallImageKey", "The image key in the SmallImageList.")]
        [System.ComponentModel.TypeConverter(typeof(System.Windows.Forms.ImageKeyConverter))]
        [System.ComponentModel.Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(System.Drawing.Design.UITypeEditor))]
        [System.ComponentModel.DefaultValue("")]
        [System.ComponentModel.Localizable(true)]
        [System.Windows.Forms.RelatedImageList("SmallImageList")]
        [System.ComponentModel.RefreshPropertiesAttribute(System.ComponentModel.RefreshProperties.Repaint)]
        public string SmallImageKey
        {
            get { return _impl.ImageKey; }
            // A null key is stored as an empty string, which is the declared default.
            set { _impl.ImageKey = (value != null) ? value : string.Empty; }
        }
        #endregion

        #region Events
        /// <summary>
        /// Occurs when the user clicks the dialog launcher button.
        /// </summary>
        [Localization.C1Category("Action")]
        [Localization.C1Description("RibbonGroup.DialogLauncherClick", "Occurs when the user clicks the dialog launcher button.")]
        public event EventHandler DialogLauncherClick
        {
            add
            {
                _impl.LauncherClicked += value;
            }
            remove
            {
                // Removing a handler after Dispose is a no-op instead of a null dereference.
                // Adding a handler after Dispose still throws.
                if (_impl != null)
                    _impl.LauncherClicked -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="DialogLauncherClick"/> event.
        /// </summary>
        protected virtual void OnDialogLauncherClick(EventArgs e)
        {
            EventHandler handler = _impl.GetLauncherClickHandler();
            if (handler != null)
                handler(this, e);
        }

        internal void FireDialogLauncherClick()
        {
            // A click that arrives after disposal is dropped. The event handlers live in the
            // cleared shared state, so they could not be reached anyway.
            if (!IsDisposed)
            {
                // Mouse capture is released before the handlers run, so a dialog opened from a
                // handler receives mouse input normally.
                C1.Util.Win.Win32.ReleaseCapture();
                
                OnDialogLauncherClick(EventArgs.Empty);

                // Group handlers run first, then the ribbon-wide event.
                RaiseRibbonEvent(RibbonEventType.DialogLauncherClick);
            }
        }

        /// <summary>
        /// Occurs when the mouse enters the Ribbon group.
        /// </summary>
        [Localization.C1Category("Mouse")]
        [Localization.C1Description("RibbonGroup.MouseEnter", "Occurs when the mouse enters the Ribbon group.")]
        public event EventHandler MouseEnter
        {
            add
            {
                _impl.HoverEntered += value;
            }
            remove
            {
                if (_impl != null)
                    _impl.HoverEntered -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="MouseEnter"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnMouseEnter(EventArgs e)
        {
            EventHandler handler = _impl.GetHoverEnterHandler();
            if (handler != null)
                handler(this, e);
        }

        internal void FireMouseEnter()
        {
            if (!IsDisposed)
            {
                OnMouseEnter(EventArgs.Empty);

                RaiseRibbonEvent(RibbonEventType.MouseEnter);
            }
        }

        /// <summary>
        /// Occurs when the mouse leaves the Ribbon group.
        /// </summary>
        [Localization.C1Category("Mouse")]
        [Localization.C1Description("RibbonGroup.MouseLeave", "Occurs when the mouse leaves the Ribbon group.")]
        public event EventHandler MouseLeave
        {
            add
            {
                _impl.HoverLeft += value;
            }
            remove
            {
                if (_impl != null)
                    _impl.HoverLeft -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="MouseLeave"/> event.
        /// </summary>
        protected virtual void OnMouseLeave(EventArgs e)
        {
            EventHandler handler = _impl.GetHoverLeaveHandler();
            if (handler != null)
                handler(this, e);
        }

        internal void FireMouseLeave()
        {
            if (!IsDisposed)
            {
                OnMouseLeave(EventArgs.Empty);

                RaiseRibbonEvent(RibbonEventType.MouseLeave);
            }
        }
        #endregion

        #region Private instance members
        internal RibbonGroupElement GroupElementInternal
        {
            get { return _item; }
        }

        internal SharedItemState StateInternal
        {
            get { return _impl; }
        }

        internal bool CanNotifyOwner
        {
            // Returns true when the owner must not be notified: there is no host, the host is
            // disposing, or this group or its element is already disposed. Callers act only when
            // it is false.
            get { return (_topContainer == null) || _topContainer.IsDisposing || _itemDisposed || _disposed; }
        }

        internal RibbonGroup Clone()
        {
            // MemberwiseClone copies the _impl reference, so the clone and the original share one
            // SharedItemState. Because of that, Equals and GetHashCode treat the two as equal.
            // Property changes made through either of them show in both.
            RibbonGroup newGroup = (RibbonGroup)MemberwiseClone();

            // The clone starts detached and undisposed. Its host and container are set only when
            // it is added somewhere.
            newGroup._container = null;
            newGroup._topContainer = null;
            newGroup._disposed = false;

            // Do the underlined initialization.
            newGroup.InitializeComponents();
            // This registers the clone's new element with the shared state, so shared-state
            // operations such as Site propagation and the Tab lookup also reach the clone.
            _impl.ApplyTo(newGroup._item);

            newGroup.CopyItems(this);

            if (Site != null)
            {
                // Mark first to avoid a recursion.
                _impl.SuppressSite = true;
                newGroup.Site = Site;
                _impl.SuppressSite = false;
            }
            
            return newGroup;
        }

        private void RaiseRibbonEvent(RibbonEventType eventType)
        {
            // Ribbon-level events are forwarded only while the host is live and this group is not
            // disposed.
            if (!CanNotifyOwner)
                _topContainer.RaiseRibbonEvent(this, eventType);
        }
        #endregion
    }
}
