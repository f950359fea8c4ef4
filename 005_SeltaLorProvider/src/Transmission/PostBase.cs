/*
 * Sends POST requests to a server whose base address comes from Config, and turns each reply into
 * a ValderiaResponse or a downloaded file stream. Every call builds its own HttpClient, posts JSON
 * or multipart content, reads the body as text, optionally writes an indented copy to a trace
 * directory, then deserializes and validates it. When validation reports an expired token and a
 * login callback supplies a new access token, the token is written into the caller's
 * TokenParameterBase and the request runs once more with retry turned off. The synchronous
 * wrappers block on the async versions through GetWebTaskResult, which unwraps AggregateException.
 * The static constructor changes ServicePointManager settings for the whole AppDomain before any
 * instance is used.
 */
using System;
using System.Diagnostics.Contracts;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Net.Http.Formatting;
using System.Net.Security;
using System.Threading.Tasks;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using Newtonsoft.Json.Linq;
using Newtonsoft.Json.Serialization;
using SeltaLorProvider.Json;
using SeltaLorProvider.Utilities;

#pragma warning disable 1591

namespace SeltaLorProvider.Transmission
{
    /// <summary>
    /// POST系通信の基底クラスです。
    /// </summary>
    public abstract class PostBase
    {
        /// <summary>
        /// Runs once, before the first use of PostBase, so every derived class shares the
        /// certificate callback and protocol setting registered here.
        /// </summary>
        static PostBase()
        {
            if (ServerCertificateValidationCb == null)
                ServerCertificateValidationCb = ServerCertificateValidation;
            ServicePointManager.ServerCertificateValidationCallback = ServerCertificateValidationCb;
            // Assigning rather than OR-ing replaces the allowed protocol set, so only TLS 1.2 is
            // enabled afterwards for every connection made through ServicePointManager.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
        }

        #region プロパティ
        /// <summary>
        /// Virtual so a derived class can supply another Config; CreateHttpClient reads the base
        /// address through this property.
        /// </summary>
        internal virtual Config Config { get { return Config.Instance; } }
        #endregion

        #region パブリックメソッド
        public PostBase()
        { }
        #endregion

        #region プロテクトメソッド
        /// <summary>
        /// JSON通信を行い、結果を返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <typeparam name="TResultData">戻り値のresultDataの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <returns>戻り値</returns>
        protected ValderiaResponse<TResultData> RequestAsJson<TParameter, TResultData>(string path, TParameter parameter)
        {
            Contract.Requires<ArgumentNullException>(parameter != null, "parameter != null");

            // Blocks the calling thread until the async request finishes; exceptions surface
            // through GetWebTaskResult rather than as an AggregateException.
            var task = RequestAsJsonAsync<TParameter, TResultData>(path, parameter);
            ValderiaResponse<TResultData> result = GetWebTaskResult(task);
            Contract.Ensures(Contract.Result<ValderiaResponse<TResultData>>() != null);
            return result;
        }

        /// <summary>
        /// JSON通信を行い、結果を返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <typeparam name="TResultData">戻り値のresultDataの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <returns>戻り値</returns>
        protected Task<ValderiaResponse<TResultData>> RequestAsJsonAsync<TParameter, TResultData>(string path, TParameter parameter)
        {
            // Public entry point that always allows one token-refresh retry; the private overload
            // turns it off on the second attempt.
            return RequestAsJsonAsync<TParameter, TResultData>(path, parameter, true);
        }

