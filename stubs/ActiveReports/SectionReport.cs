// Stand-in for the section-report library's report class (GrapeCity.ActiveReports.SectionReport),
// which no registry serves. It is not a renderer: Run goes through the report the way the
// reports' code expects - ReportStart, FetchData over the DataSource (or unbound FetchData),
// group headers and footers on each change of their DataField, each section's Format and
// BeforePrint, the TextBoxes' summaries, subreports, page headers and footers on a new page when
// the sections' heights fill the paper, ReportEnd - and puts what each printed control showed
// into Document.Pages.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using GrapeCity.ActiveReports.Data;
using GrapeCity.ActiveReports.Document;
using GrapeCity.ActiveReports.SectionReportModel;
using Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation;

namespace GrapeCity.ActiveReports
{
    public class SectionReport : Component, ISupportInitialize
    {
        public SectionCollection Sections { get; } = new SectionCollection();
        public FieldCollection Fields { get; } = new FieldCollection();
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public PageSettings PageSettings { get; set; } = new PageSettings();
        public float PrintWidth { get; set; } = 6.5f;
        public StyleSheet StyleSheet { get; } = new StyleSheet();
        public SectionDocument Document { get; private set; } = new SectionDocument();
        public string Name { get; set; }
        public bool MasterReport { get; set; }
        /// <summary>The report whose subreport this report is printing in, while it runs as one.</summary>
        public SectionReport ParentReport { get; private set; }
        /// <summary>The page being printed (1 = first) while Run goes.</summary>
        public int PageNumber { get; private set; }

        public event EventHandler ReportStart;
        public event EventHandler ReportEnd;
        public event EventHandler DataInitialize;
        public event EventHandler NoData;
        public event EventHandler PageStart;
        public event EventHandler PageEnd;
        public event FetchEventHandler FetchData;

        public static float CmToInch(float cm) => cm / 2.54f;
        public static float InchToCm(float inch) => inch * 2.54f;

        public void Run() => Run(false);
        public void Run(bool syncDocument)
        {
            Document = new SectionDocument { Name = Document.Name };
            new Runner(this, null, 0, 0).Go();
        }

        public void BeginInit() { }
        public void EndInit() { }

        class Runner
        {
            readonly SectionReport r;
            readonly List<PageItem> subItems;   // set when running as a subreport: no pages, items go here
            readonly float x0, y0;
            readonly List<GroupHeader> headers;
            readonly List<GroupFooter> footers;
            readonly List<TextBox> summed;
            readonly List<KeyValuePair<PageItem, TextBox>> pageCounts = new List<KeyValuePair<PageItem, TextBox>>();
            Page page;
            float y, bottom, underlay;
            bool bodyOnPage;
            int openGroups;

            internal Runner(SectionReport report, List<PageItem> subItems, float x0, float y0)
            {
                r = report; this.subItems = subItems; this.x0 = x0; this.y0 = y0; y = y0;
                var all = r.Sections.Cast<Section>().ToList();
                headers = all.OfType<GroupHeader>().ToList();
                footers = all.OfType<GroupFooter>().ToList();
                summed = all.SelectMany(s => s.Controls.Cast<ARControl>()).OfType<TextBox>()
                    .Where(t => t.SummaryType != SummaryType.None && t.SummaryType != SummaryType.PageCount && !string.IsNullOrEmpty(t.DataField)).ToList();
                foreach (var t in summed) { t.Summed.Clear(); t.Distinct.Clear(); }
            }

            T First<T>() where T : Section => r.Sections.Cast<Section>().OfType<T>().FirstOrDefault();
            GroupFooter FooterOf(int i) { int k = headers.Count - 1 - i; return k >= 0 && k < footers.Count ? footers[k] : null; }

