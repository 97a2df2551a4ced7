/*
 * Acts as a ribbon item container whose storage is a config toolbar element. It reports the config
 * toolbar display kind, gives a localized name only to its Items collection, and round-trips
 * through custom XML: Name comes from the "id" attribute before the base loader runs, and the base
 * content is written inside a "configToolBar" element.
 */
using C1.Framework;
using C1.Win.C1Ribbon.Localization;
using System.Xml;

namespace C1.Win.C1Ribbon
{
    public partial class RibbonConfigToolBar : RibbonItemContainer
	{
		public RibbonConfigToolBar()
		{
		}

        internal override void InitializeStorage()
        {
            element = new ConfigToolBarElement(this);
        }

        [Localization.C1Category("Behavior")]
		[Localization.C1Description("RibbonConfigToolBar.Visible", "Gets or sets whether RibbonConfigToolBar is visible.")]
		public override bool Visible
		{
			get
			{
				return base.Visible;
			}
			set
			{
				// The equality check stops repeated assignments of the same value from requesting
				// a ribbon refresh. While the container is inert, no refresh is requested at all.
				if (Visible != value)
				{
					base.Visible = value;

					if (!IsInert)
					{
						Ribbon.RequestRefresh(true, true);
					}
				}
			}
		}

        internal override ItemKind GetDisplayMode()
        {
            return ItemKind.ConfigToolBar;
        }

        internal override string GetItemName(ItemCollectionKind a)
        {
            if (a == ItemCollectionKind.Items)
            {
                return Localization.Strings.MiscStrings.ConfigToolBarItemsCE;
            }
            return null;
        }
        
        internal override void LoadCustomXml(XmlNode a, RibbonHost b)
        {
            // A missing id attribute leaves Name as the empty string.
            Name = XmlUtil.Read(a, "id", string.Empty);
            base.LoadCustomXml(a, b);
        }

        internal override void SaveCustomXml(XmlWriter a)
        {
            a.WriteStartElement("configToolBar");
            base.SaveCustomXml(a);
            a.WriteEndElement();
        }
	}
}
