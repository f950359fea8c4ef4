''' <summary>
''' rpt_サービス計画_栄養ケア使用分_短期目標_各行 の概要の説明です。
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s栄養ケア_短期目標_各行
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポート デザイナーで必要です。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモリを適切に解放するために、初期化コードの前に Dispose を追加します。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'レポート デザイナーで必要です。
    '変更するには、レポート デザイナーを使用してください。
    'コード エディターでは変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_短期目標_各行))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt栄養ケアの具体的内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt短期目標と期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt担当者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt頻度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtカラム = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.txtタイトル_サブ1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtタイトル_サブ2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtタイトル = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.txt栄養ケアの具体的内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt短期目標と期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt担当者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt頻度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtカラム, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtタイトル_サブ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtタイトル_サブ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt栄養ケアの具体的内容, Me.txt短期目標と期間, Me.txt担当者, Me.txt頻度, Me.txt期間, Me.txtカラム})
        Me.Detail.Height = 0.1874016!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txt栄養ケアの具体的内容
        '
        Me.txt栄養ケアの具体的内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養ケアの具体的内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養ケアの具体的内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養ケアの具体的内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt栄養ケアの具体的内容.DataField = "栄養ケアの具体的内容"
        Me.txt栄養ケアの具体的内容.Height = 0.1874016!
        Me.txt栄養ケアの具体的内容.Left = 1.484252!
        Me.txt栄養ケアの具体的内容.Name = "txt栄養ケアの具体的内容"
        Me.txt栄養ケアの具体的内容.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt"
        Me.txt栄養ケアの具体的内容.Text = Nothing
        Me.txt栄養ケアの具体的内容.Top = 0.0!
        Me.txt栄養ケアの具体的内容.Width = 3.927166!
        '
        'txt短期目標と期間
        '
        Me.txt短期目標と期間.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標と期間.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標と期間.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標と期間.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標と期間.DataField = "短期目標と期間"
        Me.txt短期目標と期間.Height = 0.1874016!
        Me.txt短期目標と期間.Left = 0.3228346!
        Me.txt短期目標と期間.Name = "txt短期目標と期間"
        Me.txt短期目標と期間.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt"
        Me.txt短期目標と期間.Text = Nothing
        Me.txt短期目標と期間.Top = 0.0!
        Me.txt短期目標と期間.Width = 1.161417!
        '
        'txt担当者
        '
        Me.txt担当者.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt担当者.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt担当者.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt担当者.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt担当者.DataField = "担当者"
        Me.txt担当者.Height = 0.1874016!
        Me.txt担当者.Left = 5.411417!
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt"
        Me.txt担当者.Text = Nothing
        Me.txt担当者.Top = 0.0!
        Me.txt担当者.Width = 0.8688977!
        '
        'txt頻度
        '
        Me.txt頻度.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt頻度.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt頻度.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt頻度.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt頻度.DataField = "頻度"
        Me.txt頻度.Height = 0.1874016!
        Me.txt頻度.Left = 6.280315!
        Me.txt頻度.Name = "txt頻度"
        Me.txt頻度.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt"
        Me.txt頻度.Text = Nothing
        Me.txt頻度.Top = 0.0!
        Me.txt頻度.Width = 0.3972441!
        '
        'txt期間
        '
        Me.txt期間.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt期間.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt期間.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt期間.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt期間.DataField = "期間"
        Me.txt期間.Height = 0.1874016!
        Me.txt期間.Left = 6.677559!
        Me.txt期間.Name = "txt期間"
        Me.txt期間.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt"
        Me.txt期間.Text = Nothing
        Me.txt期間.Top = 0.0!
        Me.txt期間.Width = 0.3972441!
        '
        'txtカラム
        '
        Me.txtカラム.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtカラム.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtカラム.Height = 0.1874016!
        Me.txtカラム.Left = 0.007874016!
        Me.txtカラム.Name = "txtカラム"
        Me.txtカラム.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center"
        Me.txtカラム.Text = Nothing
        Me.txtカラム.Top = 0.0!
        Me.txtカラム.Width = 0.3149606!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtタイトル_サブ1, Me.txtタイトル_サブ2, Me.txtタイトル})
        Me.GroupHeader1.Height = 0.1874016!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.UnderlayNext = True
        '
        'txtタイトル_サブ1
        '
        Me.txtタイトル_サブ1.Height = 0.1874016!
        Me.txtタイトル_サブ1.Left = 0.007874016!
        Me.txtタイトル_サブ1.Name = "txtタイトル_サブ1"
        Me.txtタイトル_サブ1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txtタイトル_サブ1.Text = Nothing
        Me.txtタイトル_サブ1.Top = 0!
        Me.txtタイトル_サブ1.Width = 0.1574803!
        '
        'txtタイトル_サブ2
        '
        Me.txtタイトル_サブ2.Height = 0.1874016!
        Me.txtタイトル_サブ2.Left = 0.1653543!
        Me.txtタイトル_サブ2.Name = "txtタイトル_サブ2"
        Me.txtタイトル_サブ2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txtタイトル_サブ2.Text = Nothing
        Me.txtタイトル_サブ2.Top = 0!
        Me.txtタイトル_サブ2.Width = 0.1574803!
        '
        'txtタイトル
        '
        Me.txtタイトル.Height = 0.1874016!
        Me.txtタイトル.Left = 0.007874016!
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center"
        Me.txtタイトル.Text = Nothing
        Me.txtタイトル.Top = 0!
        Me.txtタイトル.Width = 0.3110236!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_s栄養ケア_短期目標_各行
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086615!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: B" &
            "lack; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt栄養ケアの具体的内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt短期目標と期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt担当者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt頻度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtカラム, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtタイトル_サブ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtタイトル_サブ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txt栄養ケアの具体的内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt短期目標と期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt担当者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt頻度 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtカラム As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents txtタイトル_サブ1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtタイトル_サブ2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtタイトル As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
