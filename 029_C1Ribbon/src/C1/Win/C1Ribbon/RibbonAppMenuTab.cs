using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
  /// <summary>
  /// Represents a tab in the application menu, which has its content placed in the right
  /// pane, and its corresponding caption and button image in the left pane of RibbonApplicationMenu.
  /// </summary>
  public partial class RibbonAppMenuTab : RibbonItem
  {
    #region ctors
    /// <summary>
    /// Initializes a <see cref="RibbonAppMenuTab"/> object.
    /// </summary>
    public RibbonAppMenuTab()
      : base()
    {
    }

    /// <summary>
    /// Initializes a <see cref="RibbonAppMenuTab"/> object with the given text.
    /// </summary>
    /// <param name="text">string to display</param>
    public RibbonAppMenuTab(string text)
      : this(text, null, null)
    {
    }

    /// <summary>
    /// Initializes a <see cref="RibbonAppMenuTab"/> object with the given text and 
    /// small image.
    /// </summary>
    /// <param name="text">string to display</param>
    /// <param name="smallImage">image to display</param>
    public RibbonAppMenuTab(string text, Image smallImage)
      : this(text, smallImage, null)
    {
    }

    /// <summary>
    /// Initializes a <see cref="RibbonAppMenuTab"/> object with the given small image.
    /// </summary>
    /// <param name="smallImage">image to display</param>
    public RibbonAppMenuTab(Image smallImage)
      : this(string.Empty, smallImage, null)
    {
    }

    /// <summary>
    /// Initializes a <see cref="RibbonAppMenuTab"/> object with the given text and 
    /// images.
    /// </summary>
    /// <param name="text">string to display</param>
    /// <param name="smallImage">image to display</param>
    /// <param name="largeImage">image to display if a special layout used</param>
    public RibbonAppMenuTab(string text, Image smallImage, Image largeImage)
      : this()
    {
      // These assignments run after the parameterless constructor, so they land on the storage
      // created there.
      this.Text = text;
      this.SmallImage = smallImage;
      this.LargeImage = largeImage;
    }
    #endregion

    #region internal
    #region ** overridden methods

    #region ** logical element

    // creates the tab button element
    internal override void InitializeStorage()
    {
      element = new RibbonMenuItemButton(this);
    }

    // creates the settings holder of the tab
    internal override void InitializeEvents()
    {
      // The settings holder wraps the button element, so TabState must be created after
      // InitializeStorage has set element.
      state = new SharedItemSettings(TabSettings);
    }

    // applies the default image and the caption of the tab
    internal override void OnAddedToCollection(RibbonItemCollection parent)
    {
      ApplyDefaultImage(parent);
      // Adding a tab to a collection always replaces its caption with the localized default "Tab"
      // text.
      this.Text = Strings.MiscStrings.Tab;
    }
    #endregion

    #region ** control model

    // returns the kind of this item
    internal override ItemKind GetDisplayMode()
    {
      return ItemKind.AppMenuTab;
    }
    #endregion

    #region ** serialization

    // deserializes a ribbon app tab button
    internal override void LoadCustomXml(XmlNode node, RibbonHost serInfo)
    {
      LoadFromXml(node);
      ReadTabAttributes(node);
      LoadImageSettings(node);
    }

    internal void ReadTabAttributes(XmlNode node)
    {
      Text = C1.Framework.XmlUtil.Read(node, "text", string.Empty);
      KeyTip = C1.Framework.XmlUtil.Read(node, "keyTip", string.Empty);
      // Setting Selected while loading raises Select when the stored value is true.
      Selected = C1.Framework.XmlUtil.Read(node, "selected", false);
      // The canDepress attribute maps to CanRelease; missing means false, and a value other than a
      // boolean string makes bool.Parse throw.
      string t = C1.Framework.XmlUtil.Read(node, "canDepress", string.Empty);
      if (t.Length > 0)
      {
        CanRelease = bool.Parse(t);
        return;
      }
      CanRelease = false;
    }

    // serializes a ribbon app tab button
    internal override void SaveCustomXml(XmlWriter writer)
    {
      writer.WriteStartElement("appmenutab");
      SaveToXml(writer);
      WriteTabAttributes(writer);
      SaveImageSettings(writer);
      writer.WriteEndElement();
    }

    internal void WriteTabAttributes(XmlWriter writer)
    {
      // Attribute names must match those read in ReadTabAttributes; canDepress is written only
      // when true because false is the load default.
      C1.Framework.XmlUtil.Write(writer, "selected", Selected, false);
      if (CanRelease)
      {
        writer.WriteAttributeString("canDepress", CanRelease.ToString());
      }
      C1.Framework.XmlUtil.Write(writer, "text", Text, string.Empty);
      C1.Framework.XmlUtil.Write(writer, "keyTip", KeyTip, string.Empty);
    }
    #endregion
    #endregion
    #endregion

    #region public
    #region properties

    /// <summary>
    /// Gets or sets the control associated with the <see cref="RibbonAppMenuTab"/>.
    /// </summary>
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [DefaultValue(null)]
    public Control Control
    {
      get
      {
        // The associated control is kept in the shared settings' SmallImage slot.
        return TabState.SmallImage;
      }

      set
      {
        TabState.SmallImage = value;
      }
    }

    #region Selected
    /// <summary>
    /// Gets or sets a value indicating whether the <see cref="RibbonAppMenuTab"/> is selected. 
    /// </summary>
    [Browsable(false)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public bool Selected 
    {
      get
      {
        return TabState.LargeImage;
      }

      set
      {
        // Select or Deselect fire only on a real change. When selecting, the owning menu panel's
        // style is refreshed before the state flips; the call is skipped if the tab has no panel
        // owner.
        if (TabState.LargeImage != value)
        {
          if (value == true)
          {
            TabSettings.RibbonPanelOwner?.MenuButton.MenuPanel.RefreshStyle();
          }

          TabState.LargeImage = value;

          if (value)
          {
            RaiseSelect();
            return;
          }
          RaiseDeselect();
        }
      }
    }
    #endregion

    #region CanRelease
    /// <summary>
    /// Gets or sets a value indicating whether the second click releases the <see cref="RibbonAppMenuTab"/>.
    /// </summary>
    [DefaultValue(false)]
    [C1Category("Behavior")]
    [C1Description("RibbonAppMenuTab.CanRelease", "Indicates whether the second click releases the RibbonAppMenuTab.")]
    public bool CanRelease
    {
      get
      {
        // CanRelease is held in the shared settings' LargeImageIndex slot.
        return TabState.LargeImageIndex;
      }

      set
      {
        TabState.LargeImageIndex = value;
      }
    }
    #endregion

    #region ** button

    /// <summary>
    /// Gets or sets the text associated with the <see cref="RibbonAppMenuTab"/>.
    /// </summary>
    [DefaultValue("")]
    [C1Category("Appearance")]
    [C1Description("RibbonAppMenuTab.Text", "Gets or sets the text associated with the RibbonAppMenuTab.")]
    [Localizable(true)]
    public string Text
    {
      get
      {
        return TabState.Text;
      }
      set
      {
        TabState.Text = value;
      }
    }

    /// <summary>
    /// Gets or sets the KeyTip providing keyboard access to the <see cref="RibbonAppMenuTab"/>.
    /// </summary>
    [DefaultValue("")]
    [C1Category("Behavior")]
    [C1Description("RibbonAppMenuTab.KeyTip", "Gets or sets the KeyTip providing keyboard access to the RibbonAppMenuTab.")]
    [Localizable(true)]
    public string KeyTip
    {
      get
      {
        return TabState.KeyTip2;
      }
      set
      {
        TabState.KeyTip2 = value;
      }
    }
    #endregion
    #endregion

    #region events
    /// <summary>
    /// Occurs after a <see cref="RibbonAppMenuTab"/> is selected.
    /// </summary>
    [C1Category("Behavior")]
    [C1Description("RibbonAppMenuTab.Select", "Occurs after a RibbonAppMenuTab is selected.")]
    public event EventHandler Select
    {
      add
      {
        // Select handlers are kept in the shared settings' MouseEntered event and read back by
        // GetSelectedHandler.
        TabState.MouseEntered += value;
      }
      remove
      {
        // Removal tolerates a missing settings holder, for example after disposal; adding does
        // not.
        if (TabState != null)
          TabState.MouseEntered -= value;
      }
    }
    /// <summary>
    /// Raises the <see cref="Select"/> event.
    /// </summary>
    /// <param name="e">event data</param>
    protected virtual void OnSelect(EventArgs e)
    {
      EventHandler handler = TabState.GetSelectedHandler();
      if (handler != null)
      {
        handler(this, e);
      }
    }

    internal void RaiseSelect()
    {
      // Disposed tabs raise no events and do not notify the owner.
      if (!IsDisposed)
      {
        OnSelect(EventArgs.Empty);
        NotifyOwner(RibbonEventType.SelectTab);
      }
    }

    /// <summary>
    /// Occurs after a <see cref="RibbonAppMenuTab"/> is deselected.
    /// </summary>
    [C1Category("Behavior")]
    [C1Description("RibbonAppMenuTab.Deselect", "Occurs after a RibbonAppMenuTab is deselected.")]
    public event EventHandler Deselect
    {
      add
      {
        // Deselect handlers are stored in the shared settings' MouseLeft event.
        TabState.MouseLeft += value;
      }
      remove
      {
        if (TabState != null)
          TabState.MouseLeft -= value;
      }
    }
    /// <summary>
    /// Raises the <see cref="Deselect"/> event.
    /// </summary>
    /// <param name="e">event data</param>
    protected virtual void OnDeselect(EventArgs e)
    {
      EventHandler handler = TabState.GetDeselectedHandler();
      if (handler != null)
      {
        handler(this, e);
      }
    }

    internal void RaiseDeselect()
    {
      if (!IsDisposed)
      {
        OnDeselect(EventArgs.Empty);
        NotifyOwner(RibbonEventType.DeselectTab);
      }
    }
    #endregion
    #endregion

    #region subinternal
    #region properties
    // item logical wrapper
    internal RibbonMenuItemButton TabSettings
    {
      get
      {
        return (RibbonMenuItemButton)element;
      }
    }

    // item property wrapper
    internal SharedItemSettings TabState
    {
      get
      {
        return (SharedItemSettings)state;
      }
    }
    #endregion
    #endregion
  }
}
