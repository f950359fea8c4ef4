/*
 * Declares the JSON shapes for the progress schedule: a sent claim file's row, summaries of the
 * payment and review documents, and the request bodies for refreshing, downloading a PDF and
 * sending claim files. Numeric timestamps become DateTime through UnixTimeUtility, and status
 * captions come from GetCaption.
 */
using System;
using SeltaLorProvider.Utilities;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 送信した請求ファイル1件の進捗
    /// </summary>
    public class ValderiaMap
    {
        public int kokuhoseikyu_data_id { get; set; }

        public string file_name { get; set; }

        /// <summary>
        /// Nullable send time, which SoshinNichiji reads as milliseconds.
        /// </summary>
        public long? soshin_nichiji { get; set; }

        public string shori_jokyo { get; set; }

        public ClaimCancelStatus? cancel_status { get; set; }

        /// <summary>
        /// Calls GetCaption on the nullable status, so GetCaption also handles the null case.
        /// </summary>
        public string CancelStatusCaption { get { return cancel_status.GetCaption(); } }

        /// <summary>
        /// A missing time is passed as 0, so the converter's result for 0 is what callers see.
        /// </summary>
        public DateTime? SoshinNichiji { get { return UnixTimeUtility.ConvertMillisecondsToDateTime(soshin_nichiji ?? 0); } }
    }

    /// <summary>
    /// 通知文書の概要
    /// </summary>
    public class DocumentSummary
    {
        public string document_kind { get; set; }

        public string tsuchibunsho_number { get; set; }

        public int kensu { get; set; }

        /// <summary>
        /// True only when a document number is present; null or "" makes it false.
        /// </summary>
        public bool IsValid { get { return !string.IsNullOrEmpty(tsuchibunsho_number); } }
    }

    /// <summary>
    /// 支払通知の文書
    /// </summary>
    public class ShiharaiTsuchi
    {
        public DocumentSummary shiharai_kettei_tsuchisho { get; set; }

        public DocumentSummary shiharai_kettei_uchiwakesho { get; set; }

        public DocumentSummary kago_kettei_tsuchisho { get; set; }

        public DocumentSummary saishinsa_tsuchisho { get; set; }
    }

    /// <summary>
    /// 審査結果の文書
    /// </summary>
    public class ShinsaKekka
    {
        public DocumentSummary shinsa_kettei_zogenhyo { get; set; }

        public DocumentSummary henrei_ichiranhyo { get; set; }

        public DocumentSummary shinsa_zogen_tanisu_tsuchisho { get; set; }
    }

    public class ProgressRefreshParameter : OfficeParameterBase
    {
        public ProgressRefreshParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }

    public class ProgressDownloadPdfParameter : OfficeParameterBase
    {
        /// <summary>
        /// These match the DocumentSummary fields with the same names.
        /// </summary>
        public string tsuchibunsho_number { get; set; }

        public string document_kind { get; set; }

        public ProgressDownloadPdfParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }

    /// <summary>
    /// 請求ファイル送信のパラメータ（ファイルはmultipartで添付）
    /// </summary>
    public class ClaimSendParameter : OfficeParameterBase
    {
        /// <summary>
        /// Serialized as the JSON part of ClaimPost.Send's multipart request, next to the files.
        /// </summary>
        public bool plain { get; set; }

        public ClaimSendParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
