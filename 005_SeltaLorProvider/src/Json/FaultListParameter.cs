/*
 * Extends OfficeParameterBase, forwards accessToken and jigyoshoId to its constructor, and adds a
 * settable hojin_id.
 */
namespace SeltaLorProvider.Json
{
    public class FaultListParameter : OfficeParameterBase
    {
        public string hojin_id { get; set; }

        public FaultListParameter(string accessToken, string jigyoshoId) 
            : base(accessToken, jigyoshoId)
        { 
        }
    }
}
