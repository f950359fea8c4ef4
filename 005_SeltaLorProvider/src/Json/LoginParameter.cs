namespace SeltaLorProvider.Json
{
    /// <summary>
    /// ログインパラメータ
    /// </summary>
    public class LoginParameter
    {
        /// <summary>法人ID</summary>
        public string hojin_id { get; set; }

        /// <summary>ログインID</summary>
        public string login_id { get; set; }

        /// <summary>パスワード</summary>
        public string password { get; set; }
    }
}
