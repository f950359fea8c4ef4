/*
 * Prints each message to the console with a local timestamp. Only errors are also appended to a
 * shift_jis log file in the given folder, which is created when it is missing.
 */
namespace IxreTia
{
    using System;
    using System.IO;
    using System.Text;

    public static class LogLib
    {
        /// <summary>
        /// ロギング処理
        /// </summary>
        /// <param name="msg">メッセージ</param>
        /// <param name="path">ログ出力先階層</param>
        /// <param name="isError">エラーかどうか。trueだとファイルに書き込む。</param>
        /// <param name="fileNm">ファイル名</param>
        public static void WriteLog(string msg, string path, bool isError, string fileNm = "IxreTia.log")
        {
            string header = isError ? "【エラー】" : "";
            msg = DateTime.Now.ToString() + " " + header + msg;

            Console.WriteLine(msg);

            // 以下はファイルへの書き込みを行う場合のみ
            if (!isError || string.IsNullOrEmpty(path) || string.IsNullOrEmpty(fileNm)) { return; }

            // なければフォルダ作成
            if (!Directory.Exists(path))
            {
                try
                {
                    // If the folder cannot be created, the message has already reached the
                    // console, so only the exception text is printed and no file is written.
                    Directory.CreateDirectory(path);
                }
                catch (Exception ex)
                {
                    Console.WriteLine(ex.Message);
                    return;
                }
            }

            // The file is opened in append mode, so lines from earlier runs are kept.
            using (StreamWriter sw = new StreamWriter(path + @"\" + fileNm, true, Encoding.GetEncoding("shift_jis")))
            {
                sw.WriteLine(msg);
            }
        }
    }
}
