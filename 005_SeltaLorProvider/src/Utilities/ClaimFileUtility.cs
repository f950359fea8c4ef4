/*
 * Reads a 10-digit office number from the name of the folder that directly holds a claim file.
 */
using System.Linq;
using System.Text.RegularExpressions;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// 請求ファイルのユーティリティ
    /// </summary>
    public static class ClaimFileUtility
    {
        /// <summary>
        /// 請求ファイルを置いたフォルダ名(J + 事業所番号10桁)から事業所番号を得る。見つからないときは空文字
        /// </summary>
        public static string GetOfficeNumber(string path)
        {
            // Example: "C:\d\J1234567890\a.csv" reversed starts with "a.csv", and Skip(1) yields
            // "J1234567890". A path with a single segment yields "".
            var folder = path.Split('\\', '/').Reverse().Skip(1).FirstOrDefault() ?? "";
            // The match is anchored only at the start, so "J1234567890X" still matches.
            var m = Regex.Match(folder, @"^J(\d{10})");
            return m.Success ? m.Groups[1].Value : "";
        }
    }
}
