<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 削除_rpt栄養ケア計画書
    Inherits FcReports.レポート_base

    'レポート がコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(削除_rpt栄養ケア計画書))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt氏名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.sr_利用者情報 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt作成者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.sr_栄養ケア = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_備考 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_同意欄 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.lbl作成年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl初回作成年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl入所年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox5, Me.txt氏名, Me.TextBox10, Me.TextBox9, Me.sr_利用者情報, Me.TextBox1, Me.TextBox2, Me.txt作成者, Me.sr_栄養ケア, Me.sr_備考, Me.sr_同意欄, Me.lbl作成年月日, Me.lbl初回作成年月日, Me.lbl入所年月日, Me.Label1})
        Me.Detail.Height = 10.1063!
        Me.Detail.Name = "Detail"
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.CanGrow = False
        Me.TextBox5.Height = 0.3937008!
        Me.TextBox5.Left = 0.007874016!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 12pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox5.Text = "氏　名"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 0.7874016!
        '
        'txt氏名
        '
        Me.txt氏名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt氏名.CanGrow = False
        Me.txt氏名.Height = 0.3937008!
        Me.txt氏名.Left = 0.7952756!
        Me.txt氏名.Name = "txt氏名"
        Me.txt氏名.Style = "font-size: 12pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt氏名.Text = Nothing
        Me.txt氏名.Top = 0!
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
        Me.TextBox10.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox10.Text = "初回作成日　　："
        Me.TextBox10.Top = 0.1968504!
        Me.TextBox10.Width = 2.316929!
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
        Me.TextBox9.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox9.Text = "入所（院）日　："
        Me.TextBox9.Top = 0!
        Me.TextBox9.Width = 2.316929!
        '
        'sr_利用者情報
        '
        Me.sr_利用者情報.CanShrink = False
        Me.sr_利用者情報.CloseBorder = False
        Me.sr_利用者情報.Height = 0.3716536!
        Me.sr_利用者情報.Left = 0.003937008!
        Me.sr_利用者情報.Name = "sr_利用者情報"
        Me.sr_利用者情報.Report = Nothing
        Me.sr_利用者情報.ReportName = "sr_利用者情報"
        Me.sr_利用者情報.Top = 0.5905512!
        Me.sr_利用者情報.Width = 7.080709!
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
        Me.TextBox1.Style = "font-size: 9pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox1.Text = "作成（変更）日："
        Me.TextBox1.Top = 0.3937008!
        Me.TextBox1.Width = 2.316929!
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
        Me.TextBox2.Style = "font-size: 10pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox2.Text = " 作成者"
        Me.TextBox2.Top = 0.3937008!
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
        Me.txt作成者.Style = "font-size: 10pt; text-align: left; vertical-align: middle; ddo-char-set: 1"
        Me.txt作成者.Text = " 作成者"
        Me.txt作成者.Top = 0.3937008!
        Me.txt作成者.Width = 3.279528!
        '
        'sr_栄養ケア
        '
        Me.sr_栄養ケア.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.sr_栄養ケア.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.sr_栄養ケア.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.sr_栄養ケア.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.sr_栄養ケア.CanShrink = False
        Me.sr_栄養ケア.CloseBorder = False
        Me.sr_栄養ケア.Height = 0.2362205!
        Me.sr_栄養ケア.Left = 0.007874016!
        Me.sr_栄養ケア.Name = "sr_栄養ケア"
        Me.sr_栄養ケア.Report = Nothing
        Me.sr_栄養ケア.ReportName = "sr_栄養ケア"
        Me.sr_栄養ケア.Top = 1.037008!
        Me.sr_栄養ケア.Width = 7.072835!
        '
        'sr_備考
        '
        Me.sr_備考.CanShrink = False
        Me.sr_備考.CloseBorder = False
        Me.sr_備考.Height = 0.2362205!
        Me.sr_備考.Left = 0.007874016!
        Me.sr_備考.Name = "sr_備考"
        Me.sr_備考.Report = Nothing
        Me.sr_備考.ReportName = "sr_備考"
        Me.sr_備考.Top = 1.273228!
        Me.sr_備考.Width = 7.072835!
        '
        'sr_同意欄
        '
        Me.sr_同意欄.CanShrink = False
        Me.sr_同意欄.CloseBorder = False
        Me.sr_同意欄.Height = 0.2362205!
        Me.sr_同意欄.Left = 0.003937008!
        Me.sr_同意欄.Name = "sr_同意欄"
        Me.sr_同意欄.Report = Nothing
        Me.sr_同意欄.ReportName = "sr_同意欄"
        Me.sr_同意欄.Top = 1.625591!
        Me.sr_同意欄.Width = 7.080709!
        '
        'lbl作成年月日
        '
        Me.lbl作成年月日.Height = 0.1968504!
        Me.lbl作成年月日.HyperLink = Nothing
        Me.lbl作成年月日.Left = 5.747638!
        Me.lbl作成年月日.Name = "lbl作成年月日"
        Me.lbl作成年月日.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl作成年月日.Text = "平成yy年MM月dd日"
        Me.lbl作成年月日.Top = 0.3937008!
        Me.lbl作成年月日.Width = 1.067717!
        '
        'lbl初回作成年月日
        '
        Me.lbl初回作成年月日.Height = 0.1968504!
        Me.lbl初回作成年月日.HyperLink = Nothing
        Me.lbl初回作成年月日.Left = 5.747638!
        Me.lbl初回作成年月日.Name = "lbl初回作成年月日"
        Me.lbl初回作成年月日.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl初回作成年月日.Text = "平成yy年MM月dd日"
        Me.lbl初回作成年月日.Top = 0.1968504!
        Me.lbl初回作成年月日.Width = 1.067717!
        '
        'lbl入所年月日
        '
        Me.lbl入所年月日.Height = 0.1968504!
        Me.lbl入所年月日.HyperLink = Nothing
        Me.lbl入所年月日.Left = 5.747638!
        Me.lbl入所年月日.Name = "lbl入所年月日"
        Me.lbl入所年月日.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.lbl入所年月日.Text = "平成yy年MM月dd日"
        Me.lbl入所年月日.Top = 0!
        Me.lbl入所年月日.Width = 1.067717!
        '
        'Label1
        '
        Me.Label1.Height = 0.3937008!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.448819!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label1.Text = "殿"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.3149606!
        '
        '削除_rpt栄養ケア計画書
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " &
            "color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 128", "Normal"))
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
    Private WithEvents sr_利用者情報 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt作成者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents sr_栄養ケア As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_備考 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_同意欄 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents lbl作成年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl初回作成年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl入所年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
