// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class VerticalScrollablePanel
{
	internal void SetActiveItem(RibbonElement item) { }
	internal int ButtonSize;
	internal bool ForceScrollButtons;
	internal int ScrollStep;
	internal int ScrollDelay;
	internal int ScrollInterval;
	internal int ScrollDelayHover;
	internal C1.Framework.ScrollablePanel ScrollablePanel { get { return this; } }
}
