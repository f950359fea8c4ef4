using System.IO;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// ファイルダウンロードの実行結果を表す値を提供します。
    /// </summary>
    public class FileDownloadResult
    {
        /// <summary>
        /// ファイル名
        /// </summary>
        public string FileName { get; set; }

        /// <summary>
        /// ダウンロードファイルを含んだストリーム
        /// </summary>
        public Stream ContentStream { get; set; }
    }
}
