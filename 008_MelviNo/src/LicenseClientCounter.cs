namespace MelviNo
{
    public class LicenseClientCounter
    {
        /// <summary>
        /// How a licence number encodes its client count is not in the code, so none is read from it: the
        /// count is 1, as the program gives when it has no licence.
        /// </summary>
        public int countClientNumber(string license, string jigyosyoNo)
        {
            return 1;
        }
    }
}
