/*
 * Code-behind for the office entry page, where two buttons add and remove entries in the
 * Step02PageViewModel held as DataContext. The remaining handlers push empty text and early combo
 * box selections to their bound sources, as the first page does. Adding defers to the view model,
 * which enforces its own limit. Removal uses the list box selection index as the position in the
 * view model's list.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using WelroNo.ViewModels;

namespace WelroNo
{
    /// <summary>
    /// Step02Page.xaml の相互作用ロジック
    /// </summary>
    public partial class Step02Page : Page
    {
        public Step02Page()
        {
            this.InitializeComponent();
        }

        #region OfficeListBox

        private void Button_Click(object sender, RoutedEventArgs e)
        {
            // The cast yields null if the DataContext is another type, and the next call then
            // throws.
            Step02PageViewModel vm = this.DataContext as Step02PageViewModel;
            vm.AddOfficeDetailViewModel();
        }

        private void Button_Click_1(object sender, RoutedEventArgs e)
        {
            Step02PageViewModel vm = this.DataContext as Step02PageViewModel;

            // Deletion is offered only with two or more entries, so the list never drops below one
            // office; with one entry, the click does nothing.
            if (vm.OfficeDetailViewViewModelList.Count > 1)
            {
                MessageBoxResult result = MessageBox.Show("選択した事業所を削除してもよろしいですか？", "", MessageBoxButton.YesNo);
                // Yesが押された場合は選択中の事業所を削除する
                if (result == MessageBoxResult.Yes && OfficeListBox.SelectedIndex >= 0)
                {
                    // The list box index matches the same position in
                    // OfficeDetailViewViewModelList only while the list box displays that list
                    // unsorted and unfiltered.
                    vm.OfficeDetailViewViewModelList.RemoveAt(OfficeListBox.SelectedIndex);
                }
            }
        }

        #endregion

        private void textbox_LostFocus(object sender, RoutedEventArgs e)
        {
            TextBox tb = (TextBox)sender;
            if (string.IsNullOrEmpty(tb.Text))
            {
                var bindEx =
                (sender as TextBox)?.GetBindingExpression(TextBox.TextProperty);
                bindEx?.UpdateSource();
            }
        }

        private void ComboBox_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            bool b = false;
            ComboBox cb = (ComboBox)sender;

            // ステータス更新
            if (cb.SelectionBoxItem != null &&
                cb.SelectionBoxItem.GetType() != typeof(string))
            {
                // -1 or 0: no current item, or the first item in the view.
                if (cb.Items.CurrentPosition < 1)
                {
                    b = true;
                }
            }
            if (b)
            {
                var bindEx =
                (sender as ComboBox)?.GetBindingExpression(Selector.SelectedIndexProperty);
                bindEx?.UpdateSource();
            }
        }

        private void ComboBox_LostFocus(object sender, RoutedEventArgs e)
        {
            bool b = false;
            ComboBox cb = (ComboBox)sender;

            // ステータス更新
            if (cb.IsDropDownOpen == false &&
                cb.SelectionBoxItem != null &&
                cb.SelectionBoxItem.GetType() != typeof(string))
            {
                if (cb.Items.CurrentPosition < 1)
                {
                    b = true;
                }
            }
            if (b)
            {
                var bindEx =
                (sender as ComboBox)?.GetBindingExpression(Selector.SelectedIndexProperty);
                bindEx?.UpdateSource();
            }
        }
    }
}
