' Fills in the header, footer and detail rows of a section report that counts admissions and
' discharges, shown by route. The constructor sets the print date and the period text, fits the
' facility name into its box, and keeps two totals objects, one for admissions and one for
' discharges. As each group ends, GroupFooter1_Format takes one of those objects, chosen by the
' group's kind code, writes its counts into the sum boxes, and then works out the ratios from the
' text of those boxes. The group header's caption and the look of subtotal rows in the detail band
' are also set by code values.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Partial Public Class rpt入退所者数集計表_特定
Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Sum boxes for the footer. GroupFooter1_Format writes each one from the chosen totals object,
    ''' then reads their text back to compute the ratios.
    ''' </summary>
    Private WithEvents TxtSumKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtSumWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Private WithEvents Line60 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Ratio boxes. Each holds a category count divided by the current-year total, as a percent
    ''' with one decimal.
    ''' </summary>
    Private WithEvents TxtRatioWoman As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioMan As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtRatioJiritsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' TxtKubunHD and TxtKubunFT hold the group's kind code. Their text is compared with "1" to
    ''' choose between the admission and discharge versions of the caption and totals.
    ''' </summary>
    Private WithEvents TxtKubunHD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtKubunFT As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Row code text. The value "99" marks rows that Detail_Format styles as headings.
    ''' </summary>
    Private WithEvents TxtSubCode As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Public Sub New(ByVal 出力条件 As Hashtable,
                   ByVal 入所合計データ As d統計情報印刷.c入退所者数集計表合計データ,
                   ByVal 退所合計データ As d統計情報印刷.c入退所者数集計表合計データ)

        ' この呼び出しは、Section Reporデザイナで必要です。
        InitializeComponent()
        ' The print date comes from the condition table as a Japanese-era year, month and day.
        TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(FCLib.DateJp.CDate(出力条件("印刷日付")), False)
        ' When the fiscal-year flag is set, only the start date is used, as an era year followed
        ' by "度". Otherwise the period shows as start month to end month.
        If CBool(出力条件("年度")) Then
            TxtHiduke.Text = FCLib.fc.d日付関係.和暦Y(FCLib.DateJp.CDate(出力条件("開始日")), False) & "度"

        Else
            'ここはユーザ入力値やで
            TxtHiduke.Text = FCLib.fc.d日付関係.和暦YM(FCLib.DateJp.CDate(出力条件("開始日")), False) & "～" &
                               FCLib.fc.d日付関係.和暦YM(FCLib.DateJp.CDate(出力条件("終了日")), False)

        End If

        ' Names shorter than 20 characters are shown as they are. Names of 20 or more are split
        ' across two lines, and a missing name gives an empty box.
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        ElseIf mBrivariaModule.Get自社事業所名称.Length < 20 Then
            TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()

        Else
            Dim Sentence() As String
            ' The name is split into 20-character pieces by the shared helper, with vbCrLf as the
            ' separator argument.
            Sentence = m印刷処理.MakeSentence(mBrivariaModule.Get自社事業所名称(), 20, vbCrLf, False)
            ' ReDim Preserve makes the upper bound exactly 2. Indexes 1 and 2 then always exist
            ' even when the helper returns fewer pieces, and any pieces after index 2 are dropped.
            ReDim Preserve Sentence(2)
            TxtJigyosho.Text = Sentence(1) & vbCrLf & Sentence(2)
            ' Two lines of text need a taller box, so its height grows by 40%.
            TxtJigyosho.Height = TxtJigyosho.Height * 1.4!
        End If

        ' Both totals are stored only here. The footer handler reads them later, so they must be
        ' passed in before the report runs.
        c入所合計データ = 入所合計データ
        c退所合計データ = 退所合計データ


    End Sub

    ''' <summary>
    ''' A kind code of "1" in the footer selects the admission totals. Any other value selects the
    ''' discharge totals.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        If Me.TxtKubunFT.Text.Equals("1") Then
            ' Counts use "#,##0", which prints zero as "0". The zero checks below depend on that
            ' exact text.
            Me.TxtSumNinzu.Text = Me.c入所合計データ.当年人数.ToString("#,##0")
            Me.TxtSumZennenNinzu.Text = Me.c入所合計データ.前年人数.ToString("#,##0")
            Me.TxtSumMan.Text = Me.c入所合計データ.男性人数.ToString("#,##0")
            Me.TxtSumWoman.Text = Me.c入所合計データ.女性人数.ToString("#,##0")
            Me.TxtSumKaigo1.Text = Me.c入所合計データ.要介護１人数.ToString("#,##0")
            Me.TxtSumKaigo2.Text = Me.c入所合計データ.要介護２人数.ToString("#,##0")
            Me.TxtSumKaigo3.Text = Me.c入所合計データ.要介護３人数.ToString("#,##0")
            Me.TxtSumKaigo4.Text = Me.c入所合計データ.要介護４人数.ToString("#,##0")
            Me.TxtSumKaigo5.Text = Me.c入所合計データ.要介護５人数.ToString("#,##0")
            Me.TxtSumShien1.Text = Me.c入所合計データ.要支援１人数.ToString("#,##0")
            Me.TxtSumShien2.Text = Me.c入所合計データ.要支援２人数.ToString("#,##0")
            Me.TxtSumJiritsu.Text = Me.c入所合計データ.自立人数.ToString("#,##0")

        Else

            Me.TxtSumNinzu.Text = Me.c退所合計データ.当年人数.ToString("#,##0")
            Me.TxtSumZennenNinzu.Text = Me.c退所合計データ.前年人数.ToString("#,##0")
            Me.TxtSumMan.Text = Me.c退所合計データ.男性人数.ToString("#,##0")
            Me.TxtSumWoman.Text = Me.c退所合計データ.女性人数.ToString("#,##0")
            Me.TxtSumKaigo1.Text = Me.c退所合計データ.要介護１人数.ToString("#,##0")
            Me.TxtSumKaigo2.Text = Me.c退所合計データ.要介護２人数.ToString("#,##0")
            Me.TxtSumKaigo3.Text = Me.c退所合計データ.要介護３人数.ToString("#,##0")
            Me.TxtSumKaigo4.Text = Me.c退所合計データ.要介護４人数.ToString("#,##0")
            Me.TxtSumKaigo5.Text = Me.c退所合計データ.要介護５人数.ToString("#,##0")
            Me.TxtSumShien1.Text = Me.c退所合計データ.要支援１人数.ToString("#,##0")
            Me.TxtSumShien2.Text = Me.c退所合計データ.要支援２人数.ToString("#,##0")
            Me.TxtSumJiritsu.Text = Me.c退所合計データ.自立人数.ToString("#,##0")

        End If


        ' Without this check, a prior-year count of zero would make the Decimal division throw. In
        ' that case "0.0%" is shown instead.
        If Me.TxtSumZennenNinzu.Text.Equals("0") Then
            Me.TxtSumZennenhi.Text = "0.0%"
        Else
            ' The year-on-year ratio is current count divided by prior count, passed with 3 to
            ' d統計情報印刷.Round and formatted as "0.0%". For example, 120 over 100 gives 1.2, which
            ' prints as "120.0%".
            Me.TxtSumZennenhi.Text = d統計情報印刷.Round((CDec(Me.TxtSumNinzu.Text) / CDec(Me.TxtSumZennenNinzu.Text)), 3).ToString("0.0%")
        End If

        ' A current-year total of zero would also mean dividing by zero, so every ratio box is set
        ' to "0.0%" instead.
        If Me.TxtSumNinzu.Text.Equals("0") Then
            Me.TxtRatioMan.Text = "0.0%"
            Me.TxtRatioWoman.Text = "0.0%"
            Me.TxtRatioKaigo1.Text = "0.0%"
            Me.TxtRatioKaigo2.Text = "0.0%"
            Me.TxtRatioKaigo3.Text = "0.0%"
            Me.TxtRatioKaigo4.Text = "0.0%"
            Me.TxtRatioKaigo5.Text = "0.0%"
            Me.TxtRatioShien1.Text = "0.0%"
            Me.TxtRatioShien2.Text = "0.0%"
            Me.TxtRatioJiritsu.Text = "0.0%"
        Else
            ' Each ratio parses the formatted sum text back with CDec. If the number format above
            ' changes, this parsing changes with it. For example, a count of 1 out of 3 gives
            ' 0.333…, which is rounded and then shown as "33.3%".
            Me.TxtRatioMan.Text = d統計情報印刷.Round((CDec(Me.TxtSumMan.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioWoman.Text = d統計情報印刷.Round((CDec(Me.TxtSumWoman.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioKaigo1.Text = d統計情報印刷.Round((CDec(Me.TxtSumKaigo1.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioKaigo2.Text = d統計情報印刷.Round((CDec(Me.TxtSumKaigo2.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioKaigo3.Text = d統計情報印刷.Round((CDec(Me.TxtSumKaigo3.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioKaigo4.Text = d統計情報印刷.Round((CDec(Me.TxtSumKaigo4.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioKaigo5.Text = d統計情報印刷.Round((CDec(Me.TxtSumKaigo5.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioShien1.Text = d統計情報印刷.Round((CDec(Me.TxtSumShien1.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioShien2.Text = d統計情報印刷.Round((CDec(Me.TxtSumShien2.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")
            Me.TxtRatioJiritsu.Text = d統計情報印刷.Round((CDec(Me.TxtSumJiritsu.Text) / CDec(Me.TxtSumNinzu.Text)), 3).ToString("0.0%")

        End If


    End Sub

    ''' <summary>
    ''' The header caption reads 入居経路 when the kind code is "1" and 退居経路 otherwise. It follows the
    ''' same code test as the footer.
    ''' </summary>
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        If Me.TxtKubunHD.Text.Equals("1") Then
            Me.LblTitleHD.Text = "入居経路"
        Else
            Me.LblTitleHD.Text = "退居経路"
        End If

    End Sub


    ''' <summary>
    ''' Rows with code "99" are centered and shaded gray. All other rows are set back to left
    ''' alignment and a clear background. That reset is needed because a Format handler changes the
    ''' same control for every detail row, so one row's styling would carry over to the next.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        '入所者数＆退所者数を表題に変更→boldだけじゃなく背景色もグレーにする。
        If Me.TxtSubCode.Text.Equals("99") Then
            TxtName.Alignment = TextAlignment.Center
            TxtName.BackColor = ColorTranslator.FromHtml("#DBDCDC")
        Else
            TxtName.Alignment = TextAlignment.Left
            TxtName.BackColor = Color.Transparent
        End If

    End Sub

End Class
