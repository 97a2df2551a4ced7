// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonElement
{
	internal event System.EventHandler BottomMargin;
	internal bool ShowSelectionOnToolTip;
	internal bool Checked;
	internal bool QatItemVisible;
	internal bool Wrap;
	internal bool DefaultToolTip;
	internal event System.EventHandler HasVisibleChildren;
	/// <summary>The element was clicked (raised with ElementClicked by InvokeClicked).</summary>
	internal event System.EventHandler Click { add { ElementClicked += value; } remove { ElementClicked -= value; } }
	internal bool IsInRibbonHeader;
	internal bool _modifiedParent;
}
