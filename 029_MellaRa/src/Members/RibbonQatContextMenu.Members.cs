// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

partial class RibbonQatContextMenu
{
	internal VerticalScrollStack ItemMenu;
}

partial class RibbonQatContextMenu
{
}

partial class RibbonQatContextMenu
{
}

partial class RibbonQatContextMenu
{
	internal void Show(C1.Win.MellaRa.MellaRa a0, bool a1, bool a2, System.Drawing.Point a3, C1.Win.MellaRa.MellaRa a4) { }
}
