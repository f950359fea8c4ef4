/*
 * One notice as returned by the service, with its receive date as nullable Unix milliseconds;
 * DownloadIncompleted combines the attachment flag with the file name list to tell whether the
 * attachments still need fetching.
 */
using SeltaLorProvider.Utilities;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 通知詳細応答
    /// </summary>
    public class NoticeDetailResult
    {
        /// <summary>通知書No</summary>
        public string oshirase_no { get; set; }

        /// <summary>受信日</summary>
        public long? jyushin_nichiji { get; set; }

        /// <summary>通知書名</summary>
        public string title { get; set; }

        /// <summary>通知メッセージ</summary>
        public string oshirase_msg { get; set; }

        /// <summary>添付ファイル有無</summary>
        public bool attached { get; set; }

        /// <summary>
        /// 添付ファイル名リスト
        /// </summary>
        public string file_names { get; set; }

        /// <summary>
        /// ファイルをまだダウンロードしていないことを表す。
        /// falseなら、ダウンロード済みかこの通知書にファイルがないかのどちらか。
        /// </summary>
        public bool DownloadIncompleted
        {
            get
            {
                // For example, attached true with file_names "" gives true, attached true with a
                // file name gives false, and attached false gives false whatever file_names holds.
                return attached && (string.IsNullOrWhiteSpace(file_names));
            }
        }
    }
}
