namespace WelroNo.Models
{
    /// <summary>
    /// Title and description shown at the top of each wizard page.
    /// </summary>
    public class PageHeader
    {
        public string Title { get; set; } = string.Empty;

        public string Discription { get; set; } = string.Empty;
    }
}
