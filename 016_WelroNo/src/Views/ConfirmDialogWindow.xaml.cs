/*
 * Code-behind for the confirmation dialog: the Yes handler sets DialogResult to true, which in WPF
 * closes a window opened with ShowDialog and makes that call return true.
 */
using System.Windows;

namespace WelroNo.Views
{
    /// <summary>
    /// 事業所情報の入力後の確認ダイアログ。「はい」で DialogResult が true、「いいえ」で false。
    /// </summary>
    public partial class ConfirmDialogWindow : Window
    {
        public ConfirmDialogWindow()
        {
            InitializeComponent();
        }

        private void YesButton_Click(object sender, RoutedEventArgs e)
        {
            DialogResult = true;
        }
    }
}
