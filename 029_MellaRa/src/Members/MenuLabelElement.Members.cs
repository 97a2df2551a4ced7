// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

partial class MenuLabelElement
{
	internal bool IsToolTipAutoSet;
}
partial class MenuLabelElement
{
	partial class LabelTextElement
	{
		internal System.Drawing.Size Measure(C1.Framework.Style style, System.Drawing.Graphics g, string text, int a3) { return default(System.Drawing.Size); }
		
		internal int i;
	}
}
