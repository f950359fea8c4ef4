using System.Diagnostics.Contracts;
using System.IO;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 本体への登録対象となる、OCR請求データCSVファイルを表す情報を提供します。
    /// </summary>
    public class ClaimFileEntry
    {
        /// <summary>
        /// 取込み対象OCR請求データCSVファイルのフルパスを取得します。
        /// </summary>
        public string FullPath { get; protected set; }

        /// <summary>
        /// 取込み対象OCR請求データCSVファイル名を取得します。
        /// </summary>
        public string CsvFileName { get; protected set; }

        /// <summary>
        /// 取込み対象OCR請求データ、もしくは取込み対象OCR請求データCSVを格納したオブジェクト（<see cref="Stream"/>）
        /// </summary>
        public Stream Stream { get; protected set; }

        /// <summary>
        /// <see cref="Stream" />からシーク可能な平文ファイルコンテンツを格納した<see cref="ClaimFileEntry" />クラスの新しいインスタンスを初期化します。
        /// </summary>
        /// <param name="fullPath">登録対象CSVファイルのフルパス</param>
        public ClaimFileEntry(string fullPath)
        {
            // Only the path is kept here; Stream stays null, so readers must open the file from
            // FullPath themselves.
            FullPath = fullPath;
            // The CSV name swaps the extension, so a path ending in "a.zip" gives "a.csv".
            CsvFileName = GetCsvFileName(fullPath);
        }

        /// <summary>
        /// <see cref="Stream" />からシーク可能な平文ファイルコンテンツを格納した<see cref="ClaimFileEntry" />クラスの新しいインスタンスを初期化します。
        /// </summary>
        /// <param name="seekablePlainStream">シーク可能な平文ファイルストリーム</param>
        /// <param name="fileName">取込み対象OCR請求データCSVファイル名もしくは取込み対象OCR請求データCSVファイルを含むZIPファイル名（<paramref name="fileName"/>に.zip拡張子が含まれる場合、会費データZIPに含まれるCSVファイルであると判断され、<see cref="CsvFileName"/>の取得時、CSVファイル名のゼロ埋めと検証コードの挿入などを行います）</param>
        public ClaimFileEntry(Stream seekablePlainStream, string fileName)
        {
            // A null stream fails this check before its Position is touched.
            Contract.Requires<System.ArgumentNullException>(seekablePlainStream != null);

            // Rewinding to the start means a stream already read by the caller is consumed from
            // its first byte; this needs a seekable stream, because setting Position on a
            // non-seekable one throws.
            seekablePlainStream.Position = 0;

            Stream = seekablePlainStream;
            // The file name is stored as given, with no change of extension, unlike the path
            // constructor.
            CsvFileName = fileName;
        }

        /// <summary>
        /// OCRエラーCSVファイルのCSVファイル名を、指定されたOCR請求データもしくはOCR請求データCSVファイルのファイルパスから取得します。
        /// </summary>
        /// <param name="filePath">OCR請求データもしくはOCR請求データCSVファイルへのファイルパス</param>
        protected static string GetCsvFileName(string filePath)
        {
            return Path.GetFileNameWithoutExtension(filePath) + ".csv";
        }
    }
}
