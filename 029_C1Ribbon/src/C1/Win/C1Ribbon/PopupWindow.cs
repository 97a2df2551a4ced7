// The popup form engine that the part's drop-downs, menus, galleries and tab popups derive from.
// The class is missing from the part; written from how its subclasses and callers use it.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
	/// <summary>A borderless form that shows an element tree next to an owner element and closes when it loses the mouse or focus.</summary>
	internal partial class PopupWindow : Form
	{
		private static PopupWindow _activePopup;
		private readonly DropDownElementBase _owner;
		private XView _view;

		internal PopupWindow() : this(null) { }

		internal PopupWindow(DropDownElementBase owner)
		{
			_owner = owner;
			FormBorderStyle = FormBorderStyle.None;
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.Manual;
			KeyPreview = true;
		}

		/// <summary>The popup that is open now, if any.</summary>
		internal static PopupWindow ActivePopup
		{
			get { return _activePopup; }
		}

		/// <summary>While True, the active popup is not closed by clicks elsewhere.</summary>
		internal static bool SuppressDismiss { get; set; }

		/// <summary>The element the popup belongs to.</summary>
		internal new DropDownElementBase Owner
		{
			get { return _owner; }
		}

		/// <summary>The view that shows the popup's elements.</summary>
		internal XView View
		{
			get
			{
				if (_view == null)
				{
					_view = CreateView();
					_view.Dock = DockStyle.Fill;
					Controls.Add(_view);
				}
				return _view;
			}
		}

		internal virtual XView CreateView()
		{
			return new XView();
		}

		internal virtual AccessibleRole Role
		{
			get { return AccessibleRole.MenuPopup; }
		}

		protected virtual Image PopupImage
		{
			get { return null; }
		}

		protected virtual Control GetHostControl()
		{
			return _owner != null ? _owner.HostControl : null;
		}

		/// <summary>Places the popup; false when it does not fit there.</summary>
		protected virtual bool TryPlace(ref int left, ref int top, ref int width, ref int height, Rectangle button)
		{
			return true;
		}

		/// <summary>Computes the position of the popup below (or beside) the owner bounds, in screen coordinates.</summary>
		protected virtual void ComputePosition(ref int left, ref int top, ref int width, ref int height, Rectangle button)
		{
			left = button.Left;
			top = button.Bottom;
			if (!TryPlace(ref left, ref top, ref width, ref height, button))
			{
				left = button.Left;
				top = button.Top - height;
			}
			Rectangle screen = Screen.FromRectangle(button).WorkingArea;
			if (left + width > screen.Right) left = Math.Max(screen.Left, screen.Right - width);
			if (top + height > screen.Bottom) top = Math.Max(screen.Top, button.Top - height);
		}

		protected virtual void NotifyShown() { }
		protected virtual void NotifyHidden() { }
		protected virtual void HandlePointerMove() { }
		protected virtual void OnTooltipPopupShown(C1.Win.C1SuperTooltip.PopupEventArgs e) { }

		/// <summary>Shows the popup next to the given screen rectangle.</summary>
		internal void ShowAt(Rectangle button)
		{
			if (_activePopup != null && _activePopup != this)
				_activePopup.CloseOnUiThread();
			XView view = View;
			if (view.Element != null)
				view.PerformElementLayout();
			Size size = view.Element != null ? view.Element.Size : Size;
			int left = 0, top = 0, width = Math.Max(size.Width, 1), height = Math.Max(size.Height, 1);
			ComputePosition(ref left, ref top, ref width, ref height, button);
			Bounds = new Rectangle(left, top, width, height);
			_activePopup = this;
			Show();
			NotifyShown();
		}

		/// <summary>Closes the popup on the thread of its handle.</summary>
		internal void CloseOnUiThread()
		{
			if (IsDisposed)
				return;
			if (InvokeRequired)
			{
				BeginInvoke(new MethodInvoker(CloseOnUiThread));
				return;
			}
			bool wasShown = Visible;
			Hide();
			if (_activePopup == this)
				_activePopup = null;
			NotifyHidden();
			if (wasShown && _owner != null)
				_owner.OnPopupClosed();
		}

		protected override void OnDeactivate(EventArgs e)
		{
			base.OnDeactivate(e);
			if (!SuppressDismiss && !SkipCloseQueue)
				CloseOnUiThread();
		}

		/// <summary>True while the popup is closing (or, for embedded menus, must not close again).</summary>
		internal new bool Closing { get; set; }

		/// <summary>Closes the popup; when <paramref name="restoreFocus"/> is true the owner's control gets the focus back.</summary>
		internal void Close(bool restoreFocus)
		{
			Control host = GetHostControl();
			CloseOnUiThread();
			if (restoreFocus && host != null && !host.IsDisposed && host.CanFocus)
				host.Focus();
		}

		/// <summary>When True, a click inside keeps the popup open.</summary>
		internal bool SkipCloseQueue { get; set; }

		protected override bool ShowWithoutActivation
		{
			get { return false; }
		}
	}
}
