/*
 * Lists office numbers in two database steps. GetColumnNames reads the column names of M_登録情報_自社,
 * and CreateSqlForOfficeNumbers keeps the columns whose names contain PK_PREFIX but not
 * OUT_OF_SERVICE and builds a SELECT over them. GetOfficeNumber collects the distinct non-null
 * values of at least 10 characters from every cell. Those values become parameters of a second
 * query, built by CreateSqlForServiceOfficeNumbers, that returns 事業所番号 from the matching rows of
 * M_登録情報_サービス事業者. Every command uses the SqlConnection inherited from DataSource, and each reader
 * is disposed before the next command runs.
 */
using WelroNo.Data.Db.Entities;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Text;

namespace WelroNo.Data.Db.DataSources
{
    /// <summary>
    /// 事業所情報用テーブルデータソース
    /// </summary>
    public class OfficeData : DataSource
    {
        /// <summary>
        /// 事業所番号取得用キーフレーズ
        /// </summary>
        private static String PK_PREFIX = "自己_PK_事業所_";

        /// <summary>
        /// サービス除外事業所番号の末尾2桁
        /// </summary>
        private static String OUT_OF_SERVICE = "自己_PK_事業所_99";

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <param name="connectionString"></param>
        public OfficeData(string connectionString) : base(connectionString) { }

        /// <summary>
        /// 事業所番号一覧取得
        /// </summary>
        /// <returns></returns>
        public List<string> GetOfficeNumbers()
        {
            // カラム名をすべて取得
            var columnNames = GetColumnNames("M_登録情報_自社");

            // If no column names come back, for example because no object is named M_登録情報_自社, both
            // later queries are skipped and the caller gets an empty list.
            if (columnNames.Count < 1)
            {
                return new List<string>();
            }

            // 事業所番号のカラム名に絞り込み
            var resultCollection = GetOfficeNumber(columnNames);

            // サービス提供している事業所番号を絞り込む
            List<String> serviceOfficeNumberCollection = GetServiceOfficeNumbers(resultCollection);

            // These are 事業所番号 values from the service table, not the values read from the
            // M_登録情報_自社 columns.
            return serviceOfficeNumberCollection;
        }

        /// <summary>
        /// 事業所番号取得
        /// </summary>
        /// <param name="columnNames"></param>
        /// <returns></returns>
        private List<string> GetOfficeNumber(List<string> columnNames)
        {
            var resultCollection = new List<string>();

            if (columnNames.Count < 1)
            {
                // 事業所番号のカラム名が存在しない時には処理終了
                return resultCollection;
            }

            // 当該カラムだけを指定したSQL文作成
            var sb = CreateSqlForOfficeNumbers(columnNames, true);

            // 指定カラムのみのデータ一覧を取得
            using (SqlCommand command = new SqlCommand(sb.ToString(), SqlConnection))
            {
                using (SqlDataReader reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        // Every selected column is a candidate key column, so the loop reads every
                        // cell of every row rather than fixed ordinals.
                        for (int i = 0; i < reader.FieldCount; i++)
                        {
                            if (reader.IsDBNull(i))
                            {
                                continue;
                            }

                            // 対象値取得
                            string value = reader.GetString(i);
                            // Values shorter than 10 characters, including empty strings, are
                            // dropped and never reach the second query.
                            if(value.Length < 10)
                            {
                                continue;
                            }

                            // 重複を除去して事業所番号をコレクションに保存
                            // Contains on a list makes duplicate removal quadratic in the number
                            // of values, and keeps first-seen order.
                            if (!resultCollection.Contains(value))
                            {
                                resultCollection.Add(value);
                            }                          
                        }
                    }
                }
            }

            // The list is empty when every cell is null or too short, and GetServiceOfficeNumber
            // then returns early without querying.
            return resultCollection;
        }

        /// <summary>
        /// 対象事業所番号のみを抽出するSQL文
        /// </summary>
        /// <param name="columnNames"></param>
        /// <returns></returns>
        private StringBuilder CreateSqlForOfficeNumbers(List<string> columnNames, bool withoutOutOfService = false)
        {
            // A column qualifies when PK_PREFIX appears anywhere in its name, not only at the
            // start.
            var targetColumnNames = new List<String>();
            for (int i = 0; i < columnNames.Count; i++)
            {
                var columnName = columnNames[i];

                if(!columnName.Contains(PK_PREFIX))
                {
                    continue;
                }

                // OUT_OF_SERVICE is PK_PREFIX followed by 99, so this drops 自己_PK_事業所_99 and also
                // any name containing it, such as 自己_PK_事業所_990. 自己_PK_事業所_01 passes both checks.
                if (columnName.Contains(OUT_OF_SERVICE))
                {
                    // サービスを行っていない事業所番号は除外
                    continue;
                }

                targetColumnNames.Add(columnName);
            }

            StringBuilder sb = new StringBuilder();
            sb.Append("SELECT");

            for (int i = 0; i < targetColumnNames.Count; i++)
            {
                // Doubling each closing bracket keeps the name a single bracket-quoted identifier:
                // a]b is written as [a]]b].
                var columnName = targetColumnNames[i].Replace("]", "]]");

                // Every column except the last gets a trailing comma. Two columns x and y give
                // SELECT [x],  [y] FROM M_登録情報_自社, and the space before FROM comes from the last
                // entry.
                if ((i + 1) < targetColumnNames.Count)
                {
                    sb.Append(String.Format(" [{0}], ", columnName));
                }
                else
                {
                    sb.Append(String.Format(" [{0}] ", columnName));
                }
            }

            sb.Append("FROM M_登録情報_自社");

            return sb;
        }

