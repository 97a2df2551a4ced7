// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

partial class CheckItemButton
{
	internal event System.EventHandler BottomMargin;
	internal bool fg_;
	internal bool fh_;
	internal bool fs_;
	internal void g() { }
	internal bool fj_;
	internal void j() { }
	internal bool fn_;
	internal bool fk_;
	internal void f() { }
	internal event System.EventHandler HasVisibleChildren;
}

partial class CheckItemButton
{
}

partial class CheckItemButton
{
}
