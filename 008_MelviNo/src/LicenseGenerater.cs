namespace MelviNo
{
    public class LicenseGenerater
    {
        /// <summary>Name of the monthly activation file kept for this office and licence on the download site.</summary>
        public string generateMonthlyActivationFileName(string jigyosyoNo, string license1, string license2)
        {
            return jigyosyoNo + "-" + license1 + "-" + license2 + ".txt";
        }
    }
}
