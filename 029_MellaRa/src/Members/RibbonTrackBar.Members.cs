// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class RibbonTrackBar
	{
		internal int TickFrequency;
		internal void HandleMouseRelease(System.Windows.Forms.MouseEventArgs a) { }
		internal bool CancelIncrement() { return default(bool); }
		internal void RaiseScroll() { }
		internal bool CancelDecrement() { return default(bool); }
	}
}

namespace C1.Win.MellaRa
{
	partial class RibbonTrackBar
	{
	}
}

namespace C1.Win.MellaRa
{
	partial class RibbonTrackBar
	{
	}
}
