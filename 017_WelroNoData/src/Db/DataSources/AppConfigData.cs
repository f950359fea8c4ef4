/*
 * Reads the application settings from K_管理情報 over the SqlConnection inherited from DataSource.
 * GetAppConfig calls the private list reader, which maps each row onto an AppConfig by column
 * position and drops rows without an office code. GetAppConfig then keeps only the first remaining
 * row, so callers receive an object rather than null.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Text;

using WelroNo.Data.Db.Entities;

namespace WelroNo.Data.Db.DataSources
{
    /// <summary>
    /// アプリケーション設定画面のデータアクセスレイヤー
    /// </summary>
    public class AppConfigData : DataSource
    {
        #region constructor

        public AppConfigData(string connectionString)
            : base(connectionString)
        { }

        #endregion

        #region SELECTメソッド

        /// <summary>
        /// Returns the row with the lowest 事業所番号 among rows whose office code is non-empty. When no
        /// row qualifies, it returns a new AppConfig whose four strings are all empty, so callers
        /// should test OfficeCode.Length rather than null.
        /// </summary>
        public AppConfig GetAppConfig()
        {
            var appConfigList = GetAppConfigList();

            if (appConfigList.Count < 1)
            {
                return new AppConfig();
            }

            return appConfigList[0];
        }

        private List<AppConfig> GetAppConfigList()
        {

            var appConfList = new List<AppConfig>();

            var sb = new StringBuilder();
            //SQL文
            sb.Append("SELECT 事業所番号, クラウドID, クラウドコード1, クラウドコード2 FROM K_管理情報");
            sb.Append(" ORDER BY 事業所番号 ASC");

            //SQLコネクション
            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {
                using (var reader = cmd.ExecuteReader())
                {
                    while (reader.Read())
                    {

                        // pos walks the SELECT columns in order (0 事業所番号, 1 クラウドID, 2 クラウドコード1, 3
                        // クラウドコード2). Reordering the SELECT list requires reordering these reads.
                        var pos = 0;

                        var conf = new AppConfig();
                        // A NULL column is skipped, so the property keeps its string.Empty default
                        // instead of becoming null.
                        if (!reader.IsDBNull(pos))
                        {
                            conf.OfficeCode = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            conf.CloudId = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            conf.CloudCode1 = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            conf.CloudCode2 = reader.GetString(pos);
                        }

                        // A row whose 事業所番号 is NULL or empty keeps OfficeCode as string.Empty and
                        // is dropped here, so GetAppConfig can never choose it.
                        if (conf.OfficeCode.Length > 0)
                        {
                            appConfList.Add(conf);
                        }

                    }
                }
            }

            return appConfList;
        }


        #endregion
    }
}
