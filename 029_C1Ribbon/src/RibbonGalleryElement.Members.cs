// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class RibbonGalleryElement
{
	internal bool IsPopupResizable;
	internal bool IsKeyboardSelected;
	internal void NotifyItemHotChanged(C1.Win.C1Ribbon.RibbonGalleryItem item) { }
	internal bool MenuLayout;
	internal bool LargeMenuLayout;
	internal bool IsSplit;
	internal bool TextOnSecondLine;
	internal bool TextSplitPending;
	internal bool AutoToolTip;
	internal bool StatusLayout;
}

partial class RibbonGalleryElement
{
	partial class ScrollButtonAccessor
	{
		private string _nameImpl; string IAccessibleElement.Name { get { return _nameImpl; } }
	}
}
