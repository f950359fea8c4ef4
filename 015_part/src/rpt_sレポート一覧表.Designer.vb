Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Resources
Imports GrapeCity.ActiveReports.Extensibility.Rendering

Partial Public Class rpt_sレポート一覧表
    Inherits SectionReport

    'ActiveReport はコンポーネント コレクションの Dispose を呼び出して、
    'レポートによって使用されているリソースを解放します。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary> ページヘッダを必要とする場合に使用します。 </summary>
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    ''' <summary> ページの各レコードに XML データ ファイルからのデータを表示するために使用します。 </summary>
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary> ページ フッタを必要とする場合に使用します。 </summary>
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ResourceManager = New ResourceManager(GetType(rpt_sレポート一覧表))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.picV内容 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.txtV記録日時 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV分類 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV報告者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape記録日時 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape分類 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape掲載 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.PicV掲載 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.列名GroupHeader = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.txtH記録日時 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH分類 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH報告者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtH掲載 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.列名GroupFooter = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.利用者GroupHeader = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.txtV利用者情報 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.利用者GroupFooter = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.picV内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicV掲載, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH掲載, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV利用者情報, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.picV内容, Me.txtV記録日時, Me.txtV分類, Me.txtV内容, Me.txtV報告者, Me.Shape記録日時, Me.Shape分類, Me.Shape3, Me.Shape4, Me.Shape掲載, Me.PicV掲載})
        Me.Detail.Height = 0.1771654!
        Me.Detail.Name = "Detail"
        '
        'picV内容
        '
        Me.picV内容.DataField = "内容_img"
        Me.picV内容.Height = 0.07874016!
        Me.picV内容.ImageData = Nothing
        Me.picV内容.Left = 2.799607!
        Me.picV内容.Name = "picV内容"
        Me.picV内容.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.picV内容.Top = 0.03937008!
        Me.picV内容.Width = 3.267717!
        '
        'txtV記録日時
        '
        Me.txtV記録日時.DataField = "記録日時"
        Me.txtV記録日時.Height = 0.1771654!
        Me.txtV記録日時.Left = 0.3700787!
        Me.txtV記録日時.LineSpacing = 3.0!
        Me.txtV記録日時.Name = "txtV記録日時"
        Me.txtV記録日時.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV記録日時.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; wh" &
    "itespace: nowrap"
        Me.txtV記録日時.Text = Nothing
        Me.txtV記録日時.Top = 0.0!
        Me.txtV記録日時.Width = 1.324803!
        '
        'txtV分類
        '
        Me.txtV分類.DataField = "分類"
        Me.txtV分類.Height = 0.1771654!
        Me.txtV分類.Left = 1.694882!
        Me.txtV分類.LineSpacing = 3.0!
        Me.txtV分類.Name = "txtV分類"
        Me.txtV分類.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV分類.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; wh" &
    "itespace: nowrap"
        Me.txtV分類.Text = Nothing
        Me.txtV分類.Top = 0.0!
        Me.txtV分類.Width = 1.062992!
        '
        'txtV内容
        '
        Me.txtV内容.DataField = "内容"
        Me.txtV内容.Height = 0.1771654!
        Me.txtV内容.Left = 2.757874!
        Me.txtV内容.LineSpacing = 3.0!
        Me.txtV内容.Name = "txtV内容"
        Me.txtV内容.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV内容.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; wh" &
    "itespace: nowrap"
        Me.txtV内容.Text = Nothing
        Me.txtV内容.Top = 0.0!
        Me.txtV内容.Width = 3.346457!
        '
        'txtV報告者
        '
        Me.txtV報告者.DataField = "報告者"
        Me.txtV報告者.Height = 0.1771654!
        Me.txtV報告者.Left = 6.104331!
        Me.txtV報告者.LineSpacing = 3.0!
        Me.txtV報告者.Name = "txtV報告者"
        Me.txtV報告者.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV報告者.Style = "font-family: ＭＳ ゴシック; font-size: 8.25pt; text-align: left; vertical-align: top; wh" &
    "itespace: nowrap"
        Me.txtV報告者.Text = Nothing
        Me.txtV報告者.Top = 0.0!
        Me.txtV報告者.Width = 0.972441!
        '
        'Shape記録日時
        '
        Me.Shape記録日時.Height = 0.1771654!
        Me.Shape記録日時.Left = 0.3700787!
        Me.Shape記録日時.LineWeight = 0.0!
        Me.Shape記録日時.Name = "Shape記録日時"
        Me.Shape記録日時.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape記録日時.Top = 0.0!
        Me.Shape記録日時.Width = 1.324803!
        '
        'Shape分類
        '
        Me.Shape分類.Height = 0.1771654!
        Me.Shape分類.Left = 1.694882!
        Me.Shape分類.LineWeight = 0.0!
        Me.Shape分類.Name = "Shape分類"
        Me.Shape分類.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape分類.Top = 0.0!
        Me.Shape分類.Width = 1.062992!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.1771654!
        Me.Shape3.Left = 2.757874!
        Me.Shape3.LineWeight = 0.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0.0!
        Me.Shape3.Width = 3.346457!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.1771654!
        Me.Shape4.Left = 6.104331!
        Me.Shape4.LineWeight = 0.0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0.0!
        Me.Shape4.Width = 0.972441!
        '
        'Shape掲載
        '
        Me.Shape掲載.Height = 0.1771654!
        Me.Shape掲載.Left = 0.001968504!
        Me.Shape掲載.LineWeight = 0.0!
        Me.Shape掲載.Name = "Shape掲載"
        Me.Shape掲載.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape掲載.Top = 0.0!
        Me.Shape掲載.Width = 0.3681103!
        '
        'PicV掲載
        '
        Me.PicV掲載.DataField = "掲載"
        Me.PicV掲載.Height = 0.2755905!
        Me.PicV掲載.HyperLink = Nothing
        Me.PicV掲載.ImageData = Nothing
        Me.PicV掲載.Left = 0.04940945!
        Me.PicV掲載.Name = "PicV掲載"
        Me.PicV掲載.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.PicV掲載.Top = 0.02165354!
        Me.PicV掲載.Width = 0.2755905!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        '列名GroupHeader
        '
        Me.列名GroupHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtH記録日時, Me.txtH分類, Me.txtH内容, Me.txtH報告者, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.txtH掲載, Me.Shape7})
        Me.列名GroupHeader.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.列名GroupHeader.Height = 0.4330709!
        Me.列名GroupHeader.Name = "列名GroupHeader"
        Me.列名GroupHeader.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'txtH記録日時
        '
        Me.txtH記録日時.Height = 0.2362205!
        Me.txtH記録日時.Left = 0.3700787!
        Me.txtH記録日時.Name = "txtH記録日時"
        Me.txtH記録日時.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH記録日時.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spac" &
    "e: nowrap"
        Me.txtH記録日時.Text = "記録日時"
        Me.txtH記録日時.Top = 0.1968504!
        Me.txtH記録日時.Width = 1.324803!
        '
        'txtH分類
        '
        Me.txtH分類.Height = 0.2362205!
        Me.txtH分類.Left = 1.694882!
        Me.txtH分類.Name = "txtH分類"
        Me.txtH分類.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH分類.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spac" &
    "e: nowrap"
        Me.txtH分類.Text = "分　類"
        Me.txtH分類.Top = 0.1968504!
        Me.txtH分類.Width = 1.062992!
        '
        'txtH内容
        '
        Me.txtH内容.Height = 0.2362205!
        Me.txtH内容.Left = 2.757874!
        Me.txtH内容.Name = "txtH内容"
        Me.txtH内容.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH内容.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spac" &
    "e: nowrap"
        Me.txtH内容.Text = "内　容"
        Me.txtH内容.Top = 0.1968504!
        Me.txtH内容.Width = 3.346457!
        '
        'txtH報告者
        '
        Me.txtH報告者.Height = 0.2362205!
        Me.txtH報告者.Left = 6.104331!
        Me.txtH報告者.Name = "txtH報告者"
        Me.txtH報告者.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH報告者.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spac" &
    "e: nowrap"
        Me.txtH報告者.Text = "報告者"
        Me.txtH報告者.Top = 0.1968504!
        Me.txtH報告者.Width = 0.972441!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.2362205!
        Me.Shape11.Left = 0.3700787!
        Me.Shape11.LineWeight = 0.0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.1968504!
        Me.Shape11.Width = 1.324803!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.2362205!
        Me.Shape12.Left = 1.694882!
        Me.Shape12.LineWeight = 0.0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.1968504!
        Me.Shape12.Width = 1.062992!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.2362205!
        Me.Shape13.Left = 2.757874!
        Me.Shape13.LineWeight = 0.0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.1968504!
        Me.Shape13.Width = 3.346457!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.2362205!
        Me.Shape14.Left = 6.104331!
        Me.Shape14.LineWeight = 0.0!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0.1968504!
        Me.Shape14.Width = 0.972441!
        '
        'txtH掲載
        '
        Me.txtH掲載.Height = 0.2362205!
        Me.txtH掲載.Left = 0.001968504!
        Me.txtH掲載.Name = "txtH掲載"
        Me.txtH掲載.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH掲載.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-spac" &
    "e: nowrap"
        Me.txtH掲載.Text = "掲載"
        Me.txtH掲載.Top = 0.1968504!
        Me.txtH掲載.Width = 0.3681103!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.2362205!
        Me.Shape7.Left = 0.001968504!
        Me.Shape7.LineWeight = 0.0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.1968504!
        Me.Shape7.Width = 0.3681103!
        '
        '列名GroupFooter
        '
        Me.列名GroupFooter.Height = 0.0!
        Me.列名GroupFooter.Name = "列名GroupFooter"
        '
        '利用者GroupHeader
        '
        Me.利用者GroupHeader.CanGrow = False
        Me.利用者GroupHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtV利用者情報, Me.Shape5})
        Me.利用者GroupHeader.DataField = "利用者キー"
        Me.利用者GroupHeader.Height = 0.1771654!
        Me.利用者GroupHeader.Name = "利用者GroupHeader"
        Me.利用者GroupHeader.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'txtV利用者情報
        '
        Me.txtV利用者情報.DataField = "利用者情報"
        Me.txtV利用者情報.Height = 0.1771654!
        Me.txtV利用者情報.Left = 0.0!
        Me.txtV利用者情報.LineSpacing = 3.0!
        Me.txtV利用者情報.Name = "txtV利用者情報"
        Me.txtV利用者情報.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV利用者情報.Style = "font-family: MS UI Gothic; font-size: 10pt; font-weight: bold; text-align: left; ve" &
    "rtical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV利用者情報.Text = Nothing
        Me.txtV利用者情報.Top = 0.0!
        Me.txtV利用者情報.Width = 7.076772!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.1771654!
        Me.Shape5.Left = 0.001968504!
        Me.Shape5.LineWeight = 0.0!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0.0!
        Me.Shape5.Width = 7.074803!
        '
        '利用者GroupFooter
        '
        Me.利用者GroupFooter.Height = 0.1771654!
        Me.利用者GroupFooter.Name = "利用者GroupFooter"
        '
        'rpt_sレポート一覧表
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.080709!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.列名GroupHeader)
        Me.Sections.Add(Me.利用者GroupHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.利用者GroupFooter)
        Me.Sections.Add(Me.列名GroupFooter)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; co" &
            "lor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.picV内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV記録日時, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicV掲載, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH掲載, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV利用者情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents picV内容 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents txtV記録日時 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV分類 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV報告者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape記録日時 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape分類 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents 列名GroupHeader As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents txtH記録日時 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH分類 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH報告者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents 列名GroupFooter As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents 利用者GroupHeader As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents 利用者GroupFooter As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents txtV利用者情報 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape掲載 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtH掲載 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents PicV掲載 As GrapeCity.ActiveReports.SectionReportModel.Picture

End Class
