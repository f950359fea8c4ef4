<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s施設計画書_モニタリング総括_総括満足度
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: 次のプロシージャは、ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_総括満足度))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt本人_タイトル = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt家族_タイトル = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt家族 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.txt本人_タイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt家族_タイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt家族, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt本人_タイトル, Me.txt本人, Me.txt家族_タイトル, Me.txt家族})
        Me.Detail.Height = 0.2082677!
        Me.Detail.Name = "Detail"
        '
        'txt本人_タイトル
        '
        Me.txt本人_タイトル.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人_タイトル.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人_タイトル.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人_タイトル.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人_タイトル.Height = 0.2083333!
        Me.txt本人_タイトル.Left = 0.007874016!
        Me.txt本人_タイトル.Name = "txt本人_タイトル"
        Me.txt本人_タイトル.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 12pt; vertical-alig" &
    "n: middle"
        Me.txt本人_タイトル.Text = "本人の満足度"
        Me.txt本人_タイトル.Top = 0.003937008!
        Me.txt本人_タイトル.Width = 1.54685!
        '
        'txt本人
        '
        Me.txt本人.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人.Height = 0.2083333!
        Me.txt本人.Left = 1.554724!
        Me.txt本人.Name = "txt本人"
        Me.txt本人.Style = "font-family: ＭＳ ゴシック; font-size: 11.25pt; text-align: center; vertical-align: middl" &
    "e"
        Me.txt本人.Text = "＋＋＋・・"
        Me.txt本人.Top = 0.003937006!
        Me.txt本人.Width = 1.968504!
        '
        'txt家族_タイトル
        '
        Me.txt家族_タイトル.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族_タイトル.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族_タイトル.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族_タイトル.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族_タイトル.Height = 0.2083333!
        Me.txt家族_タイトル.Left = 3.523229!
        Me.txt家族_タイトル.Name = "txt家族_タイトル"
        Me.txt家族_タイトル.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 12pt; vertical-alig" &
    "n: middle"
        Me.txt家族_タイトル.Text = "家族の満足度"
        Me.txt家族_タイトル.Top = 0.003937006!
        Me.txt家族_タイトル.Width = 1.587008!
        '
        'txt家族
        '
        Me.txt家族.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt家族.Height = 0.2083333!
        Me.txt家族.Left = 5.110236!
        Me.txt家族.Name = "txt家族"
        Me.txt家族.Style = "font-family: ＭＳ ゴシック; font-size: 11.25pt; text-align: center; vertical-align: middl" &
    "e"
        Me.txt家族.Text = "＋＋＋＋＋"
        Me.txt家族.Top = 0.003937006!
        Me.txt家族.Width = 1.968504!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s施設計画書_モニタリング総括_総括満足度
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
        CType(Me.txt本人_タイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt家族_タイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt家族, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents txt本人_タイトル As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt本人 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt家族_タイトル As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt家族 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
