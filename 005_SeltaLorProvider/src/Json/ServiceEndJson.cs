/*
 * Declares the service end data: one row per canceled service, and a list result that holds its
 * latest receive time and pager state. It also declares the request bodies for refreshing, listing
 * by offset, and downloading one row as CSV or PDF.
 */
using System;
using SeltaLorProvider.Utilities;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// サービス終了情報
    /// </summary>
    public class ServiceCancelInfo
    {
        public string juchu_number { get; set; }

        public string hi_hokensha_number { get; set; }

        public string hi_hokensha_name { get; set; }

        public long? jyushin_nichiji { get; set; }
    }

    public class ServiceEndListResult
    {
        public long? latest_receive_date { get; set; }

        public ServiceCancelInfo[] service_cancel_info_list { get; set; }

        public PagerCondition pager_condition { get; set; }

        public DateTime? GetLatestReceiveDateAsDateTime()
        {
            // A missing date is passed as 0, so the converter's result for 0 is what callers see.
            return UnixTimeUtility.ConvertMillisecondsToDateTime(latest_receive_date ?? 0);
        }
    }

    public class ServiceEndListParameter : OfficeParameterBase
    {
        /// <summary>
        /// Stays 0 unless set, as an int defaults to zero.
        /// </summary>
        public int offset { get; set; }

        public ServiceEndListParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }

    public class ServiceEndRefreshParameter : OfficeParameterBase
    {
        public ServiceEndRefreshParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }

    public class ServiceEndDownloadCsvParameter : OfficeParameterBase
    {
        public string juchu_number { get; set; }

        public ServiceEndDownloadCsvParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }

        /// <summary>
        /// Copies only juchu_number from the row, so info must not be null; no other row field is
        /// sent.
        /// </summary>
        public static ServiceEndDownloadCsvParameter CreateFromEndInfo(string accessToken, string jigyoshoId, ServiceCancelInfo info)
        {
            return new ServiceEndDownloadCsvParameter(accessToken, jigyoshoId) { juchu_number = info.juchu_number };
        }
    }

    public class ServiceEndDownloadPdfParameter : OfficeParameterBase
    {
        public string juchu_number { get; set; }

        public ServiceEndDownloadPdfParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }

        /// <summary>
        /// Copies only juchu_number from the row, so info must not be null; the row's other fields
        /// are not sent.
        /// </summary>
        public static ServiceEndDownloadPdfParameter CreateFromEndInfo(string accessToken, string jigyoshoId, ServiceCancelInfo info)
        {
            return new ServiceEndDownloadPdfParameter(accessToken, jigyoshoId) { juchu_number = info.juchu_number };
        }
    }
}
