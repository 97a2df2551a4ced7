/*
 * Implements a contextual tab group component that owns a collection of ribbon tabs and a visual
 * group element. It keeps the element's visibility, the ribbon's selected tab and the host's
 * floatie registration in step with its own state. Most public appearance properties read and
 * write straight through to the group element. Attaching to a host goes through
 * SetOwnerCollection, which swaps the notifier registration and hands the host to the tab
 * collection; AddItemsTo and Dispose route through it or undo it. ReadXml and WriteXml round-trip
 * the group as a "tabGroup" element with attributes followed by one child element per tab.
 */
using C1.Framework;
using C1.Win.C1Ribbon.Design;
using C1.Win.C1Ribbon.Localization;
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Globalization;
using System.Xml;

namespace C1.Win.C1Ribbon
{
    [DesignTimeVisible(false)]
	[ToolboxItem(false)]
	[Designer(typeof(RibbonTabGroupDesigner))]
	public partial class RibbonContextualTabGroup : Component, IRibbonElement
    {
        /// <summary>
        /// Visual element for the group caption. Text, Color, Font, ForeColor, ToolTip, Clickable
        /// and Visible are stored on it rather than in fields here.
        /// </summary>
        private ContextualTabGroupElement groupElement;
        private RibbonTabCollection tabCollection;
        /// <summary>
        /// Current host. It is null until SetOwnerCollection assigns one, and is cleared again when
        /// AddItemsTo is called with no parent; IsInactive treats null as inactive.
        /// </summary>
        private RibbonHost host;
        /// <summary>
        /// Owner collection recorded by AddItemsTo and exposed as OwnerCollection.
        /// </summary>
        private RibbonTabGroupCollection collection;
        private object dataTag;
        /// <summary>
        /// Set on the first Dispose call, whether or not disposing is true.
        /// </summary>
        private bool isDisposed;
        /// <summary>
        /// Guards DetachFromRibbon so the notifier removal and tab disposal happen at most once.
        /// </summary>
        private bool detached;

		public RibbonContextualTabGroup() 
			: this(string.Empty)
		{}

        /// <summary>
        /// Backing value for Name when the component is not sited. It is never null, since the
        /// setter maps null to an empty string.
        /// </summary>
        private string name = string.Empty;

        public RibbonContextualTabGroup(string text)
		{
			// The tab collection and element are created before Text is assigned because the Text
			// setter writes to groupElement.
			tabCollection = new RibbonTabCollection(this);
            groupElement = new ContextualTabGroupElement(this);
			Text = text;
		}

        /// <summary>
        /// Unregisters the group element from the host's change notifier and disposes every tab.
        /// Later calls do nothing because detached stays true.
        /// </summary>
        internal void DetachFromRibbon()
        {
            if (!detached)
            {
                if (host != null)
                {
                    ChangeNotifier notifier = host.ChangeNotifier;
                    if (notifier != null)
                    {
                        notifier.RemoveFloatieOwner(groupElement);
                    }
                }
                tabCollection.ClearAndDisposeTabs();
                detached = true;
            }
        }

        /// <summary>
        /// Detaching runs only for explicit disposal. After base disposal, the first call removes
        /// the group from its ribbon's ContextualTabGroups when disposing is true and the host is a
        /// C1Ribbon. isDisposed is then set even when disposing is false.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            { 
                DetachFromRibbon();
            }            
            base.Dispose(disposing);

