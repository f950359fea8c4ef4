<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s施設計画書_モニタリング総括_計画書1段目
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポートは コンポーネント デザイナをサポートするために必要です。
    'また、MDI 子のように動作します。
    'レポートを変更するには、ActiveReports デザイナを使用します。
    'コード エディタを使用して変更しないでください。
    'デスクトップ ファイルから Visual Basic UserDocument への単純な変換を行います。
    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        '任意の InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private rowCount As Integer = 0

    'UserDocument はコンポーネント デザイナで必要です
    'オブジェクト ソリューション エクスプローラを使用して変更します
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            '有効なコンポーネントは追加してください
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設計画書_モニタリング総括_計画書1段目))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt長期目標 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt課題 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt短期目標 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt長期目標_期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt短期目標_期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt長期目標, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt課題, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt短期目標, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt長期目標_期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt短期目標_期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox24, Me.txt長期目標, Me.txt課題, Me.txt短期目標, Me.txt長期目標_期間, Me.txt短期目標_期間, Me.TextBox22, Me.TextBox20})
        Me.Detail.Height = 0.3905512!
        Me.Detail.Name = "Detail"
        '
        'TextBox24
        '
        Me.TextBox24.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Height = 0.2200789!
        Me.TextBox24.Left = 3.497638!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align:" &
    " center; vertical-align: middle"
        Me.TextBox24.Text = "短期目標"
        Me.TextBox24.Top = 0.003937008!
        Me.TextBox24.Width = 1.614174!
        '
        'txt長期目標
        '
        Me.txt長期目標.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標.DataField = "長期目標"
        Me.txt長期目標.Height = 0.0003937008!
        Me.txt長期目標.Left = 1.882677!
        Me.txt長期目標.Name = "txt長期目標"
        Me.txt長期目標.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
        Me.txt長期目標.Text = "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２" &
    "３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt長期目標.Top = 0.2240158!
        Me.txt長期目標.Width = 1.614173!
        '
        'txt課題
        '
        Me.txt課題.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt課題.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt課題.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt課題.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt課題.DataField = "課題"
        Me.txt課題.Height = 0.166667!
        Me.txt課題.Left = 0.007874016!
        Me.txt課題.Name = "txt課題"
        Me.txt課題.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 2, 0, 2)
        Me.txt課題.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
        Me.txt課題.Text = "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２" &
    "３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２３４"
        Me.txt課題.Top = 0.2240158!
        Me.txt課題.Width = 1.875591!
        '
        'txt短期目標
        '
        Me.txt短期目標.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標.DataField = "短期目標"
        Me.txt短期目標.Height = 0.0003937008!
        Me.txt短期目標.Left = 3.497638!
        Me.txt短期目標.Name = "txt短期目標"
        Me.txt短期目標.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; vertical-align: top"
        Me.txt短期目標.Text = "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２" &
    "３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt短期目標.Top = 0.2240158!
        Me.txt短期目標.Width = 1.614173!
        '
        'txt長期目標_期間
        '
        Me.txt長期目標_期間.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標_期間.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標_期間.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標_期間.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt長期目標_期間.DataField = "長期目標_期間"
        Me.txt長期目標_期間.Height = 0.1666667!
        Me.txt長期目標_期間.Left = 1.882677!
        Me.txt長期目標_期間.Name = "txt長期目標_期間"
        Me.txt長期目標_期間.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txt長期目標_期間.Text = "平成26年01月01日"
        Me.txt長期目標_期間.Top = 0.2240158!
        Me.txt長期目標_期間.Width = 1.614173!
        '
        'txt短期目標_期間
        '
        Me.txt短期目標_期間.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標_期間.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標_期間.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標_期間.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt短期目標_期間.DataField = "短期目標_期間"
        Me.txt短期目標_期間.Height = 0.1666667!
        Me.txt短期目標_期間.Left = 3.497638!
        Me.txt短期目標_期間.Name = "txt短期目標_期間"
        Me.txt短期目標_期間.Style = "font-family: ＭＳ ゴシック; font-size: 9pt"
        Me.txt短期目標_期間.Text = "平成26年01月01日"
        Me.txt短期目標_期間.Top = 0.2240158!
        Me.txt短期目標_期間.Width = 1.614173!
        '
        'TextBox22
        '
        Me.TextBox22.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.Height = 0.2200789!
        Me.TextBox22.Left = 1.882677!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align:" &
    " center; vertical-align: middle"
        Me.TextBox22.Text = "長期目標"
        Me.TextBox22.Top = 0.003937008!
        Me.TextBox22.Width = 1.614961!
        '
        'TextBox20
        '
        Me.TextBox20.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Height = 0.2200789!
        Me.TextBox20.Left = 0.007874016!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Style = "background-color: #DBDCDC; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align:" &
    " center; vertical-align: middle"
        Me.TextBox20.Text = "生活全般の解決すべき課題"
        Me.TextBox20.Top = 0.003937008!
        Me.TextBox20.Width = 1.875591!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_s施設計画書_モニタリング総括_計画書1段目
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 5.634777!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; col" &
            "or: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt長期目標, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt課題, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt短期目標, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt長期目標_期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt短期目標_期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents TextBox20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt長期目標 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt課題 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt短期目標 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt長期目標_期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt短期目標_期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
