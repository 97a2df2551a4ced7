using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Xml;
using System.Xml.Serialization;
using C1.Win.C1Ribbon.Localization;
using System.Globalization;
using C1.Util.Win;

namespace C1.Win.C1Ribbon
{
  /// <summary>
  /// Represents an application menu of the <see cref="C1Ribbon"/>.
  /// </summary>
  [DefaultEvent("DoubleClick")]
  public partial class RibbonApplicationMenu : RibbonDropDownBase
  {
    #region application menu
    #region ctor
    /// <summary>
    /// Creates a <see cref="RibbonApplicationMenu"/> object.
    /// </summary>
    public RibbonApplicationMenu()
    {
    }
    #endregion

    #region ** overrides
    /// <summary>
    /// Raises the DropDown event after checking that the menu may be dropped down.
    /// </summary>
    /// <param name="e">event data</param>
    protected override void OnDropDown(EventArgs e)
    {
      // The drop-down is refused by throwing only when the menu button is not active and
      // DeactivateDropDown returns true; otherwise the base event is raised as usual.
      if (!MenuSettings.IsMenuActive && MenuSettings.DeactivateDropDown())
      {
        throw new ArgumentException(Strings.MiscStrings.RibbonAppMenuTabInDropDown);
      }
      base.OnDropDown(e);
    }

    #endregion
    #endregion

    #region internal
    #region ** fields
    /// <summary>
    /// Content of the application menu's right pane.
    /// </summary>
    internal RibbonItemCollection RightPaneCollection;
    /// <summary>
    /// Content of the application menu's bottom pane.
    /// </summary>
    internal RibbonItemCollection BottomPaneCollection;

    /// <summary>
    /// Backing field for AllowExtendedSubmenuHeight; it is only stored here, read back, and
    /// round-tripped through XML.
    /// </summary>
    private bool allowExtendedSubmenuHeight;
    #endregion

    #region ** overridden methods

    #region ** logical element

    // creates the application menu button element
    internal override void InitializeStorage()
    {
      // The button element is the storage for most menu settings: Win7Look, Text, KeyTip,
      // ColoredButton and DropDownWidth all read and write through MenuSettings, which casts this
      // element.
      element = new AppMenuButton(this);
    }

    /// <summary>
    /// Creates a collection of items for each logical part of the application menu.
    /// </summary>
    internal override void InitializeDefaults()
    {
      // The left pane reuses the base ItemStore, so only the right and bottom panes need
      // collections of their own, and they must exist before anything enumerates or disposes them.
      base.InitializeDefaults();
      this.RightPaneCollection = new RibbonItemCollection(this, ItemCollectionKind.Right);
      this.BottomPaneCollection = new RibbonItemCollection(this, ItemCollectionKind.Bottom);
    }

    // disposes logical item's children
    internal override void ReleaseResources()
    {
      // Both extra pane collections are disposed here because the base class only knows about
      // ItemStore.
      base.ReleaseResources();
      this.RightPaneCollection.DisposeItems();
      this.BottomPaneCollection.DisposeItems();
    }

    // passes the change to the children and notifies the designer of the cleared panes
    internal override void OnFloatieHostChanged(ChangeNotifier notifier)
    {
      PropertyDescriptor pd;

      // Children are told about the new host first, while they are still alive, because all three
      // panes are disposed further down.
      foreach (RibbonItem child in ItemStore)
      {
        child.OnFloatieHostChanged(notifier);
      }

      foreach (RibbonItem child in RightPaneCollection)
      {
        child.OnFloatieHostChanged(notifier);
      }

      foreach (RibbonItem child in BottomPaneCollection)
      {
        child.OnFloatieHostChanged(notifier);
      }
      
      // Each pane is emptied between Changing and Changed so the designer can record the clear
      // against the matching public property; the names must match LeftPaneItems, RightPaneItems
      // and BottomPaneItems exactly.
      PropertyDescriptorCollection col = TypeDescriptor.GetProperties(this);

      pd = col.Find("LeftPaneItems", false);
      notifier.Changing(this, pd);
      ItemStore.DisposeItems();
      notifier.Changed(this, pd);

      pd = col.Find("RightPaneItems", false);
      notifier.Changing(this, pd);
      RightPaneCollection.DisposeItems();
      notifier.Changed(this, pd);

      pd = col.Find("BottomPaneItems", false);
      notifier.Changing(this, pd);
      BottomPaneCollection.DisposeItems();
      notifier.Changed(this, pd);
    }

