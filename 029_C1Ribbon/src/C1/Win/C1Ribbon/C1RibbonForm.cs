/*
 * Replaces the standard window frame of a Windows Forms form with one that is drawn by the form
 * itself or by the DWM glass frame, and keeps that frame in step with an attached ribbon and
 * status bar. Most work starts in WndProc, where non-client messages go to Wm* handlers. These
 * call ChangeBounds to read the live window state and rectangles, CalcClientAndNonClientSizes to
 * measure the frame, WmGimmeZeRgn to set the window region and DrawNonClient to paint. Shared
 * state lives in the packed _state flags, the cached frame thicknesses and the window and client
 * rectangles. The ribbon and status bar are taken from the first matching child control, and they
 * receive window state, caption text, icon and visual style. Reflection into private Form fields
 * lets SetBoundsCore and SetClientSizeCore keep the client size correct for the custom frame.
 */
namespace C1.Win.C1Ribbon
{
	using System;
	using System.Collections.Generic;
	using System.Collections.Specialized;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing;
	using System.Drawing.Imaging;
	using System.Reflection;
	using System.Runtime.InteropServices;
	using System.Security.Permissions;
	using System.Threading;
	using System.Windows.Forms;
	using System.Windows.Forms.VisualStyles;
	using C1.Framework;
	using C1.Util.Win;
	using C1.Win.C1Themes.Shared;
	using C1.Win.C1Ribbon.Localization;

	/// <summary>
	/// Represents the <see cref="C1.Win.C1Ribbon.C1RibbonForm"/> component.
	/// </summary>
	[Obsolete("This is a legacy control; use C1RibbonForm from the C1.Win.Ribbon assembly instead.")]
	[ComVisible(true)]
	[ClassInterface(ClassInterfaceType.AutoDispatch)]
	public class C1RibbonForm : Form, IRibbonPart, IC1ThemeControl
	{
		/// <summary>
		/// Bit flags packed into _state; each constant is a distinct power of two so GetStateFlag
		/// and SetStateFlag can test and change one flag without touching the others.
		/// </summary>
		private const uint _cbBackColorSet = 1;
		private const uint _cbWindowActive = 2;
		private const uint _cbForceActive = 4;
		private const uint _cbMdiChildMaximized = 8;
		private const uint _cbRegionChanging = 16;
		private const uint _cbTitleDirty = 32;
		private const uint _cbLayoutPending = 64;
		private const uint _cbCustomFrame = 128;
		private const uint _cbBoundsOverride = 256;
		private const uint _cbRefreshing = 512;
		private const uint _cbLayoutInProgress = 1024;
		private const uint _cbVisibleState = 2048;
		private const uint _cbClientSizeSet = 4096;
		private const uint _cbCustomRegion = 8192;
		private const uint _cbRegionWithoutStatusBar = 16384;
		private const uint _cbFrameCalculated = 32768;
		private const uint _cbLayoutRequested = 65536;
		private const uint _cbRecreateOnVisible = 131072;
		private const uint _cbOwnsStyle = 262144;
		private const uint _cbRightToLeftFrame = 524288;
		private const uint _cbMouseTracking = 1048576;
		private const uint _cbRestoreBoundsPending = 2097152;
		private const uint _cbWasVisible = 4194304;
		/// <summary>
		/// Set by WmThemeChanged from RibbonThemeResources.IsClassicStyle. WmNCActivate reads it to
		/// decide whether the form and its visible children are invalidated, and clears it again
		/// when it finishes.
		/// </summary>
		private const uint _cbClassicTheme = 8388608;
		/// <summary>
		/// Set by GlassFrameActive and WmThemeChanged while they hide the form and run
		/// RecreateOuterForm. SetStateFlag returning false stops a nested check, and an MDI child
		/// reads its parent's copy in OnVisibleChanged.
		/// </summary>
		private const uint _cbCompositionChecking = 16777216;
		/// <summary>
		/// Raised by CalcNcButtons only for the WM_NCPAINT it sends itself. While the flag is up,
		/// WmNCPaint on the Windows 7 style path does not call Invalidate(true).
		/// </summary>
		private const uint _cbPaintingNc = 33554432;
		/// <summary>
		/// Raised by WmMdiActivate while the default MDI activation runs. WmSysCommand drops
		/// SC_MAXIMIZE while it is set.
		/// </summary>
		private const uint _cbMdiActivating = 67108864;
		/// <summary>
		/// Set by StartAnimationTimer and cleared by OnAnimationTimerTick. While it is set,
		/// OnVisibleChanged and WmNCPaint hold back ApplyBackgroundImage until the tick.
		/// </summary>
		private const uint _cbAnimationPending = 134217728;
		/// <summary>
		/// Set in OnShown and not cleared in this class. WmGimmeZeRgn removes the region of a
		/// maximized form only once this flag is set.
		/// </summary>
		private const uint _cbShown = 268435456;
		private const uint _cbHandleRebuilding = 536870912;
		private const uint _cbShowAfterRecreate = 1073741824;
		/// <summary>
		/// The top bit of the uint; adding another flag would need a wider _state field.
		/// </summary>
		private const uint _cbDpiScaleLevel = 2147483648;

		/// <summary>
		/// Win32 message numbers. WndProc routes most of them to a Wm* handler, and WM_SETREDRAW,
		/// WM_SIZE, WM_NCPAINT, WM_SYSCOMMAND and WM_MDIACTIVATE are also sent or posted by this
		/// class itself.
		/// </summary>
		private const int WM_SIZE = 0x0005;
		private const int WM_SETREDRAW = 0x000B;
		private const int WM_SETTEXT = 0x000C;
		private const int WM_GETTEXT = 0x000D;
		private const int WM_GETTEXTLENGTH = 0x000E;
		private const int WM_SETTINGCHANGE = 0x001A;
		private const int WM_ACTIVATEAPP = 0x001C;
		private const int WM_SETCURSOR = 0x0020;
		private const int WM_WINDOWPOSCHANGED = 0x0047;
		private const int WM_GETICON = 0x007F;
		private const int WM_SETICON = 0x0080;
		private const int WM_NCCALCSIZE = 0x0083;
		private const int WM_NCHITTEST = 0x0084;
		private const int WM_NCPAINT = 0x0085;
		private const int WM_NCACTIVATE = 0x0086;
		private const int WM_NCMOUSEMOVE = 0x00A0;
		private const int WM_NCLBUTTONDOWN = 0x00A1;
		private const int WM_NCRBUTTONUP = 0x00A5;
		private const int WM_NCUAHDRAWCAPTION = 0x00AE;
		private const int WM_NCUAHDRAWFRAME = 0x00AF;
		private const int WM_KEYDOWN = 0x0100;
		private const int WM_KEYUP = 0x0101;
		private const int WM_SYSKEYDOWN = 0x0104;
		private const int WM_SYSKEYUP = 0x0105;
		private const int WM_SYSCOMMAND = 0x0112;
		private const int WM_INITMENUPOPUP = 0x0117;
		private const int WM_UNINITMENUPOPUP = 0x0125;
		private const int WM_MOUSEMOVE = 0x0200;
		private const int WM_LBUTTONDOWN = 0x0201;
		private const int WM_LBUTTONUP = 0x0202;
		private const int WM_MDIACTIVATE = 0x0222;
		private const int WM_ENTERSIZEMOVE = 0x0231;
		private const int WM_EXITSIZEMOVE = 0x0232;
		private const int WM_NCMOUSELEAVE = 0x02A2;
		private const int WM_THEMECHANGED = 0x031A;
		private const int WM_DWMCOMPOSITIONCHANGED = 0x031E;

		/// <summary>
		/// System command values. WmSysCommand compares them after masking the low four bits, and
		/// PressButton, HandleSystemMenuClick and the IRibbonPart members post them with
		/// WM_SYSCOMMAND.
		/// </summary>
		private const int SC_MOVE = 0xF010;
		private const int SC_MINIMIZE = 0xF020;
		private const int SC_MAXIMIZE = 0xF030;
		private const int SC_CLOSE = 0xF060;
		private const int SC_RESTORE = 0xF120;
		private const int SC_CONTEXTHELP = 0xF180;

		/// <summary>
		/// Hit-test codes that WmNCHitTest returns in msg.Result and that WmNCRButtonUp reads from
		/// wParam. HTCLOSE, HTMINBUTTON and HTMAXBUTTON are also matched against the DWM result on
		/// the glass path.
		/// </summary>
		private const int HTNOWHERE = 0;
		private const int HTCLIENT = 1;
		private const int HTCAPTION = 2;
		private const int HTSYSMENU = 3;
		private const int HTMINBUTTON = 8;
		private const int HTMAXBUTTON = 9;
		private const int HTLEFT = 10;
		private const int HTRIGHT = 11;
		private const int HTTOP = 12;
		private const int HTTOPLEFT = 13;
		private const int HTTOPRIGHT = 14;
		private const int HTBOTTOM = 15;
		private const int HTBOTTOMLEFT = 16;
		private const int HTBOTTOMRIGHT = 17;
		private const int HTCLOSE = 20;
		private const int HTHELP = 21;

		/// <summary>
		/// Indices, style bits and flags for GetWindowLong, SetWindowPos, RedrawWindow,
		/// TrackMouseEvent, TrackPopupMenu, EnableMenuItem, BitBlt and SystemParametersInfo.
		/// Several handlers clear WS_VISIBLE around a default handler and then restore it.
		/// </summary>
		private const int GWL_STYLE = -16;
		private const int GCL_STYLE = -26;
		private const int WS_VISIBLE = 0x10000000;
		private const uint WS_MAXIMIZE = 0x01000000;
		private const uint WS_MINIMIZE = 0x20000000;
		private const uint WS_EX_LAYOUTRTL = 0x00400000;
		private const int CS_NOCLOSE = 0x0200;
		private const int SW_SHOWNORMAL = 1;
		private const int SW_MAXIMIZE = 3;
		private const int SW_MINIMIZE = 6;
		private const uint SWP_NOSIZE = 0x0001;
		private const uint SWP_NOMOVE = 0x0002;
		private const uint SWP_NOZORDER = 0x0004;
		private const uint SWP_FRAMECHANGED = 0x0020;
		private const uint SWP_SHOWWINDOW = 0x0040;
		private const uint SWP_HIDEWINDOW = 0x0080;
		private const uint RDW_INVALIDATE = 0x0001;
		private const uint RDW_FRAME = 0x0400;
		private const uint TME_LEAVE = 0x00000002;
		private const uint TME_NONCLIENT = 0x00000010;
		private const uint TME_CANCEL = 0x80000000;
		private const uint TPM_RETURNCMD = 0x0100;
		private const uint MF_ENABLED = 0;
		private const uint MF_GRAYED = 1;
		private const uint SRCCOPY = 0x00CC0020;
		private const int ICON_SMALL = 0;
		private const int SPI_SETNONCLIENTMETRICS = 42;
		private const int SPI_GETANIMATION = 72;

		/// <summary>
		/// Private members of Control, Form and FormCollection, looked up once by the static
		/// constructor. Each can be null if the running framework has no such member. ReflectionOk
		/// checks all of these except _addMI, which RecreateOuterForm tests on its own.
		/// </summary>
		private static readonly FieldInfo _clientWidthFI;
		private static readonly FieldInfo _clientHeightFI;
		private static readonly FieldInfo _restoredWindowBoundsFI;
		private static readonly FieldInfo _restoredWindowBoundsSpecifiedFI;
		private static readonly FieldInfo _restoreBoundsFI;
		private static readonly MethodInfo _addMI;
		/// <summary>
		/// Sections of Form's private formStateEx bit vector that tell whether a restored width or
		/// height was stored as a client size. If the static field is missing, a default section is
		/// used instead.
		/// </summary>
		private static readonly BitVector32.Section _heightIsClientSizeSection;
		private static readonly BitVector32.Section _widthIsClientSizeSection;
		private static readonly FieldInfo _formStateExFI;

		/// <summary>
		/// Process-wide switch shared by every C1RibbonForm. DisableGlassEffects sets it to false,
		/// and nothing in this class sets it back.
		/// </summary>
		private static bool _glassEffectsEnabled = true;

		/// <summary>
		/// When the application loses activation, WmActivateApp releases the view of each
		/// undisposed popup in this list and then clears it.
		/// </summary>
		internal List<PopupWindow> openPopups = new List<PopupWindow>();
		/// <summary>
		/// Caption parts. ChangeBounds lays them out against _windowRect and DrawNonClient paints
		/// them; the buttons also feed hit testing and the visibility and enabled flags sent to the
		/// ribbon.
		/// </summary>
		private FormIcon2 _icon;
		private FormButton _helpBtn;
		private FormButton _minimizeBtn;
		private FormButton _maximizeBtn;
		private FormButton _closeBtn;
		private FormTitle2 _text;
		/// <summary>
		/// Captured in OnHandleCreated and cleared in OnHandleDestroyed. RecreateOuterForm
		/// refreshes a form only when this matches the caller's synchronization context.
		/// </summary>
		private SynchronizationContext _myContext;
		/// <summary>
		/// Deferred-redraw helper that builds and applies the background image of the custom frame.
		/// It is cancelled before base.Dispose and disposed afterwards.
		/// </summary>
		private DeferredRedraw _doubleBuffer;
		/// <summary>
		/// _hotButton is the caption button under the cursor. _capturedButton is the button pressed
		/// in WmNCLButtonDown, held until WmLButtonUp decides whether to send its command.
		/// </summary>
		private FormButtonStyle _hotButton;
		private FormButtonStyle _capturedButton;
		/// <summary>
		/// The first ribbon and the first status bar found among the child controls, or the ribbon
		/// given to AttachRibbon. Each stays null until such a control appears and is cleared again
		/// when it is removed.
		/// </summary>
		private IRibbonFormHost _ribbonKernel;
		private IRibbonHostView _statusKernel;
		/// <summary>
		/// The MDI child activated last. Its Resize event is subscribed so that maximizing or
		/// restoring it can move the ribbon onto it and back.
		/// </summary>
		private Form _lastActiveChild;
		/// <summary>
		/// _mdiClient is the MDI client added as a child control. _menuStrip is the MenuStrip this
		/// form creates as MainMenuStrip, and CreateMainMenu disposes it.
		/// </summary>
		private MdiClient _mdiClient;
		private MenuStrip _menuStrip;
		/// <summary>
		/// Null means the caption font is inherited; see EffectiveCaptionFont.
		/// </summary>
		private Font _captionFont;
		/// <summary>
		/// Small icon from WM_SETICON, converted to a bitmap of the system small-icon size. It is
		/// null when no icon is set.
		/// </summary>
		private Image _iconBitmap;
		/// <summary>
		/// Time in ticks and screen point of the last system-menu click, used by
		/// HandleSystemMenuClick to detect a double click.
		/// </summary>
		private long _ticksAtNcMouseDown;
		private Point _pointAtNcMouseDown;
		/// <summary>
		/// Text of the maximized MDI child as last shown in the title. WmGetIcon compares it with
		/// the child's current text.
		/// </summary>
		private string _mdiSelectedChildText = string.Empty;
		/// <summary>
		/// Window size for which the current region was built. A value of -1 forces the next
		/// WmGimmeZeRgn pass to build the region again.
		/// </summary>
		private int _oldFormWidth = -1;
		private int _oldFormHeight = -1;
		/// <summary>
		/// Frame thickness in device pixels, written by CalcClientAndNonClientSizes. WM_NCCALCSIZE,
		/// hit testing, painting and client-size math all read these values.
		/// </summary>
		private int _topFrameHeight;
		private int _bottomFrameHeight;
		private int _sideFrameWidth;
		/// <summary>
		/// _normalNc* holds the frame recorded the last time the Normal state was measured.
		/// _restoredNc* holds a phantom Normal-state measurement taken while the form is maximized
		/// or minimized. OnVisibleChanged compares the two.
		/// </summary>
		private int _normalNcWidth;
		private int _normalNcHeight;
		private int _restoredNcWidth;
		private int _restoredNcHeight;
		/// <summary>
		/// Screen rectangles of the window and its client area from GetWindowInfo, refreshed by
		/// each ChangeBounds call.
		/// </summary>
		private Rectangle _windowRect;
		private Rectangle _clientRect;
		/// <summary>
		/// Size worked out in WmWindowPosChanged. SetBoundsCore uses it in place of the caller's
		/// size while BoundsOverride is set.
		/// </summary>
		private Rectangle _pendingBounds;
		/// <summary>
		/// Starts as Office2007Blue, the value that ShouldSerializeVisualStyle and ResetVisualStyle
		/// treat as the default.
		/// </summary>
		private VisualStyle _visualStyle = VisualStyle.Office2007Blue;
		private RibbonStyle _style;
		/// <summary>
		/// Window state and border style as the window really has them. ChangeBounds reads them
		/// from the window styles, so they can differ from WindowState while a state change is in
		/// progress.
		/// </summary>
		private FormWindowState _actualWindowState;
		private FormBorderStyle _actualBorderStyle = FormBorderStyle.Sizable;
		/// <summary>
		/// Created on first use by StartAnimationTimer, and detached and disposed in Dispose.
		/// </summary>
		private System.Windows.Forms.Timer _timer;
		/// <summary>
		/// Set through IRibbonPart.SetEnabledState. While it is true, non-client painting,
		/// OnDeactivate and ribbon un-minimizing on deactivation are skipped.
		/// </summary>
		private bool _frameLocked;
		/// <summary>
		/// _inSizeMove spans WM_ENTERSIZEMOVE to WM_EXITSIZEMOVE. _restoredDuringSizeMove records
		/// that ChangeBounds saw the window go from Maximized to Normal inside that span.
		/// </summary>
		private bool _inSizeMove;
		private bool _restoredDuringSizeMove;
		/// <summary>
		/// Nesting depth of SuspendPainting calls; zero means painting is on.
		/// </summary>
		private int _suspendPaintingRefCount;
		/// <summary>
		/// The form starts out active and with a frame layout pending, so the first UpdateFrame
		/// after the window becomes visible applies the frame.
		/// </summary>
		private uint _state = _cbWindowActive | _cbLayoutPending;

		/// <summary>
		/// Initializes a new instance of the <see cref="C1RibbonForm"/> class.
		/// </summary>
		public C1RibbonForm()
			: base()
		{
			// Caption parts and the redraw helper are created before any handle exists, because
			// ChangeBounds and the layout code use them as soon as the handle is created.
			_icon = new FormIcon2(this);
			_helpBtn = new FormButton(this, FormButtonStyle.Help);
			_minimizeBtn = new FormButton(this, FormButtonStyle.Minimize);
			_maximizeBtn = new FormButton(this, FormButtonStyle.Maximize);
			_closeBtn = new FormButton(this, FormButtonStyle.Close);
			_text = new FormTitle2(this);
			_doubleBuffer = new DeferredRedraw(this);

			// Writing base.BackColor bypasses this class's BackColor override, so BackColorSet
			// stays false and a later style change can still replace the color.
			base.BackColor = RibbonThemeResources.FormBackgroundColor(_visualStyle);
			// Writes through base, because this class's SizeGripStyle setter ignores every value.
			base.SizeGripStyle = SizeGripStyle.Hide;
		}

		/// <summary>
		/// Static constructor.
		/// </summary>
		static C1RibbonForm()
		{
			// Type.GetField returns null when the member does not exist, so each field here may be
			// null; ReflectionOk and the null checks at the use sites depend on that.
			_clientWidthFI = typeof(Control).GetField("clientWidth", BindingFlags.NonPublic | BindingFlags.Instance);
			_clientHeightFI = typeof(Control).GetField("clientHeight", BindingFlags.NonPublic | BindingFlags.Instance);
			_restoredWindowBoundsFI = typeof(Form).GetField("restoredWindowBounds", BindingFlags.NonPublic | BindingFlags.Instance);
			_restoredWindowBoundsSpecifiedFI = typeof(Form).GetField("restoredWindowBoundsSpecified", BindingFlags.NonPublic | BindingFlags.Instance);
			_restoreBoundsFI = typeof(Form).GetField("restoreBounds", BindingFlags.NonPublic | BindingFlags.Instance);
			_formStateExFI = typeof(Form).GetField("formStateEx", BindingFlags.NonPublic | BindingFlags.Instance);
			_addMI = typeof(FormCollection).GetMethod("Add", BindingFlags.NonPublic | BindingFlags.Instance);

			// If the static section field is missing, ?. and ?? give a default BitVector32.Section
			// rather than throwing.
			_heightIsClientSizeSection = (BitVector32.Section)(typeof(Form).GetField(
				"FormStateExWindowBoundsHeightIsClientSize",
				BindingFlags.Static | BindingFlags.NonPublic)?.GetValue(null) ?? default(BitVector32.Section));
			_widthIsClientSizeSection = (BitVector32.Section)(typeof(Form).GetField(
				"FormStateExWindowBoundsWidthIsClientSize",
				BindingFlags.Static | BindingFlags.NonPublic)?.GetValue(null) ?? default(BitVector32.Section));
		}

		private static bool ReflectionOk
		{
			get
			{
				// True only if all six private fields were found. Without them, SetBoundsCore,
				// SetClientSizeCore and the restore-bounds correction in OnVisibleChanged fall
				// back to base behavior or skip.
				return _clientWidthFI != null &&
					_clientHeightFI != null &&
					_restoredWindowBoundsFI != null &&
					_restoredWindowBoundsSpecifiedFI != null &&
					_restoreBoundsFI != null &&
					_formStateExFI != null;
			}
		}

		internal static bool GlassEffectsEnabled
		{
			get { return _glassEffectsEnabled; }
		}

		/// <summary>
		/// Disables glass effects (transparent title bar and caption buttons with custom rendering).
		/// </summary>
		public static void DisableGlassEffects()
		{
			// Takes effect for all forms at once, because GlassFrameActive, NeedsMdiCaptionFrame
			// and the handle-recreation checks read the flag each time they run.
			_glassEffectsEnabled = false;
		}

		#region Dispose

		/// <summary>
		/// Disposes the <see cref="C1RibbonForm"/> and its children.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			// The timer field is cleared before the timer is disposed. The redraw helper is
			// cancelled before base.Dispose, so no deferred drawing runs during teardown.
			if (_timer != null)
			{
				System.Windows.Forms.Timer t = _timer;
				_timer = null;
				t.Dispose();
			}
			if (_doubleBuffer != null)
			{
				_doubleBuffer.Cancel();
			}

