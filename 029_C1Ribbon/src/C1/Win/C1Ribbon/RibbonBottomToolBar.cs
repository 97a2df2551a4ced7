using System.Windows.Forms;
using System.Xml;
using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
  /// Represents a tool bar at the bottom of the <see cref="RibbonForm"/>.
	/// </summary>
  public partial class RibbonBottomToolBar : RibbonItemContainer
	{
    /// <summary>
    ///  Creates an instance of the <see cref="RibbonBottomToolBar"/> class.
    /// </summary>
    public RibbonBottomToolBar()
      : base()
    {
    }

    #region logical item

    // creates the bottom toolbar element
    internal override void InitializeStorage()
    {
      // The element created here is what the base container builds on for layout and storage.
      element = new BottomToolbar(this);
    }

    #endregion
    
    #region Visible
    /// <summary>
    /// Gets or sets whether <see cref="RibbonBottomToolBar"/> is visible.
    /// </summary>
    [C1Category("Behavior")]
    [C1Description("RibbonBottomToolBar.Visible", "Gets or sets whether RibbonBottomToolBar is visible.")]
    public override bool Visible
    {
      get
      {
        return base.Visible;
      }

      set
      {
        if ( Visible != value )
        {
          base.Visible = value;

          // Inert toolbars only store the flag; others ask the ribbon for a full refresh.
          if (!IsInert)
          {
            Ribbon.RequestRefresh(true, true);
          }
        }
      }
    }
    #endregion

    #region internal
    #region logical element

    // returns the kind of this item
    internal override ItemKind GetDisplayMode()
    {
      return ItemKind.BottomToolBar;
    }
    #endregion

    #region store and data binding
    #region ** serialization
    // returns default title for the collection editor of the Items
    internal override string GetItemName(ItemCollectionKind items)
    {
      // Only the Left kind has an editor title because the toolbar has a single items collection.
      if (items == ItemCollectionKind.Left) 
      {
        return Strings.MiscStrings.BottomToolBarItemsCE;
      }

      return null;
    }

    // deserializes a bottom toolbar
    internal override void LoadCustomXml(XmlNode node, RibbonHost serInfo)
    {
      // The id is read before the base class loads the items so Name is set first.
      Name = C1.Framework.XmlUtil.Read(node, "id", string.Empty);
      
      base.LoadCustomXml(node, serInfo);
    }

    // serializes a bottom toolbar
    internal override void SaveCustomXml(XmlWriter writer)
    {
      writer.WriteStartElement("bottomToolBar");

      base.SaveCustomXml(writer);

      writer.WriteEndElement();     
    }
    #endregion
    #endregion
    #endregion 
	}
}
