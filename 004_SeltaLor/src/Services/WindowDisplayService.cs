/*
 * Opens windows by resource key. It looks up a RegisterWindow entry from the owner window's
 * resources, creates an instance of the registered type, and sets the owner. The owner is the
 * active window, or the main window when none is active.
 */
using System.Windows;
using SeltaLor.Behaviors;
using Unity;

namespace SeltaLor.Services
{
    public class WindowDisplayService : IWindowDisplayService
    {
        [Dependency]
        protected virtual IApplicationInfoService ApplicationInfoService { get; set; }

        protected virtual Window GetOwnerWindow()
        {
            // When no window is active, for example because the application is in the background,
            // the main window becomes the owner.
            return (this.ApplicationInfoService.CurrentActiveWindow
                    ?? Application.Current.MainWindow);
        }

        protected Window CreateWindow(string key)
        {
            var ownerWin = GetOwnerWindow();

            RegisterWindow reg;
            try {
                // FindResource searches from the owner window up through the application
                // resources. The entry must be a RegisterWindow, or the cast throws.
                reg = (RegisterWindow)ownerWin.FindResource(key);
            } catch (ResourceReferenceKeyNotFoundException) {
                throw new ResourceReferenceKeyNotFoundException(
                    string.Format("'{0}' resource not found.\nMake sure that '<b:RegisterWindow x:Key=\"{0}\" Type=\"{{x:Type ...}}\"/>' element is in resource dictionary.",
                                  key),
                    key);
            }

            // The registered type needs a public parameterless constructor and must derive from
            // Window.
            var win = (Window)System.Activator.CreateInstance(reg.Type);
            win.Owner = ownerWin;

            return win;
        }

        public void Show(string key)
        {
            var win = CreateWindow(key);
            win.Show();
        }

        public bool? ShowDialog(string key)
        {
            var win = CreateWindow(key);
            return win.ShowDialog();
        }
    }
}
