/*
 * Result holding total_kensu, total_tanisu, a nullable total_kingaku and an array of KagoKanriInfo
 * entries.
 */
namespace SeltaLorProvider.Json
{
    public class FaultListResult
    {
        public int total_kensu { get; set; }

        public int total_tanisu { get; set; }

        public int? total_kingaku { get; set; }

        public KagoKanriInfo[] kago_kanri_info_list { get; set; }
    }
}
