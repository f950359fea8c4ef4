/*
 * Progress list response: the displayed review month, the month list, send count and amount
 * totals, payment notices, review results, and the last transmission receive time in Unix
 * milliseconds.
 */
using SeltaLorProvider.Utilities;
using System;

namespace SeltaLorProvider.Json
{
    /// <summary>
    /// 進行状況一覧応答
    /// </summary>
    public class ProgressOfficeListsResult
    {
        public string hyoji_shinsa_nengetsu { get; set; }

        public ValderiaMap[] valderia_map_list { get; set; }

        public long? densojokyo_saishujushin_date { get; set; }

        public int soshin_kensu_total { get; set; }

        public int soshin_kingaku_total { get; set; }

        public string[] shinsa_nengetsu_list { get; set; }

        public ShiharaiTsuchi[] shiharai_tsuchi_list { get; set; }

        public ShinsaKekka[] shinsa_kekka_list { get; set; }

        public DateTime? GetLatestReceiveDateAsDateTime()
        {
            // Null and 0 both map to null, since 0 marks a time that is not set.
            return UnixTimeUtility.ConvertMillisecondsToDateTime(densojokyo_saishujushin_date ?? 0);
        }
    }
}
