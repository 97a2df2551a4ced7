// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class ButtonDropDownPopup
{
	internal bool FocusReturn;
	internal bool Standalone;
	internal bool AcceptsEnter;
	internal bool EscapeBlocked;
	internal bool DrawsBorder;
	internal bool DropDownsOnTop;
	internal bool AllowActive;
}
partial class ButtonDropDownPopup
{
	partial class CaptureFreePanel
	{
		internal System.Drawing.Size SmallChange;
	}
}
