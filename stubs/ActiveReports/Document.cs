// Stand-in for the section-report library's document and page settings (namespaces
// GrapeCity.ActiveReports.Document and .Document.Section), which no registry serves. A page is the
// list of what each printed control showed (its section, name, place in inches and text), as
// SectionReport.Run left it; Print sends those texts to a printer.
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using TextAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment;

namespace GrapeCity.ActiveReports.Document.Section
{
    public enum PageOrientation { Default, Portrait, Landscape }
    public enum TextAlignment { Left, Center, Right, Justify }
    public enum VerticalTextAlignment { Top, Middle, Bottom }
    public enum WrapMode { WordWrap, NoWrap, CharWrap }
}

namespace GrapeCity.ActiveReports.Document
{
    /// <summary>One printed control: its section and name, its place and size on the page (inches), its text, and for a text
    /// control its alignment and background.</summary>
    public class PageItem
    {
        public string Section { get; set; }
        public string Name { get; set; }
        public float X { get; set; }
        public float Y { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
        public string Text { get; set; }
        public TextAlignment Alignment { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        /// <summary>For a text control: its font's size in points.</summary>
        public float FontSize { get; set; } = 9f;
        /// <summary>For a subreport: what its report printed there.</summary>
        public List<PageItem> Items { get; set; }

        /// <summary>A full-width character's width in ems (a half-width one is half an em wide).</summary>
        public static float Ems(char ch) => ch < 0x100 || (ch >= 0xFF61 && ch <= 0xFF9F) ? 0.5f : 1f;

        /// <summary>A text's lines: its own lines, each wrapped where the next character passes width (inches; 0 = no
        /// wrapping) at em inches a full-width character.</summary>
        public static List<string> Lines(string text, float width, float em)
        {
            var lines = new List<string>();
            foreach (var line in text.Replace("\r\n", "\n").Split('\n'))
            {
                int start = 0; float w = 0;
                for (int k = 0; k < line.Length; k++)
                {
                    float cw = Ems(line[k]) * em;
                    if (width > em && k > start && w + cw > width + 0.001f) { lines.Add(line.Substring(start, k - start)); start = k; w = 0; }
                    w += cw;
                }
                lines.Add(line.Substring(start));
            }
            return lines;
        }
    }

    public class Page
    {
        public float Width { get; set; }
        public float Height { get; set; }
        public List<PageItem> Items { get; } = new List<PageItem>();
        /// <summary>The page's items with the items of its subreports, in print order.</summary>
        public IEnumerable<PageItem> AllItems => Flatten(Items);
        static IEnumerable<PageItem> Flatten(IEnumerable<PageItem> items) =>
            items.SelectMany(i => new[] { i }.Concat(i.Items == null ? Enumerable.Empty<PageItem>() : Flatten(i.Items)));
    }

    public class PageCollection : List<Page> { }

    public class SectionDocument
    {
        public string Name { get; set; } = "";
        public PageCollection Pages { get; } = new PageCollection();

        /// <summary>Prints every page's texts; false when the print dialog is cancelled.</summary>
        public bool Print(bool showPrintDialog, bool showPrintProgressDialog)
        {
            using (var pd = new PrintDocument { DocumentName = Name })
            {
                if (showPrintDialog)
                    using (var dlg = new PrintDialog { Document = pd, UseEXDialog = true })
                        if (dlg.ShowDialog() != DialogResult.OK) return false;
                if (!showPrintProgressDialog) pd.PrintController = new StandardPrintController();
                // A page wider than high (a landscape report) prints on landscape paper.
                pd.DefaultPageSettings.Landscape = Pages.Count > 0 && Pages[0].Width > Pages[0].Height;
                int n = 0;
                pd.PrintPage += (s, e) =>
                {
                    // In points: Mono's printer graphics place text in points whatever the page unit.
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    if (Pages.Count > 0) Draw(Pages[n], e.Graphics, 72f);
                    e.HasMorePages = ++n < Pages.Count;
                };
                pd.Print();
            }
            return true;
        }

        /// <summary>Draws a page's texts at their places in their font's size, wrapped in their width as PageItem.Lines wraps
        /// them, a line one em high (on their background; centred or right-aligned when so aligned); dpi is the graphics
        /// units per inch.</summary>
        public static void Draw(Page page, Graphics g, float dpi)
        {
            foreach (var i in page.AllItems.Where(i => !string.IsNullOrEmpty(i.Text)))
                using (var font = new Font("ＭＳ ゴシック", i.FontSize / 72f * dpi, GraphicsUnit.World))   // in the page's units, so the printer draws it no larger
                {
                    if (i.BackColor.A > 0) using (var b = new SolidBrush(i.BackColor)) g.FillRectangle(b, i.X * dpi, i.Y * dpi, i.Width * dpi, i.Height * dpi);
                    float em = i.FontSize / 72f, y = i.Y;
                    foreach (var line in PageItem.Lines(i.Text, i.Width, em))
                    {
                        float room = i.Width - line.Sum(PageItem.Ems) * em;
                        float x = i.X + (i.Alignment == TextAlignment.Center ? room / 2 : i.Alignment == TextAlignment.Right ? room : 0);
                        g.DrawString(line, font, Brushes.Black, x * dpi, y * dpi, StringFormat.GenericTypographic);
                        y += em;
                    }
                }
        }
    }
}

namespace GrapeCity.ActiveReports
{
    public class Margins
    {
        public float Top { get; set; } = 1;
        public float Bottom { get; set; } = 1;
        public float Left { get; set; } = 1;
        public float Right { get; set; } = 1;
    }

    /// <summary>Paper in inches; PaperWidth and PaperHeight are the portrait size, Landscape turns them.</summary>
    public class PageSettings
    {
        public Margins Margins { get; set; } = new Margins();
        public Document.Section.PageOrientation Orientation { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public float PaperWidth { get; set; } = 8.5f;
        public float PaperHeight { get; set; } = 11f;
        public bool DefaultPaperSize { get; set; } = true;
        public bool DefaultPaperSource { get; set; } = true;
        public float Gutter { get; set; }
        public bool MirrorMargins { get; set; }
        public string PaperName { get; set; }
    }
}
