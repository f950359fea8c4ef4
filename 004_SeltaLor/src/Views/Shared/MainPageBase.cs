/*
 * Base page that gives every main page shared behaviour. The constructor injects dependencies,
 * hooks Loaded, and subscribes to the session's office-change event. Navigation load completion
 * and leaving the page each become a single call to a virtual hook that subclasses override. When
 * the selected office changes while this page is current, the page raises a direct routed event on
 * itself.
 */
using System;
using System.ComponentModel;
using System.IO;
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Navigation;
using SeltaLor.Behaviors;
using SeltaLor.Infrastructure;
using SeltaLor.Services;
using Unity;

namespace SeltaLor.Views.Shared
{
    /// <summary>
    /// 各メインページの基底クラス
    /// </summary>
    public class MainPageBase : Page
    {
        /// <summary>
        /// コンストラクター
        /// </summary>
        public MainPageBase()
        {
            // Runs first, so the [Dependency] ApplicationInfoService property is filled before
            // PageLoaded uses it.
            UnityInjector.Container.BuildUp(this);

            Loaded += PageLoaded;
            SeltaLor.ViewModels.Session.Instance.SelectedOfficeChanged += SessionSelectedOfficeChanged;
        }

        /// <summary>
        /// 画面初期化時
        /// </summary>
        protected override void OnInitialized(EventArgs e)
        {
            base.OnInitialized(e);

            // Removing the handler before adding it keeps a single subscription, even if this runs
            // more than once.
            NavigationHelper.LoadCompleted -= WindowLoadCompleted;
            NavigationHelper.LoadCompleted += WindowLoadCompleted;
        }

        /// <summary>
        /// Navigation完了時
        /// </summary>
        private void WindowLoadCompleted(object sender, NavigationEventArgs e)
        {
            // Unsubscribing first means the hook runs once for each subscription made in
            // OnInitialized.
            NavigationHelper.LoadCompleted -= WindowLoadCompleted;
            ProcessNavigationLoadCompleted(e);
        }

        /// <summary>
        /// Navigation完了時の画面固有処理
        /// </summary>
        protected virtual void ProcessNavigationLoadCompleted(NavigationEventArgs e)
        {
        }

        /// <summary>
        /// ナビゲーター
        /// </summary>
        private NavigationService cachedNavigationService;

        /// <summary>
        /// 自画面読み込み時
        /// </summary>
        protected virtual void PageLoaded(object sender, RoutedEventArgs e)
        {
            // アプリケーション情報
            var assembly = Assembly.GetExecutingAssembly();
            // The title holds the application name, the assembly version, and the assembly file's
            // last write time formatted yyyy-MM-dd HH:mm in angle brackets.
            WindowTitle = string.Format(
                "{0}  {1} <{2:yyyy-MM-dd HH:mm}>",
                ApplicationInfoService.ApplicationName,
                assembly.GetName().Version,
                File.GetLastWriteTime(assembly.Location));
            ApplicationInfoService.MainWindow.SetValue(WindowPageHelper.PageTitleProperty, Title);

            // 離脱監視
            cachedNavigationService = NavigationService;
            // The service is kept so NavigatedFrom unsubscribes from the same instance. The page
            // must be hosted where NavigationService is not null. Each Loaded adds one
            // subscription, which the next Navigated removes.
            cachedNavigationService.Navigated += NavigatedFrom;
        }
        /// <summary>
        /// ページ離脱時
        /// </summary>
        private void NavigatedFrom(object sender, NavigationEventArgs e)
        {
            cachedNavigationService.Navigated -= NavigatedFrom;
            ProcessNavigatedFrom(e);
        }

        /// <summary>
        /// ページ離脱時処理
        /// </summary>
        protected virtual void ProcessNavigatedFrom(NavigationEventArgs e)
        {
        }

        /// <summary>
        /// 選択営業所更新時
        /// </summary>
        private void SessionSelectedOfficeChanged(object sender, EventArgs e)
        {
            // アクティブページでのみ処理
            if (this != NavigationHelper.GetCurrentPage())
                return;

            // クリアなら変更時処理しない
            if (ViewModels.Session.Instance.SelectedOffice == null)
                return;

            // 選択営業所を変更するルートイベント送信
            var eventArgs = new RoutedEventArgs(SelectedOfficeChangedOnCurrentEvent, this);
            // With direct routing, only handlers attached to this page receive the event.
            RaiseEvent(eventArgs);
        }

        /// <summary>
        /// 選択営業所を変更するルートイベント
        /// </summary>
        public static readonly RoutedEvent SelectedOfficeChangedOnCurrentEvent =
            EventManager.RegisterRoutedEvent("SelectedOfficeChangedOnCurrent", RoutingStrategy.Direct,
                typeof(RoutedEventHandler), typeof(MainPageBase));
        /// <summary>
        /// 選択営業所を変更するルートイベント
        /// </summary>
        public event RoutedEventHandler SelectedOfficeChangedOnCurrent
        {
            add { AddHandler(SelectedOfficeChangedOnCurrentEvent, value); }
            remove { RemoveHandler(SelectedOfficeChangedOnCurrentEvent, value); }
        }

        #region プロパティ
        /// <summary>
        /// アプリケーション情報
        /// </summary>
        [Dependency]
        protected virtual IApplicationInfoService ApplicationInfoService { get; set; }

        /// <summary>
        /// 画面退避ボタンの実行可否
        /// </summary>
        /// <remarks>
        /// ログイン画面とユーザー情報画面以外で実行可能とする
        /// </remarks>
        public virtual bool CanLogout { get { return true; } }
        #endregion
    }
}
