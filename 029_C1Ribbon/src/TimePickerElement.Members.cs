// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class TimePickerElement
{
	internal bool fa_;
	internal bool fn_;
	internal bool fj_;
	internal bool fm_;
	internal bool fv_;
	internal bool ff_;
	internal bool fd_;
	internal bool MaskValueModified;
	internal bool Modified;
}

partial class TimePickerElement
{
}

partial class TimePickerElement
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}
