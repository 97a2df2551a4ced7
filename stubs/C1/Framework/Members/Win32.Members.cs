// Members of the framework stand-in that 029_C1Ribbon calls: declared from its uses.
using System;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Util.Win
{
	static partial class Win32
	{
		/// <summary>
		/// Does nothing here, unlike Windows ReleaseCapture, which releases the mouse capture held
		/// by a window of the calling thread.
		/// </summary>
		public static void ReleaseCapture() { }
		public static System.IntPtr CreateIC(string a0, System.IntPtr zero, System.IntPtr zero2, System.IntPtr zero3) { return default(System.IntPtr); }
		/// <summary>Device capabilities: the screen resolution (LOGPIXELSX 88, LOGPIXELSY 90) is 96 dpi here; other values 0.</summary>
		public static int GetDeviceCaps(System.IntPtr dc, int index) { return index == 88 || index == 90 ? 96 : 0; }
		public static void DeleteDC(System.IntPtr hMemoryDC) { }
		/// <summary>
		/// Every metric is 0 here, while Windows GetSystemMetrics returns the actual size or
		/// setting asked for.
		/// </summary>
		public static int GetSystemMetrics(int a0) { return default(int); }
		/// <summary>The handle of the parent control (managed: from the WinForms control of the handle).</summary>
		public static System.IntPtr GetParent(System.IntPtr hWnd)
		{
			// Only a WinForms parent is found here, so a handle that belongs to no WinForms
			// control gives Zero; Windows GetParent also returns the owner of a popup window.
			Control c = Control.FromHandle(hWnd);
			return c != null && c.Parent != null ? c.Parent.Handle : System.IntPtr.Zero;
		}
		public static void GetWindowThreadProcessId(System.IntPtr hWnd, ref int processId) { }
		public static System.IntPtr GetForegroundWindow() { return default(System.IntPtr); }
		public static System.IntPtr GetWindow(System.IntPtr firstShown, uint a1) { return default(System.IntPtr); }
		public static void SetWindowPos(System.IntPtr handle, System.IntPtr zero, int a2, int a3, int a4, int a5, uint a6) { }
		public static System.IntPtr CreateCompatibleDC(System.IntPtr hdc) { return default(System.IntPtr); }
		public static System.IntPtr SelectObject(System.IntPtr memoryHdc, System.IntPtr a1) { return default(System.IntPtr); }
		public static void BitBlt(System.IntPtr hdc, int x, int y, int width, int height, System.IntPtr hMemoryDC, int a6, int a7, uint a8) { }
		public static void DeleteObject(System.IntPtr a0) { }
		public static bool DwmIsCompositionEnabled() { return default(bool); }
		public static int GET_X_LPARAM(System.IntPtr lParam) { return default(int); }
		public static int GET_Y_LPARAM(System.IntPtr lParam) { return default(int); }
		public static System.IntPtr GetDC(System.IntPtr hWnd) { return default(System.IntPtr); }
		public static void ReleaseDC(System.IntPtr hWnd, System.IntPtr hdc) { }
		public static void DefWindowProc(System.IntPtr hWnd, int msg, System.IntPtr wParam, System.IntPtr lParam) { }
		public static void SetLayeredWindowAttributes(System.IntPtr handle, int cOLOR_KEY, byte a2, int a3) { }
		public static void ShowWindow(System.IntPtr handle, int sW_MAXIMIZE) { }
		public static void PostMessage(System.IntPtr handle, int wM_SYSCOMMAND, System.IntPtr a2, System.IntPtr lParam) { }
		public static int MapVirtualKey(int keyValue, int a1) { return default(int); }
		public static int GetClassLong(System.IntPtr handle, int gCL_STYLE) { return default(int); }
		public static void DisableProcessWindowsGhosting() { }
		public static void RedrawWindow(System.IntPtr handle, System.IntPtr zero, System.IntPtr zero2, uint a3) { }
		public static void SelectClipRgn(System.IntPtr hdc, System.IntPtr clipRgn) { }
		public static void SetWindowLong(System.IntPtr hWnd, int gWL_STYLE, int a2) { }
		public static int DwmDefWindowProc(System.IntPtr handle, int msg, System.IntPtr wParam, System.IntPtr lParam) { return default(int); }
		public static System.IntPtr GetWindowDC(System.IntPtr hWnd) { return default(System.IntPtr); }
		/// <summary>
		/// Takes no mouse capture here, unlike Windows SetCapture.
		/// </summary>
		public static void SetCapture(System.IntPtr hWnd) { }
		public static System.IntPtr GetSystemMenu(System.IntPtr hWnd, bool revert) { return System.IntPtr.Zero; }
		public static void EnableMenuItem(System.IntPtr wParam, uint a1, uint mF_GRAYED) { }
	}
}

