/*
 * Exposes the WPF application's name, main window, active window and dispatcher through virtual
 * members. These members can be overridden, and CloseMainWindow uses them.
 */
using System.Linq;
using System.Windows;
using System.Windows.Threading;

namespace SeltaLor.Services
{
    public class ApplicationInfoService : IApplicationInfoService
    {
        public virtual string ApplicationName => "スマート伝送";

        public virtual Window MainWindow {
            get {
                return Application.Current.MainWindow;
            }
        }

        public virtual Window CurrentActiveWindow {
            get {
                var app = Application.Current;

                // SingleOrDefault returns null when no window is active and throws
                // InvalidOperationException if more than one window reports IsActive.
                var activeWin = app.Windows.OfType<Window>().SingleOrDefault(
                    x => x.IsActive);

                return activeWin;
            }
        }

        public virtual Dispatcher Dispatcher {
            get {
                return Application.Current.Dispatcher;
            }
        }

        public void CloseMainWindow()
        {
            var win = MainWindow;
            // Does nothing when there is no main window yet.
            if (win != null) {
                win.Close();
            }
        }
    }
}
