// Stand-in for the section-report library's WinForms viewer (GrapeCity.ActiveReports.Viewer.Win),
// which no registry serves: it shows a document's pages one under another, each page's texts at
// their places.
using System.Drawing;
using System.Windows.Forms;
using GrapeCity.ActiveReports.Document;

namespace GrapeCity.ActiveReports.Viewer.Win
{
    public class Viewer : Panel
    {
        const float Dpi = 96f, Gap = 0.2f;
        SectionDocument document;

        public Viewer() { AutoScroll = true; DoubleBuffered = true; BackColor = SystemColors.AppWorkspace; }

        public SectionDocument Document
        {
            get => document;
            set
            {
                document = value;
                float w = 0, h = 0;
                foreach (var p in document?.Pages ?? new PageCollection()) { w = System.Math.Max(w, p.Width); h += p.Height + Gap; }
                AutoScrollMinSize = new Size((int)((w + Gap) * Dpi), (int)(h * Dpi));
                Invalidate();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (document == null) return;
            var g = e.Graphics;
            float top = Gap;
            foreach (var p in document.Pages)
            {
                var state = g.Save();
                g.TranslateTransform(AutoScrollPosition.X + Gap * Dpi, AutoScrollPosition.Y + top * Dpi);
                g.FillRectangle(Brushes.White, 0, 0, p.Width * Dpi, p.Height * Dpi);
                SectionDocument.Draw(p, g, Dpi);
                g.Restore(state);
                top += p.Height + Gap;
            }
        }
    }
}
