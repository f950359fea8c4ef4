''' <summary>
''' rpt_s施設利用管理_事業所日報_集計 の概要の説明です。
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_s施設利用管理_事業所日報_集計
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "ActiveReports デザイナで生成されたコード"

    ' メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    ' ActiveReports デザイナを使用して変更できます。
    ' コード エディタを使って変更しないでください。
    Private WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_s施設利用管理_事業所日報_集計))
        Me.Shape20 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape21 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape22 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape23 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape24 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape25 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Txtユニット名 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl在籍者男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入所者男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入院者男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl外泊者男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl短期入所者男 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl在籍者女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入所者女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入院者女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl外泊者女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl短期入所者女 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl在籍者計 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入所者計 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl入院者計 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl外泊者計 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Lbl短期入所者計 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape26 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape27 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape28 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape29 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape30 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape31 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Txt在籍者合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt入所者合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt入院者合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊者合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt短期入所者合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtユニット名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl在籍者男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入所者男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入院者男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl外泊者男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl短期入所者男, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl在籍者女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入所者女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入院者女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl外泊者女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl短期入所者女, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl在籍者計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入所者計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl入院者計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl外泊者計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lbl短期入所者計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt在籍者合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt入所者合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt入院者合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊者合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt短期入所者合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Shape20
        '
        Me.Shape20.Height = 0.25!
        Me.Shape20.Left = 0!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape20.Top = 0.3433071!
        Me.Shape20.Width = 1.520866!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.25!
        Me.Shape21.Left = 1.51063!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape21.Top = 0.3433071!
        Me.Shape21.Width = 0.9267715!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.25!
        Me.Shape22.Left = 2.427166!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape22.Top = 0.3433071!
        Me.Shape22.Width = 0.9267715!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.25!
        Me.Shape23.Left = 3.343701!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape23.Top = 0.3433071!
        Me.Shape23.Width = 0.9267715!
        '
        'Shape24
        '
        Me.Shape24.Height = 0.25!
        Me.Shape24.Left = 4.260237!
        Me.Shape24.Name = "Shape24"
        Me.Shape24.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape24.Top = 0.3433071!
        Me.Shape24.Width = 0.9267715!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.25!
        Me.Shape25.Left = 5.176772!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape25.Top = 0.3433071!
        Me.Shape25.Width = 0.9267715!
        '
        'Label5
        '
        Me.Label5.Height = 0.2086614!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.520866!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: center; vertical-align: middle"
        Me.Label5.Text = "在籍総人数"
        Me.Label5.Top = 0.3661418!
        Me.Label5.Width = 0.9267718!
        '
        'Label13
        '
        Me.Label13.Height = 0.2086614!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.427166!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: center; vertical-align: middle"
        Me.Label13.Text = "入所者数"
        Me.Label13.Top = 0.3661418!
        Me.Label13.Width = 0.9267716!
        '
        'Label17
        '
        Me.Label17.Height = 0.2086614!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 3.364173!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "text-align: center; vertical-align: middle"
        Me.Label17.Text = "入院者数"
        Me.Label17.Top = 0.3661418!
        Me.Label17.Width = 0.9267712!
        '
        'Label20
        '
        Me.Label20.Height = 0.2086614!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 4.270473!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "text-align: center; vertical-align: middle"
        Me.Label20.Text = "外泊者数"
        Me.Label20.Top = 0.3661418!
        Me.Label20.Width = 0.9267716!
        '
        'Label25
        '
        Me.Label25.Height = 0.2086614!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 5.176772!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "text-align: center; vertical-align: middle"
        Me.Label25.Text = "短期入所者数"
        Me.Label25.Top = 0.3661418!
        Me.Label25.Width = 0.9267716!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape1, Me.Shape2, Me.Shape3, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape15, Me.Shape16, Me.Shape17, Me.Shape18, Me.Shape19, Me.Txtユニット名, Me.Label1, Me.Label2, Me.Lbl在籍者男, Me.Label4, Me.Lbl入所者男, Me.Label6, Me.Lbl入院者男, Me.Label8, Me.Lbl外泊者男, Me.Label10, Me.Lbl短期入所者男, Me.Label12, Me.Lbl在籍者女, Me.Label7, Me.Lbl入所者女, Me.Label11, Me.Lbl入院者女, Me.Label14, Me.Lbl外泊者女, Me.Label16, Me.Lbl短期入所者女, Me.Label18, Me.Label3, Me.Lbl在籍者計, Me.Label21, Me.Lbl入所者計, Me.Label23, Me.Lbl入院者計, Me.Label24, Me.Lbl外泊者計, Me.Label26, Me.Lbl短期入所者計, Me.Label28})
        Me.Detail.Height = 0.7295276!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Shape1
        '
        Me.Shape1.Height = 0.4897638!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0!
        Me.Shape1.Width = 1.26063!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.25!
        Me.Shape2.Left = 1.51063!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0!
        Me.Shape2.Width = 0.9267718!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.25!
        Me.Shape3.Left = 2.427166!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0!
        Me.Shape3.Width = 0.9267715!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.25!
        Me.Shape4.Left = 3.343701!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0!
        Me.Shape4.Width = 0.9267715!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.25!
        Me.Shape5.Left = 4.260237!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 0!
        Me.Shape5.Width = 0.9267715!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.25!
        Me.Shape6.Left = 5.176772!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 0!
        Me.Shape6.Width = 0.9267715!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.25!
        Me.Shape7.Left = 1.51063!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 0.2397638!
        Me.Shape7.Width = 0.9267718!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.25!
        Me.Shape8.Left = 2.427166!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 0.2397638!
        Me.Shape8.Width = 0.9267715!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.25!
        Me.Shape9.Left = 3.343701!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 0.2397638!
        Me.Shape9.Width = 0.9267715!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.25!
        Me.Shape10.Left = 4.260237!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 0.2397638!
        Me.Shape10.Width = 0.9267715!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.25!
        Me.Shape11.Left = 5.176772!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.2397638!
        Me.Shape11.Width = 0.9267715!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.25!
        Me.Shape12.Left = 1.51063!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.4795276!
        Me.Shape12.Width = 0.9267718!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.25!
        Me.Shape13.Left = 2.427165!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.4795276!
        Me.Shape13.Width = 0.9267715!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.25!
        Me.Shape14.Left = 3.343701!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0.4795276!
        Me.Shape14.Width = 0.9267715!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.25!
        Me.Shape15.Left = 4.260237!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape15.Top = 0.4795276!
        Me.Shape15.Width = 0.9267715!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.25!
        Me.Shape16.Left = 5.176772!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 0.4795276!
        Me.Shape16.Width = 0.9267715!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.25!
        Me.Shape17.Left = 1.250394!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 0!
        Me.Shape17.Width = 0.2704725!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.25!
        Me.Shape18.Left = 1.250394!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 0.2397638!
        Me.Shape18.Width = 0.2704726!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.25!
        Me.Shape19.Left = 0!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 0.4795276!
        Me.Shape19.Width = 1.520866!
        '
        'Txtユニット名
        '
        Me.Txtユニット名.DataField = "ユニット名"
        Me.Txtユニット名.Height = 0.5!
        Me.Txtユニット名.Left = 0!
        Me.Txtユニット名.Name = "Txtユニット名"
        Me.Txtユニット名.Text = "Txtユニット名"
        Me.Txtユニット名.Top = 0!
        Me.Txtユニット名.Width = 1.26063!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.250394!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "text-align: center; vertical-align: middle"
        Me.Label1.Text = "男"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.2602363!
        '
        'Label2
        '
        Me.Label2.Height = 0.25!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.250394!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "text-align: center; vertical-align: middle"
        Me.Label2.Text = "女"
        Me.Label2.Top = 0.25!
        Me.Label2.Width = 0.2602363!
        '
        'Lbl在籍者男
        '
        Me.Lbl在籍者男.DataField = "在籍者男"
        Me.Lbl在籍者男.Height = 0.2204724!
        Me.Lbl在籍者男.HyperLink = Nothing
        Me.Lbl在籍者男.Left = 1.51063!
        Me.Lbl在籍者男.Name = "Lbl在籍者男"
        Me.Lbl在籍者男.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl在籍者男.Text = "0"
        Me.Lbl在籍者男.Top = 0!
        Me.Lbl在籍者男.Width = 0.5417323!
        '
        'Label4
        '
        Me.Label4.Height = 0.2362205!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.062598!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label4.Text = "人"
        Me.Label4.Top = 0!
        Me.Label4.Width = 0.3645669!
        '
        'Lbl入所者男
        '
        Me.Lbl入所者男.DataField = "入所者男"
        Me.Lbl入所者男.Height = 0.2204724!
        Me.Lbl入所者男.HyperLink = Nothing
        Me.Lbl入所者男.Left = 2.427165!
        Me.Lbl入所者男.Name = "Lbl入所者男"
        Me.Lbl入所者男.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入所者男.Text = "0"
        Me.Lbl入所者男.Top = 0!
        Me.Lbl入所者男.Width = 0.5417323!
        '
        'Label6
        '
        Me.Label6.Height = 0.2362205!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.979135!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label6.Text = "人"
        Me.Label6.Top = 2.328306E-10!
        Me.Label6.Width = 0.3645669!
        '
        'Lbl入院者男
        '
        Me.Lbl入院者男.DataField = "入院者男"
        Me.Lbl入院者男.Height = 0.2204724!
        Me.Lbl入院者男.HyperLink = Nothing
        Me.Lbl入院者男.Left = 3.343701!
        Me.Lbl入院者男.Name = "Lbl入院者男"
        Me.Lbl入院者男.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入院者男.Text = "0"
        Me.Lbl入院者男.Top = 0!
        Me.Lbl入院者男.Width = 0.5417323!
        '
        'Label8
        '
        Me.Label8.Height = 0.2362205!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.895669!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label8.Text = "人"
        Me.Label8.Top = 0!
        Me.Label8.Width = 0.3645669!
        '
        'Lbl外泊者男
        '
        Me.Lbl外泊者男.DataField = "外泊者男"
        Me.Lbl外泊者男.Height = 0.2204724!
        Me.Lbl外泊者男.HyperLink = Nothing
        Me.Lbl外泊者男.Left = 4.25!
        Me.Lbl外泊者男.Name = "Lbl外泊者男"
        Me.Lbl外泊者男.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl外泊者男.Text = "0"
        Me.Lbl外泊者男.Top = 0!
        Me.Lbl外泊者男.Width = 0.5417323!
        '
        'Label10
        '
        Me.Label10.Height = 0.2362205!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.801969!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label10.Text = "人"
        Me.Label10.Top = 0!
        Me.Label10.Width = 0.3645669!
        '
        'Lbl短期入所者男
        '
        Me.Lbl短期入所者男.DataField = "短期入所者男"
        Me.Lbl短期入所者男.Height = 0.2204724!
        Me.Lbl短期入所者男.HyperLink = Nothing
        Me.Lbl短期入所者男.Left = 5.176772!
        Me.Lbl短期入所者男.Name = "Lbl短期入所者男"
        Me.Lbl短期入所者男.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl短期入所者男.Text = "0"
        Me.Lbl短期入所者男.Top = 0!
        Me.Lbl短期入所者男.Width = 0.5417323!
        '
        'Label12
        '
        Me.Label12.Height = 0.2362205!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 5.728741!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label12.Text = "人"
        Me.Label12.Top = 0!
        Me.Label12.Width = 0.3645669!
        '
        'Lbl在籍者女
        '
        Me.Lbl在籍者女.DataField = "在籍者女"
        Me.Lbl在籍者女.Height = 0.2204724!
        Me.Lbl在籍者女.HyperLink = Nothing
        Me.Lbl在籍者女.Left = 1.51063!
        Me.Lbl在籍者女.Name = "Lbl在籍者女"
        Me.Lbl在籍者女.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl在籍者女.Text = "0"
        Me.Lbl在籍者女.Top = 0.2464567!
        Me.Lbl在籍者女.Width = 0.5417323!
        '
        'Label7
        '
        Me.Label7.Height = 0.2362205!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.062598!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label7.Text = "人"
        Me.Label7.Top = 0.2464567!
        Me.Label7.Width = 0.3645669!
        '
        'Lbl入所者女
        '
        Me.Lbl入所者女.DataField = "入所者女"
        Me.Lbl入所者女.Height = 0.2204724!
        Me.Lbl入所者女.HyperLink = Nothing
        Me.Lbl入所者女.Left = 2.427165!
        Me.Lbl入所者女.Name = "Lbl入所者女"
        Me.Lbl入所者女.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入所者女.Text = "0"
        Me.Lbl入所者女.Top = 0.2464567!
        Me.Lbl入所者女.Width = 0.5417323!
        '
        'Label11
        '
        Me.Label11.Height = 0.2362205!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.979134!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label11.Text = "人"
        Me.Label11.Top = 0.2464567!
        Me.Label11.Width = 0.3645669!
        '
        'Lbl入院者女
        '
        Me.Lbl入院者女.DataField = "入院者女"
        Me.Lbl入院者女.Height = 0.2204724!
        Me.Lbl入院者女.HyperLink = Nothing
        Me.Lbl入院者女.Left = 3.343701!
        Me.Lbl入院者女.Name = "Lbl入院者女"
        Me.Lbl入院者女.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入院者女.Text = "0"
        Me.Lbl入院者女.Top = 0.2464567!
        Me.Lbl入院者女.Width = 0.5417323!
        '
        'Label14
        '
        Me.Label14.Height = 0.2362205!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 3.895669!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label14.Text = "人"
        Me.Label14.Top = 0.2464567!
        Me.Label14.Width = 0.3645669!
        '
        'Lbl外泊者女
        '
        Me.Lbl外泊者女.DataField = "外泊者女"
        Me.Lbl外泊者女.Height = 0.2204724!
        Me.Lbl外泊者女.HyperLink = Nothing
        Me.Lbl外泊者女.Left = 4.25!
        Me.Lbl外泊者女.Name = "Lbl外泊者女"
        Me.Lbl外泊者女.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl外泊者女.Text = "0"
        Me.Lbl外泊者女.Top = 0.2464567!
        Me.Lbl外泊者女.Width = 0.5417323!
        '
        'Label16
        '
        Me.Label16.Height = 0.2362205!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 4.801969!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label16.Text = "人"
        Me.Label16.Top = 0.2464567!
        Me.Label16.Width = 0.3645669!
        '
        'Lbl短期入所者女
        '
        Me.Lbl短期入所者女.DataField = "短期入所者女"
        Me.Lbl短期入所者女.Height = 0.2204724!
        Me.Lbl短期入所者女.HyperLink = Nothing
        Me.Lbl短期入所者女.Left = 5.176772!
        Me.Lbl短期入所者女.Name = "Lbl短期入所者女"
        Me.Lbl短期入所者女.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl短期入所者女.Text = "0"
        Me.Lbl短期入所者女.Top = 0.2464567!
        Me.Lbl短期入所者女.Width = 0.5417323!
        '
        'Label18
        '
        Me.Label18.Height = 0.2362205!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.72874!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label18.Text = "人"
        Me.Label18.Top = 0.2464567!
        Me.Label18.Width = 0.3645669!
        '
        'Label3
        '
        Me.Label3.Height = 0.2090551!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "text-align: center; vertical-align: middle"
        Me.Label3.Text = "計"
        Me.Label3.Top = 0.5000001!
        Me.Label3.Width = 1.520866!
        '
        'Lbl在籍者計
        '
        Me.Lbl在籍者計.DataField = "在籍者計"
        Me.Lbl在籍者計.Height = 0.2204724!
        Me.Lbl在籍者計.HyperLink = Nothing
        Me.Lbl在籍者計.Left = 1.51063!
        Me.Lbl在籍者計.Name = "Lbl在籍者計"
        Me.Lbl在籍者計.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl在籍者計.Text = "0"
        Me.Lbl在籍者計.Top = 0.4795276!
        Me.Lbl在籍者計.Width = 0.5417323!
        '
        'Label21
        '
        Me.Label21.Height = 0.2362205!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 2.062598!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label21.Text = "人"
        Me.Label21.Top = 0.4795276!
        Me.Label21.Width = 0.3645669!
        '
        'Lbl入所者計
        '
        Me.Lbl入所者計.DataField = "入所者計"
        Me.Lbl入所者計.Height = 0.2204724!
        Me.Lbl入所者計.HyperLink = Nothing
        Me.Lbl入所者計.Left = 2.427165!
        Me.Lbl入所者計.Name = "Lbl入所者計"
        Me.Lbl入所者計.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入所者計.Text = "0"
        Me.Lbl入所者計.Top = 0.4795276!
        Me.Lbl入所者計.Width = 0.5417323!
        '
        'Label23
        '
        Me.Label23.Height = 0.2362205!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.979134!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label23.Text = "人"
        Me.Label23.Top = 0.4795276!
        Me.Label23.Width = 0.3645669!
        '
        'Lbl入院者計
        '
        Me.Lbl入院者計.DataField = "入院者計"
        Me.Lbl入院者計.Height = 0.2204724!
        Me.Lbl入院者計.HyperLink = Nothing
        Me.Lbl入院者計.Left = 3.343701!
        Me.Lbl入院者計.Name = "Lbl入院者計"
        Me.Lbl入院者計.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl入院者計.Text = "0"
        Me.Lbl入院者計.Top = 0.4795276!
        Me.Lbl入院者計.Width = 0.5417323!
        '
        'Label24
        '
        Me.Label24.Height = 0.2362205!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 3.895669!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label24.Text = "人"
        Me.Label24.Top = 0.4795276!
        Me.Label24.Width = 0.3645669!
        '
        'Lbl外泊者計
        '
        Me.Lbl外泊者計.DataField = "外泊者計"
        Me.Lbl外泊者計.Height = 0.2204724!
        Me.Lbl外泊者計.HyperLink = Nothing
        Me.Lbl外泊者計.Left = 4.25!
        Me.Lbl外泊者計.Name = "Lbl外泊者計"
        Me.Lbl外泊者計.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl外泊者計.Text = "0"
        Me.Lbl外泊者計.Top = 0.4795276!
        Me.Lbl外泊者計.Width = 0.5417323!
        '
        'Label26
        '
        Me.Label26.Height = 0.2362205!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 4.801969!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label26.Text = "人"
        Me.Label26.Top = 0.4795276!
        Me.Label26.Width = 0.3645669!
        '
        'Lbl短期入所者計
        '
        Me.Lbl短期入所者計.DataField = "短期入所者計"
        Me.Lbl短期入所者計.Height = 0.2204724!
        Me.Lbl短期入所者計.HyperLink = Nothing
        Me.Lbl短期入所者計.Left = 5.176772!
        Me.Lbl短期入所者計.Name = "Lbl短期入所者計"
        Me.Lbl短期入所者計.Style = "text-align: right; vertical-align: bottom"
        Me.Lbl短期入所者計.Text = "0"
        Me.Lbl短期入所者計.Top = 0.4795276!
        Me.Lbl短期入所者計.Width = 0.5417323!
        '
        'Label28
        '
        Me.Label28.Height = 0.2362205!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 5.72874!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label28.Text = "人"
        Me.Label28.Top = 0.4795276!
        Me.Label28.Width = 0.3645669!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.25!
        Me.Shape26.Left = 0!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape26.Top = 0!
        Me.Shape26.Width = 1.520866!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.25!
        Me.Shape27.Left = 1.51063!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape27.Top = 0!
        Me.Shape27.Width = 0.9267715!
        '
        'Shape28
        '
        Me.Shape28.Height = 0.25!
        Me.Shape28.Left = 2.427166!
        Me.Shape28.Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape28.Top = 0!
        Me.Shape28.Width = 0.9267715!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.25!
        Me.Shape29.Left = 3.343701!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 0!
        Me.Shape29.Width = 0.9267715!
        '
        'Shape30
        '
        Me.Shape30.Height = 0.25!
        Me.Shape30.Left = 4.260237!
        Me.Shape30.Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape30.Top = 0!
        Me.Shape30.Width = 0.9267715!
        '
        'Shape31
        '
        Me.Shape31.Height = 0.25!
        Me.Shape31.Left = 5.176772!
        Me.Shape31.Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape31.Top = 0!
        Me.Shape31.Width = 0.9267715!
        '
        'Label9
        '
        Me.Label9.Height = 0.2090551!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.01023623!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "text-align: center; vertical-align: middle"
        Me.Label9.Text = "合　　計"
        Me.Label9.Top = 0.01220474!
        Me.Label9.Width = 1.51063!
        '
        'Label15
        '
        Me.Label15.Height = 0.2362205!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 2.062598!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label15.Text = "人"
        Me.Label15.Top = 0!
        Me.Label15.Width = 0.3645669!
        '
        'Label19
        '
        Me.Label19.Height = 0.2362205!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 2.979134!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label19.Text = "人"
        Me.Label19.Top = 2.328306E-10!
        Me.Label19.Width = 0.3645669!
        '
        'Label22
        '
        Me.Label22.Height = 0.2362205!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 3.895669!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label22.Text = "人"
        Me.Label22.Top = 0!
        Me.Label22.Width = 0.3645669!
        '
        'Label27
        '
        Me.Label27.Height = 0.2362205!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 4.801969!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label27.Text = "人"
        Me.Label27.Top = 0!
        Me.Label27.Width = 0.3645669!
        '
        'Label30
        '
        Me.Label30.Height = 0.2362205!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 5.728741!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: ＭＳ ゴシック; font-size: 6.75pt; text-align: right; vertical-align: bot" &
    "tom"
        Me.Label30.Text = "人"
        Me.Label30.Top = 0!
        Me.Label30.Width = 0.3645669!
        '
        'GroupHeader
        '
        Me.GroupHeader.CanGrow = False
        Me.GroupHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape24, Me.Shape25, Me.Label5, Me.Label13, Me.Label17, Me.Label20, Me.Label25, Me.Shape20, Me.Label29})
        Me.GroupHeader.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.All
        Me.GroupHeader.Height = 0.5933071!
        Me.GroupHeader.KeepTogether = True
        Me.GroupHeader.Name = "GroupHeader"
        '
        'Label29
        '
        Me.Label29.Height = 0.3433071!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 0!
        Me.Label29.LineSpacing = 3.0!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "text-align: left"
        Me.Label29.Text = "■利用者状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　□在籍者数"
        Me.Label29.Top = 0!
        Me.Label29.Width = 6.103544!
        '
        'GroupFooter
        '
        Me.GroupFooter.CanGrow = False
        Me.GroupFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape26, Me.Shape27, Me.Shape28, Me.Shape29, Me.Shape30, Me.Shape31, Me.Label19, Me.Label22, Me.Label27, Me.Label30, Me.Label9, Me.Txt在籍者合計, Me.Txt入所者合計, Me.Txt入院者合計, Me.Txt外泊者合計, Me.Txt短期入所者合計, Me.Label15})
        Me.GroupFooter.Height = 0.2833991!
        Me.GroupFooter.KeepTogether = True
        Me.GroupFooter.Name = "GroupFooter"
        '
        'Txt在籍者合計
        '
        Me.Txt在籍者合計.DataField = "在籍者計"
        Me.Txt在籍者合計.Height = 0.2204724!
        Me.Txt在籍者合計.Left = 1.51063!
        Me.Txt在籍者合計.Name = "Txt在籍者合計"
        Me.Txt在籍者合計.Style = "text-align: right; vertical-align: bottom"
        Me.Txt在籍者合計.SummaryGroup = "GroupHeader"
        Me.Txt在籍者合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Txt在籍者合計.Text = "0"
        Me.Txt在籍者合計.Top = 0!
        Me.Txt在籍者合計.Width = 0.5417323!
        '
        'Txt入所者合計
        '
        Me.Txt入所者合計.DataField = "入所者計"
        Me.Txt入所者合計.Height = 0.2204724!
        Me.Txt入所者合計.Left = 2.427166!
        Me.Txt入所者合計.Name = "Txt入所者合計"
        Me.Txt入所者合計.Style = "text-align: right; vertical-align: bottom"
        Me.Txt入所者合計.SummaryGroup = "GroupHeader"
        Me.Txt入所者合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Txt入所者合計.Text = "0"
        Me.Txt入所者合計.Top = 0!
        Me.Txt入所者合計.Width = 0.5417323!
        '
        'Txt入院者合計
        '
        Me.Txt入院者合計.DataField = "入院者計"
        Me.Txt入院者合計.Height = 0.2204724!
        Me.Txt入院者合計.Left = 3.343701!
        Me.Txt入院者合計.Name = "Txt入院者合計"
        Me.Txt入院者合計.Style = "text-align: right; vertical-align: bottom"
        Me.Txt入院者合計.SummaryGroup = "GroupHeader"
        Me.Txt入院者合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Txt入院者合計.Text = "0"
        Me.Txt入院者合計.Top = 0!
        Me.Txt入院者合計.Width = 0.5417323!
        '
        'Txt外泊者合計
        '
        Me.Txt外泊者合計.DataField = "外泊者計"
        Me.Txt外泊者合計.Height = 0.2204724!
        Me.Txt外泊者合計.Left = 4.25!
        Me.Txt外泊者合計.Name = "Txt外泊者合計"
        Me.Txt外泊者合計.Style = "text-align: right; vertical-align: bottom"
        Me.Txt外泊者合計.SummaryGroup = "GroupHeader"
        Me.Txt外泊者合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Txt外泊者合計.Text = "0"
        Me.Txt外泊者合計.Top = 0!
        Me.Txt外泊者合計.Width = 0.5417323!
        '
        'Txt短期入所者合計
        '
        Me.Txt短期入所者合計.DataField = "短期入所者計"
        Me.Txt短期入所者合計.Height = 0.2204724!
        Me.Txt短期入所者合計.Left = 5.176772!
        Me.Txt短期入所者合計.Name = "Txt短期入所者合計"
        Me.Txt短期入所者合計.Style = "text-align: right; vertical-align: bottom"
        Me.Txt短期入所者合計.SummaryGroup = "GroupHeader"
        Me.Txt短期入所者合計.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Txt短期入所者合計.Text = "0"
        Me.Txt短期入所者合計.Top = 0!
        Me.Txt短期入所者合計.Width = 0.5417323!
        '
        'rpt_s施設利用管理_事業所日報_集計
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.132875!
        Me.Sections.Add(Me.GroupHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt" &
            "; color: Black; font-family: ""ＭＳ ゴシック""; ddo-char-set: 162", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtユニット名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl在籍者男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入所者男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入院者男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl外泊者男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl短期入所者男, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl在籍者女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入所者女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入院者女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl外泊者女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl短期入所者女, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl在籍者計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入所者計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入院者計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl外泊者計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl短期入所者計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt在籍者合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt入所者合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt入院者合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt外泊者合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt短期入所者合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape4 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape5 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape6 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape7 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape8 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape9 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape10 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape11 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape12 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape13 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape14 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape15 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape16 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape17 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape18 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape19 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txtユニット名 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Lbl在籍者男 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入所者男 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入院者男 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl外泊者男 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl短期入所者男 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl在籍者女 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入所者女 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入院者女 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl外泊者女 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl短期入所者女 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入院者計 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl在籍者計 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl入所者計 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl外泊者計 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Lbl短期入所者計 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape20 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape21 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape22 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape23 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape24 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape25 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape26 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape27 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape28 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape29 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape30 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Shape31 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Txt在籍者合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt入所者合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt入院者合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt外泊者合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt短期入所者合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
#End Region

End Class
