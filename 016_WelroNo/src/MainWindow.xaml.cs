/*
 * Runs a five-page step wizard inside a Frame. The constructor caches the frame's navigation
 * service, and the frame's Loaded handler opens the first page. After each navigation, the handler
 * looks up the current page in the ordered URI list and enables or disables the previous and next
 * buttons. Both the service and the list are settable properties, so replacing the list changes
 * which pages the button logic recognizes.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;
using System.Windows.Navigation;

namespace WelroNo
{
    /// <summary>
    /// MainWindow.xaml の相互作用ロジック
    /// </summary>
    public partial class MainWindow : Window
    {
        /// <summary>
        /// ナビゲーションサービス
        /// </summary>
        private NavigationService _navi;

        /// <summary>
        /// ナビゲーションサービスの取得および設定
        /// </summary>
        public NavigationService Navi
        {
            get { return _navi; }
            set { _navi = value; }
        }

        /// <summary>
        /// ページへのリンク
        /// </summary>
        private List<System.Uri> _uriList = new List<System.Uri>()
        {
            new System.Uri("Views/Step01Page.xaml", System.UriKind.Relative),
            new System.Uri("Views/Step02Page.xaml", System.UriKind.Relative),
            new System.Uri("Views/Step03Page.xaml", System.UriKind.Relative),
            new System.Uri("Views/Step04Page.xaml", System.UriKind.Relative),
            new System.Uri("Views/Step05Page.xaml", System.UriKind.Relative)
        };

        /// <summary>
        /// ページへのリンクの取得および設定
        /// </summary>
        public List<System.Uri> UriList
        {
            get { return _uriList; }
            set { _uriList = value; }
        }

        /// <summary>
        /// MainWindowコンストラクタ
        /// </summary>
        public MainWindow()
        {
            InitializeComponent();
            // Must follow InitializeComponent, because myFrame only exists once the XAML is
            // loaded; later navigation in this class goes through this cached service.
            _navi = myFrame.NavigationService;
        }

        /// <summary>
        /// myFrameのロードイベント
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void myFrame_Loaded(object sender, RoutedEventArgs e)
        {
            // Opens Step01Page, the first list entry, once the frame has loaded.
            _navi.Navigate(_uriList[0]);
        }

        /// <summary>
        /// myFrameのNavigatedイベント
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void myFrame_Navigated(object sender, NavigationEventArgs e)
        {
            // IndexOf compares Uri values, so a page whose source is not in the list gives -1.
            int index = _uriList.IndexOf(_navi.CurrentSource);

            // Both the first page (0) and an unlisted page (-1) disable going back.
            if (index <= 0)
            {
                //戻るボタン使用不可
                prevButton.IsEnabled = false;
            }
            else
            {
                //戻るボタン使用可能
                prevButton.IsEnabled = true;
            }

            // Only the last entry disables going forward: with five pages, index 4 + 1 equals the
            // count of 5, while an unlisted page gives -1 + 1 = 0 and leaves next enabled.
            if (index + 1 == _uriList.Count)
            {
                //次ボタン使用不可
                nextButton.IsEnabled = false;
            }
            else
            {
                //次ボタン使用可能
                nextButton.IsEnabled = true;
            }
        }
    }
}