        /// <summary>
        /// JSON通信を行い、結果を返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <typeparam name="TResultData">戻り値のresultDataの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <param name="retryOnError">再試行の可能性のあるエラーを検知した場合に再試行するかどうか</param>
        /// <returns>戻り値</returns>
        async private Task<ValderiaResponse<TResultData>> RequestAsJsonAsync<TParameter, TResultData>(string path, TParameter parameter, bool retryOnError)
        {
            Contract.Requires<ArgumentException>(!ContractUtility.IsNullOrWhiteSpace(path), "!ContractUtility.IsNullOrWhiteSpace(path)");
            Contract.Requires<ArgumentNullException>(parameter != null, "parameter != null");

            string responseJson;
            using (var httpClient = CreateHttpClient())
            {
                HttpResponseMessage response = await httpClient.PostAsJsonAsync(path.TrimStart('/'), parameter).ConfigureAwait(false);
                // The body is read inside the using block, before the client and its handler are
                // disposed.
                responseJson = await response.Content.ReadAsStringAsync().ConfigureAwait(false);
            }
            // Tracing happens before deserialization, so a body that fails to parse is still
            // written to the trace directory when one is configured.
            TraceResponse(path, responseJson);
            ValderiaResponse<TResultData> valderiaResponse = JsonConvert.DeserializeObject<ValderiaResponse<TResultData>>(responseJson);
            // True only when the token had expired, retry was allowed and a new token was stored
            // in the parameter; the recursive call passes false, so this method sends at most two
            // posts. Other error responses throw ValderiaResponseException from inside the check.
            if (ValidateAndCheckRetryNeeded(valderiaResponse, retryOnError, parameter as TokenParameterBase))
            {
                // リトライをやるため、ログイン再試行はなし
                return await RequestAsJsonAsync<TParameter, TResultData>(path, parameter, false).ConfigureAwait(false);
            }
            else
            {
                Contract.Assume(valderiaResponse != null, "valderiaResponse != null");
                return valderiaResponse;
            }
        }

        /// <summary>
        /// 添付ファイルが含まれるPOST通信（Content-Type: multipart/form-data）を行い、結果を返します。
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TResultData">戻り値のresultDataの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="content">リクエスト</param>
        /// <returns>戻り値</returns>
        protected virtual ValderiaResponse<TResultData> RequestAsFormData<TResultData>(string path, MultipartFormDataContent content)
        {
            Contract.Requires<ArgumentException>(!ContractUtility.IsNullOrWhiteSpace(path), "!ContractUtility.IsNullOrWhiteSpace(path)");
            Contract.Requires<ArgumentNullException>(content != null, "content != null");

            var task = RequestAsFormDataAsync<TResultData>(path, content);
            ValderiaResponse<TResultData> result = GetWebTaskResult(task);
            Contract.Ensures(Contract.Result<ValderiaResponse<TResultData>>() != null);
            return result;
        }

        /// <summary>
        /// 添付ファイルが含まれるPOST通信（Content-Type: multipart/form-data）を行い、結果を返します。
        /// </summary>
        /// <typeparam name="TResultData">戻り値のresultDataの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="content">リクエスト</param>
        /// <returns>戻り値</returns>
        async protected Task<ValderiaResponse<TResultData>> RequestAsFormDataAsync<TResultData>(string path, MultipartFormDataContent content)
        {
            Contract.Requires<ArgumentException>(!ContractUtility.IsNullOrWhiteSpace(path), "!ContractUtility.IsNullOrWhiteSpace(path)");
            Contract.Requires<ArgumentNullException>(content != null, "content != null");

            string responseJson;
            using (var httpClient = CreateHttpClient())
            {
                HttpResponseMessage response = await httpClient.PostAsync(path.TrimStart('/'), content).ConfigureAwait(false);
                responseJson = await response.Content.ReadAsStringAsync().ConfigureAwait(false);
            }
            TraceResponse(path, responseJson);
            ValderiaResponse<TResultData> valderiaResponse = JsonConvert.DeserializeObject<ValderiaResponse<TResultData>>(responseJson);
            // Multipart requests have no token-refresh path: Validate gets null and any error
            // response throws straight to the caller.
            valderiaResponse.Validate(null);
            Contract.Assume(valderiaResponse != null, "valderiaResponse != null");
            return valderiaResponse;
        }

        /// <summary>
        /// JSON通信を行い結果および添付ファイルのストリームを返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <returns>戻り値</returns>
        protected FileDownloadResult RequestFile<TParameter>(string path, TParameter parameter)
        {
            Contract.Requires<ArgumentException>(!ContractUtility.IsNullOrWhiteSpace(path), "!ContractUtility.IsNullOrWhiteSpace(path)");
            Contract.Requires<ArgumentNullException>(parameter != null, "parameter != null");

            var task = RequestFileAsync(path, parameter);
            FileDownloadResult result = GetWebTaskResult(task);
            Contract.Ensures(Contract.Result<FileDownloadResult>() != null);
            return result;
        }

