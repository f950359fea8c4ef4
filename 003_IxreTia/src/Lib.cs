/*
 * Shared helpers for the export run: edition code checks, the list of databases read from the ini
 * file through IniFc, validation of optional date arguments, and zipping of a folder. Program uses
 * them while checking arguments, in its loop over databases and in its compression step. Zip
 * reports a failure as a returned message instead of throwing.
 */
namespace IxreTia
{
    using System;
    using System.Collections.Generic;
    using System.Text;
    using static FCLib.fc;
    using Ionic.Zip;
    using Ionic.Zlib;

    public static class Lib
    {
        /// <summary>
        /// 居宅版:K, 施設版:S の文字片
        /// </summary>
        public const string 居宅版STR = "K";
        public const string 施設版STR = "S";

        /// <summary>
        /// 居宅版であるかどうか
        /// </summary>
        /// <param name="edition"></param>
        /// <returns></returns>
        public static bool Is居宅版(string edition)
        {
            // The match is exact and case-sensitive, so a lowercase k is not accepted.
            return edition == 居宅版STR;
        }

        /// <summary>
        /// 施設版であるかどうか
        /// </summary>
        /// <param name="edition"></param>
        /// <returns></returns>
        public static bool Is施設版(string edition)
        {
            return edition == 施設版STR;
        }

        /// <summary>
        /// iniファイルから、処理対象となるDB名称リストを取得する
        /// </summary>
        /// <returns></returns>
        public static List<string> GetDbList()
        {
            List<string> ret = new List<string>();

            string db = string.Empty;

            // msee.ini ▸ [MSEE] ▸ db
            db = IniFc.GetString("MSEE", "db");
            // The plain db key is added first without any filtering, so it always heads the list.
            ret.Add(db);

            // msee.ini ▸ [MSEE] ▸ db1～50
            for (int i = 1; i <= 50; i++)
            {
                // Keys db1 to db50 are read in order. Empty values are skipped, and a name already
                // in the list is not added again; db=A, db1=B, db2=A gives [A, B].
                db = IniFc.GetString("MSEE", "db" + i);
                if (!string.IsNullOrEmpty(db) && !ret.Contains(db))
                {
                    ret.Add(db);
                }
            }

            return ret;
        }

        /// <summary>
        /// 引数が空もしくは日付形式であればtrue、日付変換がエラーならfalse
        /// </summary>
        /// <param name="strDate"></param>
        /// <returns></returns>
        public static bool IsDateOrEmpty(string strDate)
        {
            // 空ならOK
            if (string.IsNullOrEmpty(strDate))
            {
                return true;
            }

            DateTime dt;
            // TryParse uses the current culture. The parsed value is discarded, because only
            // success matters.
            if (!DateTime.TryParse(strDate, out dt))
            {
                return false;
            }

            return true;
        }

        /// <summary>
        /// パスを元に圧縮処理を行う
        /// 圧縮されたファイルはパスの階層フォルダ(同階層)に生成される(<元のパス>.zip)
        /// </summary>
        /// <param name="inputPath">元のパス</param>
        /// <param name="password">パスワード</param>
        /// <returns></returns>
        public static string Zip(string inputPath, string password)
        {
            try
            {
                // CP932で圧縮
                using (ZipFile zip = new ZipFile())
                {
                    // Entry names that cannot be stored in the zip format's default encoding are
                    // written in shift_jis, which keeps Japanese file names readable.
                    zip.AlternateEncoding = Encoding.GetEncoding("shift_jis");
                    zip.AlternateEncodingUsage = ZipOption.AsNecessary;

                    // 圧縮方式はBest
                    zip.CompressionLevel = CompressionLevel.BestCompression;

                    // 指定があったらパスワードをかける
                    if (!string.IsNullOrEmpty(password))
                    {
                        // The password is set before the directory is added because DotNetZip
                        // applies it to entries added afterwards. A null or empty password leaves
                        // the archive unencrypted.
                        zip.Password = password;
                    }

                    // 圧縮を実行
                    zip.AddDirectory(inputPath);
                    // The archive is written beside the folder, so folder X gives X.zip. Program
                    // looks for it under that name before moving it.
                    zip.Save(inputPath + ".zip");               
                }
            }
            catch (Exception ex)
            {
                // The caller treats any non-empty return as a failed compression.
                return ex.Message;
            }

            return "";
        }
    }
}