    #endregion

    #region ** control model

    // returns the kind of this item
    internal override ItemKind GetDisplayMode()
    {
      return ItemKind.AppMenu;
    }

    // gets a collection of items for a specified logical part
    internal override RibbonItemCollectionBase GetItemCollection(ItemCollectionKind items)
    {
      switch (items)
      {
        case ItemCollectionKind.Left:
          return ItemStore;
        case ItemCollectionKind.Right:
          return RightPaneCollection;
        case ItemCollectionKind.Bottom:
          return BottomPaneCollection;
        default:
          // Any collection kind other than the three panes has no backing collection and yields
          // null.
          return null;
      }
    }

    // gets a list of items types allowed in a specified RibbonItemCollection
    internal override Type[] GetItemTypes(ItemCollectionKind itemsType)
    {
      switch (itemsType)
      {
        case ItemCollectionKind.Left:
          // Left pane accepts seven item types; the right pane takes list items only and the
          // bottom pane buttons only.
          return new Type[] { typeof(RibbonButton), typeof(RibbonLabel), typeof(RibbonMenu), typeof(RibbonSeparator), typeof(RibbonSplitButton), typeof(RibbonToggleButton), typeof(RibbonAppMenuTab) };
        case ItemCollectionKind.Right:
          return new Type[] { typeof(RibbonListItem) };
        case ItemCollectionKind.Bottom:
          return new Type[] { typeof(RibbonButton) };
        default:
          return null;
      }
    }

    // determines whether the specified item type is allowed in a specified RibbonItemCollection
    internal override bool CanAccept(IRibbonElement item, ItemCollectionKind itemsType)
    {
      // Acceptance goes by the element's ItemKind rather than its CLR type, so the left pane here
      // also admits galleries, which GetItemTypes does not list.
      ItemKind logicalType = item.Children;
      switch (itemsType)
      {
        case ItemCollectionKind.Left:
          if (logicalType == ItemKind.Button || logicalType == ItemKind.Label || logicalType == ItemKind.SplitButton
            || logicalType == ItemKind.ToggleButton || logicalType == ItemKind.Menu || logicalType == ItemKind.Separator
            || logicalType == ItemKind.AppMenuTab || logicalType == ItemKind.Gallery)
          {
            return true;
          }
          break;
        case ItemCollectionKind.Right:
          if (logicalType == ItemKind.ListItem)
          {
            return true;
          }
          break;
        case ItemCollectionKind.Bottom:
          if (logicalType == ItemKind.Button)
          {
            return true;
          }
          break;
      }
      return false;
    }

    // returns localized Collection Editor's title for the specified RibbonItemCollection
    internal override string GetItemName(ItemCollectionKind items)
    {
      switch (items)
      {
        case ItemCollectionKind.Left:
          return Strings.MiscStrings.AppMenuLeftCE;
        case ItemCollectionKind.Right:
          return Strings.MiscStrings.AppMenuRightCE;
        case ItemCollectionKind.Bottom:
          return Strings.MiscStrings.AppMenuBottomCE;
        default:
          return null;
      }
    }
    #endregion

    #region ** serialization
    internal override string GetDisplayText()
    {
      return Text;
    }

