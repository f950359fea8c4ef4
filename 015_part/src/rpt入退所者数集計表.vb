' Lays out a section report that prints entry and exit counts, with each group footer showing
' totals, year-over-year change and composition ratios. The constructor fills the header texts
' from the output-condition table and keeps both total objects. During printing, the group header,
' detail and group footer Format events read hidden code text boxes to choose labels, styling and
' which totals to show. The footer computes its ratios from the text it has just written, so those
' assignments must come before the ratio code.
Imports FCLib
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class rpt入退所者数集計表
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents TxtSumMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenhi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumZennenNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumNinzu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtRatioWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' TxtKubunFT, TxtKubunHD and TxtSubCode hold codes that the Format handlers compare as strings
    ''' ("1" or "99") to pick their branch.
    ''' </summary>
    Private WithEvents TxtKubunFT As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtKubunHD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSubCode As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Expects 出力条件 to contain the keys 印刷日付, 年度, 開始日 and 終了日, plus 終了日 when 年度 is False. The two
    ''' total objects are kept for the footer, which runs later.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable, ByVal 入所合計データ As d統計情報印刷.c入退所者数集計表合計データ, ByVal 退所合計データ As d統計情報印刷.c入退所者数集計表合計データ)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        TxtPrintDate.Text = "印刷日：" & fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("印刷日付")), False)
        ' When the 年度 flag is True, the period is printed as a single Japanese-era year from 開始日
        ' followed by 度. Otherwise it is printed as a year-month range from 開始日 to 終了日.
        If CType(出力条件("年度"), Boolean) Then
            TxtHiduke.Text = fc.d日付関係.和暦Y(DateJp.CDate(出力条件("開始日")), False) & "度"
        Else
            TxtHiduke.Text = fc.d日付関係.和暦YM(DateJp.CDate(出力条件("開始日")), False) & "～" & fc.d日付関係.和暦YM(DateJp.CDate(出力条件("終了日")), False)
        End If
        '事業所名をセット
        If mBrivariaModule.Get自社事業所名称 Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            ' Names shorter than 20 characters are printed as they are. Longer names are split by
            ' MakeSentence at a width of 20.
            If mBrivariaModule.Get自社事業所名称.Length < 20 Then
                TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
            Else
                Dim buf() As String = 施設版.m印刷処理.MakeSentence(mBrivariaModule.Get自社事業所名称, 20, vbCrLf, False)
                ' ReDim Preserve guarantees that indices 1 and 2 exist, so the next line cannot go
                ' out of range when the split gives fewer pieces. Missing pieces are Nothing and
                ' join as empty text.
                ReDim Preserve buf(2)
                TxtJigyosho.Text = buf(1) & vbCrLf & buf(2)
                ' The box is made 1.4 times taller so that the second line has room.
                TxtJigyosho.Height = TxtJigyosho.Height * 1.4F
            End If
        End If
        c入所合計データ = 入所合計データ
        c退所合計データ = 退所合計データ
    End Sub

    ''' <summary>
    ''' Runs once per group footer. TxtKubunFT "1" selects the entry totals, and any other value
    ''' selects the exit totals. Every ratio below is then derived from the text written here.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        If TxtKubunFT.Text.Equals("1") Then
            '合計欄に入所のデータを表示する
            TxtSumNinzu.Text = c入所合計データ.当年人数.ToString("#,##0")
            TxtSumZennenNinzu.Text = c入所合計データ.前年人数.ToString("#,##0")
            TxtSumMan.Text = c入所合計データ.男性人数.ToString("#,##0")
            TxtSumWoman.Text = c入所合計データ.女性人数.ToString("#,##0")
            TxtSumKaigo1.Text = c入所合計データ.要介護１人数.ToString("#,##0")
            TxtSumKaigo2.Text = c入所合計データ.要介護２人数.ToString("#,##0")
            TxtSumKaigo3.Text = c入所合計データ.要介護３人数.ToString("#,##0")
            TxtSumKaigo4.Text = c入所合計データ.要介護４人数.ToString("#,##0")
            TxtSumKaigo5.Text = c入所合計データ.要介護５人数.ToString("#,##0")
            TxtSumShien1.Text = c入所合計データ.要支援１人数.ToString("#,##0")
            TxtSumShien2.Text = c入所合計データ.要支援２人数.ToString("#,##0")
        Else
            '合計欄に退所のデータを表示する
            TxtSumNinzu.Text = c退所合計データ.当年人数.ToString("#,##0")
            TxtSumZennenNinzu.Text = c退所合計データ.前年人数.ToString("#,##0")
            TxtSumMan.Text = c退所合計データ.男性人数.ToString("#,##0")
            TxtSumWoman.Text = c退所合計データ.女性人数.ToString("#,##0")
            TxtSumKaigo1.Text = c退所合計データ.要介護１人数.ToString("#,##0")
            TxtSumKaigo2.Text = c退所合計データ.要介護２人数.ToString("#,##0")
            TxtSumKaigo3.Text = c退所合計データ.要介護３人数.ToString("#,##0")
            TxtSumKaigo4.Text = c退所合計データ.要介護４人数.ToString("#,##0")
            TxtSumKaigo5.Text = c退所合計データ.要介護５人数.ToString("#,##0")
            TxtSumShien1.Text = c退所合計データ.要支援１人数.ToString("#,##0")
            TxtSumShien2.Text = c退所合計データ.要支援２人数.ToString("#,##0")
        End If

        'Excel「折れ線」に表示するための前年比の合計
        If TxtSumZennenNinzu.Text.Equals("0") Then
            TxtSumZennenhi.Text = "0.0%"
        Else
            ' Example: 120 this year and 100 last year give 1.2, which prints as "120.0%". The
            ' "0.0%" format multiplies by 100 and shows one decimal, so the three digits given to
            ' Round match the printed precision.
            TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(TxtSumNinzu.Text) / CDec(TxtSumZennenNinzu.Text), 3).ToString("0.0%")
        End If
        '合計欄の構成割合の合計
        If TxtSumNinzu.Text.Equals("0") Then
            TxtRatioMan.Text = "0.0%"
            TxtRatioWoman.Text = "0.0%"
            TxtRatioKaigo1.Text = "0.0%"
            TxtRatioKaigo2.Text = "0.0%"
            TxtRatioKaigo3.Text = "0.0%"
            TxtRatioKaigo4.Text = "0.0%"
            TxtRatioKaigo5.Text = "0.0%"
            TxtRatioShien1.Text = "0.0%"
            TxtRatioShien2.Text = "0.0%"
        Else
            ' Each share is its count divided by this year's total. For example, 45 men out of 120
            ' gives 0.375, which prints as "37.5%". Male plus female shares add up to the total
            ' only when every person is counted as one or the other.
            TxtRatioMan.Text = d統計情報印刷.Round(CDec(TxtSumMan.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioWoman.Text = d統計情報印刷.Round(CDec(TxtSumWoman.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo1.Text = d統計情報印刷.Round(CDec(TxtSumKaigo1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo2.Text = d統計情報印刷.Round(CDec(TxtSumKaigo2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo3.Text = d統計情報印刷.Round(CDec(TxtSumKaigo3.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo4.Text = d統計情報印刷.Round(CDec(TxtSumKaigo4.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioKaigo5.Text = d統計情報印刷.Round(CDec(TxtSumKaigo5.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien1.Text = d統計情報印刷.Round(CDec(TxtSumShien1.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
            TxtRatioShien2.Text = d統計情報印刷.Round(CDec(TxtSumShien2.Text) / CDec(TxtSumNinzu.Text), 3).ToString("0.0%")
        End If
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' The header caption follows the group's code: "1" gives the entry-route title and
        ' anything else gives the exit-route title, the same split the footer uses.
        If TxtKubunHD.Text.Equals("1") Then
            LblTitleHD.Text = "入所経路"
        Else
            LblTitleHD.Text = "退所経路"
        End If
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Rows with sub code "99" get a centered name on a grey background.
        If TxtSubCode.Text.Equals("99") Then
            TxtName.Alignment = TextAlignment.Center
            TxtName.BackColor = System.Drawing.ColorTranslator.FromHtml("#DBDCDC")
        Else
            ' Report controls keep their properties from one detail row to the next. Without this
            ' reset, rows printed after a "99" row would stay centered and grey.
            TxtName.Alignment = TextAlignment.Left
            TxtName.BackColor = Color.Transparent
        End If
    End Sub

End Class
