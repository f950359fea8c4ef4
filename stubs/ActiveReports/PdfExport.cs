// Stand-in for the section-report library's PDF export (GrapeCity.ActiveReports.Export.Pdf.Section),
// which no registry serves: writes a plain PDF with one page per document page and each printed
// text at its place, in the reader's built-in Japanese Gothic font (not embedded).
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using GrapeCity.ActiveReports.Document;

namespace GrapeCity.ActiveReports.Export.Pdf.Section
{
    public class PdfExport
    {
        public void Export(SectionDocument document, string filePath)
        {
            using (var fs = File.Create(filePath)) Export(document, fs);
        }

        public void Export(SectionDocument document, Stream stream)
        {
            var objs = new List<string>
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                null,
                "<< /Type /Font /Subtype /Type0 /BaseFont /HeiseiKakuGo-W5 /Encoding /UniJIS-UCS2-H /DescendantFonts [4 0 R] >>",
                "<< /Type /Font /Subtype /CIDFontType0 /BaseFont /HeiseiKakuGo-W5 /CIDSystemInfo << /Registry (Adobe) /Ordering (Japan1) /Supplement 2 >> /FontDescriptor 5 0 R >>",
                "<< /Type /FontDescriptor /FontName /HeiseiKakuGo-W5 /Flags 4 /FontBBox [-92 -250 1010 922] /ItalicAngle 0 /Ascent 880 /Descent -120 /CapHeight 700 /StemV 80 >>",
            };
            var kids = new List<string>();
            foreach (var p in document.Pages)
            {
                var c = new StringBuilder();
                foreach (var i in p.AllItems.Where(i => !string.IsNullOrEmpty(i.Text)))
                {
                    float y = (p.Height - i.Y) * 72 - 9;
                    foreach (var line in i.Text.Replace("\r\n", "\n").Split('\n'))
                    {
                        var hex = string.Concat(line.Select(ch => ((int)ch).ToString("X4")));
                        // This stub sets every line in a fixed 9-point font, steps down 10 points
                        // per line, and writes only PageItem.Text, ignoring the item's FontSize,
                        // Width, Alignment and BackColor. The library's PDF export draws each
                        // control with its own font, alignment and wrapping.
                        c.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "BT /F1 9 Tf {0:0.##} {1:0.##} Td <{2}> Tj ET\n", i.X * 72, y, hex);
                        y -= 10;
                    }
                }
                objs.Add($"<< /Length {c.Length} >>\nstream\n{c}endstream");
                objs.Add(string.Format(System.Globalization.CultureInfo.InvariantCulture,
                    "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>",
                    p.Width * 72, p.Height * 72, objs.Count));
                kids.Add($"{objs.Count} 0 R");
            }
            objs[1] = $"<< /Type /Pages /Kids [{string.Join(" ", kids)}] /Count {kids.Count} >>";

            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int n = 0; n < objs.Count; n++)
            {
                offsets.Add(pdf.Length);
                pdf.Append($"{n + 1} 0 obj\n{objs[n]}\nendobj\n");
            }
            int xref = pdf.Length;
            pdf.Append($"xref\n0 {objs.Count + 1}\n0000000000 65535 f \n");
            foreach (var o in offsets) pdf.Append($"{o:D10} 00000 n \n");
            pdf.Append($"trailer\n<< /Size {objs.Count + 1} /Root 1 0 R >>\nstartxref\n{xref}\n%%EOF\n");
            var bytes = Encoding.ASCII.GetBytes(pdf.ToString());
            stream.Write(bytes, 0, bytes.Length);
        }
    }
}
