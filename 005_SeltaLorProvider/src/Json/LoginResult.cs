/*
 * Login response holding the access token, its expiry in Unix milliseconds and the office list;
 * GetTokenExpiresAsDateTime converts the expiry to local time, returning null when the expiry is
 * 0.
 */
using System;
using SeltaLorProvider.Utilities;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// ログイン応答
    /// </summary>
    [Serializable]
    public class LoginResult
    {
        /// <summary>認証トークン</summary>
        public string access_token { get; set; }

        /// <summary>認証トークンの有効期限</summary>
        public long token_expires { get; set; }

        /// <summary>事業所情報リスト</summary>
        public JigyoshoInfo[] jigyosho_info_list { get; set; }

        public DateTime? GetTokenExpiresAsDateTime()
        {
            return UnixTimeUtility.ConvertMillisecondsToDateTime(token_expires);
        }
    }
}
