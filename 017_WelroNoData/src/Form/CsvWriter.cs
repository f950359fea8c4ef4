/*
 * Turns a collection of objects into CSV text, with one column for each public property of the
 * collection's element type that has no CsvIgnoreAttribute; a CsvHeaderAttribute, when present,
 * supplies the column title. WriteToFile, WriteToMemory and WriteToString each wrap their target
 * in a StreamWriter that uses TextEncoding and pass it to the private Write. Write builds the
 * column list once with GetHeaderInfo. It then reuses one CsvDataFormatter for the header row and
 * for every data row, so the rows share the same column order.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;

namespace WelroNo.Data.Form
{
    /// <summary>
    /// CSV書き込みクラス
    /// </summary>
    public class CsvWriter
    {
        #region プロパティ

        private Encoding _textEncoding = Encoding.UTF8;
        /// <summary>
        /// テキストエンコーディング
        /// </summary>
        public Encoding TextEncoding
        {
            get { return _textEncoding; }
            set { _textEncoding = value; }
        }

        #endregion

        #region コンストラクタ

        /// <summary>
        /// コンストラクタ
        /// </summary>
        public CsvWriter()
        {
        }

        /// <summary>
        /// オーバーロード・コンストラクタ
        /// </summary>
        /// <param name="encoding">テキストエンコーディング</param>
        public CsvWriter(Encoding encoding)
        {
            TextEncoding = encoding;
        }

        #endregion

        #region 内部クラス

        #region CsvHeader

        /// <summary>
        /// CSV列項目内部クラス
        /// </summary>
        protected class CsvHeader
        {
            /// <summary>
            /// CSV列項目
            /// </summary>
            public string Title
            {
                get { return _title; }
                set { _title = value; }
            }

            private string _title = string.Empty;

            /// <summary>
            /// プロパティ名
            /// </summary>
            public string PropertyName
            {
                get { return _propertyName; }
                set { _propertyName = value; }
            }

            private string _propertyName = string.Empty;

            /// <summary>
            /// コンストラクタ
            /// </summary>
            public CsvHeader()
            {
            }

            /// <summary>
            /// オーバーロード・コンストラクタ
            /// </summary>
            /// <param name="title"></param>
            public CsvHeader(string title)
            {
                // Both start as the property name. GetHeaderInfo may later replace Title with the
                // attribute's title, but PropertyName keeps the name that Write uses to read each
                // value.
                _title = title;
                _propertyName = title;
            }
        }

        #endregion

        #region CsvDataFormatter

        /// <summary>
        /// CSVフォーマッタ内部クラス
        /// </summary>
        protected class CsvDataFormatter : List<string>
        {
            /// <summary>
            /// 文字列配列を設定
            /// </summary>
            /// <param name="data"></param>
            /// <returns>自身のフォーマッタ</returns>
            public CsvDataFormatter SetData(IEnumerable<string> data)
            {
                // Clearing first lets Write reuse one formatter for every row; without it, each
                // row would carry on the fields of the rows before it.
                Clear();
                AddRange(data);
                return this;
            }

            /// <summary>
            /// エスケープ文字列
            /// </summary>
            /// <param name="data"></param>
            /// <returns></returns>
            private string Escape(string data)
            {
                // Null and empty values both become an empty field.
                if (string.IsNullOrEmpty(data)) return "";

                // Only a comma, a double quote or a line feed triggers quoting. For example, a"b
                // becomes "a""b", while a b is written unchanged.
                int delimiterPos = data.IndexOfAny(new char[] { ',', '"', '\n', }, 0);

                if (delimiterPos != -1)
                {
                    data = string.Format("\"{0}\"", data.Replace("\"", "\"\""));
                }

                return data;
            }

            /// <summary>
            /// 文字列変換
            /// </summary>
            /// <returns></returns>
            public override string ToString()
            {
                // For example, fields 1, x,y and null join into 1,"x,y", with a trailing empty
                // field.
                return string.Join(",", this.Select(item => Escape(item)));
            }
        }

        #endregion

        #endregion

        #region メソッド

        /// <summary>
        /// ヘッダ情報の読み込み
        /// </summary>
        /// <param name="t"></param>
        /// <returns></returns>
        protected List<CsvHeader> GetHeaderInfo(Type t)
        {
            // Ignored properties are checked with inherit set to false. The columns follow
            // whatever order GetProperties returns.
            var csvHeaders = t.GetProperties()
                .Where(prop => prop.GetCustomAttributes(typeof(CsvIgnoreAttribute), false).Count() == 0)
                .Select(prop =>
                {
                    var item = new CsvHeader(prop.Name);
                    var attr = Attribute.GetCustomAttribute(prop, typeof(CsvHeaderAttribute)) as CsvHeaderAttribute;
                    if (attr != null)
                    {
                        item.Title = attr.Title;
                    }

                    return item;
                });

            // Copying the lazy query into a list makes the reflection run once, not each time
            // Write enumerates the headers for a row.
            var result = new List<CsvHeader>();
            result.AddRange(csvHeaders);

            return result;
        }

        #endregion

        #region 書き込み

        /// <summary>
        /// CSVファイル書き込み
        /// </summary>
        /// <param name="fileName">書き込みファイル名（既存ファイルは上書き）</param>
        /// <param name="data">書き込みデータ</param>
        /// <param name="writable">ヘッダ書き込み可否</param>
        public void WriteToFile<T>(string fileName, IEnumerable<T> data, bool writable = true)
        {
            // The false argument overwrites any existing file. The using block closes the file
            // even when Write throws.
            using (var sw = new StreamWriter(fileName, false, this.TextEncoding))
            {
                try
                {
                    Write(sw, data, writable);
                }
                catch (Exception ex)
                {
                    throw ex;
                }
            }
        }

        /// <summary>
        /// CSVメモリストリーム書き込み
        /// </summary>
        /// <param name="ms">書き込み先メモリストリーム</param>
        /// <param name="data">書き込みデータ</param>
        /// <param name="writable">ヘッダ書き込み可否</param>
        public MemoryStream WriteToMemory<T>(MemoryStream ms, IEnumerable<T> data, bool writable = true)
        {
            // A null stream writes nothing and returns null.
            if (ms != null)
            {
                try
                {
                    // Disposing this writer also disposes ms, so the returned stream is closed;
                    // its ToArray still returns the written bytes.
                    using (var sw = new StreamWriter(ms, this.TextEncoding))
                    {
                        Write(sw, data, writable);
                    }
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                return ms;
            }

            return null;
        }

        /// <summary>
        /// CSVストリング出力
        /// </summary>
        /// <param name="data">データ</param>
        /// <param name="writable">ヘッダ書き込み可否</param>
        /// <returns></returns>
        public string WriteToString<T>(IEnumerable<T> data, bool writable = true)
        {
            string result = string.Empty;
            try
            {
                using (var ms = new MemoryStream())
                {
                    using (var sw = new StreamWriter(ms, this.TextEncoding))
                    {
                        Write(sw, data, writable);
                        // The bytes are read while the writer is still open. This works because
                        // Write flushes after every line. They are decoded with an encoding looked
                        // up by TextEncoding's code page.
                        result = Encoding.GetEncoding(this.TextEncoding.CodePage).GetString(ms.ToArray());
                    }
                }

            }
            catch (Exception ex)
            {
                throw ex;
            }

            return result;
        }

        /// <summary>
        /// CSVデータ書き込み
        /// </summary>
        /// <param name="streamWriter"></param>
        /// <param name="data"></param>
        /// <param name="writable">ヘッダ書き込み可否</param>
        private void Write<T>(StreamWriter streamWriter, IEnumerable<T> data, bool writable = true)
        {
            // The column type comes from the runtime collection's first generic argument, not from
            // T. For example, a List<Foo> passed as IEnumerable<object> still yields Foo's
            // properties.
            var genericType = data.GetType().GetGenericArguments()[0];
            var csvHeaders = GetHeaderInfo(genericType);
            var formatter = new CsvDataFormatter();

            if (writable)
            {
                var headerLine = formatter
                    .SetData(csvHeaders.Select(p => p.Title))
                    .ToString();

                // The header is skipped when it joins to nothing, for example when there are no
                // columns or when a single column has an empty title; two empty titles still give
                // a comma.
                if (!string.IsNullOrEmpty(headerLine))
                {
                    streamWriter.WriteLine(headerLine);
                    // Flushing after each line keeps the underlying stream current, which
                    // WriteToString relies on.
                    streamWriter.Flush();
                }
            }

            foreach (var one in data)
            {
                var line = formatter
                    .SetData(csvHeaders.Select(p =>
                    {
                        // The property is looked up by name for each column of each row. A missing
                        // property yields an empty field.
                        var pi = genericType.GetProperty(p.PropertyName);

                        if (pi != null)
                        {
                            var value = pi.GetValue(one, null);
                            // Values are converted with their own ToString, so numbers and dates
                            // follow the current culture; null becomes an empty field.
                            return value != null ? value.ToString() : "";
                        }

                        return "";
                    }))
                    .ToString();

                // A row that joins to an empty string is not written. With a single column whose
                // value is null or empty, the output has fewer lines than there are items.
                if (!string.IsNullOrEmpty(line))
                {
                    streamWriter.WriteLine(line);
                    streamWriter.Flush();
                }
            }
        }

        #endregion
    }
}
