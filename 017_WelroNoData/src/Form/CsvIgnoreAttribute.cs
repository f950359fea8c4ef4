namespace WelroNo.Data.Form
{
    using System;

    /// <summary>
    /// CSV生成時に無視するアノテーション
    /// </summary>
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = false, Inherited = false)]
    public class CsvIgnoreAttribute : Attribute
    {

        /// <summary>
        /// CSV生成時に無視するアノテーション
        /// </summary>
        public CsvIgnoreAttribute()
        {
        }
    }
}
