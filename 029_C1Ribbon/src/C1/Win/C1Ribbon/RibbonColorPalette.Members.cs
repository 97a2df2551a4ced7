// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonColorPalette
	{
		internal static System.Drawing.Color ColorFromInt(int value) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color ToColor(int value) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color FromHexString(int value) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color FromArgb(int value) { return default(System.Drawing.Color); }
		internal static System.Drawing.Color Convert(int value) { return default(System.Drawing.Color); }
	}
}
