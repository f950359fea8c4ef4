<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt_s栄養ケア_短期目標_テーブル
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_短期目標_テーブル))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.rpt_s項目1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.rpt_s項目2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.rpt_s項目3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.GroupHeader = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.rpt_s項目1, Me.rpt_s項目2, Me.rpt_s項目3})
        Me.Detail.Height = 0.01181102!
        Me.Detail.Name = "Detail"
        '
        'rpt_s項目1
        '
        Me.rpt_s項目1.CloseBorder = False
        Me.rpt_s項目1.Height = 0.003937008!
        Me.rpt_s項目1.Left = 0!
        Me.rpt_s項目1.Name = "rpt_s項目1"
        Me.rpt_s項目1.Report = Nothing
        Me.rpt_s項目1.ReportName = "rpt_s項目1"
        Me.rpt_s項目1.Top = 0!
        Me.rpt_s項目1.Width = 7.086614!
        '
        'rpt_s項目2
        '
        Me.rpt_s項目2.CloseBorder = False
        Me.rpt_s項目2.Height = 0.003937008!
        Me.rpt_s項目2.Left = 0!
        Me.rpt_s項目2.Name = "rpt_s項目2"
        Me.rpt_s項目2.Report = Nothing
        Me.rpt_s項目2.ReportName = "rpt_s項目2"
        Me.rpt_s項目2.Top = 0.003937008!
        Me.rpt_s項目2.Width = 7.086614!
        '
        'rpt_s項目3
        '
        Me.rpt_s項目3.CloseBorder = False
        Me.rpt_s項目3.Height = 0.003937008!
        Me.rpt_s項目3.Left = 0!
        Me.rpt_s項目3.Name = "rpt_s項目3"
        Me.rpt_s項目3.Report = Nothing
        Me.rpt_s項目3.ReportName = "rpt_s項目3"
        Me.rpt_s項目3.Top = 0.007874016!
        Me.rpt_s項目3.Width = 7.086614!
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5})
        Me.GroupHeader.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.GroupHeader.Height = 0.2834646!
        Me.GroupHeader.Name = "GroupHeader"
        '
        'TextBox1
        '
        Me.TextBox1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Height = 0.2755905!
        Me.TextBox1.Left = 0.007874016!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "text-align: center; vertical-align: middle; ddo-font-vertical: none"
        Me.TextBox1.Text = "短期目標と期間"
        Me.TextBox1.Top = 0.007874016!
        Me.TextBox1.Width = 1.476378!
        '
        'TextBox2
        '
        Me.TextBox2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Height = 0.2755906!
        Me.TextBox2.Left = 1.484252!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox2.Text = "栄養ケアの具体的内容"
        Me.TextBox2.Top = 0.007874016!
        Me.TextBox2.Width = 3.927166!
        '
        'TextBox3
        '
        Me.TextBox3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Height = 0.2755905!
        Me.TextBox3.Left = 5.411417!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox3.Text = "担当者"
        Me.TextBox3.Top = 0.007874016!
        Me.TextBox3.Width = 0.8688977!
        '
        'TextBox4
        '
        Me.TextBox4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Height = 0.2755905!
        Me.TextBox4.Left = 6.280315!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox4.Text = "頻度"
        Me.TextBox4.Top = 0.007874016!
        Me.TextBox4.Width = 0.3972441!
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Height = 0.2755905!
        Me.TextBox5.Left = 6.677559!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox5.Text = "期間"
        Me.TextBox5.Top = 0.007874016!
        Me.TextBox5.Width = 0.3972441!
        '
        'GroupFooter
        '
        Me.GroupFooter.CanGrow = False
        Me.GroupFooter.Height = 0.0!
        Me.GroupFooter.Name = "GroupFooter"
        '
        'rpt_s栄養ケア_短期目標_テーブル
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.GroupHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decorat" &
            "ion: none; font-weight: normal; font-size: 10pt; color: Black; font-family: ""ＭＳ" &
            " ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents rpt_s項目1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents rpt_s項目2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents rpt_s項目3 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents GroupHeader As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupFooter As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
