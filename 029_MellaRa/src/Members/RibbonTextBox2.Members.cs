// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class RibbonTextBox2
	{
		internal System.Drawing.Size Measure(C1.Framework.Style style, System.Drawing.Graphics g, string sIZING_TEXT, int a3) { return default(System.Drawing.Size); }
		
		
		internal bool SettingFont;
	}
}
