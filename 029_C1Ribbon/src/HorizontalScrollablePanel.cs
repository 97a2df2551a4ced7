/*
 * Scrolls a horizontal row inside a drop-down owner and adjusts two things after each layout. If
 * the scroll buttons first appear while a pending element is set, the view is moved by one button
 * width. Any scroll button that was hot before the layout and still lies under the mouse is marked
 * hot and pressed again. SetPendingElement stores the element, and the next layout that has a
 * popup view consumes it.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class HorizontalScrollablePanel : ScrollableStackPanel
{
	#region Fields (2)

	private DropDownElementBase _owner;
	private Element _scrollTo; // element checked after the next layout
	#endregion Fields

	#region Constructors (1)

	internal HorizontalScrollablePanel(DropDownElementBase owner)
	{
		_owner = owner;
		Orientation = Orientation.Horizontal;
	}

	#endregion Constructors

	#region Methods (2)

	// Internal Methods (1)

	internal void SetPendingElement(Element child)
	{
		_scrollTo = child;
	}

	// Public Methods (1)

	public override void Layout(Graphics g)
	{
		XView host = null;
		if (_owner.Popup != null)
			host = _owner.Popup.View;

		// Captured before the base layout so the button states can be compared with those after
		// it.
		bool hadScroll = ButtonPrevious.Visible;
		bool wasHot = ButtonPrevious.IsHot || ButtonNext.IsHot;
		base.Layout(g);
		if (_scrollTo != null && host != null)
		{
			// Applies only when the buttons just appeared. If the element is no wider than the
			// space between the two buttons, the scroll position moves left by one button.
			// Example: a Width of 200 and a ButtonSize of 12 leave 176, so an element 150 wide
			// fits and X drops by 12.
			if (!hadScroll && ButtonPrevious.Visible && ButtonNext.Visible)
			{
				int expectedHeight = _scrollTo.Width;

				int extentHeight = this.Width - ButtonSize * 2;
				if (expectedHeight <= extentHeight)
				{
					Point pos = ScrollablePanel.ScrollPosition;
					pos.X -= ButtonSize;
					ScrollablePanel.ScrollPosition = pos;
				}
			}
			// Cleared even when no move was made, so a request affects one layout only.
			_scrollTo = null;
		}
		if (wasHot && host != null)
		{
			Point p = host.PointToClient(Control.MousePosition);
			CheckButtonHot(host, ButtonPrevious, p);
			CheckButtonHot(host, ButtonNext, p);
		}
	}
	#endregion Methods

	#region Methods (1)

	// Private Methods (1)

	static private void CheckButtonHot(XView host, RepeatButtonElement button, Point p)
	{
		// Only ever sets hot and pressed; a button that is not under the point keeps its current
		// state.
		if (button.Visible)
		{
			if (host.GetBounds(button).Contains(p))
			{
				button.IsHot = true;
				button.IsPressed = true;
			}
		}
	}
	#endregion Methods
}