namespace C1.Util.Win
{
	static partial class Win32
	{
		public static bool SystemParametersInfo(int action, int cbSize, ref C1.Util.Win.Win32.MINIMIZEDMETRICS mmetrics, int winIni) { return false; }
		public static bool SystemParametersInfo(int action, int cbSize, ref C1.Util.Win.Win32.ANIMATIONINFO info, int winIni) { return false; }
		public static int RtlGetVersion(ref C1.Util.Win.Win32.OSVERSIONINFOEX vi) { return default(int); }
		/// <summary>The handle of the innermost visible control of this application under a screen point (managed: the open forms are searched).</summary>
		public static System.IntPtr WindowFromPoint(C1.Util.Win.Win32.POINT point)
		{
			// Only visible top-level forms of this application are searched, so a point over any
			// other window gives Zero, unlike Windows WindowFromPoint.
			var p = new System.Drawing.Point(point.x, point.y);
			// The forms opened last (popups, dialogs) lie over the earlier ones; an MDI child is found inside its parent.
			for (int i = Application.OpenForms.Count - 1; i >= 0; i--)
			{
				Form form = Application.OpenForms[i];
				if (!form.Visible || !form.TopLevel || !form.Bounds.Contains(p)) continue;
				Control c = form;
				while (true)
				{
					Control child = c.GetChildAtPoint(c.PointToClient(p), GetChildAtPointSkip.Invisible);
					if (child == null) break;
					c = child;
				}
				return c.Handle;
			}
			return System.IntPtr.Zero;
		}
		public static void GetWindowInfo(System.IntPtr handle, ref C1.Util.Win.Win32.WINDOWINFO info) { }
		/// <summary>
		/// Fails with -1 here, while Windows returns S_OK (0) when the frame is extended.
		/// </summary>
		public static int DwmExtendFrameIntoClientArea(System.IntPtr handle, ref C1.Util.Win.Win32.MARGINS margins) { return -1; }
		public static void DwmGetWindowAttribute(System.IntPtr handle, int a1, ref C1.Util.Win.Win32.RECT rc, int a3) { }
		public static System.IntPtr CreateDIBSection(System.IntPtr hdc, ref C1.Util.Win.Win32.BITMAPINFO bitmapInfo, int a2, System.IntPtr zero, System.IntPtr zero4, int a5) { return default(System.IntPtr); }
		public static void DrawThemeTextEx(System.IntPtr handle, System.IntPtr memoryHdc, int a2, int a3, string text, int a5, int drawFlags, ref C1.Util.Win.Win32.RECT textRect, ref C1.Util.Win.Win32.DTTOPTS dttopts) { }
		public static void TrackMouseEvent(ref C1.Util.Win.Win32.TRACKMOUSEEVENT tme) { }
		public static System.IntPtr CreateRectRgnIndirect(ref C1.Util.Win.Win32.RECT clipRect) { return default(System.IntPtr); }
		public static void GetWindowRect(System.IntPtr handle, ref C1.Util.Win.Win32.RECT windowRect) { }
		public static int TrackPopupMenu(System.IntPtr menu, uint tPM_RETURNCMD, int x, int y, int a4, System.IntPtr hWnd, System.IntPtr zero) { return default(int); }
	}
}
namespace C1.Util.Win
{
	static partial class Win32
	{
		partial struct WINDOWINFO
		{
			public static C1.Util.Win.Win32.WINDOWINFO CreateInitialized() { return new WINDOWINFO { cbSize = Marshal.SizeOf(typeof(WINDOWINFO)) }; }
		}
	}
}
namespace C1.Util.Win
{
	static partial class Win32
	{
		partial struct TRACKMOUSEEVENT
		{
			public static C1.Util.Win.Win32.TRACKMOUSEEVENT CreateInitialized() { return new TRACKMOUSEEVENT { cbSize = Marshal.SizeOf(typeof(TRACKMOUSEEVENT)) }; }
		}
	}
}
namespace C1.Util.Win
{
	static partial class Win32
	{
		partial struct RECT
		{
			public void Deflate(int a0, int a1, int a2, int a3) { }
		}
	}
}
namespace C1.Util.Win
{
	static partial class Win32
	{
		partial struct NCCALCSIZE_PARAMS
		{
			public C1.Util.Win.Win32.RECT windowNewRect { get; set; }
		}
	}
}
