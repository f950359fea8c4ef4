/*
 * Request parameters for the notice list, adding a paging offset to the token and office ID held
 * by the base class.
 */
namespace SeltaLorProvider.Json
{
    public class NoticeListParameter : OfficeParameterBase
    {
        /// <summary>
        /// オフセット
        /// </summary>
        public int offset { get; set; }

        public NoticeListParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
