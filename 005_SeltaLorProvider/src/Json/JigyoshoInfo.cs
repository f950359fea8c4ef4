using System;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 事業所情報
    /// </summary>
    [Serializable]
    public class JigyoshoInfo
    {
        /// <summary>事業所ID</summary>
        public string jigyosho_id { get; set; }

        /// <summary>事業所番号</summary>
        public string jigyosho_number { get; set; }

        /// <summary>事業所名</summary>
        public string jigyosho_name { get; set; }

        /// <summary>事業所フリガナ</summary>
        public string furigana { get; set; }
    }
}
