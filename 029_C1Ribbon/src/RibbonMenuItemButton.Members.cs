// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonMenuItemButton
{
	internal bool DrawByOwner;
	internal bool OuterTextHidden;
	internal bool NeedOuterText;
	internal bool IsImageLabelLayout;
	internal bool IsParagraphLayout;
	internal bool IsLabelOnlyLayout;
	internal bool IsIconLayout;
	internal bool IsTextLayout;
}

partial class RibbonMenuItemButton
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}