        /// <summary>
        /// カラム名一覧取得
        /// </summary>
        /// <param name="tableName">対象テーブル名</param>
        /// <returns>カラム名コレクション</returns>
        private List<string> GetColumnNames(string tableName)
        {
            var columnNames = new List<string>();

            if (string.IsNullOrEmpty(tableName))
            {
                return columnNames;
            }

            StringBuilder sb = new StringBuilder();
            // Joining syscolumns to sysobjects on id lists the columns of the object whose name
            // equals @table_name. The name is bound as a parameter rather than written into the
            // SQL text.
            sb.Append("SELECT syscolumns.name FROM syscolumns INNER JOIN sysobjects ON (sysobjects.id=syscolumns.id) WHERE sysobjects.name=@table_name");

            using (SqlCommand command = new SqlCommand(sb.ToString(), SqlConnection))
            {
                SqlParameter parameterTableName = command.CreateParameter();
                parameterTableName.ParameterName = "@table_name";
                parameterTableName.SqlDbType = SqlDbType.VarChar;
                parameterTableName.Direction = ParameterDirection.Input;
                parameterTableName.Value = tableName;
                command.Parameters.Add(parameterTableName);

                using (SqlDataReader reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        // カラム名取得
                        int columnNameIndex = 0;
                        // Each row has exactly one column, so index 0 is read on every row, and
                        // rows with a null name are skipped.
                        if (!reader.IsDBNull(columnNameIndex))
                        {
                            columnNames.Add(reader.GetString(columnNameIndex));
                        }
                        columnNameIndex++;
                    }
                }
            }

            return columnNames;
        }

        /// <summary>
        /// サービス提供事業所番号の特定
        /// </summary>
        /// <param name="officeNumbers">自社登録情報から取得した法人ＩＤと事業所番号の組み合わせの文字列値一覧</param>
        /// <returns></returns>
        private List<string> GetServiceOfficeNumbers(List<string> officeNumbers)
        {
            // The result is exactly what GetServiceOfficeNumber returns, including its empty list
            // for empty input.
            var result = GetServiceOfficeNumber(officeNumbers);

            return result;
        }

        /// <summary>
        /// サービス提供を行っている事業所番号の特定のためのSQL文
        /// </summary>
        /// <param name="officeNumbers">法人ID＋事業所番号の文字列値一覧</param>
        /// <returns></returns>
        private List<string> GetServiceOfficeNumber(List<string> officeNumbers)
        {
            var collection = new List<string>();

            if (officeNumbers.Count < 1)
            {
                // 対象の事業所番号が存在しない時には処理終了
                return collection;
            }

            // 当該カラムだけを指定したSQL文作成
            var sb = CreateSqlForServiceOfficeNumbers(officeNumbers);

            // 指定カラムのみのデータ一覧を取得
            using (SqlCommand command = new SqlCommand(sb.ToString(), SqlConnection))
            {
                // These names must match the placeholders that CreateSqlForServiceOfficeNumbers
                // wrote for the same index, so both loops walk officeNumbers with the same count
                // and order.
                for (int i = 0; i < officeNumbers.Count; i++)
                {
                    // AddWithValue infers NVarChar from the string value.
                    command.Parameters.AddWithValue(String.Format("@officeNumber{0}", i), officeNumbers[i]);
                }

                using (SqlDataReader reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        // Only 事業所番号 is selected, so each row adds at most one value. A number
                        // reached through several keys is kept once, in the order it was first
                        // seen.
                        for (int i = 0; i < reader.FieldCount; i++)
                        {
                            if (reader.IsDBNull(i))
                            {
                                continue;
                            }

                            // 対象値取得
                            string value = reader.GetString(i);
                            
                            // 重複を除去して事業所番号をコレクションに保存
                            if (!collection.Contains(value))
                            {
                                collection.Add(value);
                            }
                        }
                    }
                }
            }

            return collection;
        }

        /// <summary>
        /// サービス事業所番号の一覧抽出
        /// </summary>
        /// <param name="officeNumbers">法人ＩＤと事業所番号の組み合わせ文字列値の一覧</param>
        /// <returns></returns>
        private StringBuilder CreateSqlForServiceOfficeNumbers(List<string> officeNumbers)
        {
            StringBuilder sb = new StringBuilder();
            // For three values, the text becomes ... IN ( @officeNumber0,  @officeNumber1,
            // @officeNumber2 ) AND レコード削除情報 IS NULL.
            sb.Append("SELECT 事業所番号 FROM M_登録情報_サービス事業者 WHERE PK_サービス事業者 IN (");

            for (int i = 0; i < officeNumbers.Count; i++)
            {
                if ((i + 1) < officeNumbers.Count)
                {
                    sb.Append(String.Format(" @officeNumber{0}, ", i));
                }
                else
                {
                    sb.Append(String.Format(" @officeNumber{0} ", i));
                }
            }

            // Rows whose レコード削除情報 is not null are left out, even if their key matches.
            sb.Append(") AND レコード削除情報 IS NULL");

            return sb;
        }
    }
}
