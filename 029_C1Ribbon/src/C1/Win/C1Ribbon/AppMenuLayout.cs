/*
 * Places a submenu popup opened from the application menu over the menu's right pane, in screen
 * coordinates. When the menu fills the whole form, the target area takes the middle area's height
 * and its width minus the left pane, and follows the scroll offset. The rectangle is then trimmed
 * by the layout style and the scroll panel is reset and resized. The height is either fixed to the
 * pane or, when extended height is allowed, measured from a fresh layout of the content and
 * clamped to the screen's working area.
 */
using C1.Framework;

using System.Drawing;

using System.Windows.Forms;


namespace C1.Win.C1Ribbon
{
	internal class AppMenuLayout : GalleryPopup2
	{
		public AppMenuLayout(DropDownElementBase a)
			: base(a)
		{
		}

		/// <summary>
		/// a, b, c and d receive left, top, width and height; e serves only to pick the screen.
		/// Returns true even when the owner has no parent popup, leaving the outputs untouched.
		/// </summary>
		protected override bool TryPlace(ref int a, ref int b, ref int c, ref int d, Rectangle e)
		{
			View.AutoSizeElement = AutoSizeElement.Both;
			PopupWindow parentPopup = ((RibbonElement)Owner).ParentContainerAccessor;
			if (parentPopup != null)
			{
				C1.Win.C1Ribbon.C1Ribbon ribbon = (C1.Win.C1Ribbon.C1Ribbon)(object)((IRibbonElementHolder)Owner).Element2.Renderer;
				Element rightPane = ribbon.ApplicationMenu.MenuButton.MenuPanel.RightPane;
				Rectangle bounds = parentPopup.View.GetBounds(rightPane);
				if (ribbon.ApplicationMenu.Appearance == AppMenuAppearance.WholeForm)
				{
					ScrollBarPanel middleArea = ribbon.ApplicationMenu.MenuButton.MenuPanel.MiddleArea;
					Rectangle bounds2 = parentPopup.View.GetBounds(middleArea);
					Element leftPane = ribbon.ApplicationMenu.MenuButton.MenuPanel.LeftPane;
					Rectangle bounds3 = parentPopup.View.GetBounds(leftPane);
					bounds.Height = bounds2.Height;
					bounds.Width = bounds2.Width - bounds3.Width;
					// Keeps the rectangle on the visible pane: a pane at Y 40 with scroll 30 ends
					// at Y 10.
					bounds.Y -= middleArea.ScrollablePanel.ScrollPosition.Y;
					if (((Element)middleArea).RightToLeft && ((Element)middleArea.ScrollBarVertical).Visible)
					{
						bounds.X -= ((Element)middleArea.ScrollBarVertical).Width;
					}
				}
				bounds = ((Control)parentPopup.View).RectangleToScreen(bounds);
				if (ribbon.IsCustomStyleLayout)
				{
					bounds.X--;
					bounds.Y--;
					bounds.Width -= 2;
					bounds.Height -= 2;
				}
				else
				{
					bounds.Y++;
					bounds.Width -= 7;
					bounds.Height -= 8;
				}
				ScrollablePanel scrollablePanel = Owner2.ScrollPanel;
				scrollablePanel.ScrollPosition = Point.Empty;
				Owner2.TopElement.Width = bounds.Width;
				((Element)scrollablePanel).Width = bounds.Width;
				a = bounds.X;
				b = bounds.Y;
				// The popup is 4 pixels wider and taller than its content.
				c = bounds.Width + 4;
				if (!ribbon.ApplicationMenu.AllowExtendedSubmenuHeight)
				{
					Owner2.ContentArea.Size = bounds.Size;
					d = bounds.Height + 4;
				}
				else
				{
					Owner2.ContentArea.Width = bounds.Width;
					if (!((Control)View).IsDisposed)
					{
						((Element)scrollablePanel).Height = -1;
						using (Graphics graphics = View.CreateGraphics())
						{
							((Element)scrollablePanel).Layout(graphics);
						}
					}
					// Layout runs before and after ApplyStyle, so the measured height includes the
					// style.
					base.ApplyStyle();
					if (!((Control)View).IsDisposed)
					{
						using (Graphics graphics2 = View.CreateGraphics())
						{
							((Element)scrollablePanel).Layout(graphics2);
						}
					}
					if (((Element)scrollablePanel).Height < bounds.Height)
					{
						Owner2.ContentArea.Height = bounds.Height;
						d = bounds.Height + 4;
					}
					else
					{
						Owner2.ContentArea.Height = ((Element)scrollablePanel).Height;
						d = ((Element)scrollablePanel).Height + 4;
						Rectangle workingArea = Screen.FromRectangle(e).WorkingArea;
						// Example: working bottom 1000, b 700, measured d 400 gives d 300 and
						// content height 296.
						if (b + d > workingArea.Bottom)
						{
							d = workingArea.Bottom - b;
							Owner2.ContentArea.Height = d - 4;
						}
					}
				}
			}
			return true;
		}
	}
}
