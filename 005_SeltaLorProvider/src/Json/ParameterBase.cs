/*
 * Provides base classes for request bodies. Every parameter carries access_token, and
 * office-scoped ones add jigyosho_id; each derived parameter passes both up the constructor chain.
 */
namespace SeltaLorProvider.Json
{
    /// <summary>
    /// アクセストークンを送るリクエストパラメータの基底クラス
    /// </summary>
    public abstract class TokenParameterBase
    {
        /// <summary>
        /// Snake-case names are used because serialization takes property names as JSON keys, as
        /// JsonConvert does in ClaimPost.
        /// </summary>
        public string access_token { get; set; }

        protected TokenParameterBase(string accessToken)
        {
            access_token = accessToken;
        }
    }

    /// <summary>
    /// アクセストークンと事業所IDを送るリクエストパラメータの基底クラス
    /// </summary>
    public abstract class OfficeParameterBase : TokenParameterBase
    {
        public string jigyosho_id { get; set; }

        protected OfficeParameterBase(string accessToken, string jigyoshoId)
            : base(accessToken)
        {
            jigyosho_id = jigyoshoId;
        }
    }
}
