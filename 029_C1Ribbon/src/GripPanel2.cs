/*
 * A grip row lets the user drag-resize the popup window that holds a VerticalScrollStack. Pressing
 * the left button records the starting screen point and the current sizes. Each mouse move resizes
 * the window, the host view and the scroll panel by the vertical offset from that start. Releasing
 * the button or losing capture ends the drag and rebuilds the window region.
 */
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

internal class GripPanel2 : RowPanel
{
	#region Fields (7)

	private VerticalScrollStack _popup;
	private Point _pointStart;
	private int _currentTop, _currentHeight;
	private int _minHeight;
	private int _handlerHeight;
	private bool _mouseTracking;

	#endregion Fields

	#region Constructors (1)

	internal GripPanel2(VerticalScrollStack popup)
	{
		_popup = popup;
		HitTestable = true;
	}

	#endregion Constructors

	#region Methods (4)

	// Public Methods (4)

	public override void OnMouseDown(MouseEventArgs e)
	{
		base.OnMouseDown (e);
		if (e.Button == MouseButtons.Left)
		{
			PopupWindow w = _popup.OwnerControl.Popup;
			XView v = _popup.HostControl as XView;
			if (w != null && v != null)
			{
				// The region is cleared so the window's shape does not clip it while it grows, and
				// LayingOut is set for the length of the drag. Every later size is computed from
				// these values captured at the start, not from the previous move.
				w.Region = null;
				_pointStart = v.PointToScreen(e.Location);
				_currentTop = w.Top;
				_currentHeight = w.Height;
				_minHeight = v.Height;
				_handlerHeight = _popup.ScrollPanel.Height;
				w.LayingOut = true;
				_mouseTracking = true;
			}
		}
	}

	public override void OnMouseUp(MouseEventArgs e)
	{
		base.OnMouseUp (e);
		if (e.Button == MouseButtons.Left)
		{
			PopupWindow w = _popup.OwnerControl.Popup;
			if (w != null)
			{
				// Turning off LayingOut before UpdateRegion lets the region be rebuilt for the
				// final size.
				w.LayingOut = false;
				w.UpdateRegion();
			}
			_mouseTracking = false;
		}
	}

	public override void OnMouseLostCapture(MouseEventArgs e)
	{
		// Reuses the release logic, so a drag ends the same way whether the button is released or
		// capture is lost.
		OnMouseUp (e);
	}

	public override void OnMouseMove(MouseEventArgs e)
	{
		base.OnMouseMove (e);
		if (_mouseTracking)
		{
			PopupWindow w = _popup.OwnerControl.Popup;
			XView host = _popup.HostControl as XView;
			if (w != null && host != null)
			{
				Point pointNew = host.PointToScreen(e.Location);
				int delta = pointNew.Y - _pointStart.Y;
				// With the grip on top, the top edge moves by delta and the height shrinks by the
				// same amount, so the bottom stays fixed. If the host height would fall below
				// MinGripHeight, delta is capped: with _minHeight 200, MinGripHeight 50 and delta
				// 180, delta becomes 150 and the host becomes 50 high.
				if (_popup.GripOnTop)
				{
					if (_minHeight - delta < _popup.MinGripHeight)
						delta = _minHeight - _popup.MinGripHeight;
					w.SetBounds(0, _currentTop + delta, 0, _currentHeight - delta, BoundsSpecified.Y|BoundsSpecified.Height);
					host.Height = _minHeight - delta;
					_popup.ScrollPanel.Height = _handlerHeight - delta;
				}
				else
				{
					// With the grip at the bottom, only the height changes. A drag of -180 from
					// 200 with a minimum of 50 is limited to -150, which leaves the host at 50.
					if (_minHeight + delta < _popup.MinGripHeight)
						delta = _popup.MinGripHeight - _minHeight;
					w.Height = _currentHeight + delta;
					host.Height = _minHeight + delta;
					_popup.ScrollPanel.Height = _handlerHeight + delta;
				}
			}
		}
	}
	#endregion Methods
}
