<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt送迎管理表_メモ
    Inherits GrapeCity.ActiveReports.SectionReport

    'リソースをクリーンアップする為に dispose をオーバーライドします
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 次のプロシージャは rpt送迎管理表_メモ 用で必要です

    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt送迎管理表_メモ))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt利用者名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txtメモ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linDetail送迎Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linDetail送迎Right = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txt入所区分 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt状況 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt送迎 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt時刻 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.linDetailメモLeft = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblCanRegister送迎情報 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeaderOnPage = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.lblメモ = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl利用者名 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblサブタイトル = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl時刻 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl送迎 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl状況 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl入所区分 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeader送迎Left = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeader送迎Right = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linHeaderメモLeft = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooterOnPage = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.txt利用者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtメモ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt入所区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt状況, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt送迎, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCanRegister送迎情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblメモ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl利用者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblサブタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl時刻, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl送迎, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl状況, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl入所区分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt利用者名, Me.Line11, Me.Line4, Me.txtメモ, Me.Line7, Me.Line1, Me.Line20, Me.linDetail送迎Left, Me.linDetail送迎Right, Me.txt入所区分, Me.txt状況, Me.txt送迎, Me.txt時刻, Me.linDetailメモLeft, Me.lblCanRegister送迎情報})
        Me.Detail.Height = 0.2675743!
        Me.Detail.Name = "Detail"
        '
        'txt利用者名
        '
        Me.txt利用者名.DataField = "表示用_利用者名"
        Me.txt利用者名.Height = 0.1982776!
        Me.txt利用者名.Left = 0.04094489!
        Me.txt利用者名.Name = "txt利用者名"
        Me.txt利用者名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; white" &
    "-space: inherit"
        Me.txt利用者名.Text = "!山田　太郎"
        Me.txt利用者名.Top = 0.04094489!
        Me.txt利用者名.Width = 1.532677!
        '
        'Line11
        '
        Me.Line11.AnchorBottom = True
        Me.Line11.Height = 0.2606299!
        Me.Line11.Left = 1.573622!
        Me.Line11.LineWeight = 1!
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
        Me.Line4.LineWeight = 1!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.2606299!
        Me.Line4.Width = 10.70866!
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 10.70866!
        Me.Line4.Y1 = 0.2606299!
        Me.Line4.Y2 = 0.2606299!
        '
        'txtメモ
        '
        Me.txtメモ.DataField = "表示用_送迎時メモ"
        Me.txtメモ.Height = 0.1968504!
        Me.txtメモ.Left = 4.111418!
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: top; white" &
    "-space: inherit"
        Me.txtメモ.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８abc"
        Me.txtメモ.Top = 0.04094489!
        Me.txtメモ.Width = 6.546064!
        '
        'Line7
        '
        Me.Line7.AnchorBottom = True
        Me.Line7.Height = 0.2606299!
        Me.Line7.Left = 0.0!
        Me.Line7.LineWeight = 1!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 0.0!
        Me.Line7.X2 = 0.0!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.2606299!
        '
        'Line1
        '
        Me.Line1.AnchorBottom = True
        Me.Line1.Height = 0.2606299!
        Me.Line1.Left = 10.70866!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 10.70866!
        Me.Line1.X2 = 10.70866!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.2606299!
        '
        'Line20
        '
        Me.Line20.AnchorBottom = True
        Me.Line20.Height = 0.2606299!
        Me.Line20.Left = 2.449213!
        Me.Line20.LineWeight = 1!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 2.449213!
        Me.Line20.X2 = 2.449213!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.2606299!
        '
        'linDetail送迎Left
        '
        Me.linDetail送迎Left.AnchorBottom = True
        Me.linDetail送迎Left.Height = 0.2606299!
        Me.linDetail送迎Left.Left = 2.920079!
        Me.linDetail送迎Left.LineWeight = 1!
        Me.linDetail送迎Left.Name = "linDetail送迎Left"
        Me.linDetail送迎Left.Top = 0.0!
        Me.linDetail送迎Left.Width = 0.0!
        Me.linDetail送迎Left.X1 = 2.920079!
        Me.linDetail送迎Left.X2 = 2.920079!
        Me.linDetail送迎Left.Y1 = 0.0!
        Me.linDetail送迎Left.Y2 = 0.2606299!
        '
        'linDetail送迎Right
        '
        Me.linDetail送迎Right.AnchorBottom = True
        Me.linDetail送迎Right.Height = 0.2606299!
        Me.linDetail送迎Right.Left = 3.429134!
        Me.linDetail送迎Right.LineWeight = 1!
        Me.linDetail送迎Right.Name = "linDetail送迎Right"
        Me.linDetail送迎Right.Top = 0.0!
        Me.linDetail送迎Right.Width = 0.0!
        Me.linDetail送迎Right.X1 = 3.429134!
        Me.linDetail送迎Right.X2 = 3.429134!
        Me.linDetail送迎Right.Y1 = 0.0!
        Me.linDetail送迎Right.Y2 = 0.2606299!
        '
        'txt入所区分
        '
        Me.txt入所区分.DataField = "表示用_入所区分"
        Me.txt入所区分.Height = 0.1982776!
        Me.txt入所区分.Left = 1.594095!
        Me.txt入所区分.Name = "txt入所区分"
        Me.txt入所区分.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; white" &
    "-space: inherit"
        Me.txt入所区分.Text = "!ショート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt入所区分.Top = 0.04094489!
        Me.txt入所区分.Width = 0.8244092!
        '
        'txt状況
        '
        Me.txt状況.DataField = "表示用_入退所状況"
        Me.txt状況.Height = 0.1982776!
        Me.txt状況.Left = 2.459449!
        Me.txt状況.Name = "txt状況"
        Me.txt状況.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; white" &
    "-space: inherit"
        Me.txt状況.Text = "!退所" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt状況.Top = 0.04094489!
        Me.txt状況.Width = 0.4389768!
        '
        'txt送迎
        '
        Me.txt送迎.DataField = "表示用_送迎加算有無"
        Me.txt送迎.Height = 0.1982776!
        Me.txt送迎.Left = 2.959449!
        Me.txt送迎.Name = "txt送迎"
        Me.txt送迎.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; white" &
    "-space: inherit"
        Me.txt送迎.Text = "!送"
        Me.txt送迎.Top = 0.04094489!
        Me.txt送迎.Width = 0.4389768!
        '
        'txt時刻
        '
        Me.txt時刻.DataField = "表示用_入退所時刻"
        Me.txt時刻.Height = 0.1982776!
        Me.txt時刻.Left = 3.449607!
        Me.txt時刻.Name = "txt時刻"
        Me.txt時刻.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: top; white" &
    "-space: inherit"
        Me.txt時刻.Text = "!19:00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt時刻.Top = 0.04094489!
        Me.txt時刻.Width = 0.5901575!
        '
        'linDetailメモLeft
        '
        Me.linDetailメモLeft.AnchorBottom = True
        Me.linDetailメモLeft.Height = 0.2606299!
        Me.linDetailメモLeft.Left = 4.070473!
        Me.linDetailメモLeft.LineWeight = 1!
        Me.linDetailメモLeft.Name = "linDetailメモLeft"
        Me.linDetailメモLeft.Top = 0.0!
        Me.linDetailメモLeft.Width = 0.0!
        Me.linDetailメモLeft.X1 = 4.070473!
        Me.linDetailメモLeft.X2 = 4.070473!
        Me.linDetailメモLeft.Y1 = 0.0!
        Me.linDetailメモLeft.Y2 = 0.2606299!
        '
        'lblCanRegister送迎情報
        '
        Me.lblCanRegister送迎情報.DataField = "CanRegister送迎情報"
        Me.lblCanRegister送迎情報.Height = 0.07874014!
        Me.lblCanRegister送迎情報.HyperLink = Nothing
        Me.lblCanRegister送迎情報.Left = 10.46063!
        Me.lblCanRegister送迎情報.Name = "lblCanRegister送迎情報"
        Me.lblCanRegister送迎情報.Style = "background-color: Blue"
        Me.lblCanRegister送迎情報.Text = ""
        Me.lblCanRegister送迎情報.Top = 0.09212599!
        Me.lblCanRegister送迎情報.Visible = False
        Me.lblCanRegister送迎情報.Width = 0.1968504!
        '
        'GroupHeaderOnPage
        '
        Me.GroupHeaderOnPage.CanShrink = True
        Me.GroupHeaderOnPage.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblメモ, Me.lbl利用者名, Me.Line2, Me.Line10, Me.Line3, Me.Line17, Me.Line6, Me.lblサブタイトル, Me.lbl時刻, Me.lbl送迎, Me.lbl状況, Me.lbl入所区分, Me.Line9, Me.linHeader送迎Left, Me.linHeader送迎Right, Me.linHeaderメモLeft})
        Me.GroupHeaderOnPage.Height = 0.5416666!
        Me.GroupHeaderOnPage.Name = "GroupHeaderOnPage"
        Me.GroupHeaderOnPage.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'lblメモ
        '
        Me.lblメモ.Height = 0.1947014!
        Me.lblメモ.HyperLink = Nothing
        Me.lblメモ.Left = 4.13189!
        Me.lblメモ.Name = "lblメモ"
        Me.lblメモ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lblメモ.Text = "送迎時のメモ"
        Me.lblメモ.Top = 0.2862205!
        Me.lblメモ.Width = 6.525594!
        '
        'lbl利用者名
        '
        Me.lbl利用者名.Height = 0.1947014!
        Me.lbl利用者名.HyperLink = Nothing
        Me.lbl利用者名.Left = 0.03070866!
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lbl利用者名.Text = "利用者名"
        Me.lbl利用者名.Top = 0.2862205!
        Me.lbl利用者名.Width = 1.542913!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5161419!
        Me.Line2.Width = 10.70866!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 10.70866!
        Me.Line2.Y1 = 0.5161419!
        Me.Line2.Y2 = 0.5161419!
        '
        'Line10
        '
        Me.Line10.Height = 0.2606301!
        Me.Line10.Left = 1.573622!
        Me.Line10.LineWeight = 1!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.2555118!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 1.573622!
        Me.Line10.X2 = 1.573622!
        Me.Line10.Y1 = 0.2555118!
        Me.Line10.Y2 = 0.5161419!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.2555118!
        Me.Line3.Width = 10.70866!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.70866!
        Me.Line3.Y1 = 0.2555118!
        Me.Line3.Y2 = 0.2555118!
        '
        'Line17
        '
        Me.Line17.Height = 0.26063!
        Me.Line17.Left = 10.70866!
        Me.Line17.LineWeight = 1!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.2555118!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 10.70866!
        Me.Line17.X2 = 10.70866!
        Me.Line17.Y1 = 0.2555118!
        Me.Line17.Y2 = 0.5161418!
        '
        'Line6
        '
        Me.Line6.Height = 0.2606298!
        Me.Line6.Left = 0.0!
        Me.Line6.LineWeight = 1!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.2555118!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 0.0!
        Me.Line6.Y1 = 0.2555118!
        Me.Line6.Y2 = 0.5161416!
        '
        'lblサブタイトル
        '
        Me.lblサブタイトル.Height = 0.1947014!
        Me.lblサブタイトル.HyperLink = Nothing
        Me.lblサブタイトル.Left = 0.03070866!
        Me.lblサブタイトル.Name = "lblサブタイトル"
        Me.lblサブタイトル.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
        Me.lblサブタイトル.Text = "送迎時のメモ"
        Me.lblサブタイトル.Top = 0.0503937!
        Me.lblサブタイトル.Width = 1.542913!
        '
        'lbl時刻
        '
        Me.lbl時刻.Height = 0.1947014!
        Me.lbl時刻.HyperLink = Nothing
        Me.lbl時刻.Left = 3.429134!
        Me.lbl時刻.Name = "lbl時刻"
        Me.lbl時刻.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lbl時刻.Text = "時刻"
        Me.lbl時刻.Top = 0.2862205!
        Me.lbl時刻.Width = 0.6413386!
        '
        'lbl送迎
        '
        Me.lbl送迎.Height = 0.1947014!
        Me.lbl送迎.HyperLink = Nothing
        Me.lbl送迎.Left = 2.92008!
        Me.lbl送迎.Name = "lbl送迎"
        Me.lbl送迎.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lbl送迎.Text = "送迎"
        Me.lbl送迎.Top = 0.2862205!
        Me.lbl送迎.Width = 0.509055!
        '
        'lbl状況
        '
        Me.lbl状況.Height = 0.1947014!
        Me.lbl状況.HyperLink = Nothing
        Me.lbl状況.Left = 2.449213!
        Me.lbl状況.Name = "lbl状況"
        Me.lbl状況.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lbl状況.Text = "状況"
        Me.lbl状況.Top = 0.2862205!
        Me.lbl状況.Width = 0.4708663!
        '
        'lbl入所区分
        '
        Me.lbl入所区分.Height = 0.1947014!
        Me.lbl入所区分.HyperLink = Nothing
        Me.lbl入所区分.Left = 1.604331!
        Me.lbl入所区分.Name = "lbl入所区分"
        Me.lbl入所区分.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: middle"
        Me.lbl入所区分.Text = "入所区分"
        Me.lbl入所区分.Top = 0.2862205!
        Me.lbl入所区分.Width = 0.8244097!
        '
        'Line9
        '
        Me.Line9.Height = 0.2606299!
        Me.Line9.Left = 2.449213!
        Me.Line9.LineWeight = 1!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.2555118!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 2.449213!
        Me.Line9.X2 = 2.449213!
        Me.Line9.Y1 = 0.2555118!
        Me.Line9.Y2 = 0.5161417!
        '
        'linHeader送迎Left
        '
        Me.linHeader送迎Left.Height = 0.2606299!
        Me.linHeader送迎Left.Left = 2.92008!
        Me.linHeader送迎Left.LineWeight = 1!
        Me.linHeader送迎Left.Name = "linHeader送迎Left"
        Me.linHeader送迎Left.Top = 0.2555118!
        Me.linHeader送迎Left.Width = 0.0!
        Me.linHeader送迎Left.X1 = 2.92008!
        Me.linHeader送迎Left.X2 = 2.92008!
        Me.linHeader送迎Left.Y1 = 0.2555118!
        Me.linHeader送迎Left.Y2 = 0.5161417!
        '
        'linHeader送迎Right
        '
        Me.linHeader送迎Right.Height = 0.2606299!
        Me.linHeader送迎Right.Left = 3.429134!
        Me.linHeader送迎Right.LineWeight = 1!
        Me.linHeader送迎Right.Name = "linHeader送迎Right"
        Me.linHeader送迎Right.Top = 0.2555118!
        Me.linHeader送迎Right.Width = 0.0!
        Me.linHeader送迎Right.X1 = 3.429134!
        Me.linHeader送迎Right.X2 = 3.429134!
        Me.linHeader送迎Right.Y1 = 0.2555118!
        Me.linHeader送迎Right.Y2 = 0.5161417!
        '
        'linHeaderメモLeft
        '
        Me.linHeaderメモLeft.Height = 0.2606299!
        Me.linHeaderメモLeft.Left = 4.070473!
        Me.linHeaderメモLeft.LineWeight = 1!
        Me.linHeaderメモLeft.Name = "linHeaderメモLeft"
        Me.linHeaderメモLeft.Top = 0.2555118!
        Me.linHeaderメモLeft.Width = 0.0!
        Me.linHeaderメモLeft.X1 = 4.070473!
        Me.linHeaderメモLeft.X2 = 4.070473!
        Me.linHeaderメモLeft.Y1 = 0.2555118!
        Me.linHeaderメモLeft.Y2 = 0.5161417!
        '
        'GroupFooterOnPage
        '
        Me.GroupFooterOnPage.Height = 0.0!
        Me.GroupFooterOnPage.Name = "GroupFooterOnPage"
        '
        'rpt送迎管理表_メモ
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.472441!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.74803!
        Me.Sections.Add(Me.GroupHeaderOnPage)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterOnPage)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" &
            "olor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt利用者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtメモ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt入所区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt状況, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt送迎, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCanRegister送迎情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblメモ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl利用者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblサブタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl送迎, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl状況, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl入所区分, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

End Sub
    Private WithEvents GroupHeaderOnPage As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooterOnPage As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents lblメモ As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl利用者名 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lblサブタイトル As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt利用者名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtメモ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lbl時刻 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl送迎 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl状況 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl入所区分 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linHeader送迎Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linHeader送迎Right As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linHeaderメモLeft As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linDetail送迎Left As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents linDetail送迎Right As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txt入所区分 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt状況 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt送迎 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt時刻 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents linDetailメモLeft As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lblCanRegister送迎情報 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
