' Lays out a section report of stay-period statistics: the constructor prints the reference date
' and the business name in the header and keeps the statistics object, and the footer's Format
' handler fills in the derived figures. Percentages come from totals already in the footer text
' boxes. Average stay lengths come from the sums and counts in the statistics object and are
' turned into year/month text by Get在所期間. The statistics object must be passed to the constructor
' before the footer formats, because the handler reads it with no null check.
Imports FCLib

Partial Public Class rpt在所期間別利用状況表
	Inherits GrapeCity.ActiveReports.SectionReport

	Private WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents Line67 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents Line68 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents Line69 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents Line70 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents Line92 As GrapeCity.ActiveReports.SectionReportModel.Line
	Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
	''' <summary>
	''' Set only in the constructor and read only by the footer handler, which computes the current-
	''' and previous-year average stays from it.
	''' </summary>
	Private c統計情報 As d統計情報印刷.C統計情報データ
	Private WithEvents TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumShien2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumShien1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumKaigo5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumKaigo4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumKaigo3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Private WithEvents TxtSumKaigo2 As GrapeCity.ActiveReports.SectionReportModel.TextBox

	''' <summary>
	''' 出力条件 must hold a "基準日" entry that DateJp.CDate can convert; 統計情報 is kept as is for use when
	''' the footer formats.
	''' </summary>
	Public Sub New(出力条件 As Hashtable, 統計情報 As d統計情報印刷.C統計情報データ)
		InitializeComponent()
		TxtHiduke.Text = fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("基準日")), False) + "　現在"

        '事業所名を印字
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            TxtJigyosho.Text = ""
        Else
            ' Names shorter than 20 characters print on one line as returned.
            If mBrivariaModule.Get自社事業所名称().Length < 20 Then
                TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
            Else
                ' Longer names are split by MakeSentence with width 20 and vbCrLf.
                Dim str() As String = m印刷処理.MakeSentence(mBrivariaModule.Get自社事業所名称(), 20, vbCrLf, False)
                ' Makes sure indices 1 and 2 exist even if fewer pieces come back, so the read
                ' below cannot go out of range; any piece past index 2 is dropped.
                ReDim Preserve str(2)
                TxtJigyosho.Text = str(1) & vbCrLf & str(2)
                ' Grows the box by 40% so the two joined lines fit.
                TxtJigyosho.Height = TxtJigyosho.Height * 1.4F
            End If
        End If

        Me.c統計情報 = 統計情報
	End Sub

	''' <summary>
	''' Ratios are computed here rather than stored because the year-end totals shown in the footer
	''' may change. The divisor text is compared with "0" exactly, so the zero case prints "0.0%"
	''' instead of dividing. Example: 7 of 9 gives 0.7777…, rounded through d統計情報印刷.Round with 3
	''' digits to 0.778, which formats as "77.8%".
	''' </summary>
	Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
		'0214　統計用データ/在所期間項目の追加
		'当年度末総数に変更があるため、割合等は疎通処理で計算を行う
		If TxtSumZennenNinzu.Text.Equals("0") Then
			TxtSumZennenhi.Text = "0.0%"
		Else
			TxtSumZennenhi.Text = d統計情報印刷.Round(CDec(TxtSumNinzu.Text) / CDec(TxtSumZennenNinzu.Text), 3).ToString("0.0%")
		End If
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

		' Current-year averages (the _1 boxes) use integer division, so the fraction is dropped: a
		' sum of 100 months over 3 people gives 33, printed as "2年9ヶ月". A zero count leaves the
		' box blank.
		If c統計情報.当年人数_男性.Equals(0) Then
			TxtAvgMan_1.Text = ""
		Else
            Me.TxtAvgMan_1.Text = Get在所期間(c統計情報.当年合計_男性 \ c統計情報.当年人数_男性)
        End If
		If c統計情報.当年人数_女性.Equals(0) Then
			TxtAvgWoman_1.Text = ""
		Else
            Me.TxtAvgWoman_1.Text = Get在所期間(c統計情報.当年合計_女性 \ c統計情報.当年人数_女性)
        End If
        If c統計情報.当年人数_要介護１.Equals(0) Then
			TxtAvgKaigo1_1.Text = ""
		Else
            Me.TxtAvgKaigo1_1.Text = Get在所期間(c統計情報.当年合計_要介護１ \ c統計情報.当年人数_要介護１)
        End If
		If c統計情報.当年人数_要介護２.Equals(0) Then
			TxtAvgKaigo2_1.Text = ""
		Else
            Me.TxtAvgKaigo2_1.Text = Get在所期間(c統計情報.当年合計_要介護２ \ c統計情報.当年人数_要介護２)
        End If
		If c統計情報.当年人数_要介護３.Equals(0) Then
			TxtAvgKaigo3_1.Text = ""
		Else
            Me.TxtAvgKaigo3_1.Text = Get在所期間(c統計情報.当年合計_要介護３ \ c統計情報.当年人数_要介護３)
        End If
		If c統計情報.当年人数_要介護４.Equals(0) Then
			TxtAvgKaigo4_1.Text = ""
		Else
            Me.TxtAvgKaigo4_1.Text = Get在所期間(c統計情報.当年合計_要介護４ \ c統計情報.当年人数_要介護４)
        End If
		If c統計情報.当年人数_要介護５.Equals(0) Then
			TxtAvgKaigo5_1.Text = ""
		Else
            Me.TxtAvgKaigo5_1.Text = Get在所期間(c統計情報.当年合計_要介護５ \ c統計情報.当年人数_要介護５)
        End If
		If c統計情報.当年人数_要支援１.Equals(0) Then
			TxtAvgShien1_1.Text = ""
		Else
            Me.TxtAvgShien1_1.Text = Get在所期間(c統計情報.当年合計_要支援１ \ c統計情報.当年人数_要支援１)
        End If
		If c統計情報.当年人数_要支援２.Equals(0) Then
			TxtAvgShien2_1.Text = ""
		Else
            Me.TxtAvgShien2_1.Text = Get在所期間(c統計情報.当年合計_要支援２ \ c統計情報.当年人数_要支援２)
        End If
		If c統計情報.当年人数_全体.Equals(0) Then
			TxtAvg_1.Text = ""
		Else
            Me.TxtAvg_1.Text = Get在所期間(c統計情報.当年合計_全体 \ c統計情報.当年人数_全体)
        End If

		' The same calculation for the previous year fills the _2 boxes.
		If c統計情報.前年人数_男性.Equals(0) Then
			TxtAvgMan_2.Text = ""
		Else
            Me.TxtAvgMan_2.Text = Get在所期間(c統計情報.前年合計_男性 \ c統計情報.前年人数_男性)
        End If
		If c統計情報.前年人数_女性.Equals(0) Then
			TxtAvgWoman_2.Text = ""
		Else
            Me.TxtAvgWoman_2.Text = Get在所期間(c統計情報.前年合計_女性 \ c統計情報.前年人数_女性)
        End If
		If c統計情報.前年人数_要介護１.Equals(0) Then
			TxtAvgKaigo1_2.Text = ""
		Else
            Me.TxtAvgKaigo1_2.Text = Get在所期間(c統計情報.前年合計_要介護１ \ c統計情報.前年人数_要介護１)
        End If
		If c統計情報.前年人数_要介護２.Equals(0) Then
			TxtAvgKaigo2_2.Text = ""
		Else
            Me.TxtAvgKaigo2_2.Text = Get在所期間(c統計情報.前年合計_要介護２ \ c統計情報.前年人数_要介護２)
        End If
		If c統計情報.前年人数_要介護３.Equals(0) Then
			TxtAvgKaigo3_2.Text = ""
		Else
            Me.TxtAvgKaigo3_2.Text = Get在所期間(c統計情報.前年合計_要介護３ \ c統計情報.前年人数_要介護３)
        End If
		If c統計情報.前年人数_要介護４.Equals(0) Then
			TxtAvgKaigo4_2.Text = ""
		Else
            Me.TxtAvgKaigo4_2.Text = Get在所期間(c統計情報.前年合計_要介護４ \ c統計情報.前年人数_要介護４)
        End If
		If c統計情報.前年人数_要介護５.Equals(0) Then
			TxtAvgKaigo5_2.Text = ""
		Else
            Me.TxtAvgKaigo5_2.Text = Get在所期間(c統計情報.前年合計_要介護５ \ c統計情報.前年人数_要介護５)
        End If
		If c統計情報.前年人数_要支援１.Equals(0) Then
			TxtAvgShien1_2.Text = ""
		Else
            Me.TxtAvgShien1_2.Text = Get在所期間(c統計情報.前年合計_要支援１ \ c統計情報.前年人数_要支援１)
        End If
		If c統計情報.前年人数_要支援２.Equals(0) Then
			TxtAvgShien2_2.Text = ""
		Else
            Me.TxtAvgShien2_2.Text = Get在所期間(c統計情報.前年合計_要支援２ \ c統計情報.前年人数_要支援２)
        End If
		If c統計情報.前年人数_全体.Equals(0) Then
			TxtAvg_2.Text = ""
		Else
            Me.TxtAvg_2.Text = Get在所期間(c統計情報.前年合計_全体 \ c統計情報.前年人数_全体)
        End If
	End Sub

	'在所期間を年と月に変換
	Private Function Get在所期間(ByVal 経過月数 As Long) As String
		' Zero gives an empty string, so a zero average prints blank just like a zero count does.
		' Examples: 5 → "5ヶ月", 24 → "2年", 27 → "2年3ヶ月".
		If 経過月数.Equals(0L) Then
			Return ""
		ElseIf 経過月数 < 12 Then
			Return 経過月数.ToString & "ヶ月"
		Else
			' Whole years omit the month part, so 24 prints as "2年" rather than "2年0ヶ月".
			If (経過月数 Mod 12).Equals(0L) Then
				Return (経過月数 \ 12).ToString & "年"
			Else
				Return (経過月数 \ 12).ToString & "年" & (経過月数 Mod 12).ToString & "ヶ月"
			End If
		End If
	End Function
End Class
