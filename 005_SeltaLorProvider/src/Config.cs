/*
 * Holds the provider's connection settings in one shared, mutable instance that callers fill in.
 * Validate checks the addresses and retry values and throws ValderiaException on the first bad
 * one.
 */
using System;

namespace SeltaLorProvider
{
    /// <summary>
    /// 伝送WebAPIの接続設定
    /// </summary>
    public class Config
    {
        /// <summary>
        /// Created once per process, so every reader sees later changes to these properties.
        /// </summary>
        public static Config Instance { get; } = new Config();

        /// <summary>伝送WebAPIのベースURL</summary>
        public string DensoukunBaseAddress { get; set; }

        public string AuthServerBaseAddress { get; set; }

        public string AuthServerApiToken { get; set; }

        public bool ForceRefundEnabled { get; set; }

        public string ProxyUrl { get; set; }

        public string ProxyUserName { get; set; }

        public string ProxyPassword { get; set; }

        /// <summary>通信失敗時のリトライ回数</summary>
        public int HttpRetryCount { get; set; } = 1;

        /// <summary>リトライ間隔（ミリ秒）</summary>
        public int HttpRetryIntervalMilliseconds { get; set; } = 1000;

        /// <summary>レスポンスのトレース出力先（未指定なら出力しない）</summary>
        public string TraceDirectory { get; set; }

        /// <summary>
        /// 設定値を検査し、不正なら<see cref="ValderiaException"/>を投げます。
        /// </summary>
        public void Validate()
        {
            foreach (var url in new[] { DensoukunBaseAddress, AuthServerBaseAddress, ProxyUrl })
            {
                if (!string.IsNullOrEmpty(url) && !Uri.IsWellFormedUriString(url, UriKind.Absolute))
                    throw new ValderiaException("URLの設定が不正です。（" + url + "）");
            }
            // Zero is allowed for both values; only a negative retry count or interval is
            // rejected.
            if (HttpRetryCount < 0 || HttpRetryIntervalMilliseconds < 0)
                throw new ValderiaException("リトライの設定が不正です。");
        }
    }
}
