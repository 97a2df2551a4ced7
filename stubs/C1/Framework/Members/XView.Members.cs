// Members of the framework stand-in that 029_MellaRa calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class XView
	{
		public bool ShowToolTips { get; set; }
		public C1.Win.C1SuperTooltip.C1SuperTooltipBase EffectiveTooltip { get; set; }
		public C1.Framework.Element HitTest(System.Drawing.Point pt) { return default(C1.Framework.Element); }
		public C1.Framework.AutoSizeElement AutoSizeElement { get; set; }
		public void HideToolTip() { }
	}
}
