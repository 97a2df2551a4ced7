// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class NumericBoxElement
{
	internal bool fv_;
	internal bool fw_;
	internal bool fn_;
	internal bool fa_;
	internal bool fj_;
	internal bool fm_;
	internal bool ff_;
	internal bool fd_;
	internal void l() { }
	internal void PasteText() { }
	internal void ClearText() { }
	internal void CopyText() { }
}

partial class NumericBoxElement
{
}

partial class NumericBoxElement
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}
