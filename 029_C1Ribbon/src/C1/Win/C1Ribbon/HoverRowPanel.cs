/*
 * Hit-testable row panel that calls its owner's OnEnabledChanged(true) after a state change
 * whenever IsHot differs from the changed flags' 0x200 bit.
 */
using System.Windows.Forms;
using C1.Framework;
namespace C1.Win.C1Ribbon
{
	internal class HoverRowPanel : RowPanel
	{
		private RibbonElement _owner;
		internal HoverRowPanel(RibbonElement owner)
		{
			this._owner = owner;
			this.HitTestable = true;
		}
		protected override void OnStateChanged(Element.ElementFlags changedState)
		{
			base.OnStateChanged(changedState);
			if (this.IsHot != (((int)changedState & 0x200) == 0x200))
				this._owner.OnEnabledChanged(true);
		}
	}
}
