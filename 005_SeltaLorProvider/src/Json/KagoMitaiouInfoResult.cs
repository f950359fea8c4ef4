/*
 * Holds three int totals and an array of KagoMitaiouInfo. FaultUnattendedResult nests an array of
 * these.
 */
namespace SeltaLorProvider.Json
{
    public class KagoMitaiouInfoResult
    {
        public int total_kensu { get; set; }

        public int total_tanisu { get; set; }

        public int total_kingaku { get; set; }

        public KagoMitaiouInfo[] kago_mitaiou_info_list { get; set; }
    }
}
