// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class ScrollBarPanel
	{
		public System.Windows.Forms.ScrollBars ScrollBars { get; set; }
		public C1.Framework.ScrollablePanel ScrollablePanel { get { return this; } }
		
		public bool ForceScrollBars { get; set; }
		public C1.Framework.ScrollBarElement ScrollBarVertical { get; set; } = new C1.Framework.ScrollBarElement();
		public C1.Framework.ScrollBarElement ScrollBarHorizontal { get; set; } = new C1.Framework.ScrollBarElement();
	}
}
