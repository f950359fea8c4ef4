/*
 * Moves the wizard in MainWindow's frame back one URI in window.UriList, resets the next-button
 * label and updates the progress menu. Nothing is validated. When the target is the first page,
 * the office list of the Step02Page being left is stored in AppProperty.
 */
using System;
using System.Linq;
using System.Windows;
using System.Windows.Input;
using WelroNo.Models;
using WelroNo.ViewModels;

namespace WelroNo.Commands
{
    public class PreviousPageCommand : ICommand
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
            var viewModel = App.Current.MainWindow
             .GetType()
             .GetProperty("DataContext", System.Reflection.BindingFlags.IgnoreCase | System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic)
             .GetValue(App.Current.MainWindow, null) as MainWindowViewModel;


            var window = (MainWindow)App.Current.MainWindow;

            var navi = window.Navi;
            // On the page at position 2, index becomes 1. On the first page it becomes -1, and a
            // source missing from the list gives -2; both skip all work.
            var index = (window.UriList.FindIndex(p => p == navi.CurrentSource)) - 1;

            if (index >= 0)
            {
                navi.Navigate(window.UriList[index]);

                if (index < (window.UriList.Count))
                {
                    navi.Navigate(window.UriList[index]);
                    viewModel.NextButtonTitle = "次に進む";
                    viewModel.UpdateProgressMenu(index);

                    // Here the cast expects navi.Content still to be the Step02Page being left.
                    // Storing its office list keeps edits to it that were made since step 2 was
                    // last confirmed.
                    if (index == 0)
                    {
                        var page3 = (Step02Page)navi.Content;
                        var viewModel3 = (Step02PageViewModel)page3.DataContext;

                        AppProperty.SetOfficeList(viewModel3.OfficeDetailViewViewModelList);
                    }
                }
            }
        }
    }
}
