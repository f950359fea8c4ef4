/*
 * Extends OfficeParameterBase with hojin_id, target_table, target_id, a RefundStatus status and a
 * comment, the same members that KagoKanriInfo carries for one entry.
 */
namespace SeltaLorProvider.Json
{
    public class FaultUpdateParameter : OfficeParameterBase
    {
        public string hojin_id { get; set; }

        public int target_table { get; set; }

        public int target_id { get; set; }

        public RefundStatus status { get; set; }

        public string comment { get; set; }

        public FaultUpdateParameter(string accessToken, string jigyoshoId) : base(accessToken, jigyoshoId)
        {
        }
    }
}
