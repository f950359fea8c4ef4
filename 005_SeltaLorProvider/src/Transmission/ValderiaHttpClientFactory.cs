/*
 * Builds HTTP handling for the transmission API. ValderiaMessageHandler sends traffic through the
 * proxy set in Config when one is configured. CreateRetryClient wraps a given inner handler in a
 * RetryHttpHandler whose retry count and interval come from the same Config.
 */
using System.Net;
using System.Net.Http;
using SeltaLorProvider.Utilities;

namespace SeltaLorProvider.Transmission
{
    /// <summary>
    /// 設定に従ってプロキシを使うHTTPハンドラ
    /// </summary>
    public class ValderiaMessageHandler : HttpClientHandler
    {
        public ValderiaMessageHandler(Config config)
        {
            // With no ProxyUrl the handler keeps HttpClientHandler's default proxy settings.
            // Credentials are attached only when a user name is also given.
            if (!string.IsNullOrEmpty(config.ProxyUrl))
            {
                // The WebProxy must exist before Credentials can be set on it.
                Proxy = new WebProxy(config.ProxyUrl);
                if (!string.IsNullOrEmpty(config.ProxyUserName))
                    Proxy.Credentials = new NetworkCredential(config.ProxyUserName, config.ProxyPassword);
                UseProxy = true;
            }
        }
    }

    public static class ValderiaHttpClientFactory
    {
        /// <summary>
        /// 通信失敗時に設定の回数・間隔でリトライするHTTPクライアントを作成します。
        /// </summary>
        public static HttpClient CreateRetryClient(HttpMessageHandler innerHandler, Config config)
        {
            var retryHandler = new RetryHttpHandler(innerHandler)
            {
                RetryCount = config.HttpRetryCount,
                IntervalMilliseconds = config.HttpRetryIntervalMilliseconds,
            };
            // 接続できなかった場合のみ再試行する
            retryHandler.RetryableException += (sender, e) => e.WillRetry = e.Exception is HttpRequestException;
            return new HttpClient(retryHandler);
        }
    }
}
