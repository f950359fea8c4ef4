<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt送迎管理表
    Inherits FcReports.AbstractRptFc標準フォーマット_横

    'ActiveReport がコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'レポート デザイナーで必要です。
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    'メモ: レポート デザイナーで修正するには、
    'このプロシージャを使用します。コード エディタを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt送迎管理表))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt棟 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt利用者名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linDetail送迎Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linDetail送迎Right = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linDetail同行者Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt部屋 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt入所区分 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt状況 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt送迎 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt時刻 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt送迎車 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt運転手 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt同行者 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txtベッド = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblCanRegister送迎情報 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeaderOnPage = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.lbl同行者 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl運転手 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl送迎車 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl時刻 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl送迎 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl状況 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl入所区分 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl部屋 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl棟 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl利用者名 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeader送迎Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeader送迎Right = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeader同行者Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblベッド = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooterOnPage = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.subメモ = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        CType(Me.txt棟, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt利用者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt部屋, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt入所区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt状況, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt送迎, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt送迎車, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt運転手, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt同行者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtベッド, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCanRegister送迎情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl同行者, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl運転手, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl送迎車, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl送迎, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl状況, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl入所区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl部屋, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl棟, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl利用者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblベッド, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt時刻, Me.txt状況, Me.txt入所区分, Me.txt棟, Me.txt利用者名, Me.Line11, Me.Line4, Me.Line7, Me.Line18, Me.Line19, Me.Line20, Me.linDetail送迎Left, Me.linDetail送迎Right, Me.Line23, Me.Line24, Me.linDetail同行者Left, Me.txt部屋, Me.txt送迎, Me.txt送迎車, Me.txt運転手, Me.txt同行者, Me.Line26, Me.txtベッド, Me.Line29, Me.lblCanRegister送迎情報})
        Me.Detail.Height = 0.2698708!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txt棟
        '
        Me.txt棟.DataField = "表示用_棟"
        Me.txt棟.Height = 0.1982776!
        Me.txt棟.Left = 1.604331!
        Me.txt棟.Name = "txt棟"
        Me.txt棟.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt棟.Text = "!本館" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt棟.Top = 0.04094489!
        Me.txt棟.Width = 0.4476378!
        '
        'txt利用者名
        '
        Me.txt利用者名.DataField = "表示用_利用者名"
        Me.txt利用者名.Height = 0.1984252!
        Me.txt利用者名.Left = 0.04094489!
        Me.txt利用者名.Name = "txt利用者名"
        Me.txt利用者名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt利用者名.Text = "!山田　太郎"
        Me.txt利用者名.Top = 0.04094488!
        Me.txt利用者名.Width = 1.532677!
        '
        'Line11
        '
        Me.Line11.AnchorBottom = True
        Me.Line11.Height = 0.2606299!
        Me.Line11.Left = 1.573622!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.0!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 1.573622!
        Me.Line11.X2 = 1.573622!
        Me.Line11.Y1 = 0.0!
        Me.Line11.Y2 = 0.2606299!
        '
        'Line4
        '
        Me.Line4.AnchorBottom = True
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.0!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.26063!
        Me.Line4.Width = 10.70866!
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 10.70866!
        Me.Line4.Y1 = 0.26063!
        Me.Line4.Y2 = 0.26063!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Height = 0.2606299!
        Me.Line7.Left = 0.0!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 0.0!
        Me.Line7.X2 = 0.0!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.2606299!
        '
        'Line18
        '
        Me.Line18.AnchorBottom = True
        Me.Line18.Height = 0.2606299!
        Me.Line18.Left = 2.051969!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 2.051969!
        Me.Line18.X2 = 2.051969!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.2606299!
        '
        'Line19
        '
        Me.Line19.AnchorBottom = True
        Me.Line19.Height = 0.2606299!
        Me.Line19.Left = 3.301575!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.0!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 3.301575!
        Me.Line19.X2 = 3.301575!
        Me.Line19.Y1 = 0.0!
        Me.Line19.Y2 = 0.2606299!
        '
        'Line20
        '
        Me.Line20.AnchorBottom = True
        Me.Line20.Height = 0.2606299!
        Me.Line20.Left = 4.422835!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 4.422835!
        Me.Line20.X2 = 4.422835!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.2606299!
        '
        'linDetail送迎Left
        '
        Me.linDetail送迎Left.AnchorBottom = True
        Me.linDetail送迎Left.Height = 0.2606299!
        Me.linDetail送迎Left.Left = 4.893701!
        Me.linDetail送迎Left.LineWeight = 1.0!
        Me.linDetail送迎Left.Name = "linDetail送迎Left"
        Me.linDetail送迎Left.Top = 0.0!
        Me.linDetail送迎Left.Width = 0.0!
        Me.linDetail送迎Left.X1 = 4.893701!
        Me.linDetail送迎Left.X2 = 4.893701!
        Me.linDetail送迎Left.Y1 = 0.0!
        Me.linDetail送迎Left.Y2 = 0.2606299!
        '
        'linDetail送迎Right
        '
        Me.linDetail送迎Right.AnchorBottom = True
        Me.linDetail送迎Right.Height = 0.2606299!
        Me.linDetail送迎Right.Left = 5.402756!
        Me.linDetail送迎Right.LineWeight = 1.0!
        Me.linDetail送迎Right.Name = "linDetail送迎Right"
        Me.linDetail送迎Right.Top = 0.0!
        Me.linDetail送迎Right.Width = 0.0!
        Me.linDetail送迎Right.X1 = 5.402756!
        Me.linDetail送迎Right.X2 = 5.402756!
        Me.linDetail送迎Right.Y1 = 0.0!
        Me.linDetail送迎Right.Y2 = 0.2606299!
        '
        'Line23
        '
        Me.Line23.AnchorBottom = True
        Me.Line23.Height = 0.2606299!
        Me.Line23.Left = 6.023623!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.0!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 6.023623!
        Me.Line23.X2 = 6.023623!
        Me.Line23.Y1 = 0.0!
        Me.Line23.Y2 = 0.2606299!
        '
        'Line24
        '
        Me.Line24.AnchorBottom = True
        Me.Line24.Height = 0.2606299!
        Me.Line24.Left = 7.225197!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.0!
        Me.Line24.Width = 0.0!
        Me.Line24.X1 = 7.225197!
        Me.Line24.X2 = 7.225197!
        Me.Line24.Y1 = 0.0!
        Me.Line24.Y2 = 0.2606299!
        '
        'linDetail同行者Left
        '
        Me.linDetail同行者Left.AnchorBottom = True
        Me.linDetail同行者Left.Height = 0.2606299!
        Me.linDetail同行者Left.Left = 8.444096!
        Me.linDetail同行者Left.LineWeight = 1.0!
        Me.linDetail同行者Left.Name = "linDetail同行者Left"
        Me.linDetail同行者Left.Top = 0.0!
        Me.linDetail同行者Left.Width = 0.0!
        Me.linDetail同行者Left.X1 = 8.444096!
        Me.linDetail同行者Left.X2 = 8.444096!
        Me.linDetail同行者Left.Y1 = 0.0!
        Me.linDetail同行者Left.Y2 = 0.2606299!
        '
        'txt部屋
        '
        Me.txt部屋.DataField = "表示用_部屋"
        Me.txt部屋.Height = 0.1982776!
        Me.txt部屋.Left = 2.082677!
        Me.txt部屋.Name = "txt部屋"
        Me.txt部屋.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt部屋.Text = "!301号室" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt部屋.Top = 0.04094489!
        Me.txt部屋.Width = 0.5728352!
        '
        'txt入所区分
        '
        Me.txt入所区分.DataField = "表示用_入所区分"
        Me.txt入所区分.Height = 0.1982776!
        Me.txt入所区分.Left = 3.332284!
        Me.txt入所区分.Name = "txt入所区分"
        Me.txt入所区分.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; " & _
    "white-space: inherit"
        Me.txt入所区分.Text = "!ショート（予）"
        Me.txt入所区分.Top = 0.04094489!
        Me.txt入所区分.Width = 1.074015!
        '
        'txt状況
        '
        Me.txt状況.DataField = "表示用_入退所状況"
        Me.txt状況.Height = 0.1982776!
        Me.txt状況.Left = 4.433071!
        Me.txt状況.Name = "txt状況"
        Me.txt状況.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; " & _
    "white-space: inherit"
        Me.txt状況.Text = "!退所" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt状況.Top = 0.04094489!
        Me.txt状況.Width = 0.4389768!
        '
        'txt送迎
        '
        Me.txt送迎.DataField = "表示用_送迎加算有無"
        Me.txt送迎.Height = 0.1982776!
        Me.txt送迎.Left = 4.933071!
        Me.txt送迎.Name = "txt送迎"
        Me.txt送迎.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; " & _
    "white-space: inherit"
        Me.txt送迎.Text = "!送"
        Me.txt送迎.Top = 0.04094489!
        Me.txt送迎.Width = 0.4389768!
        '
        'txt時刻
        '
        Me.txt時刻.DataField = "表示用_入退所時刻"
        Me.txt時刻.Height = 0.1982776!
        Me.txt時刻.Left = 5.423229!
        Me.txt時刻.Name = "txt時刻"
        Me.txt時刻.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; " & _
    "white-space: inherit"
        Me.txt時刻.Text = "!19:00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt時刻.Top = 0.04094489!
        Me.txt時刻.Width = 0.5901575!
        '
        'txt送迎車
        '
        Me.txt送迎車.DataField = "表示用_送迎車"
        Me.txt送迎車.Height = 0.1982776!
        Me.txt送迎車.Left = 6.057481!
        Me.txt送迎車.Name = "txt送迎車"
        Me.txt送迎車.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt送迎車.Text = "!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt送迎車.Top = 0.04094489!
        Me.txt送迎車.Width = 1.147244!
        '
        'txt運転手
        '
        Me.txt運転手.DataField = "表示用_運転手"
        Me.txt運転手.Height = 0.1982776!
        Me.txt運転手.Left = 7.255905!
        Me.txt運転手.Name = "txt運転手"
        Me.txt運転手.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt運転手.Text = "!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt運転手.Top = 0.04094489!
        Me.txt運転手.Width = 1.147244!
        '
        'txt同行者
        '
        Me.txt同行者.DataField = "表示用_同行者"
        Me.txt同行者.Height = 0.1982776!
        Me.txt同行者.Left = 8.496063!
        Me.txt同行者.Name = "txt同行者"
        Me.txt同行者.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txt同行者.Text = "!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt同行者.Top = 0.04094489!
        Me.txt同行者.Width = 2.212598!
        '
        'Line26
        '
        Me.Line26.AnchorBottom = True
        Me.Line26.Height = 0.2606299!
        Me.Line26.Left = 10.70866!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.0!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 10.70866!
        Me.Line26.X2 = 10.70866!
        Me.Line26.Y1 = 0.0!
        Me.Line26.Y2 = 0.2606299!
        '
        'txtベッド
        '
        Me.txtベッド.DataField = "表示用_ベッド"
        Me.txtベッド.Height = 0.1982776!
        Me.txtベッド.Left = 2.708268!
        Me.txtベッド.Name = "txtベッド"
        Me.txtベッド.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; wh" & _
    "ite-space: inherit"
        Me.txtベッド.Text = "!ベッド1"
        Me.txtベッド.Top = 0.04094489!
        Me.txtベッド.Width = 0.5728352!
        '
        'Line29
        '
        Me.Line29.AnchorBottom = True
        Me.Line29.Height = 0.2606299!
        Me.Line29.Left = 2.687795!
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.0!
        Me.Line29.Width = 0.0!
        Me.Line29.X1 = 2.687795!
        Me.Line29.X2 = 2.687795!
        Me.Line29.Y1 = 0.0!
        Me.Line29.Y2 = 0.2606299!
        '
        'lblCanRegister送迎情報
        '
        Me.lblCanRegister送迎情報.DataField = "CanRegister送迎情報"
        Me.lblCanRegister送迎情報.Height = 0.07874016!
        Me.lblCanRegister送迎情報.HyperLink = Nothing
        Me.lblCanRegister送迎情報.Left = 10.42992!
        Me.lblCanRegister送迎情報.Name = "lblCanRegister送迎情報"
        Me.lblCanRegister送迎情報.Style = "background-color: Blue"
        Me.lblCanRegister送迎情報.Text = ""
        Me.lblCanRegister送迎情報.Top = 0.1122047!
        Me.lblCanRegister送迎情報.Visible = False
        Me.lblCanRegister送迎情報.Width = 0.1968504!
        '
        'GroupHeaderOnPage
        '
        Me.GroupHeaderOnPage.CanShrink = True
        Me.GroupHeaderOnPage.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lbl同行者, Me.lbl運転手, Me.lbl送迎車, Me.lbl時刻, Me.lbl送迎, Me.lbl状況, Me.lbl入所区分, Me.lbl部屋, Me.lbl棟, Me.lbl利用者名, Me.Line2, Me.Line10, Me.Line3, Me.Line6, Me.Line5, Me.Line8, Me.Line9, Me.linHeader送迎Left, Me.linHeader送迎Right, Me.Line14, Me.Line15, Me.linHeader同行者Left, Me.Line17, Me.lblベッド, Me.Line28})
        Me.GroupHeaderOnPage.Height = 0.5317087!
        Me.GroupHeaderOnPage.Name = "GroupHeaderOnPage"
        Me.GroupHeaderOnPage.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'lbl同行者
        '
        Me.lbl同行者.Height = 0.1947014!
        Me.lbl同行者.HyperLink = Nothing
        Me.lbl同行者.Left = 8.496063!
        Me.lbl同行者.Name = "lbl同行者"
        Me.lbl同行者.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl同行者.Text = "同行者"
        Me.lbl同行者.Top = 0.2917323!
        Me.lbl同行者.Width = 2.171654!
        '
        'lbl運転手
        '
        Me.lbl運転手.Height = 0.1947014!
        Me.lbl運転手.HyperLink = Nothing
        Me.lbl運転手.Left = 7.262205!
        Me.lbl運転手.Name = "lbl運転手"
        Me.lbl運転手.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl運転手.Text = "運転手"
        Me.lbl運転手.Top = 0.2917323!
        Me.lbl運転手.Width = 1.147244!
        '
        'lbl送迎車
        '
        Me.lbl送迎車.Height = 0.1947014!
        Me.lbl送迎車.HyperLink = Nothing
        Me.lbl送迎車.Left = 6.053544!
        Me.lbl送迎車.Name = "lbl送迎車"
        Me.lbl送迎車.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl送迎車.Text = "送迎車"
        Me.lbl送迎車.Top = 0.2917323!
        Me.lbl送迎車.Width = 1.147244!
        '
        'lbl時刻
        '
        Me.lbl時刻.Height = 0.1947014!
        Me.lbl時刻.HyperLink = Nothing
        Me.lbl時刻.Left = 5.402756!
        Me.lbl時刻.Name = "lbl時刻"
        Me.lbl時刻.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl時刻.Text = "時刻"
        Me.lbl時刻.Top = 0.2917323!
        Me.lbl時刻.Width = 0.6413386!
        '
        'lbl送迎
        '
        Me.lbl送迎.Height = 0.1947014!
        Me.lbl送迎.HyperLink = Nothing
        Me.lbl送迎.Left = 4.893701!
        Me.lbl送迎.Name = "lbl送迎"
        Me.lbl送迎.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl送迎.Text = "送迎"
        Me.lbl送迎.Top = 0.2917323!
        Me.lbl送迎.Width = 0.5090549!
        '
        'lbl状況
        '
        Me.lbl状況.Height = 0.1947014!
        Me.lbl状況.HyperLink = Nothing
        Me.lbl状況.Left = 4.422835!
        Me.lbl状況.Name = "lbl状況"
        Me.lbl状況.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl状況.Text = "状況"
        Me.lbl状況.Top = 0.2917323!
        Me.lbl状況.Width = 0.4708662!
        '
        'lbl入所区分
        '
        Me.lbl入所区分.Height = 0.1947014!
        Me.lbl入所区分.HyperLink = Nothing
        Me.lbl入所区分.Left = 3.332284!
        Me.lbl入所区分.Name = "lbl入所区分"
        Me.lbl入所区分.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl入所区分.Text = "入所区分"
        Me.lbl入所区分.Top = 0.2917323!
        Me.lbl入所区分.Width = 1.074016!
        '
        'lbl部屋
        '
        Me.lbl部屋.Height = 0.1947014!
        Me.lbl部屋.HyperLink = Nothing
        Me.lbl部屋.Left = 2.082677!
        Me.lbl部屋.Name = "lbl部屋"
        Me.lbl部屋.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl部屋.Text = "部屋"
        Me.lbl部屋.Top = 0.2917323!
        Me.lbl部屋.Width = 0.5728352!
        '
        'lbl棟
        '
        Me.lbl棟.Height = 0.1947014!
        Me.lbl棟.HyperLink = Nothing
        Me.lbl棟.Left = 1.573622!
        Me.lbl棟.Name = "lbl棟"
        Me.lbl棟.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl棟.Text = "棟"
        Me.lbl棟.Top = 0.2917323!
        Me.lbl棟.Width = 0.4783463!
        '
        'lbl利用者名
        '
        Me.lbl利用者名.Height = 0.1947014!
        Me.lbl利用者名.HyperLink = Nothing
        Me.lbl利用者名.Left = 0.03070866!
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lbl利用者名.Text = "利用者名"
        Me.lbl利用者名.Top = 0.2917323!
        Me.lbl利用者名.Width = 1.542913!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5216535!
        Me.Line2.Width = 10.70866!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 10.70866!
        Me.Line2.Y1 = 0.5216535!
        Me.Line2.Y2 = 0.5216535!
        '
        'Line10
        '
        Me.Line10.Height = 0.2606299!
        Me.Line10.Left = 1.573622!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.2610236!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 1.573622!
        Me.Line10.X2 = 1.573622!
        Me.Line10.Y1 = 0.2610236!
        Me.Line10.Y2 = 0.5216535!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.2610236!
        Me.Line3.Width = 10.70866!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.70866!
        Me.Line3.Y1 = 0.2610236!
        Me.Line3.Y2 = 0.2610236!
        '
        'Line6
        '
        Me.Line6.Height = 0.2606298!
        Me.Line6.Left = 0.0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.2712599!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 0.0!
        Me.Line6.Y1 = 0.2712599!
        Me.Line6.Y2 = 0.5318897!
        '
        'Line5
        '
        Me.Line5.Height = 0.2606298!
        Me.Line5.Left = 2.051969!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.2610236!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 2.051969!
        Me.Line5.X2 = 2.051969!
        Me.Line5.Y1 = 0.2610236!
        Me.Line5.Y2 = 0.5216534!
        '
        'Line8
        '
        Me.Line8.Height = 0.2606298!
        Me.Line8.Left = 3.301575!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.2610236!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 3.301575!
        Me.Line8.X2 = 3.301575!
        Me.Line8.Y1 = 0.2610236!
        Me.Line8.Y2 = 0.5216534!
        '
        'Line9
        '
        Me.Line9.Height = 0.2606298!
        Me.Line9.Left = 4.422835!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.2610236!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 4.422835!
        Me.Line9.X2 = 4.422835!
        Me.Line9.Y1 = 0.2610236!
        Me.Line9.Y2 = 0.5216534!
        '
        'linHeader送迎Left
        '
        Me.linHeader送迎Left.Height = 0.2606298!
        Me.linHeader送迎Left.Left = 4.893701!
        Me.linHeader送迎Left.LineWeight = 1.0!
        Me.linHeader送迎Left.Name = "linHeader送迎Left"
        Me.linHeader送迎Left.Top = 0.2610236!
        Me.linHeader送迎Left.Width = 0.0!
        Me.linHeader送迎Left.X1 = 4.893701!
        Me.linHeader送迎Left.X2 = 4.893701!
        Me.linHeader送迎Left.Y1 = 0.2610236!
        Me.linHeader送迎Left.Y2 = 0.5216534!
        '
        'linHeader送迎Right
        '
        Me.linHeader送迎Right.Height = 0.2606299!
        Me.linHeader送迎Right.Left = 5.402756!
        Me.linHeader送迎Right.LineWeight = 1.0!
        Me.linHeader送迎Right.Name = "linHeader送迎Right"
        Me.linHeader送迎Right.Top = 0.2610236!
        Me.linHeader送迎Right.Width = 0.0!
        Me.linHeader送迎Right.X1 = 5.402756!
        Me.linHeader送迎Right.X2 = 5.402756!
        Me.linHeader送迎Right.Y1 = 0.2610236!
        Me.linHeader送迎Right.Y2 = 0.5216535!
        '
        'Line14
        '
        Me.Line14.Height = 0.2606299!
        Me.Line14.Left = 6.023623!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.2610236!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 6.023623!
        Me.Line14.X2 = 6.023623!
        Me.Line14.Y1 = 0.2610236!
        Me.Line14.Y2 = 0.5216535!
        '
        'Line15
        '
        Me.Line15.Height = 0.2606299!
        Me.Line15.Left = 7.225197!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.2610236!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 7.225197!
        Me.Line15.X2 = 7.225197!
        Me.Line15.Y1 = 0.2610236!
        Me.Line15.Y2 = 0.5216535!
        '
        'linHeader同行者Left
        '
        Me.linHeader同行者Left.Height = 0.2606299!
        Me.linHeader同行者Left.Left = 8.444096!
        Me.linHeader同行者Left.LineWeight = 1.0!
        Me.linHeader同行者Left.Name = "linHeader同行者Left"
        Me.linHeader同行者Left.Top = 0.2610236!
        Me.linHeader同行者Left.Width = 0.0!
        Me.linHeader同行者Left.X1 = 8.444096!
        Me.linHeader同行者Left.X2 = 8.444096!
        Me.linHeader同行者Left.Y1 = 0.2610236!
        Me.linHeader同行者Left.Y2 = 0.5216535!
        '
        'Line17
        '
        Me.Line17.Height = 0.2606298!
        Me.Line17.Left = 10.70866!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.2610236!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 10.70866!
        Me.Line17.X2 = 10.70866!
        Me.Line17.Y1 = 0.2610236!
        Me.Line17.Y2 = 0.5216534!
        '
        'lblベッド
        '
        Me.lblベッド.Height = 0.1947014!
        Me.lblベッド.HyperLink = Nothing
        Me.lblベッド.Left = 2.708268!
        Me.lblベッド.Name = "lblベッド"
        Me.lblベッド.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middl" & _
    "e"
        Me.lblベッド.Text = "ベッド"
        Me.lblベッド.Top = 0.2917323!
        Me.lblベッド.Width = 0.5728352!
        '
        'Line28
        '
        Me.Line28.Height = 0.2606298!
        Me.Line28.Left = 2.687795!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.2610237!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 2.687795!
        Me.Line28.X2 = 2.687795!
        Me.Line28.Y1 = 0.2610237!
        Me.Line28.Y2 = 0.5216535!
        '
        'GroupFooterOnPage
        '
        Me.GroupFooterOnPage.Height = 0.0!
        Me.GroupFooterOnPage.Name = "GroupFooterOnPage"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.CanShrink = True
        Me.ReportFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.subメモ})
        Me.ReportFooter.Height = 0.2604166!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
        '
        'subメモ
        '
        Me.subメモ.CloseBorder = False
        Me.subメモ.Height = 0.2397638!
        Me.subメモ.Left = 0.0!
        Me.subメモ.Name = "subメモ"
        Me.subメモ.Report = Nothing
        Me.subメモ.ReportName = "rpt送迎管理表_メモ"
        Me.subメモ.Top = 0.0!
        Me.subメモ.Width = 10.74803!
        '
        'rpt送迎管理表
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937007!
        Me.PageSettings.Margins.Right = 0.3937007!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.GroupHeaderOnPage)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterOnPage)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; col" & _
            "or: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt棟, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt部屋, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt入所区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt状況, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt送迎, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt送迎車, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt運転手, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt同行者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtベッド, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCanRegister送迎情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl同行者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl運転手, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl送迎車, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl送迎, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl状況, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl入所区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl部屋, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl棟, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl利用者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblベッド, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents GroupHeaderOnPage As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooterOnPage As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtスラッシュ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt最大ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt利用者名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl利用者名 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl棟 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linHeader送迎Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl部屋 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl入所区分 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl状況 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl送迎 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl時刻 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl送迎車 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl運転手 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl同行者 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents linHeader送迎Right As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linHeader同行者Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linDetail送迎Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linDetail送迎Right As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linDetail同行者Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt棟 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt部屋 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt入所区分 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt状況 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt送迎 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt時刻 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt送迎車 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt運転手 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt同行者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt対象日 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt作成者 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents lblレポートタイトル As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents subメモ As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Private WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtフッタ事業所名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtフッタ帳票名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtベッド As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents lblベッド As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lblCanRegister送迎情報 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
