// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonTextBoxItem
{
	internal bool IsSettingText;
	internal bool IsLabelShownAsToolTip;
	internal bool HasFocus;
	internal bool SelectAllOnMouseUp;
	internal bool IsTextDirty;
	internal bool IsHandlingFocus;
}

partial class RibbonTextBoxItem
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}
