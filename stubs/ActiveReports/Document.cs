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
        /// <summary>For a subreport: what its report printed there.</summary>
        public List<PageItem> Items { get; set; }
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

        /// <summary>Draws a page's texts at their places (on their background; centred or right-aligned in their width when
        /// so aligned); dpi is the graphics units per inch.</summary>
        public static void Draw(Page page, Graphics g, float dpi)
        {
            using (var font = new Font("ＭＳ ゴシック", 9f))
                foreach (var i in page.AllItems.Where(i => !string.IsNullOrEmpty(i.Text)))
                {
                    var box = new RectangleF(i.X * dpi, i.Y * dpi, i.Width * dpi, i.Height * dpi);
                    if (i.BackColor.A > 0) using (var b = new SolidBrush(i.BackColor)) g.FillRectangle(b, box);
                    if (i.Alignment == TextAlignment.Center || i.Alignment == TextAlignment.Right)
                        using (var f = new StringFormat { Alignment = i.Alignment == TextAlignment.Center ? StringAlignment.Center : StringAlignment.Far })
                            g.DrawString(i.Text, font, Brushes.Black, box, f);
                    else
                        g.DrawString(i.Text, font, Brushes.Black, box.X, box.Y);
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
