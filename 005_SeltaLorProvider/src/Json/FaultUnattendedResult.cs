/*
 * Result with three non-nullable int totals and an array of KagoMitaiouInfoResult objects, each
 * holding its own totals and list.
 */
namespace SeltaLorProvider.Json
{
    public class FaultUnattendedResult
    {
        public int total_kensu { get; set; }

        public int total_tanisu { get; set; }

        public int total_kingaku { get; set; }

        public KagoMitaiouInfoResult[] kago_mitaiou_info_result_list { get; set; }
    }
}
