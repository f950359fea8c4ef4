Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s栄養ケア_同意欄
    Inherits GrapeCity.ActiveReports.SectionReport

    'Windows フォーム デザイナで必要です。
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents txt交付日ヘッダ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt交付日内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt交付者署名欄ヘッダ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txt交付者署名欄内容 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents lbl交付者押印欄 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl利用者押印欄 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl交付欄文書 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl同意欄文書 As GrapeCity.ActiveReports.SectionReportModel.Label

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s栄養ケア_同意欄))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txt交付日ヘッダ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt交付日内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt交付者署名欄ヘッダ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txt交付者署名欄内容 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lbl交付者押印欄 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl利用者押印欄 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl交付欄文書 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbl同意欄文書 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.txt交付日ヘッダ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt交付日内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt交付者署名欄ヘッダ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt交付者署名欄内容, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl交付者押印欄, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl利用者押印欄, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl交付欄文書, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl同意欄文書, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txt交付日ヘッダ, Me.txt交付日内容, Me.txt交付者署名欄ヘッダ, Me.txt交付者署名欄内容, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.lbl交付者押印欄, Me.lbl利用者押印欄, Me.Label3, Me.lbl交付欄文書, Me.lbl同意欄文書})
        Me.Detail.Height = 1.822179!
        Me.Detail.Name = "Detail"
        '
        'txt交付日ヘッダ
        '
        Me.txt交付日ヘッダ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日ヘッダ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日ヘッダ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日ヘッダ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日ヘッダ.Height = 0.5893701!
        Me.txt交付日ヘッダ.Left = 0.01968504!
        Me.txt交付日ヘッダ.Name = "txt交付日ヘッダ"
        Me.txt交付日ヘッダ.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle"
        Me.txt交付日ヘッダ.Text = "交付日"
        Me.txt交付日ヘッダ.Top = 0.1968504!
        Me.txt交付日ヘッダ.Width = 1.377953!
        '
        'txt交付日内容
        '
        Me.txt交付日内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付日内容.Height = 0.5893701!
        Me.txt交付日内容.Left = 1.397638!
        Me.txt交付日内容.Name = "txt交付日内容"
        Me.txt交付日内容.Style = "text-align: left; vertical-align: middle"
        Me.txt交付日内容.Text = "　　　　　　年     月     日"
        Me.txt交付日内容.Top = 0.1968504!
        Me.txt交付日内容.Width = 2.047244!
        '
        'txt交付者署名欄ヘッダ
        '
        Me.txt交付者署名欄ヘッダ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄ヘッダ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄ヘッダ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄ヘッダ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄ヘッダ.Height = 0.9688978!
        Me.txt交付者署名欄ヘッダ.Left = 0.01968504!
        Me.txt交付者署名欄ヘッダ.Name = "txt交付者署名欄ヘッダ"
        Me.txt交付者署名欄ヘッダ.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle"
        Me.txt交付者署名欄ヘッダ.Text = "交付者署名欄"
        Me.txt交付者署名欄ヘッダ.Top = 0.7862206!
        Me.txt交付者署名欄ヘッダ.Width = 1.377953!
        '
        'txt交付者署名欄内容
        '
        Me.txt交付者署名欄内容.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄内容.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄内容.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄内容.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.txt交付者署名欄内容.Height = 0.9688978!
        Me.txt交付者署名欄内容.Left = 1.397638!
        Me.txt交付者署名欄内容.Name = "txt交付者署名欄内容"
        Me.txt交付者署名欄内容.Style = "text-align: left; vertical-align: middle"
        Me.txt交付者署名欄内容.Text = Nothing
        Me.txt交付者署名欄内容.Top = 0.7862206!
        Me.txt交付者署名欄内容.Width = 2.047244!
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Height = 0.5893701!
        Me.TextBox5.Left = 3.631496!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle"
        Me.TextBox5.Text = "同意日"
        Me.TextBox5.Top = 0.1968504!
        Me.TextBox5.Width = 1.377953!
        '
        'TextBox6
        '
        Me.TextBox6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Height = 0.58937!
        Me.TextBox6.Left = 5.009451!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "text-align: left; vertical-align: middle"
        Me.TextBox6.Text = "　　　　　　年     月     日"
        Me.TextBox6.Top = 0.1968505!
        Me.TextBox6.Width = 2.047244!
        '
        'TextBox7
        '
        Me.TextBox7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Height = 0.9688978!
        Me.TextBox7.Left = 3.631496!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "background-color: Gainsboro; text-align: center; vertical-align: middle"
        Me.TextBox7.Text = "利用者同意署名欄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（代筆者署名欄）"
        Me.TextBox7.Top = 0.7862206!
        Me.TextBox7.Width = 1.377953!
        '
        'TextBox8
        '
        Me.TextBox8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Height = 0.9688978!
        Me.TextBox8.Left = 5.009449!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "text-align: right; vertical-align: middle"
        Me.TextBox8.Text = Nothing
        Me.TextBox8.Top = 0.7862206!
        Me.TextBox8.Width = 2.047244!
        '
        'lbl交付者押印欄
        '
        Me.lbl交付者押印欄.Height = 0.1771654!
        Me.lbl交付者押印欄.HyperLink = Nothing
        Me.lbl交付者押印欄.Left = 3.046851!
        Me.lbl交付者押印欄.Name = "lbl交付者押印欄"
        Me.lbl交付者押印欄.Style = "text-align: center; vertical-align: middle"
        Me.lbl交付者押印欄.Text = "印"
        Me.lbl交付者押印欄.Top = 1.178347!
        Me.lbl交付者押印欄.Width = 0.1771654!
        '
        'lbl利用者押印欄
        '
        Me.lbl利用者押印欄.Height = 0.1771654!
        Me.lbl利用者押印欄.HyperLink = Nothing
        Me.lbl利用者押印欄.Left = 6.665355!
        Me.lbl利用者押印欄.Name = "lbl利用者押印欄"
        Me.lbl利用者押印欄.Style = "text-align: center; vertical-align: middle"
        Me.lbl利用者押印欄.Text = "印"
        Me.lbl利用者押印欄.Top = 1.029134!
        Me.lbl利用者押印欄.Width = 0.1771654!
        '
        'Label3
        '
        Me.Label3.Height = 0.3031497!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.009449!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "text-align: center; vertical-align: middle; white-space: nowrap"
        Me.Label3.Text = "（                         ）"
        Me.Label3.Top = 1.451969!
        Me.Label3.Width = 2.047245!
        '
        'lbl交付欄文書
        '
        Me.lbl交付欄文書.Height = 0.1968504!
        Me.lbl交付欄文書.HyperLink = Nothing
        Me.lbl交付欄文書.Left = 0.001968504!
        Me.lbl交付欄文書.Name = "lbl交付欄文書"
        Me.lbl交付欄文書.Style = ""
        Me.lbl交付欄文書.Text = "上記計画書の交付をし内容の説明をしました。"
        Me.lbl交付欄文書.Top = 0.0!
        Me.lbl交付欄文書.Width = 3.442914!
        '
        'lbl同意欄文書
        '
        Me.lbl同意欄文書.Height = 0.1968504!
        Me.lbl同意欄文書.HyperLink = Nothing
        Me.lbl同意欄文書.Left = 3.631496!
        Me.lbl同意欄文書.Name = "lbl同意欄文書"
        Me.lbl同意欄文書.Style = ""
        Me.lbl同意欄文書.Text = "上記計画書の説明を受け内容の同意をしました。"
        Me.lbl同意欄文書.Top = 0.0!
        Me.lbl同意欄文書.Width = 3.425198!
        '
        'rpt_s栄養ケア_同意欄
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.06693!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" &
            "; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txt交付日ヘッダ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt交付日内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt交付者署名欄ヘッダ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt交付者署名欄内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl交付者押印欄, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl利用者押印欄, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl交付欄文書, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl同意欄文書, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
