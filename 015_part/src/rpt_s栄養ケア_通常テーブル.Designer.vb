Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Controls
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s栄養ケア_通常テーブル
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポートは dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_通常テーブル))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt項目名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt表示文字列 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt低栄養状態のリスク = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txt低栄養状態のリスク_文章 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txt項目名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示文字列, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt低栄養状態のリスク_文章, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt項目名, Me.txt表示文字列, Me.txt低栄養状態のリスク, Me.txt低栄養状態のリスク_文章})
        Me.Detail.Height = 0.134252!
        Me.Detail.Name = "Detail"
        '
        'txt項目名
        '
        Me.txt項目名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt項目名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt項目名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt項目名.DataField = "項目名"
        Me.txt項目名.Height = 0.134252!
        Me.txt項目名.Left = 0.007874016!
        Me.txt項目名.Name = "txt項目名"
        Me.txt項目名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle; ddo-" &
    "char-set: 128"
        Me.txt項目名.Text = Nothing
        Me.txt項目名.Top = 0.0!
        Me.txt項目名.Width = 1.476378!
        '
        'txt表示文字列
        '
        Me.txt表示文字列.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示文字列.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示文字列.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示文字列.DataField = "表示文字列"
        Me.txt表示文字列.Height = 0.134252!
        Me.txt表示文字列.Left = 1.484252!
        Me.txt表示文字列.Name = "txt表示文字列"
        Me.txt表示文字列.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; ddo-cha" &
    "r-set: 128"
        Me.txt表示文字列.Top = 0.0!
        Me.txt表示文字列.Width = 5.590551!
        '
        'txt低栄養状態のリスク
        '
        Me.txt低栄養状態のリスク.Height = 0.134252!
        Me.txt低栄養状態のリスク.Left = 4.024804!
        Me.txt低栄養状態のリスク.Name = "txt低栄養状態のリスク"
        Me.txt低栄養状態のリスク.Style = "font-family: ＭＳ ゴシック; font-size: 18pt; font-style: normal; text-align: left; vert" &
    "ical-align: top; ddo-char-set: 128"
        Me.txt低栄養状態のリスク.Text = "○"
        Me.txt低栄養状態のリスク.Top = 0.0!
        Me.txt低栄養状態のリスク.Width = 0.3098419!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'txt低栄養状態のリスク_文章
        '
        Me.txt低栄養状態のリスク_文章.Height = 0.134252!
        Me.txt低栄養状態のリスク_文章.Left = 1.484252!
        Me.txt低栄養状態のリスク_文章.Name = "txt低栄養状態のリスク_文章"
        Me.txt低栄養状態のリスク_文章.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; font-style: normal; text-align: left; vert" &
    "ical-align: middle; ddo-char-set: 128"
        Me.txt低栄養状態のリスク_文章.Text = "　低栄養状態のリスク　（　低　　中　　高　　）"
        Me.txt低栄養状態のリスク_文章.Top = 0.0!
        Me.txt低栄養状態のリスク_文章.Width = 5.590552!
        '
        'rpt_s栄養ケア_通常テーブル
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: B" &
            "lack; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt項目名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示文字列, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt低栄養状態のリスク_文章, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txt項目名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt表示文字列 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt低栄養状態のリスク As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt低栄養状態のリスク_文章 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
