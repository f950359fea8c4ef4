/*
 * Wraps the application's main window as a NavigationWindow, forwarding its load and navigation
 * events and its back-history operations. Page types are turned into pack URIs for their XAML by
 * stripping the assembly name from the type's full name and mapping namespace dots to folder
 * slashes. The Navigate overloads that take a URI resolve it against the window's base URI, and
 * the generic overload builds its URI from the type first. Every member looks up
 * Application.Current.MainWindow again on each call.
 */
using System;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Navigation;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// ナビゲーションウィンドウに対して操作を行うヘルパー。
    /// </summary>
    public static class NavigationHelper
    {
        /// <summary>
        /// This is re-evaluated on every access, so it follows whatever the current main window is.
        /// The cast throws InvalidCastException if that window is not a NavigationWindow.
        /// </summary>
        private static NavigationWindow CurrentNavigationWindow
            => (NavigationWindow)Application.Current.MainWindow;

        /// <summary>基点となるURIを取得します。</summary>
        public static Uri BaseUri => ((IUriContext)CurrentNavigationWindow).BaseUri;

        /// <summary>
        /// ナビゲート先のコンテンツが読み込まれたときに発生するイベント。
        /// </summary>
        public static event LoadCompletedEventHandler LoadCompleted {
            // Handlers attach to the window that is main at subscription time. Removing a handler
            // after the main window has changed targets the new window, not the one the handler
            // was added to.
            add { CurrentNavigationWindow.LoadCompleted += value; }
            remove { CurrentNavigationWindow.LoadCompleted -= value; }
        }

        /// <summary>
        /// ナビゲート先のコンテンツが見つかったときに発生するイベント。
        /// </summary>
        public static event NavigatedEventHandler Navigated {
            add { CurrentNavigationWindow.Navigated += value; }
            remove { CurrentNavigationWindow.Navigated -= value; }
        }

        /// <summary>
        /// ナビゲーションウィンドウのあるアセンブリ内にあるファイルを
        /// 取得するための相対URIから、絶対URIを取得します。
        /// </summary>
        /// <param name="relativeUri">元となる相対URI。</param>
        /// <returns>取得した絶対URI。</returns>
        public static Uri GetPackUriFromRelativeUri(Uri relativeUri)
        {
            // Combining the base URI with a relative URI gives a pack URI inside the navigation
            // window's assembly. If relativeUri is already absolute, it is returned unchanged.
            return new Uri(BaseUri, relativeUri);
        }

        /// <summary>
        /// 指定したページのファイルを取得するための絶対URIを取得します。
        /// </summary>
        /// <param name="page">対象となるページ。</param>
        /// <returns>取得した絶対URI。</returns>
        public static Uri GetPackUri(Page page)
        {
            return GetPackUri(page.GetType());
        }

        /// <summary>
        /// 型引数で示した型のページのファイルを取得するための絶対URIを取得します。
        /// </summary>
        /// <typeparam name="T">対象となるページの型。</typeparam>
        /// <returns>取得した絶対URI。</returns>
        public static Uri GetPackUri<T>() where T : Page
        {
            return GetPackUri(typeof(T));
        }

        /// <summary>
        /// 指定した型のページのファイルを取得するための絶対URIを取得します。
        /// </summary>
        /// <param name="pageType">対象となるページの型。</param>
        /// <returns>取得した絶対URI。</returns>
        public static Uri GetPackUri(Type pageType)
        {
            var assemblyName = pageType.Assembly.GetName().Name;
            // The "^" anchor and Regex.Escape make only a literal leading occurrence of the
            // assembly name match, so dots in the name are not treated as wildcards.
            var rootNamespaceGetter = new Regex(string.Concat(
                "^", Regex.Escape(assemblyName)));
            var localPageName = string.Concat(
                rootNamespaceGetter.Replace(pageType.FullName, "").Replace(".", "/"), ".xaml");
            return new Uri(string.Concat(
                "pack://application:,,,/",
                assemblyName, ";component", localPageName));
        }

        /// <summary>
        /// 指定した相対URIへナビゲートします。
        /// </summary>
        /// <param name="pageRelativeUri">
        /// ナビゲート先ページのナビゲーションウィンドウからの相対URI。
        /// </param>
        public static void Navigate(Uri pageRelativeUri)
        {
            Navigate(pageRelativeUri, null);
        }

        /// <summary>
        /// 指定した相対URIへナビゲートします。
        /// また、データ オブジェクトをナビゲーション先のコンテンツに渡します。
        /// </summary>
        /// <param name="pageRelativeUri">
        /// ナビゲート先ページのナビゲーションウィンドウからの相対URI。
        /// </param>
        /// <param name="extraData">
        /// ナビゲート時に渡される <see cref="System.Object"/>。
        /// </param>
        public static void Navigate(Uri pageRelativeUri, Object extraData)
        {
            // Navigate<T> reaches here with an absolute pack URI, which passes through the
            // combination with BaseUri unchanged.
            var packUri = GetPackUriFromRelativeUri(pageRelativeUri);
            CurrentNavigationWindow.Navigate(packUri, extraData);
        }

        /// <summary>
        /// 指定したページへナビゲートします。
        /// また、データ オブジェクトをナビゲーション先のコンテンツに渡します。
        /// </summary>
        /// <param name="page">ナビゲート先ページ。</param>
        /// <param name="extraData">
        /// ナビゲート時に渡される <see cref="System.Object"/>。
        /// </param>
        public static void Navigate(Page page, Object extraData)
        {
            // Navigating to an existing instance displays that object directly instead of loading
            // XAML by URI.
            CurrentNavigationWindow.Navigate(page, extraData);
        }

        /// <summary>
        /// 指定した型のページへナビゲートします。
        /// また、データ オブジェクトをナビゲーション先のコンテンツに渡します。
        /// </summary>
        /// <typeparam name="T">ナビゲート先ページの型。</typeparam>
        /// <param name="extraData">
        /// ナビゲート時に渡される <see cref="System.Object"/>。
        /// </param>
        public static void Navigate<T>(Object extraData) where T : Page, new()
        {
            Navigate(GetPackUri(typeof(T)), extraData);
        }

        /// <summary>
        /// 戻る履歴を1つ削除します。
        /// </summary>
        public static void RemoveBackEntry()
        {
            CurrentNavigationWindow.RemoveBackEntry();
        }

        /// <summary>
        /// 戻る履歴をすべて削除します。
        /// </summary>
        public static void RemoveAllBackEntries()
        {
            var navWin = CurrentNavigationWindow;
            // BackStack is a non-generic IEnumerable, so Cast is needed for Any. Entries are
            // removed one at a time until none are left.
            while (navWin.BackStack.Cast<object>().Any()) {
                navWin.RemoveBackEntry();
            }
        }

        /// <summary>
        /// 現在表示されているページを取得します。
        /// </summary>
        /// <returns>取得したページ。</returns>
        public static Page GetCurrentPage()
        {
            // Returns null when the window's content is not a Page, for example before the first
            // navigation.
            return CurrentNavigationWindow.Content as Page;
        }
    }
}
