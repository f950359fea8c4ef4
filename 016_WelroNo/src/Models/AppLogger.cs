/*
 * Appends timestamped lines to daily text files in a fixed log directory, with error entries kept
 * in a separate file per day. Both public writers go through one private method that creates the
 * directory if needed, names the file from today's date and appends one line.
 */
using System;
using System.Text;

namespace WelroNo.Models
{
    public class AppLogger
    {
        private static string LOG_DIR = @"C:\FirstCareVer6data\Logs\WelroNo";

        private static string ERROR_LOG_FILE_SUFFIX = @"-error";

		/// <summary>
		/// Encoding for appended text; a change applies to later writes only.
		/// </summary>
		private Encoding _textEncoding = Encoding.UTF8;

		public Encoding TextEncoding {
			get { return _textEncoding; }
			set { _textEncoding = value; }
		}

		public AppLogger()
        {
        }

        public void WriteLog(string content)
        {
            Write(content, false);
        }

        public void WriteErrorLog(string content)
        {
            Write(content, true);
        }

        private void Write(string content, bool isError = false)
        {
            var dest_path = LOG_DIR;
            // If the directory cannot be created, the entry is dropped without any error.
            if(!System.IO.Directory.Exists(dest_path))
            {
                try
                {
                    System.IO.Directory.CreateDirectory(dest_path);
                }
                catch
                {
                    return;
                }
            }
            var file_path_txt = string.Empty;
            if (isError)
            {
                // Error entries go to a file named like yyyyMMdd-error.txt, beside the plain
                // yyyyMMdd.txt.
                file_path_txt = string.Format(@"{0}\{1}{2}.txt", dest_path, DateTime.Now.ToString("yyyyMMdd"), ERROR_LOG_FILE_SUFFIX);
            }
            else
            {
                file_path_txt = string.Format(@"{0}\{1}.txt", dest_path, DateTime.Now.ToString("yyyyMMdd"));
            }
            try
            {
				// The file is opened in append mode and closed on every call; any write failure
				// discards the line silently.
				using (var sw = new System.IO.StreamWriter(file_path_txt, true, TextEncoding))
				{
					// Each line holds the local time, a tab, then the content.
					sw.WriteLine(string.Format(@"{0}	{1}", DateTime.Now.ToString("yyyyMMdd-HHmmss"), content));
					sw.Flush();
				}
			}
			catch
            {
            }
        }




    }
}
