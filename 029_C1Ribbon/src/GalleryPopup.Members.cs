// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class GalleryPopup
{
	internal bool Standalone;
	internal bool FocusReturn;
	internal bool AcceptsEnter;
	internal bool EscapeBlocked;
	internal bool DrawsBorder;
	internal bool Restoring;
	internal bool DropDownsOnTop;
	internal bool AllowActive;
	internal object GetOwnerForm() { return default(object); }
}
