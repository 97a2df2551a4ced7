// Stand-in for user32.dll SendMessage (no user32 under Mono): the progress-bar messages that the
// progress windows (019/024 frmAvanzamento) send, applied to the WinForms control behind the handle.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Win32
{
    public static class User32
    {
        public const int WM_USER = 0x400;
        public const int PBM_SETBARCOLOR = WM_USER + 9;
        public const int PBM_SETBKCOLOR = 0x2001; // CCM_SETBKCOLOR

        /// <summary>SendMessage(hwnd, msg, wParam, lParam): for PBM_SETBARCOLOR / PBM_SETBKCOLOR sets the
        /// control's ForeColor / BackColor from the COLORREF in lParam (0x00BBGGRR) and returns the previous
        /// colour; other messages are not handled and return 0.</summary>
        public static int SendMessage(int hwnd, int wMsg, int wParam, int lParam)
        {
            Control c = Control.FromHandle(new IntPtr(hwnd));
            if (c == null) return 0;
            switch (wMsg)
            {
                case PBM_SETBARCOLOR:
                    {
                        int old = ColorTranslator.ToWin32(c.ForeColor);
                        c.ForeColor = ColorTranslator.FromWin32(lParam);
                        return old;
                    }
                case PBM_SETBKCOLOR:
                    {
                        int old = ColorTranslator.ToWin32(c.BackColor);
                        c.BackColor = ColorTranslator.FromWin32(lParam);
                        return old;
                    }
            }
            return 0;
        }
    }
}
