/*
 * Request parameters for downloading one attachment, naming the notice number and the file name,
 * with the token and office ID held by the base class.
 */
namespace SeltaLorProvider.Json
{
    public class NoticeFileDownloadParameter : OfficeParameterBase
    {
        /// <summary>
        /// 通知書No
        /// </summary>
        public string oshirase_no { get; set; }

        /// <summary>
        /// 通知書に添付するファイル名
        /// </summary>
        public string file_name { get; set; }

        public NoticeFileDownloadParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        { 
        }
    }
}
