/*
 * Serves as the shared base for ribbon items that own a drop-down list of child items, kept in
 * ItemStore, which is created as a drop-down kind collection by InitializeDefaults.
 * InitializeEvents builds the state object around the drop-down element, and the public DropDown
 * and DropDownClosed events are stored on that state object's MouseEntered and MouseLeft. Custom
 * XML loading and saving handle this item's own data first and then recurse into each child in
 * collection order. DroppedDown reads and writes the popup flag of the element host.
 */
using System;
using System.Xml;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;

namespace C1.Win.C1Ribbon
{
    #region RibbonDropDownBase

    /// <summary>
    /// Represents the base class for drop-down ribbon elements.
    /// </summary>
    public abstract partial class RibbonDropDownBase : RibbonItem
    {
        #region Fields

        // ** fields
        internal RibbonItemCollectionBase ItemStore;

        #endregion Fields

        #region Constructors

        // ** ctor
        /// <summary>
        /// Creates a new drop-down ribbon element.
        /// </summary>
        public RibbonDropDownBase()
        {
        }

        #endregion Constructors

        #region Methods

        internal override void InitializeEvents()
        {
            // The state object wraps the element host, so the element must already exist when this
            // runs; StateHost later casts it back.
            state = new RibbonDropDownBase2(ElementHost);
        }

        internal override void InitializeDefaults()
        {
            ItemStore = new RibbonItemCollection(this, ItemCollectionKind.DropDown);
        }

        internal override void ReleaseResources()
        {
            ItemStore.DisposeItems();
        }

        internal override void OnFloatieHostChanged(ChangeNotifier notifier)
        {
            // Children are told about the new floatie host before they are disposed below.
            foreach (RibbonItem item in ItemStore)
            {
                item.OnFloatieHostChanged(notifier);
            }

            PropertyDescriptor property = TypeDescriptor.GetProperties(this).Find("Items", false);

            // Disposal of the children is bracketed by Changing and Changed calls for the Items
            // property, found by name through TypeDescriptor.
            notifier.Changing(this, property);
            ItemStore.DisposeItems();
            notifier.Changed(this, property);
        }

        internal override void OnCloned(RibbonItem source)
        {
            // The cast requires the source to be a RibbonDropDownBase; any other type throws
            // InvalidCastException.
            foreach (RibbonItem srcItem in ((RibbonDropDownBase)source).Items)
            {
                RibbonItem newItem = srcItem.Clone();

                // Items whose Clone returns null are skipped, so the copy can hold fewer items
                // than the source.
                if (newItem != null)
                {
                    ItemStore.AddSilently(newItem);
                }
            }
        }

        internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind location)
        {
            // Only the drop-down location has a collection; any other location yields null.
            if (location == ItemCollectionKind.DropDown)
            {
                return ItemStore;
            }

            return null;
        }

        internal override ElementList GetElements(ItemCollectionKind location)
        {
            // Unlike GetItemCollection, this does not filter by location and hands any location to
            // the element host's lookup.
            return ElementHost.Elements.GetElementList(location);
        }

        internal override Type[] GetItemTypes(ItemCollectionKind location)
        {
            if (location == ItemCollectionKind.DropDown)
            {
                // Returns a new array on each call, so callers may change it freely.
                return new Type[]
                {
                    typeof(RibbonButton),
                    typeof(RibbonColorPicker),
                    typeof(RibbonColorPickerItem),
                    typeof(RibbonComboBox),
                    typeof(RibbonGallery),
                    typeof(RibbonLabel),
                    typeof(RibbonMenu),
                    typeof(RibbonSeparator),
                    typeof(RibbonSplitButton),
                    typeof(RibbonToggleButton),
                };
            }

            return null;
        }

        internal override bool CanAccept(IRibbonElement element, ItemCollectionKind location)
        {
            if (location == ItemCollectionKind.DropDown)
            {
                // Acceptance depends on the element's Children kind; any kind not listed, or any
                // other location, returns false.
                switch (element.Children)
                {
                    case ItemKind.Button:
                    case ItemKind.CheckBox:
                    case ItemKind.ColorPicker:
                    case ItemKind.ColorPickerItem:
                    case ItemKind.ComboBox:
                    case ItemKind.Gallery:
                    case ItemKind.Label:
                    case ItemKind.Menu:
                    case ItemKind.Separator:
                    case ItemKind.SplitButton:
                    case ItemKind.TextBox:
                    case ItemKind.ToggleButton:
                        return true;
                }
            }

            return false;
        }

        // inherited documenation
        internal override void LoadCustomXml(XmlNode node, RibbonHost context)
        {
            // This item's own data is read first: base settings, then the ReadAttributes hook,
            // then image settings.
            LoadFromXml(node);
            ReadAttributes(node);
            LoadImageSettings(node);

            // Existing children are disposed before reading, so loading replaces the items instead
            // of adding to them.
            ItemStore.ClearAndDisposeItems();
            foreach (XmlNode child in node.ChildNodes)
            {
                // Only element nodes become items; text, whitespace and comment nodes are ignored.
                if (child.NodeType == XmlNodeType.Element)
                {
                    RibbonItem ribbonItem = RibbonItem.CreateFromXml(child, context);
                    // The item is added to the collection before its own LoadCustomXml runs, and
                    // the deserialized notice is raised only after its content has loaded.
                    ItemStore.Add(ribbonItem);
                    ribbonItem.LoadCustomXml(child, context);
                    context.OnItemDeserialized(new ItemDeserializedEventArgs(ribbonItem));
                }
            }
        }

