/*
 * Code-behind for the confirmation page; the constructor only loads its XAML markup.
 */
using System.Windows;
using System.Windows.Controls;

namespace WelroNo
{
    /// <summary>
    /// Step04Page.xaml の相互作用ロジック
    /// </summary>
    public partial class Step04Page : Page
    {
        public Step04Page()
        {
            this.InitializeComponent();
        }
    }
}
