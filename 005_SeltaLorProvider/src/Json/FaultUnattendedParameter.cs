/*
 * Extends OfficeParameterBase, forwards accessToken and jigyoshoId to its constructor, and adds a
 * settable hojin_id.
 */
namespace SeltaLorProvider.Json
{
    public class FaultUnattendedParameter : OfficeParameterBase
    {
        public string hojin_id { get; set; }

        public FaultUnattendedParameter(string accessToken, string jigyoshoId) : base(accessToken, jigyoshoId)
        {
        }
    }
}
