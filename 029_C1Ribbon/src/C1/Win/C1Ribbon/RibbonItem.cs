namespace C1.Win.C1Ribbon
{
    using C1.Win.C1Ribbon.Localization;
    using System;
    using System.Globalization;

    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.ComponentModel.Design.Serialization;
    using System.Drawing;
    using System.Windows.Forms;
    using System.Xml;
    using C1.Framework;

    using C1.Win.C1Ribbon.Design;
    using System.Drawing.Design;

    /// <summary>
    /// Represents a generic item in a <see cref="RibbonItemCollection"/>.
    /// </summary>
    [ToolboxItem(false)]
    [DesignTimeVisible(false)]
    [Designer(typeof(RibbonItemDesigner))]
    public abstract partial class RibbonItem : Component, IRibbonElement
    {
        /// <summary>
        /// One RibbonItem can be shown by several elements at once, for example in a group and on
        /// the Quick Access Toolbar. The shared settings live in state, while element is this
        /// item's own visual part.
        /// </summary>
        internal RibbonElement element;
        /// <summary>
        /// Shared settings store. Equality, hashing, Site propagation and every public property go
        /// through it, so it must be set by InitializeStorage before any property is read. Dispose
        /// sets it back to null.
        /// </summary>
        internal RibbonItemGroup state;
        internal RibbonHost owner;
        internal IRibbonElement parentContainer;
        internal RibbonItemCollectionBase collectionRef;
        /// <summary>
        /// Set once by Dispose and never cleared on this instance. Clone resets it on the copy so
        /// the copy starts out live.
        /// </summary>
        internal bool disposed;
        /// <summary>
        /// Set once by Detach so that removing the element from state and from the floatie owner
        /// runs only once per instance.
        /// </summary>
        internal bool detached;

        /// <summary>
        /// Subclasses create element and state here. The constructor and Clone both call it before
        /// anything else touches those fields.
        /// </summary>
        internal abstract void InitializeStorage();

        internal abstract void InitializeEvents();

        /// <summary>
        /// The order matters. Storage has to exist before events are wired to it, and defaults are
        /// written into that storage last.
        /// </summary>
        internal RibbonItem()
        {
            this.InitializeStorage();
            this.InitializeEvents();
            this.InitializeDefaults();
        }

        /// <summary>
        /// Takes this item's element out of the floatie owner and out of the shared state, then
        /// marks the item detached. Later calls do nothing.
        /// </summary>
        internal void Detach()
        {
            if (!detached)
            {
                // If the owner has not been set yet, no floatie owner was ever registered, so
                // there is nothing to remove.
                if (owner != null)
                {
                    ChangeNotifier floatiesControl = owner.FloatiesControl;
                    if (floatiesControl != null)
                    {
                        floatiesControl.RemoveFloatieOwner(element);
                    }
                }
                // Subclass resources are released before the element leaves state, so overrides
                // can still reach the shared data.
                this.ReleaseResources();
                state.RemoveItem(element);
                detached = true;
            }
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Detach runs before base.Dispose, while owner and state are still in place.
            if (disposing)
            {
                this.Detach();
            }
            base.Dispose(disposing);
            // This guard runs after base.Dispose, so a second Dispose call still reaches the base
            // class but does not repeat the removal below.
            if (!disposed)
            {
                if (disposing)
                {
                    // The item does not record which of the parent's collections holds it. The
                    // search tries Primary first, then Tertiary, then Secondary, and stops at the
                    // first match.
                    if (parentContainer != null)
                    {
                        int itemToRemoveIndex = -1;
                        RibbonItemCollectionBase ownerCollection = parentContainer.GetItemCollection(ItemCollectionKind.Primary);
                        if (ownerCollection != null)
                        {
                            itemToRemoveIndex = ownerCollection.IndexOfItem(this);
                        }
                        if (itemToRemoveIndex >= 0)
                        {
                            // The removal is silent, which is expected not to raise
                            // collection-change notifications while the item is being torn down.
                            ownerCollection.RemoveAtSilently(itemToRemoveIndex);
                        }
                        else
                        {
                            ownerCollection = parentContainer.GetItemCollection(ItemCollectionKind.Tertiary);
                            if (ownerCollection != null)
                            {
                                itemToRemoveIndex = ownerCollection.IndexOfItem(this);
                            }
                            if (itemToRemoveIndex >= 0)
                            {
                                ownerCollection.RemoveAtSilently(itemToRemoveIndex);
                            }
                            else
                            {
                                ownerCollection = parentContainer.GetItemCollection(ItemCollectionKind.Secondary);
                                if (ownerCollection != null)
                                {
                                    itemToRemoveIndex = ownerCollection.IndexOfItem(this);
                                }
                                if (itemToRemoveIndex >= 0)
                                {
                                    ownerCollection.RemoveAtSilently(itemToRemoveIndex);
                                }
                            }
                        }
                    }
                    element.Dispose();
                    // Once state is null, Equals and GetHashCode fall back to reference identity,
                    // and adding a mouse event handler would throw.
                    state = null;
                }
                disposed = true;
            }
        }

        internal virtual void InitializeDefaults()
        {
        }

        internal virtual void ReleaseResources()
        {
        }

        internal virtual void OnFloatieHostChanged(ChangeNotifier notifier)
        {
        }

        internal virtual void OnCloned(RibbonItem source)
        {
        }

        internal virtual void OnAddedToCollection(RibbonItemCollection coll)
        {
        }

        internal virtual string GetTextOverride()
        {
            return null;
        }

        /// <summary>
        /// When the item has an owner, the value follows the owner's design mode. With no owner it
        /// is always true.
        /// </summary>
        bool IRibbonElement.IsVisible
        {
            get
            {
                if (owner != null)
                {
                    return owner.IsDesignMode;
                }
                return true;
            }
        }

        string IRibbonElement.Caption
        {
            get
            {
                return this.Name;
            }
        }

        RibbonHost IRibbonElement.Renderer
        {
            get
            {
                return owner;
            }
            set
            {
                this.SetOwner(value);
            }
        }

        /// <summary>
        /// This is the effective visibility: the item must be Visible and its state must report
        /// IsInQat. With no state it counts as visible.
        /// </summary>
        bool IRibbonElement.IsSelected
        {
            get
            {
                if (state == null)
                {
                    return true;
                }
                return this.Visible && state.IsInQat;
            }
        }

        void IRibbonElement.Refresh()
        {
            this.OnEffectiveVisibleChanged();
        }

        IRibbonElement IRibbonElement.Parent2
        {
            get
            {
                return parentContainer;
            }
        }

        /// <summary>
        /// Called when the item is placed into a collection. It records the parent and the
        /// collection, spreads the parent's renderer to this item, and then recomputes effective
        /// visibility, which can change with the new parent.
        /// </summary>
        void IRibbonElement.AddItemsTo(IRibbonElement ownerItem, System.Collections.CollectionBase ownerCollection)
        {
            parentContainer = ownerItem;
            collectionRef = (RibbonItemCollectionBase)ownerCollection;
            if (ownerItem != null)
            {
                this.SetOwner(ownerItem.Renderer);
            }
            this.OnEffectiveVisibleChanged();
        }

        ItemKind IRibbonElement.Children
        {
            get
            {
                return this.GetDisplayMode();
            }
        }

        Element IRibbonElement.Surface
        {
            get
            {
                return element;
            }
        }

        string IRibbonElement.Tooltip
        {
            get
            {
                return this.GetDisplayText();
            }
        }

        RibbonItemCollectionBase IRibbonElement.GetItemCollection(ItemCollectionKind collectionId)
        {
            return this.GetItemCollection(collectionId);
        }

        ElementList IRibbonElement.GetElements(ItemCollectionKind collectionId)
        {
            return this.GetElements(collectionId);
        }

        Type[] IRibbonElement.GetItemTypes(ItemCollectionKind collectionId)
        {
            return this.GetItemTypes(collectionId);
        }

        bool IRibbonElement.CanAccept(IRibbonElement parent, ItemCollectionKind parentCollectionId)
        {
            return this.CanAccept(parent, parentCollectionId);
        }

        string IRibbonElement.GetItemName(ItemCollectionKind collectionId)
        {
            return this.GetItemName(collectionId);
        }

        /// <summary>
        /// Moves the item to a new host. It returns false when control is null or is already the
        /// owner, and true otherwise. Null never clears the owner.
        /// </summary>
        internal virtual bool SetOwner(RibbonHost control)
        {
            if (control != null)
            {
                ChangeNotifier floatiesControl;
                if (owner != null)
                {
                    if (owner == control)
                    {
                        return false;
                    }
                    floatiesControl = owner.FloatiesControl;
                    if (floatiesControl != null)
                    {
                        // The element is unregistered from the old host's floatie owner before it
                        // registers with the new one, so it is never listed with both.
                        floatiesControl.RemoveFloatieOwner(element);
                    }
                }
                owner = control;
                floatiesControl = control.FloatiesControl;
                if (floatiesControl != null)
                {
                    floatiesControl.AddItemFloatieOwner(this);
                }
                // Elements are attached only at run time. In design mode the host gets the item
                // but the element is not attached.
                if (!owner.IsDesignMode)
                {
                    element.OnAttached();
                }
                // Child collections are moved to the same owner so that the whole subtree shares
                // one host.
                RibbonItemCollectionBase ribbonItemCollectionBase = this.GetItemCollection(ItemCollectionKind.Primary);
                if (ribbonItemCollectionBase != null)
                {
                    ribbonItemCollectionBase.SetRibbonOnItems(owner);
                }
                ribbonItemCollectionBase = this.GetItemCollection(ItemCollectionKind.Secondary);
                if (ribbonItemCollectionBase != null)
                {
                    ribbonItemCollectionBase.SetRibbonOnItems(owner);
                }
                ribbonItemCollectionBase = this.GetItemCollection(ItemCollectionKind.Tertiary);
                if (ribbonItemCollectionBase != null)
                {
                    ribbonItemCollectionBase.SetRibbonOnItems(owner);
                }
                return true;
            }
            return false;
        }

        internal virtual ItemKind GetDisplayMode()
        {
            return ItemKind.None;
        }
        internal virtual RibbonItemCollectionBase GetItemCollection(ItemCollectionKind collectionId)
        {
            return null;
        }
        internal virtual ElementList GetElements(ItemCollectionKind collectionId)
        {
            return null;
        }
        internal virtual Type[] GetItemTypes(ItemCollectionKind itemCategory)
        {
            return null;
        }
        internal virtual bool CanAccept(IRibbonElement parent, ItemCollectionKind parentCollectionId)
        {
            return true;
        }
        internal virtual string GetItemName(ItemCollectionKind collectionId)
        {
            return null;
        }
        internal virtual string GetDisplayText()
        {
            return string.Empty;
        }

        /// <summary>
        /// Builds an item from the XML node name, which is matched case-sensitively. Names it does
        /// not know go to the host's ControlHostFromXmlNodeRequest event. If no handler supplies an
        /// item, it throws ArgumentException. Only the name is read here; the other settings come
        /// from LoadFromXml.
        /// </summary>
        internal static RibbonItem CreateFromXml(System.Xml.XmlNode itemNode, RibbonHost parent)
        {
            RibbonItem ribbonItem = null;
            switch (itemNode.Name)
            {
                case "appmenutab":
                    ribbonItem = new RibbonAppMenuTab();
                    break;
                case "button":
                    ribbonItem = new RibbonButton();
                    break;
                case "checkBox":
                    ribbonItem = new RibbonCheckBox();
                    break;
                case "colorPicker":
                    ribbonItem = new RibbonColorPicker();
                    break;
                case "colorPickerItem":
                    ribbonItem = new RibbonColorPickerItem();
                    break;
                case "comboBox":
                    ribbonItem = new RibbonComboBox();
                    break;
                case "datePicker":
                    ribbonItem = new RibbonDatePicker();
                    break;
                case "editBox":
                    ribbonItem = new RibbonEditBox();
                    break;
                case "fontComboBox":
                    ribbonItem = new RibbonFontComboBox();
                    break;
                case "gallery":
                    ribbonItem = new RibbonGallery();
                    break;
                case "galleryItem":
                    ribbonItem = new RibbonGalleryItem();
                    break;
                case "labelControl":
                    ribbonItem = new RibbonLabel();
                    break;
                case "listItem":
                    ribbonItem = new RibbonListItem();
                    break;
                case "menu":
                    ribbonItem = new RibbonMenu();
                    break;
                case "numericBox":
                    ribbonItem = new RibbonNumericBox();
                    break;
                case "progressBar":
                    ribbonItem = new RibbonProgressBar();
                    break;
                case "separator":
                    ribbonItem = new RibbonSeparator();
                    break;
                case "splitButton":
                    ribbonItem = new RibbonSplitButton();
                    break;
                case "textBox":
                    ribbonItem = new RibbonTextBox();
                    break;
                case "timePicker":
                    ribbonItem = new RibbonTimePicker();
                    break;
                case "toggleButton":
                    ribbonItem = new RibbonToggleButton();
                    break;
                case "toggleGroup":
                    ribbonItem = new RibbonToggleGroup();
                    break;
                case "toolBar":
                    ribbonItem = new RibbonToolBar();
                    break;
                case "trackBar":
                    ribbonItem = new RibbonTrackBar();
                    break;
                default:
                    {
                        ControlHostFromXmlNodeEventArgs controlHostFromXmlNodeEventArgs = new ControlHostFromXmlNodeEventArgs(itemNode);
                        // Here parent must not be null. This is the only branch that uses it.
                        parent.OnControlHostFromXmlNodeRequest(controlHostFromXmlNodeEventArgs);
                        ribbonItem = controlHostFromXmlNodeEventArgs.ControlHost;
                        if (ribbonItem == null)
                        {
                            throw new ArgumentException(string.Format(Strings.MiscStrings.UnknownItemType, itemNode.Name));
                        }
                        break;
                    }
            }
            // A missing "id" attribute gives an empty name.
            ribbonItem.Name = XmlUtil.Read(itemNode, "id", string.Empty);
            return ribbonItem;
        }

        /// <summary>
        /// Reads the settings written by SaveToXml. Attributes that are absent reset the property
        /// to its default, so loading into a reused item does not keep old values. An enum
        /// attribute that does not match makes Enum.Parse throw.
        /// </summary>
        internal void LoadFromXml(System.Xml.XmlNode itemNode)
        {
            string stringValue = XmlUtil.Read(itemNode, "tag", string.Empty);
            // An empty "tag" attribute leaves the existing Tag as it is, unlike the other
            // settings, which are reset.
            if (stringValue.Length > 0)
            {
                this.Tag = stringValue;
            }
            this.ToolTip = XmlUtil.Read(itemNode, "toolTip", string.Empty);
            this.Description = XmlUtil.Read(itemNode, "description", string.Empty);
            this.Visible = XmlUtil.Read(itemNode, "visible", true);
            this.Enabled = XmlUtil.Read(itemNode, "enabled", true);
            this.CanBeAddedToQat = XmlUtil.Read(itemNode, "canBeAddedToQat", true);
            stringValue = XmlUtil.Read(itemNode, "supportedGroupSizing", string.Empty);
            if (stringValue.Length > 0)
            {
                this.SupportedGroupSizing = (SupportedGroupSizing)Enum.Parse(typeof(SupportedGroupSizing), stringValue);
            }
            else
            {
                this.SupportedGroupSizing = SupportedGroupSizing.Any;
            }
            // Font and color attributes are read only for elements that can respond to input.
            // SaveToXml writes them under the same condition.
            if (element.CanRespondToInput())
            {
                stringValue = XmlUtil.Read(itemNode, "font", string.Empty);
                if (stringValue.Length == 0)
                {
                    this.Font = null;
                }
                else
                {
                    TypeConverter converter = TypeDescriptor.GetConverter(typeof(Font));
                    // The invariant culture is used so that a font string written on one locale
                    // reads back the same on another.
                    this.Font = (Font)converter.ConvertFromString(null, CultureInfo.InvariantCulture, stringValue);
                }
                stringValue = XmlUtil.Read(itemNode, "fontPadding", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.FontPadding = (FontPadding)Enum.Parse(typeof(FontPadding), stringValue);
                }
                else
                {
                    this.FontPadding = FontPadding.Inherit;
                }
                // The hex form ending in "0x" is what SaveToXml writes, and it is tried first. The
                // plain decimal attribute is still read as a fallback. For example, "FFFF0000" and
                // "-65536" both give the ARGB value of opaque red.
                stringValue = XmlUtil.Read(itemNode, "foreColorDisabled0x", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.ForeColorDisabled = RibbonColorPalette.ColorFromInt(int.Parse(stringValue, NumberStyles.AllowHexSpecifier));
                }
                else
                {
                    stringValue = XmlUtil.Read(itemNode, "foreColorDisabled", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.ForeColorDisabled = RibbonColorPalette.ColorFromInt(int.Parse(stringValue));
                    }
                    else
                    {
                        this.ResetForeColorDisabled();
                    }
                }
                stringValue = XmlUtil.Read(itemNode, "foreColorInner0x", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.ForeColorInner = RibbonColorPalette.ColorFromInt(int.Parse(stringValue, NumberStyles.AllowHexSpecifier));
                }
                else
                {
                    stringValue = XmlUtil.Read(itemNode, "foreColorInner", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.ForeColorInner = RibbonColorPalette.ColorFromInt(int.Parse(stringValue));
                    }
                    else
                    {
                        this.ResetForeColorInner();
                    }
                }
                stringValue = XmlUtil.Read(itemNode, "foreColorMenuItem0x", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.ForeColorMenuItem = RibbonColorPalette.ColorFromInt(int.Parse(stringValue, NumberStyles.AllowHexSpecifier));
                }
                else
                {
                    stringValue = XmlUtil.Read(itemNode, "foreColorMenuItem", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.ForeColorMenuItem = RibbonColorPalette.ColorFromInt(int.Parse(stringValue));
                    }
                    else
                    {
                        this.ResetForeColorMenuItem();
                    }
                }
                stringValue = XmlUtil.Read(itemNode, "foreColorOuter0x", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.ForeColorOuter = RibbonColorPalette.ColorFromInt(int.Parse(stringValue, NumberStyles.AllowHexSpecifier));
                }
                else
                {
                    stringValue = XmlUtil.Read(itemNode, "foreColorOuter", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.ForeColorOuter = RibbonColorPalette.ColorFromInt(int.Parse(stringValue));
                    }
                    else
                    {
                        this.ResetForeColorOuter();
                    }
                }
                stringValue = XmlUtil.Read(itemNode, "foreColorTextBox0x", string.Empty);
                if (stringValue.Length > 0)
                {
                    this.ForeColorTextBox = RibbonColorPalette.ColorFromInt(int.Parse(stringValue, NumberStyles.AllowHexSpecifier));
                }
                else
                {
                    stringValue = XmlUtil.Read(itemNode, "foreColorTextBox", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.ForeColorTextBox = RibbonColorPalette.ColorFromInt(int.Parse(stringValue));
                    }
                    else
                    {
                        this.ResetForeColorTextBox();
                    }
                }
            }
            // Quick Access Toolbar positions are restored only while a C1Ribbon is loading XML. At
            // other times the indexes are ignored.
            if (element.CanBeAddedToQat)
            {
                C1Ribbon c1Ribbon = owner as C1Ribbon;
                if (c1Ribbon != null && c1Ribbon.IsLoadingXml)
                {
                    int num = XmlUtil.Read(itemNode, "qatIndex", -1);
                    int num2 = XmlUtil.Read(itemNode, "hotIndex", -1);
                    if (num >= 0)
                    {
                        c1Ribbon.Qat.ItemLinks.Add(this);
                        if (num2 < 0)
                        {
                            // The saved order is packed into one int. The QAT index goes in the
                            // low 16 bits and the hot-menu index in the high bits. For example,
                            // qatIndex 3 with hotIndex 2 gives 3 | (2 << 16) = 131075.
                            state.Order = num;
                            return;
                        }
                        c1Ribbon.Qat.HotItemLinks.Add(this);
                        // This packing assumes qatIndex is below 65536. A larger value would
                        // overlap the hotIndex bits.
                        state.Order = (num | num2 << 16);
                        return;
                    }
                    else if (num2 >= 0)
                    {
                        c1Ribbon.Qat.HotItemLinks.Add(this);
                        state.Order = num2 << 16;
                    }
                }
            }
        }

        /// <summary>
        /// Writes the item's settings as attributes. The XmlUtil.Write overloads are given each
        /// property's default, and LoadFromXml falls back to the same defaults, so a round trip
        /// restores values that were left out.
        /// </summary>
        internal void SaveToXml(XmlWriter writer)
        {
            XmlUtil.Write(writer, "id", this.Name, string.Empty);
            // Only a string Tag is saved. Any other Tag type is lost on a round trip.
            if (this.Tag is string)
            {
                XmlUtil.Write(writer, "tag", (string)this.Tag, string.Empty);
            }
            XmlUtil.Write(writer, "toolTip", this.ToolTip, string.Empty);
            XmlUtil.Write(writer, "description", this.Description, string.Empty);
            XmlUtil.Write(writer, "visible", this.Visible, true);
            XmlUtil.Write(writer, "enabled", this.Enabled, true);
            XmlUtil.Write(writer, "canBeAddedToQat", this.CanBeAddedToQat, true);
            if (SupportedGroupSizing.Any != this.SupportedGroupSizing)
            {
                writer.WriteAttributeString("supportedGroupSizing", this.SupportedGroupSizing.ToString());
            }
            if (element.CanRespondToInput())
            {
                if (this.Font != null)
                {
                    string text = TypeDescriptor.GetConverter(typeof(Font)).ConvertToString(null, CultureInfo.InvariantCulture, this.Font);
                    writer.WriteAttributeString("font", text);
                }
                if (FontPadding.Inherit != this.FontPadding)
                {
                    writer.WriteAttributeString("fontPadding", this.FontPadding.ToString());
                }
                if (this.ShouldSerializeForeColorDisabled())
                {
                    // Colors are written as 8-digit ARGB hex. For example, opaque red is written
                    // as "FFFF0000".
                    writer.WriteAttributeString("foreColorDisabled0x", this.ForeColorDisabled.ToArgb().ToString("X8"));
                }
                if (this.ShouldSerializeForeColorInner())
                {
                    writer.WriteAttributeString("foreColorInner0x", this.ForeColorInner.ToArgb().ToString("X8"));
                }
                if (this.ShouldSerializeForeColorMenuItem())
                {
                    writer.WriteAttributeString("foreColorMenuItem0x", this.ForeColorMenuItem.ToArgb().ToString("X8"));
                }
                if (this.ShouldSerializeForeColorOuter())
                {
                    writer.WriteAttributeString("foreColorOuter0x", this.ForeColorOuter.ToArgb().ToString("X8"));
                }
                if (this.ShouldSerializeForeColorTextBox())
                {
                    writer.WriteAttributeString("foreColorTextBox0x", this.ForeColorTextBox.ToArgb().ToString("X8"));
                }
            }
            if (element.CanBeAddedToQat)
            {
                C1Ribbon c1Ribbon = owner as C1Ribbon;
                if (c1Ribbon != null)
                {
                    // An item that is not on the QAT or the hot menu gives IndexOf -1, which
                    // matches the default, and this is expected to leave the attribute out.
                    XmlUtil.Write(writer, "qatIndex", c1Ribbon.Qat.Items.IndexOf(this), -1);
                    XmlUtil.Write(writer, "hotIndex", c1Ribbon.Qat.MenuItems.IndexOf(this), -1);
                }
            }
        }

        /// <summary>
        /// Image settings are read only when the element has drop-down content. The large-image
        /// settings also need a collapsible element. These conditions match the property setters,
        /// which ignore values otherwise.
        /// </summary>
        internal void LoadImageSettings(XmlNode itemNode)
        {
            if (element.HasDropDownContent())
            {
                this.FlipImageRtl = XmlUtil.Read(itemNode, "flipImageRtl", false);
                this.AllowImageScaling = XmlUtil.Read(itemNode, "allowImageScaling", true);
                this.SmallImageIndex = XmlUtil.Read(itemNode, "smallImageIndex", -1);
                this.SmallImageKey = XmlUtil.Read(itemNode, "smallImageKey", string.Empty);
                if (element.IsCollapsible())
                {
                    this.LargeImageIndex = XmlUtil.Read(itemNode, "largeImageIndex", -1);
                    this.LargeImageKey = XmlUtil.Read(itemNode, "largeImageKey", string.Empty);
                    string stringValue = XmlUtil.Read(itemNode, "textImageRelation", string.Empty);
                    if (stringValue.Length > 0)
                    {
                        this.TextImageRelation = (TextImageRelation)Enum.Parse(typeof(TextImageRelation), stringValue);
                    }
                    else
                    {
                        this.TextImageRelation = TextImageRelation.Automatic;
                    }
                }
                // Images are read after the index and key settings.
                this.SmallImage = XmlUtil.ReadImage(itemNode, "image");
                if (element.IsCollapsible())
                {
                    this.LargeImage = XmlUtil.ReadImage(itemNode, "largeImage");
                }
            }
        }

        internal void SaveImageSettings(XmlWriter writer)
        {
            if (element.HasDropDownContent())
            {
                XmlUtil.Write(writer, "flipImageRtl", this.FlipImageRtl, false);
                XmlUtil.Write(writer, "allowImageScaling", this.AllowImageScaling, true);
                XmlUtil.Write(writer, "smallImageIndex", this.SmallImageIndex, -1);
                XmlUtil.Write(writer, "smallImageKey", this.SmallImageKey, string.Empty);
                if (element.IsCollapsible())
                {
                    XmlUtil.Write(writer, "largeImageIndex", this.LargeImageIndex, -1);
                    XmlUtil.Write(writer, "largeImageKey", this.LargeImageKey, string.Empty);
                    if (TextImageRelation.Automatic != this.TextImageRelation)
                    {
                        writer.WriteAttributeString("textImageRelation", this.TextImageRelation.ToString());
                    }
                }
                if (this.SmallImage != null)
                {
                    XmlUtil.WriteImage(writer, "image", this.SmallImage);
                }
                if (element.IsCollapsible() && this.LargeImage != null)
                {
                    XmlUtil.WriteImage(writer, "largeImage", this.LargeImage);
                }
            }
        }

        internal virtual void LoadCustomXml(XmlNode itemNode, RibbonHost parent)
        {
        }

        internal virtual void SaveCustomXml(XmlWriter writer)
        {
        }

        /// <summary>
        /// Determines whether this instance and a specified object have equal values.
        /// </summary>
        /// 
        /// <returns>
        /// true if <paramref name="obj"/> is equals this instance; otherwise, false.
        /// </returns>
        /// <param name="obj">
        /// Another object to compare to.
        /// </param>
        public override bool Equals(object obj)
        {
            // Items that share one state are equal even when they are different objects, for
            // example the same item in a group and on the QAT. GetHashCode uses the same rule, so
            // the two stay consistent.
            if (state == null)
            {
                return base.Equals(obj);
            }
            RibbonItem ribbonItem = obj as RibbonItem;
            return ribbonItem != null && state == ribbonItem.state;
        }

        /// <summary>
        /// Determines whether equals to the specified objects.
        /// </summary>
        /// 
        /// <returns>
        /// true if both object are equal; otherwise, false.
        /// </returns>
        /// <param name="item1">
        /// First object to compare.
        /// </param>
        /// <param name="item2">
        /// Second object to compare.
        /// </param>
        public static bool operator ==(RibbonItem item1, RibbonItem item2)
        {
            // Using object.Equals avoids recursion into this operator and treats two nulls as
            // equal.
            return object.Equals(item1, item2);
        }

        /// <summary>
        /// Determines whether does not equal to the specified objects.
        /// </summary>
        /// 
        /// <returns>
        /// true if both of the objects don't have the same context; otherwise, false.
        /// </returns>
        /// <param name="item1">
        /// First object to compare.
        /// </param>
        /// <param name="item2">
        /// Second object to compare.
        /// </param>
        public static bool operator !=(RibbonItem item1, RibbonItem item2)
        {
            return !object.Equals(item1, item2);
        }

        /// <summary>
        /// Returns the hash code for this instance.
        /// </summary>
        /// 
        /// <returns>
        /// A 32-bit signed integer that is the hash code for this instance.
        /// </returns>
        public override int GetHashCode()
        {
            if (state != null)
            {
                return state.GetHashCode();
            }
            return base.GetHashCode();
        }

        /// <summary>
        /// Indicates whether the object has been disposed.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool IsDisposed
        {
            get
            {
                return disposed;
            }
        }

        /// <summary>
        /// Gets or sets the Site of the component.
        /// </summary>
        public override ISite Site
        {
            get
            {
                return base.Site;
            }
            // Setting Site on one item sets it on every item that shares the state. IsRemoving
            // guards against the re-entrant calls: each nested set sees the flag and only sets its
            // own base Site.
            set
            {
                if (state == null || state.IsRemoving)
                {
                    base.Site = value;
                    return;
                }
                state.IsRemoving = true;
                foreach (RibbonElement ribbonElement in state.items)
                {
                    ((RibbonItem)ribbonElement.Element2).Site = value;
                }
                state.IsRemoving = false;
            }
        }

        /// <summary>
        /// Gets or sets the item name.
        /// </summary>
        /// 
        /// <remarks><para>The name is also used for state preservation and will be used to store the element state.</para></remarks>
        [Browsable(false)]
        public string Name
        {
            get
            {
                // Without a site, the name is stored in state. With a site, the site's name is
                // used, and a value set through the setter is not what the getter returns.
                if (Site == null)
                {
                    return state.Label3;
                }
                return Site.Name;
            }
            set
            {
                state.Label3 = value;
            }
        }
        /// <summary>
        /// Indicates whether the Name property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the Name property should be persisted.</returns>
        protected bool ShouldSerializeName()
        {
            // The Name property and the ID property are serialized on opposite conditions, so
            // exactly one of them is persisted in any given mode.
            return owner == null || !owner.IsInDesignMode;
        }

        /// <summary>
        /// Gets or sets the item ID in persisted XML.
        /// deprecated
        /// </summary>
        /// 
        /// <remarks>
        /// In order to avoid any confusion with other IDs that could be assigned to the RibbonItem, 
        /// using this ID is obsolete; use the Name property instead.
        /// </remarks>
        [Browsable(false), EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public string ID
        {
            get
            {
                return state.Label3;
            }
            set
            {
                state.Label3 = value;
            }
        }
        /// <summary>
        /// Indicates whether the ID property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ID property should be persisted.</returns>
        protected bool ShouldSerializeID()
        {
            return owner != null && owner.IsInDesignMode;
        }

        /// <summary>
        /// Indicates whether the item can be added to the Quick Access Toolbar.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DefaultValue(true)]
        public virtual bool CanBeAddedToQat
        {
            get
            {
                return state.Resizable;
            }
            set
            {
                state.Resizable = value;
            }
        }

        /// <summary>
        /// Gets or sets the Font used by the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to null to not apply a new font. The font of the parent item or styling font of RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance"), Localizable(true), DefaultValue(null)]
        [C1Description("RibbonItem.Font", "The Font used by the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Font Font
        {
            get
            {
                return state.Font;
            }
            set
            {
                state.Font = value;
            }
        }

        /// <summary>
        /// Specifies whether the RibbonItem should use padding to avoid text clipping.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Inherit to use padding from the parent RibbonItem or RibbonElement.</para>
        /// </remarks>
        [C1Category("Appearance"), DefaultValue(FontPadding.Inherit)]
        [C1Description("RibbonItem.FontPadding", "Specifies whether the RibbonItem should use padding to avoid text clipping.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public FontPadding FontPadding
        {
            get
            {
                return state.Padding;
            }
            set
            {
                state.Padding = value;
            }
        }

        /// <summary>
        /// Gets or sets the Color used to display disabled text in the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Color.Transparent to not apply a new color. 
        /// The ForeColorDisabled of the parent RibbonItem or RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonItem.ForeColorDisabled", "The Color used to display disabled text in the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Color ForeColorDisabled
        {
            get
            {
                return state.BackColor;
            }
            set
            {
                state.BackColor = value;
            }
        }
        /// <summary>
        /// Indicates whether the ForeColorDisabled property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ForeColorDisabled property should be persisted.</returns>
        protected bool ShouldSerializeForeColorDisabled()
        {
            return ForeColorDisabled != Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorDisabled property to its default value.
        /// </summary>
        protected void ResetForeColorDisabled()
        {
            this.ForeColorDisabled = Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the Color used to display inner text in the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Color.Transparent to not apply a new color. 
        /// The ForeColorInner of the parent RibbonItem or RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonItem.ForeColorInner", "The Color used to display inner text in the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Color ForeColorInner
        {
            get
            {
                return state.BorderColor;
            }
            set
            {
                state.BorderColor = value;
            }
        }
        /// <summary>
        /// Indicates whether the ForeColorInner property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ForeColorInner property should be persisted.</returns>
        protected bool ShouldSerializeForeColorInner()
        {
            return ForeColorInner != Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorInner property to its default value.
        /// </summary>
        protected void ResetForeColorInner()
        {
            this.ForeColorInner = Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the Color used to display menu item text in the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Color.Transparent to not apply a new color. 
        /// The ForeColorMenuItem of the parent RibbonItem or RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonItem.ForeColorMenuItem", "The Color used to display menu item text in the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Color ForeColorMenuItem
        {
            get
            {
                return state.TextColor;
            }
            set
            {
                state.TextColor = value;
            }
        }
        /// <summary>
        /// Indicates whether the ForeColorMenuItem property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ForeColorMenuItem property should be persisted.</returns>
        protected bool ShouldSerializeForeColorMenuItem()
        {
            return ForeColorMenuItem != Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorMenuItem property to its default value.
        /// </summary>
        protected void ResetForeColorMenuItem()
        {
            this.ForeColorMenuItem = Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the Color used to display outer text in the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Color.Transparent to not apply a new color. 
        /// The ForeColorOuter of the parent RibbonItem or RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonItem.ForeColorOuter", "The Color used to display outer text in the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Color ForeColorOuter
        {
            get
            {
                return state.HoverColor;
            }
            set
            {
                state.HoverColor = value;
            }
        }
        /// <summary>
        /// Indicates whether the ForeColorOuter property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ForeColorOuter property should be persisted.</returns>
        protected bool ShouldSerializeForeColorOuter()
        {
            return ForeColorOuter != Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorOuter property to its default value.
        /// </summary>
        protected void ResetForeColorOuter()
        {
            this.ForeColorOuter = Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the Color used to display editable text in the RibbonItem.
        /// </summary>
        /// 
        /// <remarks>
        /// <para>Set to Color.Transparent to not apply a new color. 
        /// The ForeColorTextBox of the parent RibbonItem or RibbonElement will be used in such case.</para>
        /// </remarks>
        [C1Category("Appearance")]
        [C1Description("RibbonItem.ForeColorTextBox", "The Color used to display editable text in the RibbonItem.")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public Color ForeColorTextBox
        {
            get
            {
                return state.PressedColor;
            }
            set
            {
                state.PressedColor = value;
            }
        }
        /// <summary>
        /// Indicates whether the ForeColorTextBox property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ForeColorTextBox property should be persisted.</returns>
        protected bool ShouldSerializeForeColorTextBox()
        {
            return ForeColorTextBox != Color.Transparent;
        }

        /// <summary>
        /// Resets the ForeColorTextBox property to its default value.
        /// </summary>
        protected void ResetForeColorTextBox()
        {
            this.ForeColorTextBox = Color.Transparent;
        }

        /// <summary>
        /// Gets or sets the item description.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(""), Localizable(true)]
        [C1Description("RibbonItem.Description", "Gets or sets the description for this RibbonItem.")]
        public virtual string Description
        {
            get
            {
                return state.KeyTip;
            }
            set
            {
                state.KeyTip = value;
            }
        }

        /// <summary>
        /// Indicates if the image should be flipped horizontally in RightToLeft mode.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(false)]
        [C1Description("RibbonItem.FlipImageRtl", "Indicates if the image should be flipped horizontally in RightToLeft mode.")]
        public virtual bool FlipImageRtl
        {
            get
            {
                return state.IsCompact;
            }
            set
            {
                // The layout is refreshed only when the value actually changes, and only if the
                // item has a host.
                if (this.FlipImageRtl != value)
                {
                    state.IsCompact = value;
                    if (this.owner != null)
                    {
                        this.owner.OnLayoutUpdated(true, false);
                    }
                }
            }
        }

        /// <summary>
        /// Indicates if the image can be scaled in high-resolution applications.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(true)]
        [C1Description("RibbonItem.AllowImageScaling", "Indicates if the image can be scaled in high-resolution applications.")]
        public virtual bool AllowImageScaling
        {
            get
            {
                return state.ShowOnQat;
            }
            set
            {
                if (this.AllowImageScaling != value)
                {
                    state.ShowOnQat = value;
                    if (this.owner != null)
                    {
                        this.owner.OnLayoutUpdated(true, false);
                    }
                }
            }
        }

        /// <summary>
        /// Gets or sets the small image of the item.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(null)]
        [Editor("C1.Win.C1Ribbon.Design.SmallImageUITypeEditor", typeof(UITypeEditor))]
        [C1Description("RibbonItem.SmallImage", "Gets or sets the small image.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual Image SmallImage
        {
            get
            {
                return state.LargeImage;
            }
            set
            {
                // On elements without drop-down content, image values are silently ignored and the
                // getter keeps its old value.
                if (element.HasDropDownContent())
                {
                    state.LargeImage = value;
                }
            }
        }

        /// <summary>
        /// Gets the small image list.
        /// </summary>
        /// 
        /// <remarks><para>Ribbon root item (<see cref="C1Ribbon"/>) provides the SmallImageList. </para></remarks>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public ImageList SmallImageList
        {
            get
            {
                if (owner == null)
                {
                    return null;
                }
                return owner.InternalSmallImageList;
            }
        }

        /// <summary>
        /// Gets or sets the index of the small image in the SmallImageList.
        /// </summary>
        [Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)), DefaultValue(-1)]
        [RelatedImageList("SmallImageList"), TypeConverter(typeof(ImageIndexConverter)), Localizable(true)]
        [C1Category("Appearance"), C1Description("RibbonItem.SmallImageIndex", "The index of the small image in the SmallImageList.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual int SmallImageIndex
        {
            get
            {
                return state.LargeImageIndex;
            }
            set
            {
                if (element.HasDropDownContent())
                {
                    state.LargeImageIndex = value;
                }
            }
        }

        /// <summary>
        /// Gets or sets the small image key in the SmallImageList.
        /// </summary>
        [Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)), DefaultValue("")]
        [RelatedImageList("SmallImageList"), TypeConverter(typeof(ImageKeyConverter)), Localizable(true)]
        [C1Category("Appearance"), C1Description("RibbonItem.SmallImageKey", "The small image key in the SmallImageList.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual string SmallImageKey
        {
            get
            {
                return state.LargeImageKey;
            }
            set
            {
                // Null is stored as empty, so the getter never returns null because of this
                // setter.
                if (value == null)
                {
                    value = string.Empty;
                }
                if (element.HasDropDownContent())
                {
                    state.LargeImageKey = value;
                }
            }
        }

        /// <summary>
        /// Gets or sets the large image of the item.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(null)]
        [Editor("C1.Win.C1Ribbon.Design.LargeImageUITypeEditor", typeof(UITypeEditor))]
        [C1Description("RibbonItem.LargeImage", "Gets or sets the large image.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual Image LargeImage
        {
            get
            {
                return state.SmallImage;
            }
            set
            {
                // The large-image settings also need a collapsible element. Otherwise the set is
                // silently ignored.
                if (element.HasDropDownContent() && element.IsCollapsible())
                {
                    state.SmallImage = value;
                }
            }
        }

        /// <summary>
        /// Gets the large image list.
        /// </summary>
        /// <remarks>
        /// Ribbon root item (<see cref="C1Ribbon"/>) provides the LargeImageList.
        /// </remarks>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public ImageList LargeImageList
        {
            get
            {
                if (owner == null)
                {
                    return null;
                }
                return owner.InternalLargeImageList;
            }
        }


        /// <summary>
        /// Gets or sets the index of the large image in the LargeImageList.
        /// </summary>
        [Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)), DefaultValue(-1)]
        [RelatedImageList("LargeImageList"), TypeConverter(typeof(ImageIndexConverter)), Localizable(true)]
        [C1Category("Appearance"), C1Description("RibbonItem.LargeImageIndex", "The index of the large image in the LargeImageList.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual int LargeImageIndex
        {
            get
            {
                return state.SmallImageIndex;
            }
            set
            {
                if (element.HasDropDownContent() && element.IsCollapsible())
                {
                    state.SmallImageIndex = value;
                }
            }
        }

        /// <summary>
        /// Gets or sets the large image key in the LargeImageList.
        /// </summary>
        [Editor("System.Windows.Forms.Design.ImageIndexEditor, System.Design", typeof(UITypeEditor)), DefaultValue("")]
        [RelatedImageList("LargeImageList"), TypeConverter(typeof(ImageKeyConverter)), Localizable(true)]
        [C1Category("Appearance"), C1Description("RibbonItem.LargeImageKey", "The large image key in the LargeImageList.")]
        [RefreshProperties(RefreshProperties.Repaint)]
        public virtual string LargeImageKey
        {
            get
            {
                return state.SmallImageKey;
            }
            set
            {
                if (value == null)
                {
                    value = string.Empty;
                }
                if (element.HasDropDownContent() && element.IsCollapsible())
                {
                    state.SmallImageKey = value;
                }
            }
        }

        /// <summary>
        /// Specifies the position of text and image relative to each other.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(TextImageRelation.Automatic)]
        [C1Description("RibbonItem.TextImageRelation", "Specifies the position of text and image relative to each other.")]
        public virtual TextImageRelation TextImageRelation
        {
            get
            {
                return state.ImageRelation;
            }
            set
            {
                if (element.HasDropDownContent() && element.IsCollapsible())
                {
                    state.ImageRelation = value;
                }
            }
        }

        /// <summary>
        /// Imposes a restriction on sizing the item when it appears on a RibbonGroup.
        /// </summary>
        [C1Category("Appearance"), DefaultValue(SupportedGroupSizing.Any)]
        [C1Description("RibbonItem.SupportedGroupSizing", "Imposes a restriction on sizing the item when it appears on a RibbonGroup.")]
        public virtual SupportedGroupSizing SupportedGroupSizing
        {
            get
            {
                return state.GroupSizing;
            }
            set
            {
                state.GroupSizing = value;
            }
        }

        /// <summary>
        /// Gets or sets the tool tip string. 
        /// </summary>
        [C1Category("Behavior"), Localizable(true), Editor("C1.Win.C1Ribbon.Design.ToolTipEditor", typeof(UITypeEditor))]
        [C1Description("RibbonItem.ToolTip", "Gets or sets the ToolTip string.")]
        public virtual string ToolTip
        {
            get
            {
                return state.ToolTip;
            }
            set
            {
                state.ToolTip = value;
            }
        }
        /// <summary>
        /// Indicates whether the ToolTip property should be persisted.
        /// </summary>
        /// <returns>A value indicating whether the ToolTip property should be persisted.</returns>
        protected bool ShouldSerializeToolTip()
        {
            return !string.IsNullOrEmpty(this.ToolTip);
        }
        /// <summary>
        /// Resets the ToolTip property to its default value.
        /// </summary>
        protected void ResetToolTip()
        {
            this.ToolTip = string.Empty;
        }

        /// <summary>
        /// Gets or sets whether this item is in the enabled state. 
        /// </summary>
        [C1Category("Behavior"), DefaultValue(true)]
        [C1Description("RibbonItem.Enabled", "Gets or sets whether this RibbonItem is enabled.")]
        public virtual bool Enabled
        {
            get
            {
                return state.Enabled;
            }
            set
            {
                state.Enabled = value;
                // When the item is inert, the host is not invalidated. This covers no owner,
                // design mode, and a detached or disposed item. The cast assumes the owner is a
                // Control.
                if (!IsInert)
                {
                    ((Control)owner).Invalidate();
                }
            }
        }

        /// <summary>
        /// Gets or sets whether this item is visible.
        /// </summary>
        [C1Category("Behavior"), DefaultValue(true)]
        [C1Description("RibbonItem.Visible", "Gets or sets whether this RibbonItem is visible.")]
        public virtual bool Visible
        {
            get
            {
                return state.ShowCaption;
            }
            set
            {
                if (this.Visible != value)
                {
                    state.ShowCaption = value;
                    this.OnEffectiveVisibleChanged();
                }
            }
        }
        /// <summary>
        /// Syncs state.IsActive with the effective visibility. Only when that changes does it
        /// release the items of all three child collections and then apply the new value.
        /// </summary>
        private void OnEffectiveVisibleChanged()
        {
            bool effectiveVisible = ((IRibbonElement)this).IsSelected;
            if (state.IsActive != effectiveVisible)
            {
                RibbonItemCollectionBase ownerCollection = this.GetItemCollection(ItemCollectionKind.Primary);
                if (ownerCollection != null)
                {
                    ownerCollection.ReleaseAllItems();
                }
                ownerCollection = this.GetItemCollection(ItemCollectionKind.Secondary);
                if (ownerCollection != null)
                {
                    ownerCollection.ReleaseAllItems();
                }
                ownerCollection = this.GetItemCollection(ItemCollectionKind.Tertiary);
                if (ownerCollection != null)
                {
                    ownerCollection.ReleaseAllItems();
                }
                state.SetActive(effectiveVisible);
            }
        }

        /// <summary>
        /// Gets or sets an object that contains data about the item.
        /// </summary>
        [C1Category("Data"), DefaultValue(null)]
        [C1Description("RibbonItem.Tag", "User-defined data associated with the RibbonItem.")]
        [TypeConverter(typeof(StringConverter))]
        public object Tag
        {
            get
            {
                return state.Tag;
            }
            set
            {
                state.Tag = value;
            }
        }

        /// <summary>
        /// Gets the control that contains this item.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Control OwnerControl
        {
            get
            {
                return owner as Control;
            }
        }

        /// <summary>
        /// Gets the ribbon that contains this item.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public C1Ribbon Ribbon
        {
            get
            {
                return owner as C1Ribbon;
            }
        }

        /// <summary>
        /// Gets the status bar that contains this item.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public C1StatusBar StatusBar
        {
            get
            {
                return owner as C1StatusBar;
            }
        }
        /// <summary>
        /// Gets the parent collection of this item.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object Parent
        {
            get
            {
                return parentContainer;
            }
        }

        /// <summary>
        /// Gets the collection that contains this item.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonItemCollectionBase OwnerCollection
        {
            get
            {
                return this.collectionRef;
            }
        }

        /// <summary>
        /// Gets the tab that this item belongs to.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonTab Tab
        {
            get
            {
                // This goes through Group, so it can return the tab of the displayed element
                // rather than that of the logical parent. GroupTab uses the logical parent only.
                RibbonGroup group = this.Group;
                if (group != null)
                {
                    return group.ParentTab;
                }
                return null;
            }
        }

        internal RibbonTab GroupTab
        {
            get
            {
                RibbonGroup groupDirectlyInLogicalTree = this.ParentGroup;
                if (groupDirectlyInLogicalTree != null)
                {
                    return groupDirectlyInLogicalTree.ParentTab;
                }
                return null;
            }
        }

        /// <summary>
        /// Gets the group that this item belongs to.
        /// </summary>
        /// <remarks>
        /// We will first look for group from the element tree, because a DataItem may have multiple owner controls, 
        /// and the actually displayed one is the element in the element tree. E.g., toolbar button, toolbar gallery items, etc
        /// </remarks>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonGroup Group
        {
            get
            {
                if (state != null)
                {
                    // Each displayed element's ancestors are walked. The group kept is the
                    // outermost group above the element. A QAT ancestor discards the result, so an
                    // item shown only on the QAT falls back to ParentGroup.
                    foreach (RibbonElement ribbonElement in state.items)
                    {
                        RibbonGroup result = null;
                        for (IRibbonElement parentElement = ribbonElement.Element2.Parent2; parentElement != null; parentElement = parentElement.Parent2)
                        {
                            if (parentElement is RibbonGroup)
                            {
                                result = (RibbonGroup)parentElement;
                            }
                            if (parentElement is RibbonQat)
                            {
                                result = null;
                                break;
                            }
                        }
                        if (result != null)
                        {
                            return result;
                        }
                    }
                }
                return this.ParentGroup;
            }
        }

        internal RibbonGroup ParentGroup
        {
            get
            {
                RibbonGroup ribbonGroup = null;
                // This returns the nearest group among the logical parents, or null if there is
                // none.
                for (IRibbonElement parentElement = parentContainer; parentElement != null; parentElement = parentElement.Parent2)
                {
                    ribbonGroup = (parentElement as RibbonGroup);
                    if (ribbonGroup != null)
                    {
                        break;
                    }
                }
                return ribbonGroup;
            }
        }

        /// <summary>
        /// This event fires when the mouse enters the item. 
        /// </summary>
        [C1Category("Mouse"), C1Description("RibbonItem.MouseEnter", "Fires when the mouse enters the item.")]
        public event EventHandler MouseEnter
        {
            add
            {
                // This throws if state is null, which is the case after Dispose. Removal, by
                // contrast, is tolerated after Dispose.
                state.MouseEntered += value;
            }
            remove
            {
                if (state != null)
                {
                    state.MouseEntered -= value;
                }
            }
        }

        /// <summary>
        /// Raises the <see cref="MouseEnter"/> event.
        /// </summary>
        /// <param name="e">An <see cref="EventArgs"/> that contains the event data.</param>
        protected virtual void OnMouseEnter(EventArgs e)
        {
            EventHandler eventHandler = state.GetEnterHandler();
            if (eventHandler != null)
            {
                eventHandler(this, e);
            }
        }

        /// <summary>
        /// This method is called when the mouse enters the item. 
        /// </summary>
        internal void RaiseMouseEnter()
        {
            // Mouse events on a disposed item are dropped. The item's own handlers run before the
            // owner is notified.
            if (!IsDisposed)
            {
                OnMouseEnter(EventArgs.Empty);
                this.NotifyOwner(RibbonEventType.MouseEnter);
            }
        }

        /// <summary>
        /// This event fires when the mouse leaves the item. 
        /// </summary>
        [C1Category("Mouse"), C1Description("RibbonItem.MouseLeave", "Fires when the mouse leaves the item.")]
        public event EventHandler MouseLeave
        {
            add
            {
                state.MouseLeft += value;
            }
            remove
            {
                if (state != null)
                {
                    state.MouseLeft -= value;
                }
            }
        }

        /// <summary>
        /// Raises the <see cref="MouseLeave"/> event.
        /// </summary>
        /// <param name="e">An <see cref="EventArgs"/> that contains the event data.</param>
        protected virtual void OnMouseLeave(EventArgs e)
        {
            EventHandler eventHandler = state.GetLeaveHandler();
            if (eventHandler != null)
            {
                eventHandler(this, e);
            }
        }

        /// <summary>
        /// This method is called when the mouse leaves the item. 
        /// </summary>
        internal void ContainerRef()
        {
            // This is the mouse-leave counterpart of RaiseMouseEnter, with the same order and the
            // same disposed check.
            if (!IsDisposed)
            {
                OnMouseLeave(EventArgs.Empty);
                this.NotifyOwner(RibbonEventType.MouseLeave);
            }
        }

        /// <summary>
        /// The element wraps and gives access to most UI parts in the item.
        /// Intended primarily for internal use.
        /// </summary>
        internal RibbonElement Elem
        {
            get
            {
                return element;
            }
        }

        /// <summary>
        /// The data item wraps and gives access to the parts of the items that are similar inside different elements.
        /// Intended primarily for internal use.
        /// </summary>
        internal RibbonItemGroup StateValue
        {
            get
            {
                return state;
            }
        }

        /// <summary>
        /// An inert item does not notify or invalidate its owner.
        /// </summary>
        internal bool IsInert
        {
            get
            {
                return this.owner == null || this.owner.IsDesignMode || detached || disposed;
            }
        }

        /// <summary>
        /// MemberwiseClone copies the field references, so the copy's links to the parent,
        /// collection and owner are cleared first. InitializeStorage then gives the copy its own
        /// element and state, and the source settings are applied onto the new element.
        /// </summary>
        internal virtual RibbonItem Clone()
        {
            RibbonItem ribbonItem = (RibbonItem)base.MemberwiseClone();
            ribbonItem.parentContainer = null;
            ribbonItem.collectionRef = null;
            ribbonItem.owner = null;
            ribbonItem.disposed = false;
            ribbonItem.InitializeStorage();
            // Settings are applied before InitializeDefaults and before OnCloned, so subclasses
            // see the copied values and can adjust them.
            state.ApplySettings(ribbonItem.element);
            ribbonItem.InitializeDefaults();
            ribbonItem.OnCloned(this);
            if (Site != null)
            {
                // IsRemoving stops the copy's Site setter from spreading the site to the source's
                // other elements.
                state.IsRemoving = true;
                ribbonItem.Site = Site;
                state.IsRemoving = false;
            }
            return ribbonItem;
        }

        internal void ApplyDefaultImage(RibbonItemCollection dummyContainer)
        {
            IRibbonElement ownerElement = dummyContainer.Owner;
            if (ownerElement != null)
            {
                // Items in the application menu's primary collection, and items whose container
                // sits directly under that menu (except list items), get a large default image.
                // All other items get a small one.
                if ((ownerElement is RibbonApplicationMenu && dummyContainer.Kind == ItemCollectionKind.Primary) || (!(ownerElement is RibbonListItem) && ownerElement.Parent2 is RibbonApplicationMenu))
                {
                    this.LargeImage = ImageResources.OtherOptionsImage;
                    return;
                }
            }
            this.SmallImage = ImageResources.DefaultItemImage;
        }

        /// <summary>
        /// Host events are sent only for live, run-time items that have an owner.
        /// </summary>
        internal void NotifyOwner(RibbonEventType eventType)
        {
            if (!IsInert)
            {
                owner.ProcessItemEvent(this, eventType);
            }
        }

        IContainer IRibbonElement.Components
        {
            get
            {
                return base.Container;
            }
        }
    }
}
