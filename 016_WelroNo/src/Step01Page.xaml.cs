/*
 * Code-behind for the first input page that forces bound values back to their sources at chosen
 * moments. A text box pushes its text when it loses focus while empty. A combo box pushes its
 * SelectedIndex when its view's current position is at or before the first item. The two combo box
 * handlers share the same test, and the focus handler also waits until the drop-down is closed.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;

namespace WelroNo
{
    /// <summary>
    /// Step01Page.xaml の相互作用ロジック
    /// </summary>
    public partial class Step01Page : Page
    {
        public Step01Page()
        {
            this.InitializeComponent();
        }


        private void ComboBox_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            bool b = false;
            ComboBox cb = (ComboBox)sender;

            // ステータス更新
            if (cb.SelectionBoxItem != null &&
                cb.SelectionBoxItem.GetType() != typeof(string))
            {
                // CurrentPosition is -1 before any item and 0 at the first, so only these two
                // cases trigger the update.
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

        /// <summary>
        /// Same rule as on selection change, but skipped while the drop-down list is still open.
        /// </summary>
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
