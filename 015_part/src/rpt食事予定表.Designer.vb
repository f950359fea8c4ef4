<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rpt食事予定表
    Inherits FcReports.AbstractRptFc標準フォーマット_横

    'メモ: 以下のプロシージャはセクション レポート デザイナーで必要です。
    'セクション レポート デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャはセクション レポート デザイナーで必要です。
    'セクション レポート デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt食事予定表))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.sr_食事予定表 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.sr_食事予定表})
        Me.Detail.Height = 0.3037564!
        Me.Detail.Name = "Detail"
        '
        'sr_食事予定表
        '
        Me.sr_食事予定表.CloseBorder = False
        Me.sr_食事予定表.Height = 0.2362205!
        Me.sr_食事予定表.Left = 0.00944882!
        Me.sr_食事予定表.Name = "sr_食事予定表"
        Me.sr_食事予定表.Report = Nothing
        Me.sr_食事予定表.ReportName = "sr_食事予定表"
        Me.sr_食事予定表.Top = 0!
        Me.sr_食事予定表.Width = 10.74803!
        '
        'rpt食事予定表
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.75748!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents sr_食事予定表 As GrapeCity.ActiveReports.SectionReportModel.SubReport
End Class
