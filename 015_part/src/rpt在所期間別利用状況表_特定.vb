' Fills a section report's date and facility-name texts and computes its footer figures. The
' constructor writes those texts and keeps the statistics object, and the report footer's Format
' handler then uses it. That handler reads the Sum text boxes as numbers to build percentages. It
' also divides the stored per-group totals by head counts to get average stays for the current and
' previous year. Every division is guarded by a zero check that writes "0.0%" or an empty string
' instead. Get在所期間 turns each average month count into years-and-months text.
Imports FCLib
Imports FCLib.fc
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt在所期間別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line64 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line67 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line68 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line69 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line70 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line71 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line92 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Facility-name box. The constructor may put two lines of text in it and enlarge its height to
    ''' match.
    ''' </summary>
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' TxtHiduke is written in the constructor. The Sum boxes below are only read in the footer,
    ''' through CDec, so their text must parse as a decimal whenever the matching zero guard does
    ''' not apply.
    ''' </summary>
    Private Property TxtHiduke As TextBox
    Private Property TxtSumJiritsu As TextBox
    Private Property TxtSumShien2 As TextBox
    Private Property TxtSumShien1 As TextBox
    Private Property TxtSumKaigo5 As TextBox
    Private Property TxtSumKaigo4 As TextBox
    Private Property TxtSumKaigo3 As TextBox
    Private Property TxtSumKaigo2 As TextBox
    Private Property TxtSumKaigo1 As TextBox
    Private Property TxtSumWoman As TextBox
    Private Property TxtSumMan As TextBox
    Private Property TxtSumZennenhi As TextBox
    Private Property TxtSumZennenNinzu As TextBox
    Private Property TxtSumNinzu As TextBox

    ''' <summary>
    ''' Ratio boxes receive each group's sum divided by TxtSumNinzu, shown as a percentage.
    ''' </summary>
    Private Property TxtRatioWoman As TextBox
    Private Property TxtRatioKaigo1 As TextBox
    Private Property TxtRatioKaigo2 As TextBox
    Private Property TxtRatioKaigo3 As TextBox
    Private Property TxtRatioKaigo4 As TextBox
    Private Property TxtRatioKaigo5 As TextBox
    Private Property TxtRatioShien1 As TextBox
    Private Property TxtRatioShien2 As TextBox
    Private Property TxtRatioMan As TextBox
    Private Property TxtRatioJiritsu As TextBox

    ''' <summary>
    ''' Previous-year average stays, filled from the 前年 members of c統計情報.
    ''' </summary>
    Private Property TxtAvgWoman_2 As TextBox
    Private Property TxtAvgKaigo1_2 As TextBox
    Private Property TxtAvgKaigo2_2 As TextBox
    Private Property TxtAvgKaigo3_2 As TextBox
    Private Property TxtAvgKaigo4_2 As TextBox
    Private Property TxtAvgKaigo5_2 As TextBox
    Private Property TxtAvgShien1_2 As TextBox
    Private Property TxtAvgShien2_2 As TextBox
    Private Property TxtAvgJiritsu_2 As TextBox
    Private Property TxtAvg_2 As TextBox

    Private Property TxtAvgMan_2 As TextBox


    ''' <summary>
    ''' Current-year average stays, filled from the 当年 members of c統計情報.
    ''' </summary>
    Private Property TxtAvg_1 As TextBox
    Private Property TxtAvgJiritsu_1 As TextBox
    Private Property TxtAvgShien2_1 As TextBox
    Private Property TxtAvgShien1_1 As TextBox
    Private Property TxtAvgKaigo5_1 As TextBox
    Private Property TxtAvgKaigo4_1 As TextBox
    Private Property TxtAvgKaigo3_1 As TextBox
    Private Property TxtAvgKaigo2_1 As TextBox
    Private Property TxtAvgKaigo1_1 As TextBox
    Private Property TxtAvgWoman_1 As TextBox
    Private Property TxtAvgMan_1 As TextBox

    ''' <summary>
    ''' Statistics object passed to the constructor. It is read only by the footer handler, so it
    ''' has to be set before the footer formats.
    ''' </summary>
    Private c統計情報 As d統計情報印刷.C統計情報データ

    Public Sub New(出力条件 As Hashtable, _
                   統計情報 As d統計情報印刷.C統計情報データ)

        ' この呼び出しは、Future Report デザイナで必要です。
        InitializeComponent()

        '初期化コードはここに追加してください。

        Me.TxtHiduke.Text = d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False) & "　現在"

        ' A name shorter than 20 characters is used unchanged, and a longer one is split by
        ' MakeSentence at width 20. Get自社事業所名称 is called again in each branch, so it must return
        ' the same name every time.
        If Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        ElseIf Get自社事業所名称().Length < 20 Then
            Me.TxtJigyosho.Text = Get自社事業所名称()
        Else

            Dim sJigyoushoMei As String() = MakeSentence(Get自社事業所名称(),
                                                         20,
                                                         vbCrLf, False)
            ' ReDim Preserve fixes the upper bound at 2. A shorter result gains Nothing entries,
            ' which & joins as empty text, and a longer one loses every piece past index 2. So at
            ' most the pieces at indices 1 and 2 are printed.
            ReDim Preserve sJigyoushoMei(2)

            Me.TxtJigyosho.Text = sJigyoushoMei(1) & vbCrLf & sJigyoushoMei(2)

            ' The box grows by 40% to fit the second line; for example, a height of 0.25 becomes
            ' 0.35.
            Me.TxtJigyosho.Height = Me.TxtJigyosho.Height * 1.4F

        End If

        Me.c統計情報 = 統計情報

    End Sub

    ''' <summary>
    ''' Runs when the report footer is formatted, reading the Sum boxes as they stand at that
    ''' moment. It fills the comparison with last year, each group's share of the total, and the
    ''' average stays for both years.
    ''' </summary>
    Private Sub ReportFooter1_Format(sender As Object, e As EventArgs) Handles ReportFooter1.Format
        ' Only the exact text "0" counts as zero here, and it prints 0.0% instead of dividing.
        ' Otherwise, with 132 now and 120 last year, 1.1 at three places formats as 110.0%.
        If Me.TxtSumZennenNinzu.Text.Equals("0") Then
            Me.TxtSumZennenhi.Text = "0.0%"
        Else
            Me.TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(Me.TxtSumNinzu.Text) / CDec(Me.TxtSumZennenNinzu.Text), 3).ToString("0.0%")

        End If
        ' Same zero guard for the shares, each being a group sum over TxtSumNinzu. For example, 37
        ' men of 120 gives 0.30833, which at three places is 0.308 and prints 30.8%. The percent
        ' format multiplies by 100 and keeps one decimal, so rounding to three places first
        ' settles the printed digit.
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
            Me.TxtRatioMan.Text = d統計情報印刷.Round(CDec(Me.TxtSumMan.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioWoman.Text = d統計情報印刷.Round(CDec(Me.TxtSumWoman.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo1.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo1.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo2.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo2.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo3.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo3.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo4.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo4.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioKaigo5.Text = d統計情報印刷.Round(CDec(Me.TxtSumKaigo5.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioShien1.Text = d統計情報印刷.Round(CDec(Me.TxtSumShien1.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioShien2.Text = d統計情報印刷.Round(CDec(Me.TxtSumShien2.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
            Me.TxtRatioJiritsu.Text = d統計情報印刷.Round(CDec(Me.TxtSumJiritsu.Text) / CDec(Me.TxtSumNinzu.Text), 3).ToString("0.0%")
        End If


        ' Average stay per group is the total divided by the head count with integer division,
        ' dropping any fraction of a month. For example, 100 \ 7 = 14, which prints as 1年2ヶ月. A
        ' zero count leaves the box empty rather than dividing by zero. An average below one month
        ' also yields 0, which Get在所期間 prints as empty.
        If Me.c統計情報.当年人数_男性.Equals(0) Then
            Me.TxtAvgMan_1.Text = ""
        Else
            Me.TxtAvgMan_1.Text = Get在所期間(Me.c統計情報.当年合計_男性 \ Me.c統計情報.当年人数_男性)
        End If

        If Me.c統計情報.当年人数_女性.Equals(0) Then
            Me.TxtAvgWoman_1.Text = ""
        Else
            Me.TxtAvgWoman_1.Text = Get在所期間(Me.c統計情報.当年合計_女性 \ Me.c統計情報.当年人数_女性)
        End If

        If Me.c統計情報.当年人数_要介護１.Equals(0) Then
            Me.TxtAvgKaigo1_1.Text = ""
        Else
            Me.TxtAvgKaigo1_1.Text = Get在所期間(Me.c統計情報.当年合計_要介護１ \ Me.c統計情報.当年人数_要介護１)
        End If

        If Me.c統計情報.当年人数_要介護２.Equals(0) Then
            Me.TxtAvgKaigo2_1.Text = ""
        Else
            Me.TxtAvgKaigo2_1.Text = Get在所期間(Me.c統計情報.当年合計_要介護２ \ Me.c統計情報.当年人数_要介護２)
        End If

        If Me.c統計情報.当年人数_要介護３.Equals(0) Then
            Me.TxtAvgKaigo3_1.Text = ""
        Else
            Me.TxtAvgKaigo3_1.Text = Get在所期間(Me.c統計情報.当年合計_要介護３ \ Me.c統計情報.当年人数_要介護３)
        End If

        If Me.c統計情報.当年人数_要介護４.Equals(0) Then
            Me.TxtAvgKaigo4_1.Text = ""
        Else
            Me.TxtAvgKaigo4_1.Text = Get在所期間(Me.c統計情報.当年合計_要介護４ \ Me.c統計情報.当年人数_要介護４)
        End If

        If Me.c統計情報.当年人数_要介護５.Equals(0) Then
            Me.TxtAvgKaigo5_1.Text = ""
        Else
            Me.TxtAvgKaigo5_1.Text = Get在所期間(Me.c統計情報.当年合計_要介護５ \ Me.c統計情報.当年人数_要介護５)
        End If

        If Me.c統計情報.当年人数_要支援１.Equals(0) Then
            Me.TxtAvgShien1_1.Text = ""
        Else
            Me.TxtAvgShien1_1.Text = Get在所期間(Me.c統計情報.当年合計_要支援１ \ Me.c統計情報.当年人数_要支援１)
        End If

        If Me.c統計情報.当年人数_要支援２.Equals(0) Then
            Me.TxtAvgShien2_1.Text = ""
        Else
            Me.TxtAvgShien2_1.Text = Get在所期間(Me.c統計情報.当年合計_要支援２ \ Me.c統計情報.当年人数_要支援２)
        End If

        If Me.c統計情報.当年人数_自立.Equals(0) Then
            Me.TxtAvgJiritsu_1.Text = ""
        Else
            Me.TxtAvgJiritsu_1.Text = Get在所期間(Me.c統計情報.当年合計_自立 \ Me.c統計情報.当年人数_自立)
        End If

        ' The 全体 row averages over everyone counted, with the same guard.
        If Me.c統計情報.当年人数_全体.Equals(0) Then
            Me.TxtAvg_1.Text = ""
        Else
            Me.TxtAvg_1.Text = Get在所期間(Me.c統計情報.当年合計_全体 \ Me.c統計情報.当年人数_全体)
        End If

        ' Same calculation for the previous year, written to the _2 boxes.
        If Me.c統計情報.前年人数_男性.Equals(0) Then
            Me.TxtAvgMan_2.Text = ""
        Else
            Me.TxtAvgMan_2.Text = Get在所期間(Me.c統計情報.前年合計_男性 \ Me.c統計情報.前年人数_男性)
        End If

        If Me.c統計情報.前年人数_女性.Equals(0) Then
            Me.TxtAvgWoman_2.Text = ""
        Else
            Me.TxtAvgWoman_2.Text = Get在所期間(Me.c統計情報.前年合計_女性 \ Me.c統計情報.前年人数_女性)
        End If

        If Me.c統計情報.前年人数_要介護１.Equals(0) Then
            Me.TxtAvgKaigo1_2.Text = ""
        Else
            Me.TxtAvgKaigo1_2.Text = Get在所期間(Me.c統計情報.前年合計_要介護１ \ Me.c統計情報.前年人数_要介護１)
        End If

        If Me.c統計情報.前年人数_要介護２.Equals(0) Then
            Me.TxtAvgKaigo2_2.Text = ""
        Else
            Me.TxtAvgKaigo2_2.Text = Get在所期間(Me.c統計情報.前年合計_要介護２ \ Me.c統計情報.前年人数_要介護２)
        End If

        If Me.c統計情報.前年人数_要介護３.Equals(0) Then
            Me.TxtAvgKaigo3_2.Text = ""
        Else
            Me.TxtAvgKaigo3_2.Text = Get在所期間(Me.c統計情報.前年合計_要介護３ \ Me.c統計情報.前年人数_要介護３)
        End If

        If Me.c統計情報.前年人数_要介護４.Equals(0) Then
            Me.TxtAvgKaigo4_2.Text = ""
        Else
            Me.TxtAvgKaigo4_2.Text = Get在所期間(Me.c統計情報.前年合計_要介護４ \ Me.c統計情報.前年人数_要介護４)
        End If

        If Me.c統計情報.前年人数_要介護５.Equals(0) Then
            Me.TxtAvgKaigo5_2.Text = ""
        Else
            Me.TxtAvgKaigo5_2.Text = Get在所期間(Me.c統計情報.前年合計_要介護５ \ Me.c統計情報.前年人数_要介護５)
        End If

        If Me.c統計情報.前年人数_要支援１.Equals(0) Then
            Me.TxtAvgShien1_2.Text = ""
        Else
            Me.TxtAvgShien1_2.Text = Get在所期間(Me.c統計情報.前年合計_要支援１ \ Me.c統計情報.前年人数_要支援１)
        End If

        If Me.c統計情報.前年人数_要支援２.Equals(0) Then
            Me.TxtAvgShien2_2.Text = ""
        Else
            Me.TxtAvgShien2_2.Text = Get在所期間(Me.c統計情報.前年合計_要支援２ \ Me.c統計情報.前年人数_要支援２)
        End If

        If Me.c統計情報.前年人数_自立.Equals(0) Then
            Me.TxtAvgJiritsu_2.Text = ""
        Else
            Me.TxtAvgJiritsu_2.Text = Get在所期間(Me.c統計情報.前年合計_自立 \ Me.c統計情報.前年人数_自立)
        End If

        If Me.c統計情報.前年人数_全体.Equals(0) Then
            Me.TxtAvg_2.Text = ""
        Else
            Me.TxtAvg_2.Text = Get在所期間(Me.c統計情報.前年合計_全体 \ Me.c統計情報.前年人数_全体)
        End If

    End Sub

    ''' <summary>
    ''' Formats a month count. Zero gives an empty string, below 12 gives months only, and an exact
    ''' multiple of 12 gives years only. Anything else gives years plus the remaining months; for
    ''' example, 30 gives 2年6ヶ月.
    ''' </summary>
    Private Function Get在所期間(経過月数 As Long) As String

        If 経過月数.Equals(0L) Then
            Return ""
        Else
            If 経過月数 < 12 Then
                Return 経過月数.ToString & "ヶ月"
            Else
                ' A zero remainder drops the months part, so 36 prints 3年 rather than 3年0ヶ月.
                If (経過月数 Mod 12).Equals(0L) Then
                    Return (経過月数 \ 12).ToString & "年"
                Else
                    Return (経過月数 \ 12).ToString & "年" & (経過月数 Mod 12).ToString & "ヶ月"
                End If

            End If
        End If

    End Function

End Class
