/*
 * Gathers the data shown on the application confirmation page. The constructor copies the
 * corporation, office list and start month from AppProperty. It then reads the app configuration
 * from the database located through the ini file to fill RegistedOfficeCode and CloudCode. A
 * database failure is logged and does not stop construction, so those two properties keep their
 * defaults of null and an empty string.
 */
using System;
using System.Collections.Generic;
using WelroNo.Data.Db.Entities;
using WelroNo.Models;
using WelroNo.Data.Db;

namespace WelroNo.ViewModels
{
    public class Step04PageViewModel : ViewModelBase
    {
        #region フィールド（他の画面のViewModelから埋める）

        /// <summary>
        /// 登録企業プロパティ
        /// </summary>
        public Corporation Corporation
        {
            get { return _corporation; }
            set { _corporation = value; }
        }
        /// <summary>
        /// 登録企業プロパティ
        /// </summary>
        private Corporation _corporation = new Corporation();


        /// <summary>
        /// ビューモデルの代入プロパティ
        /// </summary>
        public OfficeDetailViewViewModelList OfficeList
        {
            get { return _officeList; }
            set { _officeList = value; }
        }
        /// <summary>
        /// ビューモデルの代入フィールド
        /// </summary>
        private OfficeDetailViewViewModelList _officeList = null;


        /// <summary>
        /// クラウド連携コードプロパティ
        /// </summary>
        public string CloudCode
        {
            get { return _cloudCode; }
            set { _cloudCode = value; }
        }
        /// <summary>
        /// クラウド連携コードフィールド
        /// </summary>
        private string _cloudCode = string.Empty;


        /// <summary>
        /// 運用開始予定年月プロパティ
        /// </summary>
        public string StartYearMonth
        {
            get { return _startYearMonth; }
            set { _startYearMonth = value; }
        }
        /// <summary>
        /// 運用開始予定年月フィールド
        /// </summary>
        private string _startYearMonth = DateTime.Now.ToString("yyyy年HH月");

        #endregion フィールド


        #region フィールド（ベース側で埋める）

        public string RegistedOfficeCode
        {
            get { return _registedOfficeCode; }
            set { _registedOfficeCode = value; }
        }
        private string _registedOfficeCode;

        #endregion フィールド


        public Step04PageViewModel()
        {
            this.PageHeader.Title = "申込み内容の確認";
            this.PageHeader.Discription = "以下の内容でよろしければ「申込む」ボタンをクリックしてください。";

            // NextButtonTitle is inherited from the base class and changes the next button's label
            // for this page.
            this.NextButtonTitle = "閉じる";

            this.Corporation = AppProperty.Corporation();
            // Step02PageViewModel treats a null from this call as no cached list; here a null is
            // stored as is.
            this.OfficeList = AppProperty.OfficeList();
            // This replaces the field's initial value built from the current time.
            this.StartYearMonth = AppProperty.StartYearMonth();

            // データベース接続文字列を取得
            string connectionString = AppSetting.GetDbConnectionStringByIniFile();

            // Any exception from the connection, the queries or a null appConfig is caught below
            // and only logged.
            try
            {
                // スタッフリスト
                List<Staff> staffList = DbClient.GetAllStaff(connectionString);
                // 管理者アカウントスタッフ
                Staff adminStaff = DbClient.GetAdminStaff(connectionString);
                // アプリ管理テーブル
                AppConfig appConfig = DbClient.GetAppConfig(connectionString);
                // 企業リスト
                List<Corporation> corporationList = DbClient.SelectCorporations(connectionString);

                // 管理テーブルの事業所番号がある場合は「登録済の施設」
                if (!string.IsNullOrEmpty(appConfig.OfficeCode) && !string.IsNullOrEmpty(appConfig.OfficeCode))
                {
                    // Left null when the configuration has no office code.
                    this.RegistedOfficeCode = appConfig.OfficeCode;
                }

                // クラウド連携コードがある場合はセットする
                if (!string.IsNullOrEmpty(appConfig.CloudCode1) && !string.IsNullOrEmpty(appConfig.CloudCode2))
                {
                    // Joined with a hyphen only when both parts are non-empty, e.g. parts 123 and
                    // 456 give 123-456; otherwise CloudCode stays empty.
                    this.CloudCode = string.Format("{0}-{1}", appConfig.CloudCode1, appConfig.CloudCode2);
                }
            }
            catch (Exception ex)
            {
                // A new logger is created per failure, and the full exception text, including the
                // stack trace, is written.
                AppLogger logger = new AppLogger();
                logger.WriteErrorLog(ex.ToString());
            }
        }

    }
}
