// Stand-in: the Windows API structures that the C1 framework's Win32 wrappers pass around.
// Plain managed structures with the Windows field names; no Windows DLL is called with them here.
using System;
using System.Drawing;
using System.Runtime.InteropServices;

namespace C1.Util.Win
{
    public static partial class Win32
    {
        [StructLayout(LayoutKind.Sequential)]
        public partial struct RECT
        {
            public int left, top, right, bottom;
            public RECT(int left, int top, int right, int bottom) { this.left = left; this.top = top; this.right = right; this.bottom = bottom; }
            public RECT(Rectangle r) : this(r.Left, r.Top, r.Right, r.Bottom) { }
            public int Width => right - left;
            public int Height => bottom - top;
            public Rectangle ToRectangle() => Rectangle.FromLTRB(left, top, right, bottom);
            public static RECT FromRectangle(Rectangle r) => new RECT(r);
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct POINT
        {
            public int x, y;
            public POINT(int x, int y) { this.x = x; this.y = y; }
            public POINT(Point p) : this(p.X, p.Y) { }
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct WINDOWPOS
        {
            public IntPtr hwnd, hwndInsertAfter;
            public int x, y, cx, cy;
            public int flags;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct WINDOWINFO
        {
            public int cbSize;
            public RECT rcWindow, rcClient;
            public int dwStyle, dwExStyle, dwWindowStatus;
            public int cxWindowBorders, cyWindowBorders;
            public short atomWindowType;
            public short wCreatorVersion;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct NCCALCSIZE_PARAMS
        {
            public RECT rgrc0, rgrc1, rgrc2;
            public IntPtr lppos;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct MINIMIZEDMETRICS
        {
            public int cbSize, iWidth, iHorzGap, iVertGap, iArrange;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct ANIMATIONINFO
        {
            public int cbSize, iMinAnimate;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct MARGINS
        {
            public int cxLeftWidth, cxRightWidth, cyTopHeight, cyBottomHeight;
            public MARGINS(int left, int right, int top, int bottom) { cxLeftWidth = left; cxRightWidth = right; cyTopHeight = top; cyBottomHeight = bottom; }
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct TRACKMOUSEEVENT
        {
            public int cbSize;
            public uint dwFlags;
            public IntPtr hwndTrack;
            public int dwHoverTime;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct OSVERSIONINFOEX
        {
            public int dwOSVersionInfoSize, dwMajorVersion, dwMinorVersion, dwBuildNumber, dwPlatformId;
            public string szCSDVersion;
            public short wServicePackMajor, wServicePackMinor, wSuiteMask;
            public byte wProductType, wReserved;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct DTTOPTS
        {
            public int dwSize, dwFlags, crText, crBorder, crShadow, iTextShadowType;
            public POINT ptShadowOffset;
            public int iBorderSize, iFontPropId, iColorPropId, iStateId;
            public bool fApplyOverlay;
            public int iGlowSize;
            public IntPtr pfnDrawTextCallback, lParam;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct BITMAPINFOHEADER
        {
            public int biSize, biWidth, biHeight;
            public short biPlanes, biBitCount;
            public int biCompression, biSizeImage, biXPelsPerMeter, biYPelsPerMeter, biClrUsed, biClrImportant;
        }

        [StructLayout(LayoutKind.Sequential)]
        public partial struct BITMAPINFO
        {
            public BITMAPINFOHEADER bmiHeader;
            public int bmiColors;
        }
    }
}
