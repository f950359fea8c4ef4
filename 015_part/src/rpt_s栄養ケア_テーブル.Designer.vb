<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s栄養ケア_テーブル
    Inherits GrapeCity.ActiveReports.SectionReport

    'フォーム オーバーライドは dispose を実行してコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReport デザイナで必要です
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    '注意: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_テーブル))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.rpt_s項目1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.Txt項目名１ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt項目名2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt項目名3_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.rpt_s項目2 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.rpt_s項目3 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.Txt項目名3_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.CrossSectionLine1 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine2 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine3 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine4 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.GroupFooter = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.CrossSectionLine5 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine6 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine7 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        Me.CrossSectionLine8 = New GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine()
        CType(Me.Txt項目名１, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt項目名2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt項目名3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt項目名3_1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.rpt_s項目1, Me.Txt項目名１, Me.Txt項目名2, Me.Txt項目名3_2, Me.rpt_s項目2, Me.rpt_s項目3, Me.Txt項目名3_1})
        Me.Detail.Height = 3.188977!
        Me.Detail.Name = "Detail"
        '
        'rpt_s項目1
        '
        Me.rpt_s項目1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.rpt_s項目1.CanShrink = False
        Me.rpt_s項目1.CloseBorder = False
        Me.rpt_s項目1.Height = 1.062992!
        Me.rpt_s項目1.Left = 0.3129921!
        Me.rpt_s項目1.Name = "rpt_s項目1"
        Me.rpt_s項目1.Report = Nothing
        Me.rpt_s項目1.ReportName = "rpt_s項目1"
        Me.rpt_s項目1.Top = 0!
        Me.rpt_s項目1.Width = 6.751968!
        '
        'Txt項目名１
        '
        Me.Txt項目名１.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名１.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名１.CanGrow = False
        Me.Txt項目名１.Height = 1.062992!
        Me.Txt項目名１.Left = 0!
        Me.Txt項目名１.Name = "Txt項目名１"
        Me.Txt項目名１.Style = "text-align: center; ddo-font-vertical: none"
        Me.Txt項目名１.Text = "①" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "栄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "養" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "補" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "給" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "食" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "事"
        Me.Txt項目名１.Top = 0!
        Me.Txt項目名１.Width = 0.3149606!
        '
        'Txt項目名2
        '
        Me.Txt項目名2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名2.CanGrow = False
        Me.Txt項目名2.Height = 1.062992!
        Me.Txt項目名2.Left = 0!
        Me.Txt項目名2.Name = "Txt項目名2"
        Me.Txt項目名2.Style = "text-align: center; ddo-font-vertical: none"
        Me.Txt項目名2.Text = "②" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "栄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "養" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "食" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "相" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "談"
        Me.Txt項目名2.Top = 1.062992!
        Me.Txt項目名2.Width = 0.3149606!
        '
        'Txt項目名3_2
        '
        Me.Txt項目名3_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名3_2.CanGrow = False
        Me.Txt項目名3_2.Height = 1.062992!
        Me.Txt項目名3_2.Left = 0!
        Me.Txt項目名3_2.Name = "Txt項目名3_2"
        Me.Txt項目名3_2.Style = "font-size: 9pt; text-align: center; ddo-font-vertical: none"
        Me.Txt項目名3_2.Text = "　課題の解決など"
        Me.Txt項目名3_2.Top = 2.125984!
        Me.Txt項目名3_2.Width = 0.1574803!
        '
        'rpt_s項目2
        '
        Me.rpt_s項目2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.rpt_s項目2.CanShrink = False
        Me.rpt_s項目2.CloseBorder = False
        Me.rpt_s項目2.Height = 1.062992!
        Me.rpt_s項目2.Left = 0.3129921!
        Me.rpt_s項目2.Name = "rpt_s項目2"
        Me.rpt_s項目2.Report = Nothing
        Me.rpt_s項目2.ReportName = "rpt_s項目2"
        Me.rpt_s項目2.Top = 1.062992!
        Me.rpt_s項目2.Width = 6.751968!
        '
        'rpt_s項目3
        '
        Me.rpt_s項目3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.rpt_s項目3.CanShrink = False
        Me.rpt_s項目3.CloseBorder = False
        Me.rpt_s項目3.Height = 1.062992!
        Me.rpt_s項目3.Left = 0.3129922!
        Me.rpt_s項目3.Name = "rpt_s項目3"
        Me.rpt_s項目3.Report = Nothing
        Me.rpt_s項目3.ReportName = "rpt_s項目3"
        Me.rpt_s項目3.Top = 2.125984!
        Me.rpt_s項目3.Width = 6.751968!
        '
        'Txt項目名3_1
        '
        Me.Txt項目名3_1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名3_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Txt項目名3_1.CanGrow = False
        Me.Txt項目名3_1.Height = 1.062992!
        Me.Txt項目名3_1.Left = 0.1574803!
        Me.Txt項目名3_1.Name = "Txt項目名3_1"
        Me.Txt項目名3_1.Style = "font-size: 9pt; text-align: center; ddo-font-vertical: none"
        Me.Txt項目名3_1.Text = "③多職種による"
        Me.Txt項目名3_1.Top = 2.125984!
        Me.Txt項目名3_1.Width = 0.1574803!
        '
        'GroupHeader
        '
        Me.GroupHeader.CanShrink = True
        Me.GroupHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.CrossSectionLine1, Me.CrossSectionLine2, Me.CrossSectionLine3, Me.CrossSectionLine4, Me.CrossSectionLine5, Me.CrossSectionLine6, Me.CrossSectionLine7, Me.CrossSectionLine8})
        Me.GroupHeader.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.GroupHeader.Height = 0.2755906!
        Me.GroupHeader.Name = "GroupHeader"
        '
        'TextBox1
        '
        Me.TextBox1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox1.Height = 0.2755905!
        Me.TextBox1.Left = 0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "text-align: center; vertical-align: middle; ddo-font-vertical: none"
        Me.TextBox1.Text = "短期目標と期間"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 1.476378!
        '
        'TextBox2
        '
        Me.TextBox2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox2.Height = 0.2755906!
        Me.TextBox2.Left = 1.476378!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox2.Text = "栄養ケアの具体的内容"
        Me.TextBox2.Top = 0!
        Me.TextBox2.Width = 3.927166!
        '
        'TextBox3
        '
        Me.TextBox3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox3.Height = 0.2755906!
        Me.TextBox3.Left = 5.403543!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox3.Text = "担当者"
        Me.TextBox3.Top = 0!
        Me.TextBox3.Width = 0.8047253!
        '
        'TextBox4
        '
        Me.TextBox4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Height = 0.2755906!
        Me.TextBox4.Left = 6.208268!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox4.Text = "頻度"
        Me.TextBox4.Top = 0!
        Me.TextBox4.Width = 0.4307089!
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Height = 0.2755906!
        Me.TextBox5.Left = 6.638977!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 9.75pt; font-weight: normal; text-align: center; vertical-align: midd" &
    "le; ddo-char-set: 128; ddo-font-vertical: none"
        Me.TextBox5.Text = "期間"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 0.4259839!
        '
        'CrossSectionLine1
        '
        Me.CrossSectionLine1.Bottom = 0!
        Me.CrossSectionLine1.Left = 5.403543!
        Me.CrossSectionLine1.LineWeight = 1.5!
        Me.CrossSectionLine1.Name = "CrossSectionLine1"
        Me.CrossSectionLine1.Top = 0!
        '
        'CrossSectionLine2
        '
        Me.CrossSectionLine2.Bottom = 0!
        Me.CrossSectionLine2.Left = 1.472378!
        Me.CrossSectionLine2.LineWeight = 1.5!
        Me.CrossSectionLine2.Name = "CrossSectionLine2"
        Me.CrossSectionLine2.Top = 0!
        '
        'CrossSectionLine3
        '
        Me.CrossSectionLine3.Bottom = 0!
        Me.CrossSectionLine3.Left = 6.230788!
        Me.CrossSectionLine3.LineWeight = 1.5!
        Me.CrossSectionLine3.Name = "CrossSectionLine3"
        Me.CrossSectionLine3.Top = 0!
        '
        'CrossSectionLine4
        '
        Me.CrossSectionLine4.Bottom = 0!
        Me.CrossSectionLine4.Left = 6.653543!
        Me.CrossSectionLine4.LineWeight = 1.5!
        Me.CrossSectionLine4.Name = "CrossSectionLine4"
        Me.CrossSectionLine4.Top = 0!
        '
        'GroupFooter
        '
        Me.GroupFooter.CanGrow = False
        Me.GroupFooter.Height = 0!
        Me.GroupFooter.Name = "GroupFooter"
        '
        'CrossSectionLine5
        '
        Me.CrossSectionLine5.Bottom = 0!
        Me.CrossSectionLine5.Left = 1.476378!
        Me.CrossSectionLine5.LineWeight = 1.5!
        Me.CrossSectionLine5.Name = "CrossSectionLine5"
        Me.CrossSectionLine5.Top = 0!
        '
        'CrossSectionLine6
        '
        Me.CrossSectionLine6.Bottom = 0!
        Me.CrossSectionLine6.Left = 5.407543!
        Me.CrossSectionLine6.LineWeight = 1.5!
        Me.CrossSectionLine6.Name = "CrossSectionLine6"
        Me.CrossSectionLine6.Top = 0!
        '
        'CrossSectionLine7
        '
        Me.CrossSectionLine7.Bottom = 0!
        Me.CrossSectionLine7.Left = 6.234788!
        Me.CrossSectionLine7.LineWeight = 1.5!
        Me.CrossSectionLine7.Name = "CrossSectionLine7"
        Me.CrossSectionLine7.Top = 0!
        '
        'CrossSectionLine8
        '
        Me.CrossSectionLine8.Bottom = 0!
        Me.CrossSectionLine8.Left = 6.657543!
        Me.CrossSectionLine8.LineWeight = 1.5!
        Me.CrossSectionLine8.Name = "CrossSectionLine8"
        Me.CrossSectionLine8.Top = 0!
        '
        'rpt_s栄養ケア_テーブル
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.080709!
        Me.Sections.Add(Me.GroupHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Bla" &
            "ck; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Txt項目名１, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt項目名2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt項目名3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt項目名3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents rpt_s項目1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents Txt項目名１ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt項目名2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt項目名3_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents rpt_s項目2 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents rpt_s項目3 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents GroupHeader As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents CrossSectionLine1 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine2 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine3 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine4 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents GroupFooter As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Txt項目名3_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents CrossSectionLine5 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine6 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine7 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
    Private WithEvents CrossSectionLine8 As GrapeCity.ActiveReports.SectionReportModel.CrossSectionLine
End Class
