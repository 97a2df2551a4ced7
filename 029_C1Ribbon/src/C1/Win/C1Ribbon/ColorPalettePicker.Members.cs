// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class ColorPalettePicker
	{
		internal C1.Win.C1Ribbon.RibbonColorPalette ColorPalette;
		internal int NumberOfColumns;
		internal bool RecentColors;
		internal bool NoColorOption;
		internal bool MoreColors;
		internal System.Drawing.Color q;
		internal GridRowCollection _rows { get { return Rows; } }
		internal GridColumnCollection _cols { get { return Columns; } }
	}
}
namespace C1.Win.C1Ribbon
{
	partial class ColorPalettePicker
	{
		partial class ColorSwatch
		{
			internal string _toolTipText;
		}
	}
}
