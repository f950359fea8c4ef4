/*
 * Hooks WPF application startup but only calls the base handler, adding no startup logic of its
 * own.
 */
using System.Windows;

namespace WelroNo
{
    /// <summary>
    /// App.xaml の相互作用ロジック
    /// </summary>
    public partial class App : Application
    {
        protected override void OnStartup(StartupEventArgs e)
        {
            base.OnStartup(e);
        }
    }
}