        /// <summary>
        /// JSON通信を行い結果および添付ファイルのストリームを返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <returns>戻り値</returns>
        protected Task<FileDownloadResult> RequestFileAsync<TParameter>(string path, TParameter parameter)
        {
            return RequestFileAsync(path, parameter, true);
        }

        /// <summary>
        /// JSON通信を行い結果および添付ファイルのストリームを返します。
        /// 引数以外にもToken系の属性がソースに設定されている場合には、混在できないため引数に渡されたTokenを
        /// 優先して使われます。（混在してしまうとエラーになります。）
        /// 設定がある場合には、エラーログ等の書込みも行います。
        /// </summary>
        /// <typeparam name="TParameter">リクエストパラメータの型</typeparam>
        /// <param name="path">相対パス</param>
        /// <param name="parameter">リクエストパラメータ</param>
        /// <param name="retryOnError">再試行の可能性のあるエラーを検知した場合に再試行するかどうか</param>
        /// <returns>戻り値</returns>
        async private Task<FileDownloadResult> RequestFileAsync<TParameter>(string path, TParameter parameter, bool retryOnError)
        {
            Contract.Requires<ArgumentException>(!ContractUtility.IsNullOrWhiteSpace(path), "!ContractUtility.IsNullOrWhiteSpace(path)");
            Contract.Requires<ArgumentNullException>(parameter != null, "parameter != null");

            var result = new FileDownloadResult();

            using (var httpClient = CreateHttpClient())
            {
                HttpResponseMessage response = await httpClient.PostAsJsonAsync(path.TrimStart('/'), parameter).ConfigureAwait(false);
                // The media type is compared exactly and case-sensitively; any other type, such as
                // a file type, skips straight to reading the stream.
                if (response.Content.Headers.ContentType.MediaType == "application/json")
                {
                    // サーバール側でエラーになった場合は、JSONで結果を返す規約となっている
                    string responseContent = await response.Content.ReadAsStringAsync().ConfigureAwait(false);
                    TraceResponse(path, responseContent);
                    ValderiaResponse<object> valderiaResponse = JsonConvert.DeserializeObject<ValderiaResponse<object>>(responseContent);
                    // If the JSON validates without error, execution falls through and the JSON
                    // body itself becomes the ContentStream.
                    if (ValidateAndCheckRetryNeeded(valderiaResponse, retryOnError, parameter as TokenParameterBase))
                    {
                        // リトライをやるため、ログイン再試行はなし
                        return await RequestFileAsync(path, parameter as TokenParameterBase, false).ConfigureAwait(false);
                    }
                }
                // The stream is handed to the caller through result.ContentStream; reading and
                // disposing it is the caller's job.
                result.ContentStream = await response.Content.ReadAsStreamAsync().ConfigureAwait(false);

                ContentDispositionHeaderValue cd = response.Content.Headers.ContentDisposition;
                if (cd != null && !string.IsNullOrWhiteSpace(cd.FileName))
                {
                    // Content-Disposition file names may arrive quoted, so surrounding double
                    // quotes are removed first.
                    string fileName = response.Content.Headers.ContentDisposition.FileName.Trim('\"');

                    // 顧客より日本語ファイル名が文字化けする、とFBが出ているためUTF8でデコードした結果をFileNameに使う様にします。
                    result.FileName = Uri.UnescapeDataString(fileName.Replace("+", " "));
                }
            }

            Contract.Assume(result != null, "result != null");
            return result;
        }

