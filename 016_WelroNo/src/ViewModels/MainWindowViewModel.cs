/*
 * Sets up the main window's state. It creates the previous, next and exit commands, then runs
 * startup checks in order: S3 storage reachability, a cloud code read from the database, and the
 * office-number list. A failed connection check or a missing cloud code shows a message and asks
 * the application to shut down; errors inside each step are logged through AppLogger instead of
 * being thrown. The class also holds the exit button's enabled state and the next button's tab
 * index. It also moves a single progress marker across five left-menu points for a given step
 * index.
 */
using FCLib;
using WelroNo.Commands;
using WelroNo.Models;
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Input;

namespace WelroNo.ViewModels
{
    public class MainWindowViewModel : ViewModelBase
    {
        /// <summary>
        /// クラウドコードの取得
        /// </summary>
        public string CloudCode
        {
            get
            {
                return _cloudCode;
            }
            set
            {
                _cloudCode = value;
            }
        }

        /// <summary>
        /// 社内事業所番号の取得
        /// </summary>
        public List<string> InHouseOfficeNumber
        {
            get
            {
                return _inHouseOfficeNumber;
            }
            set
            {
                _inHouseOfficeNumber = value;
            }
        }

        /// <summary>
        /// メインウインドウ：終了ボタンコマンド
        /// </summary>
        public ICommand ExitCommand { get; private set; }

        /// <summary>
        /// メインウインドウ：戻るボタンコマンド
        /// </summary>
        public ICommand PreviousCommand { get; private set; }

        /// <summary>
        /// メインウインドウ：次に進むボタンコマンド
        /// </summary>
        public ICommand NextCommand { get; private set; }

        /// <summary>
        /// メインウインドウ：クラウドコード
        /// </summary>
        private string _cloudCode = string.Empty;

        /// <summary>
        /// 社内事業所番号
        /// </summary>
        private List<string> _inHouseOfficeNumber = new List<string>();

        /// <summary>
        /// ページへのLink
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
        /// 次に進むボタンのTabIndex番号
        /// </summary>
        private int _nextButtonTabIndex = 10;

        /// <summary>
        /// 次に進むボタンのTabIndexの取得
        /// </summary>
        public int NextButtonTabIndex
        {
            get
            {
                return _nextButtonTabIndex;
            }
            set
            {
                _nextButtonTabIndex = value;
            }
        }

        /// <summary>
        /// 申込みソフトの終了ボタンを使用可能かどうか。お申込み情報がDBに登録されたら不可にする
        /// </summary>
        private bool _isEnabledExitButton = true;

        /// <summary>
        /// お申込み情報がDBに登録されたら申込みソフトの終了ボタンを使用不可にする
        /// </summary>
        public bool IsEnabledExitButton
        {
            get
            {
                return _isEnabledExitButton;
            }
            set
            {
                _isEnabledExitButton = value;

                // Only this setter raises a change notification, so a bound exit button updates
                // when it is set after binding; the other setters in this class do not notify.
                RaisePropertyChanged("IsEnabledExitButton");
            }
        }

        /// <summary>
        /// MainWindowViewModelのコンストラクタ
        /// </summary>
        public MainWindowViewModel()
        {
            // メインウインドウ：戻るボタンコマンド
            PreviousCommand = new PreviousPageCommand();
            // メインウインドウ：次に進むボタンコマンド
            NextCommand = new NextPageCommand();
            // メインウインドウ：終了ボタンコマンド
            ExitCommand = new ExitPageCommand();

            // S3ストレージ接続チェック
            bool ret = false;
            string errorMessage = string.Empty;
            try
            {
                // If the check throws, ret stays false, so an exception is treated the same as a
                // failed connection and still leads to the message and shutdown.
                ret = Storage.SDS3Client.CheckS3Connection();
            }
            catch (Exception ex)
            {
                AppLogger log = new AppLogger();
                log.WriteErrorLog(ex.ToString());
            }
            if (!ret)
            {
                errorMessage = string.Format("スマート伝送の申込みにはインターネット接続環境が必要です。{0}接続状況をご確認の上、再度お試しください。", Environment.NewLine);
                MessageBox.Show(errorMessage);
                // Shutdown only requests that the application end and then returns, so the
                // constructor keeps running and the database steps below still execute.
                Application.Current.Shutdown();
            }

            // The same connection string serves both the config read and the office-number query
            // below.
            string strConn = AppSetting.GetDbConnectionStringByIniFile();
            try
            {
                Data.Db.Entities.AppConfig ac = Data.Db.DbClient.GetAppConfig(strConn);
                // The cloud code is built only when both parts are non-empty, e.g. "123" and "456"
                // become "123-456"; if either part is empty or the read throws, CloudCode stays
                // empty and the check below fires.
                if (!string.IsNullOrEmpty(ac.CloudCode1) && !string.IsNullOrEmpty(ac.CloudCode2))
                {
                    CloudCode = ac.CloudCode1 + "-" + ac.CloudCode2;
                }
            }
            catch (Exception ex)
            {
                AppLogger log = new AppLogger();
                log.WriteErrorLog(ex.ToString());
            }
            if (string.IsNullOrEmpty(CloudCode))
            {
                errorMessage = string.Format("スマート伝送の申込みには、クラウドコードが必要です。{0}ファーストケアの《維持管理》〈TOP〉画面の「認証番号の設定」でご登録ください。", Environment.NewLine);
                MessageBox.Show(errorMessage);
                Application.Current.Shutdown();
            }

            // 事業所番号取得
            try
            {
                // 事業所一覧取得
                List<string> officeNumbers = Data.Db.DbClient.SelectOfficeNumbers(strConn);
                // An empty result is not passed on; AppProperty is updated only when at least one
                // office number is found.
                if (officeNumbers.Count > 0)
                {
                    // The numbers go to AppProperty; this class's own InHouseOfficeNumber list is
                    // not filled here.
                    AppProperty.SetInHouseOfficeNumber(officeNumbers);
                }
            }
            catch (Exception ex)
            {
                AppLogger log = new AppLogger();
                log.WriteErrorLog(ex.ToString());
            }
        }

        /// <summary>
        /// 左メニューの中のポイントを更新する
        /// </summary>
        /// <param name="index"></param>
        public void UpdateProgressMenu(int index)
        {
            // Negative indexes are clamped to 0, so they mark the first menu point.
            if (index < 0)
            {
                index = 0;
            }

            // Viewを更新する
            switch (index)
            {
                // Each case puts the marker on exactly one of the five points and clears the other
                // four, e.g. index 2 marks MenuPoint3.
                case 0:
                    MenuPoint1 = @"・";
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = string.Empty;
                    break;
                case 1:
                    MenuPoint1 = string.Empty;
                    MenuPoint2 = @"・";
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = string.Empty;
                    break;
                case 2:
                    MenuPoint1 = string.Empty;
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = @"・";
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = string.Empty;
                    break;
                case 3:
                    MenuPoint1 = string.Empty;
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = @"・";
                    MenuPoint5 = string.Empty;
                    break;
                case 4:
                    MenuPoint1 = string.Empty;
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = "・";
                    break;
                // Index 5 marks the fifth point too, the same as index 4.
                case 5:
                    MenuPoint1 = string.Empty;
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = "・";
                    break;
                // Any index above 5 falls back to marking the first point.
                default:
                    MenuPoint1 = @"・";
                    MenuPoint2 = string.Empty;
                    MenuPoint3 = string.Empty;
                    MenuPoint4 = string.Empty;
                    MenuPoint5 = string.Empty;
                    break;
            }
        }
    }
}
