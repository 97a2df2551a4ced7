/*
 * Borderless, non-activating topmost popup that draws one key tip label beside a ribbon element.
 * Show stores the tip, measures the text, sizes the window and centres it on the target's screen
 * bounds; ShowTopmost then displays it without taking focus. CreateParams decides whether the
 * window is layered (Windows 7 style), and that flag drives both the transparency set in Show and
 * the colours and background chosen in OnPaint. Mouse hit tests pass through to the windows below.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Util.Win;
using System.Security.Permissions;

namespace C1.Win.C1Ribbon
{
	internal class RibbonKeyTipWindow : Control
	{
		private const int WS_POPUP = unchecked((int)0x80000000);
		private const int WS_EX_TOPMOST = 0x00000008;
		private const int WS_EX_TOOLWINDOW = 0x00000080;
		private const int WS_EX_LAYERED = 0x00080000;
		private const int WS_EX_NOACTIVATE = 0x08000000;
		private const int WM_NCHITTEST = 0x0084;
		private const int HTTRANSPARENT = -1;
		private const int SW_SHOWNOACTIVATE = 4;
		private const int HWND_TOPMOST = -1;
		private const uint SWP_NOSIZE = 0x0001;
		private const uint SWP_NOMOVE = 0x0002;
		private const uint SWP_NOACTIVATE = 0x0010;
		private const uint SWP_NOOWNERZORDER = 0x0200;
		private const int COLOR_KEY = unchecked((int)0xFFFF00FF);
		private const int LWA_COLORKEY = 0x1;
		private const int LWA_ALPHA = 0x2;

		private C1Ribbon _ribbon;
		private AccessibleChild _target;
		private string _text;
		private bool _highlighted;
		/// <summary>
		/// Set only inside the CreateParams getter, so it holds its final value once the handle
		/// exists.
		/// </summary>
		private bool _usesAeroGlass = false;

		public RibbonKeyTipWindow(C1Ribbon ribbon)
		{			
			_ribbon = ribbon;
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.Opaque | ControlStyles.UserPaint, true);
			this.Font = SystemFonts.MessageBoxFont;
		}

		#region --properties

		internal AccessibleChild Target
		{
			get
			{
				return _target;
			}
		}

		internal new string Text
		{
			get
			{
				return _text;
			}
		}

		internal bool Highlighted
		{
			get 
			{
				return _highlighted;
			}
		}

		#endregion

		#region --methods

		/// <summary>
		/// Returns false when the target has no host view; the target, text and highlight are
		/// already stored but the location and size are left unchanged.
		/// </summary>
		internal bool Show(AccessibleChild target, string text, bool highlighted)
		{
			_target = target;
			_text = text;
			_highlighted = highlighted;

			Size size = Size.Empty;
			// CreateGraphics needs the handle, so creating it here runs CreateParams and sets
			// _usesAeroGlass before it is checked below.
			using (Graphics g = this.CreateGraphics())
			{
				size = TextRenderer.MeasureText(g, _text, this.Font, new Size(int.MaxValue, 0), TextFormatFlags.Default);

				// The box is never smaller than one "O", so an empty or very narrow text still
				// gets a readable tip.
				Size singleCharSize = TextRenderer.MeasureText(g, "O", this.Font, new Size(int.MaxValue, 0), TextFormatFlags.Default);
				if (size.Width < singleCharSize.Width)
				{
					size.Width = singleCharSize.Width;
				}
				if (size.Height < singleCharSize.Height)
				{
					size.Height = singleCharSize.Height;
				}
			}

			if (_usesAeroGlass)
			{
				// Pixels of COLOR_KEY become transparent; the window is fully opaque when
				// highlighted and partly transparent otherwise.
				Win32.SetLayeredWindowAttributes(this.Handle, COLOR_KEY, highlighted ? (byte)255 : (byte)117, LWA_COLORKEY | LWA_ALPHA);
				this.SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
			}

			// The extra pixel of width and two of height leave room for the one-pixel text inset
			// used in OnPaint.
			size = new Size(size.Width + 1, size.Height + 2);

			C1.Framework.Element targetElement = (C1.Framework.Element)_target;

			C1.Framework.XView targetView = (C1.Framework.XView)targetElement.HostControl;
			if (targetView == null)
				return false;

			Rectangle targetBounds = targetView.GetBounds(targetElement);
			targetBounds = ((Control)targetView).RectangleToScreen(targetBounds);
			this.Location = _target.GetCenteredLocation(size, targetBounds);
			this.ClientSize = size;
			return true;
		}

		/// <summary>
		/// Shows without activation, then raises the window to the top of the z-order without
		/// moving, resizing or activating it.
		/// </summary>
		internal void ShowTopmost()
		{
			Win32.ShowWindow(Handle, SW_SHOWNOACTIVATE);
			Win32.SetWindowPos(Handle, new IntPtr(HWND_TOPMOST), Left, Top, Width, Height,
				SWP_NOSIZE | SWP_NOMOVE | SWP_NOACTIVATE | SWP_NOOWNERZORDER);
		}
		#endregion

		#region --overrides

		protected override CreateParams CreateParams
		{
			[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]		
			get
			{
				CreateParams cp = base.CreateParams;
				// Style is replaced rather than combined, leaving no border or caption; the
				// extended styles keep it topmost, out of the taskbar and never activated.
				cp.Style = WS_POPUP;
				cp.ExStyle = (WS_EX_TOPMOST | WS_EX_TOOLWINDOW | WS_EX_NOACTIVATE);
				if (RibbonThemeResources.IsWindows7Style)
				{
					cp.ExStyle |= WS_EX_LAYERED;
					_usesAeroGlass = true;
				}
				return cp;
			}
		}

		/// <summary>
		/// Overridden
		/// </summary>
		/// <param name="m"></param>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		protected override void WndProc(ref Message m)
		{
			// Let mouse input pass through to the windows below
			if (m.Msg == WM_NCHITTEST)
			{
				m.Result = new IntPtr(HTTRANSPARENT);
				return;
			}
			base.WndProc(ref m);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle clientRect = this.ClientRectangle;
			Color foreColor;
			Graphics g = e.Graphics;
			// Custom layouts use ribbon style colours: highlighted or layered tips get the key tip
			// colours, others the disabled box colours with a one-pixel border.
			if (_ribbon.IsCustomStyleLayout)
			{
				RibbonStyle style = _ribbon.RibbonStyle;
				if (_highlighted || _usesAeroGlass)
				{
					foreColor = style.ColorSet[StyleColor.KeyTipText];
					g.Clear(DpiHelper.EnsureOpaque(style.ColorSet[StyleColor.KeyTipBackground]));
				}
				else
				{
					foreColor = style.ColorSet[StyleColor.BoxDisabledText];
					g.Clear(style.ColorSet[StyleColor.BoxDisabledBackground]);
					Pen p = new Pen(style.ColorSet[StyleColor.BoxDisabledBorder]);
					g.DrawRectangle(p, new Rectangle(clientRect.X, clientRect.Y, clientRect.Width - 1, clientRect.Height - 1));
					p.Dispose();
				}
			}
			else
			{
				// Otherwise a nine-slice theme image fills the client area, chosen as the layered
				// image, else the normal or disabled one by highlight.
				RibbonThemeSet ct = _ribbon.RootElementLazy.ThemeSet;
				foreColor = _highlighted || _usesAeroGlass ? Color.FromArgb(76, 76, 76) : Color.FromArgb(162, 162, 162);

				Image img;
				if (_usesAeroGlass)
					img = ct.KeyTipBackgroundLayered;
				else if (_highlighted)
					img = ct.KeyTipBackground;
				else
					img = ct.KeyTipBackgroundDisabled;

				DpiHelper.DrawNineSliceImage(e.Graphics, img, clientRect.X, clientRect.Y, clientRect.Width, clientRect.Height);
			}

			// Text is drawn one pixel in from the top-left corner and centred horizontally.
			clientRect = new Rectangle(clientRect.X + 1, 
				clientRect.Y + 1, 
				clientRect.Width - 1, 
				clientRect.Height - 1);
			TextRenderer.DrawText(e.Graphics, _text, this.Font, clientRect, foreColor, TextFormatFlags.HorizontalCenter);
		}
		#endregion
	}
}
