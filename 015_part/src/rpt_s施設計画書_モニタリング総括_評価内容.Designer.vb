<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s施設計画書_モニタリング総括_評価内容
    Inherits GrapeCity.ActiveReports.SectionReport

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReport デザイナで必要です。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_評価内容))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt継続 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt所見 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt達成度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt利用者満足度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt本人満足度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt評価日付 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.txt継続, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt所見, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt達成度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用者満足度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt本人満足度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt評価日付, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt継続, Me.txt所見, Me.txt達成度, Me.txt利用者満足度, Me.txt本人満足度, Me.txt評価日付})
        Me.Detail.Height = 0.4165354!
        Me.Detail.Name = "Detail"
        '
        'txt継続
        '
        Me.txt継続.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt継続.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt継続.DataField = "継続"
        Me.txt継続.Height = 0.4166666!
        Me.txt継続.Left = 6.501968!
        Me.txt継続.Name = "txt継続"
        Me.txt継続.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle"
        Me.txt継続.Text = "継続"
        Me.txt継続.Top = 0.0!
        Me.txt継続.Width = 0.5799213!
        '
        'txt所見
        '
        Me.txt所見.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt所見.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt所見.DataField = "所見"
        Me.txt所見.Height = 0.4166666!
        Me.txt所見.Left = 3.925591!
        Me.txt所見.Name = "txt所見"
        Me.txt所見.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
        Me.txt所見.Text = "１２３４５６７８９０１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" &
    "３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt所見.Top = 0.0!
        Me.txt所見.Width = 2.576378!
        '
        'txt達成度
        '
        Me.txt達成度.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt達成度.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt達成度.DataField = "達成度"
        Me.txt達成度.Height = 0.4166666!
        Me.txt達成度.Left = 3.039764!
        Me.txt達成度.Name = "txt達成度"
        Me.txt達成度.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle"
        Me.txt達成度.Text = "＋・・・・"
        Me.txt達成度.Top = 0.0!
        Me.txt達成度.Width = 0.8858271!
        '
        'txt利用者満足度
        '
        Me.txt利用者満足度.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt利用者満足度.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt利用者満足度.DataField = "家族満足度"
        Me.txt利用者満足度.Height = 0.4166666!
        Me.txt利用者満足度.Left = 2.153937!
        Me.txt利用者満足度.Name = "txt利用者満足度"
        Me.txt利用者満足度.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle"
        Me.txt利用者満足度.Text = "＋＋・・・"
        Me.txt利用者満足度.Top = 0.0!
        Me.txt利用者満足度.Width = 0.8858271!
        '
        'txt本人満足度
        '
        Me.txt本人満足度.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人満足度.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt本人満足度.DataField = "本人満足度"
        Me.txt本人満足度.Height = 0.4166666!
        Me.txt本人満足度.Left = 1.26811!
        Me.txt本人満足度.Name = "txt本人満足度"
        Me.txt本人満足度.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center; vertical-align: middle"
        Me.txt本人満足度.Text = "＋＋＋・・"
        Me.txt本人満足度.Top = 0.0!
        Me.txt本人満足度.Width = 0.8858271!
        '
        'txt評価日付
        '
        Me.txt評価日付.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt評価日付.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt評価日付.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt評価日付.DataField = "評価日付"
        Me.txt評価日付.Height = 0.4166666!
        Me.txt評価日付.Left = 0.007874016!
        Me.txt評価日付.Name = "txt評価日付"
        Me.txt評価日付.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: middle"
        Me.txt評価日付.Text = "平成26年05月01日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "見本 太郎"
        Me.txt評価日付.Top = 0.0!
        Me.txt評価日付.Width = 1.260236!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s施設計画書_モニタリング総括_評価内容
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; colo" &
                    "r: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt継続, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt所見, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt達成度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用者満足度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt本人満足度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt評価日付, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txt継続 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt所見 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt達成度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt利用者満足度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt本人満足度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt評価日付 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