            if (!isDisposed)
            {
                if (disposing && host is C1Ribbon)
                {
                    RibbonTabGroupCollection contextualTabGroups = ((C1Ribbon)host).ContextualTabGroups;
                    // Removal is skipped when the ribbon has no contextual tab group collection or
                    // that collection is empty.
                    if (contextualTabGroups != null && contextualTabGroups.Count > 0)
                    {
                        contextualTabGroups.Remove(this);
                    }
                }
                isDisposed = true;
            }
        }

        internal void ResetText()
        {
            Text = Localization.Strings.MiscStrings.TabGroup;
        }

        bool IRibbonElement.IsVisible
        {
            get
            {
                return IsInactive;
            }
        }
        
        string IRibbonElement.Caption
        {
            get
            {
                return Name;
            }
        }

        RibbonHost IRibbonElement.Renderer
        {
            get
            {
                return host;
            }
            // Assigning the renderer goes through SetOwnerCollection, so a null value leaves the
            // current host unchanged.
            set
            {
                SetOwnerCollection(value);
            }
        }

        bool IRibbonElement.IsSelected
        {
            get
            {
                return Visible;
            }
        }
        
        void IRibbonElement.Refresh()
        {
            ChangeVisibility();
        }

        IRibbonElement IRibbonElement.Parent2
        {
            get
            {
                return (IRibbonElement)host;
            }
        }
        
        /// <summary>
        /// Records the owner collection, then either adopts the parent's renderer as host or, with
        /// no parent, drops the floatie registration and clears the host. ChangeVisibility runs
        /// last so the element state matches the new attachment.
        /// </summary>
        void IRibbonElement.AddItemsTo(IRibbonElement parent, CollectionBase ownerCollection)
        {
            RibbonTabGroupCollection tabGroupCollection = (RibbonTabGroupCollection)ownerCollection;
            collection = tabGroupCollection;
            if (parent != null)
            {
                SetOwnerCollection(parent.Renderer);
            }
            else if (host != null)
            {
                ChangeNotifier notifier = host.ChangeNotifier;
                if (notifier != null)
                {
                    notifier.RemoveFloatieOwner(groupElement);
                }
                host = null;
            }
            ChangeVisibility();
        }
        
        ItemKind IRibbonElement.Children
        {
            get
            {
                return ItemKind.ContextualTabGroup;
            }
        }
        
        Element IRibbonElement.Surface
        {
            get
            {
                return groupElement;
            }
        }

        string IRibbonElement.Tooltip
        {
            get
            {
                return Text;
            }
        }
        
        Font IRibbonElement.Font
        {
            get
            {
                return null;
            }
        }

        FontPadding IRibbonElement.FontPadding
        {
            get
            {
                return FontPadding.Inherit;
            }
        }

        Color IRibbonElement.ForeColorDisabled
        {
            get
            {
                return System.Drawing.Color.Transparent;
            }
        }

        Color IRibbonElement.ForeColorInner
        {
            get
            {
                return System.Drawing.Color.Transparent;
            }
        }

        Color IRibbonElement.ForeColorMenuItem
        {
            get
            {
                return System.Drawing.Color.Transparent;
            }
        }

        Color IRibbonElement.ForeColorOuter
        {
            get
            {
                return System.Drawing.Color.Transparent;
            }
        }

        Color IRibbonElement.ForeColorTextBox
        {
            get
            {
                return System.Drawing.Color.Transparent;
            }
        }

        RibbonItemCollectionBase IRibbonElement.GetItemCollection(ItemCollectionKind a)
        {
            return null;
        }

        ElementList IRibbonElement.GetElements(ItemCollectionKind a)
        {
            return null;
        }

        Type[] IRibbonElement.GetItemTypes(ItemCollectionKind a)
        {
            return null;
        }

        bool IRibbonElement.CanAccept(IRibbonElement a, ItemCollectionKind b)
        {
            return false;
        }
        
        string IRibbonElement.GetItemName(ItemCollectionKind a)
        {
            return null;
        }

        /// <summary>
        /// Moves the group to a new host. A null host is ignored and the same host returns early.
        /// Otherwise the old notifier loses the group element, the new notifier registers the whole
        /// group as a tab group floatie owner, and the tabs receive the new host.
        /// </summary>
        private void SetOwnerCollection(RibbonHost host)
        {
            if (host != null)
            {
                if (this.host != null)
                {
                    if (this.host == host)
                    {
                        return;
                    }
                    ChangeNotifier notifier = this.host.ChangeNotifier;
                    if (notifier != null)
                    {
                        notifier.RemoveFloatieOwner(groupElement);
                    }
                }
                this.host = host;
                ChangeNotifier notifier2 = host.ChangeNotifier;
                if (notifier2 != null)
                {
                    notifier2.AddTabGroupFloatieOwner(this);
                }
                tabCollection.SetRibbon(this.host);
            }
        }

        /// <summary>
        /// Restores the group from a "tabGroup" node written by WriteXml. Absent attributes fall
        /// back to the defaults WriteXml leaves out, so a missing color gives Orange and a missing
        /// clickable or visible gives true.
        /// </summary>
        internal void ReadXml(XmlNode xmlNode, RibbonHost rdes)
        {
            Text = XmlUtil.Read(xmlNode, "text", string.Empty);

            string text = XmlUtil.Read(xmlNode, "tag", string.Empty);
            // An empty tag attribute leaves the current Tag untouched instead of clearing it.
            if (text.Length > 0)
            {
                Tag = text;
            }

            text = XmlUtil.Read(xmlNode, "color", string.Empty);
            if (text.Length > 0)
            {
                // Enum.Parse with this overload is case-sensitive and throws for a name that is
                // not a ContextualTabColor member.
                Color = (ContextualTabColor)Enum.Parse(typeof(ContextualTabColor), text);
            }
            else
            {
                Color = ContextualTabColor.Orange;
            }

            text = XmlUtil.Read(xmlNode, "font", string.Empty);
            if (text.Length == 0)
            {
                Font = null;
            }
            else
            {
                // The invariant culture matches the one WriteXml uses, so the font string reads
                // back the same under any machine locale.
                TypeConverter converter = TypeDescriptor.GetConverter(typeof(Font));
                Font = (Font)converter.ConvertFromString(null, CultureInfo.InvariantCulture, text);
            }

            text = XmlUtil.Read(xmlNode, "foreColor0x", string.Empty);
            // The hexadecimal foreColor0x attribute takes precedence. int.Parse with
            // AllowHexSpecifier reads eight digits as a 32-bit two's-complement value, so
            // "FFFF0000" becomes -65536, the same int ToArgb produced when writing.
            if (text.Length > 0)
            {
                ForeColor = RibbonColorPalette.ToColor(int.Parse(text, NumberStyles.AllowHexSpecifier));
            }
            else
            {
                // Falls back to a decimal foreColor attribute, which WriteXml itself never emits.
                text = XmlUtil.Read(xmlNode, "foreColor", string.Empty);
                if (text.Length > 0)
                {
                    ForeColor = RibbonColorPalette.ToColor(int.Parse(text));
                }
                else
                {
                    // With neither attribute present, the text color returns to Transparent, the
                    // value ShouldSerializeForeColor treats as unset.
                    ResetForeColor();
                }
            }

            Clickable = XmlUtil.Read(xmlNode, "clickable", true);
            Visible = XmlUtil.Read(xmlNode, "visible", true);
            ToolTip = XmlUtil.Read(xmlNode, "toolTip", string.Empty);

            // Existing tabs are disposed, not just removed, before the node's tabs replace them.
            // SelectNodes("tab") finds only direct tab children.
            tabCollection.ClearAndDisposeTabs();
            XmlNodeList tabNodes = xmlNode.SelectNodes("tab");
            foreach (XmlNode tabNode in tabNodes)
            {
                RibbonTab ribbonTab = new RibbonTab();
                // Each tab gets its Name from the id attribute and joins this group's collection
                // before its own ReadXml reads the rest of the node.
                ribbonTab.Name = XmlUtil.Read(tabNode, "id", string.Empty);
                tabCollection.Add(ribbonTab);
                ribbonTab.ReadXml(tabNode, rdes);
            }

            // The deserialized notification is sent after all tabs exist, so handlers see the
            // complete group.
            rdes.SendTabGroupDeserialized(new TabGroupDeserializedEventArgs(this));
        }

        /// <summary>
        /// Writes attributes first and tab child elements last, since XmlWriter requires attributes
        /// before any child content.
        /// </summary>
        internal void WriteXml(XmlWriter xmlWriter)
        {
            xmlWriter.WriteStartElement("tabGroup");

            // Each XmlUtil.Write call is passed the same default value that ReadXml falls back to
            // for that attribute.
            XmlUtil.Write(xmlWriter, "id", Name, string.Empty);
            XmlUtil.Write(xmlWriter, "text", Text, string.Empty);

            // Only a string Tag is written; any other object is dropped from the output.
            if (Tag is string)
            {
                XmlUtil.Write(xmlWriter, "tag", (string)Tag, string.Empty);
            }
            // Orange is left out because ReadXml restores Orange when the attribute is missing.
            if (Color != ContextualTabColor.Orange)
            {
                xmlWriter.WriteAttributeString("color", Color.ToString());
            }

            if (Font != null)
            {
                TypeConverter converter = TypeDescriptor.GetConverter(typeof(Font));
                string text = converter.ConvertToString(null, CultureInfo.InvariantCulture, Font);
                xmlWriter.WriteAttributeString("font", text);
            }

            if (ShouldSerializeForeColor())
            {
                // ToArgb packs alpha, red, green and blue into one int, and X8 pads it to eight
                // hex digits, so opaque red is written as FFFF0000.
                xmlWriter.WriteAttributeString("foreColor0x", ForeColor.ToArgb().ToString("X8"));
            }

            XmlUtil.Write(xmlWriter, "clickable", Clickable, true);
            XmlUtil.Write(xmlWriter, "visible", Visible, true);
            XmlUtil.Write(xmlWriter, "toolTip", ToolTip, string.Empty);

            foreach (RibbonTab tab in tabCollection)
            {
                tab.WriteXml(xmlWriter);
            }

            xmlWriter.WriteEndElement();
        }

        #region Public

        #region Properties

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public bool IsDisposed
        {
            get { return isDisposed; }
        }

        [Browsable(false)]
        public string Name
        {
            // A sited component reports its designer site name; the stored name is used only when
            // there is no site.
            get
            {
                if (Site == null)
                {
                    return name;
                }
                return Site.Name;
            }
            set
            {
                name = (value == null ? string.Empty : value);
            }
        }

        /// <summary>
        /// Exactly one of ShouldSerializeName and ShouldSerializeID is true: Name is serialized
        /// unless a host requests serialization by id.
        /// </summary>
        protected bool ShouldSerializeName()
        {
            return host == null || !host.SerializeById;
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string ID
        {
            // Unlike Name, ID returns the stored value and ignores any site name.
            get
            {
                return name;
            }
            set
            {
                Name = value;
            }
        }

        protected bool ShouldSerializeID()
        {
            return host != null && host.SerializeById;
        }

        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonContextualTabGroup.Text", "The caption text for the contextual tab group.")]
        [DefaultValue("")]
        [Localizable(true)]
        public string Text
        {
            get
            {
                return groupElement.Text;
            }
            set
            {
                groupElement.Text = value;
            }
        }

        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonContextualTabGroup.Color", "The color of the contextual tab group.")]
        [DefaultValue(ContextualTabColor.Orange)]
        public ContextualTabColor Color
        {
            // Maps the element's RibbonTabColor to the public enum; any value without its own case
            // reads as Yellow.
            get
            {
                switch (groupElement.TabColor)
                {
                    case RibbonTabColor.Blue:
                        return ContextualTabColor.Blue;
                    case RibbonTabColor.Cyan:
                        return ContextualTabColor.Cyan;
                    case RibbonTabColor.Green:
                        return ContextualTabColor.Green;
                    case RibbonTabColor.Orange:
                        return ContextualTabColor.Orange;
                    case RibbonTabColor.Red:
                        return ContextualTabColor.Red;
                    case RibbonTabColor.Violet:
                        return ContextualTabColor.Violet;
                    default:
                        return ContextualTabColor.Yellow;
                }
            }
            set
            {
                RibbonTabColor color;
                switch (value)
                {
                    case ContextualTabColor.Blue:
                        color = RibbonTabColor.Blue;
                        break;
                    case ContextualTabColor.Cyan:
                        color = RibbonTabColor.Cyan;
                        break;
                    case ContextualTabColor.Green:
                        color = RibbonTabColor.Green;
                        break;
                    case ContextualTabColor.Orange:
                        color = RibbonTabColor.Orange;
                        break;
                    case ContextualTabColor.Red:
                        color = RibbonTabColor.Red;
                        break;
                    case ContextualTabColor.Violet:
                        color = RibbonTabColor.Violet;
                        break;
                    // Any value without its own case, including Yellow, is stored as
                    // RibbonTabColor.Yellow.
                    default:
                        color = RibbonTabColor.Yellow;
                        break;
                }
                groupElement.TabColor = color;
            }
        }

        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonContextualTabGroup.Font", "The Font used by the RibbonContextualTabGroup.")]
        [DefaultValue(null)]
        [Localizable(true)]
        public Font Font
        {
            get { return groupElement.TabFont; }
            set { groupElement.TabFont = value; }
        }

        [Localization.C1Category("Appearance")]
        [Localization.C1Description("RibbonContextualTabGroup.ForeColor", "The Color used to display text in the RibbonContextualTabGroup.")]
        public Color ForeColor
        {
            get { return groupElement.TabTextColor; }
            set { groupElement.TabTextColor = value; }
        }

        /// <summary>
        /// Transparent is the unset value, so only a real color is serialized.
        /// </summary>
        protected bool ShouldSerializeForeColor()
        {
            return ForeColor != System.Drawing.Color.Transparent;
        }

        protected void ResetForeColor()
        {
            ForeColor = System.Drawing.Color.Transparent;
        }
        
        [Localization.C1Category("Data")]
        [Localization.C1Description("RibbonContextualTabGroup.Tag", "User-defined data associated with the RibbonContextualTabGroup.")]
        [DefaultValue(null)]
        [TypeConverter(typeof(StringConverter))]
        public object Tag
        {
            get
            {
                return dataTag;
            }
            set
            {
                dataTag = value;
            }
        }

        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonContextualTabGroup.ToolTip", "Gets or sets the ToolTip string.")]
        [Editor("C1.Win.C1Ribbon.Design.ToolTipEditor", typeof(UITypeEditor))]
        [DefaultValue("")]
        [Localizable(true)]
        public string ToolTip
        {
            get
            {
                return groupElement.ToolTipText;
            }
            set
            {
                groupElement.ToolTipText = value;
            }
        }

        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonContextualTabGroup.Clickable", "Specifies whether it is allowed to click the caption of this tab group.")]
        [DefaultValue(true)]
        public bool Clickable
        {
            get
            {
                return groupElement.Enabled;
            }
            set
            {
                groupElement.Enabled = value;
            }
        }
        
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonContextualTabGroup.Visible", "Gets or sets whether the contextual tab group is visible.")]
        [DefaultValue(true)]
        public bool Visible
        {
            get
            {
                return groupElement.ShowContent;
            }
            set
            {
                // ShowContent holds the requested visibility, and ChangeVisibility then applies it
                // to the displayed elements.
                if (Visible != value)
                {
                    groupElement.ShowContent = value;
                    ChangeVisibility();
                }
            }
        }

        /// <summary>
        /// Brings the element's displayed visibility into line with Visible. While the group is
        /// attached and active, it also keeps a valid tab selected on the ribbon.
        /// </summary>
        private void ChangeVisibility()
        {
            bool visible = Visible;
            // Nothing happens when the element already shows the requested state, so repeated
            // calls trigger no refresh.
            if (groupElement.Visible != visible)
            {
                tabCollection.RefreshTabs();
                groupElement.Visible = visible;
                // The context element holding the tab buttons is shown or hidden together with the
                // caption element.
                groupElement.ContextElement.Visible = visible;
                // An inactive group only updates its elements. From here on, the host is treated
                // as a C1Ribbon.
                if (!IsInactive)
                {
                    C1Ribbon ribbon = (C1Ribbon)host;
                    RibbonLayout context = ribbon.RootElementLazy;
                    if (!context.IsHidden)
                    {
                        if (visible)
                        {
                            // When the group is shown and the ribbon has no active tab, a fallback
                            // tab is selected.
                            if (context.ActiveTab == null)
                            {
                                ribbon.SelectFallbackTab(null);
                            }
                        }
                        else
                        {
                            // When the group is hidden and any of its tab buttons is checked, the
                            // selected tab is disappearing, so a fallback tab is chosen. One
                            // checked button is enough, hence the break.
                            ElementList items = groupElement.ContextElement.Children;
                            for (int i = 0; i < items.Count; i++)
                            {
                                if (((CheckButtonElement)items[i]).Checked)
                                {
                                    ribbon.SelectFallbackTab(null);
                                    break;
                                }
                            }
                        }
                    }
                    // Two refresh requests are made one after the other, with the flags set
                    // differently.
                    ribbon.RequestRefresh(false, true);
                    ribbon.RequestRefresh(true, false);
                }
            }
        }
        
        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonContextualTabGroup.Tabs", "Gets the collection of tabs in this RibbonContextualTabGroup.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RibbonTabCollection Tabs
        {
            get { return tabCollection; }
        }

        /// <summary>
        /// The Tabs collection is serialized only when it holds at least one tab.
        /// </summary>
        protected bool ShouldSerializeTabs()
        {
            return tabCollection.Count > 0;
        }
        
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public C1Ribbon Ribbon
        {
            get
            {
                // Casting a null host yields null, so a group with no host reports no Ribbon.
                return (C1Ribbon)host;                
            }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public RibbonTabGroupCollection OwnerCollection
        {
            get { return collection; }
        }

        #endregion Properties

        #region Events

        [Localization.C1Category("Behavior")]
        [Localization.C1Description("RibbonContextualTabGroup.Click", "Occurs when the caption of a contextual tab group is clicked.")]
        public event EventHandler Click;

        protected virtual void OnClick(EventArgs e)
        {
            if (Click != null)
            {
                Click(this, e);
            }
        }

        #endregion Events

        #endregion Public

        #region Internal

        /// <summary>
        /// Clicks on a disposed group are ignored. Otherwise the group's own Click handlers run
        /// first, then the host is told through OnRibbonClick.
        /// </summary>
        internal void RaiseClick()
        {
            if (!IsDisposed)
            {
                OnClick(EventArgs.Empty);
                OnRibbonClick(RibbonEventType.Click);
            }
        }

        internal ContextualTabGroupElement Components
        {
            get
            {
                return groupElement;
            }
        }

        /// <summary>
        /// True when there is no host, the host is being disposed, or this group is disposed. It
        /// guards host calls elsewhere in the class.
        /// </summary>
        internal bool IsInactive
        {
            get
            {
                return host == null || host.IsDisposing || isDisposed;
            }
        }
        
        /// <summary>
        /// Skipped when inactive, so a click raised during host teardown reaches only local
        /// handlers.
        /// </summary>
        private void OnRibbonClick(RibbonEventType type)
        {
            if (!IsInactive)
            {
                host.RaiseTabGroupEvent(this, type);
            }
        }

        System.ComponentModel.IContainer IRibbonElement.Components
        {
            get
            {
                return Container;
            }
        }

        #endregion Internal
    }
}