        /// <summary>
        /// HTTPクライアントを作成します。
        /// </summary>
        /// <returns>HTTPクライアント</returns>
        protected virtual HttpClient CreateHttpClient()
        {
            // The base address is checked on every call, so a missing setting fails here with
            // ValderiaException before any network activity.
            if (string.IsNullOrEmpty(Config.DensoukunBaseAddress))
            {
                throw new ValderiaException("伝送URLが設定されていません。");
            }

            // The client wraps a ValderiaMessageHandler built from the same Config, so handler
            // behavior and the base address come from one settings object.
            var httpClient = ValderiaHttpClientFactory.CreateRetryClient(new ValderiaMessageHandler(Config), Config);
            httpClient.BaseAddress = new Uri(Config.DensoukunBaseAddress);
            // Every request, including file downloads, advertises JSON as acceptable, since the
            // server reports errors as JSON.
            httpClient.DefaultRequestHeaders.Accept.Add(new MediaTypeWithQualityHeaderValue("application/json"));
            return httpClient;
        }

        /// <summary>
        /// Webリクエスト系の<see cref="Task"/>から結果を取得します。
        /// </summary>
        /// <typeparam name="T">結果の型</typeparam>
        /// <param name="task">WebClientから取得されたオブジェクト</param>
        /// <returns>結果</returns>
        protected static T GetWebTaskResult<T>(Task<T> task)
        {
            Contract.Requires<ArgumentNullException>(task != null, "task != null");

            try
            {
                // Blocking on Result does not deadlock on a UI or ASP.NET context because every
                // await in the async methods uses ConfigureAwait(false).
                return task.Result;
            }
            catch (AggregateException aex)
            {
                // Flatten collapses nested AggregateExceptions so a ConnectFailure WebException at
                // any depth is found; only the first such exception is rethrown, unwrapped.
                WebException webEx = aex.Flatten().InnerExceptions.OfType<WebException>().Where(e => e.Status == WebExceptionStatus.ConnectFailure).FirstOrDefault();
                if (webEx != null)
                {
                    // リトライの最大回数到達が分かるように元のWebExceptionを投げるようにする。
                    // 従来はAggregateExceptionに包まれたもの。
                    throw webEx;
                }

                // 中に 1 つしか例外がない場合は従来と同じようにそれを投げる：
                // そうでなければスローして AggregateException を処理する
                aex.ThrowSingleInnerException();
                // If the preceding call returns without throwing, the bare throw rethrows the
                // original AggregateException with its stack trace intact.
                throw;
            }
        }

        /// <summary>
        /// デンソーくんのレスポンス内容を確認し、問題があれば例外を投げます。
        /// また、再試行の可能性がある場合でretryOnErrorがtrueの場合は、trueを返します。
        /// </summary>
        /// <typeparam name="TResultData">戻り値の型</typeparam>
        /// <param name="valderiaResponse">戻り値</param>
        /// <param name="retryOnError">再試行の可能性があるエラーの場合は、trueを返す</param>
        /// <param name="parameter">RequestAsJsonAsyncのパラメータ</param>
        /// <returns>再試行が必要な場合はtrue</returns>
        protected bool ValidateAndCheckRetryNeeded<TResultData>(ValderiaResponse<TResultData> valderiaResponse, bool retryOnError, TokenParameterBase parameter)
        {
            // The parameter may be null, for example when the request type is not a
            // TokenParameterBase; it is passed to Validate as is.
            Contract.Requires<ArgumentNullException>(valderiaResponse != null, "valderiaResponse != null");

            try
            {
                // Only ValderiaResponseException is caught below; any other exception from
                // Validate propagates unchanged.
                valderiaResponse.Validate(parameter);
            }
            catch (ValderiaResponseException ex)
            {
                // ここではtokenの有効期限が切れているかどうかのみを調べて、リトライの可否は外のメソッドで判定
                if (retryOnError && LoginOnTokenExpired(ex, parameter))
                {
                    // The refreshed access_token is already in the parameter, so the caller only
                    // needs to resend the same object.
                    return true;
                }
                else
                {
                    // A bare throw keeps the original ValderiaResponseException and its stack trace
                    // for the caller.
                    throw;
                }
            }

            // Reached only when Validate did not throw, meaning the response is accepted as is.
            return false;
        }

