/*
 * Converts text to and from a hex string of its UTF-8 bytes. Encode writes two lowercase hex
 * digits per byte, and Decode parses pairs of digits through Utf8HexCore.ToBytes and decodes the
 * bytes as UTF-8. Both return an empty string for null or empty input and when any exception is
 * caught.
 */
using System.Text;

namespace WelroNo.Data
{
    /// <summary>
    /// 全角（utf8）から半角への変換ライブラリ
    /// </summary>
    public static class Utf8Hex
    {
        /// <summary>
        /// utf8→半角変換
        /// </summary>
        /// <param name="value">変換対象文字列</param>
        /// <returns></returns>
        public static string Encode(string value) //エンコード
        {
            string result = string.Empty;

            try
            {
                if (string.IsNullOrEmpty(value))
                {
                    return result;
                }
                byte[] bytes = Encoding.UTF8.GetBytes(value);
                
                StringBuilder builder = new StringBuilder(bytes.Length * 2);
                foreach (byte b in bytes)
                {
                    // Convert.ToString(b, 16) gives a single digit for values below 16, so this
                    // padding keeps two digits per byte. 10 becomes 0a, and é (bytes C3 A9)
                    // becomes c3a9.
                    if (b < 16) builder.Append('0');
                    builder.Append(System.Convert.ToString(b, 16));
                }
                result = builder.ToString();

            }
            catch
            {
                return string.Empty;
            }

            return result;
        }

        /// <summary>
        /// 半角→utf8変換
        /// </summary>
        /// <param name="hexString">変換対象文字列</param>
        /// <returns></returns>
        public static string Decode(string hexString) //デコード
        {
            string result = string.Empty;
            try
            {
                if (string.IsNullOrEmpty(hexString))
                {
                    return result;
                }
                result = Encoding.UTF8.GetString(Utf8HexCore.ToBytes(hexString));
            }
            catch
            {
                return string.Empty;
            }

            return result;
        }

        internal class Utf8HexCore // 変換処理用のコアクラス
        {
            internal static byte[] ToBytes(string str)
            {
                // Integer division drops an odd trailing digit, so 414 decodes to A. A pair that
                // is not hex makes ToByte throw, and Decode turns that into an empty string.
                int len = str.Length / 2;
                byte[] b = new byte[len];
                int j = 0;
                for (int i = 0; i < len; i++)
                {
                    b[i] = System.Convert.ToByte(str.Substring(j, 2), 16);
                    j = j + 2;
                }
                return b;
            }
        }
    }
}
