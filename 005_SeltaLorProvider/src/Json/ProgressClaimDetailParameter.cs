/*
 * Extends OfficeParameterBase, forwards accessToken and jigyoshoId, and adds an int
 * kokuhoseikyu_data_id that stays zero until it is set.
 */
namespace SeltaLorProvider.Json
{
    public class ProgressClaimDetailParameter : OfficeParameterBase
    {
        public int kokuhoseikyu_data_id { get; set; }

        public ProgressClaimDetailParameter(string accessToken, string jigyoshoId) : base(accessToken, jigyoshoId)
        {
        }
    }
}