    // deserializes an application menu
    internal override void LoadCustomXml(XmlNode node, RibbonHost serInfo)
    {
      // Name is read before the shared attributes so later load steps see the stored id.
      Name = C1.Framework.XmlUtil.Read(node, "id", string.Empty);

      LoadFromXml(node);

      Win7Look = C1.Framework.XmlUtil.Read(node, "win7Look", false);

      // An absent or empty coloredButton attribute resets the colour to Default rather than
      // keeping the current one; a value that is not a ColoredButton name makes Enum.Parse throw.
      string t = C1.Framework.XmlUtil.Read(node, "coloredButton", string.Empty);
      if (t.Length > 0)
      {
        this.ColoredButton = (ColoredButton)Enum.Parse(typeof(ColoredButton), t);
      }
      else
      {
        this.ColoredButton = ColoredButton.Default;
      }

      Text = C1.Framework.XmlUtil.Read(node, "text", string.Empty);
      KeyTip = C1.Framework.XmlUtil.Read(node, "keyTip", string.Empty);
      AllowExtendedSubmenuHeight = C1.Framework.XmlUtil.Read(node, "allowExtendedSubmenuHeight", false);
      // 350 matches the DropDownWidth default, so the saved file omits the attribute when the
      // width is unchanged.
      DropDownWidth = C1.Framework.XmlUtil.Read(node, "dropDownWidth", 350);

      LoadImageSettings(node);

      // Each pane is cleared before loading even when its node is missing, so a load never merges
      // with existing items.
      ItemStore.ClearAndDisposeItems();
      XmlNode itemsnode = node.SelectSingleNode("leftPane");
      if (itemsnode != null)
      {
        foreach (XmlNode stored in itemsnode.ChildNodes)
        {
          // Whitespace, comments and other non-element children are skipped.
          if (stored.NodeType == XmlNodeType.Element)
          {
            RibbonItem newitem = RibbonItem.CreateFromXml(stored, serInfo);
            // The item is added to its pane before its own XML is applied, so it already has its
            // parent while loading; the deserialized event fires only once it is fully loaded.
            ItemStore.Add(newitem);
            newitem.LoadCustomXml(stored, serInfo);
            serInfo.RaiseItemDeserialized(new ItemDeserializedEventArgs(newitem));
          }
        }
      }

      RightPaneCollection.ClearAndDisposeItems();
      itemsnode = node.SelectSingleNode("rightPane");
      if (itemsnode != null)
      {
        foreach (XmlNode stored in itemsnode.ChildNodes)
        {
          if (stored.NodeType == XmlNodeType.Element)
          {
            RibbonItem newitem = RibbonItem.CreateFromXml(stored, serInfo);
            RightPaneCollection.Add(newitem);
            newitem.LoadCustomXml(stored, serInfo);
            serInfo.RaiseItemDeserialized(new ItemDeserializedEventArgs(newitem));
          }
        }
      }

      BottomPaneCollection.ClearAndDisposeItems();
      itemsnode = node.SelectSingleNode("bottomPane");
      if (itemsnode != null)
      {
        foreach (XmlNode stored in itemsnode.ChildNodes)
        {
          if (stored.NodeType == XmlNodeType.Element)
          {
            RibbonItem newitem = RibbonItem.CreateFromXml(stored, serInfo);
            BottomPaneCollection.Add(newitem);
            newitem.LoadCustomXml(stored, serInfo);
            serInfo.RaiseItemDeserialized(new ItemDeserializedEventArgs(newitem));
          }
        }
      }
    }

