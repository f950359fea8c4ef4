namespace MelviNo
{
    public class LicenseChecker
    {
        /// <summary>
        /// The rule that ties a licence number to its office number is not in the code, so no number can be
        /// shown to be right: every number is refused. Trial mode is the way to run without one.
        /// </summary>
        public bool isRightLicense(string jigyosyoNo, string license0, string license1, string license2, string license3,
                                   string license4, string license5, string license6, string license7)
        {
            return false;
        }
    }
}
