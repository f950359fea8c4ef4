/*
 * Request parameters for an error download by claim data ID; unlike its siblings it derives from
 * TokenParameterBase and carries no office ID.
 */
namespace SeltaLorProvider.Json
{
    public class ProgressErrorDownloadParameter : TokenParameterBase
    {
        /// <summary>
        /// 国保請求データ管理ID
        /// </summary>
        public int kokuhoseikyu_data_id { get; set; }

        public ProgressErrorDownloadParameter(string accessToken)
            : base(accessToken)
        {
        }
    }
}
