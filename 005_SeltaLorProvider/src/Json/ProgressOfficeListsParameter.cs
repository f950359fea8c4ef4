/*
 * Request parameters for the progress list, selecting a review month as a YYYYMM string, plus the
 * token and office ID from the base class.
 */
namespace SeltaLorProvider.Json
{
    public class ProgressOfficeListsParameter : OfficeParameterBase
    {
        /// <summary>審査処理年月（YYYYMM 形式）</summary>
        public string shinsashori_nengetsu { get; set; }

        public ProgressOfficeListsParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
