<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt栄養ケア計画書_base
    Inherits FcReports.レポート_base

    'NOTE: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    '注意: 以下のプロシージャは、ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    '注意: 以下のプロシージャは、ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt栄養ケア計画書_base))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.sr_2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_4 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_5 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_6 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_7 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_8 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_9 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_10 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.sr_2, Me.sr_3, Me.sr_4, Me.sr_5, Me.sr_1, Me.sr_6, Me.sr_7, Me.sr_8, Me.sr_9, Me.sr_10})
        Me.Detail.Height = 0.3979667!
        Me.Detail.Name = "Detail"
        '
        'sr_2
        '
        Me.sr_2.CanShrink = False
        Me.sr_2.CloseBorder = False
        Me.sr_2.Height = 0.003937008!
        Me.sr_2.Left = 0!
        Me.sr_2.Name = "sr_2"
        Me.sr_2.Report = Nothing
        Me.sr_2.ReportName = "sr_2"
        Me.sr_2.Top = 0.01181102!
        Me.sr_2.Width = 7.080709!
        '
        'sr_3
        '
        Me.sr_3.CanShrink = False
        Me.sr_3.CloseBorder = False
        Me.sr_3.Height = 0.003937008!
        Me.sr_3.Left = 0!
        Me.sr_3.Name = "sr_3"
        Me.sr_3.Report = Nothing
        Me.sr_3.ReportName = "sr_3"
        Me.sr_3.Top = 0.01574803!
        Me.sr_3.Width = 7.080709!
        '
        'sr_4
        '
        Me.sr_4.CanShrink = False
        Me.sr_4.CloseBorder = False
        Me.sr_4.Height = 0.003937008!
        Me.sr_4.Left = 0!
        Me.sr_4.Name = "sr_4"
        Me.sr_4.Report = Nothing
        Me.sr_4.ReportName = "sr_4"
        Me.sr_4.Top = 0.01968504!
        Me.sr_4.Width = 7.080709!
        '
        'sr_5
        '
        Me.sr_5.CanShrink = False
        Me.sr_5.CloseBorder = False
        Me.sr_5.Height = 0.003937008!
        Me.sr_5.Left = 0!
        Me.sr_5.Name = "sr_5"
        Me.sr_5.Report = Nothing
        Me.sr_5.ReportName = "sr_5"
        Me.sr_5.Top = 0.02362205!
        Me.sr_5.Width = 7.080709!
        '
        'sr_1
        '
        Me.sr_1.CanShrink = False
        Me.sr_1.CloseBorder = False
        Me.sr_1.Height = 0.003937008!
        Me.sr_1.Left = 0!
        Me.sr_1.Name = "sr_1"
        Me.sr_1.Report = Nothing
        Me.sr_1.ReportName = "sr_1"
        Me.sr_1.Top = 0.007874016!
        Me.sr_1.Width = 7.080708!
        '
        'sr_6
        '
        Me.sr_6.CanShrink = False
        Me.sr_6.CloseBorder = False
        Me.sr_6.Height = 0.003937008!
        Me.sr_6.Left = 0!
        Me.sr_6.Name = "sr_6"
        Me.sr_6.Report = Nothing
        Me.sr_6.ReportName = "sr_6"
        Me.sr_6.Top = 0.02755906!
        Me.sr_6.Width = 7.080708!
        '
        'sr_7
        '
        Me.sr_7.CanShrink = False
        Me.sr_7.CloseBorder = False
        Me.sr_7.Height = 0.003937008!
        Me.sr_7.Left = 0!
        Me.sr_7.Name = "sr_7"
        Me.sr_7.Report = Nothing
        Me.sr_7.ReportName = "sr_7"
        Me.sr_7.Top = 0.03149606!
        Me.sr_7.Width = 7.080708!
        '
        'sr_8
        '
        Me.sr_8.CanShrink = False
        Me.sr_8.CloseBorder = False
        Me.sr_8.Height = 0.003937008!
        Me.sr_8.Left = 0!
        Me.sr_8.Name = "sr_8"
        Me.sr_8.Report = Nothing
        Me.sr_8.ReportName = "sr_8"
        Me.sr_8.Top = 0.03543307!
        Me.sr_8.Width = 7.080708!
        '
        'sr_9
        '
        Me.sr_9.CanShrink = False
        Me.sr_9.CloseBorder = False
        Me.sr_9.Height = 0.003937008!
        Me.sr_9.Left = 0!
        Me.sr_9.Name = "sr_9"
        Me.sr_9.Report = Nothing
        Me.sr_9.ReportName = "sr_9"
        Me.sr_9.Top = 0.03937008!
        Me.sr_9.Width = 7.080708!
        '
        'sr_10
        '
        Me.sr_10.CanShrink = False
        Me.sr_10.CloseBorder = False
        Me.sr_10.Height = 0.003937008!
        Me.sr_10.Left = 0!
        Me.sr_10.Name = "sr_10"
        Me.sr_10.Report = Nothing
        Me.sr_10.ReportName = "sr_10"
        Me.sr_10.Top = 0.04330709!
        Me.sr_10.Width = 7.080708!
        '
        'rpt栄養ケア計画書_base
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.098425!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " &
                    "color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents sr_2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_3 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_4 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_5 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_6 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_7 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_8 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_9 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_10 As GrapeCity.ActiveReports.SectionReportModel.SubReport
End Class