			base.Dispose(disposing);

			if (disposing)
			{
				// Unsubscribes from the current RibbonStyle and disposes it only if this form owns
				// it.
				OnStylesChanged();
				if (_doubleBuffer != null)
				{
					_doubleBuffer.Dispose();
					_doubleBuffer = null;
				}
			}
		}
		#endregion

		#region IRibbonPart
		/// <summary>
		/// Measure, Arrange, Press and Release each post a caption command through PressButton:
		/// Help, Minimize or Restore, Maximize or Restore, and Close, in that order.
		/// </summary>
		void IRibbonPart.Measure()
		{
			PressButton(FormButtonStyle.Help);
		}

		void IRibbonPart.Arrange()
		{
			PressButton(FormButtonStyle.Minimize);
		}

		void IRibbonPart.Press()
		{
			PressButton(FormButtonStyle.Maximize);
		}

		void IRibbonPart.Release()
		{
			PressButton(FormButtonStyle.Close);
		}

		void IRibbonPart.Hover()
		{
			// Recalculates and applies the frame only while the form is visible and not being
			// disposed. UpdateFrame would otherwise just set LayoutPending.
			if (VisibleState && !Disposing)
			{
				CalcNonClientBounds(false);
				UpdateFrame();
			}
		}

		void IRibbonPart.Unhover()
		{
			// Unhover, Focus and Blur post SC_MINIMIZE, SC_RESTORE and SC_CLOSE to the maximized
			// active MDI child, with the cursor packed into lParam the same way as in PressButton.
			if (_lastActiveChild != null && MdiChildMaximized)
			{
				Point p = MousePosition;
				Win32.PostMessage(_lastActiveChild.Handle, WM_SYSCOMMAND, new IntPtr(SC_MINIMIZE), new IntPtr(p.Y << 16 | p.X));
			}
		}

		void IRibbonPart.Focus()
		{
			if (_lastActiveChild != null && MdiChildMaximized)
			{
				Point p = MousePosition;
				Win32.PostMessage(_lastActiveChild.Handle, WM_SYSCOMMAND, new IntPtr(SC_RESTORE), new IntPtr(p.Y << 16 | p.X));
				// The restore is posted and runs later, but the child becomes the active control
				// at once.
				ActiveControl = _lastActiveChild;
			}
		}

		void IRibbonPart.Blur()
		{
			if (_lastActiveChild != null && MdiChildMaximized)
			{
				Point p = MousePosition;
				Win32.PostMessage(_lastActiveChild.Handle, WM_SYSCOMMAND, new IntPtr(SC_CLOSE), new IntPtr(p.Y << 16 | p.X));
			}
		}

		void IRibbonPart.SetEnabledState(bool value)
		{
			// The same value both locks the frame and forces the active look, so the two are
			// switched on and off together.
			_frameLocked = value;
			ForceActive = value;
		}

		void IRibbonPart.DrawAt(Graphics g, int dx, int dy)
		{
			// Drawing offsets include the frame thickness, so the buttons are drawn relative to
			// the client origin of the host.
			dx += _sideFrameWidth;
			dy += _topFrameHeight;

			_helpBtn.Draw(g, dx, dy);
			_minimizeBtn.Draw(g, dx, dy);
			_maximizeBtn.Draw(g, dx, dy);
			_closeBtn.Draw(g, dx, dy);
		}

		int IRibbonPart.X
		{
			get { return GetWindowNCWidth(); }
		}

		int IRibbonPart.Y
		{
			get
			{
				// Starts from DpiHelper.GetScaledWindowWidth and, in Normal state, subtracts 3
				// logical pixels converted to device pixels.
				int nonClientHeight = DpiHelper.GetScaledWindowWidth(this);
				if (_actualWindowState == FormWindowState.Normal)
				{
					nonClientHeight -= DpiHelper.ToDevice(3);
				}
				return nonClientHeight;
			}
		}

		bool IRibbonPart.IsPressed
		{
			// These flags report form state rather than button state: IsPressed is
			// GlassFrameActive, IsDisabled is HasBorder, IsChecked is CustomFrame and IsHot is
			// IsMdiChild. Reading IsPressed can hide and show the form, as GlassFrameActive does.
			get { return GlassFrameActive; }
		}

		bool IRibbonPart.IsDisabled
		{
			get { return HasBorder; }
		}

		bool IRibbonPart.IsChecked
		{
			get { return CustomFrame; }
		}

		bool IRibbonPart.IsExpanded
		{
			get
			{
				// Once a handle exists, the mirrored-frame flag set by ChangeBounds is used.
				// Before that, the answer comes from RightToLeftLayout and RightToLeft.
				if (IsHandleCreated)
				{
					return RightToLeftFrame;
				}
				return RightToLeftLayout && RightToLeft == RightToLeft.Yes;
			}
		}

		void IRibbonPart.ShowPopup()
		{
			// Clearing ClientSizeSet makes the next CalcNonClientBounds keep the outer size
			// instead of the client size.
			ClientSizeSet = false;
		}

		void IRibbonPart.HidePopup()
		{
			// WmWindowPosChanged calls PerformLayout on the next position change while
			// LayoutRequested is set.
			LayoutRequested = true;
		}

		void IRibbonPart.ToggleState()
		{
			LayoutRequested = true;
			// Also forces pending paint messages through at once.
			Update();
		}

		bool IRibbonPart.IsHot
		{
			get { return IsMdiChild; }
		}
		#endregion

		#region Public properties

		/// <summary>
		/// Gets the <see cref="C1Ribbon"/> the form initially belongs to.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Advanced)]
		public C1Ribbon Ribbon
		{
			// The as cast gives null when the attached host is not a C1Ribbon.
			get { return _ribbonKernel as C1Ribbon; }
		}

		/// <summary>
		/// Gets a <see cref="C1StatusBar"/> the form initially belongs to.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Advanced)]
		public C1StatusBar StatusBar
		{
			get { return _statusKernel as C1StatusBar; }
		}

