/*
 * Scrollable stack panel for a drop-down that, after each layout, moves the scroll position for an
 * element set by SetPendingElement and re-marks the scroll buttons under the mouse. Layout
 * compares the button state before and after the base layout to find both cases.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class VerticalScrollablePanel : ScrollableStackPanel
{
	#region Fields (2)

	private DropDownElementBase _owner;
	private Element _scrollTo; // element checked after the next layout
	#endregion Fields

	#region Constructors (1)

	internal VerticalScrollablePanel(DropDownElementBase owner)
	{
		_owner = owner;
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

		bool hadScroll = ButtonPrevious.Visible;
		bool wasHot = ButtonPrevious.IsHot || ButtonNext.IsHot;
		base.Layout(g);
		// If the buttons appear in this layout and the pending element fits between them, the
		// scroll position moves up by one button size. For example, with Height 200 and ButtonSize
		// 12 the space is 176, so a 30-high element moves a scroll Y of 50 to 38. The pending
		// element is cleared only when a host exists.
		if (_scrollTo != null && host != null)
		{
			if (!hadScroll && ButtonPrevious.Visible && ButtonNext.Visible)
			{
				int expectedHeight = _scrollTo.Height;
				
				int extentHeight = this.Height - ButtonSize * 2;
				if (expectedHeight <= extentHeight)
				{
					Point pos = ScrollablePanel.ScrollPosition;
					pos.Y -= ButtonSize;
					ScrollablePanel.ScrollPosition = pos;
				}
			}
			_scrollTo = null;
		}
		// When a button was hot before the layout, each visible button under the mouse becomes hot
		// and pressed.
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
		// Only sets the states and never clears them.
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
