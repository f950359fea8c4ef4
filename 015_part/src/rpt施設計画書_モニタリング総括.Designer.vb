<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rpt施設計画書_モニタリング総括
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポートは、コンポーネント デザイナーで必要です。
    'コンポーネントの変更には、Visual Studio Visual Basic デザイナーを使用してください。  
    'コード エディターを使用して、それを変更しないでください。
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは Active Report デザイナーで必要です。
    'Active Report デザイナーから変更することができます。
    'コード エディターは使用しないでください。
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt施設計画書_モニタリング総括))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.sr_12 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_11 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_10 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_9 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_8 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_7 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_6 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_5 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_4 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.txt利用者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt要介護度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt認定有効期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt作成者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt計画作成日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総括作成日 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt介護保険施設名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txt利用者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt要介護度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt認定有効期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt作成者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt計画作成日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt総括作成日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt介護保険施設名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.sr_12, Me.sr_11, Me.sr_10, Me.sr_9, Me.sr_8, Me.sr_7, Me.sr_6, Me.sr_5, Me.sr_4, Me.sr_3, Me.sr_2, Me.sr_1})
        Me.Detail.Height = 0.0511811!
        Me.Detail.Name = "Detail"
        '
        'sr_12
        '
        Me.sr_12.CloseBorder = False
        Me.sr_12.Height = 0.003937008!
        Me.sr_12.Left = 0.0!
        Me.sr_12.Name = "sr_12"
        Me.sr_12.Report = Nothing
        Me.sr_12.ReportName = "SubReport1"
        Me.sr_12.Top = 0.04724409!
        Me.sr_12.Width = 7.086611!
        '
        'sr_11
        '
        Me.sr_11.CloseBorder = False
        Me.sr_11.Height = 0.003937008!
        Me.sr_11.Left = 0.0!
        Me.sr_11.Name = "sr_11"
        Me.sr_11.Report = Nothing
        Me.sr_11.ReportName = "SubReport1"
        Me.sr_11.Top = 0.04330709!
        Me.sr_11.Width = 7.086611!
        '
        'sr_10
        '
        Me.sr_10.CloseBorder = False
        Me.sr_10.Height = 0.003937008!
        Me.sr_10.Left = 0.0!
        Me.sr_10.Name = "sr_10"
        Me.sr_10.Report = Nothing
        Me.sr_10.ReportName = "SubReport1"
        Me.sr_10.Top = 0.03937008!
        Me.sr_10.Width = 7.086611!
        '
        'sr_9
        '
        Me.sr_9.CloseBorder = False
        Me.sr_9.Height = 0.003937008!
        Me.sr_9.Left = 0.0!
        Me.sr_9.Name = "sr_9"
        Me.sr_9.Report = Nothing
        Me.sr_9.ReportName = "SubReport1"
        Me.sr_9.Top = 0.03543307!
        Me.sr_9.Width = 7.086611!
        '
        'sr_8
        '
        Me.sr_8.CloseBorder = False
        Me.sr_8.Height = 0.003937008!
        Me.sr_8.Left = 0.0!
        Me.sr_8.Name = "sr_8"
        Me.sr_8.Report = Nothing
        Me.sr_8.ReportName = "SubReport1"
        Me.sr_8.Top = 0.03149606!
        Me.sr_8.Width = 7.086611!
        '
        'sr_7
        '
        Me.sr_7.CloseBorder = False
        Me.sr_7.Height = 0.003937008!
        Me.sr_7.Left = 0.0!
        Me.sr_7.Name = "sr_7"
        Me.sr_7.Report = Nothing
        Me.sr_7.ReportName = "SubReport1"
        Me.sr_7.Top = 0.02755906!
        Me.sr_7.Width = 7.086611!
        '
        'sr_6
        '
        Me.sr_6.CloseBorder = False
        Me.sr_6.Height = 0.003937008!
        Me.sr_6.Left = 0.0!
        Me.sr_6.Name = "sr_6"
        Me.sr_6.Report = Nothing
        Me.sr_6.ReportName = "SubReport1"
        Me.sr_6.Top = 0.02362205!
        Me.sr_6.Width = 7.086611!
        '
        'sr_5
        '
        Me.sr_5.CloseBorder = False
        Me.sr_5.Height = 0.003937008!
        Me.sr_5.Left = 0.0!
        Me.sr_5.Name = "sr_5"
        Me.sr_5.Report = Nothing
        Me.sr_5.ReportName = "SubReport1"
        Me.sr_5.Top = 0.01968504!
        Me.sr_5.Width = 7.086611!
        '
        'sr_4
        '
        Me.sr_4.CloseBorder = False
        Me.sr_4.Height = 0.003937008!
        Me.sr_4.Left = 0.0!
        Me.sr_4.Name = "sr_4"
        Me.sr_4.Report = Nothing
        Me.sr_4.ReportName = "SubReport1"
        Me.sr_4.Top = 0.01574803!
        Me.sr_4.Width = 7.086611!
        '
        'sr_3
        '
        Me.sr_3.CloseBorder = False
        Me.sr_3.Height = 0.003937008!
        Me.sr_3.Left = 0.0!
        Me.sr_3.Name = "sr_3"
        Me.sr_3.Report = Nothing
        Me.sr_3.ReportName = "SubReport1"
        Me.sr_3.Top = 0.01181102!
        Me.sr_3.Width = 7.086611!
        '
        'sr_2
        '
        Me.sr_2.CloseBorder = False
        Me.sr_2.Height = 0.003937008!
        Me.sr_2.Left = 0.0!
        Me.sr_2.Name = "sr_2"
        Me.sr_2.Report = Nothing
        Me.sr_2.ReportName = "SubReport1"
        Me.sr_2.Top = 0.007874016!
        Me.sr_2.Width = 7.086611!
        '
        'sr_1
        '
        Me.sr_1.CloseBorder = False
        Me.sr_1.Height = 0.003937008!
        Me.sr_1.Left = 0.0!
        Me.sr_1.Name = "sr_1"
        Me.sr_1.Report = Nothing
        Me.sr_1.ReportName = "SubReport1"
        Me.sr_1.Top = 0.0!
        Me.sr_1.Width = 7.086614!
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt利用者, Me.txt要介護度, Me.txt認定有効期間, Me.TextBox6, Me.txt作成者, Me.txt計画作成日, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.txt総括作成日, Me.TextBox8})
        Me.PageHeader1.Height = 1.141601!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'txt利用者
        '
        Me.txt利用者.Height = 0.1770833!
        Me.txt利用者.Left = 0.7086615!
        Me.txt利用者.Name = "txt利用者"
        Me.txt利用者.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.txt利用者.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆a 様"
        Me.txt利用者.Top = 0.5334646!
        Me.txt利用者.Width = 2.209449!
        '
        'txt要介護度
        '
        Me.txt要介護度.Height = 0.1770833!
        Me.txt要介護度.Left = 0.7086615!
        Me.txt要介護度.Name = "txt要介護度"
        Me.txt要介護度.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.txt要介護度.Text = "＊＊＊＊＊"
        Me.txt要介護度.Top = 0.71063!
        Me.txt要介護度.Width = 0.7196851!
        '
        'txt認定有効期間
        '
        Me.txt認定有効期間.Height = 0.1770833!
        Me.txt認定有効期間.Left = 0.976378!
        Me.txt認定有効期間.LineSpacing = 2.0!
        Me.txt認定有効期間.Name = "txt認定有効期間"
        Me.txt認定有効期間.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.txt認定有効期間.Text = "平成26年08月01日～平成28年07月31日"
        Me.txt認定有効期間.Top = 0.8877953!
        Me.txt認定有効期間.Width = 2.395669!
        '
        'TextBox6
        '
        Me.TextBox6.Height = 0.2732284!
        Me.TextBox6.Left = 2.395669!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-family: ＭＳ ゴシック; font-size: 16pt; text-align: center; vertical-align: middle; ddo-" &
            "char-set: 1"
        Me.TextBox6.Text = "モニタリング総括表"
        Me.TextBox6.Top = 0.1771654!
        Me.TextBox6.Width = 2.698032!
        '
        'txt作成者
        '
        Me.txt作成者.Height = 0.1770833!
        Me.txt作成者.Left = 4.991733!
        Me.txt作成者.Name = "txt作成者"
        Me.txt作成者.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 1"
        Me.txt作成者.Text = "壹貳參肆伍陸漆捌玖〇壹貳 參肆伍陸漆捌玖〇壹貳參肆"
        Me.txt作成者.Top = 0.5334646!
        Me.txt作成者.Width = 2.104725!
        '
        'txt計画作成日
        '
        Me.txt計画作成日.Height = 0.1770833!
        Me.txt計画作成日.Left = 5.49252!
        Me.txt計画作成日.LineSpacing = 2.0!
        Me.txt計画作成日.Name = "txt計画作成日"
        Me.txt計画作成日.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.txt計画作成日.Text = "平成26年02月01日"
        Me.txt計画作成日.Top = 0.71063!
        Me.txt計画作成日.Width = 1.291732!
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.1770833!
        Me.TextBox1.Left = 0.0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox1.Text = "利用者名："
        Me.TextBox1.Top = 0.5334646!
        Me.TextBox1.Width = 0.7086614!
        '
        'TextBox2
        '
        Me.TextBox2.Height = 0.1770833!
        Me.TextBox2.Left = 0.0!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox2.Text = "要介護度："
        Me.TextBox2.Top = 0.71063!
        Me.TextBox2.Width = 0.7086614!
        '
        'TextBox3
        '
        Me.TextBox3.Height = 0.1770833!
        Me.TextBox3.Left = 0.0!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox3.Text = "認定有効期間："
        Me.TextBox3.Top = 0.8877953!
        Me.TextBox3.Width = 0.976378!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1770833!
        Me.TextBox4.Left = 4.106299!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox4.Text = "総括作成者："
        Me.TextBox4.Top = 0.5334646!
        Me.TextBox4.Width = 0.8854332!
        '
        'TextBox5
        '
        Me.TextBox5.Height = 0.1770833!
        Me.TextBox5.Left = 4.106299!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox5.Text = "計画作成（変更）日："
        Me.TextBox5.Top = 0.71063!
        Me.TextBox5.Width = 1.38622!
        '
        'txt総括作成日
        '
        Me.txt総括作成日.Height = 0.1770833!
        Me.txt総括作成日.Left = 4.991733!
        Me.txt総括作成日.LineSpacing = 2.0!
        Me.txt総括作成日.Name = "txt総括作成日"
        Me.txt総括作成日.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.txt総括作成日.Text = "平成26年02月01日"
        Me.txt総括作成日.Top = 0.8877953!
        Me.txt総括作成日.Width = 1.291732!
        '
        'TextBox8
        '
        Me.TextBox8.Height = 0.1770833!
        Me.TextBox8.Left = 4.106299!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
            "char-set: 128"
        Me.TextBox8.Text = "総括作成日："
        Me.TextBox8.Top = 0.8877953!
        Me.TextBox8.Width = 0.8854333!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox9, Me.txt介護保険施設名, Me.Txt最大ページ, Me.Txt現在ページ, Me.TextBox13})
        Me.PageFooter1.Height = 0.9251968!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'TextBox9
        '
        Me.TextBox9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Height = 0.166667!
        Me.TextBox9.Left = 0.0!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.TextBox9.Text = "凡例　＋＋＋＋＋：満足　＋＋＋＋・：やや満足　＋＋＋・・：どちらでもない　＋＋・・・：やや不満　＋・" &
            "・・・：不満"
        Me.TextBox9.Top = 0.1744095!
        Me.TextBox9.Width = 7.085827!
        '
        'txt介護保険施設名
        '
        Me.txt介護保険施設名.Height = 0.3228347!
        Me.txt介護保険施設名.Left = 0.0!
        Me.txt介護保険施設名.Name = "txt介護保険施設名"
        Me.txt介護保険施設名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: bottom"
        Me.txt介護保険施設名.Text = Nothing
        Me.txt介護保険施設名.Top = 0.4992126!
        Me.txt介護保険施設名.Width = 6.59567!
        '
        'Txt最大ページ
        '
        Me.Txt最大ページ.Height = 0.1771654!
        Me.Txt最大ページ.Left = 6.918898!
        Me.Txt最大ページ.Name = "Txt最大ページ"
        Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: middle"
        Me.Txt最大ページ.SummaryFunc = GrapeCity.ActiveReports.SectionReportModel.SummaryFunc.Min
        Me.Txt最大ページ.Text = "00"
        Me.Txt最大ページ.Top = 0.644882!
        Me.Txt最大ページ.Width = 0.1669292!
        '
        'Txt現在ページ
        '
        Me.Txt現在ページ.Height = 0.1771654!
        Me.Txt現在ページ.Left = 6.59567!
        Me.Txt現在ページ.Name = "Txt現在ページ"
        Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: middle; " &
            "ddo-char-set: 128"
        Me.Txt現在ページ.SummaryFunc = GrapeCity.ActiveReports.SectionReportModel.SummaryFunc.Count
        Me.Txt現在ページ.Text = "00"
        Me.Txt現在ページ.Top = 0.644882!
        Me.Txt現在ページ.Width = 0.1669292!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1771654!
        Me.TextBox13.Left = 6.762599!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.TextBox13.Text = "/"
        Me.TextBox13.Top = 0.644882!
        Me.TextBox13.Width = 0.1562982!
        '
        'rpt施設計画書_モニタリング総括
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.096457!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color" &
            ": Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt利用者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt要介護度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt認定有効期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt作成者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt計画作成日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt総括作成日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt介護保険施設名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents sr_1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_3 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_4 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_5 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_6 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_7 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_8 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_9 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_10 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_11 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_12 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents txt利用者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt要介護度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt認定有効期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt作成者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt計画作成日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents TextBox9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt介護保険施設名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt最大ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt総括作成日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
