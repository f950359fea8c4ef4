/*
 * Delegating HTTP handler that resends the same request until no event subscriber asks for another
 * try or the attempts run out. Up to 1 + RetryCount attempts are made, waiting
 * IntervalMilliseconds before each one after the first. Exceptions and responses are retried only
 * when a subscriber sets WillRetry; with no subscribers an exception is rethrown and the first
 * response is returned.
 */
using System;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// HTTP通信のリトライ機能を実装したHTTPハンドラ
    /// </summary>
    public class RetryHttpHandler : DelegatingHandler
    {
        #region Events

        /// <summary>
        /// 例外発生時、リトライを要求する前に発生するイベント
        /// </summary>
        public event EventHandler<RetryHttpExceptionEventArgs> RetryableException;

        /// <summary>
        /// 最後のリトライ試行時、リトライを試行する前に発生するイベント
        /// </summary>
        public event EventHandler<RetryHttpExceptionEventArgs> LastTrialException;

        /// <summary>
        /// レスポンスを受け取って、リトライを要求する前に発生するイベント
        /// </summary>
        public event EventHandler<RetryHttpResponseEventArgs> RetryableResponse;

        #endregion

        #region Property

        /// <summary>リトライ回数</summary>
        public int RetryCount { get; set; }

        /// <summary>試行間隔（ミリ秒）</summary>
        public int IntervalMilliseconds { get; set; }

        #endregion

        // リトライ回数は1=1回のリトライ、のように回数指定する。

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <param name="innerHandler">内部処理ハンドラ</param>
        public RetryHttpHandler(HttpMessageHandler innerHandler)
            : base(innerHandler)
        {
            RetryCount = 1;        // 初回のハンドルを含めない回数
            IntervalMilliseconds = 1000;
        }

        /// <summary>
        /// HTTP通信失敗時にリトライを行うメソッド
        /// </summary>
        protected override async Task<HttpResponseMessage> SendAsync(HttpRequestMessage request,
            CancellationToken cancellationToken)
        {
            HttpResponseMessage response = null;

            // 1回目の試行を含める
            var trialCount = 0;
            // The default RetryCount of 1 gives 2 attempts; a RetryCount of -1 or lower makes this
            // 0 or less, so the loop never runs and null is returned.
            var count = 1 + RetryCount;

            while (count > 0)
            {
                // 最初のトライアルは通常通りの処理
                if (trialCount > 0)
                {
                    // trialCount is never reset, so every attempt after the very first waits,
                    // including those in a round restarted by LastTrialException.
                    await Task.Delay(IntervalMilliseconds);
                }

                try
                {
                    trialCount++;
                    count--;

                    // BaseのSendAsyncメソッドを呼びだし
                    response = await base.SendAsync(request, cancellationToken).ConfigureAwait(false);
                }
                catch (Exception exception)
                {
                    // With retries disabled or no attempts left, LastTrialException decides:
                    // setting WillRetry resets the budget and starts a whole new round, otherwise
                    // the exception is rethrown.
                    if (RetryCount <= 0 || count <= 0)
                    {
                        if (LastTrialException != null)
                        {
                            var args = new RetryHttpExceptionEventArgs(exception, request);
                            LastTrialException(this, args);
                            if (args.WillRetry)
                            {
                                count = 1 + RetryCount;
                                continue;
                            }
                        }
                    }
                    else
                    {
                        // Attempts remain, but the request is resent only if a RetryableException
                        // subscriber sets WillRetry.
                        if (RetryableException != null)
                        {
                            var args = new RetryHttpExceptionEventArgs(exception, request);
                            RetryableException(this, args);
                            if (args.WillRetry)
                            {
                                continue;
                            }
                        }
                    }

                    // Rethrows the original exception when no subscriber asked for a retry.
                    throw;
                }

                // Responses are offered for retry only while attempts remain, so the last
                // attempt's response is returned without raising RetryableResponse.
                if (count > 0 && RetryableResponse != null)
                {
                    var args = new RetryHttpResponseEventArgs(response);
                    RetryableResponse(this, args);
                    if (args.WillRetry)
                    {
                        continue;
                    }
                }

                // リトライ条件を満たさなかった場合はループを抜ける。
                break;
            }

            // This is the response of the final attempt; responses from earlier retried attempts
            // have been overwritten.
            return response;
        }
    }
}
