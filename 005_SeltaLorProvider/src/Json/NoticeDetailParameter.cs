/*
 * Request parameters for one notice's detail: the notice number, plus the token and office ID that
 * the base class takes.
 */
namespace SeltaLorProvider.Json
{
    public class NoticeDetailParameter : OfficeParameterBase
    {
        /// <summary>
        /// 通知書No
        /// </summary>
        public string oshirase_no { get; set; }

        public NoticeDetailParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
