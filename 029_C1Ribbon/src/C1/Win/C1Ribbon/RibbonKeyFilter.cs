/*
 * Hidden control that holds focus while ribbon key tips are active and routes keys to the ribbon:
 * typed characters go to HandleKeyTipChar, Alt plus a key sets PopupManager to Menu and forwards
 * that key's character, and releasing a bare Alt, losing focus or disposing with KeyTipActive set
 * closes the tips.
 */
using System;
using System.Windows.Forms;
using C1.Util.Win;

namespace C1.Win.C1Ribbon
{
	internal class RibbonKeyFilter : Control
	{
		private const int WM_SYSCOMMAND = 0x0112;
		private const int SC_CLOSE = 0xF060;

		public RibbonKeyFilter(C1Ribbon ribbon)
		{
			_ribbon = ribbon;
		}

		/// <summary>
		/// The second argument is true only when the application no longer has focus.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (_cancel)
				{
					_ribbon.CloseKeyTipsAndPopups(false, !C1.Framework.Element.ApplicationHasFocus(false));
				}
				_ribbon.ClearKeyTipOverlay();
			}
			base.Dispose(disposing);
		}

		#region --properties

		internal bool KeyTipActive
		{
			get
			{
				return _cancel;
			}

			set
			{
				_cancel = value;
			}
		}

		#endregion

		#region overrides

		/// <summary>
		/// Arrow and page keys are claimed as input keys so they reach this control, closing open
		/// key tips and popups first.
		/// </summary>
		protected override bool IsInputKey(Keys key)
		{
			// handle some keys that WM_KEYDOWN and WM_CHAR will not get
			switch (key)
			{
				case Keys.Up:
				case Keys.Down:
				case Keys.PageUp:
				case Keys.PageDown:
				case Keys.Left:
				case Keys.Right:
					_ribbon.CloseKeyTipsAndPopups(true, false);
					return true;
			}
			return base.IsInputKey(key);
		}

		protected override void OnKeyPress(KeyPressEventArgs e)
		{			
			_ribbon.HandleKeyTipChar(e.KeyChar);
			e.Handled = true;
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Menu)
			{
				_ribbon.PopupManager = KeyTipState.None;
			}
			else if (e.Alt)
			{
				if (e.KeyCode == Keys.F4)
				{
					_ribbon.CloseKeyTipsAndPopups(false, true);
					Form form = _ribbon.HostForm as Form;
					if (form != null && form.IsHandleCreated)
					{
						Win32.PostMessage(form.Handle, WM_SYSCOMMAND, new IntPtr(SC_CLOSE), IntPtr.Zero);
					}
				}
				else
				{
					// MapVirtualKey with map type 2 gives the key's character, or zero when it has
					// none, so such keys are ignored.
					int scancode = Win32.MapVirtualKey(e.KeyValue, 2);
					if (scancode > 0)
					{
						_ribbon.PopupManager = KeyTipState.Menu;
						_ribbon.HandleKeyTipChar((char)scancode);
					}
				}
			}
			e.Handled = true;
		}

		protected override void OnKeyUp(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Menu)
			{
				KeyTipState type = _ribbon.PopupManager;
				_ribbon.PopupManager = KeyTipState.None;
				// After Alt plus a key the state is Menu and the tips stay open; only a bare Alt
				// press and release closes them.
				if (type != KeyTipState.Menu)
				{
					_ribbon.CloseKeyTipsAndPopups(true, true);
				}
			}
			e.Handled = true;
		}

		protected override void OnLostFocus(EventArgs e)
		{
			base.OnLostFocus(e);
			if (!_ribbon.IsKeyTipPopupVisible && Visible)
			{
				_ribbon.CloseKeyTipsAndPopups(false, !C1.Framework.Element.ApplicationHasFocus(false));
			}
		}
		#endregion

		private C1Ribbon _ribbon;
		private bool _cancel;
	}
}
