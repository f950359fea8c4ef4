// Stand-in for the section-report library's controls and sections (namespace
// GrapeCity.ActiveReports.SectionReportModel), which no registry serves. Only the members that
// 015's reports and FcReports use: a control holds its layout values and what the report's code
// or its data field puts into it; a section holds its controls and raises Format, BeforePrint
// and AfterPrint when SectionReport.Run prints it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using GrapeCity.ActiveReports.Document.Section;

namespace GrapeCity.ActiveReports.SectionReportModel
{
    /// <summary>
    /// Controls get their Parent from the ControlCollection that adds or inserts them, and a data
    /// value reaches them through Bind, which each kind turns into its own state: text for a label,
    /// a formatted Value for a text box, Checked for a check box and Image for a picture, while
    /// lines, shapes and subreports keep the base Bind, which does nothing.
    /// </summary>
    public enum SummaryType { None, SubTotal, GrandTotal, PageTotal, PageCount }
    public enum SummaryRunning { None, Group, All }
    public enum SummaryFunc { Sum, Avg, Count, Min, Max, DSum, DAvg, DCount }
    public enum NewPage { None, Before, After, BeforeAfter }
    public enum RepeatStyle { None, OnPage, OnColumn, All, OnPageIncludeNoDetail }
    public enum GroupKeepTogether { None, FirstDetail, All }
    public enum SizeModes { Clip, Stretch, Zoom }

    public abstract class ARControl : ISupportInitialize
    {
        public string Name { get; set; }
        public float Left { get; set; }
        public float Top { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
        public bool Visible { get; set; } = true;
        public string DataField { get; set; } = "";
        public object Tag { get; set; }
        public bool AnchorBottom { get; set; }
        public Section Parent { get; internal set; }
        string style = "";
        /// <summary>The control's CSS-like style; a text control takes its text-align and font-size from it.</summary>
        public string Style { get => style; set { style = value ?? ""; OnStyle(); } }
        internal virtual void OnStyle() { }
        public Border Border { get; set; } = new Border();
        /// <summary>The text this control prints, as the report's code or data left it.</summary>
        public virtual string PrintedText => null;
        /// <summary>Takes the value of its data field when its section prints.</summary>
        internal virtual void Bind(object value) { }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public abstract class TextControl : ARControl
    {
        string text = "";
        public virtual string Text { get => text; set => text = value ?? ""; }
        public Font Font { get; set; } = new Font("ＭＳ ゴシック", 10f);
        public TextAlignment Alignment { get; set; }
        public VerticalTextAlignment VerticalAlignment { get; set; }
        public WrapMode WrapMode { get; set; }
        public bool MultiLine { get; set; } = true;
        public bool ShrinkToFit { get; set; }
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public float LineSpacing { get; set; }
        public float CharacterSpacing { get; set; }
        public PaddingEx Padding { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public string HyperLink { get; set; }
        public override string PrintedText => Text;
        internal override void Bind(object value) => Text = value == null || value is DBNull ? "" : value.ToString();
        internal override void OnStyle()
        {
            // Only text-align and font-size are read from the style here, and a font-size keeps
            // just the font's family, so bold or italic is dropped; other entries such as
            // font-family, font-weight or color change nothing in this stub, unlike ActiveReports,
            // which applies them to the control.
            foreach (var rule in Style.Split(';'))
            {
                var kv = rule.Split(':');
                if (kv.Length != 2) continue;
                string key = kv[0].Trim(), value = kv[1].Trim();
                if (key == "text-align" && Enum.TryParse(value, true, out TextAlignment a)) Alignment = a;
                if (key == "font-size" && float.TryParse(value.Replace("pt", ""), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out float size))
                    Font = new Font(Font.FontFamily, size);
            }
        }
        /// <summary>The height its text needs at its font, as PageItem.Lines wraps it, a line one em high; with CanGrow off
        /// (or for a label), its own height.</summary>
        internal float GrownHeight()
        {
            if (!(this is TextBox) || !CanGrow || string.IsNullOrEmpty(Text)) return Height;   // a label keeps its height
            float em = Font.SizeInPoints / 72f;
            return Math.Max(Height, Document.PageItem.Lines(Text, MultiLine && WrapMode != WrapMode.NoWrap ? Width : 0, em).Count * em);
        }
    }

    public class Label : TextControl { }

    public class TextBox : TextControl
    {
        object value;
        public string OutputFormat { get; set; } = "";
        public SummaryType SummaryType { get; set; }
        public SummaryRunning SummaryRunning { get; set; }
        public SummaryFunc SummaryFunc { get; set; }
        public string SummaryGroup { get; set; } = "";
        public string DistinctField { get; set; } = "";
        /// <summary>Setting Value sets Text, formatted by OutputFormat when the value is a number or date.</summary>
        public object Value
        {
            get => value ?? Text;
            set { this.value = value; base.Text = Format(value); }
        }
        public override string Text { get => base.Text; set { this.value = null; base.Text = value; } }
        internal override void Bind(object v) => Value = v is DBNull ? null : v;
        string Format(object v)
        {
            if (v == null) return "";
            if (!string.IsNullOrEmpty(OutputFormat) && v is IFormattable f && !(v is string)) return f.ToString(OutputFormat, null);
            return v.ToString();
        }
        // What Run sums for this box since its group, page or report began.
        internal readonly List<object> Summed = new List<object>();
        internal readonly HashSet<object> Distinct = new HashSet<object>();
    }

    public class CheckBox : TextControl
    {
        public bool Checked { get; set; }
        internal override void Bind(object value) => Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value);
    }

    public class Line : ARControl
    {
        public float X1 { get; set; }
        public float X2 { get; set; }
        public float Y1 { get; set; }
        public float Y2 { get; set; }
        public float LineWeight { get; set; } = 1;
        public Color LineColor { get; set; } = Color.Black;
    }

    public class CrossSectionLine : ARControl
    {
        public float Bottom { get; set; }
        public float LineWeight { get; set; } = 1;
    }

    public class Shape : ARControl, ICloneable
    {
        public Color BackColor { get; set; } = Color.Transparent;
        public Color LineColor { get; set; } = Color.Black;
        public float LineWeight { get; set; } = 1;
        public Controls.CornersRadius RoundingRadius { get; set; }
        public object Clone() => MemberwiseClone();
    }

    public class Picture : ARControl
    {
        public Image Image { get; set; }
        public Image ImageData { get => Image; set => Image = value; }
        public SizeModes SizeMode { get; set; }
        public string HyperLink { get; set; }
        internal override void Bind(object value) => Image = value as Image;
    }

    public class SubReport : ARControl
    {
        public SectionReport Report { get; set; }
        public string ReportName { get; set; }
        public bool CloseBorder { get; set; }
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; } = true;
    }

