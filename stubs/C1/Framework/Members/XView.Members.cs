// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Framework
{
	partial class XView
	{
		public bool ShowToolTips { get; set; }
		private C1.Win.C1SuperTooltip.C1SuperTooltipBase _effectiveTooltip;
		/// <summary>The tooltip component the view shows element tooltips with (created on first use).</summary>
		public C1.Win.C1SuperTooltip.C1SuperTooltipBase EffectiveTooltip { get { return _effectiveTooltip ?? (_effectiveTooltip = new C1.Win.C1SuperTooltip.C1SuperTooltipBase()); } set { _effectiveTooltip = value; } }
		public C1.Framework.Element HitTest(System.Drawing.Point pt) { return default(C1.Framework.Element); }
		public C1.Framework.AutoSizeElement AutoSizeElement { get; set; }
		public void HideToolTip() { }
	}
}
