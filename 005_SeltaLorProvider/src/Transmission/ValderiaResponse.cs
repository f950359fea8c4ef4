/*
 * Models the transmission Web API reply as a result code, a message and a typed payload. Validate
 * turns any code other than "0000" into a ValderiaResponseException that carries the request
 * parameter. ValderiaResponseCode lists the known codes and maps each to a Japanese description
 * for display.
 */
using System.Collections.Generic;
using SeltaLorProvider.Json;

namespace SeltaLorProvider.Transmission
{
    /// <summary>
    /// 伝送WebAPIのレスポンス
    /// </summary>
    public class ValderiaResponse<T>
    {
        public string resultCode { get; set; }

        public string message { get; set; }

        public T resultData { get; set; }

        /// <summary>
        /// 正常終了でなければ<see cref="ValderiaResponseException"/>を投げます。
        /// </summary>
        public void Validate(TokenParameterBase parameter)
        {
            // Only an exact match with Success passes, so a null or empty resultCode also throws.
            if (resultCode != ValderiaResponseCode.Success)
                throw new ValderiaResponseException(resultCode, message, parameter);
        }
    }

    /// <summary>
    /// 伝送WebAPIのレスポンスコード
    /// </summary>
    public static class ValderiaResponseCode
    {
        public const string Success = "0000";
        public const string LoginFailed = "E001";
        public const string InvalidToken = "E002";
        public const string ExpiredToken = "E003";
        public const string NotFound = "E004";

        private static readonly Dictionary<string, string> meanings = new Dictionary<string, string>
        {
            { Success, "正常終了" },
            { LoginFailed, "認証に失敗しました" },
            { InvalidToken, "アクセストークンが不正です" },
            { ExpiredToken, "アクセストークンの有効期限が切れています" },
            { NotFound, "対象のデータがありません" },
        };

        public static string GetMeaning(string responseCode)
        {
            string meaning;
            // The null check is needed because Dictionary.TryGetValue throws ArgumentNullException
            // on a null key. Unknown codes and null both get the fallback text.
            return responseCode != null && meanings.TryGetValue(responseCode, out meaning) ? meaning : "不明なエラー";
        }
    }
}
