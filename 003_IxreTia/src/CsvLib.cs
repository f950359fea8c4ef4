/*
 * Writes a DataTable to a CSV file in which every header and data field is wrapped in double
 * quotes, after turning stored escape tokens back into the characters they stand for. DtToCsv
 * drives the write and passes each cell to ReplaceCsvValue, which calls FcEscapeChar before
 * doubling quotes. A failure comes back to the caller as a message string, not as an exception.
 */
namespace IxreTia
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.IO;
    using System.Text;

    internal static class CsvLib
    {
        /// <summary>
        /// DataTableオブジェクトを、CSVファイルを出力する
        /// </summary>
        /// <param name="fileNm">ファイル名(.csv必須)</param>
        /// <param name="dt">DataTable</param>
        /// <param name="path">出力先のパス</param>
        /// <param name="encoding">出力先のエンコーディング</param>
        /// <returns>エラーメッセージ</returns>
        public static string DtToCsv(string fileNm, DataTable dt, string path, string encoding)
        {
            try
            {
                // The file is replaced rather than appended to, and the encoding is looked up by
                // name. An unknown encoding name, a missing folder or a locked file throws here
                // and becomes the returned message.
                using (StreamWriter sw = new StreamWriter(path + @"\" + fileNm, false, Encoding.GetEncoding(encoding)))
                {
                    // カラム名（ヘッダー）
                    List<string> lst = new List<string>();
                    for (int i = 0; i < dt.Columns.Count; i++)
                    {
                        // Column names get the same quoting as data, so the header row is quoted
                        // too; columns ID and Name give "ID","Name".
                        lst.Add(ReplaceCsvValue(dt.Columns[i].ColumnName));
                    }

                    string row = string.Join(",", lst.ToArray());
                    sw.WriteLine(row);

                    // データ部
                    for (int i = 0; i < dt.Rows.Count; i++)
                    {
                        // One list is reused for every row, so clearing it keeps the previous
                        // row's fields out of this line.
                        lst.Clear();

                        for (int j = 0; j < dt.Columns.Count; j++)
                        {
                            // Cells are read by column index in header order, so each line has
                            // exactly as many fields as there are columns.
                            lst.Add(ReplaceCsvValue(dt.Rows[i][j]));
                        }

                        row = string.Join(",", lst.ToArray());
                        sw.WriteLine(row);
                    }
                }
            }
            catch (Exception ex)
            {
                // Any exception, including one raised while converting a cell, is reported only by
                // its message. Rows written before it stay in the file.
                return ex.Message;
            }

            // An empty string means success; callers test the result with IsNullOrEmpty.
            return "";
        }


        /// <summary>
        /// CSV出力向け文字列変換の共通関数
        /// </summary>
        /// <param name="obj">変換対象</param>
        /// <returns>変換後文字列</returns>
        public static string ReplaceCsvValue(object obj)
        {
            // Null and DBNull both end up as an empty string, because DBNull prints as empty, and
            // are then written as a bare pair of quotes.
            string ret = string.Empty;
            if (obj != null)
            {
                ret = obj.ToString();
            }

            if (string.IsNullOrEmpty(ret))
            {
                // Nullや空の場合は""に置き換える
                return "\"\"";
            }
            else
            {
                // &r_や&l_などを制御文字に置き換える
                string conv = FcEscapeChar(ret);

                // "を""に置き換える
                conv = conv.Replace("\"", "\"\"");

                // Tokens are restored before quotes are doubled, so quotes produced from &q_ get
                // escaped too: a&q_b becomes a"b, then a""b, and is written as "a""b". Quoting
                // every field keeps restored commas and line breaks inside one field.
                conv = "\"" + conv + "\"";
            
                return conv;
            }
        }

        /// <summary>
        /// 文字列中の制御文字を変換する
        /// </summary>
        /// <param name="str">文字列</param>
        /// <returns>文字列</returns>
        public static string FcEscapeChar(string str)
        {
            // Null or empty input is returned unchanged; otherwise the fixed replacements below
            // are applied one after another.
            if (string.IsNullOrEmpty(str))
            {
                return str;
            }

            // DBに格納されている制御コードはデータ出力処理も置き換える

            // 垂直タブをCrLfに置き換える
            string ret = str.Replace("\u000B", "\r\n");

            // &r_をCharReturn(\r)に置き換える
            ret = ret.Replace("&r_", "\r");

            // &l_をLineFeed(\n)に置き換える
            ret = ret.Replace("&l_", "\n");

            // &q_→"
            ret = ret.Replace("&q_", "\"");

            // &c_→,
            ret = ret.Replace("&c_", ",");

            // &Q_→'
            ret = ret.Replace("&Q_", "'");

            // A vertical tab turns into CR LF, while &r_ and &l_ each give one character, so the
            // pair &r_&l_ also yields CR LF.
            return ret;
        }
    }
}