        /// <summary>
        /// デンソーくんのエラー内容によりログインして、accessTokenを再取得するかどうかを判定します。
        /// </summary>
        /// <param name="ex">デンソーくんのエラー</param>
        /// <param name="parameter">accessTokenをセットするパラメータ</param>
        /// <returns>accessTokenを再取得できた場合はtrue</returns>
        protected bool LoginOnTokenExpired(ValderiaResponseException ex, TokenParameterBase parameter)
        {
            Contract.Requires<ArgumentNullException>(ex != null, "ex != null");

            // All four conditions must hold to return true: the ExpiredToken code, a registered
            // callback, a non-null parameter and a non-empty new token. Any miss returns false,
            // and ValidateAndCheckRetryNeeded then rethrows the original exception.
            if (ex.ResponseCode == ValderiaResponseCode.ExpiredToken)
            {
                if (ValderiaResponseException.LoginRequiredOnTokenExpired != null)
                {
                    if (parameter != null)
                    {
                        // The callback is a static member of ValderiaResponseException, so it is
                        // shared across the AppDomain and runs synchronously on the thread
                        // handling the response.
                        string newAccessToken = ValderiaResponseException.LoginRequiredOnTokenExpired();
                        if (!string.IsNullOrEmpty(newAccessToken))
                        {
                            // Mutates the caller's parameter object, so the new token stays on it
                            // after the request returns.
                            parameter.access_token = newAccessToken;
                            return true;
                        }
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// レスポンスのjsonをファイルに保存するためのヘルパーメソッドです。
        /// </summary>
        /// <param name="apiPath">APIのパス</param>
        /// <param name="responseJson">レスポンスのjson文字列</param>
        protected void TraceResponse(string apiPath, string responseJson)
        {
            // An empty or whitespace trace directory disables tracing entirely, so no formatting
            // or file work happens.
            if (string.IsNullOrWhiteSpace(Config.Instance.TraceDirectory))
            {
                // ディレクトリが未指定ならなにもしない
                return;
            }

            // Marking every error handled keeps malformed or non-JSON text from throwing;
            // deserialization then yields null and the original text is written unchanged.
            JsonSerializerSettings jsonSettings = new JsonSerializerSettings {
                        Error = delegate (object sender, Newtonsoft.Json.Serialization.ErrorEventArgs args) {
                                    args.ErrorContext.Handled = true;
                                }
            };

            // スペースなどが入っていると改行が消されるので、一旦デシリアライズしてから戻す
            var objForFormat = JsonConvert.DeserializeObject(responseJson, jsonSettings);
            if (objForFormat != null)
            {
                // Re-serializing with indentation gives one value per line regardless of how the
                // server formatted the body.
                responseJson = JsonConvert.SerializeObject(objForFormat, Formatting.Indented);
            }

            // The name is local time to the millisecond plus the path with outer slashes trimmed
            // and inner ones turned into dots, so "/user/list/" becomes "..._user.list.json".
            string fileName = string.Format("{0:yyyyMMdd.HHmmss.fff}_{1}.json", DateTime.Now, apiPath.Trim('/').Replace("/", "."));
            string tracePath = Path.Combine(Config.Instance.TraceDirectory, fileName);
            // WriteAllText overwrites a same-named file, and any I/O exception here propagates out
            // of the request method that called TraceResponse.
            File.WriteAllText(tracePath, responseJson);
        }
        #endregion

        #region プライベートメソッド
        /// <summary>
        /// Holds the delegate registered with ServicePointManager in the static constructor.
        /// </summary>
        private static System.Net.Security.RemoteCertificateValidationCallback ServerCertificateValidationCb;
        /// <summary>
        /// Returns true only when SslPolicyErrors is None, so a name mismatch, chain error or
        /// missing certificate makes the TLS handshake fail.
        /// </summary>
        private static bool ServerCertificateValidation(
                                   object sender,
                                   System.Security.Cryptography.X509Certificates.X509Certificate certificate,
                                   System.Security.Cryptography.X509Certificates.X509Chain chain,
                                   SslPolicyErrors sslPolicyErrors)
        {
            // ServicePointManagerにて外部クラスライブラリ内部より自動CBされる
            return sslPolicyErrors == SslPolicyErrors.None;
        }
        #endregion
    }
}
