// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class AppMenuPanel2
{
	partial class AppMenuScrollPanel
	{
		internal void SetBounds(System.Drawing.Graphics g, System.Drawing.Rectangle rect1) { }
	}
}
partial class AppMenuPanel2
{
	internal void SizeToContent(System.Drawing.Graphics g, bool a1, System.Drawing.Size s1) { }
	internal int DropDownWidth;
}
