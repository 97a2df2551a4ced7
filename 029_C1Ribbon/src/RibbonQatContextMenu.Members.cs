// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonQatContextMenu
{
	internal VerticalScrollStack ItemMenu;
}

partial class RibbonQatContextMenu
{
	/// <summary>Shows the quick access tool bar menu of the ribbon at a screen point.</summary>
		internal void Show(C1.Win.C1Ribbon.C1Ribbon ribbon, bool isContextMenu, bool collapsed, System.Drawing.Point location, Control control) { ShowContextMenu(control, location, collapsed); }
		/// <summary>Shows the context menu of an item at a screen point.</summary>
		internal void ShowContextMenu(IRibbonElement item, bool isContextMenu, bool collapsed, System.Drawing.Point location, Control control) { ShowContextMenu(control, location, collapsed); }
}
