// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonItemGroup
{
	/// <summary>The elements that share these settings.</summary>
	internal List<RibbonElement> MergeList { get { return items; } }
	internal List<RibbonElement> Elements { get { return items; } }
}
