/*
 * A row panel that can be hit-tested and forwards mouse input to its owning ribbon element: a left
 * press calls OnDetached, while a right press starts a press that the right release ends by
 * showing a menu.
 */
using System.Windows.Forms;
using C1.Win.C1Ribbon;
using C1.Framework;
using System.Diagnostics.CodeAnalysis;
namespace C1.Win.C1Ribbon
{
	internal class ClickRowPanel : RowPanel
	{
		private RibbonElement _owner;
		internal ClickRowPanel(RibbonElement owner)
		{
			_owner = owner;
			this.HitTestable = true;
		}

		#region event handlings
		public override void OnMouseDown(MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
			{
				_owner.OnDetached();
			}
			else if (e.Button == MouseButtons.Right)
			{
				_owner.BeginPress(e);
			}
		}
		public override void OnMouseUp(MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Right)
			{
				_owner.EndPressAndShowMenu(e);
			}
		}
		#endregion
	}
}
