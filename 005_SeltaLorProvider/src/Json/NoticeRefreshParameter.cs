/*
 * Refresh request parameters carrying only the token and office ID from the base class.
 */
namespace SeltaLorProvider.Json
{
    public class NoticeRefreshParameter : OfficeParameterBase
    {
        public NoticeRefreshParameter(string accessToken, string jigyoshoId)
            : base(accessToken, jigyoshoId)
        {
        }
    }
}
