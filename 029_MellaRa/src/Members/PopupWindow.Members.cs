// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.MellaRa;

namespace C1.Win.MellaRa
{
	partial class PopupWindow
	{
		internal void Dismiss() { }
		internal void Reposition() { }
		internal void ApplyStyle() { }
		internal bool LayoutPending;
		internal bool ChainVisited;
		internal bool LayingOut;
		internal void UpdateRegion() { }
		internal void RefreshUI() { }
		internal void ShowPopup() { }
		internal bool IsEmbedded;
		internal void ShowFrom(C1.Framework.Element a0) { }
		internal void ReleaseView() { }
	}
}
