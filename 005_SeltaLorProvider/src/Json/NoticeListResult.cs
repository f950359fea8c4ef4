/*
 * Notice list response: the latest receive time in Unix milliseconds, one page of notices, and the
 * paging state for that page.
 */
using SeltaLorProvider.Utilities;
using System;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 通知一覧応答
    /// </summary>
    public class NoticeListResult
    {
        /// <summary>
        /// 最終受信日時（ミリ秒）
        /// "0"は未受信を表す
        /// </summary>
        public long? latest_receive_date { get; set; }

        /// <summary>通知リスト</summary>
        public NoticeDetailResult[] oshirase_list { get; set; }

        /// <summary>ページャ条件</summary>
        public PagerCondition pager_condition { get; set; }

        /// <summary>
        /// 最終受信日時を返す
        /// </summary>
        /// <returns></returns>
        public DateTime? GetLatestReceiveDateAsDateTime()
        {
            // A missing value counts as 0, so both null and 0 yield null rather than the epoch.
            return UnixTimeUtility.ConvertMillisecondsToDateTime(latest_receive_date ?? 0);
        }
    }
}
