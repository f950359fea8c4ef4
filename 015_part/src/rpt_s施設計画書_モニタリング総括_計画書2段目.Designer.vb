<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_s施設計画書_モニタリング総括_計画書2段目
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
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_計画書2段目))
    Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
    Me.txt期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.txt頻度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.txt担当者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.txtサービス内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.TextBox32 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.TextBox30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.TextBox28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.TextBox26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
    Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
    CType(Me.txt期間, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt頻度, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txt担当者, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtサービス内容, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt期間, Me.txt頻度, Me.txt担当者, Me.txtサービス内容, Me.TextBox32, Me.TextBox30, Me.TextBox28, Me.TextBox26})
    Me.Detail.Height = 0.3867455!
    Me.Detail.Name = "Detail"
    '
    'txt期間
    '
    Me.txt期間.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt期間.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt期間.DataField = "期間"
    Me.txt期間.Height = 0.1666667!
    Me.txt期間.Left = 4.685827!
    Me.txt期間.Name = "txt期間"
    Me.txt期間.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
    Me.txt期間.Text = "１２３"
    Me.txt期間.Top = 0.2200788!
    Me.txt期間.Width = 0.4259843!
    '
    'txt頻度
    '
    Me.txt頻度.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt頻度.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt頻度.DataField = "頻度"
    Me.txt頻度.Height = 0.1666667!
    Me.txt頻度.Left = 4.259842!
    Me.txt頻度.Name = "txt頻度"
    Me.txt頻度.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
    Me.txt頻度.Text = "１２３"
    Me.txt頻度.Top = 0.2200788!
    Me.txt頻度.Width = 0.4259843!
    '
    'txt担当者
    '
    Me.txt担当者.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt担当者.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txt担当者.DataField = "担当者"
    Me.txt担当者.Height = 0.1666667!
    Me.txt担当者.Left = 2.448819!
    Me.txt担当者.Name = "txt担当者"
    Me.txt担当者.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
    Me.txt担当者.Text = "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.txt担当者.Top = 0.2200788!
    Me.txt担当者.Width = 1.811024!
    '
    'txtサービス内容
    '
    Me.txtサービス内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txtサービス内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txtサービス内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.txtサービス内容.DataField = "サービス内容"
    Me.txtサービス内容.Height = 0.1666667!
    Me.txtサービス内容.Left = 0.007874016!
    Me.txtサービス内容.Name = "txtサービス内容"
    Me.txtサービス内容.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
    Me.txtサービス内容.Text = "１２３４５６７８９０１２３４５６７８９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.txtサービス内容.Top = 0.2200788!
    Me.txtサービス内容.Width = 2.440945!
    '
    'TextBox32
    '
    Me.TextBox32.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox32.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox32.Height = 0.2200789!
    Me.TextBox32.Left = 4.685827!
    Me.TextBox32.Name = "TextBox32"
    Me.TextBox32.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; v" & _
    "ertical-align: middle"
    Me.TextBox32.Text = "期間"
    Me.TextBox32.Top = 0!
    Me.TextBox32.Width = 0.4259843!
    '
    'TextBox30
    '
    Me.TextBox30.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox30.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox30.Height = 0.2200789!
    Me.TextBox30.Left = 4.259842!
    Me.TextBox30.Name = "TextBox30"
    Me.TextBox30.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; v" & _
    "ertical-align: middle"
    Me.TextBox30.Text = "頻度"
    Me.TextBox30.Top = 0!
    Me.TextBox30.Width = 0.4259843!
    '
    'TextBox28
    '
    Me.TextBox28.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox28.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox28.Height = 0.2200789!
    Me.TextBox28.Left = 2.448819!
    Me.TextBox28.Name = "TextBox28"
    Me.TextBox28.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; v" & _
    "ertical-align: middle"
    Me.TextBox28.Text = "担当者"
    Me.TextBox28.Top = 0!
    Me.TextBox28.Width = 1.811024!
    '
    'TextBox26
    '
    Me.TextBox26.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox26.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
    Me.TextBox26.Height = 0.2200789!
    Me.TextBox26.Left = 0.007874016!
    Me.TextBox26.Name = "TextBox26"
    Me.TextBox26.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; v" & _
    "ertical-align: middle"
    Me.TextBox26.Text = "サービス内容"
    Me.TextBox26.Top = 0!
    Me.TextBox26.Width = 2.440945!
    '
    'PageFooter
    '
    Me.PageFooter.Height = 0!
    Me.PageFooter.Name = "PageFooter"
    '
    'rpt_s施設計画書_モニタリング総括_計画書2段目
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
    CType(Me.txt期間, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt頻度, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txt担当者, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtサービス内容, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents TextBox26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents TextBox28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents TextBox30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents TextBox32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents txt期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents txt頻度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents txt担当者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Private WithEvents txtサービス内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
