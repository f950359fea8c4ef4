<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_s施設計画書_モニタリング総括_計画書ヘッダ
  Inherits GrapeCity.ActiveReports.SectionReport 'ActiveReport を継承するように変更

  'Component はコンポーネント コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。 
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
    End If
    MyBase.Dispose(disposing)
  End Sub

  'ActiveReport デザイナーで必要です。 
  Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
  Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
  '注意: 以下のプロシージャは ActiveReport デザイナーで必要です。 
  'デザイナーを使用して変更できます。  コード エディターを使って変更しないでください。 
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_計画書ヘッダ))
    Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
    Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
    CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Height = 0!
    Me.PageHeader.Name = "PageHeader"
    '
    'Detail
    '
    Me.Detail.CanGrow = false
    Me.Detail.ColumnSpacing = 0!
    Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox19})
    Me.Detail.Height = 0.2834646!
    Me.Detail.Name = "Detail"
    '
    'TextBox19
    '
    Me.TextBox19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox19.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox19.Height = 0.2755905!
    Me.TextBox19.Left = 0.007874016!
    Me.TextBox19.Name = "TextBox19"
    Me.TextBox19.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 12pt; vertical-ali" & _
    "gn: middle"
    Me.TextBox19.Text = "サービス計画"
    Me.TextBox19.Top = 0.007874016!
    Me.TextBox19.Width = 5.103937!
    '
    'PageFooter
    '
    Me.PageFooter.Height = 0!
    Me.PageFooter.Name = "PageFooter"
    '
    'rpt_s施設計画書_モニタリング総括_計画書ヘッダ
    '
    Me.MasterReport = false
    Me.PageSettings.PaperHeight = 11!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 7.086614!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.PageFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: norm" & _
            "al; font-size: 10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128"& _ 
            "", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents TextBox19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
