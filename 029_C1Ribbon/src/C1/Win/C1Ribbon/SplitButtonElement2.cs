/*
 * The button half of a split button: it relays clicks and hot and pressed state to the owning
 * SplitButtonElement, and it tracks a left press so that a release counts as a click only when the
 * press started here and the pointer is still over the element. When this part becomes hot, hot
 * flags are cleared on sibling buttons in the owner's parent. Right-button presses and releases
 * are handed to the owner. In collapsed-ribbon mode the toggle state is shown by repainting the
 * owner instead of through the base pressed flag.
 */
using System;
using System.Collections;
using System.Windows.Forms;

using C1.Framework;

namespace C1.Win.C1Ribbon
{
	internal partial class SplitButtonElement2 : ButtonElement, IAccessibleElement
	{
		private SplitButtonElement _ribButton;
		private TabAccessibleObject _accessibleObject;
		private bool _arrowClickedFlag;
		private bool _isPressed;

		internal SplitButtonElement2(SplitButtonElement ribButton)
		{
			_ribButton = ribButton;
		}

		#region IAccessibleElement Members

		Element IAccessibleElement.Element
		{
			get { return this; }
		}

		AccessibleObject IAccessibleElement.AccessibilityObject
		{
			get 
			{
				// Created on first request and then reused for every later call.
				if (_accessibleObject == null)
					_accessibleObject = new TabAccessibleObject(this);
				return _accessibleObject; 
			}
		}
		AccessibleRole IAccessibleElement.Role
		{
			get { return AccessibleRole.SplitButton; }
		}
		string IAccessibleElement.Label2
		{
			get { return ((IAccessibleElement)_ribButton).Label2; }
		}
		string IAccessibleElement.Value
		{
			get { return string.Empty; }
			set { }
		}
		AccessibleStates IAccessibleElement.AccessibilityState
		{
			get { return ((IAccessibleElement)_ribButton).AccessibilityState; }
		}
		ArrayList IAccessibleElement.AccessibleChildren
		{
			get { return null; }
		}
		string IAccessibleElement.Description
		{
			get { return "Press"; }
		}
		void IAccessibleElement.Activate()
		{
			if (IsEnabled && IsVisible) PerformClick();
		}
		void IAccessibleElement.Deactivate()
		{
		}
		#endregion

		private bool MiniMode
		{
			get { return _ribButton.IsRibbonCollapsed; }
		}
		internal bool IsLeftButtonDown
		{
			get { return _arrowClickedFlag; }
		}
		internal bool IsToggled
		{
			get { return _isPressed; }
			set
			{
				// Setting the same value again does nothing, so no repaint or pressed change
				// happens.
				if (value != _isPressed)
				{
					_isPressed = value;
					if (MiniMode)
					{
						_ribButton.Invalidate();
					}
					else
					{
						base.IsPressed = value;
					}
				}
			}
		}

		protected override void OnClick()
		{
			_ribButton.RaiseClick();
		}

		protected override void OnStateChanged(Element.ElementFlags change)
		{
			base.OnStateChanged(change);
			if (Parent == null) return;
			if (IsHot ^ (change & ElementFlags.HotChanged) == ElementFlags.HotChanged)
			{
				// hot changed
				if (IsHot)
				{
					_ribButton.IsHot = true;
				}
				else if (_ribButton.CheckButton.IsHot == false)
				{
					_ribButton.IsHot = false;
				}
				_ribButton.UpdateHotState();
				// change all other ribbonbuttons' hot flag
				if (IsHot)
				{
					// Only one button in the parent group shows hover at a time, so every other
					// button's click target loses its hot flag.
					foreach (Element el in _ribButton.Parent.Children)
					{
						if (el is RibbonButtonElement)
							((RibbonButtonElement)el).ClickTarget.IsHot = false;
						else if (el is DropDownElementBase)
						{
							if (el != _ribButton)
							{
								((DropDownElementBase)el).CheckButton.IsHot = false;
								if (el is SplitButtonElement)
								{
									((SplitButtonElement)el).SplitButton.IsHot = false;
								}
							}
						}
						else if (el is RibbonGroup2)
						{
							foreach (object b in ((RibbonGroup2)el).Children)
								((CheckItemButton)b).ClickTarget.IsHot = false;
						}
					}
				}
			}
			else if (IsPressed ^ (change & ElementFlags.PressedChanged) == ElementFlags.PressedChanged)
			{
				// pressed changed
				_ribButton.IsPressed = IsPressed;
				((DropDownElementBase)_ribButton).NotifyPressedChanged();
			}
		}
		public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			if (IsEnabled && IsHot)
			{
				if (e.Button == MouseButtons.Left)
				{
					_ribButton.FocusHostControl();
					// Records that the left press began here; OnMouseUp, OnMouseMove and
					// OnMouseLostCapture act only while this is set.
					_arrowClickedFlag = true;
				}
				base.OnMouseDown(e);
			}
			// The right button goes to the owner whether or not this part is enabled or hot.
			if (e.Button == MouseButtons.Right)
				_ribButton.BeginPress(e);
		}

		public override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			if (!IsEnabled)
			{
				// A disabled part passes hover to its nearest enabled ancestor, if there is one.
				Element el = RibbonUtilities.FindEnabledAncestor(this);
				if (el != null) el.IsHot = true;

			}
			else if (IsHot && IsPressed && e.Button == MouseButtons.Left && _arrowClickedFlag)
			{
				// A release away from the element finishes the press without raising a click.
				if (RibbonUtilities.IsPointerOverElement(this)) OnClick();
				// The pressed look stays after release when the owner has a border or the part is
				// toggled, but it always clears in collapsed mode.
				if ((!_ribButton.IsDrawnWithBorder && !IsToggled) || MiniMode)
				{
					IsPressed = false;
				}
			}
			if (e.Button == MouseButtons.Left)
				_arrowClickedFlag = false;
			else if (e.Button == MouseButtons.Right)
				_ribButton.EndPressAndShowMenu(e);
		}

		public override void OnMouseLostCapture(MouseEventArgs e)
		{
			// Losing capture ends the press like a release, but it never raises a click.
			if (IsPressed && _arrowClickedFlag)
			{
				if ((!_ribButton.IsDrawnWithBorder && !IsToggled) || MiniMode)
				{
					IsPressed = false;
				}
			}
			_arrowClickedFlag = false;
		}

		public override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (_arrowClickedFlag)
			{
				bool f = RibbonUtilities.IsPointerOverElement(this);
				// A toggled part in full mode stays pressed, so dragging off it only clears hover.
				// Otherwise, dragging off sets both hot and pressed to false, and dragging back
				// sets both to true.
				if (IsToggled && !MiniMode)
				{
					IsHot = f;
					return;
				}
				IsHot = IsPressed = f;
			}
		}
		public override void OnMouseLeaveHover(EventArgs e)
		{
			// Puts the drawn pressed state back to what the toggle state calls for.
			base.IsPressed = IsToggled && !MiniMode;
		}
		public override void OnLostFocus(EventArgs e)
		{
			IsHot = false;
		}
	}
}
