using FCLib;
using System.Collections.Generic;

namespace VelraLio
{
    /// <summary>
    /// FCからのMCSフィードバック依頼
    /// </summary>
    public class FcToMcsRequest
    {
        /// <summary>
        /// 利用者更新キー
        /// </summary>
        public string riyosyaUpdateKey;

        /// <summary>
        /// 職員更新キー
        /// </summary>
        public string syokuinUpdateKey;

        /// <summary>
        /// MCSに送るメッセージ
        /// </summary>
        public string mcsMessage;

        /// <summary>
        /// MCSに送るメッセージのファイルパス
        /// </summary>
        public List<string> uploadFilePath;

        /// <summary>
        /// 提供項目の開始日
        /// </summary>
        public string startYMD;

        /// <summary>
        /// 提供項目の終了日
        /// </summary>
        public string endYMD;
    }
}