        /// <summary>
        /// Empty hook that derived classes override to read their extra attributes between the base
        /// data and the image settings.
        /// </summary>
        internal virtual void ReadAttributes(XmlNode node)
        {
        }

        // inherited documenation
        internal override void SaveCustomXml(XmlWriter writer)
        {
            // Writes in the same order LoadCustomXml reads: base data, extra attributes, image
            // settings, then the children in collection order.
            SaveToXml(writer);
            WriteAttributes(writer);
            SaveImageSettings(writer);

            foreach (RibbonItem item in ItemStore)
            {
                item.SaveCustomXml(writer);
            }
        }

        /// <summary>
        /// Empty hook matching ReadAttributes, for extra attributes that derived classes write.
        /// </summary>
        internal virtual void WriteAttributes(XmlWriter writer)
        {
        }

        #endregion Methods

        #region Properties

        // ** properties

        /// <summary>
        /// Gets the collection of items in the drop-down portion of this <see cref="RibbonDropDownBase"/>.
        /// </summary>
        [C1Category("Behavior")]
        [C1Description("RibbonDropDownBase.Items", "Gets the collection of items in the drop-down portion of this RibbonDropDownBase.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RibbonItemCollection Items
        {
            get { return (RibbonItemCollection)ItemStore; }
        }

        /// <summary>
        /// Indicates whether the <see cref="Items"/> collection should be serialized.
        /// </summary>
        protected virtual bool ShouldSerializeItems()
        {
            // An empty list is left out of designer serialization.
            return ItemStore.Count > 0;
        }

        /// <summary>
        /// Gets or sets a value indicating whether the drop-down portion of the element
        /// is visible.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool DroppedDown
        {
            // Only forwards to the element host, so nothing is stored here and it is hidden from
            // the designer.
            get { return ElementHost.IsPopupOpen; }
            set { ElementHost.IsPopupOpen = value; }
        }

        #endregion Properties

        #region Events

        /// <summary>
        /// Occurs when the drop-down portion of this element is shown.
        /// </summary>
        [C1Category("Drop-Down", "Drop-Down")]
        [C1Description("RibbonDropDownBase.DropDown", "Occurs when the drop-down portion of this element is shown.")]
        public event EventHandler DropDown
        {
            // The handler is kept in the state object's MouseEntered slot; adding needs
            // InitializeEvents to have run, while removing tolerates a null StateHost.
            add { StateHost.MouseEntered += value; }
            remove
            {
                if (StateHost != null)
                    StateHost.MouseEntered -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="DropDown"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnDropDown(EventArgs e)
        {
            // The handler is read from the state object rather than a field of this class.
            EventHandler eh = StateHost.GetDropDownHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void Detach()
        {
            // Nothing is raised once the item is disposed; otherwise handlers run before the owner
            // receives the DropDown notice.
            if (IsDisposed == false)
            {
                OnDropDown(EventArgs.Empty);
                NotifyOwner(RibbonEventType.DropDown);
            }
        }

        /// <summary>
        /// Indicates that the drop-down portion of this element has closed.
        /// </summary>
        [C1Category("Drop-Down", "Drop-Down")]
        [C1Description("RibbonDropDownBase.DropDownClosed", "Indicates that the drop-down portion of this element has closed.")]
        public event EventHandler DropDownClosed
        {
            // Stored in the state object's MouseLeft slot; as with DropDown, only removal checks
            // StateHost for null.
            add { StateHost.MouseLeft += value; }
            remove
            {
                if (StateHost != null)
                    StateHost.MouseLeft -= value;
            }
        }

        /// <summary>
        /// Raises the <see cref="DropDownClosed"/> event.
        /// </summary>
        /// <param name="e">An <see cref="System.EventArgs"/> that contains the event data.</param>
        protected virtual void OnDropDownClosed(EventArgs e)
        {
            EventHandler eh = StateHost.GetDropDownClosedHandler();
            if (eh != null)
                eh(this, e);
        }

        internal void RaiseDropDownClosed()
        {
            if (IsDisposed == false)
            {
                // On a live item, the event handlers run first and the owner is notified second.
                OnDropDownClosed(EventArgs.Empty);
                NotifyOwner(RibbonEventType.DropDownClosed);
            }
        }

        // ** private

        #endregion Events
        internal DropDownElementBase ElementHost
        {
            // Casts the base element, so the element must be a DropDownElementBase or this throws.
            get { return (DropDownElementBase)element; }
        }

        internal RibbonDropDownBase2 StateHost
        {
            // Casts the state object that InitializeEvents set; null until that call.
            get { return (RibbonDropDownBase2)state; }
        }
    }

    #endregion
}
