using Db = WelroNo.Data.Db;
using WelroNo.Data;
using FCLib;
using System.Configuration;

namespace WelroNo.Models
{
    /// <summary>
    /// アプリケーションの設定情報。
    /// Config から各種設定をストアされている情報に便利アクセス。
    /// </summary>
    public class AppSetting
    {
        /// <summary>
        /// バケット名を返す。
        /// <remarks>
        /// AWS S3 バケット名。定数とする
        /// </remarks>
        /// </summary>
        /// <returns></returns>
        public static string GetBucketName()
        {
#if DEBUG
            return "example-register-bucket";
#else
            return "example-register-bucket";
#endif
        }

        /// <summary>
        /// アイデンティティプールのＩＤを返す
        /// <remarks>
        /// AWS サービスを使用するための資格情報。定数とする
        /// </remarks>
        /// </summary>
        /// <returns></returns>
        public static string GetIdentityPoolId()
        {
            return "ap-northeast-1:00000000-0000-0000-0000-000000000000";
        }

        /// <summary>
        /// ユーザー設定ファイルからDB接続文字列を返す。
        /// </summary>
        /// <returns>DB接続文字列</returns>
        public static string GetDbConnectionStringByIniFile()
        {
            // ユーザー設定ファイル　→　DB接続文字列を獲得
            string ServerName = PropIni.MSEE_ServerName;
            string InstanceName = PropIni.MSEE_InstanceName;
            string DbName = PropIni.MSEE_DbName;

            string MsEeConnectingString = string.Format("Data Source={0}\\{1};Initial Catalog={2};user id=sa;password={3};",
                ServerName, InstanceName, DbName, FCLib.xConst.DB_PASSWORD);

            return MsEeConnectingString;
        }

        /// <summary>
        /// app.config からDB接続文字列を返す。
        /// </summary>
        /// <returns></returns>
        public static string GetDbConnectionString()
        {
            var connection = ConfigurationManager.ConnectionStrings["db"];
            return connection.ConnectionString;
        }
    }
}
