/*
 * Converts between Unix-epoch milliseconds and local DateTime values, treating 0 or null as an
 * absent time; the JSON result classes use it to expose their millisecond fields as dates.
 */
using System;

namespace SeltaLorProvider.Utilities
{
    /// <summary>
    /// UNIX時刻のユーティリティ
    /// </summary>
    public static class UnixTimeUtility
    {
        /// <summary>UNIX時刻（エポック時刻）の原点(UTC)</summary>
        public static readonly DateTime UnixEpochUtc = new DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc);

        /// <summary>
        /// UNIX時刻をローカルタイムに変換する
        /// </summary>
        /// <param name="milliseconds"></param>
        /// <returns></returns>
        public static DateTime? ConvertMillisecondsToDateTime(long milliseconds)
        {
            // 0は空の時刻を示す
            if (milliseconds == 0)
            {
                return null;
            }

            var utc = UnixEpochUtc.AddMilliseconds(milliseconds);

            // The epoch offset is applied in UTC and only then shifted to the machine's local time
            // zone.
            return TimeZoneInfo.ConvertTimeFromUtc(utc, TimeZoneInfo.Local);
        }

        /// <summary>
        /// ローカルタイムをUNIX時刻（ミリ秒）に変換する
        /// </summary>
        /// <param name="dateTime"></param>
        /// <returns></returns>
        public static long? ConvertDateTimeToMilliseconds(DateTime? dateTime)
        {
            if (dateTime == null)
            {
                return null;
            }

            // A Utc-kind value is used unchanged, while Local or Unspecified values are treated as
            // local time; the final cast drops any fractional milliseconds.
            var utc = TimeZoneInfo.ConvertTimeToUtc((DateTime)dateTime);

            var timespan = utc - UnixEpochUtc;

            return (long)timespan.TotalMilliseconds;
        }
    }
}
