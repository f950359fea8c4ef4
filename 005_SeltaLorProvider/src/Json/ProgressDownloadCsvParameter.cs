/*
 * Request parameters for a CSV download, selected by notice document number and document kind,
 * plus the token and office ID from the base class.
 */
namespace SeltaLorProvider.Json
{
    public class ProgressDownloadCsvParameter : OfficeParameterBase
    {
        /// <summary>通知書番号</summary>
        public string tsuchibunsho_number { get; set; }

        /// <summary>帳票種別</summary>
        public string document_kind { get; set; }

        public ProgressDownloadCsvParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
