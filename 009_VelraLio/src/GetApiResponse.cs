/*
 * Posts the given content to the configured base URI plus an API folder name, parses the JSON
 * reply with DynamicJson and returns the dynamic object. A result code other than "00000" in the
 * reply, and any exception during the call, is recorded through SetResponse into the
 * FcToMcsResponse handed to the constructor. Exceptions are recorded and then rethrown, so callers
 * need to catch them and also read that shared response object.
 */
using Codeplex.Data;
using log4net;
using System;
using System.IO;
using System.Net.Http;
using System.Threading.Tasks;
using System.Windows.Forms;
using System.Reflection;
using System.Net;
using System.Net.Sockets;

namespace VelraLio
{
    /// <summary>
    /// API返答値取得クラス
    /// </summary>
    public class GetApiResponse
    {
        /// <summary>
        /// ログ取得
        /// </summary>
        private static readonly ILog log = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType);

        /// <summary>
        /// Caller-supplied instance; SetResponse changes its fields in place and never replaces it,
        /// so the caller sees every recorded result.
        /// </summary>
        public FcToMcsResponse response;
        
        /// <summary>
        /// 返答値取得クラスのコンストラクタ
        /// </summary>
        /// <param name="res"></param>
        public GetApiResponse(FcToMcsResponse res){
            response = res;
        }

        /// <summary>
        /// Api返答値取得メソッド
        /// </summary>
        /// <param name="apiName">返答が欲しいAPIのフォルダ名</param>
        /// <param name="content">APIの引数</param>
        /// <returns></returns>
        public async Task<object> GetResponse(string apiName, HttpContent content)
        {
            using (var client = new HttpClient())
            {
                HttpResponseMessage res;
                try
                {
                    // The setting is read as milliseconds; when it expires, the call fails with
                    // TaskCanceledException, which is caught below.
                    client.Timeout = TimeSpan.FromMilliseconds(Properties.Settings.Default.Timeout);

                    res = await client.PostAsync(Properties.Settings.Default.BaseUri + apiName, content);
                    log.Debug("[BaseUrl]" + Properties.Settings.Default.BaseUri + " [ApiName]" + apiName);

                    //JSONデータの取得
                    String resCon = await res.Content.ReadAsStringAsync();
                    // The body is parsed before the status code is checked.
                    var resConObject = DynamicJson.Parse(resCon);


                    // A 404 is marked with the message "11", which the general catch below matches
                    // to report the URL error text from resources.
                    if (res.StatusCode == HttpStatusCode.NotFound) throw new Exception("11");

                    // A non-success code is recorded but not thrown, so the parsed object is still
                    // returned. int.Parse needs a numeric code: "00012" is stored as 12.
                    if (resConObject.result.responseResultCodeField != "00000")
                    {
                        SetResponse(int.Parse(resConObject.result.responseResultCodeField), resConObject.result.responseMessageField);
                    }

                    return resConObject;
                }

                
                catch (HttpRequestException e)
                {
                    Exception exception = e;
                    // Prefers the inner exception's message, which usually carries the more
                    // specific cause.
                    if (e.InnerException != null)
                    {
                        exception = exception.InnerException;
                    }
                    SetResponse((int)resultEnum.httpError, exception.Message);

                    // A bare throw keeps the original stack trace for the caller.
                    throw;
                }
                catch (IOException e)
                {
                    SetResponse((int)resultEnum.ioError, e.Message);
                    throw;
                }
                catch (TaskCanceledException e)
                {
                    SetResponse((int)resultEnum.taskCanceledError, e.Message);

                    throw;
                }
                catch (Exception e)
                {
                    if(e.Message == "11")
                    {
                        SetResponse((int)resultEnum.nowhereURLError, Properties.Resources.URLErrMsg);
                    } else { 
                        SetResponse((int)resultEnum.otherError, e.Message);
                    }
                    throw;
                }
            }
        }
        /// <summary>
        /// 結果を指定する
        /// </summary>
        /// <param name="result">結果ステータス</param>
        /// <param name="message">結果メッセージ</param>
        /// <returns></returns>
        public FcToMcsResponse SetResponse(int result, string message)
        {
            // Enum.ToObject does not check the value, so an int not defined in resultEnum is
            // stored unchanged.
            response.result = (resultEnum)Enum.ToObject(typeof(resultEnum), result);
            response.message = message;

            return response;
        }
    }
}
