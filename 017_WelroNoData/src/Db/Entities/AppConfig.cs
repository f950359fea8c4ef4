/*
 * Holds the four string settings read from K_管理情報: an office code, a cloud id and two cloud codes.
 * Every backing field starts as string.Empty, so a fresh instance, or one filled from a row with
 * NULL columns, exposes empty strings rather than null.
 */
using WelroNo.Data.Form;

namespace WelroNo.Data.Db.Entities
{
    /// <summary>
    /// アプリケーション設定画面データクラス
    /// </summary>
    public class AppConfig
    {

        /// <summary>
        /// プロパティ：事業所コード
        /// </summary>
        public string OfficeCode
        {
            get { return _officeCode; }
            set { _officeCode = value; }
        }


        /// <summary>
        /// プロパティ：クラウドID
        /// </summary>
        public string CloudId
        {
            get { return _cloudId; }
            set { _cloudId = value; }
        }


        /// <summary>
        /// プロパティ：クラウドコード1
        /// </summary>
        public string CloudCode1
        {
            get { return _cloudCode1; }
            set { _cloudCode1 = value; }
        }



        /// <summary>
        /// プロパティ：クラウドコード2
        /// </summary>
        public string CloudCode2
        {
            get { return _cloudCode2; }
            set { _cloudCode2 = value; }
        }


        /// <summary>
        /// These empty-string defaults let AppConfigData check OfficeCode.Length without first
        /// checking for null.
        /// </summary>
        private string _officeCode = string.Empty;
        private string _cloudId = string.Empty;
        private string _cloudCode1 = string.Empty;
        private string _cloudCode2 = string.Empty;
    }
}
