/*
 * Writes error reports to a log file chosen by the base class. Each Write call takes the
 * per-instance write lock and opens the file for append. It then writes a header with the current
 * time, a block of system and build details, an optional description, each exception in the
 * InnerException chain, and a footer. An IOException during the write is swallowed.
 */
using System;
using System.IO;
using System.Reflection;
using System.Threading.Tasks;

namespace SeltaLor.Infrastructure
{
    internal class ErrorFileLogger : FileLoggerBase
    {
        /// <summary>
        /// SystemInfo uses this assembly to describe its file and versions in each report.
        /// </summary>
        readonly Assembly assembly;

        private string footerFormat_ = "▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲";
        protected string FooterFormat
        {
            get { return this.footerFormat_; }
            set { this.footerFormat_ = value; }
        }

        /// <summary>
        /// DateTime.Now fills the {0} placeholder when a report is written, so a replacement format
        /// must keep any placeholder compatible with a DateTime.
        /// </summary>
        private string headerFormat_ = "▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼▼（{0:yyyy/MM/dd HH:mm:ss}）ERROR!";
        protected string HeaderFormat
        {
            get { return this.headerFormat_; }
            set { this.headerFormat_ = value; }
        }

        public ErrorFileLogger(System.Reflection.Assembly assembly, string logDirectory, string fileNameFormat)
            : base(logDirectory, fileNameFormat)
        {
            this.assembly = assembly;
        }

        public virtual void Write(Exception ex)
        {
            this.Write(ex, null);
        }
    
        public void Write(Exception ex, string description)
        {
            // syncLock true makes writes from several threads on this instance run one at a time.
            // skipIOException true means an IOException, such as a sharing violation, drops the
            // report instead of throwing.
            this.WriteText(writer => this.WriteCore(writer, ex, description), true, true);
        }

        public virtual void WriteTaskException(Task task)
        {
            // Canceled and completed tasks write nothing. For a faulted task, its
            // AggregateException is what gets logged.
            if (task.IsFaulted)
            {
                this.Write(task.Exception);
            }
        }

        protected virtual void WriteCore(StreamWriter writer, Exception ex, string description)
        {
            // Gathering system details can throw. This part is isolated so the exception details
            // below are still written.
            try
            {
                var s = new SystemInfo(this.assembly);

                // The header is read from the field, so it follows whatever the protected property
                // last set; the footer works the same way.
                writer.WriteLine(this.headerFormat_, DateTime.Now);
                writer.WriteLine();

                writer.WriteLine("FileName          : {0}", s.FileName);
                writer.WriteLine("AssemblyVersion   : {0}", s.AssemblyVersion);
                writer.WriteLine("FileVersion       : {0}", s.FileVersion);
                writer.WriteLine("FileCreationTime  : {0}", s.FileCreationTime.ToString("yyyy/MM/dd HH:mm:ss"));
                writer.WriteLine("FileLastWriteTime : {0}", s.FileLastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"));
                writer.WriteLine("Debug             : {0}", s.IsDebug);
                writer.WriteLine("Language          : {0}", s.Language);
                writer.WriteLine("MachineName       : {0}", s.MachineName);
                writer.WriteLine("HostName          : {0}", s.HostName);
                writer.WriteLine("OSVersion         : {0}", s.OSVersion);
                writer.WriteLine(".NETVersion       : {0}", s.DotNETVersion);
                writer.WriteLine("UserName          : {0}", s.UserName);
                writer.WriteLine("ProcessMemory     : {0:N0} bytes", s.ProcessMemory);
            }
            catch (Exception ex1)
            {
                System.Diagnostics.Debug.WriteLine(ex1.ToString());
                // システム情報の取得に失敗してもメインのエラー情報のログ書き出しは継続
            }

            if (!string.IsNullOrEmpty(description))
            {
                writer.WriteLine();
                writer.WriteLine(description);
            }
            // The chain is walked from outermost to innermost. A null exception writes only the
            // header, details, description and footer.
            for (var ex2 = ex; ex2 != null; ex2 = ex2.InnerException)
            {
                // Each exception is also echoed in full to the console.
                Console.WriteLine(ex2.ToString());

                writer.WriteLine();
                writer.WriteLine(ex2.Message);
                writer.WriteLine(ex2.GetType().ToString());
                writer.WriteLine();

                writer.WriteLine(ex2.StackTrace);
                writer.WriteLine();
            }

            writer.WriteLine(this.footerFormat_);
            writer.WriteLine();
        }
    }
}