		/// <summary>
		/// Gets or sets the <see cref="Font"/> of the caption text.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("C1RibbonForm.CaptionFont", "The Font that is used to display text in the title bar of the C1RibbonForm.")]
		[Localizable(true), DefaultValue(null)]
		public Font CaptionFont
		{
			get { return _captionFont; }
			set
			{
				// On a real change, this form's frame is redrawn, then the ribbon, then each
				// C1RibbonForm MDI child, because a child with no font of its own inherits the
				// parent's through EffectiveCaptionFont.
				if (_captionFont != value)
				{
					_captionFont = value;
					RedrawFrame();

					if (_ribbonKernel != null)
					{
						_ribbonKernel.Redraw();
					}

					if (_mdiClient != null)
					{
						foreach (Form child in MdiChildren)
						{
							C1RibbonForm childForm = child as C1RibbonForm;
							if (childForm != null)
							{
								childForm.RedrawFrame();
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Gets or sets the visual style of the form.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("C1RibbonForm.VisualStyle", "Gets or sets the visual style of the form.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public VisualStyle VisualStyle
		{
			get { return _visualStyle; }
			set
			{
				if (_visualStyle != value)
				{
					// Goes through SetVisualStyleCore with persist set, so in the designer an
					// explicitly set background color is reset to match the new style.
					SetVisualStyleCore(value, true);
				}
			}
		}

		/// <exclude/>
		protected bool ShouldSerializeVisualStyle()
		{
			// Not serialized while the value is the default Office2007Blue.
			return VisualStyle != VisualStyle.Office2007Blue;
		}

		/// <exclude/>
		protected void ResetVisualStyle()
		{
			VisualStyle = VisualStyle.Office2007Blue;
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		public VisualStyle VisualStyleHolder
		{
			get { return _visualStyle; }
			// Serialized holder used in place of VisualStyle. The setter does not compare values
			// first, so each assignment applies the style again, without persisting a background
			// color reset.
			set { SetVisualStyleCore(value, false); }
		}

		/// <summary>
		/// Gets or sets a style that defines visual appearance of <see cref="C1Ribbon"/> and <see cref="C1StatusBar"/> controls.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public RibbonStyle RibbonStyle
		{
			get
			{
				// Falls back to the shared RibbonStyle.Instance, which is subscribed but not
				// owned, so OnStylesChanged will not dispose it.
				if (_style == null)
				{
					_style = RibbonStyle.Instance;
					_style.StyleChanged += new EventHandler(OnStyloChanged);
				}
				return _style;
			}
			set
			{
				if (_style != value)
				{
					// Unsubscribes the old style and disposes it if owned, then subscribes the new
					// one and applies it. If null is set, the next get returns the shared instance
					// again.
					OnStylesChanged();
					_style = value;
					if (value != null)
					{
						_style.StyleChanged += new EventHandler(OnStyloChanged);
					}
					OnStyloChanged(this, EventArgs.Empty);
				}
			}
		}

		private void OnStyloChanged(object sender, EventArgs e)
		{
			// Style changes matter only for the Custom visual style; the theme-based styles take
			// no colors from RibbonStyle.
			if (IsCustomVisualStyle)
			{
				SetVisualStyleCore(_visualStyle, false);
			}
		}

		/// <summary>
		/// Occurs when the value of the VisualStyle property changes.
		/// </summary>
		[C1Category("PropertyChanged", "Property Changed")]
		[C1Description("C1RibbonForm.VisualStyleChanged", "Occurs when the value of the VisualStyle property changes.")]
		public event EventHandler VisualStyleChanged;

		/// <summary>
		/// Raises the <see cref="VisualStyleChanged"/> event.
		/// </summary>
		protected virtual void OnVisualStyleChanged(EventArgs e)
		{
			if (VisualStyleChanged != null) VisualStyleChanged(this, e);
			// After the event is raised, child controls that have a VisualStyle property and no
			// explicit value are told about the ambient style.
			ApplyAmbientVisualStyle(this);
		}
		#endregion

		#region Hides base class properties
		/// <summary>
		/// Gets or sets the background color of the form.
		/// </summary>
		[C1Category("Appearance")]
		[C1Description("C1RibbonForm.BackgroundColor", "The background color for the C1RibbonForm.")]
		public Color BackgroundColor
		{
			get { return base.BackColor; }
			set
			{
				// BackColorSet changes only when the color actually changes. Assigning the current
				// color does not mark it as user-set.
				if (base.BackColor != value)
				{
					base.BackColor = value;
					BackColorSet = true;
				}
			}
		}

		/// <exclude/>
		protected bool ShouldSerializeBackgroundColor()
		{
			return BackColorSet;
		}

		/// <exclude/>
		protected void ResetBackgroundColor()
		{
			// Picks the background the current style would use and clears BackColorSet, so later
			// style changes are free to replace it again.
			if (IsCustomVisualStyle)
			{
				base.BackColor = DpiHelper.EnsureOpaque(RibbonStyle.ColorSet[StyleColor.FormBackground]);
			}
			else
			{
				base.BackColor = RibbonThemeResources.FormBackgroundColor(_visualStyle);
			}
			BackColorSet = false;
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor
		{
			get { return base.BackColor; }
			set
			{
				// Unlike BackgroundColor, this marks the color as user-set even when the value is
				// unchanged.
				base.BackColor = value;
				BackColorSet = true;
			}
		}

		/// <exclude/>
		[DefaultValue(FormBorderStyle.Sizable)]
		public new FormBorderStyle FormBorderStyle
		{
			get
			{
				return base.FormBorderStyle;
			}
			set
			{
				// Fixed3D is replaced by FixedSingle. OnStyleChanged applies the same mapping to
				// values that reach the base property by another route.
				if (value == FormBorderStyle.Fixed3D)
				{
					value = FormBorderStyle.FixedSingle;
				}
				base.FormBorderStyle = value;
			}
		}
		#endregion

		#region Skin
		internal bool IsCustomVisualStyle
		{
			get { return _visualStyle == VisualStyle.Custom; }
		}

		internal bool CustomFrame
		{
			get { return GetStateFlag(_cbCustomFrame); }
			set
			{
				// The client size is captured before the flag changes, so an explicitly set client
				// size can be put back once the frame is measured again.
				Size size = ClientSize;
				// The frame work below runs only when the flag really changed and the form has a
				// border.
				if (SetStateFlag(_cbCustomFrame, value) && HasBorder)
				{
					if (VisibleState)
					{
						if (_actualWindowState == FormWindowState.Normal)
						{
							CalcClientAndNonClientSizes(false, false);

							if (ClientSizeSet) ClientSize = size;
						}

						if (IsHandleCreated)
						{
							// Recreating the handle loses the maximized or minimized state of MDI
							// children, so that state is saved here and applied again afterwards.
							bool restoreMaximizedKid = false;
							List<Form> minimizedKids = new List<Form>();

							if (_lastActiveChild != null &&
								!_lastActiveChild.IsDisposed)
							{
								if (MdiChildMaximized)
								{
									restoreMaximizedKid = true;
								}
								else
								{
									foreach (Form child in MdiChildren)
									{
										if (child != null &&
											!child.IsDisposed &&
											DpiHelper.IsWindowMinimized(child))
										{
											minimizedKids.Add(child);
										}
									}
								}
							}

							// Handle recreation is skipped for modal forms and when glass effects
							// are off. HandleRebuilding keeps DestroyHandle from hiding the form
							// for this rebuild.
							if (!Modal && GlassEffectsEnabled)
							{
								HandleRebuilding = true;
								RecreateHandle();
								HandleRebuilding = false;
							}

							// Restore the last active child.
							if (_lastActiveChild != null && !_lastActiveChild.IsDisposed)
							{
								if (restoreMaximizedKid)
								{
									Win32.ShowWindow(_lastActiveChild.Handle, SW_MAXIMIZE);
								}
								else if (minimizedKids.Count > 0)
								{
									for (int i = 0; i < minimizedKids.Count; i++)
									{
										Form child = minimizedKids[i];
										if (child != null && !child.IsDisposed)
										{
											Win32.ShowWindow(child.Handle, SW_MINIMIZE);
										}
									}
								}
							}
						}
					}

					// Builds the background image for the new frame, or cancels pending work when
					// the conditions for a custom frame no longer hold.
					WmGimmeZeBitMapS();
				}
			}
		}

		internal Color GetFrameColor(bool active)
		{
			// Frame colors come from the active RibbonStyle color set, so this is used by the
			// Custom style border drawing.
			return RibbonStyle.ColorSet[active ? StyleColor.FormBorderActive : StyleColor.FormBorderInactive];
		}

		private void WmGimmeZeBitMapS()
		{
			// A background image is made only for a visible, bordered, top-level custom-frame form
			// in Normal state outside the designer. In every other case the deferred work is
			// cancelled at the end.
			if (CustomFrame && !DesignMode && TopLevel &&
				_actualWindowState == FormWindowState.Normal &&
				VisibleState && HasBorder)
			{
				// The background image is built only after the deferred-redraw timer has expired;
				// until then a request is queued through AfterTimerExpires.
				if (!_doubleBuffer.TimerExpired)
				{
					_doubleBuffer.AfterTimerExpires = true;
					return;
				}

				_doubleBuffer.CreateBackgroundImage(WindowActive);
				Invalidate(true);
				return;
			}
			_doubleBuffer.Cancel();
		}

		internal bool GlassFrameActive
		{
			get
			{
				// Reading this property can hide a top-level form, refresh every open C1RibbonForm
				// through RecreateOuterForm and show it again. Its result is true only for the
				// Windows 7 theme style on a bordered top-level form with glass enabled and a
				// non-Custom style.
				bool current = false;

				if (_glassEffectsEnabled && !IsCustomVisualStyle && HasBorder)
				{
					// The composition check flag stops nested checks, because hiding the form and
					// refreshing every form can ask for GlassFrameActive again.
					if (!Refreshing && VisibleState &&
						RibbonThemeResources.IsCurrentStyleAvailable(DesignMode) && SetStateFlag(_cbCompositionChecking, true))
					{
						if (!IsMdiChild)
						{
							Visible = false;
						}
						RecreateOuterForm();
						if (!IsMdiChild)
						{
							Visible = true;
						}
						SetStateFlag(_cbCompositionChecking, false);
					}

					current = RibbonThemeResources.IsWindows7Style && TopLevel;
				}
				return current;
			}
		}

		internal bool HasBorder
		{
			// A maximized MDI child counts as having no border, because its caption then merges
			// into the parent. A BorderStyle of None has no border in any state.
			get { return _actualBorderStyle != FormBorderStyle.None && (_actualWindowState != FormWindowState.Maximized || !IsMdiChild); }
		}

		internal bool CustomGlassFrame
		{
			// A custom glass frame needs a custom frame, the Windows 7 style, a shown ribbon, a
			// top-level form and a non-minimized state.
			get { return CustomFrame && RibbonThemeResources.IsWindows7Style && HasRibbon && _actualWindowState != FormWindowState.Minimized && TopLevel; }
		}

		internal bool IsSizable
		{
			get { return _actualBorderStyle == FormBorderStyle.Sizable || _actualBorderStyle == FormBorderStyle.SizableToolWindow; }
		}

		internal bool NeedsMdiCaptionFrame
		{
			// MDI children in the Windows 7 style that are not maximized and have no custom frame
			// get the fixed-width caption frame from CalcClientAndNonClientSizes.
			get { return _glassEffectsEnabled && !TopLevel && _actualWindowState != FormWindowState.Maximized && RibbonThemeResources.IsWindows7Style && !CustomFrame; }
		}

		internal bool HasRibbon
		{
			get { return _ribbonKernel != null && _ribbonKernel.Visible; }
		}

		internal bool RibbonDisabled
		{
			// A disabled ribbon can no longer draw the caption buttons, so WmNCHitTest,
			// DrawNonClient and the hot-button code handle them for it.
			get { return HasRibbon && !_ribbonKernel.Enabled && _actualWindowState != FormWindowState.Minimized; }
		}

		internal bool HasStatusBar
		{
			get { return _statusKernel != null && _statusKernel.Visible; }
		}

		internal bool ShowsSystemButtons
		{
			get
			{
				// An MDI child without a ribbon shows system buttons only while it is the parent's
				// active child.
				return HasBorder &&
					ControlBox &&
					(HasRibbon ||
					!IsMdiChild ||
					(MdiParent.ActiveMdiChild == this));
			}
		}

		internal bool ShowsCaptionButtons
		{
			get
			{
				// The form paints its own caption buttons when no ribbon is shown, or when it is
				// minimized and the ribbon is hidden.
				return HasBorder && (!HasRibbon || CurrentWindowState == FormWindowState.Minimized);
			}
		}

		internal Font EffectiveCaptionFont
		{
			get
			{
				// The lookup order is the explicit caption font, then the Custom style's title
				// font, then the C1RibbonForm MDI parent's effective font, then the system caption
				// font.
				Font font = _captionFont;
				if (font == null)
				{
					if (IsCustomVisualStyle)
					{
						font = RibbonStyle.FontSet[StyleFont.FormTitle].GetFont(SystemFonts.CaptionFont);
					}
					else
					{
						C1RibbonForm parentForm = MdiParent as C1RibbonForm;
						if (parentForm != null)
						{
							font = parentForm.EffectiveCaptionFont;
						}
						else
						{
							font = SystemFonts.CaptionFont;
						}
					}
				}

				return font;
			}
		}

		internal FormWindowState CurrentWindowState
		{
			get { return _actualWindowState; }
		}

		internal Image CaptionIconImage
		{
			get { return _iconBitmap; }
		}
		#endregion

		#region Buttons
		internal FormButtonStyle HotButton
		{
			get { return _hotButton; }
			set
			{
				// Leave tracking is requested at most once per hover: not while a button is
				// captured, and not again until WmNCMouseLeave or WmNCLButtonDown clears
				// MouseTracking.
				_hotButton = value;

				if (!MouseTracking && _capturedButton == FormButtonStyle.None && IsHandleCreated)
				{
					Win32.TRACKMOUSEEVENT tme = Win32.TRACKMOUSEEVENT.CreateInitialized();
					tme.dwFlags = TME_LEAVE | TME_NONCLIENT;
					tme.hwndTrack = Handle;
					Win32.TrackMouseEvent(ref tme);
					MouseTracking = true;
				}
			}
		}

		internal FormButtonStyle PressedButton
		{
			get { return _capturedButton; }
		}
		#endregion

		internal FormIcon2 CaptionIcon
		{
			get { return _icon; }
		}

		internal new FormButton HelpButton
		{
			get { return _helpBtn; }
		}

		internal FormButton MinimizeButton
		{
			get { return _minimizeBtn; }
		}

		internal FormButton MaximizeButton
		{
			get { return _maximizeBtn; }
		}

		internal FormButton CloseButton
		{
			get { return _closeBtn; }
		}

		internal FormTitle2 TitleBar
		{
			get { return _text; }
		}

		internal bool SystemCloseEnabled
		{
			get
			{
				// With a handle, the class style of the registered window class is read. Before
				// that, CreateParams is used.
				if (IsHandleCreated)
				{
					if ((Win32.GetClassLong(Handle, GCL_STYLE) & CS_NOCLOSE) == CS_NOCLOSE)
					{
						return false;
					}
				}
				else if ((CreateParams.ClassStyle & CS_NOCLOSE) == CS_NOCLOSE)
				{
					return false;
				}
				return true;
			}
		}

		#region Migrate Not Resumed Properties
		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AutoScroll
		{
			// The scrolling, padding and size-grip members below keep their getters but ignore
			// every assigned value, so designer-serialized values have no effect.
			get { return base.AutoScroll; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Size AutoScrollMargin
		{
			get { return base.AutoScrollMargin; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Size AutoScrollMinSize
		{
			get { return base.AutoScrollMinSize; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Point AutoScrollOffset
		{
			get { return base.AutoScrollOffset; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Point AutoScrollPosition
		{
			get { return base.AutoScrollPosition; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Padding Padding
		{
			get { return base.Padding; }
			set
			{
				// This operation is prohibited.
			}
		}

		/// <exclude/>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new SizeGripStyle SizeGripStyle
		{
			get { return base.SizeGripStyle; }
			set
			{
				// This operation is prohibited.
			}
		}
		#endregion

		/// <summary>
		/// Causes the form to not draw itself until the <see cref="ResumePainting()"/> method is called.
		/// </summary>
		public void SuspendPainting()
		{
			// Calls nest: only the first SuspendPainting sends WM_SETREDRAW, and only the matching
			// last ResumePainting turns drawing back on.
			if (_suspendPaintingRefCount > 0)
			{
				_suspendPaintingRefCount++;
			}
			else
			{
				_suspendPaintingRefCount = 1;
				if (IsHandleCreated)
				{
					// Without a handle, the count still goes up but no message is sent, and the
					// matching ResumePainting likewise sends nothing.
					Win32.SendMessage(Handle, WM_SETREDRAW, IntPtr.Zero, IntPtr.Zero);
				}
			}
		}

		/// <summary>
		/// Resumes painting the form.
		/// </summary>
		public void ResumePainting()
		{
			// A call when the count is already zero does nothing, so unmatched resumes cannot
			// drive the count negative.
			if (_suspendPaintingRefCount > 1)
			{
				_suspendPaintingRefCount--;
			}
			else if (_suspendPaintingRefCount != 0)
			{
				_suspendPaintingRefCount = 0;
				if (IsHandleCreated)
				{
					// A wParam of 1 turns redrawing back on, and Invalidate(true) repaints the
					// form and its children, since nothing was drawn while redraw was off.
					Win32.SendMessage(Handle, WM_SETREDRAW, new IntPtr(1), IntPtr.Zero);
					Invalidate(true);
				}
			}
		}

		#region State flags

		internal bool BackColorSet
		{
			// Each property in this region only reads or writes one bit of _state; any side effect
			// of a change lives at the call sites.
			get { return GetStateFlag(_cbBackColorSet); }
			set { SetStateFlag(_cbBackColorSet, value); }
		}

		internal bool WindowActive
		{
			get { return GetStateFlag(_cbWindowActive); }
			set { SetStateFlag(_cbWindowActive, value); }
		}

		internal bool ForceActive
		{
			get { return GetStateFlag(_cbForceActive); }
			set { SetStateFlag(_cbForceActive, value); }
		}

		internal bool MdiChildMaximized
		{
			get { return GetStateFlag(_cbMdiChildMaximized); }
			set { SetStateFlag(_cbMdiChildMaximized, value); }
		}

		internal bool RegionChanging
		{
			get { return GetStateFlag(_cbRegionChanging); }
			set { SetStateFlag(_cbRegionChanging, value); }
		}

		internal bool TitleDirty
		{
			get { return GetStateFlag(_cbTitleDirty); }
			set { SetStateFlag(_cbTitleDirty, value); }
		}

		internal bool LayoutPending
		{
			get { return GetStateFlag(_cbLayoutPending); }
			set { SetStateFlag(_cbLayoutPending, value); }
		}

		internal bool BoundsOverride
		{
			get { return GetStateFlag(_cbBoundsOverride); }
			set { SetStateFlag(_cbBoundsOverride, value); }
		}

		internal bool Refreshing
		{
			get { return GetStateFlag(_cbRefreshing); }
			set { SetStateFlag(_cbRefreshing, value); }
		}

		internal bool LayoutInProgress
		{
			get { return GetStateFlag(_cbLayoutInProgress); }
			set { SetStateFlag(_cbLayoutInProgress, value); }
		}

		internal bool VisibleState
		{
			get { return GetStateFlag(_cbVisibleState); }
			set { SetStateFlag(_cbVisibleState, value); }
		}

		internal bool ClientSizeSet
		{
			get { return GetStateFlag(_cbClientSizeSet); }
			set { SetStateFlag(_cbClientSizeSet, value); }
		}

		internal bool CustomRegion
		{
			get { return GetStateFlag(_cbCustomRegion); }
			set { SetStateFlag(_cbCustomRegion, value); }
		}

		internal bool RegionWithoutStatusBar
		{
			get { return GetStateFlag(_cbRegionWithoutStatusBar); }
			set { SetStateFlag(_cbRegionWithoutStatusBar, value); }
		}

		internal bool FrameCalculated
		{
			get { return GetStateFlag(_cbFrameCalculated); }
			set { SetStateFlag(_cbFrameCalculated, value); }
		}

		internal bool LayoutRequested
		{
			get { return GetStateFlag(_cbLayoutRequested); }
			set { SetStateFlag(_cbLayoutRequested, value); }
		}

		internal bool RecreateOnVisible
		{
			get { return GetStateFlag(_cbRecreateOnVisible); }
			set { SetStateFlag(_cbRecreateOnVisible, value); }
		}

		private bool OwnsStyle
		{
			get { return GetStateFlag(_cbOwnsStyle); }
			set { SetStateFlag(_cbOwnsStyle, value); }
		}

		internal bool RightToLeftFrame
		{
			get { return GetStateFlag(_cbRightToLeftFrame); }
			set { SetStateFlag(_cbRightToLeftFrame, value); }
		}

		internal bool MouseTracking
		{
			get { return GetStateFlag(_cbMouseTracking); }
			set { SetStateFlag(_cbMouseTracking, value); }
		}

		internal bool RestoreBoundsPending
		{
			get { return GetStateFlag(_cbRestoreBoundsPending); }
			set { SetStateFlag(_cbRestoreBoundsPending, value); }
		}

		internal bool WasVisible
		{
			get { return GetStateFlag(_cbWasVisible); }
			set { SetStateFlag(_cbWasVisible, value); }
		}

		internal bool HandleRebuilding
		{
			get { return GetStateFlag(_cbHandleRebuilding); }
			set { SetStateFlag(_cbHandleRebuilding, value); }
		}

		internal bool ShowAfterRecreate
		{
			get { return GetStateFlag(_cbShowAfterRecreate); }
			set { SetStateFlag(_cbShowAfterRecreate, value); }
		}

		internal bool DpiScaleLevel
		{
			get { return GetStateFlag(_cbDpiScaleLevel); }
			set { SetStateFlag(_cbDpiScaleLevel, value); }
		}

		internal bool GetStateFlag(uint bit)
		{
			// For the single-bit constants used here, comparing with the bit is the same as
			// testing for non-zero.
			return (_state & bit) == bit;
		}

		/// <summary>
		/// Returns true only when the flag really changed, so callers can use it as a test-and-set
		/// guard.
		/// </summary>
		internal bool SetStateFlag(uint bit, bool value)
		{
			if (value)
			{
				if ((_state & bit) != bit)
				{
					_state |= bit;
					return true;
				}
			}
			else if ((_state & bit) != 0)
			{
				_state &= ~bit;
				return true;
			}
			return false;
		}
		#endregion

		#region Control Functions

		internal void DeactivateRibbon()
		{
			// Raises the Deactivate path first, then calls SetMinimized(false) on a shown ribbon
			// unless the form is minimized, on glass, or has its frame locked.
			OnDeactivate(EventArgs.Empty);
			if (HasRibbon &&
				_actualWindowState != FormWindowState.Minimized &&
				!GlassFrameActive &&
				!_frameLocked)
			{
				_ribbonKernel.SetMinimized(false);
			}
		}

		#region Public methods for child Controls
		/// <summary>
		/// Sets the <see cref="C1Ribbon"/> or the descendants of <see cref="C1Ribbon"/> class the form will display.
		/// </summary>
		/// <remarks>The method can take parameter equaled to <b>null</b>.</remarks>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void AttachRibbon(C1Ribbon ribbon)
		{
			// A second call while a ribbon is attached is ignored. Detach the current ribbon first
			// to switch to another.
			if (_ribbonKernel == null)
			{
				_ribbonKernel = ribbon;

				CreateMainMenu(false);

				// The icon goes to the ribbon only when the form shows system buttons, so an
				// inactive MDI child without a ribbon hands over no icon.
				Image ttbarImage = ShowsSystemButtons ? _iconBitmap : null;
				_ribbonKernel.ApplyWindowState(
					this,
					WindowActive,
					CurrentWindowState,
					_actualBorderStyle,
					ttbarImage,
					_text.TitleText,
					_helpBtn.IsVisible, _minimizeBtn.IsVisible, _minimizeBtn.IsEnabled,
					_maximizeBtn.IsVisible, _maximizeBtn.IsEnabled, _closeBtn.IsVisible, _closeBtn.IsEnabled);

				_ribbonKernel.ApplyVisualStyle(_visualStyle);

				if (_lastActiveChild != null && MdiChildMaximized)
				{
					_ribbonKernel.AttachToForm(_lastActiveChild);
				}

				// The window state is read before the frame is measured, and the frame is measured
				// before UpdateFrame sends SWP_FRAMECHANGED. The WM_NCCALCSIZE that follows then
				// uses the new sizes.
				UpdateWindowState();
				CalcNonClientBounds(true);
				UpdateFrame();
			}
		}

		/// <summary>
		/// Sets the kernel back to null (initial value).
		/// Does nothing in other situations.
		/// </summary>
		/// <remarks>The method can take parameter equaled to <b>null</b>.</remarks>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void DetachRibbon(C1Ribbon ribbon)
		{
			// Reference comparison: a ribbon that is not the attached one leaves everything
			// unchanged.
			if ((object)_ribbonKernel == ribbon)
			{
				_ribbonKernel.RefreshLayout();
				_ribbonKernel = null;

				CreateMainMenu(false);
				UpdateWindowState();
				CalcNonClientBounds(true);
				UpdateFrame();
			}
		}

		/// <summary>
		/// Raises the ControlAdded event. Manages the Kernel association.
		/// </summary>
		/// <param name="e">A ControlEventArgs that contains the event data.</param>
		protected override void OnControlAdded(ControlEventArgs e)
		{
			base.OnControlAdded(e);

			bool associationsOccurred = false;
			if (_ribbonKernel == null)
			{
				Control control = e.Control;
				// A holder control is unwrapped to the ribbon it contains. Only the first ribbon
				// found is used, and later ones are ignored while one is attached.
				if (control is IC1RibbonHolder)
				{
					control = ((IC1RibbonHolder)control).GetRibbonControl();
				}
				if (control is IRibbonFormHost)
				{
					_ribbonKernel = (IRibbonFormHost)control;
					CreateMainMenu(false);

					Image ttbarImage = ShowsSystemButtons ? _iconBitmap : null;
					_ribbonKernel.ApplyWindowState(
						this,
						WindowActive,
						CurrentWindowState,
						_actualBorderStyle,
						ttbarImage,
						_text.TitleText,
						_helpBtn.IsVisible, _minimizeBtn.IsVisible, _minimizeBtn.IsEnabled,
						_maximizeBtn.IsVisible, _maximizeBtn.IsEnabled, _closeBtn.IsVisible, _closeBtn.IsEnabled);
					_ribbonKernel.ApplyVisualStyle(_visualStyle);

					if (_lastActiveChild != null && MdiChildMaximized)
					{
						_ribbonKernel.AttachToForm(_lastActiveChild);
					}

					associationsOccurred = true;
				}
			}

			if (_statusKernel == null)
			{
				Control control = e.Control;
				if (control is IC1StatusBarHolder)
				{
					control = ((IC1StatusBarHolder)control).GetStatusBarControl();
				}
				if (control is IRibbonHostView)
				{
					_statusKernel = (IRibbonHostView)control;
					CreateMainMenu(false);
					_statusKernel.ApplyPartState(this);
					_statusKernel.ApplyVisualStyle(_visualStyle);

					associationsOccurred = true;
				}
			}

			// The MDI client is tracked so that C1RibbonForm children added to it get this form's
			// visual style through OnMdiControlAdded.
			if (_mdiClient == null && e.Control is MdiClient)
			{
				_mdiClient = (MdiClient)e.Control;
				_mdiClient.ControlAdded += new ControlEventHandler(OnMdiControlAdded);
				CreateMainMenu(false);
			}

			// Adding only an MDI client does not remeasure the frame; adding a ribbon or status
			// bar does.
			if (associationsOccurred)
			{
				UpdateWindowState();
				CalcNonClientBounds(true);
				UpdateFrame();
			}
		}

		/// <summary>
		/// Raises the ControlRemoved event. Manages the Kernel association.
		/// </summary>
		/// <param name="e">A ControlEventArgs that contains the event data.</param>
		protected override void OnControlRemoved(ControlEventArgs e)
		{
			base.OnControlRemoved(e);

			bool associationsOccurred = false;
			ISite controlSite = null;
			if (_ribbonKernel != null)
			{
				Control control = e.Control;
				if (control is IC1RibbonHolder)
				{
					control = ((IC1RibbonHolder)control).GetRibbonControl();
				}
				if ((object)control == _ribbonKernel)
				{
					// The site is read before the kernel is cleared, so the designer-loading check
					// below can still reach it.
					controlSite = e.Control.Site;

					_ribbonKernel.RefreshLayout();
					_ribbonKernel = null;
					CreateMainMenu(false);

					associationsOccurred = true;
				}
			}
			if (_statusKernel != null)
			{
				Control control = e.Control;
				if (control is IC1StatusBarHolder)
				{
					control = ((IC1StatusBarHolder)control).GetStatusBarControl();
				}
				if ((object)control == _statusKernel)
				{
					controlSite = e.Control.Site;

					_statusKernel.RefreshLayout();
					_statusKernel = null;
					CreateMainMenu(false);

					associationsOccurred = true;
				}
			}

			if (_mdiClient != null && e.Control == _mdiClient)
			{
				// Called with true before the client is dropped, so the menu strip created for it
				// is removed.
				CreateMainMenu(true);
				_mdiClient.ControlAdded -= new ControlEventHandler(OnMdiControlAdded);
				_mdiClient = null;
			}

			if (associationsOccurred)
			{
				// While a designer host is loading, the frame is not recalculated for each removed
				// control.
				if (controlSite != null && controlSite.DesignMode)
				{
					IDesignerHost host = (IDesignerHost)controlSite.GetService(typeof(IDesignerHost));
					if (host != null && host.Loading)
					{
						return;
					}
				}

				UpdateWindowState();
				CalcNonClientBounds(true);
				UpdateFrame();
			}
		}

		private void OnMdiControlAdded(object sender, ControlEventArgs e)
		{
			C1RibbonForm c1Child = e.Control as C1RibbonForm;
			// A newly added C1RibbonForm MDI child takes the parent's visual style, with persist
			// set.
			if (c1Child != null && c1Child.VisualStyle != VisualStyle)
			{
				c1Child.SetVisualStyleCore(this.VisualStyle, true);
			}
		}

		private void CreateMainMenu(bool mdiClientDisposing)
		{
			// Nothing happens without an MDI client. With one, a private MenuStrip is installed as
			// MainMenuStrip when a ribbon or status bar is attached, the style is Custom or glass,
			// and no main menu was set. It is removed when the client goes away or both kernels
			// are detached.
			if (_mdiClient != null)
			{
				if (mdiClientDisposing || (_ribbonKernel == null && _statusKernel == null))
				{
					if (_menuStrip != null)
					{
						// MainMenuStrip is reset only if it still points at this form's own strip,
						// and the strip is disposed unless that already happened.
						if (MainMenuStrip == _menuStrip)
						{
							MainMenuStrip = null;
						}
						if (!_menuStrip.IsDisposed)
						{
							_menuStrip.Dispose();
						}
						_menuStrip = null;
					}
				}
				else
				{
					if (!IsDisposed && MainMenuStrip == null)
					{
						if (IsCustomVisualStyle || GlassFrameActive)
						{
							if (!DesignMode)
							{
								if (_menuStrip == null || _menuStrip.IsDisposed)
								{
									_menuStrip = new MenuStrip();
								}
								MainMenuStrip = _menuStrip;
							}
						}
					}
				}
			}
		}
		#endregion

		#region Overload and Override standard methods
		/// <summary>
		/// Preprocesses a windows message before its dispatched to the message loop.
		/// </summary>
		///
		/// <param name="m">
		/// The message to be dispatched. You cannot modify this message.
		/// </param>
		///
		/// <returns>
		/// true if the message was processed; otherwise, false.
		/// </returns>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		public override bool PreProcessMessage(ref Message m)
		{
			// While minimized, key messages skip the ribbon's Alt and F10 handling and go straight
			// to the base class.
			if (_actualWindowState == FormWindowState.Minimized)
			{
				return base.PreProcessMessage(ref m);
			}
			if (PreviewKeyMessage(ref m))
			{
				return true;
			}
			return base.PreProcessMessage(ref m);
		}

		/// <summary>
		/// Preprocesses a keyboard message, which allows a control or the form to
		/// intercept a keyboard message before the form processes it.
		/// </summary>
		///
		/// <param name="m">
		/// A keyboard message. You cannot modify this message.
		/// </param>
		///
		/// <returns>
		/// true if the keystroke was preprocessed; otherwise, false.
		/// </returns>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		protected override bool ProcessKeyPreview(ref Message m)
		{
			if (_actualWindowState == FormWindowState.Minimized)
			{
				return base.ProcessKeyPreview(ref m);
			}
			if (PreviewKeyMessage(ref m))
			{
				return true;
			}
			return base.ProcessKeyPreview(ref m);
		}

		private bool PreviewKeyMessage(ref Message m)
		{
			// Returns true only when a released Alt was handed to the ribbon or a released F10 was
			// captured. Every other key goes on to normal processing.
			if (m.Msg == WM_KEYDOWN || m.Msg == WM_SYSKEYDOWN)
			{
				// 0x12 is the virtual key code of Alt, so pressing any other key while Alt is held
				// stops the ribbon's Alt timer.
				if (0x12 != (int)(long)m.WParam && (ModifierKeys & Keys.Alt) != 0 && _ribbonKernel is C1Ribbon)
				{
					((C1Ribbon)_ribbonKernel).StopAltTimer();
				}
			}
			else if (m.Msg == WM_KEYUP || m.Msg == WM_SYSKEYUP)
			{
				if (_ribbonKernel == null || _ribbonKernel.IsCollapsed)
				{
					// The key code is combined with the current modifiers. Releasing Alt by itself
					// gives exactly Keys.Menu; releasing it while Ctrl is held gives Keys.Menu |
					// Keys.Control, which does not match.
					Keys keyData = (Keys)((int)(long)m.WParam | (int)ModifierKeys);
					if (keyData == Keys.Menu)
					{
						bool result = false;
						if (_ribbonKernel is C1Ribbon)
						{
							if (!SystemInformation.TerminalServerSession || ((C1Ribbon)_ribbonKernel).CaptureAltKeyInTerminalSession)
							{
								((C1Ribbon)_ribbonKernel).HandleAltKeyUp();
								result = true;
							}
						}

						// The status bar leaves compact mode whenever Alt is released, whether or
						// not the ribbon took the key.
						if (_statusKernel is C1StatusBar)
						{
							((C1StatusBar)_statusKernel).ExitCompactMode();
						}

						return result;
					}
					if (keyData == Keys.F10 && _ribbonKernel != null && _ribbonKernel.CaptureF10Key)
					{
						((C1Ribbon)_ribbonKernel).ResetKeyTipStateDefault();
						return true;
					}
					if ((keyData & Keys.Alt) != 0 && _ribbonKernel is C1Ribbon)
					{
						((C1Ribbon)_ribbonKernel).NoTipsOnAltUp();
					}
				}
			}
			return false;
		}

		/// <summary>
		/// Processes the key message and generates the appropriate control events.
		/// </summary>
		/// <param name="msg">A <see cref="Message"/>, passed by reference, that represents the window message to process.</param>
		/// <param name="keyData">One of the <see cref="Keys"/> values that represents the key to process.</param>
		/// <returns>
		/// true if the keystroke was processed and consumed by the control; otherwise, false to allow further processing.
		/// </returns>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			// The base class gets the key first. Anything it handles, and every key while
			// minimized, stays away from the ribbon and status bar.
			bool flag = base.ProcessCmdKey(ref msg, keyData);

			if (flag || _actualWindowState == FormWindowState.Minimized) return flag;

			switch (keyData)
			{
				case (Keys.C | Keys.Control):
				case (Keys.X | Keys.Control):
				case (Keys.V | Keys.Control):
				case (Keys.Z | Keys.Control):
				case (Keys.A | Keys.Control):
					{
						// Standard edit shortcuts are left to a text box hosted by a ribbon
						// element, so ribbon shortcuts do not take them.
						IntPtr ptrFocEl = Win32.GetFocus();
						if (ptrFocEl != IntPtr.Zero)
						{
							TextBox tx = Control.FromHandle(ptrFocEl) as TextBox;
							if (tx != null && tx.Tag is Element)
							{
								return false;
							}
						}
					}
					break;
			}

			C1Ribbon ribbon = _ribbonKernel as C1Ribbon;
			C1StatusBar sbar = _statusKernel as C1StatusBar;

			if (_ribbonKernel == null || _ribbonKernel.IsCollapsed)
			{
				// Alt pressed alone arrives as Keys.Menu | Keys.Alt on WM_SYSKEYDOWN. The ribbon
				// handles it unless this is a terminal session that does not capture Alt, and the
				// status bar enters compact mode.
				if (keyData == (Keys.Menu | Keys.Alt) && msg.Msg == WM_SYSKEYDOWN)
				{
					if (ribbon != null)
					{
						if (ribbon.CaptureAltKeyInTerminalSession || !SystemInformation.TerminalServerSession)
						{
							flag = ribbon.HandleAltKeyDown();
						}
					}
					if (sbar != null)
						sbar.EnterCompactMode();
					return flag;
				}
				else if (keyData == Keys.F10 && ribbon != null && _ribbonKernel.CaptureF10Key && msg.Msg == WM_SYSKEYDOWN)
				{
					// F10 is taken for key tips only when neither the ribbon nor the status bar
					// has an F10 shortcut of its own.
					if (ribbon == null || !ribbon.HasF10Shortcut())
					{
						if (sbar == null || !sbar.HasF10Shortcut())
						{
							ribbon.HandleF10Key();
							return true;
						}
					}
				}
			}

			// Shortcuts are offered to the ribbon before the status bar. Either way, a handled
			// shortcut ends the ribbon's Alt-key mode.
			if (ribbon != null && ribbon.HandleShortcutKey(ref msg, keyData))
			{
				ribbon.EndAltKey();
				return true;
			}

			if (sbar != null && sbar.TryProcessShortcut(ref msg, keyData))
			{
				if (ribbon != null)
				{
					ribbon.EndAltKey();
				}
				return true;
			}

			return false;
		}

		/// <summary>
		/// Raises the Activated event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected override void OnActivated(EventArgs e)
		{
			C1StatusBar statusBar = _statusKernel as C1StatusBar;
			// Compact mode ends on activation unless Alt is still held down.
			if (statusBar != null &&
				statusBar.CompactMode &&
				((ModifierKeys & Keys.Alt) != Keys.Alt))
			{
				statusBar.ExitCompactMode();
			}

			// While a popup is active on a top-level form, activation is handled here without
			// calling base.OnActivated, so the Activated event is not raised.
			if (PopupWindow.ActivePopup == null || !TopLevel)
			{
				// The active-look background image is rebuilt and painted at once when the redraw
				// timer has already run, and owned forms are restacked above it.
				if (_doubleBuffer.TimerExpired)
				{
					_doubleBuffer.CreateBackgroundImage(true);
					_doubleBuffer.Paint();
					DpiHelper.RestackForms(OwnedForms);
					Invalidate(true);
				}
				base.OnActivated(e);
			}
		}

		/// <summary>
		/// Raises the Deactivate event.
		/// </summary>
		/// <param name="e">An EventArgs that contains the event data.</param>
		protected override void OnDeactivate(EventArgs e)
		{
			if (_ribbonKernel is C1Ribbon)
			{
				((C1Ribbon)_ribbonKernel).StopAltTimer();
			}
			// While the region is changing or the frame is locked, deactivation leaves the frame
			// unchanged and the Deactivate event is not raised.
			if (!RegionChanging && !_frameLocked)
			{
				if (_doubleBuffer.TimerExpired)
				{
					_doubleBuffer.CreateBackgroundImage(false);
					Invalidate(true);
				}
				base.OnDeactivate(e);
			}
		}

		/// <summary>
		/// Raises the <see cref="Form.MdiChildActivate"/> event.
		/// </summary>
		/// <param name="e"></param>
		protected override void OnMdiChildActivate(EventArgs e)
		{
			base.OnMdiChildActivate(e);

			Form formerChild = _lastActiveChild;
			bool lastState = MdiChildMaximized;
			_lastActiveChild = ActiveMdiChild;
			// The Resize handler moves from the previous child to the new one, so only the active
			// child is watched.
			if (_lastActiveChild != formerChild)
			{
				if (formerChild != null)
				{
					formerChild.Resize -= new EventHandler(OnMdiResize);
				}
				if (_lastActiveChild != null)
				{
					_lastActiveChild.Resize += new EventHandler(OnMdiResize);
				}
			}

			// The maximized flag is worked out again from the child window. A maximized child
			// attaches the ribbon and title, and a change to non-maximized detaches them.
			MdiChildMaximized = false;
			if (_lastActiveChild != null && DpiHelper.IsWindowMaximized(_lastActiveChild))
			{
				MdiChildMaximized = true;
				KeepMdiKernelOnTop();

				// A child reported as maximized by the window while WindowState is still Normal is
				// minimized and maximized again, so the two states agree.
				if (_lastActiveChild.WindowState == FormWindowState.Normal)
				{
					Win32.ShowWindow(_lastActiveChild.Handle, SW_MINIMIZE);
					Win32.ShowWindow(_lastActiveChild.Handle, SW_MAXIMIZE);
				}
			}
			else if (lastState)
			{
				CancelMdiKernelOnTop();
			}
		}

		private void OnMdiResize(object sender, EventArgs e)
		{
			// KeepMdiKernelOnTop and CancelMdiKernelOnTop run only when the maximized flag
			// actually changes.
			bool oldValue = MdiChildMaximized;
			MdiChildMaximized = false;
			if (_lastActiveChild != null && DpiHelper.IsWindowMaximized(_lastActiveChild))
			{
				MdiChildMaximized = true;
				if (!oldValue)
				{
					KeepMdiKernelOnTop();
				}
			}
			else if (oldValue)
			{
				CancelMdiKernelOnTop();
			}
		}

		private void KeepMdiKernelOnTop()
		{
			if (_ribbonKernel != null)
			{
				// The ribbon attaches to the maximized child, and the child's text is shown as the
				// document name in the parent's title.
				_ribbonKernel.AttachToForm(_lastActiveChild);
			}

			_mdiSelectedChildText = _lastActiveChild.Text;
			_text.DocumentName = _mdiSelectedChildText;
			_text.ShowDocumentName = true;

			// Cleared so that WmGetIcon does not immediately treat the title as changed.
			TitleDirty = false;

			// Restoring and re-maximizing the parent makes the frame follow a child whose layout
			// direction differs from the parent's.
			if (_actualWindowState == FormWindowState.Maximized && IsHandleCreated &&
				_lastActiveChild.RightToLeftLayout != RightToLeftLayout)
			{
				Win32.ShowWindow(Handle, SW_SHOWNORMAL);
				Win32.ShowWindow(Handle, SW_MAXIMIZE);
			}
		}

		private void CancelMdiKernelOnTop()
		{
			if (_ribbonKernel != null)
			{
				// Undoes KeepMdiKernelOnTop: the ribbon detaches, the document name is hidden and
				// the stored child text is cleared.
				_ribbonKernel.DetachFromForm();
			}

			_text.ShowDocumentName = false;
			_mdiSelectedChildText = string.Empty;
			TitleDirty = false;
		}

		/// <summary>
		/// Arranges the multiple-document interface (MDI) child forms of an MDI parent
		/// form using the MDI layout value, ArrangeIcons(), Cascade, TileHorizontal,
		/// or TileVertical.
		/// </summary>
		public new void LayoutMdi(MdiLayout value)
		{
			base.LayoutMdi(value);

			// After the arrangement, a WM_SIZE with zero parameters is sent to the MDI client.
			if (_mdiClient != null && _mdiClient.IsHandleCreated)
			{
				Win32.SendMessage(
					_mdiClient.Handle,
					WM_SIZE,
					IntPtr.Zero,
					IntPtr.Zero);
			}
		}

		/// <summary>
		/// Generates the message to create the handle for the form.
		/// </summary>
		protected override void CreateHandle()
		{
			// While the base handle is created, this form is published as
			// RibbonUtilities.ActiveRibbonForm, so WmMdiActivate can tell that a WM_MDIACTIVATE
			// arrived during creation and record it in IsInitialized.
			bool changesToBoundsMade = false;

			RibbonUtilities.NotifyLayoutPass(19);
			// RibbonUtilities.SyncRoot is the same lock taken by RecreateOuterForm, WmGimmeZeRgn
			// and DrawNonClient, so handle creation does not overlap with them.
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(19);
				// A disposed form creates no handle, but the code after the lock still runs and
				// finds IsHandleCreated false.
				if (!IsDisposed)
				{
					RibbonUtilities.ActiveRibbonForm = this;
					RibbonUtilities.IsInitialized = false;
					try
					{
						base.CreateHandle();
					}
					finally
					{
						// Read in finally, so the shared ActiveRibbonForm is cleared even when
						// base.CreateHandle throws.
						changesToBoundsMade = RibbonUtilities.IsInitialized;
						RibbonUtilities.ActiveRibbonForm = null;
					}
				}
			}
			RibbonUtilities.NotifyRenderPass(19);

			if (IsHandleCreated)
			{
				// Shows again a form that DestroyHandle hid while its handle was being recreated.
				if (ShowAfterRecreate)
				{
					ShowAfterRecreate = false;
					Visible = true;
				}
				// An MDI activation that was suppressed during creation is posted again, now that
				// the handle exists.
				if (changesToBoundsMade)
				{
					IntPtr hwnd = Handle;
					Win32.PostMessage(hwnd, WM_MDIACTIVATE, IntPtr.Zero, hwnd);
				}
			}
		}

		/// <summary>
		/// Destroys the handle associated with the form, hiding the window while it is recreated.
		/// </summary>
		protected override void DestroyHandle()
		{
			// A form that is visible and being recreated is hidden first, and CreateHandle shows
			// it again through ShowAfterRecreate. Rebuilds started by this class set
			// HandleRebuilding and skip this.
			if (RecreatingHandle && Visible && HasBorder && !IsCustomVisualStyle && !IsMdiChild && !HandleRebuilding)
			{
				ShowAfterRecreate = true;
				Visible = false;
			}

			base.DestroyHandle();
		}

		/// <summary>
		/// Raises the <see cref="Control.HandleCreated"/> event.
		/// </summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			_myContext = SynchronizationContext.Current;

			// Window ghosting would draw a system frame over the custom frame while the
			// application is not responding.
			if (DpiHelper.IsWindowsXPOrLater)
			{
				Win32.DisableProcessWindowsGhosting();
			}

			base.OnHandleCreated(e);
			// Reads the new window's state and rectangles right away, so the region built next
			// matches the real window.
			ChangeBounds(Handle);
			WmGimmeZeRgn(false);
		}

		/// <summary>
		/// Handles the <see cref="Control.HandleDestroyed" /> event.
		/// </summary>
		protected override void OnHandleDestroyed(EventArgs e)
		{
			_myContext = null;
			base.OnHandleDestroyed(e);
		}

		/// <summary>
		/// Raises the Shown event.
		/// </summary>
		/// <param name="e"></param>
		protected override void OnShown(EventArgs e)
		{
			SetStateFlag(_cbShown, true);
			base.OnShown(e);
		}

		/// <summary>
		/// Raises the <see cref="Control.Layout"/> event.
		/// </summary>
		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			// On glass, each layout pass remeasures the frame without extending it into the client
			// area, except when minimized.
			if (!DesignMode && GlassFrameActive && WindowState != FormWindowState.Minimized)
			{
				CalcNonClientBounds(true);
			}
		}

		/// <summary>
		/// Raises the <see cref="Control.VisibleChanged"/> event.
		/// </summary>
		protected override void OnVisibleChanged(EventArgs e)
		{
			if (IsDisposed)
			{
				return;
			}

			bool visible = Visible;
			// VisibleState mirrors Visible, while WasVisible stays set once the form has been
			// shown.
			VisibleState = visible;
			WasVisible |= visible;

			if (visible && HasBorder)
			{
				if (LayoutPending || GlassFrameActive || NeedsMdiCaptionFrame)
				{
					if (!DesignMode)
					{
						if (_actualWindowState == FormWindowState.Normal)
						{
							CalcNonClientBounds(false);
						}
						else if (ReflectionOk)
						{
							// For example, if the phantom Normal frame is 16 wide but 8 was
							// recorded, the restore bounds grow by 8 pixels in width.
							CalcClientAndNonClientSizes(true, true);
							// Any difference between the Normal-state frame measured now and the
							// one recorded earlier is added to the saved restore bounds, so
							// restoring later keeps the same client size.
							int problemWidth = _restoredNcWidth - _normalNcWidth;
							int problemHeight = _restoredNcHeight - _normalNcHeight;
							if (problemWidth != 0 || problemHeight != 0)
							{
								_normalNcWidth = _restoredNcWidth;
								_normalNcHeight = _restoredNcHeight;
								Rectangle bounds = (Rectangle)_restoreBoundsFI.GetValue(this);
								bounds.Width += problemWidth;
								bounds.Height += problemHeight;
								_restoreBoundsFI.SetValue(this, bounds);

								if ((((BoundsSpecified)_restoredWindowBoundsSpecifiedFI.GetValue(this)) & BoundsSpecified.Size) != 0)
								{
									bounds = (Rectangle)_restoredWindowBoundsFI.GetValue(this);
									BitVector32 formStateEx = (BitVector32)_formStateExFI.GetValue(this);

									// A restored dimension that was stored as a client size
									// already leaves out the frame, so it is adjusted only when
									// the flag shows it holds the outer size.
									if (formStateEx[_widthIsClientSizeSection] == 0)
									{
										bounds.Width += problemWidth;
									}
									if (formStateEx[_heightIsClientSizeSection] == 0)
									{
										bounds.Height += problemHeight;
									}

									_restoredWindowBoundsFI.SetValue(this, bounds);
								}
							}
						}
					}

					// An MDI child whose parent is in the middle of a composition check skips
					// UpdateFrame, because the parent hides and recreates its windows during that
					// check.
					if (!IsMdiChild)
					{
						UpdateFrame();
					}
					else
					{
						C1RibbonForm parent = MdiParent as C1RibbonForm;
						if (parent == null || !parent.GetStateFlag(_cbCompositionChecking))
						{
							UpdateFrame();
						}
					}
				}
			}

			base.OnVisibleChanged(e);

			// Cleared without a repaint, so a newly shown form does not start with a hot button.
			_hotButton = FormButtonStyle.None;

			// A style change made while the form was hidden is applied now by recreating the
			// handle. Modal forms are never recreated.
			if (visible && RecreateOnVisible)
			{
				RecreateOnVisible = false;
				if (!Modal && GlassEffectsEnabled)
				{
					HandleRebuilding = true;
					RecreateHandle();
					HandleRebuilding = false;
				}
			}

			// The bitmap pass runs once. If that first call switched it to waiting for the timer
			// and no restore animation is pending, the background image is applied right away.
			bool wasWmGimmeZeBitMapSCalled = _doubleBuffer.AfterTimerExpires;
			WmGimmeZeBitMapS();
			if (!wasWmGimmeZeBitMapSCalled && _doubleBuffer.AfterTimerExpires && !GetStateFlag(_cbAnimationPending))
			{
				_doubleBuffer.ApplyBackgroundImage(WindowActive);
				DpiHelper.RestackForms(OwnedForms);
			}
		}

		/// <summary>
		/// Raises the <see cref="Control.Resize"/> event.
		/// </summary>
		protected override void OnResize(EventArgs e)
		{
			// The background image is reset and rebuilt before base.OnResize, so Resize handlers
			// see the new image.
			if (_doubleBuffer.TimerExpired)
			{
				_doubleBuffer.Reset();
				_doubleBuffer.CreateBackgroundImage(WindowActive);
			}

			base.OnResize(e);

			if (IsHandleCreated)
			{
				ChangeBounds(Handle);

				// Outside Normal state, no background image is kept. In Normal state, one is
				// requested only if the timer has not yet run.
				if (_actualWindowState != FormWindowState.Normal)
				{
					_doubleBuffer.Cancel();
				}
				else if (!_doubleBuffer.TimerExpired)
				{
					WmGimmeZeBitMapS();
				}

				// In a mirrored frame the button bounds move with the resize, so the hot button is
				// found again.
				if (RightToLeftFrame)
				{
					if (ShowsCaptionButtons || RibbonDisabled)
					{
						UpdateHotButton();
					}
				}

				// The region follows the new size; WmGimmeZeRgn rebuilds it only if the size or
				// status-bar choice changed.
				WmGimmeZeRgn(false);
			}
		}

		/// <summary>
		/// Raises the <see cref="Control.RightToLeftLayoutChanged"/> event.
		/// </summary>
		protected override void OnRightToLeftLayoutChanged(EventArgs e)
		{
			base.OnRightToLeftLayoutChanged(e);
			// Mirrored layout needs both RightToLeftLayout and RightToLeft.Yes, so each change
			// handler checks the other property before relaying out.
			if (RightToLeft == RightToLeft.Yes && IsHandleCreated)
			{
				CalcNcRTL();
			}
		}

		/// <exclude />
		protected override void OnRightToLeftChanged(EventArgs e)
		{
			base.OnRightToLeftChanged(e);
			if (RightToLeftLayout && IsHandleCreated)
			{
				CalcNcRTL();
			}
		}

		/// <summary>
		/// Raises the <see cref="Control.FontChanged"/> event.
		/// </summary>
		protected override void OnFontChanged(EventArgs e)
		{
			if (NeedsMdiCaptionFrame)
			{
				// Layout is suspended while the frame is remeasured, and resumed afterwards.
				SuspendLayout();
				CalcNonClientBounds(false);
				ResumeLayout();
			}
			base.OnFontChanged(e);
		}

		/// <summary>
		/// Raises the <see cref="Control.StyleChanged"/> event.
		/// </summary>
		protected override void OnStyleChanged(EventArgs e)
		{
			base.OnStyleChanged(e);

			if (FormBorderStyle == FormBorderStyle.Fixed3D)
			{
				// The property setter maps Fixed3D to FixedSingle. The rest of this handler is
				// skipped for this pass.
				FormBorderStyle = FormBorderStyle.FixedSingle;
				return;
			}

			// ChangeBounds returns true when a button or the icon changed layout, and only then
			// are the hot button and frame redrawn.
			if (IsHandleCreated && ChangeBounds(Handle))
			{
				if (ShowsCaptionButtons || RibbonDisabled)
				{
					UpdateHotButton();
					RedrawFrame();
				}
			}
		}

		/// <exclude/>
		protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
		{
			// Only size changes on a bordered form are corrected here, and only when the private
			// Form fields were found by reflection.
			if (!HasBorder || (specified & BoundsSpecified.Size) == 0 || !ReflectionOk)
			{
				base.SetBoundsCore(x, y, width, height, specified);
				return;
			}

			// The window state and frame are measured before the size math below, so the frame
			// widths match the state the window is in now.
			UpdateWindowState();
			CalcClientAndNonClientSizes(true, false);
			// While a pending bounds override is active, the size computed in WmWindowPosChanged
			// takes priority over the caller's size.
			if (BoundsOverride)
			{
				width = _pendingBounds.Width;
				height = _pendingBounds.Height;
				DpiScaleLevel = true;
			}

			base.SetBoundsCore(x, y, width, height, specified);

			// The private client size fields are written directly, because the base class would
			// work them out from the system frame and not from the custom one. For example, a
			// width of 800 with 8-pixel sides gives a client width of 784.
			width -= _sideFrameWidth * 2;
			height -= (_topFrameHeight + _bottomFrameHeight);

			_clientWidthFI.SetValue(this, width);
			_clientHeightFI.SetValue(this, height);

			// ClientSizeChanged is raised by hand because the client fields were written directly.
			// The caller set an outer size, so ClientSizeSet is cleared.
			OnClientSizeChanged(EventArgs.Empty);
			ClientSizeSet = false;
		}

		/// <exclude/>
		protected override void SetClientSizeCore(int x, int y)
		{
			if (!HasBorder || !ReflectionOk)
			{
				base.SetClientSizeCore(x, y);
				return;
			}

			UpdateWindowState();
			CalcClientAndNonClientSizes(true, false);

			// The outer size is the requested client size plus the custom frame. For example, a
			// 600x400 client with 8-pixel sides, a 30 top and an 8 bottom gives 616x438.
			int outerWidth = x + _sideFrameWidth * 2;
			int outerHeight = y + _topFrameHeight + _bottomFrameHeight;
			// The position is passed through unchanged and only the size is marked as specified.
			base.SetBoundsCore(Left, Top, outerWidth, outerHeight, BoundsSpecified.Size);

			_clientWidthFI.SetValue(this, x);
			_clientHeightFI.SetValue(this, y);

			OnClientSizeChanged(EventArgs.Empty);
			// Marks the client size as explicit, so CalcNonClientBounds later resizes the window
			// to keep it when the frame thickness changes.
			ClientSizeSet = true;
		}

		/// <exclude/>
		protected override void ScaleControl(SizeF factor, BoundsSpecified specified)
		{
			if (!DesignMode && HasBorder)
			{
				// On glass or the Custom style, the frame is remeasured before scaling, so scaling
				// works from current frame sizes.
				if (GlassFrameActive || IsCustomVisualStyle)
				{
					CalcNonClientBounds(true);
				}
			}
			// Base scaling resets ClientSizeSet through SetBoundsCore, so the flag is saved and
			// restored around it.
			bool skipScale = ClientSizeSet;
			base.ScaleControl(factor, specified);
			ClientSizeSet = skipScale;
		}

		/// <exclude/>
		public override Size GetPreferredSize(Size proposedSize)
		{
			AppMenuNavigator dummyDesigner;
			// A first child AppMenuNavigator with ParentAutoSize set fixes the preferred size at
			// 300 by 300 and skips the ribbon and status bar adjustments.
			if (Controls.Count > 0)
			{
				dummyDesigner = Controls[0] as AppMenuNavigator;
				if (dummyDesigner != null && dummyDesigner.ParentAutoSize)
				{
					return new Size(300, 300);
				}
			}

			Size result = base.GetPreferredSize(proposedSize);

			if (HasRibbon)
			{
				// A ribbon changes the preferred height by the frame border width minus the tab
				// height; a status bar changes it by the top corner radius minus the bottom corner
				// radius.
				result.Height += RibbonThemeResources.FrameBorderWidth - RibbonThemeResources.TabHeight;
			}
			if (HasStatusBar)
			{
				result.Height += RibbonThemeResources.TopCornerRadius - RibbonThemeResources.BottomCornerRadius;
			}

			return result;
		}

		/// <exclude/>
		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			HandledMouseEventArgs handledArgs = e as HandledMouseEventArgs;

			// The wheel switches ribbon tabs only when no popup is open and no earlier handler set
			// Handled.
			if (PopupWindow.ActivePopup == null && _ribbonKernel is C1Ribbon)
			{
				if (handledArgs == null || !handledArgs.Handled)
				{
					C1Ribbon ribbon = (C1Ribbon)_ribbonKernel;
					Control control = DpiHelper.GetDeepActiveControl(this);
					// A focused text box hosted directly in the ribbon keeps the wheel: the event
					// is marked handled and no tab changes.
					if (control is TextBox && ribbon == control.Parent)
					{
						if (handledArgs != null)
						{
							handledArgs.Handled = true;
						}
						return;
					}

					if (ribbon.Visible && !ribbon.HideTabHeaderRow)
					{
						if (RectangleToScreen(((Control)ribbon).Bounds).Contains(Cursor.Position))
						{
							ribbon.CloseKeyTips();
							// A negative delta (wheel turned toward the user, such as -120) passes
							// true to NavigateTab; a positive delta passes false.
							ribbon.NavigateTab((e.Delta < 0), false);
							if (handledArgs != null)
							{
								handledArgs.Handled = true;
							}
						}
					}
				}
			}
		}
		#endregion

		private void OnStylesChanged()
		{
			// Unsubscribes the current style and disposes it if this form owns it, leaving _style
			// null so the RibbonStyle getter falls back to the shared instance.
			if (_style != null)
			{
				_style.StyleChanged -= new EventHandler(OnStyloChanged);
				if (OwnsStyle)
				{
					OwnsStyle = false;
					_style.Dispose();
				}
				_style = null;
			}
		}

		internal void SetVisualStyleCore(VisualStyle value, bool persist)
		{
			// The previous style is noted first, because the frame changes depend on whether
			// Custom is being entered or left.
			bool wasCustom = _visualStyle == VisualStyle.Custom;
			_visualStyle = value;

			Color newColor;
			if (value == VisualStyle.Custom)
			{
				newColor = DpiHelper.EnsureOpaque(RibbonStyle.ColorSet[StyleColor.FormBackground]);
				if (!wasCustom)
				{
					// Entering Custom turns the custom frame on. A hidden form that already has a
					// handle is recreated when it is next shown.
					CustomFrame = true;
					if (!VisibleState && IsHandleCreated)
					{
						RecreateOnVisible = true;
					}
				}
				else if (_doubleBuffer.TimerExpired)
				{
					_doubleBuffer.CreateBackgroundImage(WindowActive);
				}
			}
			else
			{
				newColor = RibbonThemeResources.FormBackgroundColor(value);

				if (wasCustom)
				{
					CustomFrame = false;
					if (!VisibleState)
					{
						// Leaving Custom turns the custom frame off. A hidden form is recreated on
						// show only if it has been visible before.
						RecreateOnVisible = WasVisible;
					}
				}
			}

			// A background color that the user did not set follows the style. A user-set one is
			// replaced only when persist is true, and in the designer that change is wrapped in
			// component change notifications.
			if (!BackColorSet)
			{
				base.BackColor = newColor;
			}
			else if (persist)
			{
				IDesignerHost host = null;
				IComponentChangeService csrv = null;
				PropertyDescriptor prop = null;
				if (DesignMode)
				{
					if (Site != null)
					{
						host = (IDesignerHost)Site.GetService(typeof(IDesignerHost));
					}
					if (host != null)
					{
						csrv = (IComponentChangeService)host.GetService(typeof(IComponentChangeService));
					}
				}

				if (csrv != null)
				{
					prop = TypeDescriptor.GetProperties(this).Find("BackgroundColor", false);
					csrv.OnComponentChanging(this, prop);
				}

				base.BackColor = newColor;
				BackColorSet = false;

				if (csrv != null)
				{
					csrv.OnComponentChanged(this, prop, null, null);
				}
			}

			if (_mdiClient != null)
			{
				// The new style is passed down to each C1RibbonForm MDI child whose style differs.
				foreach (Form child in MdiChildren)
				{
					C1RibbonForm childForm = child as C1RibbonForm;
					if (childForm != null && childForm.VisualStyle != value)
					{
						childForm.SetVisualStyleCore(value, persist);
					}
				}
			}

			if (_statusKernel != null)
			{
				_statusKernel.ApplyVisualStyle(_visualStyle);
			}

			if (_ribbonKernel != null)
			{
				_ribbonKernel.ApplyVisualStyle(_visualStyle);
				// On glass the frame depends on the ribbon's style, so it is remeasured after the
				// ribbon gets the new style.
				if (GlassFrameActive && WindowState != FormWindowState.Minimized)
				{
					CalcNonClientBounds(true);
				}
			}

			RedrawFrame();
			// The frame is redrawn before the event is raised and before the style is pushed to
			// child controls.
			OnVisualStyleChanged(EventArgs.Empty);
		}

		private void RecreateOuterForm()
		{
			// Refreshing stops nested calls, because UpdateFrame and style resets below can raise
			// theme messages that lead back here.
			if (Refreshing)
			{
				return;
			}
			Refreshing = true;

			RibbonUtilities.NotifyLayoutPass(20);
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(20);
				bool designMode = DesignMode;
				SynchronizationContext thisKindOfCounter = SynchronizationContext.Current;
				// The refresh runs only when RibbonThemeResources.ApplyStyle reports a change.
				if (RibbonThemeResources.ApplyStyle(false, designMode))
				{
					FormCollection fc = Application.OpenForms;

					// The list of forms with handles is taken before any form is updated. It is
					// also what is compared with Application.OpenForms afterwards.
					List<Form> handles = new List<Form>(fc.Count);
					for (int i = 0; i < fc.Count; i++)
					{
						Form form = fc[i];
						if (form.IsHandleCreated)
						{
							handles.Add(form);
						}
					}

					for (int h = 0; h < handles.Count; h++)
					{
						C1RibbonForm candidate = handles[h] as C1RibbonForm;
						// Only forms created on the same synchronization context as the caller are
						// refreshed, so no window is touched from another UI thread.
						if (candidate != null && thisKindOfCounter.Equals(candidate._myContext))
						{
							candidate.UpdateFrame();
							if (candidate._ribbonKernel != null)
							{
								candidate._ribbonKernel.ResetStyle();
							}
						}
					}

					// Forms that were open before the refresh but are missing from
					// Application.OpenForms afterwards are added back through FormCollection's
					// internal Add.
					if (!designMode && _addMI != null)
					{
						for (int i = 0; i < fc.Count; i++)
						{
							handles.Remove(fc[i]);
						}
						for (int h = 0; h < handles.Count; h++)
						{
							_addMI.Invoke(fc, new object[] { handles[h] });
						}
					}
				}
			}
			RibbonUtilities.NotifyRenderPass(20);

			Refreshing = false;
		}

		private int GetWindowNCWidth()
		{
			int width = 0;
			float f = 0f;

			// Per DPI row, an offset is chosen from the style, the tab-header setting, IsTopMost
			// and the window state. It is added to the title bar height. Row0 works in whole
			// pixels; the other rows convert a fractional logical value with ToDeviceFloat. A DPI
			// level outside these rows adds 0.
			C1Ribbon c1Ribbon = (C1Ribbon)_ribbonKernel;

			switch (DpiHelper.CurrentDpiLevel)
			{
				case RowKind.Row0:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							width = _ribbonKernel.IsTopMost ? 0 : -2;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							width = c1Ribbon.HideTabHeaderRow ? 1 : 26;
							if (!_ribbonKernel.IsTopMost)
							{
								width -= 2;
							}
						}
						else
						{
							width = _ribbonKernel.IsTopMost ? 2 : -1;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						if (IsSizable || DpiHelper.HasPaddedBorder)
						{
							width += RibbonThemeResources.BottomCornerRadius - 4;
						}
						else
						{
							width--;
						}
					}
					else if (IsSizable || DpiHelper.HasPaddedBorder)
					{
						// For example, in Row0 with the Office 2010 style, a visible tab header, a
						// topmost ribbon, a sizable Normal form and a BottomCornerRadius of 8, the
						// offset is 26 + 8 - 8 = 26.
						width += RibbonThemeResources.BottomCornerRadius - 8;
					}
					else
					{
						width -= 4;
					}
					break;

				case RowKind.Row1:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 0f : -2.4f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 0.8f : 24f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2.4f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 1.6f : -1.6f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 3.2f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;

				case RowKind.Row2:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 1.5f : -0.5f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 2f : 26f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 2.67f : 0f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 2.67f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;

				case RowKind.Row3:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 1.143f : -1.143f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 1.714f : 25.143f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2.286f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 2.857f : -0.5714f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 2.286f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;

				case RowKind.Row4:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 1f : -1f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 1.5f : 25.5f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 2.5f : -0.5f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 2f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;

				case RowKind.Row5:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 1.6f : -0.4f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 2f : 26f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 2.8f : 0f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 1.6f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;

				case RowKind.Row6:
					if (HasRibbon)
					{
						if (_visualStyle == VisualStyle.Windows7)
						{
							f = _ribbonKernel.IsTopMost ? 1.33f : -0.67f;
						}
						else if (RibbonUtilities.IsOffice2010Style(_visualStyle))
						{
							f = c1Ribbon.HideTabHeaderRow ? 1.67f : 25.33f;
							if (!_ribbonKernel.IsTopMost)
							{
								f -= 2f;
							}
						}
						else
						{
							f = _ribbonKernel.IsTopMost ? 2.67f : -0.33f;
						}
					}
					if (CurrentWindowState == FormWindowState.Maximized)
					{
						f += 1.33f;
					}
					width = DpiHelper.ToDeviceFloat(f);
					break;
			}

			return DpiHelper.GetTitleBarHeight(this) + width;
		}

		private static void ApplyAmbientVisualStyle(Control control)
		{
			// Walks the whole control tree: each child is checked, then its own children, whatever
			// the result of the check.
			foreach (object child in control.Controls)
			{
				ApplyAmbientVisualStyleToControl((Control)child);
			}
		}

		private static void ApplyAmbientVisualStyleToControl(Control control)
		{
			Type type = control.GetType();
			if (type.GetProperty("VisualStyle") != null)
			{
				// Only controls that have a VisualStyle property and whose
				// ShouldSerializeVisualStyle returns false get OnAmbientChangedVisualStyle. These
				// are controls left at their default style.
				MethodInfo method = type.GetMethod("ShouldSerializeVisualStyle", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic);
				if (method != null && method.ReturnType == typeof(bool) && !(bool)method.Invoke(control, null))
				{
					method = type.GetMethod("OnAmbientChangedVisualStyle", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic);
					if (method != null)
					{
						method.Invoke(control, null);
					}
				}
			}
			ApplyAmbientVisualStyle(control);
		}
		#endregion

		private void HandleSystemMenuClick()
		{
			// For example, a second click 3,000,000 ticks after the first is 300 ms later. With a
			// 500 ms double-click time and the first point inside the double-click box around the
			// second, the window is closed.
			long ticksAtNow = DateTime.UtcNow.Ticks;
			Point pointAtNow = MousePosition;

			// Ticks are 100 ns, so dividing by 10000 gives milliseconds. Two system-menu clicks
			// within the double-click time and size close the window.
			if ((ticksAtNow - _ticksAtNcMouseDown) / 10000L <= SystemInformation.DoubleClickTime)
			{
				Size size = SystemInformation.DoubleClickSize;
				Rectangle boundingBox = new Rectangle(pointAtNow.X - (size.Width / 2), pointAtNow.Y - (size.Height / 2), size.Width, size.Height);
				if (boundingBox.Contains(_pointAtNcMouseDown))
				{
					// The stored time is reset, so a third click starts a new pair instead of
					// closing again.
					_ticksAtNcMouseDown = 0;
					Win32.PostMessage(Handle, WM_SYSCOMMAND, new IntPtr(SC_CLOSE), IntPtr.Zero);
					return;
				}
			}

			_ticksAtNcMouseDown = ticksAtNow;
			_pointAtNcMouseDown = pointAtNow;
		}

		private void PressButton(FormButtonStyle whichButton)
		{
			// Commands are posted rather than sent, so they run after the current message has been
			// handled.
			Point p = MousePosition;
			// The cursor is packed as lParam with y in the high word and x in the low word.
			IntPtr lParam = new IntPtr(p.Y << 16 | p.X);

			switch (whichButton)
			{
				case FormButtonStyle.Help:

					Win32.PostMessage(Handle, WM_SYSCOMMAND, new IntPtr(SC_CONTEXTHELP), lParam);
					break;

				case FormButtonStyle.Minimize:

					// Minimize and Maximize toggle: if the window is already in that state, the
					// command becomes SC_RESTORE.
					Win32.PostMessage(Handle, WM_SYSCOMMAND, new IntPtr(CurrentWindowState == FormWindowState.Minimized ? SC_RESTORE : SC_MINIMIZE), lParam);
					break;

				case FormButtonStyle.Maximize:

					Win32.PostMessage(Handle, WM_SYSCOMMAND, new IntPtr(CurrentWindowState == FormWindowState.Maximized ? SC_RESTORE : SC_MAXIMIZE), lParam);
					break;

				case FormButtonStyle.Close:

					Win32.PostMessage(Handle, WM_SYSCOMMAND, new IntPtr(SC_CLOSE), lParam);
					break;
			}
		}

		private void CalcNcRTL()
		{
			// Rereads the window, rebuilds the region and asks the ribbon and status bar to relay
			// out for the new direction.
			ChangeBounds(Handle);
			WmGimmeZeRgn(true);

			if (HasRibbon)
			{
				((RibbonHost)_ribbonKernel).UpdateLayoutDirection();
			}
			if (HasStatusBar)
			{
				((RibbonHost)_statusKernel).UpdateLayoutDirection();
			}
		}

		private void UpdateWindowState()
		{
			// With a handle, the state comes from the real window through ChangeBounds. Without
			// one, the WindowState property is used.
			if (IsHandleCreated)
			{
				ChangeBounds(Handle);
				return;
			}
			_actualWindowState = WindowState;
		}

		private bool ChangeBounds(IntPtr hwnd)
		{
			bool lazyMetrics = false;
			Win32.WINDOWINFO wi = Win32.WINDOWINFO.CreateInitialized();
			// One GetWindowInfo call gives the styles, the active status and both rectangles that
			// everything below uses.
			Win32.GetWindowInfo(hwnd, ref wi);

			FormWindowState oldActualWindowState = CurrentWindowState;
			FormBorderStyle oldActualBorderStyle = _actualBorderStyle;
			bool oldIsActive = WindowActive;

			// The frame counts as right-to-left only when the window is mirrored and RightToLeft
			// is Yes.
			RightToLeftFrame = (wi.dwExStyle & WS_EX_LAYOUTRTL) != 0 && RightToLeft == RightToLeft.Yes;

			FormWindowState lastWS = _actualWindowState;

			_actualWindowState = FormWindowState.Normal;

			// The maximize bit is tested before the minimize bit. With neither set, the state is
			// Normal.
			if ((wi.dwStyle & WS_MAXIMIZE) == WS_MAXIMIZE)
			{
				_actualWindowState = FormWindowState.Maximized;
			}
			else if ((wi.dwStyle & WS_MINIMIZE) == WS_MINIMIZE)
			{
				_actualWindowState = FormWindowState.Minimized;
			}

			// Dragging a maximized window back to Normal drops the saved restore location, so the
			// window is not moved back to it when the drag ends.
			if (_inSizeMove &&
				lastWS == FormWindowState.Maximized &&
				_actualWindowState == FormWindowState.Normal)
			{
				_restoredDuringSizeMove = true;
				BoundsSpecified specified = (BoundsSpecified)_restoredWindowBoundsSpecifiedFI.GetValue(this);
				specified &= ~BoundsSpecified.Location;
				_restoredWindowBoundsSpecifiedFI.SetValue(this, specified);
			}

			// Border style and active look are read each time, so a style change made through base
			// properties is picked up here.
			_actualBorderStyle = FormBorderStyle;

			if (!ForceActive)
			{
				// ForceActive keeps the current active look even when the window itself is
				// inactive.
				WindowActive = wi.dwWindowStatus == 1;
			}

			_windowRect = wi.rcWindow.ToRectangle();
			_clientRect = wi.rcClient.ToRectangle();

			// The non-short-circuit | makes every button refresh its layout.
			bool invalidate = lazyMetrics | _helpBtn.UpdateLayout(_windowRect) |
				_minimizeBtn.UpdateLayout(_windowRect) | _maximizeBtn.UpdateLayout(_windowRect) | _closeBtn.UpdateLayout(_windowRect);
			// The ribbon gets new button flags only when one of the buttons changed layout.
			if (invalidate && _ribbonKernel != null)
			{
				_ribbonKernel.ApplyDisplayFlags(_helpBtn.IsVisible, _minimizeBtn.IsVisible, _minimizeBtn.IsEnabled, _maximizeBtn.IsVisible, _maximizeBtn.IsEnabled, _closeBtn.IsVisible, _closeBtn.IsEnabled);
			}

			bool invalidate1 = invalidate | _icon.UpdateLayout(_windowRect);

			_text.Layout(_windowRect);
			// The ribbon is told about state, border or activation only when one of them changed,
			// and the background image is rebuilt with it.
			if (_ribbonKernel != null)
			{
				if (_actualWindowState != oldActualWindowState || _actualBorderStyle != oldActualBorderStyle || WindowActive != oldIsActive)
				{
					_ribbonKernel.ApplyWindowMode(_actualWindowState, _actualBorderStyle, WindowActive);
					WmGimmeZeBitMapS();
				}
			}
			return invalidate1;
		}

		private void RedrawFrame()
		{
			if (IsHandleCreated && VisibleState)
			{
				// RDW_FRAME makes the system send WM_NCPAINT, so the frame is repainted through
				// WmNCPaint.
				Win32.RedrawWindow(Handle, IntPtr.Zero, IntPtr.Zero, RDW_INVALIDATE | RDW_FRAME);
			}
		}

		private void UpdateFrame()
		{
			if (HasBorder)
			{
				if (!IsHandleCreated || !VisibleState)
				{
					// Without a handle or while hidden, the request is kept in LayoutPending;
					// OnVisibleChanged applies it when the form is shown.
					LayoutPending = true;
					return;
				}
				LayoutPending = false;
				// SWP_FRAMECHANGED makes the system send WM_NCCALCSIZE again without moving or
				// resizing, so the cached frame sizes take effect.
				Win32.SetWindowPos(Handle, IntPtr.Zero, 0, 0, 0, 0, SWP_NOSIZE | SWP_NOMOVE | SWP_NOZORDER | SWP_FRAMECHANGED);
				if (RibbonDisabled && !GlassFrameActive)
				{
					_ribbonKernel.Redraw();
				}
			}
		}

		private void WmGimmeZeRgn(bool force)
		{
			RibbonUtilities.NotifyLayoutPass(21);
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(21);

				// The current region is kept so it can be disposed once it has been replaced or
				// removed.
				Region region = Region;
				// The custom region is cleared when the form is maximized after being shown, when
				// it has no border, or when the glass frame draws the outline; otherwise a region
				// is rebuilt below.
				bool clearPl = (CurrentWindowState == FormWindowState.Maximized && GetStateFlag(_cbShown)) || !HasBorder || GlassFrameActive || CustomGlassFrame;
				if (clearPl || force)
				{
					// Invalidates the existing cache.
					RegionChanging = true;
					// Setting the cached size to -1 makes the next non-cleared pass rebuild the
					// region even if the window size has not changed.
					_oldFormWidth = -1;
					_oldFormHeight = -1;
					CustomRegion = false;

					Region = null;
					if (region != null)
					{
						region.Dispose();
					}
					RegionChanging = false;
				}

				if (!clearPl)
				{
					int frameWidth = _windowRect.Width;
					int frameHeight = _windowRect.Height;

					if (CustomFrame)
					{
						if (!CustomRegion ||
							_oldFormWidth != frameWidth ||
							_oldFormHeight != frameHeight)
						{
							_oldFormWidth = frameWidth;
							_oldFormHeight = frameHeight;

							CustomRegion = true;
							// A custom frame uses a plain rectangle the size of the window.
							Region newRegion = new Region(new Rectangle(0, 0, frameWidth, frameHeight));
							if (RightToLeftFrame)
							{
								// In a right-to-left frame the region is shifted left, by 9 pixels
								// for a non-top-level form and by 1 otherwise, so it lines up with
								// the mirrored window.
								newRegion.Translate(!TopLevel ? -9 : -1, 0);
							}
							Region = newRegion;
							// The old region is disposed only after the new one is assigned, so
							// Region never points at a disposed object.
							if (region != null)
							{
								region.Dispose();
							}
						}
					}
					else
					{
						bool withoutStatusBar = !HasStatusBar || CurrentWindowState == FormWindowState.Minimized;
						// The region is rebuilt only when the size, the status bar choice or the
						// region kind changes, which keeps repeated resize messages cheap.
						if (_oldFormWidth != frameWidth || _oldFormHeight != frameHeight || RegionWithoutStatusBar != withoutStatusBar || CustomRegion)
						{
							_oldFormWidth = frameWidth;
							_oldFormHeight = frameHeight;
							RegionWithoutStatusBar = withoutStatusBar;
							CustomRegion = false;

							// Other frames use the theme's rounded region, built with or without
							// the status-bar corners and mirrored for a right-to-left frame.
							Region = RibbonThemeResources.CreateFormRegion(frameWidth, frameHeight, withoutStatusBar, RightToLeftFrame);

							if (region != null)
							{
								region.Dispose();
							}
						}
					}
				}
			}
			RibbonUtilities.NotifyRenderPass(21);
		}

		/// <summary>
		/// LayoutInProgress guards against re-entry, because SetBoundsCore below can raise messages
		/// that call back into this method.
		/// </summary>
		private void CalcNonClientBounds(bool skipFrameExtension)
		{
			if (!LayoutInProgress && HasBorder)
			{
				LayoutInProgress = true;
				// Without an explicit client size, or while minimized, the frame is remeasured and
				// the outer size is left as it is.
				if (!ClientSizeSet || _actualWindowState == FormWindowState.Minimized)
				{
					CalcClientAndNonClientSizes(skipFrameExtension, false);
				}
				else
				{
					// When the client size was set explicitly, the outer bounds grow or shrink by
					// the change in frame thickness so the client area keeps its size. For
					// example, a top frame going from 30 to 8 with an unchanged bottom makes the
					// window 22 pixels shorter.
					int oldHeight = _topFrameHeight + _bottomFrameHeight;
					int oldWidth = _sideFrameWidth * 2;
					CalcClientAndNonClientSizes(skipFrameExtension, false);
					int newHeight = _topFrameHeight + _bottomFrameHeight;
					int newWidth = _sideFrameWidth * 2;
					if (oldHeight != newHeight || oldWidth != newWidth)
					{
						Rectangle bounds = Bounds;
						bounds.Height += newHeight - oldHeight;
						bounds.Width += newWidth - oldWidth;
						SetBoundsCore(bounds.X, bounds.Y, bounds.Width, bounds.Height, BoundsSpecified.Size);
						// SetBoundsCore clears ClientSizeSet, so it is set again here to keep the
						// explicit client size in force.
						ClientSizeSet = true;
					}
				}
				LayoutInProgress = false;
			}
		}

		internal int GetCaptionInset()
		{
			// Uses the same border rules as the Custom branch of CalcClientAndNonClientSizes: 1
			// when minimized, 4 for a non-top-level form, and the corner radius with style
			// corrections when maximized.
			int inset = 0;
			if (_actualWindowState == FormWindowState.Minimized)
			{
				inset = 1;
			}
			else if (!TopLevel)
			{
				inset = 4;
			}

			if (_actualWindowState == FormWindowState.Maximized)
			{
				inset = RibbonThemeResources.BottomCornerRadius;
				// For example, a maximized non-sizable Windows 7 style form without padded borders
				// gets BottomCornerRadius - 5.
				if (RibbonThemeResources.IsWindows7Style && !IsSizable && !DpiHelper.HasPaddedBorder)
				{
					inset -= 5;
				}
				else if (RibbonThemeResources.IsOffice2010Style)
				{
					inset += 4;
				}
			}
			return inset;
		}

		/// <summary>
		/// Computes the top, bottom and side frame thickness for the current style and window
		/// state. With phantomOnly it measures the Normal state only and stores the result in
		/// _restoredNc* without touching the live frame fields.
		/// </summary>
		private void CalcClientAndNonClientSizes(bool skipFrameExtension, bool phantomOnly)
		{
			// The branches are tried in this order: Custom style, glass frame, MDI caption frame,
			// then the themed bitmap frame. The first one that applies sets the three sizes.
			int ncHeight = 0;
			int bottomHeight = 0;
			int sideWidth = 0;
			FrameCalculated = true;
			// In phantom mode the Normal state is measured whatever the real state is, so restore
			// bounds can be compared with the bounds last recorded for Normal.
			FormWindowState state = !phantomOnly ? CurrentWindowState : FormWindowState.Normal;

			// A borderless or maximized MDI child has no custom frame at all.
			if (!HasBorder)
			{
				_topFrameHeight = 0;
				_bottomFrameHeight = 0;
				_sideFrameWidth = 0;
				return;
			}

			if (IsCustomVisualStyle)
			{
				bool minimized = state == FormWindowState.Minimized;
				if (!HasRibbon || minimized)
				{
					// A Custom style form shows its own title strip only when no ribbon is shown
					// or it is minimized. Otherwise the ribbon covers the caption.
					ncHeight = RibbonStyle.ConstSet[StyleConst.FormTitleHeight];
				}

				// In the custom style, the border is 1 pixel when minimized, 4 pixels for an MDI
				// child, and 0 for a normal top-level form.
				int barPart = 0;
				if (minimized)
				{
					barPart = 1;
				}
				else if (!TopLevel)
				{
					barPart = 4;
				}

				if (phantomOnly)
				{
					_restoredNcWidth = barPart;
					_restoredNcHeight = barPart + ncHeight;
					return;
				}

				int menutStripOffset = 0;
				if (state == FormWindowState.Maximized)
				{
					barPart = RibbonThemeResources.BottomCornerRadius;
					if (RibbonThemeResources.IsWindows7Style && !IsSizable && !DpiHelper.HasPaddedBorder)
					{
						barPart -= 5;
					}
					else if (RibbonThemeResources.IsOffice2010Style)
					{
						barPart += 4;
					}

					if (HasRibbon)
					{
						// A maximized Custom form with a ribbon gets one extra bottom pixel.
						menutStripOffset = 1;
					}
				}

				// Only the Normal state records _normalNc*; OnVisibleChanged later compares these
				// values with the phantom values.
				if (state == FormWindowState.Normal)
				{
					_normalNcWidth = barPart;
					_normalNcHeight = barPart + ncHeight;
				}

				_topFrameHeight = barPart + ncHeight;
				_bottomFrameHeight = barPart + menutStripOffset;
				_sideFrameWidth = barPart;
				return;
			}

			if (GlassFrameActive)
			{
				// With a sizable or padded border the glass frame uses the theme corner radius;
				// otherwise it uses a fixed 3-pixel border.
				int frameWidth = IsSizable || DpiHelper.HasPaddedBorder ? RibbonThemeResources.BottomCornerRadius : 3;
				bottomHeight = frameWidth;
				sideWidth = frameWidth;

				// With no ribbon, or when minimized, a caption strip is reserved in the frame.
				// When a ribbon is shown the top frame is 0, because the ribbon draws the caption
				// inside the client area.
				if (!HasRibbon || state == FormWindowState.Minimized)
				{
					// For example, with a TabHeight of 30 and a sizable frame of radius 8, the
					// caption strip is 30 - 8 + 8 = 30 pixels.
					ncHeight = RibbonThemeResources.TabHeight - RibbonThemeResources.BottomCornerRadius + frameWidth;

					if (_actualBorderStyle == FormBorderStyle.FixedToolWindow || _actualBorderStyle == FormBorderStyle.SizableToolWindow)
					{
						// Tool windows get a 4-pixel shorter caption only before Windows 8.
						if (!DpiHelper.IsWindows8OrLater)
						{
							ncHeight -= 4;
						}
					}

					if (!skipFrameExtension)
					{
						// An extension of 0 removes any glass extension into the client area while
						// the form draws its own caption strip.
						DpiHelper.ExtendFrameIntoClient(this, 0);
					}
				}
				else
				{
					switch (state)
					{
						case FormWindowState.Normal:

							ncHeight = 0;
							break;

						case FormWindowState.Maximized:

							ncHeight = 0;
							// A maximized glass form with a ribbon gets one extra bottom pixel.
							bottomHeight++;
							break;
					}

					if (!phantomOnly)
					{
						// With a ribbon, the glass is extended into the client area by
						// GetWindowNCWidth, except in phantom measurement.
						DpiHelper.ExtendFrameIntoClient(this, GetWindowNCWidth());
					}
				}
			}
			else if (NeedsMdiCaptionFrame)
			{
				// The MDI caption frame uses a fixed 4-pixel border, plus a 26-pixel caption,
				// scaled for DPI, when no ribbon covers it.
				ncHeight = 4;
				if (!HasRibbon || state == FormWindowState.Minimized)
				{
					ncHeight += DpiHelper.ToDevice(26);
				}

				if (state == FormWindowState.Minimized)
				{
					bottomHeight = 0;
				}
				else if (HasStatusBar)
				{
					bottomHeight = 2;
				}
				else
				{
					bottomHeight = 4;
				}
				sideWidth = 4;
			}
			else
			{
				// Themed frames use the bottom corner radius as the side width in every state;
				// each state then sets the top and bottom.
				sideWidth = RibbonThemeResources.BottomCornerRadius;

				switch (state)
				{
					case FormWindowState.Normal:
						ncHeight = RibbonThemeResources.FrameBorderWidth;
						if (!HasRibbon)
						{
							// Without a ribbon, the caption grows by the DPI-scaled difference
							// between TabHeight and FrameBorderWidth, while FrameBorderWidth
							// itself is added unscaled.
							ncHeight += DpiHelper.ToDevice(RibbonThemeResources.TabHeight - RibbonThemeResources.FrameBorderWidth);
						}
						// With a status bar, the bottom edge uses the top corner radius instead of
						// the bottom corner radius.
						bottomHeight = HasStatusBar ? RibbonThemeResources.TopCornerRadius : RibbonThemeResources.BottomCornerRadius;
						break;

					case FormWindowState.Maximized:
						ncHeight = RibbonThemeResources.FrameBorderWidth;
						if (HasRibbon)
						{
							bottomHeight = RibbonThemeResources.BottomCornerRadius + 1;
						}
						else
						{
							ncHeight += DpiHelper.ToDevice(RibbonThemeResources.TabHeight - RibbonThemeResources.FrameBorderWidth);
							bottomHeight = RibbonThemeResources.BottomCornerRadius;
						}

						if (RibbonThemeResources.IsOffice2010Style)
						{
							// Maximized Office 2010 frames add a padded border of 4 pixels scaled
							// for DPI. MDI children take 2 pixels off the top instead of adding
							// the padding.
							int paddedBorder = DpiHelper.ToDevice(4);
							sideWidth += paddedBorder;
							bottomHeight += paddedBorder;
							if (IsMdiChild)
							{
								ncHeight -= 2;
							}
							else
							{
								ncHeight += paddedBorder;
							}
						}
						else if (!IsSizable)
						{
							// A maximized non-sizable form has each frame edge one pixel thinner.
							sideWidth--;
							bottomHeight--;
							ncHeight--;
						}
						else if (IsMdiChild && !VisualStyleInformation.IsEnabledByUser)
						{
							ncHeight--;
						}
						break;

					case FormWindowState.Minimized:
						ncHeight = DpiHelper.ToDevice(RibbonThemeResources.TabHeight - RibbonThemeResources.FrameBorderWidth) + RibbonThemeResources.FrameBorderWidth;
						bottomHeight = RibbonThemeResources.TopCornerRadius;
						break;
				}
			}

			if (phantomOnly)
			{
				// Both sides count, so the width is twice the side frame. For example, sides of 4
				// give 8.
				_restoredNcWidth = sideWidth * 2;
				_restoredNcHeight = ncHeight + bottomHeight;
				return;
			}

			if (state == FormWindowState.Normal)
			{
				_normalNcWidth = sideWidth * 2;
				_normalNcHeight = ncHeight + bottomHeight;
			}

			_topFrameHeight = ncHeight;
			_bottomFrameHeight = bottomHeight;
			_sideFrameWidth = sideWidth;
		}

		private void UpdateHotButton()
		{
			// The cursor is in screen coordinates, the same space as the button bounds laid out
			// from _windowRect.
			Point p = Cursor.Position;
			_hotButton = FormButtonStyle.None;

			if (HasBorder && !GlassFrameActive)
			{
				// Buttons are tested in order. The first visible one under the cursor ends the
				// search, and a disabled one leaves the hot button as None.
				if (_helpBtn.IsVisible && _helpBtn.Bounds.Contains(p.X, p.Y))
				{
					if (_helpBtn.IsEnabled)
					{
						HotButton = FormButtonStyle.Help;
					}
					return;
				}
				if (_minimizeBtn.IsVisible && _minimizeBtn.Bounds.Contains(p.X, p.Y))
				{
					if (_minimizeBtn.IsEnabled)
					{
						HotButton = FormButtonStyle.Minimize;
					}
					return;
				}
				if (_maximizeBtn.IsVisible && _maximizeBtn.Bounds.Contains(p.X, p.Y))
				{
					if (_maximizeBtn.IsEnabled)
					{
						HotButton = FormButtonStyle.Maximize;
					}
					return;
				}
				if (_closeBtn.IsVisible && _closeBtn.Bounds.Contains(p.X, p.Y) && _closeBtn.IsEnabled)
				{
					HotButton = FormButtonStyle.Close;
				}
			}
		}

		private void CalcNcButtons()
		{
			// The non-short-circuit | updates all four buttons. Only a real change in state
			// repaints the frame, through a WM_NCPAINT sent with wParam 1.
			bool changed = _helpBtn.UpdateState() | _minimizeBtn.UpdateState() | _maximizeBtn.UpdateState() | _closeBtn.UpdateState();
			if (changed && IsHandleCreated)
			{
				SetStateFlag(_cbPaintingNc, true);
				Win32.SendMessage(Handle, WM_NCPAINT, new IntPtr(1), IntPtr.Zero);
				SetStateFlag(_cbPaintingNc, false);
			}
		}

		private void DrawNonClient(IntPtr hdc)
		{
			// Nothing is drawn until the frame has been measured at least once.
			if (!FrameCalculated)
			{
				return;
			}

			RibbonUtilities.NotifyLayoutPass(22);
			lock (RibbonUtilities.SyncRoot)
			{
				RibbonUtilities.NotifyStateChange(22);

				int width = _windowRect.Width;
				int height = _windowRect.Height;
				int top = _topFrameHeight;
				int bottom = _bottomFrameHeight;
				int side = _sideFrameWidth;
				bool clipped = false;

				if (CurrentWindowState == FormWindowState.Maximized && RibbonThemeResources.IsClassicStyle)
				{
					// Classic maximized windows hang past the screen edge, so a 4-pixel band is
					// clipped from painting.
					Win32.RECT clipRect = new Win32.RECT(new Rectangle(4, 4, width - 8, height - 8));
					IntPtr clipRgn = Win32.CreateRectRgnIndirect(ref clipRect);
					Win32.SelectClipRgn(hdc, clipRgn);
					Win32.DeleteObject(clipRgn);
					clipped = true;
				}

				bool active = WindowActive;
				bool custom = IsCustomVisualStyle;
				bool drawBorder = false;
				bool minimized = false;
				ThemeImages images = null;
				if (!custom)
				{
					images = ThemeImages.ForVisualStyle(_visualStyle);
				}
				else if (_actualWindowState == FormWindowState.Minimized)
				{
					drawBorder = true;
					minimized = true;
					// A minimized Custom form's caption bitmap is 2 pixels taller than the top
					// frame.
					top += 2;
				}
				else if (!TopLevel && _actualWindowState == FormWindowState.Normal)
				{
					drawBorder = true;
				}

				if (top > 0 && width > 0)
				{
					// The caption is drawn into an off-screen premultiplied bitmap first and then
					// copied to the window DC in one BitBlt.
					Bitmap caption = new Bitmap(width, top, PixelFormat.Format32bppPArgb);
					Graphics g = Graphics.FromImage(caption);
					if (!custom && side > 0)
					{
						DpiHelper.DrawHorizontalStretch(g, images.GetImage(active ? ElementKind.Part40 : ElementKind.Part41), 0, 0, width, side);
					}
					if (ShowsCaptionButtons)
					{
						if (custom)
						{
							IBrushProvider provider = RibbonStyle.BrushSet.GetBrushProvider(StyleBrush.FormTitle);
							Rectangle rect = new Rectangle(0, 0, width, top);
							Brush brush = provider.GetBrush(rect);
							g.FillRectangle(brush, rect);
							if (provider.DisposeBrushAfterUse)
							{
								brush.Dispose();
							}
							Pen pen = new Pen(RibbonStyle.ColorSet[StyleColor.FormTitleLine]);
							g.DrawLine(pen, side, top - 1, width - side, top - 1);
							pen.Dispose();
						}
						else
						{
							DpiHelper.DrawNineSliceImage(g, images.GetImage(active ? ElementKind.Part0 : ElementKind.Part1), 0, side, width, top - side);
						}
						_icon.DrawIcon(g);
						_helpBtn.Draw(g, 0, 0);
						_minimizeBtn.Draw(g, 0, 0);
						_maximizeBtn.Draw(g, 0, 0);
						_closeBtn.Draw(g, 0, 0);
						_text.Draw(g);
					}
					g.Dispose();

					if (!drawBorder)
					{
						BlitBitmap(hdc, caption, 0, 0, width, top);
					}
					else if (minimized)
					{
						// A minimized Custom form copies the caption inset by 1 pixel and a
						// non-top-level one by 4 pixels, leaving the margin for the border
						// rectangle drawn below.
						BlitBitmapPart(hdc, caption, 1, 1, width - 2, top - 1, 1, 1);
					}
					else
					{
						BlitBitmapPart(hdc, caption, 4, 4, width - 8, top - 4, 4, 4);
					}
					caption.Dispose();
				}

				// Side and bottom edges are drawn only when both the real window and WindowState
				// are not minimized.
				if (CurrentWindowState != FormWindowState.Minimized && WindowState != FormWindowState.Minimized)
				{
					if (!custom)
					{
						if (side > 0 && height - top > 0)
						{
							Bitmap leftEdge = new Bitmap(side, height - top, PixelFormat.Format32bppPArgb);
							Bitmap rightEdge = new Bitmap(side, height - top, PixelFormat.Format32bppPArgb);
							Graphics leftGraphics = Graphics.FromImage(leftEdge);
							Graphics rightGraphics = Graphics.FromImage(rightEdge);

							int ribbonHeight = 0;
							if (HasRibbon)
							{
								// The part of each side edge next to the ribbon uses the ribbon's
								// caption-height images; the rest uses the plain edge images.
								ribbonHeight = _ribbonKernel.CaptionHeight;
								if (active)
								{
									DpiHelper.DrawVerticalStretch(leftGraphics, images.GetImage(ElementKind.Part46), 0, 0, side, ribbonHeight);
									DpiHelper.DrawVerticalStretch(rightGraphics, images.GetImage(ElementKind.Part48), 0, 0, side, ribbonHeight);
								}
								else
								{
									DpiHelper.DrawVerticalStretch(leftGraphics, images.GetImage(ElementKind.Part47), 0, 0, side, ribbonHeight);
									DpiHelper.DrawVerticalStretch(rightGraphics, images.GetImage(ElementKind.Part49), 0, 0, side, ribbonHeight);
								}
							}

							Image leftBottom;
							Image rightBottom;
							int bottomCornerHeight;
							if (HasStatusBar && CurrentWindowState != FormWindowState.Maximized)
							{
								if (active)
								{
									leftBottom = images.GetImage(ElementKind.Part50);
									rightBottom = images.GetImage(ElementKind.Part52);
								}
								else
								{
									leftBottom = images.GetImage(ElementKind.Part51);
									rightBottom = images.GetImage(ElementKind.Part53);
								}
								// The status-bar corner image is scaled for DPI, except for the
								// bottom frame part, which is already in device pixels.
								bottomCornerHeight = DpiHelper.ToDevice(leftBottom.Height - bottom) + bottom;
							}
							else
							{
								if (active)
								{
									leftBottom = images.GetImage(ElementKind.Part54);
									rightBottom = images.GetImage(ElementKind.Part56);
								}
								else
								{
									leftBottom = images.GetImage(ElementKind.Part55);
									rightBottom = images.GetImage(ElementKind.Part57);
								}
								bottomCornerHeight = leftBottom.Height;
							}

							// For example, a 600-pixel window with a 30 top, a 120 ribbon and a 10
							// bottom corner leaves 440 pixels of middle edge.
							int middleHeight = height - top - ribbonHeight - bottomCornerHeight;
							if (active)
							{
								DpiHelper.DrawVerticalStretch(leftGraphics, images.GetImage(ElementKind.Part36), 0, ribbonHeight, side, middleHeight);
								DpiHelper.DrawVerticalStretch(rightGraphics, images.GetImage(ElementKind.Part38), 0, ribbonHeight, side, middleHeight);
							}
							else
							{
								DpiHelper.DrawVerticalStretch(leftGraphics, images.GetImage(ElementKind.Part37), 0, ribbonHeight, side, middleHeight);
								DpiHelper.DrawVerticalStretch(rightGraphics, images.GetImage(ElementKind.Part39), 0, ribbonHeight, side, middleHeight);
							}
							DpiHelper.DrawVerticalStretch(leftGraphics, leftBottom, 0, height - top - bottomCornerHeight, side, bottomCornerHeight);
							DpiHelper.DrawVerticalStretch(rightGraphics, rightBottom, 0, height - top - bottomCornerHeight, side, bottomCornerHeight);
							leftGraphics.Dispose();
							rightGraphics.Dispose();

							// In a mirrored frame the edge bitmaps are flipped horizontally, so
							// the theme images face the right way.
							if (RightToLeftFrame)
							{
								leftEdge.RotateFlip(RotateFlipType.RotateNoneFlipX);
								rightEdge.RotateFlip(RotateFlipType.RotateNoneFlipX);
							}

							BlitBitmap(hdc, leftEdge, 0, top, side, height - top);
							BlitBitmap(hdc, rightEdge, width - side, top, side, height - top);
							leftEdge.Dispose();
							rightEdge.Dispose();
							// Once the side edges are drawn, the width left for the bottom edge
							// excludes both sides.
							width -= side + side;
						}

						if (bottom > 0 && width > 0)
						{
							Image bottomImage;
							if (HasStatusBar && CurrentWindowState != FormWindowState.Maximized)
							{
								bottomImage = images.GetImage(active ? ElementKind.Part44 : ElementKind.Part45);
							}
							else
							{
								bottomImage = images.GetImage(active ? ElementKind.Part42 : ElementKind.Part43);
							}
							Bitmap bottomEdge = new Bitmap(width, bottom, PixelFormat.Format32bppPArgb);
							Graphics bottomGraphics = Graphics.FromImage(bottomEdge);
							DpiHelper.DrawHorizontalStretch(bottomGraphics, bottomImage, 0, 0, width, bottom);
							bottomGraphics.Dispose();
							BlitBitmap(hdc, bottomEdge, side, height - bottom, width, bottom);
							bottomEdge.Dispose();
						}
					}

					// With a disabled ribbon, the caption buttons are drawn straight onto the
					// window DC over the ribbon area.
					if (RibbonDisabled)
					{
						Graphics g = Graphics.FromHdc(hdc);
						_helpBtn.Draw(g, 0, 0);
						_minimizeBtn.Draw(g, 0, 0);
						_maximizeBtn.Draw(g, 0, 0);
						_closeBtn.Draw(g, 0, 0);
						g.Dispose();
					}
				}

				// The Custom border is one line in the frame color. A non-minimized form then gets
				// three inner lines in the title brush color, 4 pixels in all.
				if (drawBorder)
				{
					Graphics g = Graphics.FromHdc(hdc);
					Pen pen = new Pen(GetFrameColor(WindowActive));
					Rectangle rect = new Rectangle(0, 0, _windowRect.Width - 1, _windowRect.Height - 1);
					g.DrawRectangle(pen, rect);
					if (!minimized)
					{
						IBrushProvider provider = RibbonStyle.BrushSet.GetBrushProvider(StyleBrush.FormTitle);
						pen.Color = provider.GetBrushColor();
						rect.Inflate(-1, -1);
						g.DrawRectangle(pen, rect);
						rect.Inflate(-1, -1);
						g.DrawRectangle(pen, rect);
						rect.Inflate(-1, -1);
						g.DrawRectangle(pen, rect);
					}
					pen.Dispose();
					g.Dispose();
				}

				if (clipped)
				{
					// Clears the clip region set for classic maximized frames, so later drawing on
					// this DC is not clipped.
					Win32.SelectClipRgn(hdc, IntPtr.Zero);
				}
			}
			RibbonUtilities.NotifyRenderPass(22);
		}

		private static void BlitBitmap(IntPtr hdc, Bitmap bitmap, int x, int y, int width, int height)
		{
			IntPtr hMemoryDC = Win32.CreateCompatibleDC(hdc);
			// The bitmap is converted to an HBITMAP with a light gray background. The HBITMAP
			// selected out of the memory DC afterwards is the converted one, and it is deleted.
			IntPtr hPreviousBitmap = Win32.SelectObject(hMemoryDC, bitmap.GetHbitmap(Color.LightGray));
			Win32.BitBlt(hdc, x, y, width, height, hMemoryDC, 0, 0, SRCCOPY);
			Win32.DeleteObject(Win32.SelectObject(hMemoryDC, hPreviousBitmap));
			Win32.DeleteDC(hMemoryDC);
		}

		private static void BlitBitmapPart(IntPtr hdc, Bitmap bitmap, int x, int y, int width, int height, int srcX, int srcY)
		{
			IntPtr hMemoryDC = Win32.CreateCompatibleDC(hdc);
			// Same as BlitBitmap, except copying starts at srcX, srcY in the bitmap.
			IntPtr hPreviousBitmap = Win32.SelectObject(hMemoryDC, bitmap.GetHbitmap(Color.LightGray));
			Win32.BitBlt(hdc, x, y, width, height, hMemoryDC, srcX, srcY, SRCCOPY);
			Win32.DeleteObject(Win32.SelectObject(hMemoryDC, hPreviousBitmap));
			Win32.DeleteDC(hMemoryDC);
		}

		#region Windows Forms Messages

		/// <exclude/>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.UnmanagedCode)]
		protected override void WndProc(ref Message m)
		{
			// Each handler decides for itself whether and when base.WndProc runs. The two
			// button-down messages close the ribbon's key tips before anything else.
			switch (m.Msg)
			{
				case WM_ENTERSIZEMOVE:
					WmEnterSizeMove(ref m);
					break;

				case WM_EXITSIZEMOVE:
					WmExitSizeMove(ref m);
					break;

				case WM_LBUTTONDOWN:
					RefreshRibbonLayout();
					base.WndProc(ref m);
					break;

				case WM_MDIACTIVATE:
					WmMdiActivate(ref m);
					break;

				case WM_SETTINGCHANGE:
					WmSettingChange(ref m);
					break;

				case WM_THEMECHANGED:
				case WM_DWMCOMPOSITIONCHANGED:
					WmThemeChanged(ref m);
					break;

				case WM_WINDOWPOSCHANGED:
					WmWindowPosChanged(ref m);
					break;

				case WM_NCACTIVATE:
					WmNCActivate(ref m);
					break;

				case WM_ACTIVATEAPP:
					WmActivateApp(ref m);
					break;

				case WM_SETTEXT:
					WmSetText(ref m);
					break;

				case WM_GETTEXTLENGTH:
					WmGetTextLength(ref m);
					break;

				case WM_GETTEXT:
					WmGetText(ref m);
					break;

				case WM_SETCURSOR:
					WmSetCursor(ref m);
					break;

				case WM_SIZE:
					WmSize(ref m);
					break;

				case WM_NCHITTEST:
					WmNCHitTest(ref m);
					break;

				case WM_NCCALCSIZE:
					WmNCCalcSize(ref m);
					break;

				case WM_NCPAINT:
					WmNCPaint(ref m);
					break;

				case WM_NCUAHDRAWCAPTION:
				case WM_NCUAHDRAWFRAME:
					WmNCUAHDraw(ref m);
					break;

				case WM_NCMOUSELEAVE:
					WmNCMouseLeave(ref m);
					break;

				case WM_NCLBUTTONDOWN:
					RefreshRibbonLayout();
					WmNCLButtonDown(ref m);
					break;

				case WM_MOUSEMOVE:
					WmMouseMove(ref m);
					break;

				case WM_NCMOUSEMOVE:
					WmNCMouseMove(ref m);
					break;

				case WM_LBUTTONUP:
					WmLButtonUp(ref m);
					break;

				case WM_NCRBUTTONUP:
					WmNCRButtonUp(ref m);
					break;

				case WM_GETICON:
					WmGetIcon(ref m);
					break;

				case WM_SETICON:
					WmSetIcon(ref m);
					break;

				case WM_INITMENUPOPUP:
					WmInitMenuPopup(ref m);
					break;

				case WM_UNINITMENUPOPUP:
					WmUninitMenuPopup(ref m);
					break;

				case WM_SYSCOMMAND:
					WmSysCommand(ref m);
					break;

				default:
					base.WndProc(ref m);
					break;
			}
		}

		internal void RefreshRibbonLayout()
		{
			C1Ribbon ribbon = _ribbonKernel as C1Ribbon;
			// Closes the key tips of a visible C1Ribbon; other hosts are ignored.
			if (ribbon != null && ribbon.Visible)
			{
				ribbon.CloseKeyTips();
			}
		}

		private void WmEnterSizeMove(ref Message msg)
		{
			_inSizeMove = true;
			_restoredDuringSizeMove = false;
			base.WndProc(ref msg);
		}

		private void WmExitSizeMove(ref Message msg)
		{
			_inSizeMove = false;
			base.WndProc(ref msg);
			// If the window was dragged out of the maximized state on Windows 10 or later, it is
			// hidden and shown once the drag ends.
			if (_restoredDuringSizeMove && DpiHelper.IsWindows10OrLater)
			{
				Win32.SetWindowPos(Handle, IntPtr.Zero, 0, 0, 0, 0, SWP_NOSIZE | SWP_NOMOVE | SWP_NOZORDER | SWP_HIDEWINDOW);
				Win32.SetWindowPos(Handle, IntPtr.Zero, 0, 0, 0, 0, SWP_NOSIZE | SWP_NOMOVE | SWP_NOZORDER | SWP_SHOWWINDOW);
			}
		}

		private void WmMdiActivate(ref Message msg)
		{
			// During this form's own CreateHandle the message is swallowed and only recorded, so
			// CreateHandle can post it again later.
			if ((object)RibbonUtilities.ActiveRibbonForm != this)
			{
				C1RibbonForm parent = MdiParent as C1RibbonForm;
				bool wasLocked = false;
				if (parent != null && parent._ribbonKernel != null)
				{
					wasLocked = parent._ribbonKernel.IsLocked;
					// The parent's ribbon is locked while the default activation runs. The
					// previous lock and activating flag are restored in finally, so nested calls
					// keep the outer values.
					parent._ribbonKernel.IsLocked = true;
				}
				bool wasActivating = GetStateFlag(_cbMdiActivating);
				SetStateFlag(_cbMdiActivating, true);
				try
				{
					base.WndProc(ref msg);
				}
				finally
				{
					SetStateFlag(_cbMdiActivating, wasActivating);
					if (parent != null && parent._ribbonKernel != null)
					{
						parent._ribbonKernel.IsLocked = wasLocked;
					}
				}
			}
			else
			{
				RibbonUtilities.IsInitialized = true;
				msg.Result = IntPtr.Zero;
			}
		}

		private void WmSysCommand(ref Message msg)
		{
			// The low four bits of a system command are used by the system, so they are masked off
			// before comparing.
			int command = msg.WParam.ToInt32() & 0xFFF0;
			if (command == SC_MAXIMIZE)
			{
				// Maximize requests are dropped during MDI activation and when the maximize button
				// is disabled.
				if (GetStateFlag(_cbMdiActivating) || !_maximizeBtn.IsEnabled)
				{
					msg.Result = IntPtr.Zero;
					return;
				}
			}
			if (command == SC_MINIMIZE && !_minimizeBtn.IsEnabled)
			{
				msg.Result = IntPtr.Zero;
				return;
			}
			if (command == SC_RESTORE)
			{
				// A restore is refused if it would leave a state whose button is disabled:
				// maximized with Maximize disabled, or minimized with Minimize disabled.
				if ((_actualWindowState == FormWindowState.Maximized && !_maximizeBtn.IsEnabled) ||
					(_actualWindowState == FormWindowState.Minimized && !_minimizeBtn.IsEnabled))
				{
					msg.Result = IntPtr.Zero;
					return;
				}
			}
			if (command == SC_RESTORE && TopLevel && CustomFrame)
			{
				// A restore from maximized starts the animation timer only on Windows 8 or later;
				// any other restore always starts it.
				if (_actualWindowState != FormWindowState.Maximized || DpiHelper.IsWindows8OrLater)
				{
					StartAnimationTimer();
				}
			}

			// Read before the default handler, which changes the window state.
			bool wasMinimized = _actualWindowState == FormWindowState.Minimized;
			base.WndProc(ref msg);
			if (command == SC_RESTORE)
			{
				// A restored MDI child refreshes its styles and frame straight away and skips the
				// rest.
				if (!TopLevel)
				{
					DpiScaleLevel = false;
					UpdateStyles();
					UpdateFrame();
					return;
				}
				if (wasMinimized)
				{
					DpiScaleLevel = false;
				}
			}
		}

		private void StartAnimationTimer()
		{
			Win32.ANIMATIONINFO info = default(Win32.ANIMATIONINFO);
			info.cbSize = Marshal.SizeOf(typeof(Win32.ANIMATIONINFO));
			// The timer starts only when the system reports window animations as enabled.
			// Otherwise the background image is applied without waiting.
			if (Win32.SystemParametersInfo(SPI_GETANIMATION, info.cbSize, ref info, 0) && info.iMinAnimate != 0)
			{
				if (_timer == null)
				{
					// The timer is created once and reused on later restores.
					_timer = new System.Windows.Forms.Timer();
					// The timer interval is 220 ms on Windows 8 or later and 300 ms otherwise.
					_timer.Interval = DpiHelper.IsWindows8OrLater ? 220 : 300;
					_timer.Tick += new EventHandler(OnAnimationTimerTick);
				}
				SetStateFlag(_cbAnimationPending, true);
				_timer.Enabled = true;
			}
		}

		private void OnAnimationTimerTick(object sender, EventArgs e)
		{
			_timer.Enabled = false;
			// The image is applied only if this tick cleared a pending animation and a deferred
			// image is waiting.
			if (SetStateFlag(_cbAnimationPending, false) && _doubleBuffer.AfterTimerExpires)
			{
				_doubleBuffer.ApplyBackgroundImage(WindowActive);
				DpiHelper.RestackForms(OwnedForms);
			}
		}

		private void WmSettingChange(ref Message msg)
		{
			// A change to non-client metrics is handled as a theme change, because frame sizes
			// depend on them.
			if (msg.WParam.ToInt32() == SPI_SETNONCLIENTMETRICS)
			{
				WmThemeChanged(ref msg);
				return;
			}
			base.WndProc(ref msg);
		}

		private void WmThemeChanged(ref Message msg)
		{
			// Custom and borderless forms let the default handler run and only rebuild the
			// background image; themed forms refresh all open forms instead.
			if (IsCustomVisualStyle || !HasBorder)
			{
				base.WndProc(ref msg);
				if (_doubleBuffer != null && _doubleBuffer.TimerExpired)
				{
					_doubleBuffer.CreateBackgroundImage(WindowActive);
				}
			}
			else if (VisibleState)
			{
				if (SetStateFlag(_cbCompositionChecking, true))
				{
					if (!IsMdiChild)
					{
						Visible = false;
					}
					RecreateOuterForm();
					base.WndProc(ref msg);
					if (!IsMdiChild)
					{
						Visible = true;
					}
					SetStateFlag(_cbCompositionChecking, false);
				}
				// Noted for the next WmNCActivate, which invalidates more when the classic style
				// is in use.
				SetStateFlag(_cbClassicTheme, RibbonThemeResources.IsClassicStyle);
			}
		}

		private void WmWindowPosChanged(ref Message msg)
		{
			// While a corrected size is being applied, or during disposal, the message goes
			// straight to the default handler.
			if (BoundsOverride || Disposing)
			{
				base.WndProc(ref msg);
				return;
			}

			if (DpiScaleLevel)
			{
				DpiScaleLevel = false;
				if (DpiHelper.IsWindows10OrLater && !IsMdiChild)
				{
					Win32.RECT windowRect = default(Win32.RECT);
					Win32.GetWindowRect(Handle, ref windowRect);
					// Once a DPI-driven bounds override ends, a moved window on Windows 10 is
					// hidden and shown again so the frame is drawn again.
					if (windowRect.top != Top)
					{
						base.WndProc(ref msg);
						Win32.SetWindowPos(Handle, IntPtr.Zero, 0, 0, 0, 0, SWP_NOSIZE | SWP_NOMOVE | SWP_NOZORDER | SWP_HIDEWINDOW);
						Win32.SetWindowPos(Handle, IntPtr.Zero, 0, 0, 0, 0, SWP_NOSIZE | SWP_NOMOVE | SWP_NOZORDER | SWP_SHOWWINDOW);
						return;
					}
				}
			}

			Rectangle bounds = Rectangle.Empty;
			// Size corrections are made only for bordered windows whose size changes this time and
			// only if the reflected fields exist.
			Win32.WINDOWPOS wp = (Win32.WINDOWPOS)msg.GetLParam(typeof(Win32.WINDOWPOS));
			if (HasBorder && (wp.flags & SWP_NOSIZE) != SWP_NOSIZE && _restoredWindowBoundsSpecifiedFI != null)
			{
				if ((((BoundsSpecified)_restoredWindowBoundsSpecifiedFI.GetValue(this)) & BoundsSpecified.Size) != 0)
				{
					UpdateWindowState();
					CalcClientAndNonClientSizes(true, false);
					bounds = (Rectangle)_restoredWindowBoundsFI.GetValue(this);
					BitVector32 formStateEx = (BitVector32)_formStateExFI.GetValue(this);
					// Restored sizes that were stored as client sizes are turned into outer sizes
					// by adding the custom frame.
					if (formStateEx[_widthIsClientSizeSection] == 1)
					{
						// For example, a restored client width of 600 with 8-pixel sides becomes
						// an outer width of 616.
						bounds.Width += _sideFrameWidth * 2;
					}
					if (formStateEx[_heightIsClientSizeSection] == 1)
					{
						if (_ribbonKernel != null && CurrentWindowState == FormWindowState.Normal)
						{
							// The ribbon is sized first so its height is included in the frame
							// measured again.
							_ribbonKernel.SetSize(bounds.Width - _sideFrameWidth * 2, bounds.Height);
							CalcClientAndNonClientSizes(true, false);
						}
						bounds.Height += _topFrameHeight + _bottomFrameHeight;
					}
					// The corrected size is kept for SetBoundsCore, which uses it while
					// BoundsOverride is set.
					_pendingBounds = bounds;
					BoundsOverride = true;
				}
				else if (RestoreBoundsPending)
				{
					// A restore flagged by WmNCCalcSize uses the saved restore bounds as the size
					// to apply.
					bounds = (Rectangle)_restoreBoundsFI.GetValue(this);
					_pendingBounds = bounds;
					BoundsOverride = true;
				}
				// The flag is used once per sizing message, whether or not it was acted on.
				RestoreBoundsPending = false;
			}

			base.WndProc(ref msg);

			// If the window ended at a different size from the corrected bounds, the corrected
			// size is applied while keeping ClientSizeSet.
			if (bounds.Width != 0 || bounds.Height != 0)
			{
				if (CurrentWindowState == FormWindowState.Normal)
				{
					Rectangle current = Bounds;
					if (current.Width != bounds.Width || current.Height != bounds.Height)
					{
						bool clientSizeSet = ClientSizeSet;
						SetBounds(current.X, current.Y, bounds.Width, bounds.Height, BoundsSpecified.Size);
						ClientSizeSet = clientSizeSet;
					}
				}
			}
			// Cleared after base handling, so later SetBoundsCore calls use the caller's size
			// again.
			BoundsOverride = false;

			if (LayoutRequested)
			{
				LayoutRequested = false;
				// A layout asked for by HidePopup or ToggleState runs here, after the new size is
				// known.
				PerformLayout();
			}
			if (_doubleBuffer.TimerExpired)
			{
				_doubleBuffer.Reset();
			}
		}

		private void WmNCActivate(ref Message msg)
		{
			if (Disposing)
			{
				base.WndProc(ref msg);
				return;
			}

			bool isMdiChild = IsMdiChild;
			if (isMdiChild && _ribbonKernel is C1Ribbon)
			{
				// A wParam of 0 means the window is being deactivated, which stops the ribbon's
				// Alt-key timer.
				if (msg.WParam.ToInt32() == 0)
				{
					((C1Ribbon)_ribbonKernel).StopAltTimer();
				}
			}

			if (!HasBorder || GlassFrameActive)
			{
				// Hiding WS_VISIBLE while the default handler runs stops it drawing the system
				// caption over the custom frame; the style is put back afterwards.
				int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
				Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
				base.WndProc(ref msg);
				Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);
			}
			else
			{
				bool invalidateAll = RibbonThemeResources.IsOffice2010Style || RibbonThemeResources.IsXpStyle || GetStateFlag(_cbClassicTheme);
				// The single | makes IsMdiChild count on its own. MDI children and minimized forms
				// always get the hidden-style default handling.
				if ((IsCustomVisualStyle || (invalidateAll && Form.ActiveForm != null) || DesignMode) | isMdiChild || _actualWindowState == FormWindowState.Minimized)
				{
					int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
					Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
					base.WndProc(ref msg);
					Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);
				}
				else
				{
					base.WndProc(ref msg);
				}

				UpdateWindowState();
				if ((!RibbonThemeResources.IsWindows7Style | isMdiChild) && IsHandleCreated)
				{
					// ForceActive is raised around the sent WM_NCPAINT, so the ChangeBounds inside
					// WmNCPaint keeps the active state just read by UpdateWindowState instead of
					// reading it again.
					bool forceActive = ForceActive;
					ForceActive = true;
					Win32.SendMessage(Handle, WM_NCPAINT, IntPtr.Zero, IntPtr.Zero);
					ForceActive = forceActive;
				}

				if (invalidateAll)
				{
					Invalidate();
					if (!isMdiChild && _actualWindowState != FormWindowState.Minimized)
					{
						if (!DesignMode && _mdiClient != null && _mdiClient.IsHandleCreated)
						{
							// For the styles that redraw everything, the MDI client's frame and
							// every visible child control are invalidated as well.
							Win32.RedrawWindow(_mdiClient.Handle, IntPtr.Zero, IntPtr.Zero, RDW_INVALIDATE | RDW_FRAME);
						}
						foreach (Control control in Controls)
						{
							if (control.Visible)
							{
								control.Invalidate();
							}
						}
					}
				}

				if (HasRibbon && _actualWindowState != FormWindowState.Minimized)
				{
					if (msg.WParam != IntPtr.Zero)
					{
						// On activation the ribbon's minimized setting follows WindowActive. On
						// deactivation it is set to false unless the region is changing or the
						// frame is locked.
						_ribbonKernel.SetMinimized(WindowActive);
					}
					else if (!RegionChanging && !_frameLocked)
					{
						_ribbonKernel.SetMinimized(false);
					}
				}
			}

			SetStateFlag(_cbClassicTheme, false);

			if (IsMdiContainer)
			{
				Form activeChild = ActiveMdiChild;
				if (activeChild != null && activeChild.IsHandleCreated)
				{
					// The active MDI child is sent the same activation message, so its frame
					// follows the parent.
					Win32.SendMessage(activeChild.Handle, msg.Msg, msg.WParam, msg.LParam);
				}
			}
		}

		private void WmActivateApp(ref Message msg)
		{
			// A wParam of 0 means another application is being activated. A minimized ribbon's
			// open tab is closed and open popups release their views.
			if (msg.WParam == IntPtr.Zero)
			{
				C1Ribbon ribbon = _ribbonKernel as C1Ribbon;
				if (ribbon != null && ribbon.Minimized)
				{
					ribbon.SelectedTab = null;
				}
				foreach (PopupWindow popup in openPopups)
				{
					if (!popup.IsDisposed)
					{
						popup.ReleaseView();
					}
				}
				openPopups.Clear();
			}
			base.WndProc(ref msg);
		}

		private void WmSetText(ref Message msg)
		{
			// Read once, because GlassFrameActive can have side effects and is needed again below.
			bool glassFrame = GlassFrameActive;
			if (glassFrame)
			{
				base.WndProc(ref msg);
			}
			else
			{
				int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
				Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
				base.WndProc(ref msg);
				Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);
			}

			// Tells a C1RibbonForm MDI parent that the title changed, so its next WmGetIcon
			// updates the document name.
			if (IsMdiChild)
			{
				C1RibbonForm parent = MdiParent as C1RibbonForm;
				if (parent != null)
				{
					parent.TitleDirty = true;
				}
			}

			// The stored title comes from the lParam string after the default handler has run.
			_text.TitleText = Marshal.PtrToStringAuto(msg.LParam);
			if (_ribbonKernel != null)
			{
				_ribbonKernel.SetCaption(_text.TitleText);
			}

			if (!glassFrame)
			{
				RedrawFrame();
			}
		}

		private void WmGetTextLength(ref Message msg)
		{
			// Answered from the stored title without calling the default handler, so WM_GETTEXT
			// and WM_GETTEXTLENGTH agree.
			msg.Result = new IntPtr(_text.TitleText.Length);
		}

		private void WmGetText(ref Message msg)
		{
			string formattedMdiText = _text.TitleText;
			int bufferSize = msg.WParam.ToInt32();
			if (bufferSize <= 0)
			{
				msg.Result = IntPtr.Zero;
				return;
			}
			// For example, a 20-character title and a 10-character buffer give 9 characters, a
			// terminator and a result of 9.
			int lengthOfText = Math.Min(formattedMdiText.Length, bufferSize - 1);

			// Translates the formatted title to a platform suitable one.
			if (Marshal.SystemDefaultCharSize == 2)
			{
				// Unicode environment.
				for (int i = 0; i < lengthOfText; i++)
				{
					// Text is cut to the caller's buffer size, leaving room for the terminator.
					Marshal.WriteInt16(msg.LParam, i * 2, formattedMdiText[i]);
				}

				Marshal.WriteInt16(msg.LParam, lengthOfText * 2, '\0');
			}
			else
			{
				// ANSI case.
				IntPtr stringPtr = Marshal.StringToHGlobalAnsi(formattedMdiText);

				for (int i = 0; i < lengthOfText; i++)
				{
					byte charOfText = Marshal.ReadByte(stringPtr, i);
					Marshal.WriteByte(msg.LParam, i, charOfText);
				}
				Marshal.WriteByte(msg.LParam, lengthOfText, 0);
				Marshal.FreeHGlobal(stringPtr);
			}

			msg.Result = new IntPtr(lengthOfText);
		}

		private void WmSetCursor(ref Message msg)
		{
			// The hidden-style trick is used only for a bordered, non-glass form in a local
			// session while some form of the application is active.
			if (!HasBorder ||
				GlassFrameActive ||
				SystemInformation.TerminalServerSession ||
				Form.ActiveForm == null)
			{
				base.WndProc(ref msg);
				return;
			}

			int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
			Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
			base.WndProc(ref msg);
			Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);
		}

		private void WmSize(ref Message msg)
		{
			// Outside a corrected resize, a size message ends any pending DPI-level handling.
			if (!BoundsOverride)
			{
				DpiScaleLevel = false;
			}

			if (!HasBorder || GlassFrameActive)
			{
				base.WndProc(ref msg);
				return;
			}

			int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
			Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
			base.WndProc(ref msg);
			Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);

			// A top-level form redraws its frame after the size change, and the Office 2010 and XP
			// styles also repaint the client area.
			if (TopLevel)
			{
				RedrawFrame();
				if (RibbonThemeResources.IsOffice2010Style || RibbonThemeResources.IsXpStyle)
				{
					Invalidate();
				}
			}
		}

		private bool HitTestCaptionButtons(int cx, int cy, ref int result)
		{
			// A disabled button still returns its hit-test code but does not become the hot
			// button.
			if (_helpBtn.IsVisible && _helpBtn.Bounds.Contains(cx, cy))
			{
				if (_helpBtn.IsEnabled)
				{
					HotButton = FormButtonStyle.Help;
				}
				result = HTHELP;
				return true;
			}
			if (_minimizeBtn.IsVisible && _minimizeBtn.Bounds.Contains(cx, cy))
			{
				if (_minimizeBtn.IsEnabled)
				{
					HotButton = FormButtonStyle.Minimize;
				}
				result = HTMINBUTTON;
				return true;
			}
			if (_maximizeBtn.IsVisible && _maximizeBtn.Bounds.Contains(cx, cy))
			{
				if (_maximizeBtn.IsEnabled)
				{
					HotButton = FormButtonStyle.Maximize;
				}
				result = HTMAXBUTTON;
				return true;
			}
			if (_closeBtn.IsVisible && _closeBtn.Bounds.Contains(cx, cy))
			{
				if (_closeBtn.IsEnabled)
				{
					HotButton = FormButtonStyle.Close;
				}
				result = HTCLOSE;
				return true;
			}
			return false;
		}

		private void WmNCHitTest(ref Message msg)
		{
			if (!HasBorder)
			{
				base.WndProc(ref msg);
				return;
			}

			// The window is read again first, because hit testing works in screen coordinates
			// against _windowRect and _clientRect.
			ChangeBounds(msg.HWnd);
			int top = RibbonThemeResources.BottomCornerRadius;
			Rectangle clientRect = _clientRect;
			int cx = Win32.GET_X_LPARAM(msg.LParam);
			int cy = Win32.GET_Y_LPARAM(msg.LParam);

			// The Custom style uses its own border width for the current state and works out the
			// caption from the window rectangle.
			if (IsCustomVisualStyle)
			{
				if (_actualWindowState == FormWindowState.Minimized)
				{
					top = 1;
				}
				else if (!TopLevel && _actualWindowState == FormWindowState.Normal)
				{
					top = 4;
				}
				else if (_actualWindowState != FormWindowState.Maximized)
				{
					top = 0;
				}
				else if (RibbonThemeResources.IsOffice2010Style)
				{
					top += 4;
				}
				clientRect = _windowRect;
				clientRect.Inflate(-top, -top);
				if (!HasRibbon || _actualWindowState == FormWindowState.Minimized)
				{
					int captionHeight = RibbonStyle.ConstSet[StyleConst.FormTitleHeight];
					clientRect.Height -= captionHeight;
					clientRect.Y += captionHeight;
				}
			}
			else if (GlassFrameActive)
			{
				// On glass, DWM hit-tests its own caption buttons first.
				int dwmResult = Win32.DwmDefWindowProc(Handle, msg.Msg, msg.WParam, msg.LParam);
				if (dwmResult == HTCLOSE || dwmResult == HTMINBUTTON || dwmResult == HTMAXBUTTON)
				{
					msg.Result = new IntPtr(dwmResult);
					return;
				}

				// Without a ribbon, the default handler does the hit testing, except that the
				// status bar acts as a bottom-left sizing corner.
				if (!HasRibbon)
				{
					bool invokeBase = true;
					if (HasStatusBar)
					{
						if (_statusKernel.Bounds.Contains(cx, cy))
						{
							msg.Result = new IntPtr(HTBOTTOMLEFT);
							invokeBase = false;
						}
					}
					if (invokeBase)
					{
						base.WndProc(ref msg);
					}
					return;
				}

				if (!IsSizable && !DpiHelper.HasPaddedBorder)
				{
					top = 3;
				}
			}

			int formLeft = _windowRect.X;
			int formTop = _windowRect.Y;
			// Corner grab zones reach 20 pixels, scaled for DPI, along each edge.
			int diff = DpiHelper.ToDevice(20);
			// The frame band is the window rectangle minus top on every side. Points in that band
			// are sizing borders in Normal state.
			Rectangle noshaddow = new Rectangle(formLeft + top, formTop + top, _windowRect.Width - top - top, _windowRect.Height - top - top);

			int result = HTCLIENT;
			_hotButton = FormButtonStyle.None;

			if (!_windowRect.Contains(cx, cy))
			{
				result = HTNOWHERE;
			}
			else if (CurrentWindowState == FormWindowState.Normal && !noshaddow.Contains(cx, cy))
			{
				result = HTNOWHERE;
				if (IsSizable)
				{
					int rightHandSide = _windowRect.Right - 1;
					int bottomLine = _windowRect.Bottom - 1;
					// For example, with top 8 and diff 20, a point 3 pixels from the left and 10
					// from the top is HTTOPLEFT; 3 from the left and 300 from the top is HTLEFT.
					if (cx - formLeft < top)
					{
						if (cy - formTop < diff)
						{
							result = HTTOPLEFT;
						}
						else if (bottomLine - cy < diff)
						{
							result = HTBOTTOMLEFT;
						}
						else
						{
							result = HTLEFT;
						}
					}
					else if (cy - formTop < top)
					{
						if (cx - formLeft < diff)
						{
							result = HTTOPLEFT;
						}
						else if (rightHandSide - cx < diff)
						{
							result = HTTOPRIGHT;
						}
						else
						{
							result = HTTOP;
						}
					}
					else if (rightHandSide - cx < top)
					{
						if (cy - formTop < diff)
						{
							result = HTTOPRIGHT;
						}
						else if (bottomLine - cy < diff)
						{
							result = HTBOTTOMRIGHT;
						}
						else
						{
							result = HTRIGHT;
						}
					}
					else if (cx - formLeft < diff)
					{
						result = HTBOTTOMLEFT;
					}
					else if (rightHandSide - cx < diff)
					{
						result = HTBOTTOMRIGHT;
					}
					else
					{
						result = HTBOTTOM;
					}
				}
			}
			else if (!clientRect.Contains(cx, cy))
			{
				// In a maximized window, points outside the client area below the title's bottom
				// edge are not caption.
				if (CurrentWindowState == FormWindowState.Maximized && cy >= _text.BottomEdge)
				{
					result = HTNOWHERE;
				}
				else
				{
					result = HTCAPTION;
				}

				if (_icon.IsVisible && _icon.IconBounds.Contains(cx, cy))
				{
					result = HTSYSMENU;
				}
				else
				{
					HitTestCaptionButtons(cx, cy, ref result);
				}
			}
			else
			{
				// Inside the client area, the ribbon's caption area counts as caption so the
				// window can be dragged, and the status bar counts as a bottom-left sizing corner.
				if (HasRibbon)
				{
					if (!_ribbonKernel.Enabled && !GlassFrameActive)
					{
						HitTestCaptionButtons(cx, cy, ref result);
					}
					// Ribbon caption areas act as the title bar, so the window can be dragged from
					// them.
					if (_ribbonKernel.ButtonBounds.Contains(cx, cy) || _ribbonKernel.IsPointInside(cx, cy))
					{
						result = HTCAPTION;
					}
				}
				if (HasStatusBar)
				{
					if (_statusKernel.Bounds.Contains(cx, cy))
					{
						result = HTBOTTOMLEFT;
					}
				}
			}

			msg.Result = new IntPtr(result);
		}

		private void WmNCCalcSize(ref Message msg)
		{
			// The state is saved before ChangeBounds so that changes into and out of Normal can be
			// detected.
			FormWindowState current = _actualWindowState;

			ChangeBounds(msg.HWnd);

			if (HasBorder)
			{
				if (current == FormWindowState.Maximized ||
					current == FormWindowState.Minimized)
				{
					// Restoring an MDI caption-frame window to Normal sets RestoreBoundsPending,
					// and the next WmWindowPosChanged applies the saved restore bounds.
					if (_actualWindowState == FormWindowState.Normal && NeedsMdiCaptionFrame)
					{
						RestoreBoundsPending = true;
					}
				}

				// Frame sizes are measured again here only when the state changes or is not
				// Normal; Normal frames come from CalcNonClientBounds.
				if (current != FormWindowState.Normal || _actualWindowState != FormWindowState.Normal)
				{
					CalcClientAndNonClientSizes(false, false);
				}
			}

			// Borderless forms, and glass forms without a ribbon that are not minimized, keep the
			// system frame.
			if (!HasBorder || (GlassFrameActive && !HasRibbon && _actualWindowState != FormWindowState.Minimized))
			{
				base.WndProc(ref msg);
				return;
			}

			if (msg.WParam == IntPtr.Zero)
			{
				Win32.RECT structure = (Win32.RECT)
					msg.GetLParam(typeof(Win32.RECT));

				// The proposed rectangle is shrunk by the custom frame to give the client area; a
				// minimized top-level window gets an empty client area.
				structure.Deflate(_sideFrameWidth, _topFrameHeight, _sideFrameWidth, _bottomFrameHeight);

				// For an MDI child the default handler still runs, but the deflated rectangle
				// written afterwards replaces its result.
				if (MdiParent != null)
				{
					base.WndProc(ref msg);
				}
				else if (_actualWindowState == FormWindowState.Minimized)
				{
					structure = default(Win32.RECT);
				}

				Marshal.StructureToPtr(structure, msg.LParam, true);
			}
			else
			{
				Win32.NCCALCSIZE_PARAMS structure = (Win32.NCCALCSIZE_PARAMS)
					msg.GetLParam(typeof(Win32.NCCALCSIZE_PARAMS));

				structure.windowNewRect.Deflate(_sideFrameWidth, _topFrameHeight, _sideFrameWidth, _bottomFrameHeight);

				if (MdiParent != null)
				{
					base.WndProc(ref msg);
				}
				else if (_actualWindowState == FormWindowState.Minimized)
				{
					structure.windowNewRect = default(Win32.RECT);
				}

				Marshal.StructureToPtr(structure, msg.LParam, true);
			}

			if (ShowsCaptionButtons || RibbonDisabled)
			{
				UpdateHotButton();
			}

			// Returning 0 keeps the client area where the computed rectangle put it.
			msg.Result = IntPtr.Zero;
		}

		private void WmNCPaint(ref Message msg)
		{
			if (Disposing)
			{
				msg.Result = IntPtr.Zero;
				return;
			}

			// Borderless and glass forms let the system paint, after the window has been read
			// again.
			if (!HasBorder || GlassFrameActive)
			{
				ChangeBounds(msg.HWnd);
				base.WndProc(ref msg);
				return;
			}

			if (CustomFrame && TopLevel)
			{
				// A deferred background image waiting for the timer is applied here once no
				// restore animation is pending.
				if (_doubleBuffer.AfterTimerExpires && !GetStateFlag(_cbAnimationPending))
				{
					_doubleBuffer.ApplyBackgroundImage(WindowActive);
					DpiHelper.RestackForms(OwnedForms);
				}

				// When the glass custom frame shows a ribbon, the ribbon paints the caption, so
				// non-client painting stops here.
				bool ribbonShown = HasRibbon && _actualWindowState != FormWindowState.Minimized;
				if (RibbonThemeResources.IsWindows7Style)
				{
					if (ribbonShown)
					{
						if (SystemInformation.TerminalServerSession)
						{
							int dwStyle = Win32.GetWindowLong(msg.HWnd, GWL_STYLE);
							Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle & ~WS_VISIBLE);
							base.WndProc(ref msg);
							Win32.SetWindowLong(msg.HWnd, GWL_STYLE, dwStyle);
						}
						else
						{
							base.WndProc(ref msg);
						}
					}
					else if (!GetStateFlag(_cbPaintingNc))
					{
						Invalidate(true);
					}
				}

				if (ribbonShown)
				{
					msg.Result = IntPtr.Zero;
					return;
				}
			}

			// Painting is skipped while the region is changing or the frame is locked; the message
			// is still marked as handled.
			if (!RegionChanging && !_frameLocked)
			{
				ChangeBounds(msg.HWnd);
				_helpBtn.UpdateState();
				_minimizeBtn.UpdateState();
				_maximizeBtn.UpdateState();
				_closeBtn.UpdateState();
				// GetWindowDC covers the whole window, frame included, and the DC is released
				// right after drawing.
				IntPtr hdc = Win32.GetWindowDC(msg.HWnd);
				if (hdc != IntPtr.Zero)
				{
					DrawNonClient(hdc);
					Win32.ReleaseDC(msg.HWnd, hdc);
				}
			}
			msg.Result = IntPtr.Zero;
		}

		private void WmNCUAHDraw(ref Message msg)
		{
			// The themed caption and frame drawing messages are swallowed. They only mark the
			// title as dirty, so the system draws nothing over the custom frame.
			TitleDirty = true;
			msg.Result = IntPtr.Zero;
		}

		private void WmNCMouseLeave(ref Message msg)
		{
			if (!HasBorder || GlassFrameActive)
			{
				base.WndProc(ref msg);
				return;
			}

			// Leaving the non-client area clears the hot button and repaints the buttons only if
			// one was hot.
			if (MouseTracking)
			{
				MouseTracking = false;
				if (_hotButton != FormButtonStyle.None)
				{
					_hotButton = FormButtonStyle.None;
					CalcNcButtons();
				}
			}
			msg.Result = IntPtr.Zero;
		}

		private void WmNCLButtonDown(ref Message msg)
		{
			if (_hotButton == FormButtonStyle.None)
			{
				base.WndProc(ref msg);
				return;
			}

			// A press on a caption button captures the mouse, and the command is sent on button-up
			// only if the cursor is still over the same button.
			_capturedButton = _hotButton;
			if (MouseTracking)
			{
				MouseTracking = false;
				// Leave tracking is cancelled while the button is captured.
				Win32.TRACKMOUSEEVENT tme = Win32.TRACKMOUSEEVENT.CreateInitialized();
				tme.dwFlags = TME_CANCEL | TME_NONCLIENT | TME_LEAVE;
				tme.hwndTrack = Handle;
				Win32.TrackMouseEvent(ref tme);
			}
			RedrawFrame();
			Win32.SetCapture(msg.HWnd);
			msg.Result = IntPtr.Zero;
		}

		private void UpdateHotButtonOnMove()
		{
			// Hot tracking runs only while the form draws its own buttons and is not on glass.
			if (ShowsCaptionButtons || RibbonDisabled)
			{
				if (!GlassFrameActive)
				{
					UpdateHotButton();
					CalcNcButtons();
				}
			}
		}

		private void WmMouseMove(ref Message msg)
		{
			UpdateHotButtonOnMove();
			// While a button is captured, client mouse moves are handled here and not passed on.
			if (_capturedButton == FormButtonStyle.None)
			{
				base.WndProc(ref msg);
				return;
			}
			msg.Result = IntPtr.Zero;
		}

		private void WmNCMouseMove(ref Message msg)
		{
			UpdateHotButtonOnMove();
			base.WndProc(ref msg);
		}

		private void WmLButtonUp(ref Message msg)
		{
			if (_capturedButton == FormButtonStyle.None)
			{
				base.WndProc(ref msg);
				return;
			}

			Win32.ReleaseCapture();
			// The command is sent only if the button released over is the one that was pressed, so
			// dragging off a button cancels it.
			if (_capturedButton == _hotButton)
			{
				PressButton(_capturedButton);
			}
			_capturedButton = FormButtonStyle.None;
			msg.Result = IntPtr.Zero;
		}

		private void WmNCRButtonUp(ref Message msg)
		{
			// A right-click on the caption shows the system menu itself when the ribbon draws the
			// caption buttons. Otherwise the default handler does it.
			if (msg.WParam.ToInt32() == HTCAPTION && !ShowsCaptionButtons)
			{
				int x = Win32.GET_X_LPARAM(msg.LParam);
				int y = Win32.GET_Y_LPARAM(msg.LParam);
				// TPM_RETURNCMD returns the chosen command, which is then sent as WM_SYSCOMMAND; 0
				// means the menu was dismissed.
				int command = Win32.TrackPopupMenu(Win32.GetSystemMenu(msg.HWnd, false), TPM_RETURNCMD, x, y, 0, msg.HWnd, IntPtr.Zero);
				if (command != 0)
				{
					Win32.SendMessage(msg.HWnd, WM_SYSCOMMAND, new IntPtr(command), IntPtr.Zero);
				}
				msg.Result = IntPtr.Zero;
				return;
			}
			base.WndProc(ref msg);
		}

		private void WmGetIcon(ref Message msg)
		{
			// The default handler runs first so its icon result stays in place. The maximized
			// child's title is checked afterwards.
			base.WndProc(ref msg);
			if (_lastActiveChild != null && MdiChildMaximized)
			{
				string childText = _lastActiveChild.Text;
				// Document-name changes are picked up here, when the system asks for the icon of a
				// maximized child.
				if (TitleDirty)
				{
					TitleDirty = false;
				}
				else if (!RibbonThemeResources.IsClassicStyle || childText == _mdiSelectedChildText)
				{
					return;
				}
				_mdiSelectedChildText = childText;

				if (_ribbonKernel != null)
				{
					_ribbonKernel.SetStatusText(childText);
				}

				_text.DocumentName = childText;
				if (!GlassFrameActive)
				{
					RedrawFrame();
				}
			}
		}

		private void WmSetIcon(ref Message msg)
		{
			// Only the small icon is cached and passed to the ribbon; every WM_SETICON still
			// reaches the default handler.
			if (msg.WParam.ToInt32() == ICON_SMALL)
			{
				IntPtr hIcon = msg.LParam;
				_icon.IconHandle = hIcon;
				if (hIcon == IntPtr.Zero)
				{
					_iconBitmap = null;
				}
				else
				{
					// The Icon made from the handle is disposed once the bitmap copy exists.
					Icon icon = Icon.FromHandle(hIcon);
					_iconBitmap = icon.ToBitmap();
					icon.Dispose();
					// An icon that is not the small system size is scaled to that size.
					if (_iconBitmap.Width != SystemInformation.SmallIconSize.Width || _iconBitmap.Height != SystemInformation.SmallIconSize.Height)
					{
						_iconBitmap = new Bitmap(_iconBitmap, SystemInformation.SmallIconSize);
					}
				}

				if (_ribbonKernel != null)
				{
					_ribbonKernel.SetBackgroundImage(ShowsSystemButtons ? _iconBitmap : null);
				}
			}
			base.WndProc(ref msg);
		}

		private void WmInitMenuPopup(ref Message msg)
		{
			if (_actualWindowState == FormWindowState.Maximized)
			{
				// Move is grayed out while maximized and enabled again in Normal state.
				Win32.EnableMenuItem(msg.WParam, (uint)SC_MOVE, MF_GRAYED);
			}
			else if (_actualWindowState == FormWindowState.Normal)
			{
				Win32.EnableMenuItem(msg.WParam, (uint)SC_MOVE, MF_ENABLED);
			}
			base.WndProc(ref msg);
			// A high word of 1 in lParam means the menu is the window menu. With a minimized
			// ribbon, opening it counts as a click for double-click-to-close.
			if (HasRibbon && _actualWindowState != FormWindowState.Minimized && _ribbonKernel.IsMinimized && Win32.HIWORDU(msg.LParam) == 1)
			{
				HandleSystemMenuClick();
			}
		}

		private void WmUninitMenuPopup(ref Message msg)
		{
			base.WndProc(ref msg);
			// Closing the menu counts as a click too, so two quick openings of the window menu
			// close the form.
			if (HasRibbon && _actualWindowState != FormWindowState.Minimized && _ribbonKernel.IsMinimized)
			{
				HandleSystemMenuClick();
			}
		}
		#endregion

		/// <exclude/>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public virtual void ThemeChanged(object newTheme)
		{
			ThemeReader theme = null;
			if (newTheme != null)
			{
				theme = new ThemeReader(newTheme);
				// A theme with no visual style entry gives Custom. Any style other than Custom is
				// applied and the method returns without building a RibbonStyle.
				VisualStyle vs = theme.GetValue<VisualStyle>("C1Ribbon\\VisualStyle", VisualStyle.Custom);
				if (vs != VisualStyle)
				{
					VisualStyle = vs;
				}

				if (vs != VisualStyle.Custom)
				{
					return;
				}
			}

			RibbonStyle rs = _style;
			bool needNewkStyle = false;

			// A style this form does not own is never changed in place; a new one is made and
			// owned instead.
			if (rs == null || !OwnsStyle)
			{
				rs = new RibbonStyle();
				needNewkStyle = true;
			}

			if (theme == null)
			{
				// With no theme, the new or owned style is reset to the default colors and fonts.
				rs.Refresh(RibbonStyle.DefaultColorNames, RibbonStyle.DefaultFontNames, false);
			}
			else
			{
				RibbonStyleLoader.ApplyStyle(rs, theme);
			}

			if (needNewkStyle)
			{
				// The new style replaces the current one, which is disposed if owned, and is
				// passed to the ribbon and status bar before this form marks itself as its owner.
				RibbonStyle = rs;
				if (_ribbonKernel != null)
				{
					_ribbonKernel.ApplyRibbonStyle(rs);
				}
				if (_statusKernel != null)
				{
					_statusKernel.ApplyRibbonStyle(rs);
				}
				OwnsStyle = true;
			}
		}
	}
}
