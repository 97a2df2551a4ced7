// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonApplicationMenu
	{
		internal AppMenuButton ViewElement { get { return (AppMenuButton)element; } }
		/// <summary>The button stands in the tab row (or the caption row) instead of its own panel.</summary>
		internal bool IsInCaption { get { return e.IsInApplicationMenu; } }
		internal AppMenuButton e { get { return (AppMenuButton)element; } }
		internal AppMenuButton MenuButton { get { return e; } }
	}
}
