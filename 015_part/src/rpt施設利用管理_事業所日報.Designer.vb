<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt施設利用管理_事業所日報

    Inherits FcReports.レポート_base

    'レポートは、Dispose を上書きしてコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

        End If
        MyBase.Dispose(disposing)
    End Sub

    'プロジェクトの ActiveReports デザイナで必要です。
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt施設利用管理_事業所日報))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Lbl日勤帯湿度 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl日勤帯天気 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl夜勤帯天気 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl夜勤帯湿度 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl年月日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl祝日 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.sr集計 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr入所者_入所 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr入所者_SS = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr退所者_入所 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr退所者_SS = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr外出者 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr外拍開始 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr外拍戻り = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr外拍中 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.sr_全体的な特記事項 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_業務内容_出勤者 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_業務内容_一般業務 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_施設内の動き = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_園内治療 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_介護特記事項日勤 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_看護特記事項日勤 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_物品購入 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_日勤備考 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_夜勤引継ぎ事項 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_健康状態巡視状況 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.sr_夜勤備考 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        CType(Me.Lbl日勤帯湿度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl日勤帯天気, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl夜勤帯天気, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl夜勤帯湿度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl祝日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Lbl日勤帯湿度, Me.Lbl夜勤帯湿度, Me.Label11, Me.Label9, Me.Lbl日勤帯天気, Me.Shape9, Me.Shape10, Me.Shape12, Me.Shape13, Me.Lbl夜勤帯天気, Me.Shape4, Me.Shape1, Me.Shape2, Me.Label2, Me.Lbl年月日, Me.Lbl祝日, Me.Label4, Me.sr集計, Me.sr入所者_入所, Me.sr入所者_SS, Me.sr退所者_入所, Me.sr退所者_SS, Me.sr外出者, Me.sr外拍開始, Me.sr外拍戻り, Me.sr外拍中, Me.Label5, Me.Shape5, Me.Shape6, Me.Label6, Me.Label7, Me.Shape7, Me.Label8, Me.Shape8, Me.sr_全体的な特記事項, Me.sr_業務内容_出勤者, Me.sr_業務内容_一般業務, Me.sr_施設内の動き, Me.sr_園内治療, Me.sr_介護特記事項日勤, Me.sr_看護特記事項日勤, Me.sr_物品購入, Me.sr_日勤備考, Me.sr_夜勤引継ぎ事項, Me.sr_健康状態巡視状況, Me.sr_夜勤備考, Me.Shape11})
        Me.Detail.Height = 7.07063!
        Me.Detail.Name = "Detail"
        '
        'Lbl日勤帯湿度
        '
        Me.Lbl日勤帯湿度.Height = 0.2039371!
        Me.Lbl日勤帯湿度.HyperLink = Nothing
        Me.Lbl日勤帯湿度.Left = 5.955513!
        Me.Lbl日勤帯湿度.Name = "Lbl日勤帯湿度"
        Me.Lbl日勤帯湿度.Style = "text-align: center; vertical-align: middle"
        Me.Lbl日勤帯湿度.Text = "湿度"
        Me.Lbl日勤帯湿度.Top = 0.0212599!
        Me.Lbl日勤帯湿度.Width = 1.042126!
        '
        'Lbl日勤帯天気
        '
        Me.Lbl日勤帯天気.Height = 0.2039371!
        Me.Lbl日勤帯天気.HyperLink = Nothing
        Me.Lbl日勤帯天気.Left = 3.783464!
        Me.Lbl日勤帯天気.Name = "Lbl日勤帯天気"
        Me.Lbl日勤帯天気.Style = "text-align: center; vertical-align: middle"
        Me.Lbl日勤帯天気.Text = "天気"
        Me.Lbl日勤帯天気.Top = 0.0212599!
        Me.Lbl日勤帯天気.Width = 1.042126!
        '
        'Lbl夜勤帯天気
        '
        Me.Lbl夜勤帯天気.Height = 0.2039371!
        Me.Lbl夜勤帯天気.HyperLink = Nothing
        Me.Lbl夜勤帯天気.Left = 3.773228!
        Me.Lbl夜勤帯天気.Name = "Lbl夜勤帯天気"
        Me.Lbl夜勤帯天気.Style = "text-align: center; vertical-align: middle"
        Me.Lbl夜勤帯天気.Text = "天気"
        Me.Lbl夜勤帯天気.Top = 0.2716535!
        Me.Lbl夜勤帯天気.Width = 1.042126!
        '
        'Lbl夜勤帯湿度
        '
        Me.Lbl夜勤帯湿度.Height = 0.2039371!
        Me.Lbl夜勤帯湿度.HyperLink = Nothing
        Me.Lbl夜勤帯湿度.Left = 5.955512!
        Me.Lbl夜勤帯湿度.Name = "Lbl夜勤帯湿度"
        Me.Lbl夜勤帯湿度.Style = "text-align: center; vertical-align: middle"
        Me.Lbl夜勤帯湿度.Text = "湿度"
        Me.Lbl夜勤帯湿度.Top = 0.2716535!
        Me.Lbl夜勤帯湿度.Width = 1.042126!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.4952756!
        Me.Shape4.Left = 2.653543!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape4.Top = 0.000787409!
        Me.Shape4.Width = 0.4996064!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.4952757!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape1.Top = 0.000787409!
        Me.Shape1.Width = 0.4996063!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.4952756!
        Me.Shape2.Left = 0.4893701!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape2.Top = 0.000787409!
        Me.Shape2.Width = 2.164961!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "text-align: center"
        Me.Label2.Text = "日付"
        Me.Label2.Top = 0.1543307!
        Me.Label2.Width = 0.4996064!
        '
        'Lbl年月日
        '
        Me.Lbl年月日.CharacterSpacing = 2.0!
        Me.Lbl年月日.Height = 0.2!
        Me.Lbl年月日.HyperLink = Nothing
        Me.Lbl年月日.Left = 0.5633858!
        Me.Lbl年月日.Name = "Lbl年月日"
        Me.Lbl年月日.Style = "font-size: 9.75pt; ddo-char-set: 128"
        Me.Lbl年月日.Text = "平成00年00月00日"
        Me.Lbl年月日.Top = 0.0507874!
        Me.Lbl年月日.Width = 2.010237!
        '
        'Lbl祝日
        '
        Me.Lbl祝日.Height = 0.1480315!
        Me.Lbl祝日.HyperLink = Nothing
        Me.Lbl祝日.Left = 1.032284!
        Me.Lbl祝日.Name = "Lbl祝日"
        Me.Lbl祝日.Style = "font-size: 9pt; ddo-char-set: 128"
        Me.Lbl祝日.Text = ""
        Me.Lbl祝日.Top = 0.3031495!
        Me.Lbl祝日.Width = 1.541338!
        '
        'Label4
        '
        Me.Label4.Height = 0.1480315!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.5633858!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9pt; ddo-char-set: 128"
        Me.Label4.Text = "祝日"
        Me.Label4.Top = 0.3031495!
        Me.Label4.Width = 0.3748032!
        '
        'sr集計
        '
        Me.sr集計.CloseBorder = False
        Me.sr集計.Height = 0.1574803!
        Me.sr集計.Left = 0!
        Me.sr集計.Name = "sr集計"
        Me.sr集計.Report = Nothing
        Me.sr集計.ReportName = "sr集計"
        Me.sr集計.Top = 1.570079!
        Me.sr集計.Width = 7.007874!
        '
        'sr入所者_入所
        '
        Me.sr入所者_入所.CanShrink = False
        Me.sr入所者_入所.CloseBorder = False
        Me.sr入所者_入所.Height = 0.2362205!
        Me.sr入所者_入所.Left = 0!
        Me.sr入所者_入所.Name = "sr入所者_入所"
        Me.sr入所者_入所.Report = Nothing
        Me.sr入所者_入所.ReportName = "sr入所者_入所"
        Me.sr入所者_入所.Top = 1.835433!
        Me.sr入所者_入所.Width = 7.007874!
        '
        'sr入所者_SS
        '
        Me.sr入所者_SS.CanShrink = False
        Me.sr入所者_SS.CloseBorder = False
        Me.sr入所者_SS.Height = 0.2362205!
        Me.sr入所者_SS.Left = 0!
        Me.sr入所者_SS.Name = "sr入所者_SS"
        Me.sr入所者_SS.Report = Nothing
        Me.sr入所者_SS.ReportName = "sr入所者_SS"
        Me.sr入所者_SS.Top = 2.091339!
        Me.sr入所者_SS.Width = 7.007874!
        '
        'sr退所者_入所
        '
        Me.sr退所者_入所.CanShrink = False
        Me.sr退所者_入所.CloseBorder = False
        Me.sr退所者_入所.Height = 0.2362205!
        Me.sr退所者_入所.Left = 0!
        Me.sr退所者_入所.Name = "sr退所者_入所"
        Me.sr退所者_入所.Report = Nothing
        Me.sr退所者_入所.ReportName = "sr退所者_入所"
        Me.sr退所者_入所.Top = 2.347244!
        Me.sr退所者_入所.Width = 7.007874!
        '
        'sr退所者_SS
        '
        Me.sr退所者_SS.CanShrink = False
        Me.sr退所者_SS.CloseBorder = False
        Me.sr退所者_SS.Height = 0.2362205!
        Me.sr退所者_SS.Left = 0!
        Me.sr退所者_SS.Name = "sr退所者_SS"
        Me.sr退所者_SS.Report = Nothing
        Me.sr退所者_SS.ReportName = "sr退所者_SS"
        Me.sr退所者_SS.Top = 2.603149!
        Me.sr退所者_SS.Width = 7.007874!
        '
        'sr外出者
        '
        Me.sr外出者.CanShrink = False
        Me.sr外出者.CloseBorder = False
        Me.sr外出者.Height = 0.2362205!
        Me.sr外出者.Left = 0!
        Me.sr外出者.Name = "sr外出者"
        Me.sr外出者.Report = Nothing
        Me.sr外出者.ReportName = "sr外出者"
        Me.sr外出者.Top = 2.859055!
        Me.sr外出者.Width = 7.007874!
        '
        'sr外拍開始
        '
        Me.sr外拍開始.CanShrink = False
        Me.sr外拍開始.CloseBorder = False
        Me.sr外拍開始.Height = 0.2362205!
        Me.sr外拍開始.Left = 0!
        Me.sr外拍開始.Name = "sr外拍開始"
        Me.sr外拍開始.Report = Nothing
        Me.sr外拍開始.ReportName = "sr外拍開始"
        Me.sr外拍開始.Top = 3.114961!
        Me.sr外拍開始.Width = 7.007874!
        '
        'sr外拍戻り
        '
        Me.sr外拍戻り.CanShrink = False
        Me.sr外拍戻り.CloseBorder = False
        Me.sr外拍戻り.Height = 0.2362205!
        Me.sr外拍戻り.Left = 0!
        Me.sr外拍戻り.Name = "sr外拍戻り"
        Me.sr外拍戻り.Report = Nothing
        Me.sr外拍戻り.ReportName = "sr外拍戻り"
        Me.sr外拍戻り.Top = 3.370866!
        Me.sr外拍戻り.Width = 7.007874!
        '
        'sr外拍中
        '
        Me.sr外拍中.CanShrink = False
        Me.sr外拍中.CloseBorder = False
        Me.sr外拍中.Height = 0.2362205!
        Me.sr外拍中.Left = 0!
        Me.sr外拍中.Name = "sr外拍中"
        Me.sr外拍中.Report = Nothing
        Me.sr外拍中.ReportName = "sr外拍中"
        Me.sr外拍中.Top = 3.626772!
        Me.sr外拍中.Width = 7.007874!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.716929!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: center"
        Me.Label5.Text = "天気"
        Me.Label5.Top = 0.1535433!
        Me.Label5.Width = 0.3850398!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.25!
        Me.Shape5.Left = 3.142913!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape5.Top = 0.000787409!
        Me.Shape5.Width = 0.6346456!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.25!
        Me.Shape6.Left = 3.142913!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape6.Top = 0.2460629!
        Me.Shape6.Width = 0.6346456!
        '
        'Label6
        '
        Me.Label6.Height = 0.203937!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.21811!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: center; vertical-align: middle"
        Me.Label6.Text = "日勤帯"
        Me.Label6.Top = 0.0212599!
        Me.Label6.Width = 0.4996064!
        '
        'Label7
        '
        Me.Label7.Height = 0.203937!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.21811!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "text-align: center; vertical-align: middle"
        Me.Label7.Text = "夜勤帯"
        Me.Label7.Top = 0.2614173!
        Me.Label7.Width = 0.4996064!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.496063!
        Me.Shape7.Left = 4.835827!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape7.Top = 0!
        Me.Shape7.Width = 0.4996066!
        '
        'Label8
        '
        Me.Label8.Height = 0.1999999!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.846064!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "text-align: center"
        Me.Label8.Text = "湿度"
        Me.Label8.Top = 0.1535433!
        Me.Label8.Width = 0.4996066!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.25!
        Me.Shape8.Left = 5.335433!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape8.Top = 0!
        Me.Shape8.Width = 0.6346457!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.25!
        Me.Shape10.Left = 3.773228!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape10.Top = 0.0003937203!
        Me.Shape10.Width = 1.062598!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.25!
        Me.Shape11.Left = 3.773228!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape11.Top = 0.2456693!
        Me.Shape11.Width = 1.062598!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.25!
        Me.Shape12.Left = 5.970079!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape12.Top = 0!
        Me.Shape12.Width = 1.062598!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.25!
        Me.Shape13.Left = 5.970079!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape13.Top = 0.2456693!
        Me.Shape13.Width = 1.062598!
        '
        'Label9
        '
        Me.Label9.Height = 0.203937!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.390158!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "text-align: center; vertical-align: middle"
        Me.Label9.Text = "夜勤帯"
        Me.Label9.Top = 0.2614173!
        Me.Label9.Width = 0.4996066!
        '
        'Label11
        '
        Me.Label11.Height = 0.203937!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.390159!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "text-align: center; vertical-align: middle"
        Me.Label11.Text = "日勤帯"
        Me.Label11.Top = 0.0212599!
        Me.Label11.Width = 0.4996064!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.25!
        Me.Shape9.Left = 5.335436!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single), GrapeCity.ActiveReports.Controls.CornerRadiusRound.Absolute)
        Me.Shape9.Top = 0.2460629!
        Me.Shape9.Width = 0.6346457!
        '
        'sr_全体的な特記事項
        '
        Me.sr_全体的な特記事項.CanShrink = False
        Me.sr_全体的な特記事項.CloseBorder = False
        Me.sr_全体的な特記事項.Height = 0.2362205!
        Me.sr_全体的な特記事項.Left = 0!
        Me.sr_全体的な特記事項.Name = "sr_全体的な特記事項"
        Me.sr_全体的な特記事項.Report = Nothing
        Me.sr_全体的な特記事項.ReportName = "sr_全体的な特記事項"
        Me.sr_全体的な特記事項.Top = 0.6062992!
        Me.sr_全体的な特記事項.Width = 7.007875!
        '
        'sr_業務内容_出勤者
        '
        Me.sr_業務内容_出勤者.CanShrink = False
        Me.sr_業務内容_出勤者.CloseBorder = False
        Me.sr_業務内容_出勤者.Height = 0.2362205!
        Me.sr_業務内容_出勤者.Left = 0!
        Me.sr_業務内容_出勤者.Name = "sr_業務内容_出勤者"
        Me.sr_業務内容_出勤者.Report = Nothing
        Me.sr_業務内容_出勤者.ReportName = "sr_業務内容_出勤者"
        Me.sr_業務内容_出勤者.Top = 0.9606299!
        Me.sr_業務内容_出勤者.Width = 7.007875!
        '
        'sr_業務内容_一般業務
        '
        Me.sr_業務内容_一般業務.CanShrink = False
        Me.sr_業務内容_一般業務.CloseBorder = False
        Me.sr_業務内容_一般業務.Height = 0.2362205!
        Me.sr_業務内容_一般業務.Left = 0!
        Me.sr_業務内容_一般業務.Name = "sr_業務内容_一般業務"
        Me.sr_業務内容_一般業務.Report = Nothing
        Me.sr_業務内容_一般業務.ReportName = "sr_業務内容_一般業務 "
        Me.sr_業務内容_一般業務.Top = 1.215748!
        Me.sr_業務内容_一般業務.Width = 7.007875!
        '
        'sr_施設内の動き
        '
        Me.sr_施設内の動き.CanShrink = False
        Me.sr_施設内の動き.CloseBorder = False
        Me.sr_施設内の動き.Height = 0.2362205!
        Me.sr_施設内の動き.Left = 0!
        Me.sr_施設内の動き.Name = "sr_施設内の動き"
        Me.sr_施設内の動き.Report = Nothing
        Me.sr_施設内の動き.ReportName = "sr_施設内の動き "
        Me.sr_施設内の動き.Top = 4.000787!
        Me.sr_施設内の動き.Width = 7.007875!
        '
        'sr_園内治療
        '
        Me.sr_園内治療.CanShrink = False
        Me.sr_園内治療.CloseBorder = False
        Me.sr_園内治療.Height = 0.2362205!
        Me.sr_園内治療.Left = 0!
        Me.sr_園内治療.Name = "sr_園内治療"
        Me.sr_園内治療.Report = Nothing
        Me.sr_園内治療.ReportName = "sr_園内治療 "
        Me.sr_園内治療.Top = 4.355118!
        Me.sr_園内治療.Width = 7.007875!
        '
        'sr_介護特記事項日勤
        '
        Me.sr_介護特記事項日勤.CanShrink = False
        Me.sr_介護特記事項日勤.CloseBorder = False
        Me.sr_介護特記事項日勤.Height = 0.2362205!
        Me.sr_介護特記事項日勤.Left = 0!
        Me.sr_介護特記事項日勤.Name = "sr_介護特記事項日勤"
        Me.sr_介護特記事項日勤.Report = Nothing
        Me.sr_介護特記事項日勤.ReportName = "sr_介護特記事項日勤"
        Me.sr_介護特記事項日勤.Top = 4.709449!
        Me.sr_介護特記事項日勤.Width = 7.007875!
        '
        'sr_看護特記事項日勤
        '
        Me.sr_看護特記事項日勤.CanShrink = False
        Me.sr_看護特記事項日勤.CloseBorder = False
        Me.sr_看護特記事項日勤.Height = 0.2362205!
        Me.sr_看護特記事項日勤.Left = 0!
        Me.sr_看護特記事項日勤.Name = "sr_看護特記事項日勤"
        Me.sr_看護特記事項日勤.Report = Nothing
        Me.sr_看護特記事項日勤.ReportName = "sr_看護特記事項日勤"
        Me.sr_看護特記事項日勤.Top = 5.063779!
        Me.sr_看護特記事項日勤.Width = 7.007875!
        '
        'sr_物品購入
        '
        Me.sr_物品購入.CanShrink = False
        Me.sr_物品購入.CloseBorder = False
        Me.sr_物品購入.Height = 0.2362205!
        Me.sr_物品購入.Left = 0!
        Me.sr_物品購入.Name = "sr_物品購入"
        Me.sr_物品購入.Report = Nothing
        Me.sr_物品購入.ReportName = "sr_物品購入"
        Me.sr_物品購入.Top = 5.41811!
        Me.sr_物品購入.Width = 7.007875!
        '
        'sr_日勤備考
        '
        Me.sr_日勤備考.CanShrink = False
        Me.sr_日勤備考.CloseBorder = False
        Me.sr_日勤備考.Height = 0.2362205!
        Me.sr_日勤備考.Left = 0!
        Me.sr_日勤備考.Name = "sr_日勤備考"
        Me.sr_日勤備考.Report = Nothing
        Me.sr_日勤備考.ReportName = "sr_日勤備考"
        Me.sr_日勤備考.Top = 5.772441!
        Me.sr_日勤備考.Width = 7.007875!
        '
        'sr_夜勤引継ぎ事項
        '
        Me.sr_夜勤引継ぎ事項.CanShrink = False
        Me.sr_夜勤引継ぎ事項.CloseBorder = False
        Me.sr_夜勤引継ぎ事項.Height = 0.2362205!
        Me.sr_夜勤引継ぎ事項.Left = 0!
        Me.sr_夜勤引継ぎ事項.Name = "sr_夜勤引継ぎ事項"
        Me.sr_夜勤引継ぎ事項.Report = Nothing
        Me.sr_夜勤引継ぎ事項.ReportName = "sr_夜勤引継ぎ事項"
        Me.sr_夜勤引継ぎ事項.Top = 6.126771!
        Me.sr_夜勤引継ぎ事項.Width = 7.007875!
        '
        'sr_健康状態巡視状況
        '
        Me.sr_健康状態巡視状況.CanShrink = False
        Me.sr_健康状態巡視状況.CloseBorder = False
        Me.sr_健康状態巡視状況.Height = 0.2362205!
        Me.sr_健康状態巡視状況.Left = 0!
        Me.sr_健康状態巡視状況.Name = "sr_健康状態巡視状況"
        Me.sr_健康状態巡視状況.Report = Nothing
        Me.sr_健康状態巡視状況.ReportName = "sr_健康状態巡視状況"
        Me.sr_健康状態巡視状況.Top = 6.481102!
        Me.sr_健康状態巡視状況.Width = 7.007875!
        '
        'sr_夜勤備考
        '
        Me.sr_夜勤備考.CanShrink = False
        Me.sr_夜勤備考.CloseBorder = False
        Me.sr_夜勤備考.Height = 0.2362205!
        Me.sr_夜勤備考.Left = 0!
        Me.sr_夜勤備考.Name = "sr_夜勤備考"
        Me.sr_夜勤備考.Report = Nothing
        Me.sr_夜勤備考.ReportName = "sr_夜勤備考"
        Me.sr_夜勤備考.Top = 6.835433!
        Me.sr_夜勤備考.Width = 7.007875!
        '
        'rpt施設利用管理_事業所日報
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color" & _
                    ": Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("ddo-char-set: 162; font-size: 14pt; text-align: center; vertical-align: middle", "タイトル", "Normal"))
        CType(Me.Lbl日勤帯湿度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl日勤帯天気, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl夜勤帯天気, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl夜勤帯湿度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl祝日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Lbl年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl祝日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents sr集計 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr入所者_入所 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr入所者_SS As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr退所者_入所 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr退所者_SS As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr外出者 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr外拍開始 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr外拍戻り As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr外拍中 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Lbl日勤帯天気 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl夜勤帯天気 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl日勤帯湿度 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl夜勤帯湿度 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents sr_全体的な特記事項 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_業務内容_出勤者 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_業務内容_一般業務 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_施設内の動き As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_園内治療 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_介護特記事項日勤 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_看護特記事項日勤 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_物品購入 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_日勤備考 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_夜勤引継ぎ事項 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_健康状態巡視状況 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents sr_夜勤備考 As GrapeCity.ActiveReports.SectionReportModel.SubReport
End Class