            internal float Go()
            {
                r.ReportStart?.Invoke(r, EventArgs.Empty);
                r.DataInitialize?.Invoke(r, EventArgs.Empty);
                Print(First<ReportHeader>());
                var rows = Records();
                var e = rows?.GetEnumerator();
                var args = new FetchEventArgs();
                bool any = false;
                object[] prevKeys = null;
                Dictionary<string, object> prevValues = null;
                while (true)
                {
                    if (e != null)
                    {
                        if (!e.MoveNext()) break;
                        r.Fields.Load(e.Current);
                        args.EOF = false;
                        r.FetchData?.Invoke(r, args);
                    }
                    else if (r.FetchData != null) { args.EOF = true; r.FetchData(r, args); if (args.EOF) break; }
                    else if (any) break;   // no data at all: the detail prints once
                    var keys = headers.Select(h => r.Fields.Eval(h.DataField)).ToArray();
                    int level = 0;
                    if (prevKeys != null)
                    {
                        while (level < keys.Length && Equals(keys[level], prevKeys[level])) level++;
                        if (level < keys.Length)
                        {   // footers print with the last record of their group
                            var now = r.Fields.Snapshot();
                            r.Fields.Restore(prevValues);
                            CloseGroups(level);
                            r.Fields.Restore(now);
                        }
                    }
                    for (int i = level; i < headers.Count; i++) OpenGroup(i);
                    foreach (var t in summed) Add(t);
                    Print(First<Detail>());
                    prevKeys = keys; prevValues = r.Fields.Snapshot(); any = true;
                }
                if (e != null) { args.EOF = true; r.FetchData?.Invoke(r, args); }
                if (any) CloseGroups(0); else r.NoData?.Invoke(r, EventArgs.Empty);
                Print(First<ReportFooter>());
                EndPage();
                foreach (var kv in pageCounts) { kv.Value.Value = r.Document.Pages.Count; kv.Key.Text = kv.Value.Text; }
                r.ReportEnd?.Invoke(r, EventArgs.Empty);
                return y - y0;
            }

            IEnumerable Records()
            {
                switch (r.DataSource)
                {
                    case null: return null;
                    case DataSet ds: return (string.IsNullOrEmpty(r.DataMember) ? ds.Tables[0] : ds.Tables[r.DataMember]).DefaultView;
                    case DataTable t: return t.DefaultView;
                    case IEnumerable list: return list;
                    default: return new[] { r.DataSource };
                }
            }

            void OpenGroup(int i)
            {
                foreach (var t in summed.Where(t => ResetGroup(t) == headers[i])) { t.Summed.Clear(); t.Distinct.Clear(); }
                openGroups = i;
                Print(headers[i]);
                openGroups = i + 1;
            }

            void CloseGroups(int level)
            {
                for (int i = headers.Count - 1; i >= level; i--) { openGroups = i; Print(FooterOf(i)); }
            }

            // The group whose start clears a summary box: none for grand and page totals.
            GroupHeader ResetGroup(TextBox t)
            {
                if (t.SummaryType != SummaryType.SubTotal && t.SummaryRunning != SummaryRunning.Group) return null;
                if (!string.IsNullOrEmpty(t.SummaryGroup)) return headers.FirstOrDefault(h => h.Name == t.SummaryGroup);
                if (t.Parent is GroupHeader gh) return gh;
                int f = footers.IndexOf(t.Parent as GroupFooter);
                if (f >= 0 && headers.Count - 1 - f >= 0) return headers[headers.Count - 1 - f];
                return headers.LastOrDefault();
            }

            void Add(TextBox t)
            {
                var v = r.Fields.Eval(t.DataField);
                if (t.SummaryFunc >= SummaryFunc.DSum && !t.Distinct.Add(r.Fields.Eval(t.DistinctField) ?? DBNull.Value)) return;
                t.Summed.Add(v);
            }

            static object Summary(TextBox t)
            {
                var values = t.Summed.Where(v => v != null && !(v is DBNull) && !(v is string s && s.Trim() == "")).ToList();
                var nums = values.Select(v => Convert.ToDecimal(v)).ToList();
                switch (t.SummaryFunc)
                {
                    case SummaryFunc.Count: case SummaryFunc.DCount: return values.Count;
                    case SummaryFunc.Avg: case SummaryFunc.DAvg: return nums.Count == 0 ? null : nums.Average();
                    case SummaryFunc.Min: return nums.Count == 0 ? null : nums.Min();
                    case SummaryFunc.Max: return nums.Count == 0 ? null : nums.Max();
                    // Every SummaryFunc value not named above falls through to the plain sum in
                    // this stub, whereas the library computes each function it offers, variance
                    // and standard deviation included.
                    default: return nums.Sum();
                }
            }

