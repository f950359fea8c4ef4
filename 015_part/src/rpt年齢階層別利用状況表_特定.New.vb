' Builds the header of a section report from an output-condition Hashtable and a statistics object
' passed to the constructor. New calls InitializeComponent first, so that the designer controls
' exist before any of them are written. It then sets the service caption, the two date captions
' and the office-name box, and finally keeps the statistics object in c統計情報. Each date is read
' with DateJp.CDate and formatted with FCLib's 和暦YMD.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports FCLib

Partial Public Class rpt年齢階層別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents TxtLowShien2_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowJiritsu_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLow_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowMan_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLow_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowJiritsu_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowShien2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowShien1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo5_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo4_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo3_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo2_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowKaigo1_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowWoman_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtLowMan_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line90 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line91 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line92 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line93 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line94 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line95 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line96 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line97 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line98 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line99 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line100 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line101 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line102 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line103 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line104 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line105 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line89 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtService As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Receives the statistics object from New. It is assigned only after all header text has been
    ''' set.
    ''' </summary>
    Dim c統計情報 As d統計情報印刷.C統計情報データ
    ''' <summary>
    ''' Unlike the WithEvents controls, this is a property. New writes its Text, so it must already
    ''' hold a TextBox when the date captions are filled.
    ''' </summary>
    Private Property TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Public Sub New(ByVal 出力条件 As Hashtable, ByVal 統計情報 As d統計情報印刷.C統計情報データ, ByVal 入所 As Boolean, ByVal 短期入所 As Boolean)

        InitializeComponent()
        ' The two checks are independent. If both flags are True, the second assignment overwrites
        ' the first and the ショートステイ caption shows. If neither is True, TxtService keeps whatever
        ' text it had before New.
        If 入所 Then
            TxtService.Text = "対象サービス：入居"
        End If
        If 短期入所 Then
            TxtService.Text = "対象サービス：ショートステイ"
        End If

        ' 基準日, 開始日 and 終了日 are each parsed from the Hashtable and compared as dates. If all three
        ' are equal, one date followed by 現在 is shown. In every other case, the 開始日～終了日 range goes
        ' in TxtHiduke and a 基準日 line goes in TxtPrintDate. The else branch below repeats that
        ' second case.
        If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("開始日"))) Then
            If DateJp.CDate(出力条件("基準日")).Equals(DateJp.CDate(出力条件("終了日"))) Then
                ' The single date is already in TxtHiduke, so the separate 基準日 caption is cleared.
                TxtPrintDate.Text = ""
                TxtHiduke.Text = FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False) & "　現在"
            Else
                TxtPrintDate.Text = "基準日：" & FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False)
                TxtHiduke.Text = FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" & FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)
            End If
        Else
            TxtPrintDate.Text = "基準日：" & FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False)
            TxtHiduke.Text = FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" & FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)
        End If

        Dim s() As String
        ' Get自社事業所名称 is called again for each test and for the assignment. A Nothing result leaves
        ' the box empty, and a name under 20 characters is shown unchanged.
        If Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        ElseIf Get自社事業所名称().Length < 20 Then
            TxtJigyosho.Text = Get自社事業所名称()
        Else
            ' MakeSentence receives the name with 20 and vbCrLf. ReDim Preserve then sizes the
            ' result to exactly indexes 0 to 2. This lets s(1) and s(2) be read even if fewer
            ' pieces came back, and any pieces past index 2 are dropped. s(0) is never displayed.
            s = MakeSentence(Get自社事業所名称(), 20, vbCrLf, False)
            ReDim Preserve s(2)
            TxtJigyosho.Text = s(1) & vbCrLf & s(2)
            ' The box grows by 40 percent to fit the two lines joined with vbCrLf. For example, a
            ' height of 0.25 becomes 0.35. The growth applies only in this branch, so short names
            ' keep the designer height.
            TxtJigyosho.Height = TxtJigyosho.Height * 1.4F
        End If

        c統計情報 = 統計情報
    End Sub
End Class
