/*
 * Forms the clickable caption of a drop-down list: it keeps a reference to its owning
 * DropDownListPanel and, on a left mouse press, asks that owner to open or close its popup.
 */
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.Calendar
{
	// Summary:
	// Represents drop-down element.
	internal class DropDownToggleElement : C1.Framework.TextElement
	{
		protected DropDownListPanel dropDown;

		internal DropDownToggleElement(DropDownListPanel dropDown) : base()
		{
			this.Style = new C1.Framework.Style();
			this.Style.Margins = new Thickness(0, 4, 0, 3);
			this.Style.FontPadding = true;

			this.HitTestable = true;

			this.dropDown = dropDown;
		}

		// Summary:
		// Handles mouse event.
		public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
				this.dropDown.TogglePopup();
		}
	}
}
