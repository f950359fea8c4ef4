/*
 * Exception for an error reply from the web API that keeps the response code and the request
 * parameters, and whose message lists the code with its meaning, the message text and the
 * parameters. A static callback slot for token expiry is also held here.
 */
using Newtonsoft.Json;
using System.Text;
using SeltaLorProvider.Json;

namespace SeltaLorProvider.Transmission
{
    /// <summary>
    /// Denso統合WebAPIのエラー時の例外
    /// </summary>
    public class ValderiaResponseException : ValderiaException
    {
        public delegate string LoginRequiredOnTokenExpiredCallback();

        /// <summary>
        /// Access_Tokenの有効期限の失効時に呼び出す
        /// </summary>
        public static LoginRequiredOnTokenExpiredCallback LoginRequiredOnTokenExpired = null;

        /// <summary>
        /// レスポンスコード
        /// </summary>
        public string ResponseCode { get; protected set; }

        /// <summary>
        /// Denso統合WebAPIのリクエストのパラメータ
        /// </summary>
        public object ValderiaParameter { get; protected set; }

        /// <summary>
        /// The full message is built before the base constructor runs, which is why
        /// BuildFullMessage has to be static and take everything as arguments.
        /// </summary>
        public ValderiaResponseException(string responseCode, string messageContent, object valderiaParameter) :
            base(BuildFullMessage(responseCode, messageContent, valderiaParameter))
        {
            ResponseCode = responseCode;
            ValderiaParameter = valderiaParameter;
        }

        private static string BuildFullMessage(string responseCode, string messageContent, object valderiaParameter)
        {
            var builder = new StringBuilder();

            // The first line reads "code: meaning", with the meaning looked up through
            // ValderiaResponseCode.GetMeaning.
            builder.AppendFormat("{0}: {1}", responseCode, ValderiaResponseCode.GetMeaning(responseCode)).AppendLine();
            builder.AppendLine(messageContent);

            if (valderiaParameter != null)
            {
                builder.AppendLine("[ValderiaParameter]");

                // A string parameter is written as it is, so a raw request body is not re-quoted
                // as JSON; any other object is serialized as indented JSON.
                string stringValue = valderiaParameter as string;
                if (stringValue != null)
                {
                    builder.AppendLine(stringValue);
                }
                else
                {
                    builder.AppendLine(JsonConvert.SerializeObject(valderiaParameter, Formatting.Indented));
                }
            }

            return builder.ToString();
        }
    }
}
