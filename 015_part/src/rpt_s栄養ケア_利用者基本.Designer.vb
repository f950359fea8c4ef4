<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt_s栄養ケア_利用者基本
    Inherits GrapeCity.ActiveReports.SectionReport

    'セクション レポートがコンポーネントのクリーンアップを上書きします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは ActiveReports デザイナーで必要です。
    'ActiveReports デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_利用者基本))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt作成者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lbl作成年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl初回作成年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl入所年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt作成者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl作成年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl初回作成年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl入所年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox5, Me.txt氏名, Me.TextBox10, Me.TextBox9, Me.TextBox1, Me.TextBox2, Me.txt作成者, Me.lbl作成年月日, Me.lbl初回作成年月日, Me.lbl入所年月日, Me.Label1})
        Me.Detail.Height = 0.5984252!
        Me.Detail.Name = "Detail"
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.CanGrow = False
        Me.TextBox5.Height = 0.3937007!
        Me.TextBox5.Left = 0.007874016!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; text-align: center; vertical-align: middl" &
    "e; ddo-char-set: 128"
        Me.TextBox5.Text = "氏　名"
        Me.TextBox5.Top = 0.007874016!
        Me.TextBox5.Width = 0.7874014!
        '
        'txt氏名
        '
        Me.txt氏名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.CanGrow = False
        Me.txt氏名.Height = 0.3937007!
        Me.txt氏名.Left = 0.7952756!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; text-align: left; vertical-align: middle; dd" &
    "o-char-set: 128"
        Me.txt氏名.Text = Nothing
        Me.txt氏名.Top = 0.007874016!
        Me.txt氏名.Width = 3.968504!
        '
        'TextBox10
        '
        Me.TextBox10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.CanGrow = False
        Me.TextBox10.Height = 0.1968504!
        Me.TextBox10.Left = 4.76378!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: left; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.TextBox10.Text = "初回作成日　　："
        Me.TextBox10.Top = 0.2047244!
        Me.TextBox10.Width = 2.311024!
        '
        'TextBox9
        '
        Me.TextBox9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.CanGrow = False
        Me.TextBox9.Height = 0.1968504!
        Me.TextBox9.Left = 4.76378!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: left; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.TextBox9.Text = "入所（院）日　："
        Me.TextBox9.Top = 0.007874016!
        Me.TextBox9.Width = 2.311024!
        '
        'TextBox1
        '
        Me.TextBox1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.CanGrow = False
        Me.TextBox1.Height = 0.1968504!
        Me.TextBox1.Left = 4.76378!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: left; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.TextBox1.Text = "作成（変更）日："
        Me.TextBox1.Top = 0.4015748!
        Me.TextBox1.Width = 2.311024!
        '
        'TextBox2
        '
        Me.TextBox2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.CanGrow = False
        Me.TextBox2.Height = 0.1968504!
        Me.TextBox2.Left = 0.007874016!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.TextBox2.Text = " 作成者"
        Me.TextBox2.Top = 0.4015748!
        Me.TextBox2.Width = 1.476378!
        '
        'txt作成者
        '
        Me.txt作成者.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt作成者.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt作成者.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt作成者.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt作成者.CanGrow = False
        Me.txt作成者.Height = 0.1968504!
        Me.txt作成者.Left = 1.484252!
        Me.txt作成者.Name = "txt作成者"
        Me.txt作成者.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle;" &
    " ddo-char-set: 128"
        Me.txt作成者.Text = " 作成者"
        Me.txt作成者.Top = 0.4015748!
        Me.txt作成者.Width = 3.279528!
        '
        'lbl作成年月日
        '
        Me.lbl作成年月日.Height = 0.1968504!
        Me.lbl作成年月日.HyperLink = Nothing
        Me.lbl作成年月日.Left = 5.747638!
        Me.lbl作成年月日.Name = "lbl作成年月日"
        Me.lbl作成年月日.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.lbl作成年月日.Text = "平成yy年MM月dd日"
        Me.lbl作成年月日.Top = 0.4015748!
        Me.lbl作成年月日.Width = 1.067717!
        '
        'lbl初回作成年月日
        '
        Me.lbl初回作成年月日.Height = 0.1968504!
        Me.lbl初回作成年月日.HyperLink = Nothing
        Me.lbl初回作成年月日.Left = 5.747638!
        Me.lbl初回作成年月日.Name = "lbl初回作成年月日"
        Me.lbl初回作成年月日.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.lbl初回作成年月日.Text = "平成yy年MM月dd日"
        Me.lbl初回作成年月日.Top = 0.2047244!
        Me.lbl初回作成年月日.Width = 1.067717!
        '
        'lbl入所年月日
        '
        Me.lbl入所年月日.Height = 0.1968504!
        Me.lbl入所年月日.HyperLink = Nothing
        Me.lbl入所年月日.Left = 5.747638!
        Me.lbl入所年月日.Name = "lbl入所年月日"
        Me.lbl入所年月日.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right; vertical-align: middle; d" &
    "do-char-set: 128"
        Me.lbl入所年月日.Text = "平成yy年MM月dd日"
        Me.lbl入所年月日.Top = 0.007874016!
        Me.lbl入所年月日.Width = 1.067717!
        '
        'Label1
        '
        Me.Label1.Height = 0.3937007!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.448819!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 12pt; vertical-align: middle; ddo-char-set: 128" &
    ""
        Me.Label1.Text = "様"
        Me.Label1.Top = 0.007874016!
        Me.Label1.Width = 0.3149606!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s栄養ケア_利用者基本
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-s" &
            "ize: 10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt作成者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl作成年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl初回作成年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl入所年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt氏名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt作成者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents lbl作成年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl初回作成年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl入所年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
