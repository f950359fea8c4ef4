/*
 * Abstracts the UI and clock services that pages and view models get from the Unity container;
 * App, for example, resolves IMessageBoxService when an unhandled exception occurs.
 */
using System;
using System.Windows;

namespace SeltaLor.Services
{
    /// <summary>アプリケーション情報</summary>
    public interface IApplicationInfoService
    {
        string ApplicationName { get; }

        Window MainWindow { get; }

        Window CurrentActiveWindow { get; }
    }

    /// <summary>メッセージボックスの表示</summary>
    public interface IMessageBoxService
    {
        /// <summary>
        /// App's unhandled-exception handler and LoginPage report errors through this.
        /// </summary>
        MessageBoxResult ShowException(Exception exception, string caption = null);

        MessageBoxResult ShowInformation(string messageBoxText, string caption = null);

        MessageBoxResult ShowWarning(string messageBoxText, string caption = null);

        bool ShowYesNo(string messageBoxText, string caption = null, bool defaultYes = true);
    }

    /// <summary>リソースに登録したウィンドウの表示</summary>
    public interface IWindowDisplayService
    {
        /// <summary>
        /// The key names a RegisterWindow resource, whose Type is the window to open.
        /// </summary>
        void Show(string key);

        bool? ShowDialog(string key);
    }

    /// <summary>現在日時</summary>
    public interface IDateTimeService
    {
        DateTime GetNow();

        DateTime GetToday();
    }
}
