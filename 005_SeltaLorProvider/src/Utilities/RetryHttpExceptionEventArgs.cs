/*
 * Passes a failed HTTP request and its exception to event subscribers. A subscriber sets WillRetry
 * to choose whether the request is retried.
 */
using System;
using System.Net.Http;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// リトライ可能な例外が発生した時に使用するイベントのパラメータ
    /// </summary>
    public class RetryHttpExceptionEventArgs
    {
        /// <summary>リトライするかどうか。falseならリトライしない</summary>
        public bool WillRetry { get; set; }

        /// <summary>発生した例外</summary>
        public Exception Exception { get; protected set; }

        /// <summary>HTTPリクエスト</summary>
        public HttpRequestMessage RequestMessage { get; protected set; }

        /// <summary>
        /// Only this assembly can create instances. Exception and RequestMessage can be reassigned
        /// only by subclasses, and WillRetry starts as false.
        /// </summary>
        internal RetryHttpExceptionEventArgs(Exception exception, HttpRequestMessage requestMessage)
        {
            Exception = exception;
            RequestMessage = requestMessage;
        }
    }
}
