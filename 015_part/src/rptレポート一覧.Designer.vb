Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports System.Drawing
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptレポート一覧
    Inherits FcReports.レポート_base

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptレポート一覧))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtT職種 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.sr_担当者会議 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.txtT報告者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV報告者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtT分類 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTキーワード = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV分類 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtVキーワード = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV職種 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape報告者 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape分類 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape分類V = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shapeキーワード = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape職種V = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtH記録日時 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH分類 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtH報告者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape職種 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtT掲載期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV掲載期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Shape掲載期間 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.PicV掲載_1つ目 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PicV掲載_2つ目 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.PicV掲載_3つ目 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.txtT入所 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtT記録期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtV入所 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ShapeT入所 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtV記録期間 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ShapeV入所 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ShapeT記録期間 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.ShapeV記録機関 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        CType(Me.txtT職種, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTキーワード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVキーワード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV職種, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT掲載期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV掲載期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicV掲載_1つ目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicV掲載_2つ目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicV掲載_3つ目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT入所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtT記録期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV入所, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtV記録期間, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtT職種, Me.sr_担当者会議, Me.txtT報告者, Me.txtV報告者, Me.txtT分類, Me.txtTキーワード, Me.txtV分類, Me.txtVキーワード, Me.txtV職種, Me.Shape報告者, Me.Shape5, Me.Shape分類, Me.Shape分類V, Me.Shapeキーワード, Me.Shape9, Me.Shape職種V, Me.txtH記録日時, Me.txtH分類, Me.txtH内容, Me.txtH報告者, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape職種, Me.txtT掲載期間, Me.txtV掲載期間, Me.Shape掲載期間, Me.Shape4, Me.PicV掲載_1つ目, Me.PicV掲載_2つ目, Me.PicV掲載_3つ目, Me.txtT入所, Me.txtT記録期間, Me.txtV入所, Me.ShapeT入所, Me.txtV記録期間, Me.ShapeV入所, Me.ShapeT記録期間, Me.ShapeV記録機関})
        Me.Detail.Height = 1.811024!
        Me.Detail.Name = "Detail"
        '
        'txtT職種
        '
        Me.txtT職種.Height = 0.2362205!
        Me.txtT職種.Left = 0.005905512!
        Me.txtT職種.Name = "txtT職種"
        Me.txtT職種.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT職種.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT職種.Text = "職　種"
        Me.txtT職種.Top = 0.9031496!
        Me.txtT職種.Width = 0.5511811!
        '
        'sr_担当者会議
        '
        Me.sr_担当者会議.CloseBorder = False
        Me.sr_担当者会議.Height = 0.2362205!
        Me.sr_担当者会議.Left = 0.001968505!
        Me.sr_担当者会議.Name = "sr_担当者会議"
        Me.sr_担当者会議.Report = Nothing
        Me.sr_担当者会議.ReportName = "sr_担当者会議"
        Me.sr_担当者会議.Top = 1.397638!
        Me.sr_担当者会議.Width = 7.082677!
        '
        'txtT報告者
        '
        Me.txtT報告者.Height = 0.2362205!
        Me.txtT報告者.Left = 2.486221!
        Me.txtT報告者.Name = "txtT報告者"
        Me.txtT報告者.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT報告者.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT報告者.Text = "報告者"
        Me.txtT報告者.Top = 0.4307086!
        Me.txtT報告者.Width = 0.5511811!
        '
        'txtV報告者
        '
        Me.txtV報告者.Height = 0.2362205!
        Me.txtV報告者.Left = 3.037402!
        Me.txtV報告者.Name = "txtV報告者"
        Me.txtV報告者.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV報告者.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV報告者.Text = Nothing
        Me.txtV報告者.Top = 0.4307086!
        Me.txtV報告者.Width = 0.984252!
        '
        'txtT分類
        '
        Me.txtT分類.Height = 0.2362205!
        Me.txtT分類.Left = 0.005905512!
        Me.txtT分類.Name = "txtT分類"
        Me.txtT分類.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT分類.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT分類.Text = "分　類"
        Me.txtT分類.Top = 0.6669291!
        Me.txtT分類.Width = 0.5511811!
        '
        'txtTキーワード
        '
        Me.txtTキーワード.Height = 0.2362205!
        Me.txtTキーワード.Left = 4.021654!
        Me.txtTキーワード.Name = "txtTキーワード"
        Me.txtTキーワード.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtTキーワード.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtTキーワード.Text = "キーワード"
        Me.txtTキーワード.Top = 0.4307086!
        Me.txtTキーワード.Width = 0.6692914!
        '
        'txtV分類
        '
        Me.txtV分類.Height = 0.2362205!
        Me.txtV分類.Left = 0.5570866!
        Me.txtV分類.Name = "txtV分類"
        Me.txtV分類.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV分類.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV分類.Text = Nothing
        Me.txtV分類.Top = 0.6669291!
        Me.txtV分類.Width = 6.515748!
        '
        'txtVキーワード
        '
        Me.txtVキーワード.Height = 0.2362205!
        Me.txtVキーワード.Left = 4.690945!
        Me.txtVキーワード.Name = "txtVキーワード"
        Me.txtVキーワード.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtVキーワード.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtVキーワード.Text = "あいうえおかきくけこさしすせそなにぬねの"
        Me.txtVキーワード.Top = 0.4307086!
        Me.txtVキーワード.Width = 2.389764!
        '
        'txtV職種
        '
        Me.txtV職種.Height = 0.2362205!
        Me.txtV職種.Left = 0.5570866!
        Me.txtV職種.Name = "txtV職種"
        Me.txtV職種.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV職種.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV職種.Text = Nothing
        Me.txtV職種.Top = 0.9031496!
        Me.txtV職種.Width = 6.515748!
        '
        'Shape報告者
        '
        Me.Shape報告者.Height = 0.2362205!
        Me.Shape報告者.Left = 2.486221!
        Me.Shape報告者.LineWeight = 0!
        Me.Shape報告者.Name = "Shape報告者"
        Me.Shape報告者.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape報告者.Top = 0.4307086!
        Me.Shape報告者.Width = 0.5511811!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.2362205!
        Me.Shape5.Left = 3.037402!
        Me.Shape5.LineWeight = 0!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape5.Top = 0.4307086!
        Me.Shape5.Width = 0.984252!
        '
        'Shape分類
        '
        Me.Shape分類.Height = 0.2362205!
        Me.Shape分類.Left = 0.005905512!
        Me.Shape分類.LineWeight = 0!
        Me.Shape分類.Name = "Shape分類"
        Me.Shape分類.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape分類.Top = 0.6669291!
        Me.Shape分類.Width = 0.5511811!
        '
        'Shape分類V
        '
        Me.Shape分類V.Height = 0.2362205!
        Me.Shape分類V.Left = 0.5570866!
        Me.Shape分類V.LineWeight = 0!
        Me.Shape分類V.Name = "Shape分類V"
        Me.Shape分類V.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape分類V.Top = 0.6669291!
        Me.Shape分類V.Width = 6.523622!
        '
        'Shapeキーワード
        '
        Me.Shapeキーワード.Height = 0.2362205!
        Me.Shapeキーワード.Left = 4.021654!
        Me.Shapeキーワード.LineWeight = 0!
        Me.Shapeキーワード.Name = "Shapeキーワード"
        Me.Shapeキーワード.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shapeキーワード.Top = 0.4307086!
        Me.Shapeキーワード.Width = 0.6692914!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.2362205!
        Me.Shape9.Left = 4.690945!
        Me.Shape9.LineWeight = 0!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape9.Top = 0.4307086!
        Me.Shape9.Width = 2.389764!
        '
        'Shape職種V
        '
        Me.Shape職種V.Height = 0.2362205!
        Me.Shape職種V.Left = 0.5570866!
        Me.Shape職種V.LineWeight = 0!
        Me.Shape職種V.Name = "Shape職種V"
        Me.Shape職種V.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape職種V.Top = 0.9031496!
        Me.Shape職種V.Width = 6.523622!
        '
        'txtH記録日時
        '
        Me.txtH記録日時.Height = 0.2362205!
        Me.txtH記録日時.Left = 0.005905512!
        Me.txtH記録日時.Name = "txtH記録日時"
        Me.txtH記録日時.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH記録日時.Style = "background-color: Gainsboro; font-size: 9pt; text-align: center; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtH記録日時.Text = "記録日時"
        Me.txtH記録日時.Top = 1.140945!
        Me.txtH記録日時.Visible = False
        Me.txtH記録日時.Width = 1.574803!
        '
        'txtH分類
        '
        Me.txtH分類.Height = 0.2362205!
        Me.txtH分類.Left = 1.580709!
        Me.txtH分類.Name = "txtH分類"
        Me.txtH分類.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH分類.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowrap"
        Me.txtH分類.Text = "分　類"
        Me.txtH分類.Top = 1.140945!
        Me.txtH分類.Visible = False
        Me.txtH分類.Width = 1.062992!
        '
        'txtH内容
        '
        Me.txtH内容.Height = 0.2362205!
        Me.txtH内容.Left = 2.643701!
        Me.txtH内容.Name = "txtH内容"
        Me.txtH内容.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH内容.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowrap"
        Me.txtH内容.Text = "内　容"
        Me.txtH内容.Top = 1.140945!
        Me.txtH内容.Visible = False
        Me.txtH内容.Width = 3.464567!
        '
        'txtH報告者
        '
        Me.txtH報告者.Height = 0.2362205!
        Me.txtH報告者.Left = 6.108268!
        Me.txtH報告者.Name = "txtH報告者"
        Me.txtH報告者.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtH報告者.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle; white-space: nowrap"
        Me.txtH報告者.Text = "報告者"
        Me.txtH報告者.Top = 1.140945!
        Me.txtH報告者.Visible = False
        Me.txtH報告者.Width = 0.972441!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.2362205!
        Me.Shape11.Left = 0.005905512!
        Me.Shape11.LineWeight = 0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape11.Top = 1.140945!
        Me.Shape11.Visible = False
        Me.Shape11.Width = 1.574803!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.2362205!
        Me.Shape12.Left = 1.580709!
        Me.Shape12.LineWeight = 0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape12.Top = 1.140945!
        Me.Shape12.Visible = False
        Me.Shape12.Width = 1.062992!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.2362205!
        Me.Shape13.Left = 2.643701!
        Me.Shape13.LineWeight = 0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape13.Top = 1.140945!
        Me.Shape13.Visible = False
        Me.Shape13.Width = 3.464568!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.2362205!
        Me.Shape14.Left = 6.118505!
        Me.Shape14.LineWeight = 0!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape14.Top = 1.140945!
        Me.Shape14.Visible = False
        Me.Shape14.Width = 0.9704728!
        '
        'Shape職種
        '
        Me.Shape職種.Height = 0.2362205!
        Me.Shape職種.Left = 0.005905512!
        Me.Shape職種.LineWeight = 0!
        Me.Shape職種.Name = "Shape職種"
        Me.Shape職種.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape職種.Top = 0.9031496!
        Me.Shape職種.Width = 0.5511811!
        '
        'txtT掲載期間
        '
        Me.txtT掲載期間.Height = 0.2362205!
        Me.txtT掲載期間.Left = 0.005905512!
        Me.txtT掲載期間.Name = "txtT掲載期間"
        Me.txtT掲載期間.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT掲載期間.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT掲載期間.Text = "掲載期間"
        Me.txtT掲載期間.Top = 0.4307086!
        Me.txtT掲載期間.Width = 0.5511811!
        '
        'txtV掲載期間
        '
        Me.txtV掲載期間.Height = 0.2362205!
        Me.txtV掲載期間.Left = 0.5570866!
        Me.txtV掲載期間.Name = "txtV掲載期間"
        Me.txtV掲載期間.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV掲載期間.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV掲載期間.Text = "　　3日間、　　1週間、　　1カ月"
        Me.txtV掲載期間.Top = 0.4307086!
        Me.txtV掲載期間.Width = 1.929134!
        '
        'Shape掲載期間
        '
        Me.Shape掲載期間.Height = 0.2362205!
        Me.Shape掲載期間.Left = 0.005905512!
        Me.Shape掲載期間.LineWeight = 0!
        Me.Shape掲載期間.Name = "Shape掲載期間"
        Me.Shape掲載期間.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.Shape掲載期間.Top = 0.4307086!
        Me.Shape掲載期間.Width = 0.5511811!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.2362205!
        Me.Shape4.Left = 0.5570866!
        Me.Shape4.LineWeight = 0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape4.Top = 0.4307086!
        Me.Shape4.Width = 1.929134!
        '
        'PicV掲載_1つ目
        '
        Me.PicV掲載_1つ目.DataField = "掲載"
        Me.PicV掲載_1つ目.Height = 0.1968504!
        Me.PicV掲載_1つ目.HyperLink = Nothing
        Me.PicV掲載_1つ目.ImageData = Nothing
        Me.PicV掲載_1つ目.Left = 0.5826772!
        Me.PicV掲載_1つ目.Name = "PicV掲載_1つ目"
        Me.PicV掲載_1つ目.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PicV掲載_1つ目.Top = 0.4527559!
        Me.PicV掲載_1つ目.Width = 0.1968504!
        '
        'PicV掲載_2つ目
        '
        Me.PicV掲載_2つ目.DataField = "掲載"
        Me.PicV掲載_2つ目.Height = 0.1968504!
        Me.PicV掲載_2つ目.HyperLink = Nothing
        Me.PicV掲載_2つ目.ImageData = Nothing
        Me.PicV掲載_2つ目.Left = 1.187008!
        Me.PicV掲載_2つ目.Name = "PicV掲載_2つ目"
        Me.PicV掲載_2つ目.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PicV掲載_2つ目.Top = 0.4527559!
        Me.PicV掲載_2つ目.Width = 0.1968504!
        '
        'PicV掲載_3つ目
        '
        Me.PicV掲載_3つ目.DataField = "掲載"
        Me.PicV掲載_3つ目.Height = 0.1968504!
        Me.PicV掲載_3つ目.HyperLink = Nothing
        Me.PicV掲載_3つ目.ImageData = Nothing
        Me.PicV掲載_3つ目.Left = 1.803543!
        Me.PicV掲載_3つ目.Name = "PicV掲載_3つ目"
        Me.PicV掲載_3つ目.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.PicV掲載_3つ目.Top = 0.4527559!
        Me.PicV掲載_3つ目.Width = 0.1968504!
        '
        'txtT入所
        '
        Me.txtT入所.Height = 0.2362205!
        Me.txtT入所.Left = 0.005905512!
        Me.txtT入所.Name = "txtT入所"
        Me.txtT入所.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT入所.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT入所.Text = "入所施設"
        Me.txtT入所.Top = 0.1944882!
        Me.txtT入所.Width = 0.551181!
        '
        'txtT記録期間
        '
        Me.txtT記録期間.Height = 0.2362205!
        Me.txtT記録期間.Left = 3.543307!
        Me.txtT記録期間.Name = "txtT記録期間"
        Me.txtT記録期間.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtT記録期間.Style = "background-color: Gainsboro; font-size: 9pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtT記録期間.Text = "記録期間"
        Me.txtT記録期間.Top = 0.1944882!
        Me.txtT記録期間.Width = 0.551181!
        '
        'txtV入所
        '
        Me.txtV入所.Height = 0.2362205!
        Me.txtV入所.Left = 0.5570866!
        Me.txtV入所.Name = "txtV入所"
        Me.txtV入所.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV入所.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV入所.Text = Nothing
        Me.txtV入所.Top = 0.1944882!
        Me.txtV入所.Width = 2.986221!
        '
        'ShapeT入所
        '
        Me.ShapeT入所.Height = 0.2362205!
        Me.ShapeT入所.Left = 0.005905512!
        Me.ShapeT入所.LineWeight = 0!
        Me.ShapeT入所.Name = "ShapeT入所"
        Me.ShapeT入所.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.ShapeT入所.Top = 0.1944882!
        Me.ShapeT入所.Width = 0.551181!
        '
        'txtV記録期間
        '
        Me.txtV記録期間.Height = 0.2362205!
        Me.txtV記録期間.Left = 4.094488!
        Me.txtV記録期間.Name = "txtV記録期間"
        Me.txtV記録期間.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txtV記録期間.Style = "font-size: 8pt; vertical-align: middle; white-space: nowrap; ddo-char-set: 1"
        Me.txtV記録期間.Text = Nothing
        Me.txtV記録期間.Top = 0.1948819!
        Me.txtV記録期間.Width = 2.986221!
        '
        'ShapeV入所
        '
        Me.ShapeV入所.Height = 0.2362205!
        Me.ShapeV入所.Left = 0.5570866!
        Me.ShapeV入所.LineWeight = 0!
        Me.ShapeV入所.Name = "ShapeV入所"
        Me.ShapeV入所.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.ShapeV入所.Top = 0.1944882!
        Me.ShapeV入所.Width = 2.986221!
        '
        'ShapeT記録期間
        '
        Me.ShapeT記録期間.Height = 0.2362205!
        Me.ShapeT記録期間.Left = 3.543307!
        Me.ShapeT記録期間.LineWeight = 0!
        Me.ShapeT記録期間.Name = "ShapeT記録期間"
        Me.ShapeT記録期間.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.ShapeT記録期間.Top = 0.1944882!
        Me.ShapeT記録期間.Width = 0.551181!
        '
        'ShapeV記録機関
        '
        Me.ShapeV記録機関.Height = 0.2362205!
        Me.ShapeV記録機関.Left = 4.094488!
        Me.ShapeV記録機関.LineWeight = 0!
        Me.ShapeV記録機関.Name = "ShapeV記録機関"
        Me.ShapeV記録機関.RoundingRadius = CType(9.999999!, GrapeCity.ActiveReports.Controls.CornersRadius)
        Me.ShapeV記録機関.Top = 0.1944882!
        Me.ShapeV記録機関.Width = 2.986221!
        '
        'rptレポート一覧
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086615!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtT職種, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTキーワード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVキーワード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV職種, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH記録日時, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH分類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH報告者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT掲載期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV掲載期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicV掲載_1つ目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicV掲載_2つ目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicV掲載_3つ目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT入所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtT記録期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV入所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtV記録期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents sr_担当者会議 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents txtT報告者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtT職種 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV報告者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtT分類 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtTキーワード As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV分類 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtVキーワード As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV職種 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape報告者 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape職種 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape分類 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape分類V As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shapeキーワード As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape職種V As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtH記録日時 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH分類 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtH報告者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtT掲載期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV掲載期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Shape掲載期間 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents PicV掲載_1つ目 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents PicV掲載_2つ目 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents PicV掲載_3つ目 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents txtT入所 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtT記録期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtV入所 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ShapeT入所 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents txtV記録期間 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ShapeV入所 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ShapeT記録期間 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents ShapeV記録機関 As GrapeCity.ActiveReports.SectionReportModel.Shape

End Class
