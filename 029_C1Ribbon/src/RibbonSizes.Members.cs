// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

static partial class RibbonSizes
{
	internal static System.Drawing.Size DefaultDropDownItemSize;
	internal static System.Drawing.Size DefaultDropDownItemSpacing;
	// As the custom styles lay out the track bar's -/+ buttons (RibbonStyler TrackBarButton: a 9 px glyph and 4 px padding
	// each side), 16 high as a small image, so that the track bar fits a small item's row.
	internal static System.Drawing.Size TrackBarButton = new System.Drawing.Size(17, 16);
	internal static System.Drawing.Size CustomizeQatButton;
	internal static System.Drawing.Size QatCellSize;
	internal static System.Drawing.Size QatItemSize;
	internal static System.Drawing.Size GalleryItemSize;
	internal static System.Drawing.Size GalleryItemSpacing;
	internal static System.Drawing.Size MenuImageSize;
	internal static System.Drawing.Size MenuArrowSize;
	internal static System.Drawing.Size DropDownArrowSize;
	internal static System.Drawing.Size LargeMenuImageSize;
	internal static System.Drawing.Size SubmenuArrowSize;
}