    public class ControlCollection : CollectionBase
    {
        readonly Section owner;
        internal ControlCollection(Section owner) { this.owner = owner; }
        public ARControl this[int index] => (ARControl)List[index];
        public ARControl this[string name]
        {
            get { foreach (ARControl c in List) if (c.Name == name) return c; return null; }
        }
        public int Add(ARControl control) { control.Parent = owner; return List.Add(control); }
        public void AddRange(ARControl[] controls) { foreach (var c in controls) Add(c); }
        public void Remove(ARControl control) => List.Remove(control);
        public bool Contains(ARControl control) => List.Contains(control);
        public int IndexOf(ARControl control) => List.IndexOf(control);
        public void Insert(int index, ARControl control) { control.Parent = owner; List.Insert(index, control); }
    }

    public abstract class Section : ISupportInitialize
    {
        protected Section() { Controls = new ControlCollection(this); }
        public string Name { get; set; }
        public float Height { get; set; }
        public bool Visible { get; set; } = true;
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public bool KeepTogether { get; set; }
        public NewPage NewPage { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public ControlCollection Controls { get; }
        public event EventHandler Format;
        public event EventHandler BeforePrint;
        public event EventHandler AfterPrint;
        internal void OnFormat() => Format?.Invoke(this, EventArgs.Empty);
        internal void OnBeforePrint() => BeforePrint?.Invoke(this, EventArgs.Empty);
        internal void OnAfterPrint() => AfterPrint?.Invoke(this, EventArgs.Empty);
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class Detail : Section
    {
        public float ColumnSpacing { get; set; }
        public int ColumnCount { get; set; } = 1;
    }
    public class PageHeader : Section { }
    public class PageFooter : Section { }
    public class ReportHeader : Section { }
    public class ReportFooter : Section { }
    public class GroupHeader : Section
    {
        /// <summary>The field (or "=a + b" expression) whose change starts a new group.</summary>
        public string DataField { get; set; } = "";
        public RepeatStyle RepeatStyle { get; set; }
        public GroupKeepTogether GroupKeepTogether { get; set; }
        public bool UnderlayNext { get; set; }
        public int ColumnLayout { get; set; }
    }
    public class GroupFooter : Section { }

    public class SectionCollection : CollectionBase
    {
        public Section this[int index] => (Section)List[index];
        public Section this[string name]
        {
            get { foreach (Section s in List) if (s.Name == name) return s; return null; }
        }
        public void Add(Section section) { if (section != null && !List.Contains(section)) List.Add(section); }
        public void Remove(Section section) => List.Remove(section);
        public void Insert(int index, Section section) => List.Insert(index, section);
        public int IndexOf(Section section) => List.IndexOf(section);
    }
}
