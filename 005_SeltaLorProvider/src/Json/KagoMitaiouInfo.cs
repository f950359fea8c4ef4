/*
 * Plain data holder for one entry, with string fields and tanisu and kingaku as non-nullable ints,
 * unlike the nullable kingaku in KagoKanriInfo.
 */
namespace SeltaLorProvider.Json
{
    public class KagoMitaiouInfo
    {
        public string jigyosho_number { get; set; }

        public string jigyosho_name { get; set; }

        public string tantosha_sei { get; set; }

        public string tantosha_mei { get; set; }

        public string telephone_number { get; set; }

        public int tanisu { get; set; }

        public int kingaku { get; set; }
    }
}