            void Print(Section s)
            {
                if (s == null) return;
                bool fixedSection = s is PageHeader || s is PageFooter;
                foreach (ARControl c in s.Controls)
                {
                    var t = c as TextBox;
                    if (t != null && t.SummaryType == SummaryType.PageCount)
                        t.Value = t.SummaryRunning != SummaryRunning.None ? r.PageNumber : r.Document.Pages.Count;
                    else if (t != null && summed.Contains(t)) t.Value = Summary(t);
                    else if (!string.IsNullOrEmpty(c.DataField)) c.Bind(r.Fields.Eval(c.DataField));
                }
                s.OnFormat();
                if (!s.Visible) return;
                if (subItems == null && !fixedSection)
                {
                    bool before = s.NewPage == NewPage.Before || s.NewPage == NewPage.BeforeAfter;
                    if (page != null && bodyOnPage && (before || y + s.Height > bottom)) EndPage();
                    if (page == null) StartPage();
                    bodyOnPage = true;
                }
                s.OnBeforePrint();
                float top = y, height = s.Height;
                var items = subItems ?? page.Items;
                // A control that grows (a text box's text, a subreport's report) pushes down the controls below it: each
                // control is pushed as far as the control above it that was pushed and grew the most.
                // (a control beginning at the grower's own top stands beside it, not below: the sheets built without a designer
                // put every control at 0, 0)
                var grown = new List<Tuple<float, float, float>>();   // a control's designed top and bottom, how far it pushes those below
                foreach (var c in s.Controls.Cast<ARControl>().OrderBy(c => c.Top))
                {
                    if (!c.Visible) continue;
                    float dy = grown.Where(g => g.Item1 < c.Top && g.Item2 <= c.Top + 0.001f).Select(g => g.Item3).DefaultIfEmpty(0).Max();
                    float h = c is TextControl g0 ? g0.GrownHeight() : c.Height;
                    var item = new PageItem { Section = s.Name, Name = c.Name, X = x0 + MarginLeft + c.Left, Y = top + c.Top + dy, Width = c.Width, Height = h, Text = c.PrintedText };
                    if (c is TextControl tc) { item.Alignment = tc.Alignment; item.BackColor = tc.BackColor; item.FontSize = tc.Font.SizeInPoints; }
                    items.Add(item);
                    if (c is TextBox t && t.SummaryType == SummaryType.PageCount && t.SummaryRunning == SummaryRunning.None)
                        pageCounts.Add(new KeyValuePair<PageItem, TextBox>(item, t));
                    if (c is SubReport sr && sr.Report != null)
                    {
                        item.Items = new List<PageItem>();
                        sr.Report.ParentReport = r;
                        h = Math.Max(c.Height, new Runner(sr.Report, item.Items, item.X, item.Y).Go());
                        sr.Report.ParentReport = null;
                    }
                    grown.Add(Tuple.Create(c.Top, c.Top + c.Height, dy + h - c.Height));
                }
                height += grown.Select(g => g.Item3).DefaultIfEmpty(0).Max();
                y = top + height;
                // A group header that underlays the next section has that section print beside it, from its own top.
                if (s is GroupHeader gh && gh.UnderlayNext) { underlay = y; y = top; }
                else if (!fixedSection) { y = Math.Max(y, underlay); underlay = 0; }
                s.OnAfterPrint();
                if (subItems == null && !fixedSection && (s.NewPage == NewPage.After || s.NewPage == NewPage.BeforeAfter)) EndPage();
            }

            float MarginLeft => subItems == null ? r.PageSettings.Margins.Left : 0;

            void StartPage()
            {
                var ps = r.PageSettings;
                bool landscape = ps.Orientation == Orientation.Landscape;
                page = new Page { Width = landscape ? ps.PaperHeight : ps.PaperWidth, Height = landscape ? ps.PaperWidth : ps.PaperHeight };
                r.Document.Pages.Add(page);
                r.PageNumber = r.Document.Pages.Count;
                foreach (var t in summed.Where(t => t.SummaryType == SummaryType.PageTotal)) { t.Summed.Clear(); t.Distinct.Clear(); }
                r.PageStart?.Invoke(r, EventArgs.Empty);
                y = ps.Margins.Top; underlay = 0;
                bottom = page.Height - ps.Margins.Bottom - (First<PageFooter>()?.Height ?? 0);
                bodyOnPage = false;
                Print(First<PageHeader>());
                for (int i = 0; i < openGroups; i++)
                    if (headers[i].RepeatStyle != RepeatStyle.None) Print(headers[i]);
            }

            void EndPage()
            {
                if (page == null) return;
                y = bottom;
                Print(First<PageFooter>());
                r.PageEnd?.Invoke(r, EventArgs.Empty);
                page = null;
            }
        }
    }
}
