// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class RibbonTrackBar
	{
		internal int TickFrequency;
		// The slider's events as ScrollBarControl keeps them (a handler may cancel a step of the +/- buttons).
		internal void HandleMouseRelease(System.Windows.Forms.MouseEventArgs a) { TrackState.GetMouseReleasedHandler()?.Invoke(this, a); }
		internal bool CancelIncrement() { var e = new System.ComponentModel.CancelEventArgs(); TrackState.GetIncreaseClickedHandler()?.Invoke(this, e); return e.Cancel; }
		internal void RaiseScroll() { TrackState.GetLeaveHandler()?.Invoke(this, EventArgs.Empty); }
		internal bool CancelDecrement() { var e = new System.ComponentModel.CancelEventArgs(); TrackState.GetDecreaseClickedHandler()?.Invoke(this, e); return e.Cancel; }
	}
}

