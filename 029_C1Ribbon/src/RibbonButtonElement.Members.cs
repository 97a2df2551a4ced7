// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonButtonElement
{
	internal bool IsKeyboardSelected;
	internal bool TextSplitPending;
	internal bool IsOwnerDraw;
	internal bool IsTextCompact;
	internal bool HasAppMenuLayout;
	internal bool HasLargeMenuLayout;
	internal bool HasDropDownMenuLayout;
	internal bool ToolTipFromLabel;
	internal bool HasStatusBarLayout;
	internal bool HasComboItemLayout;
	internal bool IsSplit;
	internal void SetHighlighted(bool highlighted) { }
	internal System.Drawing.Rectangle GetBounds(C1.Framework.ScrollablePanel scrollablePanel) { return default(System.Drawing.Rectangle); }
}

partial class RibbonButtonElement
{
	System.Drawing.Point AccessibleChild.GetCenteredLocation(System.Drawing.Size size, System.Drawing.Rectangle targetBounds) { return default(System.Drawing.Point); }
}