    // serializes an application menu
    internal override void SaveCustomXml(XmlWriter writer)
    {
      // Element name and attribute names must stay in step with LoadCustomXml; attributes must be
      // written before any child pane element.
      writer.WriteStartElement("appMenu");

      // write common properties
      SaveToXml(writer);

      // write type specific properties
      C1.Framework.XmlUtil.Write(writer, "win7Look", Win7Look, false);

      // Default colour is left out so loading falls back to Default when the attribute is absent.
      if (this.ColoredButton != C1.Win.C1Ribbon.ColoredButton.Default)
      {
        writer.WriteAttributeString("coloredButton", this.ColoredButton.ToString());
      }

      C1.Framework.XmlUtil.Write(writer, "text", Text, string.Empty);
      C1.Framework.XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
      C1.Framework.XmlUtil.Write(writer, "allowExtendedSubmenuHeight", AllowExtendedSubmenuHeight, false);
      C1.Framework.XmlUtil.Write(writer, "dropDownWidth", DropDownWidth, 350);

      SaveImageSettings(writer);
      
      // Empty panes write no element; on load a missing pane node simply leaves that pane empty.
      if (ItemStore.Count > 0)
      {
        writer.WriteStartElement("leftPane");
        foreach (RibbonItem item in ItemStore)
        {
          item.SaveCustomXml(writer);
        }
        writer.WriteEndElement();
      }

      if (RightPaneCollection.Count > 0)
      {
        writer.WriteStartElement("rightPane");
        foreach (RibbonItem item in RightPaneCollection)
        {
          item.SaveCustomXml(writer);
        }
        writer.WriteEndElement();
      }

      if (BottomPaneCollection.Count > 0)
      {
        writer.WriteStartElement("bottomPane");
        foreach (RibbonItem item in BottomPaneCollection)
        {
          item.SaveCustomXml(writer);
        }
        writer.WriteEndElement();
      }

      writer.WriteEndElement();
    }
    #endregion
    #endregion
    #endregion

    #region public
    #region properties
    #region ** Items

