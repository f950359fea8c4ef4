/*
 * Groups login credentials, name, session and station identifiers as public strings.
 */
namespace VelraLio
{
    // ユーザー情報クラス
    public class fcUserInfo
    {
        public string loginAppId;
        public string loginAppPass;
        public string name;
        public string sessionId;
        public string stationId;

    }
}
