/*
 * Code-behind for the final page, which opens clicked hyperlinks through the operating system
 * instead of inside the page's frame.
 */
using System.Diagnostics;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Navigation;

namespace WelroNo
{
    /// <summary>
    /// Step05Page.xaml の相互作用ロジック
    /// </summary>
    public partial class Step05Page : Page
    {
        public Step05Page()
        {
            this.InitializeComponent();
        }

        private void Hyperlink_RequestNavigate(object sender, RequestNavigateEventArgs e)
        {
            Process.Start(new ProcessStartInfo(e.Uri.AbsoluteUri));
            // Marks the event handled so the frame does not also navigate.
            e.Handled = true;
        }
    }
}
