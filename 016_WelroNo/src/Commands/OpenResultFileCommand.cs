/*
 * Runs OpenHtmlFile on the view model of the page now shown. The casts require the frame to hold a
 * Step05Page whose DataContext is a Step05PageViewModel; otherwise InvalidCastException is thrown.
 */
using WelroNo.ViewModels;
using System;
using System.Windows;
using System.Windows.Input;

namespace WelroNo.Commands
{
    public class OpenResultFileCommand : ICommand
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
            var window = (MainWindow)App.Current.MainWindow;
            var navi = window.Navi;

            var step05Page = (Step05Page)navi.Content;
            var viewModel = (Step05PageViewModel)step05Page.DataContext;
            viewModel.OpenHtmlFile();
        }
    }
}
