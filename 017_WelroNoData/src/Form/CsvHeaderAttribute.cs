/*
 * Marks a property with the header text for its CSV column; the attribute fits properties only,
 * once per property, and is not inherited by overriding properties.
 */
using System;

namespace WelroNo.Data.Form
{
    /// <summary>
    /// CSVフィールド描画時のヘッダ文字列属性クラス
    /// </summary>
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = false, Inherited = false)]
    public class CsvHeaderAttribute : Attribute
    {
        /// <summary>
        /// ヘッダ文字列
        /// </summary>
        public string Title
        {
            get
            {
                return _title;
            }
            set
            {
                _title = value;
            }
        }

        private string _title = string.Empty;

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <param name="title">ヘッダ文字列</param>
        public CsvHeaderAttribute(string title)
        {
            // The title is stored as passed, so a null argument leaves Title null.
            _title = title;
        }
    }
}
