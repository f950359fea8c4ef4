/*
 * Replaces every character that Path.GetInvalidFileNameChars reports for the current platform with
 * an underscore, so a/b becomes a_b. value must not be null, because Replace is called on it.
 */
using System.IO;

namespace WelroNo.Data
{
    /// <summary>
    /// パス関連
    /// </summary>
    public class PathUtility
    {
        /// <summary>
        /// ファイル名に使用できない文字列を_に変換
        /// </summary>
        /// <param name="value">処理対象文字列</param>
        /// <returns></returns>
        public static string Escape(string value)
        {
            string escapeResult = value;
            char[] invalidFileNameChars = Path.GetInvalidFileNameChars();
            foreach (char invalidFileNameChar in invalidFileNameChars)
            {
                escapeResult = escapeResult.Replace(invalidFileNameChar, '_');
            }
            return escapeResult;
        }
    }
}
