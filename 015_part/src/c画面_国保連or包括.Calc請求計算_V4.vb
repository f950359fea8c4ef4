' Runs the billing calculation for every per-user job entry of one billing month. For each user it
' loads the month's actual schedules, trims or filters them by insurance-card period and schedule
' designation, totals units, and when 請求区分_様式２_区分 is set builds transmission records through
' cV4_データ_様式_共通.Add利用者 into o国保連データ_リスト. Results that produced a record go to o計算結果_利用者リスト. Error
' messages from the records and other checks are gathered on the job entry, and each entry whose
' エラー要因 is not エラー_なし goes to o計算エラー_利用者リスト. The optional dialog shows progress and can stop the
' loop early.
Option Explicit On

Imports FCLib

Partial Public Class c画面_国保連or包括
  Inherits c画面_基本_XXリストなし


	Public Shared Sub Calc請求計算_V4(ByVal i請求計算方法 As en請求計算方法, ByVal job As cデータ_請求手順定義, ByRef o計算結果_利用者リスト As List(Of cV4_請求_利用者情報), ByRef o計算エラー_利用者リスト As List(Of cデータ_請求手順_利用者別), ByRef o国保連データ_リスト As List(Of cデータ_請求_国保連), ByVal dlg As d請求計算_進行状況, Optional ByVal i請求JOB_利用者リスト As List(Of cデータ_請求手順_利用者別) = Nothing)

		' job.対象年月 is an integer year-month; this turns it into the first day of that month, and
		' every date step below works from it.
		Dim s対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(job.対象年月)

		Dim s進行状況メッセージ As String

		' The last user whose 公費 list was built, and that list, kept across iterations so a later
		' entry for the same user can reuse it.
		Dim s_前の人のFK_利用者 As String = ""
		Dim f_前の人の公費 As List(Of c請求_公費情報) = Nothing

		'**************************************************************
		'******** 利用者別に実行
		Dim j請求利用者DB As cデータ_請求手順_利用者別()
		If i請求JOB_利用者リスト Is Nothing Then
			' When no entry list is passed in, the entries are read from the table by 作成番号. Single
			' quotes in the value are doubled so it stays inside the quoted literal of the filter.
			j請求利用者DB = cデータ_基本.MakeList(Of cデータ_請求手順_利用者別)("T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", Replace(CStr(job.作成番号), "'", "''")), "", "")
		Else
			j請求利用者DB = i請求JOB_利用者リスト.ToArray
		End If


		'************************************************************************************
		'************************************************************************************
		j請求利用者DB = Remake請求JOB_利用者請求データ(job.対象年月, j請求利用者DB, False, True, True, True, False)

		' Fixed to 実績 here. Later steps pass it to Set日付 when trimming days and test it before
		' building the per-service unit list.
		Dim i_plan As en.プランまたは実績 = en.プランまたは実績.実績
		s進行状況メッセージ = fc.d日付関係.和暦YM(s対象年月, False) & "分"

		Dim i進行件数 As Integer = 0

		' The bar runs from Minimum up to the number of entries, and the label is cleared before
		' the first user.
		If dlg IsNot Nothing Then
			With dlg.pbar進行状況
				.Value = .Minimum
				.Maximum = j請求利用者DB.Length
				.Refresh()
			End With
			dlg.lblMsg.Text = ""
			dlg.lblMsg.Refresh()
		End If

		For Each jUser請求JOB As cデータ_請求手順_利用者別 In j請求利用者DB
			Dim o計算結果 As New cV4_請求_利用者情報
			o計算結果.Isサービス提供証明書印刷中 = (i請求計算方法 = en請求計算方法.サービス提供証明書)
			' The insurance card valid in the billing month decides Is予防 and Is他事業所 on the job
			' entry. Is予防 on the generated records later picks between the two error-cause tables.
			Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(jUser請求JOB.FK_利用者)
			Dim h保険証 As cCashHokensyo = c利用者.GetHokensyoInf(s対象年月, False, "")
			jUser請求JOB.Is予防 = h保険証.IsYobo
			jUser請求JOB.Is他事業所 = h保険証.IsTajigyosyo

			If dlg IsNot Nothing Then
				' Stopping leaves the users already processed in the output lists. The entries not
				' yet reached are neither calculated nor reported as errors.
				If dlg.Is強制終了 Then
					Exit For
				End If
				i進行件数 += 1
				With dlg
					' Label reads as prefix, counter and total (each made fixed width by the
					' helper), then the user's name.
					.lblMsg.Text = s進行状況メッセージ & " (" & fc.s文字関係.To文字列_半角文字数桁固定(i進行件数, 3, False) & "/" & fc.s文字関係.To文字列_半角文字数桁固定(dlg.pbar進行状況.Maximum, 3, False) & ")  " & jUser請求JOB.氏名 & " さんを計算中です..."
					.lblMsg.Refresh()

					' Math.Min keeps Value within Maximum, so setting it cannot go out of range.
					.pbar進行状況.Value = Math.Min(i進行件数, .pbar進行状況.Maximum)
					.pbar進行状況.Refresh()
					fc._DoEvents()
				End With
			End If

			' Start and end of the card period used for this month. The first-half dates win, and
			' the second-half dates are the fallback. Both stay Nothing when neither is set.
			Dim s月内終了前半開始日 As DateTime = Nothing, s月内終了前半終了日 As DateTime = Nothing

			With o計算結果
				.請求_入所または短期または通所_指定 = jUser請求JOB.請求_スケジュール読込み指定
				.請求年月_月初 = s対象年月
				.給付管理_作成区分 = jUser請求JOB.請求区分_様式１１_タイプ
				Dim init_Option As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.全サービス

				If Not mAdo.isNullDate(jUser請求JOB.被保険者証_前半開始日) Then
					s月内終了前半開始日 = jUser請求JOB.被保険者証_前半開始日
				ElseIf Not mAdo.isNullDate(jUser請求JOB.被保険者証_後半開始日) Then
					s月内終了前半開始日 = jUser請求JOB.被保険者証_後半開始日
				End If

				If Not mAdo.isNullDate(jUser請求JOB.被保険者証_前半最終日) Then
					s月内終了前半終了日 = jUser請求JOB.被保険者証_前半最終日
				ElseIf Not mAdo.isNullDate(jUser請求JOB.被保険者証_後半最終日) Then
					s月内終了前半終了日 = jUser請求JOB.被保険者証_後半最終日
				End If

				Dim i月中前半開始日 As Integer = 0
				Dim i月中前半終了日 As Integer = 0
				' Day-of-month numbers for a mid-month insurer change are passed to InitLoad only
				' when this debug setting is on. Otherwise both stay 0. Example: a first-half
				' period from the 1st to the 15th gives 1 and 15.
				If PropIni.IsDebug_請求_月内被保切替え対応 Then
					If jUser請求JOB.Is月内保険者変更あり_前半 Then
						i月中前半開始日 = fc.d日付関係.日付D_Int(jUser請求JOB.被保険者証_前半開始日)
						i月中前半終了日 = fc.d日付関係.日付D_Int(jUser請求JOB.被保険者証_前半最終日)
					ElseIf jUser請求JOB.Is月内保険者変更あり_後半 Then
						i月中前半開始日 = fc.d日付関係.日付D_Int(jUser請求JOB.被保険者証_後半開始日)
						i月中前半終了日 = fc.d日付関係.日付D_Int(jUser請求JOB.被保険者証_後半最終日)
					End If
				End If

				.InitLoad(en.プランまたは実績.実績, jUser請求JOB.FK_利用者, .請求年月_月初, init_Option, True, Nothing, jUser請求JOB.Is月内保険者変更あり_前半, s月内終了前半開始日, s月内終了前半終了日, jUser請求JOB.請求_スケジュール読込み指定, False, i月中前半開始日, i月中前半終了日)

				' The mid-month switch flags and dates are copied onto the 実績 month data. When no
				' switch applies, both dates reset to DateTime.MinValue so values from the load do
				' not remain.
				If .DB月単位情報_実績 IsNot Nothing Then
					With o計算結果.DB月単位情報_実績
						._請求計算_月途中で保険者切替り_月の前半 = jUser請求JOB.Is月内保険者変更あり_前半
						._請求計算_月途中で保険者切替り_月の後半 = jUser請求JOB.Is月内保険者変更あり_後半
						._請求計算_月途中で保険者切替り_開始日 = DateTime.MinValue
						._請求計算_月途中で保険者切替り_終了日 = DateTime.MinValue
						If jUser請求JOB.Is月内保険者変更あり_前半 Then
							._請求計算_月途中で保険者切替り_開始日 = jUser請求JOB.被保険者証_前半開始日
							._請求計算_月途中で保険者切替り_終了日 = jUser請求JOB.被保険者証_前半最終日
						ElseIf jUser請求JOB.Is月内保険者変更あり_後半 Then
							._請求計算_月途中で保険者切替り_開始日 = jUser請求JOB.被保険者証_後半開始日
							._請求計算_月途中で保険者切替り_終了日 = jUser請求JOB.被保険者証_後半最終日
						End If

						' Under this authentication, a warning is raised when the
						' medical-cooperation addition is set to be counted for the whole month or
						' both periods. This check is skipped when the switch is in the second
						' half.
						If m認証.Is認証_生活介護版_特定施設 Then
							If jUser請求JOB.Is月内保険者変更あり_後半 Then
							Else
								If o計算結果.月単位_種類3X_医療機関連携加算(en.プランまたは実績.実績) = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する Then
									o計算結果.f_Is特定施設版_証変時の医療連携加算は両方に算定するとき警告する()
								End If
							End If
						End If
					End With
				End If


				' Reuse happens only when a schedule designation is set and the previous entry was
				' the same user. Assigning the list shares the same List instance between both
				' results.
				If (.請求_入所または短期または通所_指定 <> cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし) AndAlso (.FK_利用者 = s_前の人のFK_利用者) Then

					'二回公費情報を作っています。不要ですので、
					'前回との比較記録を残して、作り直すのはやめます。
					o計算結果.公費リスト = f_前の人の公費

				Else
					.Make公費情報(.請求年月_月末, Nothing, False)
					s_前の人のFK_利用者 = .FK_利用者
					f_前の人の公費 = .公費リスト
				End If

				' Runs for every user, including when 公費リスト was reused from the previous entry.
				.Make負担額減額(.請求年月_月末, Nothing)

			End With


			Dim b_isS計画あり As Boolean = False
			If i_plan <> en.プランまたは実績.実績 Then
				b_isS計画あり = True
			Else
				' Prepares the per-service-type unit list from the loaded schedules, month data
				' and unit records before Make別表リスト reads them.
				o計算結果.Makeサービス種類別単位数リスト初期化(en.プランまたは実績.実績, o計算結果.DB提供票_月間_リスト, o計算結果.DB月単位情報_実績, o計算結果.DB単位数管理実績_リスト)
			End If


			Dim b_ServiceTeikyoJisseki_Asari As Boolean = False
			Dim DB提供票_対象月_リスト2 As New List(Of cV4_提供票_月間DB_データ)

			' With no schedule designation and a card period present, days outside the period are
			' blanked on each schedule. This covers the main code and every option and attached
			' code. Example: a period from the 1st to the 15th in a 30-day month zeroes days 16 to
			' 30.
			If jUser請求JOB.請求_スケジュール読込み指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし AndAlso (mAdo.isNullDate(s月内終了前半開始日) = False OrElse mAdo.isNullDate(s月内終了前半終了日) = False) Then
				Dim i_死亡日 As Integer = 0
				' A terminal-care death date counts only if it lies in the billing month and
				' inside the card period. Otherwise i_死亡日 stays 0, and no day matches it.
				If fc.d日付関係.西暦YM_Int(o計算結果.DB月単位情報_実績.ターミナルケア加算_死亡日) = o計算結果.DB月単位情報_実績.対象年月 Then
					i_死亡日 = fc.d日付関係.日付D_Int(o計算結果.DB月単位情報_実績.ターミナルケア加算_死亡日)
					If (fc.d日付関係.日付D_Int(s月内終了前半開始日) <= i_死亡日) AndAlso (i_死亡日 <= fc.d日付関係.日付D_Int(s月内終了前半終了日)) Then
					Else
						i_死亡日 = 0
					End If
				End If

				' Walks the list backwards, so DB提供票_対象月_リスト2 receives the kept schedules in
				' reverse order.
				For i_提供 = o計算結果.DB提供票_月間_リスト.Count - 1 To 0 Step -1
					Dim u提供票 As cV4_提供票_月間DB_データ = o計算結果.DB提供票_月間_リスト(i_提供)
					For i_Day = 1 To fc.d日付関係.日付D_Int(o計算結果.請求年月_月末)
						' Tested before the day is zeroed, so the flag records actual service
						' anywhere in the month, not only inside the period. The flag later
						' decides whether a zero-unit error is raised.
						If 0 < u提供票.Get日付(en.プランまたは実績.実績, i_Day, "") OrElse i_Day = i_死亡日 Then
							b_ServiceTeikyoJisseki_Asari = True
						End If

						If (fc.d日付関係.日付D_Int(s月内終了前半開始日) <= i_Day) AndAlso (i_Day <= fc.d日付関係.日付D_Int(s月内終了前半終了日)) Then
						Else
							u提供票.Set日付(i_plan, i_Day, 0, "")

							Dim op_Key As String = ""
							Dim s_opKey_List() As String = u提供票.Getオプション_サービスコード_リスト
							For Each op_Key In s_opKey_List
								u提供票.Set日付(i_plan, i_Day, 0, op_Key)
							Next

							Dim st_Key As String = ""
							Dim s_st_Key_List() As String = u提供票.Get付帯_サービスコード_リスト(False)
							For Each st_Key In s_st_Key_List
								u提供票.Set日付(i_plan, i_Day, 0, st_Key)
							Next
						End If
					Next
					' A schedule is kept if actual visits remain after trimming, or if a death
					' date falls inside the period.
					If (0 < u提供票.実績_実回数) OrElse (0 < i_死亡日) Then
						DB提供票_対象月_リスト2.Add(u提供票)
					End If
				Next
			Else
				For Each u提供票 As cV4_提供票_月間DB_データ In o計算結果.DB提供票_月間_リスト
					' 入所のみ keeps only 入所または入居系 schedules, and 短期のみ keeps only 短期系 ones. Any other
					' designation keeps them all.
					If jUser請求JOB.請求_スケジュール読込み指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ Then
						If (u提供票.Is入所または入居系) = False Then Continue For
					End If

					If jUser請求JOB.請求_スケジュール読込み指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ Then
						If (u提供票.Is短期系) = False Then Continue For
					End If

					DB提供票_対象月_リスト2.Add(u提供票)
				Next
			End If

			' The kept schedules become the monthly schedule list. From that and the unit records,
			' Make別表リスト builds the per-service rows that the flag scan below reads.
			o計算結果.提供票_月間スケジュールリスト = o計算結果.Make提供票リスト(en.プランまたは実績.実績, DB提供票_対象月_リスト2)

			Dim o計算結果_別表用 As List(Of cV4_請求_基本) = o計算結果.Make別表リスト(en.プランまたは実績.実績, o計算結果.提供票_月間スケジュールリスト, o計算結果.DB単位数管理実績_リスト, b_isS計画あり)

			' These totals all start at zero and are handed to Sum単位数_金額 together with the two
			' 上限管理 holders.
			Dim 出力単位数_Wariritu As Integer = 0
			Dim 出力単位数_3A_3B As Integer = 0
			Dim 出力単位数_種類5以上_居宅介護支援_算定済み As Integer = 0
			Dim 出力単位数_計画_日割り種類次第 As Integer = 0
			Dim 実績_原単位数_日割り As Integer = 0
			Dim 実績_単位数_日割り As Integer = 0
			Dim 実績_原単位数_上限管理_日割り As Integer = 0
			Dim i_請求管理_上限管理_用_実績単位数合計_日割り As Integer = 0
			Dim i_請求管理_上限管理_用_種類5以上_居宅介護支援_算定済み As Integer = 0
			Dim i_請求管理_上限管理_用_3A_3B_日割り As Integer = 0
			Dim i_請求管理_上限管理_用_実績単位数合計_種類5以上_日割り As Integer = 0
			Dim i_請求管理_上限管理_用_種類5以上_居宅介護支援_日割り As Integer = 0
			Dim i_請求管理_上限管理_用_種類区分以外_日割り As Integer = 0

			'初期設定
			Dim 上限管理結果反映用_日数あり全利用者サービス合計DB As New Dictionary(Of String, Integer)
			Dim 上限管理結果反映用_日数あり全利用者サービスDB As List(Of cV4_単位数管理DB_データ) = Nothing

			o計算結果.Sum単位数_金額(o計算結果_別表用,
							     上限管理結果反映用_日数あり全利用者サービス合計DB, 上限管理結果反映用_日数あり全利用者サービスDB,
									出力単位数_Wariritu, 出力単位数_3A_3B, 出力単位数_種類5以上_居宅介護支援_算定済み, 出力単位数_計画_日割り種類次第, 実績_原単位数_日割り, 実績_単位数_日割り, 実績_原単位数_上限管理_日割り, i_請求管理_上限管理_用_実績単位数合計_日割り, i_請求管理_上限管理_用_種類5以上_居宅介護支援_算定済み, i_請求管理_上限管理_用_3A_3B_日割り, i_請求管理_上限管理_用_実績単位数合計_種類5以上_日割り, i_請求管理_上限管理_用_種類5以上_居宅介護支援_日割り, i_請求管理_上限管理_用_種類区分以外_日割り, False, Integer.MinValue, Integer.MinValue)

			'以下、請求管理モードの項目
			Dim b_Add_様式第三あり As Boolean = False
			Dim b_Add_様式第三の二あり As Boolean = False
			Dim b_Add_様式第四_訪看あり As Boolean = False
			Dim b_Add_様式第四の二_訪看あり As Boolean = False
			Dim b_Add_様式第六_グループホームあり As Boolean = False
			Dim b_Add_様式第六の二_グループホームあり As Boolean = False
			Dim b_Add_様式第六_特定施設あり As Boolean = False
			Dim b_Add_様式第六の二_特定施設あり As Boolean = False
			Dim b_Add_様式第六_グループホーム短期あり As Boolean = False
			Dim b_Add_様式第六の二_グループホーム短期あり As Boolean = False
			Dim b_Add_様式第六_特定施設短期あり As Boolean = False
			Dim b_Add_様式第八_訪看あり As Boolean = False
			Dim b_Add_様式第九_訪問_あり As Boolean = False

			Dim b_Add_様式第六_新認見_生活 As Boolean = False
			Dim b_Add_様式第六_短期新規_生活 As Boolean = False
			Dim b_Add_様式第六_新認見_療養 As Boolean = False
			Dim b_Add_様式第六_短期新規_療養 As Boolean = False
			Dim b_Add_様式第六_新規入所外_あり As Boolean = False
			Dim b_Add_様式第六の四_短期 As Boolean = False
			Dim b_Add_様式第六の五_短期_強度行動障害時特別対応加算 As Boolean = False
			Dim b_Add_訪問系サービス模様_共通 As Boolean = False
			Dim b_Add_訪問系サービス模様_共通_28 As Boolean = False
			Dim b_Add_居宅介護医療管理指導費あり As Boolean = False
			Dim b_Add_居宅介護医療管理指導費あり950 As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu950 As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu900 As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu900 As Boolean = False
			Dim b_Add_訪問看護支援あり As Boolean = False
			Dim b_Add_訪問看護支援465あり As Boolean = False
			Dim b_Add_特定看護支援あり As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty成人あり As Boolean = False
			Dim b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty行動あり As Boolean = False
			Dim b_Add_訪問看護精神科複数回訪問加算あり As Boolean = False

			' Each row's service type sets flags. The flags then choose which record types Add利用者
			' builds, and later which record lists are searched for errors.
			If jUser請求JOB.請求区分_様式２_区分 Then

				For Each s計模 As cV4_請求_基本 In o計算結果_別表用
					Select Case s計模.intサービス種類
						Case 32
							b_Add_様式第六_新認見_生活 = True
						Case 37
							b_Add_様式第六_短期新規_生活 = True

						Case 33
							b_Add_様式第六_新認見_療養 = True
						Case 36
							b_Add_様式第六_短期新規_療養 = True

						Case 35
							b_Add_様式第六_新規入所外_あり = True

						Case 38
							b_Add_様式第六の四_短期 = True
						Case 39
							b_Add_様式第六の五_短期_強度行動障害時特別対応加算 = True
					End Select

					Select Case s計模.intサービス種類
						Case 27
							b_Add_訪問系サービス模様_共通 = True

						Case 28
							b_Add_訪問系サービス模様_共通_28 = True

						Case 15
							b_Add_居宅介護医療管理指導費あり = True

						Case 65
							b_Add_居宅介護医療管理指導費あり950 = True

						Case 16
							b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu = True

						Case 66
							b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu950 = True

						Case 21
							b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu = True
						Case 24
							b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu900 = True

						Case 22
							b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu = True
						Case 25
							b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu900 = True

						Case 51
							b_Add_訪問看護支援あり = True

						Case 54
							b_Add_訪問看護支援465あり = True

						Case 52
							b_Add_特定看護支援あり = True
					End Select

					If s計模.strサービス種類 = "2A" Then
						b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty成人あり = True
					End If

					If s計模.strサービス種類 = "2B" Then
						b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty行動あり = True
					End If
					If s計模.strサービス種類 = "55" Then
						b_Add_訪問看護精神科複数回訪問加算あり = True
					End If
				Next

				' Only the first matching branch of this chain runs. Example: a row of type 37
				' together with one of type 38 builds the グループホーム pair and skips the 短期 pair. The
				' True/False argument pair makes each call build its 二 variant or not.
				If (b_Add_様式第六_新認見_生活 = True) OrElse (b_Add_様式第六_短期新規_生活 = True) Then
					' 入所前の状況 is saved and put back after each Add利用者 call. This keeps whatever the
					' call leaves in it out of the next call and the later steps.
					Dim C_前の状況 As String = o計算結果.入所前の状況
					b_Add_様式第六_グループホームあり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
					o計算結果.入所前の状況 = C_前の状況
					b_Add_様式第六の二_グループホームあり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, True, False)
					o計算結果.入所前の状況 = C_前の状況
				ElseIf (b_Add_様式第六_新認見_療養 = True) OrElse (b_Add_様式第六_短期新規_療養 = True) OrElse (b_Add_様式第六_新規入所外_あり = True) Then
					Dim C_前の状況 As String = o計算結果.入所前の状況
					b_Add_様式第六_特定施設あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
					o計算結果.入所前の状況 = C_前の状況
					b_Add_様式第六の二_特定施設あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, True, False)
					o計算結果.入所前の状況 = C_前の状況
				ElseIf (b_Add_様式第六の四_短期 = True) OrElse (b_Add_様式第六の五_短期_強度行動障害時特別対応加算 = True) Then
					Dim C_前の状況 As String = o計算結果.入所前の状況
					b_Add_様式第六_グループホーム短期あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, True)
					o計算結果.入所前の状況 = C_前の状況
					b_Add_様式第六の二_グループホーム短期あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, True, True)
					o計算結果.入所前の状況 = C_前の状況
				ElseIf (b_Add_訪問系サービス模様_共通 = True) OrElse (b_Add_訪問系サービス模様_共通_28 = True) Then
					Dim C_前の状況 As String = o計算結果.入所前の状況
					b_Add_様式第六_特定施設短期あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0六, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, True)
					o計算結果.入所前の状況 = C_前の状況
				End If

				' Unlike the chain above, these checks are independent, so one user can get 様式第0九,
				' 第0四, 第0三 and 第0八 records together.
				If (b_Add_特定看護支援あり = True) OrElse (b_Add_訪問看護精神科複数回訪問加算あり = True) Then
					b_Add_様式第九_訪問_あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0九, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
				End If

				If (b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu = True) OrElse (b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu900 = True) OrElse (b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty成人あり = True) OrElse (b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty行動あり = True) Then
					b_Add_様式第四_訪看あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0四, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
					b_Add_様式第四の二_訪看あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0四, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, True, False)
				End If

				If (b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu = True) OrElse (b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu900 = True) Then
					b_Add_様式第三あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0三, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
					b_Add_様式第三の二あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0三, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, True, False)
				End If

				If (b_Add_訪問看護支援あり = True) OrElse (b_Add_訪問看護支援465あり = True) Then
					b_Add_様式第八_訪看あり = cV4_データ_様式_共通.Add利用者(en.伝送様式_タイプ.様式第0八, i請求計算方法, o計算結果, o計算結果_別表用, o国保連データ_リスト, False, False)
				End If
			End If

			' The message list is started fresh for each user, while エラー要因 keeps any value the
			' entry already had.
			jUser請求JOB.ErrMsg_リスト = New List(Of String)
			' Schedules are grouped by Key. A group with no 継続支援加算 codes is skipped. Rows whose
			' 真の開始日付 is "異なる" are left out of the check. A group holding both a 継続支援加算 code and a
			' サービス提供体制強化加算 code adds one message.
			For Each sv種類_その月で区切る As IGrouping(Of Integer, cV4_請求_基本) In o計算結果.提供票_月間スケジュールリスト.GroupBy(Function(val As cV4_請求_基本) val.Key)
				Dim Fix_種類 As String() = ServiceCodeManager.Get継続支援加算Codes(sv種類_その月で区切る.Key)
				If Fix_種類.Any = False Then Continue For

				Dim or継続支援加算真の開始と終了で区切る As cV4_請求_基本() = sv種類_その月で区切る.Where(Function(val As cV4_請求_基本) val.真の開始日付 <> "異なる").ToArray

				If or継続支援加算真の開始と終了で区切る.Any(Function(val) Fix_種類.Contains(val.サービスコード) = True) AndAlso or継続支援加算真の開始と終了で区切る.Any(Function(val) CALC計算済の定数.Fix定数_キー_サービス提供体制強化加算_種類.Contains(val.サービスコード) = True) Then
					jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_同時算定不可
					jUser請求JOB.ErrMsg = ServiceCodeManager.Get継続支援加算名称() & "とサービス提供体制強化加算は同時に算定できません。"
					jUser請求JOB.ErrMsg_リスト.Add(jUser請求JOB.ErrMsg)
				End If
			Next

			' The user counts as a result only when at least one Add利用者 call returned True.
			If b_Add_様式第三あり OrElse b_Add_様式第三の二あり OrElse b_Add_様式第四_訪看あり OrElse b_Add_様式第四の二_訪看あり OrElse b_Add_様式第六_グループホームあり OrElse b_Add_様式第六の二_グループホームあり OrElse b_Add_様式第六_特定施設あり OrElse b_Add_様式第六の二_特定施設あり OrElse b_Add_様式第六_グループホーム短期あり OrElse b_Add_様式第六の二_グループホーム短期あり OrElse b_Add_様式第六_特定施設短期あり OrElse b_Add_様式第八_訪看あり OrElse b_Add_様式第九_訪問_あり Then
				o計算結果_利用者リスト.Add(o計算結果)

				If o計算結果.is区分支給限度額が基準より低い(en.プランまたは実績.実績) Then
					jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_区分支給限度額が基準より低い
					jUser請求JOB.ErrMsg = o計算結果.createErrorMsg区分支給限度額が基準より低い(en.プランまたは実績.実績)
					jUser請求JOB.ErrMsg_リスト.Add(jUser請求JOB.ErrMsg)
				End If

				' 様式第一 errors are read from every entry in o国保連データ_リスト. Each エラー情報 array is read
				' from index 0 and stops at the first empty string, so at most 100 messages per
				' record.
				For Each o国保連データ As cデータ_請求_国保連 In o国保連データ_リスト
					With o国保連データ
						For iエラー情報c As Integer = 0 To 99
							If "" = .V4_様式第一.エラー情報(iエラー情報c) Then Exit For
							jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_様式第一
							jUser請求JOB.ErrMsg_リスト.Add(.V4_様式第一.エラー情報(iエラー情報c))
						Next

						' These three arrays are parallel: index i of the list array pairs with
						' index i of both cause arrays, so their order must change together.
						' Example: index 2 is 様式第四, giving エラー_様式第四 or エラー_様式第四の二 when Is予防.
						Dim l様式番号リスト As List(Of cV4_データ_様式_共通)() = {.V4_様式第二_リスト, .V4_様式第三_リスト, .V4_様式第四_リスト, .V4_様式第六_リスト, .V4_様式第八_リスト, .V4_様式第九_リスト, .V4_様式第六_短期_リスト}
						Dim fエラー要因 As en.請求_利用者JOB_定義() = {
							en.請求_利用者JOB_定義.エラー_様式第二,
							en.請求_利用者JOB_定義.エラー_様式第三,
							en.請求_利用者JOB_定義.エラー_様式第四,
							en.請求_利用者JOB_定義.エラー_様式第六,
							en.請求_利用者JOB_定義.エラー_様式第八,
							en.請求_利用者JOB_定義.エラー_様式第九,
							en.請求_利用者JOB_定義.エラー_様式第六}
						Dim fエラー要因_二 As en.請求_利用者JOB_定義() = {
							en.請求_利用者JOB_定義.エラー_様式第二の二,
							en.請求_利用者JOB_定義.エラー_様式第三の二,
							en.請求_利用者JOB_定義.エラー_様式第四の二,
							en.請求_利用者JOB_定義.エラー_様式第六の二,
							en.請求_利用者JOB_定義.エラー_様式第八,
							en.請求_利用者JOB_定義.エラー_様式第九,
							en.請求_利用者JOB_定義.エラー_様式第六の六}

						For i様式 = 0 To l様式番号リスト.Length - 1
							' Each list is searched only when the flags that would have created
							' its records are set. A Continue For here skips that list entirely.
							If l様式番号リスト(i様式).Equals(.V4_様式第二_リスト) Then
								If b_Add_居宅介護医療管理指導費あり OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu OrElse b_Add_居宅介護医療管理指導費あり950 OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_VisitHaiyuu950 Then
								Else
									Continue For
								End If
							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第三_リスト) Then
								If b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_DayHaiyuu900 Then
								Else
									Continue For
								End If
							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第四_リスト) Then
								If b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_NightHaiyuu900 OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty成人あり OrElse b_Add_厚労省発行予防給付関係単位別金額管理票_LifeDiffculty行動あり Then
								Else
									Continue For
								End If
							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第六_リスト) Then
								If b_Add_様式第六_新認見_生活 OrElse b_Add_様式第六_短期新規_療養 OrElse b_Add_様式第六_新認見_療養 OrElse b_Add_様式第六_短期新規_生活 OrElse b_Add_様式第六_新規入所外_あり Then
								Else
									Continue For
								End If
							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第六_短期_リスト) Then
								If b_Add_様式第六の四_短期 OrElse b_Add_様式第六の五_短期_強度行動障害時特別対応加算 OrElse b_Add_訪問系サービス模様_共通 OrElse b_Add_訪問系サービス模様_共通_28 Then
								Else
									Continue For
								End If

							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第八_リスト) Then
								If b_Add_訪問看護支援あり OrElse b_Add_訪問看護支援465あり Then
								Else
									Continue For
								End If
							End If

							If l様式番号リスト(i様式).Equals(.V4_様式第九_リスト) Then
								If b_Add_特定看護支援あり OrElse b_Add_訪問看護精神科複数回訪問加算あり Then
								Else
									Continue For
								End If
							End If

							For Each o様式_共通 As cV4_データ_様式_共通 In l様式番号リスト(i様式)
								' Only records belonging to the current user are read. Each
								' message overwrites エラー要因, so the cause left on the entry is the
								' one of the last message found.
								If o計算結果.FK_利用者 <> o様式_共通.FK_利用者 Then Continue For

								For iエラー情報c As Integer = 0 To 99
									If "" = o様式_共通.伝送_01_基本情報.エラー情報(iエラー情報c) Then Exit For
									If o様式_共通.Is予防 Then
										jUser請求JOB.エラー要因 = fエラー要因_二(i様式)
									Else
										jUser請求JOB.エラー要因 = fエラー要因(i様式)
									End If
									jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_01_基本情報.エラー情報(iエラー情報c))
								Next

								For i明細行_c As Integer = 0 To o様式_共通.伝送_02_明細情報_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_02_明細情報_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										If o様式_共通.Is予防 Then
											jUser請求JOB.エラー要因 = fエラー要因_二(i様式)
										Else
											jUser請求JOB.エラー要因 = fエラー要因(i様式)
										End If
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_02_明細情報_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next

								For i明細行_c As Integer = 0 To o様式_共通.伝送_10_集計情報_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_10_集計情報_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										If o様式_共通.Is予防 Then
											jUser請求JOB.エラー要因 = fエラー要因_二(i様式)
										Else
											jUser請求JOB.エラー要因 = fエラー要因(i様式)
										End If
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_10_集計情報_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next

								For i明細行_c As Integer = 0 To o様式_共通.伝送_11_特定入所者情報_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_11_特定入所者情報_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										If o様式_共通.Is予防 Then
											jUser請求JOB.エラー要因 = fエラー要因_二(i様式)
										Else
											jUser請求JOB.エラー要因 = fエラー要因(i様式)
										End If
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_11_特定入所者情報_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next

								' The emergency-treatment lines always take the cause from fエラー要因,
								' whatever Is予防 says.
								For i明細行_c As Integer = 0 To o様式_共通.伝送_03_緊急時治療管理_入所_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_03_緊急時治療管理_入所_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										jUser請求JOB.エラー要因 = fエラー要因(i様式)
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_03_緊急時治療管理_入所_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next

								For i明細行_c As Integer = 0 To o様式_共通.伝送_03_緊急時治療管理_短期_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_03_緊急時治療管理_短期_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										jUser請求JOB.エラー要因 = fエラー要因(i様式)
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_03_緊急時治療管理_短期_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next

								For i明細行_c As Integer = 0 To o様式_共通.伝送_12_社会福祉法人_リスト.Count - 1
									For iエラー情報c As Integer = 0 To 99
										If "" = o様式_共通.伝送_12_社会福祉法人_リスト(i明細行_c).エラー情報(iエラー情報c) Then Exit For
										If o様式_共通.Is予防 Then
											jUser請求JOB.エラー要因 = fエラー要因_二(i様式)
										Else
											jUser請求JOB.エラー要因 = fエラー要因(i様式)
										End If
										jUser請求JOB.ErrMsg_リスト.Add(o様式_共通.伝送_12_社会福祉法人_リスト(i明細行_c).エラー情報(iエラー情報c))
									Next
								Next
							Next

						Next

					End With
				Next
			Else
				' No record was built. The zero-unit error is raised only when no actual service
				' was seen all month and the card period either has no start or starts on the
				' second-half start date.
				If b_ServiceTeikyoJisseki_Asari = False Then
					If mAdo.isNullDate(s月内終了前半開始日) OrElse s月内終了前半開始日 = jUser請求JOB.被保険者証_後半開始日 Then
						jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_実績単位数が０
						jUser請求JOB.ErrMsg_リスト.Add("実績の単位数が０です")
					End If
				Else
					'実績データは存在する
				End If
			End If


			' Set after the other checks, so this cause replaces any earlier one while the earlier
			' messages stay in the list.
			If "" <> o計算結果.食費_居住費エラー情報 Then
				jUser請求JOB.ErrMsg_リスト.Add(o計算結果.食費_居住費エラー情報)
				jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_特定入所者サービス費
			End If


			' Any entry whose cause is not エラー_なし is reported, including a cause the entry already
			' carried before this calculation.
			If jUser請求JOB.エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
			Else
				o計算エラー_利用者リスト.Add(jUser請求JOB)
			End If


		Next

	End Sub


End Class
