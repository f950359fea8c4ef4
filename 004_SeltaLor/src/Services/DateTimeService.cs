using System;

namespace SeltaLor.Services
{
    /// <summary>
    /// <see cref="DateTime.Now"/>相当の機能を提供するサービス。
    /// </summary>
    public class DateTimeService : IDateTimeService
    {
        /// <summary>
        /// 現在の日時を取得します。
        /// </summary>
        /// <returns>現在の日時。</returns>
        public DateTime GetNow()
        {
            return DateTime.Now;
        }

        /// <summary>
        /// 本日の日付を取得します。
        /// </summary>
        /// <returns>本日の日付。</returns>
        /// <remarks>
        /// 戻り値の型は <see cref="System.DateTime"/> ですが、
        /// <see cref="DateTime.TimeOfDay">TimeOfDay</see> プロパティは
        /// <see cref="TimeSpan.Zero"/> になります。
        /// </remarks>
        public DateTime GetToday()
        {
            // Built on GetNow, so the date is local time, like DateTime.Now.
            return GetNow().Date;
        }
    }
}
