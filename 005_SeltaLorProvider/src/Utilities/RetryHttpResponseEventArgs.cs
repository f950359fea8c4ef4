/*
 * Carries a received response to RetryableResponse subscribers, who set WillRetry to ask for
 * another attempt.
 */
using System.Net.Http;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// リトライ可能なHTTPレスポンスを受け取った時に使用するイベントのパラメータ
    /// </summary>
    public class RetryHttpResponseEventArgs
    {
        /// <summary>リトライするかどうか。falseならリトライしない</summary>
        public bool WillRetry { get; set; }

        /// <summary>HTTPメッセージ</summary>
        public HttpResponseMessage ResponseMessage { get; protected set; }

        /// <summary>
        /// Internal, so only this library creates it; WillRetry starts false, which means no retry
        /// unless a subscriber changes it.
        /// </summary>
        internal RetryHttpResponseEventArgs(System.Net.Http.HttpResponseMessage responseMessage)
        {
            ResponseMessage = responseMessage;
        }
    }
}
