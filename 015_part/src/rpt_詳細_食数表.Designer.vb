<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_詳細_食数表
    Inherits GrapeCity.ActiveReports.SectionReport

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。
    'コード エディタを使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_詳細_食数表))
      Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
      Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
      Me.txt表示用_区分_形態名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txt表示用_食種名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txt表示用_朝食数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txt表示用_昼食数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txt表示用_夕食数 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txt合計行判定用 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
      Me.grhグループ = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
      Me.lblグループ = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.txtグループ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
      Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
      Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.grfフロア_ユニット = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
      Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
      CType(Me.txt表示用_区分_形態名, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txt表示用_食種名, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txt表示用_朝食数, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txt表示用_昼食数, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txt表示用_夕食数, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txt合計行判定用, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblグループ, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtグループ, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'PageHeader
      '
      Me.PageHeader.Height = 0!
      Me.PageHeader.Name = "PageHeader"
      '
      'Detail
      '
      Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt表示用_区分_形態名, Me.txt表示用_食種名, Me.txt表示用_朝食数, Me.txt表示用_昼食数, Me.txt表示用_夕食数, Me.txt合計行判定用})
      Me.Detail.Height = 0.2377953!
      Me.Detail.Name = "Detail"
      '
      'txt表示用_区分_形態名
      '
      Me.txt表示用_区分_形態名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_区分_形態名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_区分_形態名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_区分_形態名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_区分_形態名.CanGrow = False
      Me.txt表示用_区分_形態名.DataField = "表示用_区分_形態名"
      Me.txt表示用_区分_形態名.Height = 0.2362205!
      Me.txt表示用_区分_形態名.Left = 0.09763779!
      Me.txt表示用_区分_形態名.Name = "txt表示用_区分_形態名"
      Me.txt表示用_区分_形態名.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt表示用_区分_形態名.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt表示用_区分_形態名.Text = "食事区分"
      Me.txt表示用_区分_形態名.Top = 0.0!
      Me.txt表示用_区分_形態名.Width = 2.047244!
      '
      'txt表示用_食種名
      '
      Me.txt表示用_食種名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_食種名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_食種名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_食種名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_食種名.CanGrow = False
      Me.txt表示用_食種名.DataField = "表示用_食種名"
      Me.txt表示用_食種名.Height = 0.2362205!
      Me.txt表示用_食種名.Left = 2.144882!
      Me.txt表示用_食種名.Name = "txt表示用_食種名"
      Me.txt表示用_食種名.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt表示用_食種名.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt表示用_食種名.Text = "一般食"
      Me.txt表示用_食種名.Top = 0.0!
      Me.txt表示用_食種名.Width = 2.047244!
      '
      'txt表示用_朝食数
      '
      Me.txt表示用_朝食数.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_朝食数.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_朝食数.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_朝食数.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_朝食数.CanGrow = False
      Me.txt表示用_朝食数.DataField = "表示用_朝食数"
      Me.txt表示用_朝食数.Height = 0.2362205!
      Me.txt表示用_朝食数.Left = 4.192126!
      Me.txt表示用_朝食数.Name = "txt表示用_朝食数"
      Me.txt表示用_朝食数.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt表示用_朝食数.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt表示用_朝食数.Text = "123"
      Me.txt表示用_朝食数.Top = 0.0!
      Me.txt表示用_朝食数.Width = 2.047244!
      '
      'txt表示用_昼食数
      '
      Me.txt表示用_昼食数.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_昼食数.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_昼食数.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_昼食数.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_昼食数.CanGrow = False
      Me.txt表示用_昼食数.DataField = "表示用_昼食数"
      Me.txt表示用_昼食数.Height = 0.2362205!
      Me.txt表示用_昼食数.Left = 6.23937!
      Me.txt表示用_昼食数.Name = "txt表示用_昼食数"
      Me.txt表示用_昼食数.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt表示用_昼食数.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt表示用_昼食数.Text = "123"
      Me.txt表示用_昼食数.Top = 0.0!
      Me.txt表示用_昼食数.Width = 2.047244!
      '
      'txt表示用_夕食数
      '
      Me.txt表示用_夕食数.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_夕食数.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_夕食数.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_夕食数.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt表示用_夕食数.CanGrow = False
      Me.txt表示用_夕食数.DataField = "表示用_夕食数"
      Me.txt表示用_夕食数.Height = 0.2362205!
      Me.txt表示用_夕食数.Left = 8.286614!
      Me.txt表示用_夕食数.Name = "txt表示用_夕食数"
      Me.txt表示用_夕食数.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt表示用_夕食数.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt表示用_夕食数.Text = "123"
      Me.txt表示用_夕食数.Top = 0.0!
      Me.txt表示用_夕食数.Width = 2.047244!
      '
      'txt合計行判定用
      '
      Me.txt合計行判定用.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt合計行判定用.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt合計行判定用.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt合計行判定用.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txt合計行判定用.CanGrow = False
      Me.txt合計行判定用.DataField = "IS合計行"
      Me.txt合計行判定用.Height = 0.2362205!
      Me.txt合計行判定用.Left = 10.33386!
      Me.txt合計行判定用.Name = "txt合計行判定用"
      Me.txt合計行判定用.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
      Me.txt合計行判定用.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
      Me.txt合計行判定用.Text = "隠し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "項目"
      Me.txt合計行判定用.Top = 0.0!
      Me.txt合計行判定用.Visible = False
      Me.txt合計行判定用.Width = 0.4141722!
      '
      'PageFooter
      '
      Me.PageFooter.Height = 0!
      Me.PageFooter.Name = "PageFooter"
      '
      'grhグループ
      '
      Me.grhグループ.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblグループ, Me.txtグループ})
      Me.grhグループ.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
      Me.grhグループ.Height = 0.5582677!
      Me.grhグループ.Name = "grhグループ"
      Me.grhグループ.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludeNoDetail
      '
      'lblグループ
      '
      Me.lblグループ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.lblグループ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.lblグループ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.lblグループ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.lblグループ.Height = 0.2401575!
      Me.lblグループ.HyperLink = Nothing
      Me.lblグループ.Left = 0.0976378!
      Me.lblグループ.Name = "lblグループ"
      Me.lblグループ.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align:" & _
    " left; vertical-align: middle"
      Me.lblグループ.Text = "グループ"
      Me.lblグループ.Top = 0.1602362!
      Me.lblグループ.Width = 0.6944882!
      '
      'txtグループ
      '
      Me.txtグループ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txtグループ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txtグループ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txtグループ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.txtグループ.CanGrow = False
      Me.txtグループ.Height = 0.2401575!
      Me.txtグループ.Left = 0.7921261!
      Me.txtグループ.Name = "txtグループ"
      Me.txtグループ.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
      Me.txtグループ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: mi" & _
    "ddle"
      Me.txtグループ.Text = "ユニット1"
      Me.txtグループ.Top = 0.1602362!
      Me.txtグループ.Width = 0.8858271!
      '
      'GroupFooter1
      '
      Me.GroupFooter1.Height = 0!
      Me.GroupFooter1.Name = "GroupFooter1"
      '
      'GroupHeader2
      '
      Me.GroupHeader2.CanGrow = False
      Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label6})
      Me.GroupHeader2.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
      Me.GroupHeader2.Height = 0.2395505!
      Me.GroupHeader2.Name = "GroupHeader2"
      Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludeNoDetail
      '
      'Label5
      '
      Me.Label5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label5.Height = 0.2362205!
      Me.Label5.HyperLink = Nothing
      Me.Label5.Left = 0.0976378!
      Me.Label5.Name = "Label5"
      Me.Label5.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label5.Text = ""
      Me.Label5.Top = 0.0!
      Me.Label5.Width = 2.047244!
      '
      'Label1
      '
      Me.Label1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label1.Height = 0.2362205!
      Me.Label1.HyperLink = Nothing
      Me.Label1.Left = 2.144882!
      Me.Label1.Name = "Label1"
      Me.Label1.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label1.Text = "食種"
      Me.Label1.Top = 0.0!
      Me.Label1.Width = 2.047244!
      '
      'Label2
      '
      Me.Label2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label2.Height = 0.2362205!
      Me.Label2.HyperLink = Nothing
      Me.Label2.Left = 4.192126!
      Me.Label2.Name = "Label2"
      Me.Label2.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label2.Text = "朝食"
      Me.Label2.Top = 0.0!
      Me.Label2.Width = 2.047244!
      '
      'Label3
      '
      Me.Label3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label3.Height = 0.2362205!
      Me.Label3.HyperLink = Nothing
      Me.Label3.Left = 6.23937!
      Me.Label3.Name = "Label3"
      Me.Label3.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label3.Text = "昼食"
      Me.Label3.Top = 0.0!
      Me.Label3.Width = 2.047244!
      '
      'Label4
      '
      Me.Label4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label4.Height = 0.2362205!
      Me.Label4.HyperLink = Nothing
      Me.Label4.Left = 8.286614!
      Me.Label4.Name = "Label4"
      Me.Label4.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label4.Text = "夕食"
      Me.Label4.Top = 0.0!
      Me.Label4.Width = 2.047244!
      '
      'Label6
      '
      Me.Label6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
      Me.Label6.Height = 0.2362205!
      Me.Label6.HyperLink = Nothing
      Me.Label6.Left = 10.33386!
      Me.Label6.Name = "Label6"
      Me.Label6.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: m" & _
    "iddle"
      Me.Label6.Text = "隠し" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "項目"
      Me.Label6.Top = 0.0!
      Me.Label6.Visible = False
      Me.Label6.Width = 0.4141722!
      '
      'grfフロア_ユニット
      '
      Me.grfフロア_ユニット.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1})
      Me.grfフロア_ユニット.Height = 0.3091864!
      Me.grfフロア_ユニット.KeepTogether = True
      Me.grfフロア_ユニット.Name = "grfフロア_ユニット"
      '
      'Line1
      '
      Me.Line1.Height = 0.000000007450581!
      Me.Line1.Left = 0.0976378!
      Me.Line1.LineWeight = 1.0!
      Me.Line1.Name = "Line1"
      Me.Line1.Top = 0.0!
      Me.Line1.Width = 10.23622!
      Me.Line1.X1 = 0.0976378!
      Me.Line1.X2 = 10.33386!
      Me.Line1.Y1 = 0.000000007450581!
      Me.Line1.Y2 = 0.0!
      '
      'rpt_詳細_食数表
      '
      Me.PageSettings.PaperHeight = 11.0!
      Me.MasterReport = False
      Me.PageSettings.PaperWidth = 8.5!
      Me.PrintWidth = 10.74803!
      Me.Sections.Add(Me.PageHeader)
      Me.Sections.Add(Me.grhグループ)
      Me.Sections.Add(Me.GroupHeader2)
      Me.Sections.Add(Me.Detail)
      Me.Sections.Add(Me.grfフロア_ユニット)
      Me.Sections.Add(Me.GroupFooter1)
      Me.Sections.Add(Me.PageFooter)
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" & _
          "olor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
      CType(Me.txt表示用_区分_形態名, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txt表示用_食種名, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txt表示用_朝食数, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txt表示用_昼食数, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txt表示用_夕食数, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txt合計行判定用, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblグループ, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtグループ, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents grhグループ As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents grfフロア_ユニット As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents txt表示用_区分_形態名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txt表示用_食種名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt表示用_朝食数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt表示用_昼食数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt表示用_夕食数 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt合計行判定用 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lblグループ As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtグループ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
