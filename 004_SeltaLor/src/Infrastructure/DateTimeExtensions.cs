/*
 * Formats DateTime values as fixed-pattern strings and parses strings back into nullable DateTime
 * values. The slash, hyphen and unseparated formatters pass only a pattern, so they follow the
 * current thread culture. The Japanese formatters all share one culture instance, built once in
 * the static constructor with the Japanese era calendar. The parsing helpers return null instead
 * of throwing for blank or unparsable input. ToMonth tries several patterns in turn and then moves
 * the result to the first day of the month.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Globalization;

namespace SeltaLor.Infrastructure
{
    [SuppressMessage("Microsoft.Design", "CA1062:引数を外部から入力できるメソッドの場合は null 参照を検証します。", MessageId = "0", Justification = "<保留中>")]
    internal static class DateTimeExtensions
    {        
        /// <summary>
        /// Every Japanese formatter reads this instance. Only the static constructor writes to it,
        /// and that runs before first use.
        /// </summary>
        static readonly CultureInfo japaneseCulture;

        static DateTimeExtensions()
        {
            // The second argument lets user overrides from the Windows regional settings apply
            // when ja-JP is the current system culture.
            japaneseCulture = new CultureInfo("ja-JP", true);
            // JapaneseCalendar replaces the Gregorian default. With it, 'ggg' prints the era name
            // and 'yy' prints the year within that era, padded to two digits, instead of the
            // Gregorian year.
            japaneseCulture.DateTimeFormat.Calendar = new JapaneseCalendar();           
        }

        /// <summary>月を yyyy/MM の形式で文字列化します。</summary>
        /// <param name="month">対象の月。</param>
        /// <returns>月の文字列。</returns>
        public static string ToSlashMonthString(this DateTime month)
        {
            // No provider is passed. So '/' in the pattern becomes the current culture's date
            // separator, and the year comes from the current culture's calendar. The output reads
            // as yyyy/MM only under cultures that use '/' and the Gregorian calendar.
            return month.ToString("yyyy/MM");
        }

        /// <summary>日付を yyyy/MM/dd の形式で文字列化します。</summary>
        /// <param name="date">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToSlashDateString(this DateTime date)
        {
            return date.ToString("yyyy/MM/dd");
        }

        /// <summary>日時を yyyy/MM/dd HH:mm:ss の形式で文字列化します。</summary>
        /// <param name="date">対象の日時。</param>
        /// <returns>日時の文字列。</returns>
        public static string ToSlashDateTimeString(this DateTime date)
        {
            // HH is the 24-hour clock, so 3 PM prints as 15.
            return date.ToString("yyyy/MM/dd HH:mm:ss");
        }

        /// <summary>月を yyyy-MM の形式で文字列化します。</summary>
        /// <param name="date">対象の月。</param>
        /// <returns>月の文字列。</returns>
        public static string ToHyphenMonthString(this DateTime date)
        {
            return date.ToString("yyyy-MM");
        }

        /// <summary>日付を yyyy-MM-dd の形式で文字列化します。</summary>
        /// <param name="date">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToHyphenDateString(this DateTime date)
        {
            return date.ToString("yyyy-MM-dd");
        }

        /// <summary>日時を yyyy-MM-dd HH:mm:ss の形式で文字列化します。</summary>
        /// <param name="dateTime">対象の日時。</param>
        /// <returns>日時の文字列。</returns>
        public static string ToHyphenDateTimeString(this DateTime dateTime)
        {
            return dateTime.ToString("yyyy-MM-dd HH:mm:ss");
        }

        /// <summary>月を yyyyMMの形式で文字列化します。</summary>
        /// <param name="month">対象の月。</param>
        /// <returns>月の文字列。</returns>
        public static string ToUnseparatedMonthString(this DateTime month)
        {
            return month.ToString("yyyyMM");
        }

        /// <summary>日付を yyyyMMdd の形式で文字列化します。</summary>
        /// <param name="date">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToUnseparatedDateString(this DateTime date)
        {
            return date.ToString("yyyyMMdd");
        }

        /// <summary>月を gggyy年MM月 の形式で文字列化します。</summary>
        /// <param name="month">対象の月。</param>
        /// <returns>月の文字列。</returns>
        public static string ToJapaneseMonthString(this DateTime month)
        {
            // Only the era, the era year and the month appear; the day and time of the value are
            // ignored.
            return month.ToString("gggyy年MM月", japaneseCulture);
        }

        /// <summary>日付を gggyy年MM月dd日 の形式で文字列化します。</summary>
        /// <param name="date">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToJapaneseDateString(this DateTime date)
        {
            return date.ToString("gggyy年MM月dd日", japaneseCulture);
        }

        /// <summary>時刻を HH時mm分 の形式で文字列化します。</summary>
        /// <param name="time">対象の時刻。</param>
        /// <returns>時刻の文字列。</returns>
        public static string ToJapaneseTimeTillMinutesString(this DateTime time)
        {
            return time.ToString("HH時mm分", japaneseCulture);
        }

        /// <summary>時刻を HH時mm分ss秒 の形式で文字列化します。</summary>
        /// <param name="time">対象の時刻。</param>
        /// <returns>時刻の文字列。</returns>
        public static string ToJapaneseTimeString(this DateTime time)
        {
            return time.ToString("HH時mm分ss秒", japaneseCulture);
        }

        /// <summary>日時を gggyy年MM月dd日 HH時mm分ss秒 の形式で文字列化します。</summary>
        /// <param name="dateTime">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToJapaneseDateTimeString(this DateTime dateTime)
        {
            // This overload delegates with a single space as the separator, so both overloads
            // share one pattern.
            return ToJapaneseDateTimeString(dateTime, " ");
        }

        /// <summary>日時を gggyy年MM月dd日 HH時mm分ss秒 の形式で文字列化します。</summary>
        /// <param name="dateTime">対象の日付。</param>
        /// <returns>日付の文字列。</returns>
        public static string ToJapaneseDateTimeString(this DateTime dateTime, string separator)
        {
            // The separator is added to the pattern without quoting. Any format letters in it,
            // such as 'd' or 'H', are replaced by date parts unless the caller quotes them.
            return dateTime.ToString("gggyy年MM月dd日" + separator + "HH時mm分ss秒", japaneseCulture);
        }

        /// <summary>DateTime を指定した書式に従って文字列化します。null の場合は null を返します。</summary>
        /// <param name="dateTime">対象の DateTime。</param>
        /// <param name="format">toString メソッドに渡される書式指定文字列。</param>
        /// <returns>書式指定文字列に従って文字列化した DateTime の文字列表現。</returns>
        public static string ToString(this DateTime? dateTime, string format)
        {
            // A missing value yields null, not an empty string, so callers must handle null.
            if (dateTime.HasValue == false)
                return null;

            // The value is formatted with the current culture, because no provider is passed.
            return dateTime.Value.ToString(format);
        }

        /// <summary>文字列を指定した書式に従って解釈した値を返します。文字列として解釈できない場合は null を返します。</summary>
        /// <param name="dateString">日付を表す文字列。</param>
        /// <param name="format">書式指定文字列</param>
        /// <returns>文字列を DateTime 値として表したもの。</returns>
        public static DateTime? ToDateTime(this string dateString, string format)
        {
            // Null, empty and whitespace-only input return null before any parse is tried.
            if (string.IsNullOrWhiteSpace(dateString))
                return null;

            DateTime dt;
            // A null or empty format switches to free-form, culture-aware parsing. Otherwise the
            // string must match the format exactly, using the current culture because the provider
            // is null. DateTimeStyles.None rejects leading and trailing whitespace.
            if (string.IsNullOrEmpty(format))
                return DateTime.TryParse(dateString, out dt) ? dt : (DateTime?)null;
            else
                return DateTime.TryParseExact(dateString, format, null, DateTimeStyles.None, out dt) ? dt : (DateTime?)null;
        }

        /// <summary>yyyy/MM/dd 形式の文字列を解釈した値を返します。文字列として解釈できない場合は null を返します。</summary>
        /// <param name="dateString">日付を表す文字列。</param>
        /// <returns>文字列を DateTime 値として表したもの。</returns>
        public static DateTime? ToDate(this string dateString)
        {
            if (string.IsNullOrWhiteSpace(dateString))
                return null;

            // The result of Left(10) must match yyyy/MM/dd exactly under the current culture; any
            // other text yields null.
            return dateString.Left(10).ToDateTime("yyyy/MM/dd");          
        }

        /// <summary>
        /// Returns the first day of the month the string names, or null when the string is blank or
        /// no pattern parses.
        /// </summary>
        public static DateTime? ToMonth(this string monthString)
        {
            if (System.String.IsNullOrWhiteSpace(monthString))
            {
                return null;
            }

            // 解釈できるパターンで順に解釈を試みる
            DateTime dt;
            // The attempts run in order and the first success wins: a free-form parse of the whole
            // string, then Left(8) with '01' appended, then Left(6) as yyyyMM. The day and time
            // are then dropped, so a value parsed as 15 March 10:30 becomes 1 March at midnight.
            if (!DateTime.TryParse(monthString, out dt)
             && !DateTime.TryParse(monthString.Left(8) + "01", null, DateTimeStyles.None, out dt)
             && !DateTime.TryParseExact(monthString.Left(6), "yyyyMM", null, DateTimeStyles.None, out dt))
            {
                // This line is reached only when all three attempts fail.
                return null;
            }

            // |月の取得範囲|に対応するため、１日に設定
            return new DateTime(dt.Year, dt.Month, 1);
        }
    }
}
