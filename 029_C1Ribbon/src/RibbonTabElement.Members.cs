// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonTabElement
{
	internal C1.Framework.Element Host { get { return contentPanel; } }
}

partial class RibbonTabElement
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}

partial class RibbonTabElement
{
	partial class TabContentPanel
	{
		/// <summary>The groups are placed again (RebuildTabContent) when the panel was emptied by a change of the groups.</summary>
		public override void Layout(System.Drawing.Graphics g)
		{
			if (Children.Count == 0 && owner.GroupItems.Count > 0)
				owner.RebuildTabContent();
			base.Layout(g);
		}
	}
}
