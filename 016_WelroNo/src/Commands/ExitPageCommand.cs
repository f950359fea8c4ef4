/*
 * Asks in a Yes/No message box whether to cancel the application form, and shuts the whole WPF
 * application down only when Yes is chosen. CanExecute always returns true, so the button is never
 * disabled.
 */
using WelroNo.ViewModels;
using System;
using System.Windows;
using System.Windows.Input;

namespace WelroNo.Commands
{
    public class ExitPageCommand : ICommand
    {
        public event EventHandler CanExecuteChanged;

        public bool CanExecute(object parameter)
        {
            return true;
        }

        public void RaiseCanExecuteChanged()
        {
            CanExecuteChanged?.Invoke(this, EventArgs.Empty);
        }

        public void Execute(object parameter)
        {
            var msg = $"スマート伝送の申込みをキャンセルしますか。";
            var result = MessageBox.Show(msg, "", MessageBoxButton.YesNo);

            if (result == MessageBoxResult.Yes)
            {
                Application.Current.Shutdown();
            }
        }
    }
}
