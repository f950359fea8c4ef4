namespace VelraLio
{
    /// <summary>
    /// FCからのMCSフィードバック依頼の戻り値
    /// </summary>
    public class FcToMcsResponse
    {
        /// <summary>
        /// 結果
        /// </summary>
        public resultEnum result;

        /// <summary>
        /// エラーメッセージ
        /// </summary>
        public string message;
    }
}
