/*
 * Centers a standard Windows Forms message box over its owner window. The static Show builds a
 * per-call instance that holds the owner and hook handle, installs a CBT hook for the current
 * thread, then shows the box. When the box activates, the callback moves it to the owner's center
 * and removes itself.
 */
using System;
using System.Windows.Forms;

namespace VelraLio
{
    public class MsgBox
    {
        /// <summary>
        /// The owner must be non-null with a valid Handle, since both the hook setup and the
        /// centering read it.
        /// </summary>
        public static DialogResult Show(IWin32Window owner,
            string messageBoxText,
            string caption,
            MessageBoxButtons button,
            MessageBoxIcon icon)
        {
            MsgBox msgBox = new MsgBox(owner);
            return msgBox.Show(messageBoxText, caption, button, icon);
        }

        IWin32Window m_ownerWindow = null;
        /// <summary>
        /// Show sets this handle; HookProc passes it to the next hook and clears it after
        /// unhooking.
        /// </summary>
        IntPtr m_hHook = IntPtr.Zero;

        private MsgBox(IWin32Window window)
        {
            m_ownerWindow = window;
        }
        DialogResult Show(string messageBoxText,
            string caption,
            MessageBoxButtons button,
            MessageBoxIcon icon)
        {
            // set the hook
            IntPtr hInstance = WinAPI.GetWindowLong(
                                    m_ownerWindow.Handle,
                                    WinAPI.GWL_HINSTANCE);
            IntPtr threadId = WinAPI.GetCurrentThreadId();
            // The delegate is kept in a local so it can be held alive while native code may still
            // call it.
            WinAPI.HOOKPROC hookProc = new WinAPI.HOOKPROC(HookProc);
            m_hHook = WinAPI.SetWindowsHookEx(
                                    WinAPI.WH_CBT,
                                    hookProc,
                                    hInstance,
                                    threadId);

            // show the MessageBox
            DialogResult dialogResult = MessageBox.Show(
                            m_ownerWindow,
                            messageBoxText,
                            caption,
                            button,
                            icon);
            // Keeps the delegate from being collected before MessageBox.Show returns and the hook
            // stops calling it.
            GC.KeepAlive(hookProc);
            return dialogResult;
        }

        IntPtr HookProc(int nCode, IntPtr wParam, IntPtr lParam)
        {
            if (nCode == WinAPI.HCBT_ACTIVATE)
            {
                // get the parent window's rectangle
                WinAPI.RECT rectForm = new WinAPI.RECT(0, 0, 0, 0);
                WinAPI.RECT rectDlg = new WinAPI.RECT(0, 0, 0, 0);

                WinAPI.GetWindowRect(m_ownerWindow.Handle, out rectForm);

                // get the messagebox's rectangle
                WinAPI.GetWindowRect(wParam, out rectDlg);

                // calculate the location of the messagebox
                int dlgX = rectForm.Left + (rectForm.Right - rectForm.Left) / 2 - (rectDlg.Right - rectDlg.Left) / 2;
                // Midpoint of the owner minus half the dialog size, with integer division: owner
                // Left 100, Right 500 and dialog width 200 give X = 100 + 200 - 100 = 200.
                int dlgY = rectForm.Top + (rectForm.Bottom - rectForm.Top) / 2 - (rectDlg.Bottom - rectDlg.Top) / 2;

                // move the messagebox
                WinAPI.SetWindowPos(wParam, 0,
                                    dlgX, dlgY,
                                    0, 0,
                                    WinAPI.SWP_NOACTIVATE | WinAPI.SWP_NOSIZE | WinAPI.SWP_NOZORDER);

                // call the next hook
                IntPtr result = WinAPI.CallNextHookEx(m_hHook, nCode, wParam, lParam);

                // release the WH_CBT hook
                WinAPI.UnhookWindowsHookEx(m_hHook);
                m_hHook = IntPtr.Zero;

                return result;

            }
            // Other CBT codes pass through, and the hook stays installed until the first
            // activation.
            return WinAPI.CallNextHookEx(m_hHook, nCode, wParam, lParam);
        }
    }
}
