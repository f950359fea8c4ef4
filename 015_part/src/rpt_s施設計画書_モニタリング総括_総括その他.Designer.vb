<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_s施設計画書_モニタリング総括_総括その他
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'この呼び出しは、Rpt.DataDynamics デザイナーで必要です。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    '注意: 以下のプロシージャは Rpt.DataDynamics デザイナーで必要です。
    '変更するには、Rpt.DataDynamics デザイナーを使用します。
    'コード エディターは使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_総括その他))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtタイトル = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt有無 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt総括内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.txtタイトル,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt有無,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt内容,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txt総括内容,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtタイトル, Me.txt有無, Me.txt内容, Me.txt総括内容})
        Me.Detail.Height = 0.5102362!
        Me.Detail.Name = "Detail"
        '
        'txtタイトル
        '
        Me.txtタイトル.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtタイトル.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtタイトル.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtタイトル.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txtタイトル.DataField = "タイトル"
        Me.txtタイトル.Height = 0.5102362!
        Me.txtタイトル.Left = 0.007874016!
        Me.txtタイトル.Name = "txtタイトル"
        Me.txtタイトル.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 12pt; vertical-align: m"& _ 
    "iddle"
        Me.txtタイトル.Text = "利用者の生活に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する意向の変化"
        Me.txtタイトル.Top = 0!
        Me.txtタイトル.Width = 1.54685!
        '
        'txt有無
        '
        Me.txt有無.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt有無.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt有無.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt有無.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt有無.DataField = "有無"
        Me.txt有無.Height = 0.5104166!
        Me.txt有無.Left = 1.554724!
        Me.txt有無.Name = "txt有無"
        Me.txt有無.Style = "font-family: ＭＳ ゴシック; font-size: 11.25pt; vertical-align: middle"
        Me.txt有無.Text = "あり"
        Me.txt有無.Top = 0!
        Me.txt有無.Width = 0.791732!
        '
        'txt内容
        '
        Me.txt内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt内容.DataField = "その他_内容"
        Me.txt内容.Height = 0.5104166!
        Me.txt内容.Left = 2.346457!
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Style = "font-family: ＭＳ ゴシック; font-size: 11.25pt; vertical-align: top"
        Me.txt内容.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０"& _ 
    "１２３４５６７８９０１２３４５６７８９０"
        Me.txt内容.Top = 0!
        Me.txt内容.Width = 4.732284!
        '
        'txt総括内容
        '
        Me.txt総括内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt総括内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt総括内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt総括内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt総括内容.DataField = "総括_内容"
        Me.txt総括内容.Height = 0.5102362!
        Me.txt総括内容.Left = 1.554724!
        Me.txt総括内容.Name = "txt総括内容"
        Me.txt総括内容.Style = "font-family: ＭＳ ゴシック; font-size: 11.25pt; vertical-align: top"
        Me.txt総括内容.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt総括内容.Top = 0!
        Me.txt総括内容.Width = 5.524016!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s施設計画書_モニタリング総括_総括その他
        '
        Me.MasterReport = false
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.086615!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: "& _ 
            "10pt; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtタイトル,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txt有無,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txt内容,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txt総括内容,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Private WithEvents txtタイトル As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt有無 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt総括内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
