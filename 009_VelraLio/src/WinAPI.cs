using System;

namespace VelraLio
{
    /// <summary>
    /// The user32 calls with which MsgBox centres a message box on its owner (a CBT hook). Windows
    /// DLLs can't be had on this platform, so these do nothing: no hook is set and the box shows
    /// where MessageBox puts it.
    /// </summary>
    public static class WinAPI
    {
        public const int GWL_HINSTANCE = -6;
        public const int WH_CBT = 5;
        public const int HCBT_ACTIVATE = 5;
        public const int SWP_NOSIZE = 0x0001;
        public const int SWP_NOZORDER = 0x0004;
        public const int SWP_NOACTIVATE = 0x0010;

        public delegate IntPtr HOOKPROC(int nCode, IntPtr wParam, IntPtr lParam);

        public struct RECT
        {
            public int Left, Top, Right, Bottom;

            public RECT(int left, int top, int right, int bottom)
            {
                Left = left;
                Top = top;
                Right = right;
                Bottom = bottom;
            }
        }

        public static IntPtr GetWindowLong(IntPtr hWnd, int nIndex) => IntPtr.Zero;

        public static IntPtr GetCurrentThreadId() => IntPtr.Zero;

        public static IntPtr SetWindowsHookEx(int idHook, HOOKPROC lpfn, IntPtr hInstance, IntPtr threadId) => IntPtr.Zero;

        public static IntPtr CallNextHookEx(IntPtr hHook, int nCode, IntPtr wParam, IntPtr lParam) => IntPtr.Zero;

        public static bool UnhookWindowsHookEx(IntPtr hHook) => false;

        public static bool GetWindowRect(IntPtr hWnd, out RECT rect)
        {
            rect = new RECT();
            return false;
        }

        public static bool SetWindowPos(IntPtr hWnd, int hWndInsertAfter, int x, int y, int cx, int cy, int uFlags) => false;
    }
}
