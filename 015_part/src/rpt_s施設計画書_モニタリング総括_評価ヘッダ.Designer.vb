<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rpt_s施設計画書_モニタリング総括_評価ヘッダ
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Report overrides dispose to clean up the Component List.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_評価ヘッダ))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox45 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox44 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox38 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox45, Me.TextBox44, Me.TextBox38, Me.TextBox37, Me.TextBox36, Me.TextBox35, Me.TextBox34})
        Me.Detail.Height = 0.5090551!
        Me.Detail.Name = "Detail"
        '
        'TextBox45
        '
        Me.TextBox45.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Height = 0.2200788!
        Me.TextBox45.Left = 6.501968!
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox45.Text = "継続"
        Me.TextBox45.Top = 0.2889764!
        Me.TextBox45.Width = 0.5799213!
        '
        'TextBox44
        '
        Me.TextBox44.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.Height = 0.220079!
        Me.TextBox44.Left = 3.925591!
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox44.Text = "所見"
        Me.TextBox44.Top = 0.2889764!
        Me.TextBox44.Width = 2.576378!
        '
        'TextBox38
        '
        Me.TextBox38.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Height = 0.220079!
        Me.TextBox38.Left = 3.039764!
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox38.Text = "達成度"
        Me.TextBox38.Top = 0.2889764!
        Me.TextBox38.Width = 0.8858271!
        '
        'TextBox37
        '
        Me.TextBox37.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Height = 0.220079!
        Me.TextBox37.Left = 2.153937!
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox37.Text = "家族満足度"
        Me.TextBox37.Top = 0.2889764!
        Me.TextBox37.Width = 0.8858271!
        '
        'TextBox36
        '
        Me.TextBox36.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.Height = 0.220079!
        Me.TextBox36.Left = 1.26811!
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox36.Text = "本人満足度"
        Me.TextBox36.Top = 0.2889764!
        Me.TextBox36.Width = 0.8858271!
        '
        'TextBox35
        '
        Me.TextBox35.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.Height = 0.2200789!
        Me.TextBox35.Left = 0.007874016!
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: cen" & "ter; vertical-align: middle"
        Me.TextBox35.Text = "評価日付/評価者"
        Me.TextBox35.Top = 0.2889764!
        Me.TextBox35.Width = 1.260236!
        '
        'TextBox34
        '
        Me.TextBox34.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.Height = 0.2811024!
        Me.TextBox34.Left = 0.007874016!
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 12pt; vertical-align:" & " middle"
        Me.TextBox34.Text = "評価内容"
        Me.TextBox34.Top = 0.007874016!
        Me.TextBox34.Width = 7.074016!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s施設計画書_モニタリング総括_評価ヘッダ
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; " &
            "color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents TextBox45 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox44 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox38 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox37 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
