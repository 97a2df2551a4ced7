// Stand-in for the ComponentOne C1.Util.Win.Win32 wrappers. No Windows DLL is called: each
// function answers from the managed WinForms objects behind the window handles.
using System;
using System.Reflection;
using System.Windows.Forms;

namespace C1.Util.Win
{
    public static partial class Win32
    {
        /// <summary>Low 16 bits of a message parameter, unsigned.</summary>
        public static int LOWORDU(IntPtr value) => (int)((long)value & 0xFFFF);
        public static int HIWORDU(IntPtr value) => (int)(((long)value >> 16) & 0xFFFF);

        /// <summary>Windows 11 styling is never in use here.</summary>
        public static bool IsWin11() => false;

        /// <summary>Handle of the focused control of the active form, or zero.</summary>
        public static IntPtr GetFocus()
        {
            Control c = Form.ActiveForm;
            while (c is ContainerControl cc && cc.ActiveControl != null && cc.ActiveControl != c) c = cc.ActiveControl;
            return c != null && c.IsHandleCreated ? c.Handle : IntPtr.Zero;
        }

        /// <summary>True when <paramref name="child"/> is a descendant window of <paramref name="parent"/>.</summary>
        public static bool IsChild(IntPtr parent, IntPtr child)
        {
            var p = Control.FromHandle(parent);
            var c = Control.FromHandle(child);
            if (p == null || c == null) return false;
            for (var x = c.Parent; x != null; x = x.Parent) if (x == p) return true;
            return false;
        }

        /// <summary>GA_PARENT (1) or GA_ROOT (2) of a window.</summary>
        public static IntPtr GetAncestor(IntPtr hwnd, uint flags)
        {
            var c = Control.FromHandle(hwnd);
            if (c == null) return IntPtr.Zero;
            if (flags == 1) return c.Parent != null ? c.Parent.Handle : IntPtr.Zero;
            while (c.Parent != null) c = c.Parent;
            return c.Handle;
        }

        /// <summary>GWL_STYLE (-16) or GWL_EXSTYLE (-20) of a window, from its CreateParams.</summary>
        public static int GetWindowLong(IntPtr hwnd, int index)
        {
            var c = Control.FromHandle(hwnd);
            if (c == null) return 0;
            var cp = (CreateParams)typeof(Control).GetProperty("CreateParams", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(c, null);
            return index == -20 ? cp.ExStyle : index == -16 ? cp.Style : 0;
        }

        /// <summary>Sets the parent window; a zero parent makes the control a top-level window.</summary>
        public static IntPtr SetParent(IntPtr child, IntPtr parent)
        {
            var c = Control.FromHandle(child);
            var old = c?.Parent;
            if (c != null && !(c is Form)) c.Parent = parent == IntPtr.Zero ? null : Control.FromHandle(parent);
            return old != null ? old.Handle : IntPtr.Zero;
        }

        /// <summary>Delivers a message to the control's window procedure.</summary>
        /// <summary>A message with a string parameter (cue banners and the like): nothing to do here.</summary>
        public static IntPtr SendMessage(IntPtr hwnd, int msg, IntPtr wParam, string lParam) => IntPtr.Zero;

        public static IntPtr SendMessage(IntPtr hwnd, int msg, IntPtr wParam, IntPtr lParam)
        {
            var c = Control.FromHandle(hwnd);
            if (c == null) return IntPtr.Zero;
            var m = Message.Create(hwnd, msg, wParam, lParam);
            var wndProc = typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(Message).MakeByRefType() }, null);
            var args = new object[] { m };
            wndProc.Invoke(c, args);
            return ((Message)args[0]).Result;
        }
    }
}

namespace C1.Util.Licensing
{
    /// <summary>
    /// The licence check of the controls. No licence key exists in this build and none is made:
    /// every check answers "not licensed" (evaluation state), which the controls' constructors
    /// ignore as their code does.
    /// </summary>
    public static class ProviderInfo
    {
        /// <summary>Looks for a licence of <paramref name="type"/>; there is none, so false.</summary>
        public static bool Validate(Type type, object instance)
        {
            System.Diagnostics.Trace.WriteLine("ComponentOne stand-in: " + type?.Name + " is not licensed (evaluation).");
            return false;
        }

        /// <summary>The same check as <see cref="Validate"/>, as the controls' constructors call it.</summary>
        public static bool b(Type type, object instance) => Validate(type, instance);

        /// <summary>Design-time about box: shows the product and its (absent) licence.</summary>
        public static void ShowAboutBox(object instance)
        {
            MessageBox.Show((instance?.GetType().Name ?? "") + "\nNot licensed (evaluation).", "About");
        }
    }
}
