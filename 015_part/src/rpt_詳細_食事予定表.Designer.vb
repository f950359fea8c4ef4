<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_詳細_食事予定表
	Inherits GrapeCity.ActiveReports.SectionReport

    'ActiveReport はフォームあるいはクラスからの派生である場合
    'コンポーネントの一覧をクリーンアップするために dispose はオーバーライドされます。
    'このメソッドはデザイナーに必要です
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
		End If
		MyBase.Dispose(disposing)
	End Sub

    Private WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
	Private WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    '注 : 以下のプロシージャは DDActiveReports で必要です。DDActiveReports を使用して変更できます。
    'このプロシージャは DDActiveReports を使用して変更できます。
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_詳細_食事予定表))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.txt表示用_利用者名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_部屋 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_朝食食事内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_朝食主食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_朝食副食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_昼食食事内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_昼食主食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_昼食副食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_夕食食事内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_夕食主食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txt表示用_夕食副食形態 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.grhグループ = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.lblグループ = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtグループ = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.grfフロア_ユニット = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        CType(Me.txt表示用_利用者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_部屋, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_朝食食事内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_朝食主食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_朝食副食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_昼食食事内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_昼食主食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_昼食副食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_夕食食事内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_夕食主食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt表示用_夕食副食形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblグループ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtグループ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt表示用_利用者名, Me.txt表示用_部屋, Me.txt表示用_朝食食事内容, Me.txt表示用_朝食主食形態, Me.txt表示用_朝食副食形態, Me.txt表示用_昼食食事内容, Me.txt表示用_昼食主食形態, Me.txt表示用_昼食副食形態, Me.txt表示用_夕食食事内容, Me.txt表示用_夕食主食形態, Me.txt表示用_夕食副食形態})
        Me.Detail.Height = 0.3431923!
        Me.Detail.Name = "Detail"
        '
        'txt表示用_利用者名
        '
        Me.txt表示用_利用者名.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_利用者名.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_利用者名.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_利用者名.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_利用者名.CanGrow = False
        Me.txt表示用_利用者名.DataField = "表示用_利用者名"
        Me.txt表示用_利用者名.Height = 0.3543307!
        Me.txt表示用_利用者名.Left = 0.09763779!
        Me.txt表示用_利用者名.Name = "txt表示用_利用者名"
        Me.txt表示用_利用者名.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.txt表示用_利用者名.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_利用者名.Text = "あいうえおかきくけこ"
        Me.txt表示用_利用者名.Top = 0.0!
        Me.txt表示用_利用者名.Width = 1.245276!
        '
        'txt表示用_部屋
        '
        Me.txt表示用_部屋.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_部屋.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_部屋.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_部屋.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_部屋.CanGrow = False
        Me.txt表示用_部屋.DataField = "表示用_部屋"
        Me.txt表示用_部屋.Height = 0.3543307!
        Me.txt表示用_部屋.Left = 1.342913!
        Me.txt表示用_部屋.Name = "txt表示用_部屋"
        Me.txt表示用_部屋.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_部屋.Text = "301号室"
        Me.txt表示用_部屋.Top = 0.0!
        Me.txt表示用_部屋.Width = 0.7086614!
        '
        'txt表示用_朝食食事内容
        '
        Me.txt表示用_朝食食事内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食食事内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食食事内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食食事内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食食事内容.CanGrow = False
        Me.txt表示用_朝食食事内容.DataField = "表示用_朝食食事内容"
        Me.txt表示用_朝食食事内容.Height = 0.3543307!
        Me.txt表示用_朝食食事内容.Left = 2.051575!
        Me.txt表示用_朝食食事内容.Name = "txt表示用_朝食食事内容"
        Me.txt表示用_朝食食事内容.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_朝食食事内容.Text = "あいうえおかきくけこさしすせそたちつてと"
        Me.txt表示用_朝食食事内容.Top = 2.328306E-10!
        Me.txt表示用_朝食食事内容.Width = 0.9645669!
        '
        'txt表示用_朝食主食形態
        '
        Me.txt表示用_朝食主食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食主食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食主食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食主食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食主食形態.CanGrow = False
        Me.txt表示用_朝食主食形態.DataField = "表示用_朝食主食形態"
        Me.txt表示用_朝食主食形態.Height = 0.3543307!
        Me.txt表示用_朝食主食形態.Left = 3.016142!
        Me.txt表示用_朝食主食形態.Name = "txt表示用_朝食主食形態"
        Me.txt表示用_朝食主食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_朝食主食形態.Text = "お粥"
        Me.txt表示用_朝食主食形態.Top = 2.328306E-10!
        Me.txt表示用_朝食主食形態.Width = 0.9645669!
        '
        'txt表示用_朝食副食形態
        '
        Me.txt表示用_朝食副食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食副食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食副食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食副食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_朝食副食形態.CanGrow = False
        Me.txt表示用_朝食副食形態.DataField = "表示用_朝食副食形態"
        Me.txt表示用_朝食副食形態.Height = 0.3543307!
        Me.txt表示用_朝食副食形態.Left = 3.980709!
        Me.txt表示用_朝食副食形態.Name = "txt表示用_朝食副食形態"
        Me.txt表示用_朝食副食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_朝食副食形態.Text = "刻み"
        Me.txt表示用_朝食副食形態.Top = 2.328306E-10!
        Me.txt表示用_朝食副食形態.Width = 0.9645669!
        '
        'txt表示用_昼食食事内容
        '
        Me.txt表示用_昼食食事内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食食事内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食食事内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食食事内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食食事内容.CanGrow = False
        Me.txt表示用_昼食食事内容.DataField = "表示用_昼食食事内容"
        Me.txt表示用_昼食食事内容.Height = 0.3543307!
        Me.txt表示用_昼食食事内容.Left = 4.945276!
        Me.txt表示用_昼食食事内容.Name = "txt表示用_昼食食事内容"
        Me.txt表示用_昼食食事内容.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_昼食食事内容.Text = "治療食"
        Me.txt表示用_昼食食事内容.Top = 0.0!
        Me.txt表示用_昼食食事内容.Width = 0.9645669!
        '
        'txt表示用_昼食主食形態
        '
        Me.txt表示用_昼食主食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食主食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食主食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食主食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食主食形態.CanGrow = False
        Me.txt表示用_昼食主食形態.DataField = "表示用_昼食主食形態"
        Me.txt表示用_昼食主食形態.Height = 0.3543307!
        Me.txt表示用_昼食主食形態.Left = 5.909842!
        Me.txt表示用_昼食主食形態.Name = "txt表示用_昼食主食形態"
        Me.txt表示用_昼食主食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_昼食主食形態.Text = "お粥"
        Me.txt表示用_昼食主食形態.Top = 0.0!
        Me.txt表示用_昼食主食形態.Width = 0.9645669!
        '
        'txt表示用_昼食副食形態
        '
        Me.txt表示用_昼食副食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食副食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食副食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食副食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_昼食副食形態.CanGrow = False
        Me.txt表示用_昼食副食形態.DataField = "表示用_昼食副食形態"
        Me.txt表示用_昼食副食形態.Height = 0.3543307!
        Me.txt表示用_昼食副食形態.Left = 6.87441!
        Me.txt表示用_昼食副食形態.Name = "txt表示用_昼食副食形態"
        Me.txt表示用_昼食副食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_昼食副食形態.Text = "刻み"
        Me.txt表示用_昼食副食形態.Top = 0.0!
        Me.txt表示用_昼食副食形態.Width = 0.9645669!
        '
        'txt表示用_夕食食事内容
        '
        Me.txt表示用_夕食食事内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食食事内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食食事内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食食事内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食食事内容.CanGrow = False
        Me.txt表示用_夕食食事内容.DataField = "表示用_夕食食事内容"
        Me.txt表示用_夕食食事内容.Height = 0.3543307!
        Me.txt表示用_夕食食事内容.Left = 7.838976!
        Me.txt表示用_夕食食事内容.Name = "txt表示用_夕食食事内容"
        Me.txt表示用_夕食食事内容.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_夕食食事内容.Text = "治療食"
        Me.txt表示用_夕食食事内容.Top = 0.0!
        Me.txt表示用_夕食食事内容.Width = 0.9645669!
        '
        'txt表示用_夕食主食形態
        '
        Me.txt表示用_夕食主食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食主食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食主食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食主食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食主食形態.CanGrow = False
        Me.txt表示用_夕食主食形態.DataField = "表示用_夕食主食形態"
        Me.txt表示用_夕食主食形態.Height = 0.3543307!
        Me.txt表示用_夕食主食形態.Left = 8.803543!
        Me.txt表示用_夕食主食形態.Name = "txt表示用_夕食主食形態"
        Me.txt表示用_夕食主食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_夕食主食形態.Text = "お粥"
        Me.txt表示用_夕食主食形態.Top = 0.0!
        Me.txt表示用_夕食主食形態.Width = 0.9645669!
        '
        'txt表示用_夕食副食形態
        '
        Me.txt表示用_夕食副食形態.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食副食形態.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食副食形態.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食副食形態.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt表示用_夕食副食形態.CanGrow = False
        Me.txt表示用_夕食副食形態.DataField = "表示用_夕食副食形態"
        Me.txt表示用_夕食副食形態.Height = 0.3543307!
        Me.txt表示用_夕食副食形態.Left = 9.76811!
        Me.txt表示用_夕食副食形態.Name = "txt表示用_夕食副食形態"
        Me.txt表示用_夕食副食形態.Style = "font-family: ＭＳ ゴシック; font-size: 10pt; text-align: left; vertical-align: middle;" & _
            " ddo-char-set: 1"
        Me.txt表示用_夕食副食形態.Text = "刻み"
        Me.txt表示用_夕食副食形態.Top = 0.0!
        Me.txt表示用_夕食副食形態.Width = 0.9645669!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'grhグループ
        '
        Me.grhグループ.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblグループ, Me.txtグループ})
        Me.grhグループ.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.grhグループ.Height = 0.5580709!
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
        Me.lblグループ.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 9.75pt; te" & _
            "xt-align: left; vertical-align: middle"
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
        Me.txtグループ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-ali" & _
            "gn: middle"
        Me.txtグループ.Text = "ユニット1"
        Me.txtグループ.Top = 0.1602362!
        Me.txtグループ.Width = 0.8858271!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.CanGrow = False
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Label10, Me.Label3, Me.Label4, Me.Label6, Me.Label11, Me.Label12, Me.Label13, Me.Label16, Me.Label17, Me.Label18, Me.Label7, Me.Label20, Me.Label21})
        Me.GroupHeader2.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.GroupHeader2.Height = 0.4687173!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPageIncludeNoDetail
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.472441!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.09763779!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label5.Text = "利用者名"
        Me.Label5.Top = 0.003937008!
        Me.Label5.Width = 1.245276!
        '
        'Label10
        '
        Me.Label10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label10.Height = 0.472441!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.342913!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label10.Text = "部屋"
        Me.Label10.Top = 0.003937008!
        Me.Label10.Width = 0.7086614!
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.2377953!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.051575!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label3.Text = "食事内容"
        Me.Label3.Top = 0.2346457!
        Me.Label3.Width = 0.9645669!
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.2377953!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.016142!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label4.Text = "主食形態"
        Me.Label4.Top = 0.2346457!
        Me.Label4.Width = 0.9645669!
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.2377953!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.980709!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label6.Text = "副食形態"
        Me.Label6.Top = 0.2346457!
        Me.Label6.Width = 0.9645669!
        '
        'Label11
        '
        Me.Label11.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label11.Height = 0.2377953!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.945276!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label11.Text = "食事内容"
        Me.Label11.Top = 0.2346457!
        Me.Label11.Width = 0.9645669!
        '
        'Label12
        '
        Me.Label12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label12.Height = 0.2377953!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 5.909843!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label12.Text = "主食形態"
        Me.Label12.Top = 0.2346457!
        Me.Label12.Width = 0.9645669!
        '
        'Label13
        '
        Me.Label13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label13.Height = 0.2377953!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 6.87441!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label13.Text = "副食形態"
        Me.Label13.Top = 0.2346457!
        Me.Label13.Width = 0.9645669!
        '
        'Label16
        '
        Me.Label16.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label16.Height = 0.2377953!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 7.838977!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label16.Text = "食事内容"
        Me.Label16.Top = 0.2346457!
        Me.Label16.Width = 0.9645669!
        '
        'Label17
        '
        Me.Label17.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label17.Height = 0.2377953!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 8.803544!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label17.Text = "主食形態"
        Me.Label17.Top = 0.2346457!
        Me.Label17.Width = 0.9645669!
        '
        'Label18
        '
        Me.Label18.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label18.Height = 0.2377953!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 9.768111!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label18.Text = "副食形態"
        Me.Label18.Top = 0.2346457!
        Me.Label18.Width = 0.9645669!
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label7.Height = 0.2346457!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.051575!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label7.Text = "朝食"
        Me.Label7.Top = 0.003937008!
        Me.Label7.Width = 2.893701!
        '
        'Label20
        '
        Me.Label20.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label20.Height = 0.2346457!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 4.945276!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label20.Text = "昼食"
        Me.Label20.Top = 0.003937008!
        Me.Label20.Width = 2.893701!
        '
        'Label21
        '
        Me.Label21.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label21.Height = 0.2346457!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 7.838976!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "background-color: Gainsboro; font-family: ＭＳ ゴシック; font-size: 10pt; text-al" & _
            "ign: center; vertical-align: middle; ddo-char-set: 1"
        Me.Label21.Text = "夕食"
        Me.Label21.Top = 0.003937008!
        Me.Label21.Width = 2.893701!
        '
        'grfフロア_ユニット
        '
        Me.grfフロア_ユニット.Height = 0.3090551!
        Me.grfフロア_ユニット.KeepTogether = True
        Me.grfフロア_ユニット.Name = "grfフロア_ユニット"
        '
        'rpt_詳細_食事予定表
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" & _
            "; color: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt表示用_利用者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_部屋, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_朝食食事内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_朝食主食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_朝食副食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_昼食食事内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_昼食主食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_昼食副食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_夕食食事内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_夕食主食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt表示用_夕食副食形態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblグループ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtグループ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
	Private WithEvents grhグループ As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
	Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
	Private WithEvents grfフロア_ユニット As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
	Private WithEvents txt表示用_利用者名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents txt表示用_部屋 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents lblグループ As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents txtグループ As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
	Private WithEvents txt表示用_朝食食事内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_朝食主食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_朝食副食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_昼食食事内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_昼食主食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_昼食副食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_夕食食事内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_夕食主食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents txt表示用_夕食副食形態 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
