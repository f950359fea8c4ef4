/*
 * Code-behind for a page whose only logic is loading its XAML markup.
 */
using System.Windows.Controls;

namespace WelroNo
{
    /// <summary>
    /// Step03Page.xaml の相互作用ロジック
    /// </summary>
    public partial class Step03Page : Page
    {
        public Step03Page()
        {
            this.InitializeComponent();
        }
    }
}
