// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

namespace C1.Win.C1Ribbon
{
	partial class PopupWindow
	{
		/// <summary>Closes the popup (its owner is told by CloseOnUiThread).</summary>
		internal void Dismiss()
		{
			Closing = true;
			try { CloseOnUiThread(); }
			finally { Closing = false; }
		}
		internal void Reposition() { }
		internal void ApplyStyle() { }
		internal bool LayoutPending;
		internal bool ChainVisited;
		internal bool LayingOut;
		internal void UpdateRegion() { }
		internal void RefreshUI() { }
		/// <summary>Shows the owner's panel under (or beside) the owner element.</summary>
		internal void ShowPopup()
		{
			DropDownElementBase owner = Owner;
			if (owner == null)
				return;
			if (View.Element != owner.Elements)
				View.Element = owner.Elements;
			Element anchor = owner.GetOwnerElement() ?? owner;
			Control host = owner.HostControl;
			ShowAt(host != null ? host.RectangleToScreen(anchor.GetBoundsInHost()) : Rectangle.Empty);
		}
		internal bool IsEmbedded;
		/// <summary>An entry of the popup was clicked: its owner takes it (a combo box selects it), then the popup closes, unless the entry opens a popup of its own.</summary>
		internal void ShowFrom(C1.Framework.Element a0)
		{
			if (Owner != null)
				Owner.OnItemClicked(a0);
			if (!(a0 is DropDownElementBase))
				Dismiss();
		}
		internal void ReleaseView() { }
	}
}
