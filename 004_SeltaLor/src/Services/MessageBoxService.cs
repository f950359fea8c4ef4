/*
 * Shows WPF message boxes of several kinds through one Show method, which picks an owner window
 * and a default caption. Show walks up from OwnerElement to look for an owner window. If it finds
 * one, the box is modal to it and the caption falls back to the window's title. Otherwise the box
 * has no owner and the caption falls back to the application name from the injected
 * ApplicationInfoService.
 */
using System;
using System.Windows;
using Unity;

namespace SeltaLor.Services
{
    public class MessageBoxService : IMessageBoxService
    {
        private IApplicationInfoService applicationInfoService_;
        /// <summary>
        /// The Unity container fills this through property injection. It is read only when a
        /// caption is missing and no owner window is found.
        /// </summary>
        [Dependency]
        protected virtual IApplicationInfoService ApplicationInfoService
        {
            get { return applicationInfoService_; }
            set { applicationInfoService_ = value; }
        }

        private FrameworkElement ownerElement_;
        protected FrameworkElement OwnerElement
        {
            get { return ownerElement_; }
            private set { ownerElement_ = value;  }
        }

        public MessageBoxResult ShowError(string messageBoxText, string caption = null)
        {
            return this.Show(messageBoxText, caption, MessageBoxButton.OK, MessageBoxImage.Error, MessageBoxResult.Yes, MessageBoxOptions.None);
        }

        public MessageBoxResult ShowException(Exception exception, string caption = null)
        {
            // Only the message is shown; the exception type, stack trace and inner exceptions are
            // not.
            string message = exception.Message;
            return this.ShowError(message, caption);
        }

        public MessageBoxResult ShowInformation(string messageBoxText, string caption = null)
        {
            return this.Show(messageBoxText, caption, MessageBoxButton.OK, MessageBoxImage.Information, MessageBoxResult.Yes, MessageBoxOptions.None);
        }

        public MessageBoxResult ShowWarning(string messageBoxText, string caption = null)
        {
            return this.Show(messageBoxText, caption, MessageBoxButton.OK, MessageBoxImage.Warning, MessageBoxResult.Yes, MessageBoxOptions.None);
        }

        public bool ShowYesNo(string messageBoxText, string caption = null, bool defaultYes = true)
        {
            // This sets which button is preselected. The method returns true only when Yes is
            // chosen.
            var defaultResult = defaultYes ? MessageBoxResult.Yes : MessageBoxResult.No;
            var result = this.Show(messageBoxText, caption, MessageBoxButton.YesNo, MessageBoxImage.Question, defaultResult, MessageBoxOptions.None);
            return result == MessageBoxResult.Yes;
        }

        public virtual MessageBoxResult Show(string messageBoxText, string caption = null, MessageBoxButton buttons = MessageBoxButton.OK, MessageBoxImage icon = MessageBoxImage.None, MessageBoxResult defaultResult = MessageBoxResult.None, MessageBoxOptions options = MessageBoxOptions.None)
        {
            // A null OwnerElement skips the window search and leads to a box with no owner.
            var ownerWindow = this.OwnerElement == null ? null : GetOwnerWindow(this.OwnerElement);
            if (ownerWindow == null)
            {
                // An empty caption counts as missing, the same as null.
                if (string.IsNullOrEmpty(caption))
                {
                    caption = this.ApplicationInfoService.ApplicationName;
                }
                return System.Windows.MessageBox.Show(messageBoxText, caption, buttons, icon, defaultResult, options);                
            }

            if (string.IsNullOrEmpty(caption))
            {
                caption = ownerWindow.Title;
            }
            return System.Windows.MessageBox.Show(ownerWindow, messageBoxText, caption, buttons, icon, defaultResult, options);
        }

        protected static Window GetOwnerWindow(FrameworkElement ownerElement)
        {
            // Walks up the logical tree through Parent. Each element is tested first as a Window
            // itself, then by the window that hosts it, and the first hit ends the search.
            for (
                var element = ownerElement; 
                element != null; 
                element = element.Parent as FrameworkElement)
            {
                var win = element as Window;
                if (win != null)
                {
                    return win;
                }

                win = Window.GetWindow(element);
                if (win != null)
                {
                    return win;
                }
            }

            // Reached when the walk ends at the root or at a parent that is not a FrameworkElement
            // without finding a window.
            return null;
        }
    }
}
