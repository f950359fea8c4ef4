/*
 * Request parameters naming one notice by number for a file refresh, with the token and office ID
 * passed to the base class.
 */
namespace SeltaLorProvider.Json
{
    public class NoticeFileRefreshParameter : OfficeParameterBase
    {
        /// <summary>
        /// 通知書No
        /// </summary>
        public string oshirase_no { get; set; }

        public NoticeFileRefreshParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
