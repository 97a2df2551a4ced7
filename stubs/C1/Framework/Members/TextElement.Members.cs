// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class TextElement
	{
		public System.Drawing.Size Measure(C1.Framework.Style style1, System.Drawing.Graphics gr, string a2) { return default(System.Drawing.Size); }
	}
}