    /// <summary>
    /// Gets the collection of items in the left pane of the application menu.
    /// </summary>
    [C1Category("Drop-Down", "Drop-Down")]
    [C1Description("RibbonApplicationMenu.LeftPaneItems", "Gets the collection of items in the left pane of the application menu.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public RibbonItemCollection LeftPaneItems
    {
      get
      {
        // Left pane items are the inherited ItemStore viewed as a RibbonItemCollection.
        return (RibbonItemCollection)ItemStore;
      }
    }

    /// <summary>
    /// Determines whether to serialize some properties.
    /// </summary>
    /// <returns>True if the Left Pane contains some items.</returns>
    protected bool ShouldSerializeLeftPaneItems()
    {
      return ItemStore.Count > 0;
    }

    /// <summary>
    /// Gets the collection of items in the right pane of the application menu.
    /// </summary>
    [C1Category("Drop-Down", "Drop-Down")]
    [C1Description("RibbonApplicationMenu.RightPaneItems", "Gets the collection of items in the right pane of the application menu.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public RibbonItemCollection RightPaneItems
    {
      get
      {
        return RightPaneCollection;
      }
    }

    /// <summary>
    /// Determines whether to serialize some properties.
    /// </summary>
    /// <returns>True if the Right Pane contains some items.</returns>
    protected bool ShouldSerializeRightPaneItems()
    {
      return RightPaneCollection.Count > 0;
    }

    /// <summary>
    /// Gets the collection of items in the bottom pane of the application menu.
    /// </summary>
    [C1Category("Drop-Down", "Drop-Down")]
    [C1Description("RibbonApplicationMenu.BottomPaneItems", "Gets the collection of items in the bottom pane of the application menu.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public RibbonItemCollection BottomPaneItems
    {
      get
      {
        return BottomPaneCollection;
      }
    }

    /// <summary>
    /// Determines whether to serialize some properties.
    /// </summary>
    /// <returns>True if the Bottom Pane contains some items.</returns>
    protected bool ShouldSerializeBottomPaneItems()
    {
      return BottomPaneCollection.Count > 0;
    }
    #endregion

    #region ** appearance and behavior
    /// <summary>
    /// Gets or sets whether the application menu button is visible.
    /// </summary>
    [DefaultValue(true)]
    [C1Category("Behavior")]
    [C1Description("RibbonApplicationMenu.Visible", "Gets or sets whether the application menu button is visible.")]
    public override bool Visible
    {
      get
      {
        return base.Visible;
      }

      set
      {
        // Setting the same value does nothing; the ribbon is updated only once it has a root
        // element, so changes made before that just store the flag.
        if (Visible != value)
        {
          base.Visible = value;

          C1Ribbon ribbon = owner as C1Ribbon;
          if (ribbon != null && ribbon.HasRootElement())
          {
            ribbon.UpdateAppMenuVisibility();
            owner.Refresh(true, true);
          }
        }
      }
    }
    #endregion

    #region ** drop-down

    /// <summary>
    /// Indicates whether the application menu button is rectangular as in Windows 7's WordPad.
    /// </summary>
    [DefaultValue(false)]
    [C1Category("Appearance")]
    [C1Description("RibbonApplicationMenu.Win7Look", "Indicates whether the application menu button is rectangular as in Windows 7's WordPad.")]
    public bool Win7Look
    {
      get
      {
        // The rectangular-button flag is kept in the button element's IsLocked field.
        return MenuSettings.IsLocked;
      }

      set
      {
        if (MenuSettings.IsLocked != value)
        {
          MenuSettings.IsLocked = value;

          C1Ribbon ribbon = owner as C1Ribbon;
          if (ribbon != null && ribbon.HasRootElement())
          {
            ribbon.UpdateAppMenuVisibility();
            owner.Refresh(true, true);
          }
        }
      }
    }

    internal bool IsCreated
    {
      get
      {
        return MenuSettings.IsInApplicationMenu;
      }
    }

    /// <summary>
    /// Gets or sets the application menu appearance.
    /// </summary>
    [DefaultValue(AppMenuAppearance.DropDown)]
    [C1Category("Appearance")]
    [C1Description("RibbonApplicationMenu.Appearance", "Gets or sets the application menu appearance.")]
    public AppMenuAppearance Appearance
    {
      get
      {
        return MenuSettings.Appearance;
      }
      set
      {
        MenuSettings.Appearance = value;
      }
    }

    /// <summary>
    /// Specifies the color of the application menu button.
    /// </summary>
    [DefaultValue(C1.Win.C1Ribbon.ColoredButton.Default)]
    [C1Category("Appearance")]
    [C1Description("RibbonApplicationMenu.ColoredButton", "Specifies the color of the application menu button.")]
    public ColoredButton ColoredButton
    {
      get
      {
        return MenuSettings.ButtonColor;
      }
      set
      {
        AppMenuButton lel = MenuSettings;
        if (lel.ButtonColor != value)
        {
          lel.ButtonColor = value;

          // Repainting happens only when the button is already placed in an application menu.
          if (lel.IsInApplicationMenu)
          {
            owner.Refresh(false);
          }
        }
      }
    }

    /// <summary>
    /// Gets or sets the text associated with the application menu.
    /// </summary>
    [DefaultValue("")]
    [C1Category("Appearance")]
    [C1Description("RibbonApplicationMenu.Text", "Gets or sets the text associated with the application menu.")]
    [Localizable(true)]
    public string Text
    {
      get
      {
        return MenuSettings.Text;
      }
      set
      {
        MenuSettings.Text = value;
      }
    }

    /// <summary>
    /// Gets or sets the KeyTip providing keyboard access to the application menu.
    /// </summary>
    [DefaultValue("")]
    [C1Category("Behavior")]
    [C1Description("RibbonApplicationMenu.KeyTip", "Gets or sets the KeyTip providing keyboard access to the application menu.")]
    [Localizable(true)]
    public string KeyTip
    {
      get
      {
        return MenuSettings.Caption;
      }
      set
      {
        // Key tips are stored upper-cased in the current culture; null becomes an empty string.
        // For example "f" is stored as "F".
        MenuSettings.Caption = (value != null) ? value.ToUpper(CultureInfo.CurrentCulture) : string.Empty;
      }
    }

    /// <summary>
    /// Indicates whether the submenu options can extend outside the application menu.
    /// </summary>
    [DefaultValue(false)]
    [C1Category("Drop-Down", "Drop-Down")]
    [C1Description("RibbonApplicationMenu.AllowExtendedSubmenuHeight", "Indicates whether the submenu options can extend outside the application menu.")]
    public bool AllowExtendedSubmenuHeight
    {
      get
      {
        return allowExtendedSubmenuHeight;
      }
      set
      {
        allowExtendedSubmenuHeight = value;
      }
    }

    /// <summary>
    /// Gets or sets the width of the application menu.
    /// </summary>
    [DefaultValue(350)]
    [Localizable(true)]
    [C1Category("Drop-Down", "Drop-Down")]
    [C1Description("RibbonApplicationMenu.MenuWidth", "Gets or sets the width of the application menu.")]
    public int DropDownWidth
    {
      get
      {
        return MenuSettings.MenuPanel.DropDownWidth;
      }

      set
      {
        MenuSettings.MenuPanel.DropDownWidth = value;
      }
    }
    #endregion

    #region ** Coerced

    #region Items

    /// <summary>
    /// Hidden. Applicable to composite elements only.
    /// </summary>
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public new RibbonItemCollection Items
    {
      get
      {
        return base.Items;
      }
    }
    #endregion

    #region TextImageRelation

    /// <summary>
    /// Hidden. Applicable to composite elements only.
    /// </summary>
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public override TextImageRelation TextImageRelation
    {
      get
      {
        // Fixed value returned; assignments are ignored so the designer cannot change it.
        return C1.Win.C1Ribbon.TextImageRelation.Automatic;
      }
      set
      {
        // has no effect
      }
    }
    #endregion

    #region SupportedGroupSizing

    /// <summary>
    /// Hidden. Applicable to composite elements only.
    /// </summary>
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public override SupportedGroupSizing SupportedGroupSizing
    {
      get
      {
        return C1.Win.C1Ribbon.SupportedGroupSizing.Any;
      }
      set
      {
        // has no effect
      }
    }
    #endregion

    #region FlipImageRtl

    /// <summary>
    /// Hidden. Applicable to composite elements only.
    /// </summary>
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public override bool FlipImageRtl
    {
      get
      {
        return false;
      }
      set
      {
        // has no effect
      }
    }
    #endregion

    #endregion
    #endregion

    #region events
    /// <summary>
    /// Occurs when the application menu button is double-clicked.
    /// </summary>
    [C1Category("Action")]
    [C1Description("RibbonApplicationMenu.DoubleClick", "Occurs when the application menu button is double-clicked.")]
    public event EventHandler DoubleClick;
    /// <summary>
    /// Raises the <see cref="DoubleClick"/> event.
    /// </summary>
    /// <param name="e">event data</param>
    protected virtual void OnDoubleClick(EventArgs e)
    {
      if (DoubleClick != null)
      {
        DoubleClick(this, e);
      }
    }
    #endregion
    #endregion

    #region subinternal
    #region methods
    /// <summary>
    /// Double-click event raising.
    /// </summary>
    internal new void Detach()
    {
      // Releases mouse capture before raising DoubleClick so handlers that open dialogs or menus
      // receive input normally.
      if (!IsDisposed)
      {
        Win32.ReleaseCapture();
        OnDoubleClick(EventArgs.Empty);
        NotifyOwner(RibbonEventType.DoubleClick);
      }
    }

    internal new void RaiseDropDownClosed()
    {
      // Only the WholeForm appearance needs restoring after the drop-down closes; other
      // appearances do nothing here.
      if (Appearance == AppMenuAppearance.WholeForm)
      {
        MenuSettings.ApplyWholeFormAppearance();
      }
    }
    #endregion

    #region properties
    // application menu button logical item
    internal AppMenuButton MenuSettings
    {
      get
      {
        // Valid only after InitializeStorage has set element to an AppMenuButton.
        return (AppMenuButton)element;
      }
    }
    #endregion
    #endregion
  }
}
