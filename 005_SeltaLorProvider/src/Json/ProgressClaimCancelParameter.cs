/*
 * Request parameters for cancelling a claim, identified by its integer claim data ID, plus the
 * token and office ID from the base class.
 */
namespace SeltaLorProvider.Json
{
    public class ProgressClaimCancelParameter : OfficeParameterBase
    {
        /// <summary>
        /// 国保請求データ管理ID
        /// </summary>
        public int kokuhoseikyu_data_id { get; set; }

        public ProgressClaimCancelParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
