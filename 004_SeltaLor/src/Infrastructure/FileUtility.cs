/*
 * Shows file open and save dialogs, writes streams to disk, opens saved files and clears out
 * working directories. Both public SelectFiles and SelectFile go through one private dialog
 * method, and a cancelled dialog comes back as an empty array or null. SaveOrOpenDownloadFile
 * sends PDF and TXT downloads to a fresh subdirectory of a working folder and opens them with the
 * default application. Any other file goes through the save dialog and then a completion message.
 * The static message box service and the tick offset are set once, when the class is first used,
 * and are shared by every call.
 */
using SeltaLor.Services;
using Unity;
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// ファイル入出力のユーティリティクラス。
    /// </summary>
    public static class FileUtility
    {
        /// <summary>
        /// すべてのファイルを対象としたフィルタを表す文字列。
        /// </summary>
        public static readonly string AllFilter = "すべてのファイル(*.*)|*.*";

        /// <summary>CSVファイルを対象としたフィルタを表す文字列。</summary>
        public static readonly string CsvFilter = "CSVファイル(*.csv)|*.csv";

        /// <summary>PDFファイルを対象としたフィルタを表す文字列。</summary>
        public static readonly string PdfFilter = "PDFファイル(*.pdf)|*.pdf";

        /// <summary>
        /// This is resolved from the Unity container during static initialization, so
        /// IMessageBoxService must be registered before any FileUtility member is first touched. If
        /// resolving fails, the type initializer fails and every later use of the class throws.
        /// </summary>
        private static readonly IMessageBoxService messageBoxService
            = UnityInjector.Container.Resolve<IMessageBoxService>();

        /// <summary>
        /// Captured once, when the class is first initialized. BuildUniquePathString(true)
        /// subtracts it, so its result counts ticks since that moment rather than absolute time.
        /// </summary>
        private static readonly long OffsetTicks = DateTime.Now.Ticks;

        /// <summary>
        /// ファイル選択ダイアログからファイルを選択し、ファイルパスを取得します。
        /// </summary>
        /// <param name="initialDirectory">
        /// ファイル選択ダイアログの初期ディレクトリ。
        /// </param>
        /// <param name="defaultFileName">
        /// ファイル選択ダイアログの初期ファイル名。
        /// </param>
        /// <param name="filter">
        /// ファイル種別を絞り込むフィルタを表す文字列。
        /// </param>
        /// <returns>
        /// 選択したファイルのパスを表す <see cref="string"/>。
        /// </returns>
        public static string SelectFile(
            string initialDirectory, string defaultFileName, string filter)
        {
            // Passing false allows only one selection. When the user cancels, the private overload
            // returns an empty array, so FirstOrDefault yields null.
            var paths = SelectFiles(initialDirectory, defaultFileName, filter, false);
            return paths.FirstOrDefault();
        }

        /// <summary>
        /// ファイル選択ダイアログから複数のファイルを選択し、ファイルパスを取得します。
        /// </summary>
        /// <param name="initialDirectory">
        /// ファイル選択ダイアログの初期ディレクトリ。
        /// </param>
        /// <param name="defaultFileName">
        /// ファイル選択ダイアログの初期ファイル名。
        /// </param>
        /// <param name="filter">
        /// ファイル種別を絞り込むフィルタを表す文字列。
        /// </param>
        /// <returns>
        /// 選択したファイルのパスを要素に含む文字列配列。
        /// ファイルの選択をキャンセルした場合は空の文字列配列を返します。
        /// </returns>
        public static string[] SelectFiles(
            string initialDirectory, string defaultFileName, string filter)
        {
            return SelectFiles(initialDirectory, defaultFileName, filter, true);
        }

        /// <summary>
        /// ShowDialog returns a nullable bool. Only a true result counts as a selection; both false
        /// and null are treated as a cancel.
        /// </summary>
        private static string[] SelectFiles(
            string initialDirectory, string defaultFileName, string filter, bool multiSelect)
        {
            var dialog = new Microsoft.Win32.OpenFileDialog {
                InitialDirectory = initialDirectory,
                FileName = defaultFileName,
                Title = "ファイルの選択",
                Filter = filter,
                Multiselect = multiSelect,
            };
            if (dialog.ShowDialog() != true) {
                return new string[0];
            }
            // With Multiselect off, FileNames holds exactly the one chosen path, which lets both
            // public callers share this method.
            return dialog.FileNames;
        }

        /// <summary>
        /// ファイルの保存場所選択ダイアログを表示し、ファイルパスを取得します。
        /// </summary>
        /// <param name="initialDirectory">
        /// ファイルの保存場所選択ダイアログの初期ディレクトリ。
        /// </param>
        /// <param name="defaultFileName">
        /// ファイルの保存場所選択ダイアログの初期ファイル名。
        /// </param>
        /// <param name="filter">
        /// ファイル種別を絞り込むフィルタを表す文字列。
        /// </param>
        /// <returns>
        /// ユーザが選択したファイルのパスを表す<see cref="string"/>。
        /// ファイルの保存をキャンセルした場合は<see langword="null"/>を返します。
        /// </returns>
        public static string SelectSavePath(
            string initialDirectory, string defaultFileName, string filter)
        {
            var dialog = new Microsoft.Win32.SaveFileDialog {
                InitialDirectory = initialDirectory,
                FileName = defaultFileName,
                Title = "保存先の指定",
                Filter = filter,
            };
            if (dialog.ShowDialog() != true) {
                // Callers detect a cancelled save by checking for null; the SaveFile overload
                // below relies on this.
                return null;
            }
            return dialog.FileName;
        }

        /// <summary>
        /// 指定したストリームの内容を指定したパスにファイルとして保存します。
        /// </summary>
        /// <param name="inputStream">取得元のストリーム。</param>
        /// <param name="filePath">保存先のファイルパス。</param>
        public static void SaveFile(Stream inputStream, string filePath)
        {
            // File.Create overwrites any existing file at filePath. The input stream is not
            // disposed here, so the caller keeps ownership of it.
            using (Stream outputStream = File.Create(filePath)) {
                // The stream is rewound, so it must be seekable. Its whole content is copied,
                // whatever position the caller left it at.
                inputStream.Position = 0;
                inputStream.CopyTo(outputStream);
            }
        }

        /// <summary>
        /// 指定したストリームの内容を任意のパスでファイルとして保存します。
        /// </summary>
        /// <param name="inputStream">取得元のストリーム。</param>
        /// <param name="initialDirectory">保存場所選択ダイアログの初期ディレクトリ。</param>
        /// <param name="fileName">保存場所選択ダイアログの初期ファイル名。</param>
        /// <param name="filter">ファイル種別を絞り込むフィルタを表す文字列。</param>
        /// <returns>保存したファイルのパス。</returns>
        public static string SaveFile(Stream inputStream,
                                      string initialDirectory, string fileName, string filter)
        {
            var filePath = SelectSavePath(initialDirectory, fileName, filter);
            // On cancel the method returns before the using block, so the caller's stream stays
            // open and undisposed. Only a confirmed path leads to disposing it.
            if (string.IsNullOrEmpty(filePath)) {
                return null;
            }

            // From this point the method takes ownership of inputStream and disposes it after
            // copying, even if the copy throws.
            using (inputStream) {
                SaveFile(inputStream, filePath);
            }

            return filePath;
        }

        /// <summary>
        /// ファイルを保存または開きます。
        /// PDFまたはTXTファイルの場合は作業ディレクトリに保存し、既定のアプリケーションで開きます。
        /// </summary>
        /// <param name="stream">保存対象のファイルストリーム</param>
        /// <param name="fileName">ファイル名</param>
        /// <param name="workParentDir">
        /// PDFまたはTXTファイルの場合、ファイル出力する親ディレクトリ
        /// </param>
        public static void SaveOrOpenDownloadFile(System.IO.Stream stream, string fileName, string workParentDir)
        {
            // The extension check ignores case, so "Report.PDF" and "notes.TXT" both take the
            // open-directly branch, while "data.csv" goes to the save dialog.
            if (string.Equals(System.IO.Path.GetExtension(fileName), ".pdf", StringComparison.OrdinalIgnoreCase)
                || string.Equals(System.IO.Path.GetExtension(fileName), ".txt", StringComparison.OrdinalIgnoreCase))
            {
                // Each call gets its own subdirectory named by ticks since the class loaded, so
                // repeated downloads with the same file name do not overwrite each other. For
                // example, with workParentDir "work" and 52340000 elapsed ticks, the file for
                // "report.pdf" lands in "work\52340000\report.pdf".
                var workDir = System.IO.Path.Combine(workParentDir, BuildUniquePathString(true));
                System.IO.Directory.CreateDirectory(workDir);
                // GetFileName keeps only the last segment of fileName, so any directory part in
                // the supplied name cannot move the file outside workDir.
                var filePath = System.IO.Path.Combine(workDir, System.IO.Path.GetFileName(fileName));
                try
                {
                    // The using block only disposes the Process object returned by Process.Start.
                    // The opened application keeps running, and a null result is allowed by using.
                    using (SaveAndOpenFile(stream, filePath))
                    {
                    }
                }
                catch (System.IO.PathTooLongException)
                {
                    // The full path is logged before rethrowing, so the caller still sees the
                    // original PathTooLongException.
                    App.ErrorFileLogger.Write(new Exception($"ファイルパスが長すぎます。（{filePath}）"));
                    throw;
                }
            }
            else
            {
                // Passing null as the initial directory leaves the dialog's starting folder to the
                // system. The stream is disposed only if the user confirms a path.
                SaveFileWithCompletionMessage(stream, null, fileName, FileUtility.AllFilter);
            }
        }

        /// <summary>
        /// 現在の日時の文字列または、実行開始時からの経過時間の文字列を生成します
        /// </summary>
        /// <param name="inProcess">
        /// trueの場合はアプリが起動してからの経過時間の文字列を生成します
        /// </param>
        /// <returns>実行時固有文字列</returns>
        public static string BuildUniquePathString(bool inProcess)
        {
            // DateTime ticks are 100-nanosecond units, so two calls within the same tick return
            // the same string.
            long ticks = DateTime.Now.Ticks;
            if (inProcess)
            {
                ticks -= OffsetTicks;
            }
            return ticks.ToString();
        }
        /// <summary>
        /// ファイルを保存し、保存完了後にメッセージを表示します
        /// </summary>
        /// <param name="inputStream">取得元のストリーム。</param>
        /// <param name="initialDirectory">保存場所選択ダイアログの初期ディレクトリ。</param>
        /// <param name="fileName">保存場所選択ダイアログの初期ファイル名。</param>
        /// <param name="filter">ファイル種別を絞り込むフィルタを表す文字列。</param>
        /// <returns>保存したファイルのパス。</returns>
        private static string SaveFileWithCompletionMessage(Stream inputStream,
                                      string initialDirectory, string fileName, string filter)
        {
            string savedPath = SaveFile(inputStream, initialDirectory, fileName, filter);
            // The information message appears only when a path was returned; a cancelled dialog
            // shows nothing.
            if (!string.IsNullOrEmpty(savedPath))
            {
                messageBoxService.ShowInformation("ファイルを保存しました。", null);
            }

            return savedPath;
        }

        /// <summary>
        /// ファイルを保存後に開きます
        /// </summary>
        /// <param name="inputStream">保存も取得元のストリーム</param>
        /// <param name="filePath">保存先</param>
        private static Process SaveAndOpenFile(Stream inputStream, string filePath)
        {
            // The file is fully written and closed by SaveFile before Process.Start runs, so the
            // opening application sees the complete content.
            SaveFile(inputStream, filePath);
            return Process.Start((filePath));   //開くアプリは規定のアプリを使います
        }

        /// <summary>
        /// 指定したディレクトリ以下に含まれるすべてのファイルを削除しようと試み、
        /// 空になったサブディレクトリと指定したディレクトリを削除します。
        /// </summary>
        /// <param name="dir">
        /// 削除を試みるディレクトリ。
        /// </param>
        public static void DeleteAsPossible(string dir)
        {
            // Every file in the whole tree is tried. DeleteFile swallows failures, so locked files
            // are simply left in place.
            foreach (var filePath in Directory.EnumerateFiles(
                                        dir, "*", SearchOption.AllDirectories)) {
                DeleteFile(filePath);
            }

            // The final non-recursive delete of dir throws IOException to the caller if any file
            // survived the loop above.
            DeleteAllEmptyDirectories(dir, deleteParent: true);
        }

        /// <summary>
        /// 指定したディレクトリ以下の空のサブディレクトリを、下の階層から順にすべて削除します。
        /// </summary>
        /// <param name="parentDir">対象のディレクトリ。</param>
        /// <param name="deleteParent">
        /// <paramref name="parentDir"/> 自体も削除する場合は <see langword="true"/>。
        /// </param>
        public static void DeleteAllEmptyDirectories(string parentDir, bool deleteParent)
        {
            // Recursion runs before the emptiness check, so emptied branches disappear in one
            // pass. For root/a/b/c with no files, c is deleted inside b's call, then b inside a's
            // call, then a inside root's call.
            foreach (var dir in Directory.EnumerateDirectories(parentDir))
            {
                DeleteAllEmptyDirectories(dir, false);
                if (!Directory.EnumerateFiles(dir).Any()
                    && !Directory.EnumerateDirectories(dir).Any())
                {
                    Directory.Delete(dir, false);
                }
            }

            if (deleteParent)
            {
                // Directory.Delete without the recursive flag removes only an empty directory, so
                // it throws if anything was left under parentDir.
                Directory.Delete(parentDir);
            }
        }

        /// <summary>
        /// 指定したパスのファイルを削除します。
        /// </summary>
        /// <param name="path">削除するファイルのパス。</param>
        /// <returns>
        /// 削除に成功した場合は <see langword="true"/>;
        /// 失敗した場合は <see langword="false"/>。
        /// </returns>
        public static bool DeleteFile(string path)
        {
            // A path that does not exist does not make File.Delete throw, so that case returns
            // true.
            try {
                File.Delete(path);
                return true;
            } catch {
                // Every exception, including access denied or the file being in use, is turned
                // into false rather than rethrown.
                return false;
            }
        }
    }
}
