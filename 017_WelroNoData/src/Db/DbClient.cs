/*
 * Each static method here serves one request by opening a data source for that call. A null or
 * empty connection string returns an empty or default result without touching the database.
 * Otherwise the method creates the matching DataSource subclass inside a using block, calls one
 * method on it, and returns the result after the source is disposed. No connection or state is
 * kept between calls.
 */
using WelroNo.Data.Db.DataSources;
using WelroNo.Data.Db.Entities;
using System;
using System.Collections.Generic;
using System.Data.SqlClient;

namespace WelroNo.Data.Db
{
    /// <summary>
    /// データベースアクセスクラス
    /// </summary>
    public class DbClient
    {
        /// <summary>
        /// プロダクトアドミンのみを取得
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <returns>プロダクトアドミンのスタッフ情報</returns>
        public static Staff GetAdminStaff(string connectionString)
        {
            // With no connection string, callers get a new, empty Staff rather than null, so a
            // null check cannot tell this case from a real empty record.
            Staff resultEntity = new Staff();

            if (string.IsNullOrEmpty(connectionString))
            {
                return resultEntity;
            }

            using (StaffData dataSource = new StaffData(connectionString))
            {
                resultEntity = dataSource.GetAdminStaff();
            }

            return resultEntity;
        }

        /// <summary>
        /// スタッフ情報全件を取得
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <returns>プロダクトアドミン、スタッフ込みの全スタッフ</returns>
        public static List<Staff> GetAllStaff(string connectionString)
        {
            // The data source's list replaces this empty one rather than being added to it.
            List<Staff> resultCollection = new List<Staff>();

            if (string.IsNullOrEmpty(connectionString))
            {
                return resultCollection;
            }

            using (StaffData dataSource = new StaffData(connectionString))
            {
                resultCollection = dataSource.GetAllStaff();
            }

            return resultCollection;
        }

        /// <summary>
        /// アプリケーション設定取得
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <returns></returns>
        public static AppConfig GetAppConfig(string connectionString)
        {
            // The same rule as GetAdminStaff applies: a default AppConfig is returned, never null,
            // when the connection string is missing.
            AppConfig resultEntity = new AppConfig();

            if (string.IsNullOrEmpty(connectionString))
            {
                return resultEntity;
            }

            using (AppConfigData dataSource = new AppConfigData(connectionString))
            {
                resultEntity = dataSource.GetAppConfig();
            }

            return resultEntity;
        }

        /// <summary>
        /// 法人情報全件を取得
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <returns>M_法人情報の全件</returns>
        public static List<Corporation> SelectCorporations(string connectionString)
        {
            List<Corporation> resultCollection = new List<Corporation>();

            if (string.IsNullOrEmpty(connectionString))
            {
                return resultCollection;
            }

            using (CorporationData dataSource = new CorporationData(connectionString))
            {
                resultCollection = dataSource.SelectCorporations();
            }

            return resultCollection;
        }

        /// <summary>
        /// 法人登録
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <param name="corporation">登録対象</param>
        /// <returns></returns>
        public static bool InsertCorporation(string connectionString, Corporation corporation)
        {
            // false covers both rejected input (no connection string or a null corporation) and
            // whatever failure InsertCorporation reports, and callers cannot tell them apart.
            bool result = false;
            if (string.IsNullOrEmpty(connectionString))
            {
                return result;
            }
            if (corporation == null)
            {
                return result;
            }

            using (CorporationData dataSource = new CorporationData(connectionString))
            {
                result = dataSource.InsertCorporation(corporation);
            }

            return result;
        }

        /// <summary>
        /// 法人情報更新
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <param name="corporation">更新対象</param>
        /// <returns></returns>
        public static bool UpdateCorporation(string connectionString, Corporation corporation)
        {
            bool result = false;

            // This check runs before the connection string is examined. An update needs an
            // existing row, so an Id of 0 or less is refused without opening anything.
            if (corporation == null || corporation.Id < 1)
            {
                return result;
            }

            if (string.IsNullOrEmpty(connectionString))
            {
                return result;
            }
            if (corporation == null)
            {
                return result;
            }

            using (CorporationData dataSource = new CorporationData(connectionString))
            {
                result = dataSource.UpdateCorporation(corporation);
            }

            return result;
        }

        /// <summary>
        /// 法人IDに紐づく事業所授権データ取得
        /// </summary>
        /// <param name="connectionString">接続文字列</param>
        /// <returns>事業所番号一覧</returns>
        public static List<String> SelectOfficeNumbers(string connectionString)
        {
            // The result comes from OfficeData.GetOfficeNumbers: distinct 事業所番号 values from
            // M_登録情報_サービス事業者, not the raw key values of M_登録情報_自社.
            List<string> result = new List<string>();
            if (string.IsNullOrEmpty(connectionString))
            {
                return result;
            }

            using (OfficeData dataSource = new OfficeData(connectionString))
            {
                result = dataSource.GetOfficeNumbers();
            }

            return result;
        }
    }
}
