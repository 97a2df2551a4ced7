// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class DropDownElementBase
{
	internal bool fj_;
	internal bool InternalTextChange;
	internal bool ItemsLoaded;
	internal bool LoadingItems;
	internal bool ItemsHaveImages;
	internal bool HasTextFocus;
	internal bool ResizeGrip;
	internal bool IsClassicMenu;
	internal bool SelectAllOnMouseUp;
}

partial class DropDownElementBase
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}

partial class DropDownElementBase
{
	internal bool IsResizable;
	internal bool IsResizeLocked;
}
