/*
 * Provides shared file handling for loggers. The log file path is built by formatting a name
 * pattern with the current time. The file is opened for append under an optional per-instance
 * lock, and old files whose names match the same pattern can be deleted. Subclasses call WriteText
 * with a delegate that writes the contents. LoggingEnabled, FileEncoding and FileSaveSpan are read
 * on each call, so changes apply to the next write or cleanup.
 */
using System.IO;
using System.Reflection;
using System.Text;
using System;
using System.Text.RegularExpressions;

namespace SeltaLor.Infrastructure
{
    internal abstract class FileLoggerBase
    {
        /// <summary>
        /// This is a composite format whose {0...} placeholder receives a DateTime, both when
        /// naming files and when building the cleanup pattern.
        /// </summary>
        private readonly string fileNameFormat;

        protected object WriteSyncRoot
        {
            get { return writeSyncRoot; }
        }
        /// <summary>
        /// There is one lock object per logger instance; separate instances writing the same file
        /// do not share it.
        /// </summary>
        private readonly object writeSyncRoot = new object();

        private string logDirectory;

        private bool loggingEnabled_;
        public bool LoggingEnabled
        {
            get { return this.loggingEnabled_; }
            set { this.loggingEnabled_ = value; }
        }

        private Encoding fileEncoding_;
        public Encoding FileEncoding
        {
            get { return this.fileEncoding_; }
            set { this.fileEncoding_ = value; }
        }

        private TimeSpan fileSaveSpan_;
        public TimeSpan FileSaveSpan
        {
            get { return this.fileSaveSpan_; }
            set { this.fileSaveSpan_ = value; }
        }

        public string LogDirectory
        {
            get { return this.logDirectory; }
            set { this.logDirectory = value; }
        }

        protected string FileNameFormat
        {
            get { return this.fileNameFormat; }
        }

        protected FileLoggerBase(string logDirectory, string fileNameFormat)
        {
            this.LoggingEnabled = true;
            this.FileEncoding = Encoding.UTF8;
            this.FileSaveSpan = TimeSpan.FromDays(90);
            
            // A null directory falls back to a logs folder next to the executing assembly's file.
            this.logDirectory = logDirectory ?? Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "logs");
            this.fileNameFormat = fileNameFormat;
        }

        protected void CreateDirectoryIfNotExists()
        {
            if (!Directory.Exists(this.LogDirectory))
            {
                Directory.CreateDirectory(this.LogDirectory);
            }
        }

        protected static void DeleteOldFiles(string dir, Regex regFileName, TimeSpan fileSaveSpan)
        {
            if (!Directory.Exists(dir)) return;
            // A zero or negative span turns cleanup off instead of deleting every file.
            if (fileSaveSpan.TotalMilliseconds <= 0) return;

            // Only files directly in the directory are checked; subfolders are not searched.
            foreach (var path in Directory.EnumerateFiles(dir))
            {
                var file = new FileInfo(path);
                if (file.IsReadOnly)
                {
                    // 読み取り専用は除外
                    continue;
                }

                if (regFileName.IsMatch(file.Name) == false)
                {
                    // 命名規則に合致しないファイルは除外
                    continue;
                }

                // The creation date is taken at midnight. With the default 90 days, a file created
                // at any time on a given day is deleted from midnight 90 days later onward.
                if ((file.CreationTime.Date.Add(fileSaveSpan)).CompareTo(DateTime.Now) > 0)
                {
                    // 指定された期間を超過していないものは除外
                    continue;
                }

                // 指定された期間を超過したファイルを削除する
                file.Delete();
            }
        }

        public virtual void DeleteOldFiles()
        {
            DeleteOldFiles(LogDirectory, this.GetFileNameRegex(), FileSaveSpan);
        }

        protected virtual Regex GetFileNameRegex()
        {
            // Each {0...} placeholder becomes a named group that matches one or more characters.
            // The rest of the format is used as regex syntax as it stands, and the match is not
            // anchored. For example, err{0:yyyyMMdd}.log becomes err(?<DatePlaceHolder>.+).log,
            // where the dot matches any character.
            return new Regex(Regex.Replace(fileNameFormat, @"{0[^}]*}", "(?<DatePlaceHolder>.+)"));
        }

        protected string GetFilePath()
        {
            // The name is recomputed on every write, so a date-based format starts a new file when
            // the formatted time changes.
            return Path.Combine(LogDirectory, string.Format(fileNameFormat, DateTime.Now));
        }

        protected StreamWriter CreateTextWriter()
        {
            var filePath = GetFilePath();
            // 追記モードで開き、他プロセスによる読み取りを許可
            var fs = new FileStream(filePath, FileMode.Append, FileAccess.Write, FileShare.Read);
            // The writer takes ownership of the stream, so disposing the writer also closes the
            // file.
            return new StreamWriter(fs, FileEncoding);
        }

        protected void WriteText(Action<StreamWriter> writeContents, bool syncLock, bool skipIOException)
        {
            // When logging is disabled, nothing is touched, not even the directory.
            if (LoggingEnabled == false)
                return;

            this.CreateDirectoryIfNotExists();
            // With syncLock false, each call locks its own new object, so those calls do not wait
            // for one another.
            var syncRoot = syncLock ? this.WriteSyncRoot : new Object();
            lock (syncRoot)
            {
                try
                {
                    using (var writer = this.CreateTextWriter())
                    {
                        writeContents(writer);
                        writer.Flush();
                    }
                }
                catch (IOException)
                {
                    // Only an IOException is suppressed, and only when the caller asks; other
                    // exception types propagate.
                    if (skipIOException == false)
                        throw;
                }
            }
        }
    }
}
