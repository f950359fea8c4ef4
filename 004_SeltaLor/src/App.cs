/*
 * Hosts the WPF application for the transmission screens and turns any exception left unhandled on
 * the UI thread into an error log entry and a message box.
 */
using System.Windows;
using SeltaLor.Infrastructure;
using SeltaLor.Services;
using Unity;

namespace SeltaLor
{
    /// <summary>
    /// 伝送画面のWPFアプリケーション（WinFormsのプログラムから<see cref="ValderiaFacade"/>で開かれる）
    /// </summary>
    internal class App : Application
    {
        /// <summary>エラーログ（アセンブリと同じ場所のlogsフォルダー）</summary>
        public static ErrorFileLogger ErrorFileLogger { get; } = new ErrorFileLogger(typeof(App).Assembly, null, "error_{0:yyyyMMdd}.log");

        public App()
        {
            // 画面の操作中のエラーは記録して知らせ、画面は閉じない
            DispatcherUnhandledException += (sender, e) =>
            {
                ErrorFileLogger.Write(e.Exception);
                UnityInjector.Container.Resolve<IMessageBoxService>().ShowException(e.Exception);
                // Marking the exception handled keeps WPF from ending the application after the
                // message box closes, so the user stays on the current screen.
                e.Handled = true;
            };
        }
    }
}
