// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonTopToolBar
	{
		internal RibbonTopToolBar2 ViewElement { get { return (RibbonTopToolBar2)element; } }
	}
}
