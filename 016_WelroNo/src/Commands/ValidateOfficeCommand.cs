/*
 * Re-applies the office detail inputs of the step 2 page to their bound sources when the user
 * changes the selection in the office list box. This updates the stored values and their
 * validation for the shown entry. The command parameter must be that ListBox. It works only when
 * the selected entry is an OfficeDetailViewViewModel whose ValidateOnce is true, so entries
 * without that flag are left alone. Its control list is the same as the one NextPageCommand pushes
 * before validating step 2, so a field added to one should be added to the other.
 */
using WelroNo.ViewModels;
using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Input;
using System.Windows.Navigation;

namespace WelroNo.Commands
{
    public class ValidateOfficeCommand : ICommand
    {
        public event EventHandler CanExecuteChanged;

        public void RaiseCanExecuteChanged()
        {
            CanExecuteChanged?.Invoke(this, EventArgs.Empty);
        }

        public void Execute(object parameter)
        {
            // A null parameter does nothing. Any other value must be a ListBox, or the cast below
            // throws InvalidCastException.
            if (parameter == null)
            {
                return;
            }

            var window = (MainWindow)App.Current.MainWindow;
            NavigationService navi = window.Navi;
            var page2 = (Step02Page)navi.Content;
            var viewModel = (Step02PageViewModel)page2.DataContext;

            // The frame must be showing a Step02Page with a Step02PageViewModel, otherwise the
            // casts above throw. A selected item of another type makes this cast throw.
            var box = (System.Windows.Controls.ListBox)parameter;
            var model = (OfficeDetailViewViewModel)box.SelectedItem;

            // With no selection, or with ValidateOnce false, the sources are not updated.
            if (model != null && model.ValidateOnce)
            {
                page2.OfficeNameTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeKokuhorenUserIdTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();

                page2.OfficeAreaClassComboBox.GetBindingExpression(Selector.SelectedIndexProperty).UpdateSource();
                page2.OfficeRepresentativeLastNameTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeRepresentativeLastNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeRepresentativeFirstNameTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeRepresentativeFirstNameKanaTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeTelephoneNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeFaxNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeZipCodeTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficePrefectureComboBox.GetBindingExpression(Selector.SelectedIndexProperty).UpdateSource();
                page2.OfficeCityTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeAddressTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
                page2.OfficeBuildingNameAndRoomNumberTextBox.GetBindingExpression(System.Windows.Controls.TextBox.TextProperty).UpdateSource();
            }
        }

        /// <summary>
        /// Always true, so the command is never disabled and CanExecuteChanged does not change
        /// that.
        /// </summary>
        public bool CanExecute(object parameter)
        {
            return true;
        }
    }
}
