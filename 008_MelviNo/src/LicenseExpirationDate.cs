using System;

namespace MelviNo
{
    public class LicenseExpirationDate
    {
        /// <summary>
        /// How segments 2 and 3 of a licence number encode its date is not in the code, so no date is read:
        /// the earliest date is given, which extends nothing.
        /// </summary>
        public DateTime s_Get認証番号2番目と3番目から認証日付取得(string license1, string license2)
        {
            return DateTime.MinValue;
        }
    }
}
