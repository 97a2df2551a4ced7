// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class VerticalScrollStack
{
	/// <summary>The items of the stack (its column items).</summary>
	internal ElementList Items { get { return ColumnItems; } }
	internal C1.Framework.ScrollablePanel ContentPanel;
	internal C1.Framework.Element ContentFrame;
	internal int ContentHeight;
	internal int TotalHeight;
	internal C1.Framework.Element TopElement;
	internal C1.Framework.Element ContentArea;
}

