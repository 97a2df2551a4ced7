/*
 * Calls user32 to poll a key's asynchronous state, or to read and rewrite the calling thread's
 * 256-entry keyboard state table so one virtual key reads as released.
 */
using System.Runtime.InteropServices;
using System.Threading;

namespace QuaneLix
{
    public class TastieraClass
    {
        public enum AsciiCode
        {
            Shift = 0x10, // 16
            Ctrl = 0x11, // 17
            Alt = 0x12,
        }

        // VirtualKeyCodes can be found here: http://msdn.microsoft.com/en-us/library/dd375731.aspx
        [DllImport("user32.dll", EntryPoint = "GetAsyncKeyState")]
        public static extern short GetAsyncKeyState(int vKey);

        [DllImport("user32.dll", EntryPoint = "GetKeyboardState")]
        public static extern bool GetKeyboardState(byte[] lpKeyState);

        [DllImport("user32.dll", EntryPoint = "SetKeyboardState")]
        public static extern bool SetKeyboardState(byte[] lpKeyState);

        /// <summary>
        /// Clears the state of the specified virtual key
        /// </summary>
        /// <param name="vk">Virtual key code</param>
        public static void ClearKeyState(int vk)
        {
            byte[] keyboardState = new byte[256];
            if (GetKeyboardState(keyboardState))
            {
                // vk indexes the 256-byte table, so it must be 0–255 or this throws
                // IndexOutOfRangeException.
                keyboardState[vk] = 0;
                SetKeyboardState(keyboardState);
                // The one-second block happens only after a successful read; the result of
                // SetKeyboardState is not checked.
                Thread.Sleep(1000);
            }
        }
    }
}
