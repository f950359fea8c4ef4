' Snapshot types that copy selected per-day billing entries out of a month's schedule rows and
' write them back later. For additions not held in room data, the backup pass filters each row's
' option codes by the active edition flag. It gathers one entry per service code, holding the
' per-day values and the month info's terminal-care dates. The restore pass writes those days back
' into every insured row and copies the dates back to the month info. For ancillary services,
' backup records per code the days with both actual use and a planned count, and restore clears
' each insured row's ancillary services and re-adds them from the snapshot; each pair is used
' backup first, restore later, with the same list as the only shared state.
Partial Public Class c利用者_プロパティ
	'========================================================================================
	'　一つの加算で間隔を空けて複数回利用することやありうる。
	'	 例:特別診療費(I)×６回（2000円満額÷６ｶｲ＝333）
	'　　これが1カ月で月末に集計すると　333×６回　＝　1998円　になってしまうのでは？
	'	という理由で、その月の開始日の集計の時に消す（ぬきだしておく）
	'2017.07.01追加
	'========================================================================================
	Partial Public Class c部屋情報に存在しない加算_保存用
		''' <summary>
		''' Key of an entry; backup looks an entry up by this code before creating one, so one list
		''' holds at most one entry per code.
		''' </summary>
		Public サービスコード As String
		Public サービス名称 As String
		''' <summary>
		''' Indexed by day 1 to 32 in both routines.
		''' </summary>
		Public 日付List(0 To 32) As Integer
		''' <summary>
		''' These three dates are copied from the month info only when the entry is first created,
		''' and restore copies them back; later rows do not refresh them.
		''' </summary>
		Public ターミナルケア加算_死亡日 As Date
		Public ターミナルケア加算_開始日 As Date
		Public ターミナルケア加算_終了日 As Date
		'========================================================================================
		'　部屋情報に存在しない加算backup:
		'========================================================================================
		Shared Sub s_部屋情報に存在しない加算_バックアップ( _
			ByVal i予定または実績 As FCLib.en.プランまたは実績, _
			ByVal i月単位情報 As cV4_請求_月単位情報, _
			ByVal io部屋情報に存在しない加算_リスト As List(Of c利用者_プロパティ.c部屋情報に存在しない加算_保存用), _
			ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ) _
			)

			For Each v As cV4_提供票_月間DB_データ In i提供票データ_リスト
				For Each ss As String In v.Getオプション_サービスコード_リスト
					Dim サービスコード As String = ss

					'---検索したい項目のみ実行させる---------------------------------------------------------
					Dim pIs情報に存在しない加算 As Boolean = False
					' Only one edition branch runs, checked in this order. If no edition flag is
					' on, nothing is collected.
					If FCLib.fc.Is生活介護版 Then
						Select Case サービスコード
							Case cV4_月間スケジュール32_認知GH.Code退居時相談援助加算, _
								cV4_月間スケジュール32_認知GH.Code看取り介護加算１, _
								cV4_月間スケジュール32_認知GH.Code看取り介護加算２, _
								cV4_月間スケジュール32_認知GH.Code看取り介護加算３, _
								cV4_月間スケジュール33_特定施設.Code看取り介護加算１, _
								cV4_月間スケジュール33_特定施設.Code看取り介護加算２, _
								cV4_月間スケジュール33_特定施設.Code看取り介護加算３

								pIs情報に存在しない加算 = True
						End Select
					ElseIf FCLib.fc.Is老健版 Then
						' In 老健版 a code counts only on rows whose service kind is 保健施設; the same
						' code on another kind of row is ignored.
						Select Case v.intサービス種類
							Case FCLib.en事業.保健施設
								Select Case サービスコード
									Case cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１, _
										cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２, _
										cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１, _
										cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２, _
										cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１, _
										cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２, _
										cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１, _
										cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２, _
										cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１, _
										cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２, _
										cV4_月間スケジュール52_保健施設.Code退所時指導加算, _
										cV4_月間スケジュール52_保健施設.Code退所時情報提供加算, _
										cV4_月間スケジュール52_保健施設.Code退所前連携加算, _
										cV4_月間スケジュール52_保健施設.Code老人訪問看護指示加算, _
										cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１, _
										cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２, _
										cV4_月間スケジュール52_保健施設.Code緊急時治療管理１, _
										cV4_月間スケジュール52_保健施設.Code緊急時治療管理２, _
										cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ, _
										cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ

										pIs情報に存在しない加算 = True
								End Select
						End Select
					ElseIf FCLib.fc.Is特養版 Then
						' Select Case True takes the first listed condition that is true, and each
						' condition here also requires the row's kind to equal the edition's kind.
						Select Case True
							Case (FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code在宅入所相互利用加算), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所前連携加算), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算), _
									(FCLib.fc.特養版_サービス種類 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算)

								pIs情報に存在しない加算 = True
						End Select
					ElseIf FCLib.fc.Is介護医療院版 Then
						Select Case True
							Case (FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所時指導加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所時情報提供加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所前連携加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code緊急時治療管理), _
									(FCLib.en事業.介護医療院 = v.intサービス種類 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用)

								pIs情報に存在しない加算 = True
						End Select
					End If

					If pIs情報に存在しない加算 Then
						'---見つかった場合のみ実行---------------------------------------------------------
						Dim m部屋情報に存在しない加算 As c部屋情報に存在しない加算_保存用 = (From i In io部屋情報に存在しない加算_リスト Where i.サービスコード = サービスコード).FirstOrDefault
						' The first row carrying a code creates its entry. Rows of other service
						' kinds with the same code then add their days to that same entry.
						If m部屋情報に存在しない加算 Is Nothing Then

							m部屋情報に存在しない加算 = New c部屋情報に存在しない加算_保存用
							io部屋情報に存在しない加算_リスト.Add(m部屋情報に存在しない加算)
							With m部屋情報に存在しない加算
								.サービスコード = サービスコード

								Dim サービス名称 As String = ""
								Dim 単位数 As Integer = 0
								' The master key is the row's service kind text joined to the
								' code; the unit count returned here is not kept.
								Call ServiceCodeManager.GetKaigoMasterNameAndTanniSu(Nothing, v.strサービス種類 & サービスコード, サービス名称, 単位数)

								.サービス名称 = サービス名称

								'ターミナルケア加算は月単位情報におく
								.ターミナルケア加算_死亡日 = i月単位情報.ターミナルケア加算_死亡日
								.ターミナルケア加算_開始日 = i月単位情報.ターミナルケア加算_開始日
								.ターミナルケア加算_終了日 = i月単位情報.ターミナルケア加算_終了日
							End With
						End If

						'---共通の部分-------------------------------------------------------------------------
						'-利用されている日付がある場合------------------------------------------------
						For i日付 As Integer = 1 To 32
							' Only positive counts are written, so a later row's zero keeps an
							' earlier row's day. Example: row A has 1 on day 5 and row B has 0, so
							' the entry keeps 1.
							If 0 < v.Get日付(i予定または実績, i日付, サービスコード) Then
								With m部屋情報に存在しない加算
									.日付List(i日付) = v.Get日付(i予定または実績, i日付, サービスコード)
								End With
							End If

							'---特殊処理-------------------------------------------------------------------------
							Select Case True
								' For these codes every day's value is copied whatever it is, so a
								' later row's zero replaces an earlier count. Example: row A has 2
								' on day 5 and row B has 0, so the entry ends with 0.
								Case (FCLib.fc.Is特養版 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算), _
									(FCLib.fc.Is特養版 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算), _
									(FCLib.fc.Is特養版 AndAlso サービスコード = cV4_月間スケジュール51_福祉施設.Code口腔衛生管理加算), _
									(m認証.Is認証_生活介護版_GH AndAlso サービスコード = cV4_月間スケジュール32_認知GH.Code退居時相談援助加算), _
									(FCLib.fc.Is介護医療院版 AndAlso サービスコード = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算)

									'┬┬┬以下のみ１か月に複数回算定できる(日別算定)┬┬┬
									m部屋情報に存在しない加算.日付List(i日付) = v.Get日付(i予定または実績, i日付, サービスコード)
							End Select
							'-------------------------------------------------------------------------------------
						Next i日付
					End If
				Next ss
			Next v
		End Sub
		'------------------------------------------------
		Shared Sub s_部屋情報に存在しない加算_リストア( _
			ByVal i予定または実績 As FCLib.en.プランまたは実績, _
			ByVal io月単位情報 As cV4_請求_月単位情報, _
			ByVal io部屋情報に存在しない加算_リスト As List(Of c利用者_プロパティ.c部屋情報に存在しない加算_保存用), _
			ByVal io提供票データ_リスト As List(Of cV4_提供票_月間DB_データ) _
			)

			'---情報に存在しない加算 保存-----------------------------------------------------------------

			For Each v As cV4_提供票_月間DB_データ In io提供票データ_リスト
				' Rows outside insurance are left as they are.
				If v.Is保険外_スケジュール Then Continue For
				'-------------------------------------------

				For Each m部屋情報に存在しない加算 As c部屋情報に存在しない加算_保存用 In io部屋情報に存在しない加算_リスト
					' Day 32 is always written. Days 1 to 31 are written only when the row reports
					' a positive value for that day with no code given; other days keep the row's
					' existing value.
					For i日付 As Integer = 1 To 32
						'-利用されている日付がある場合------------------------------------------------
						If i日付 = 32 OrElse 0 < v.Get日付(i予定または実績, i日付, "") Then
							'--特殊処理（他科受診時の加算を一部戻す)--------------------------------------------------------------
							If FCLib.fc.Is介護医療院版 AndAlso m部屋情報に存在しない加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
								' For 他科受診時費用 in 介護医療院版, a used day is reset to 0 rather than
								' restored.
								v.Set日付(i予定または実績, i日付, 0, m部屋情報に存在しない加算.サービスコード)
							Else
								' Other codes come back as a flag, so a saved count of 2 is
								' written as 1 and a saved 0 as 0.
								v.Set日付(i予定または実績, i日付, IIf(0 < m部屋情報に存在しない加算.日付List(i日付), 1, 0), m部屋情報に存在しない加算.サービスコード)
							End If
							'-------------------------------------------------------------------------------------
						End If

						'--特殊処理(以下のみ１か月に複数回算定できる)--------------------------------------------------------------
						If (FCLib.fc.Is特養版 _
							AndAlso (m部屋情報に存在しない加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算 _
								OrElse m部屋情報に存在しない加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算)) _
									OrElse (m認証.Is認証_生活介護版_GH AndAlso m部屋情報に存在しない加算.サービスコード = cV4_月間スケジュール32_認知GH.Code退居時相談援助加算) _
									OrElse (FCLib.fc.Is介護医療院版 AndAlso m部屋情報に存在しない加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算) Then
							' For the codes billable several times a month, the saved count is
							' then written as it is, on every day 1 to 32 whether or not the row
							' used that day. This replaces the flag written just above.
							v.Set日付(i予定または実績, i日付, m部屋情報に存在しない加算.日付List(i日付), m部屋情報に存在しない加算.サービスコード)
						End If
						'-------------------------------------------------------------------------------------
					Next i日付

					'----------------------------------------------
					io月単位情報.ターミナルケア加算_死亡日 = m部屋情報に存在しない加算.ターミナルケア加算_死亡日
					io月単位情報.ターミナルケア加算_開始日 = m部屋情報に存在しない加算.ターミナルケア加算_開始日
					io月単位情報.ターミナルケア加算_終了日 = m部屋情報に存在しない加算.ターミナルケア加算_終了日
				Next m部屋情報に存在しない加算
			Next v
		End Sub
	End Class
	'---------------------------------------------------------------------------------------------------------
	Public Class c付帯サービス_保存用
		Public 付帯サービス_コード As String
		''' <summary>
		''' One count per code, not per day; restore writes this same count on every flagged day.
		''' </summary>
		Public 個数 As Integer
		''' <summary>
		''' Bounds are 0 to 31; days 1 to 31 are used and slot 0 stays false.
		''' </summary>
		Public 日付(31) As Boolean

		''' <summary>
		''' Joins the non-insurance service's billing name, the code in parentheses, and the count
		''' with dates, such as name(code) 2回 (3日,10日).
		''' </summary>
		Public Function ToString() As String
			Dim s As String = ""
			s = mCashManager.Get保険外サービス情報(付帯サービス_コード).課金名称 & "(" & 付帯サービス_コード & ")"
			s = s & " " & Me.f_edit日付編集(en日付編集.回数と日付)
			Return s
		End Function
		''' <summary>
		''' Example with days 3 and 10 flagged: 日付のみ gives 3日,10日, 回数と日付 gives 2回 (3日,10日), and 回数
		''' gives 2回 followed by a space. With no day flagged, the count modes give 0回 and a space.
		''' </summary>
		Function f_edit日付編集(ByVal i編集方法 As en日付編集) As String
			Dim s As String = ""

			Dim i回数 As Integer = 0
			For i指定日 As Integer = 1 To 31
				If Me.日付(i指定日) Then
					i回数 += 1
				End If
			Next i指定日

			'回数と日付 または 日付のみ
			If i編集方法 = en日付編集.回数と日付 OrElse i編集方法 = en日付編集.日付のみ Then
				For i指定日 As Integer = 1 To 31
					If Me.日付(i指定日) Then
						If s <> "" Then
							s = s & ","
						End If

						s = s & CStr(i指定日) & "日"

					End If
				Next i指定日
			End If

			'回数 または 回数と日付
			If i編集方法 = en日付編集.回数 OrElse i編集方法 = en日付編集.回数と日付 Then
				' Parentheses appear only when a date list was built, which in these modes happens
				' only for 回数と日付.
				s = CStr(i回数) & "回 " & CStr(IIf(s <> "", "(", "")) & s & CStr(IIf(s <> "", ")", ""))
			End If

			Return s
		End Function

		''' <summary>
		''' Members number from 0: 回数 is 0, 回数と日付 1, 日付のみ 2.
		''' </summary>
		Enum en日付編集
			回数
			回数と日付
			日付のみ
		End Enum

		Shared Sub s_付帯サービス_バックアップ( _
			ByVal io付帯サービス_リスト As List(Of c付帯サービス_保存用), _
			ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ) _
			)

			For Each v As cV4_提供票_月間DB_データ In i提供票データ_リスト
				' A day is saved only when the row has actual use that day and a positive planned
				' ancillary count for the code; planned, not actual, ancillary values are read.
				If v.Is保険外_スケジュール Then Continue For

				For i日付 As Integer = 1 To 31
					For Each s付帯サービスコード As String In v.Get付帯_サービスコード_リスト
						Dim 付帯サービスコード As String = s付帯サービスコード

						'-実績のある日付がある場合------------------------------------------------
						If 0 < v.Get実績_日付(i日付) Then
							'-サービスコードが存在する場合--------------------------------------------
							If 0 < v.Get日付_付帯サービス(FCLib.en.プランまたは実績.予定, i日付, 付帯サービスコード) Then
								Dim m保存用 As c付帯サービス_保存用 = Nothing
								' A linear search by code keeps a single entry per code across all
								' rows.
								For Each m付帯サービス_ As c付帯サービス_保存用 In io付帯サービス_リスト
									If m付帯サービス_.付帯サービス_コード = 付帯サービスコード Then
										m保存用 = m付帯サービス_
										Exit For
									End If
								Next m付帯サービス_

								If m保存用 Is Nothing Then
									m保存用 = New c付帯サービス_保存用
									io付帯サービス_リスト.Add(m保存用)
								End If

								With m保存用
									.付帯サービス_コード = 付帯サービスコード
									' The count is overwritten on each matching day, so the last
									' one in row and day order wins.
									.個数 = v.Get日付_付帯サービス(FCLib.en.プランまたは実績.予定, i日付, 付帯サービスコード)
									.日付(i日付) = True
								End With
								'---------------------------------------------------------------------------------------------
							End If
							'-----------------------------------------------------------------
						End If
						'-----------------------------------------------------------------------------
					Next s付帯サービスコード

				Next i日付
			Next v
		End Sub
		'------------------------------------------------
		Shared Sub s_付帯サービス_リストア( _
			ByVal io付帯サービス_リスト As List(Of c付帯サービス_保存用), _
			ByVal io提供票データ_リスト As List(Of cV4_提供票_月間DB_データ) _
			)

			For Each v As cV4_提供票_月間DB_データ In io提供票データ_リスト
				' Each insured row's ancillary services are cleared first, so codes missing from
				' the snapshot disappear from that row.
				If v.Is保険外_スケジュール Then Continue For

				'------------------------------------------------
				v.Clear付帯サービス()

				'------------------------------------------------
				For Each m付帯サービス As c付帯サービス_保存用 In io付帯サービス_リスト
					For i日付 As Integer = 1 To 31
						'-実績のある日付がある場合------------------------------------------------
						If 0 < v.Get実績_日付(i日付) Then
							'-------------------------------------------------------------------
							v.Add付帯サービス(m付帯サービス.付帯サービス_コード)
							' On days with actual use, the planned value is the saved count if the
							' day was flagged, else 0.
							v.Set日付_付帯サービス(FCLib.en.プランまたは実績.予定, i日付, IIf(m付帯サービス.日付(i日付), m付帯サービス.個数, 0), m付帯サービス.付帯サービス_コード)
						End If
						'-----------------------------------------------------------------------------

						'-外泊時費用--------------------------------------------------------------------
						If 0 < v.Get日付(FCLib.en.プランまたは実績.予定, i日付, cV4_月間スケジュール51_福祉施設.Code外泊時費用) Then
							' On days the row plans 外泊時費用, codes whose non-insurance service is of
							' the 居住費 kind are written again. This also covers days without actual
							' use.
							Dim m保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(m付帯サービス.付帯サービス_コード)
							If m保険外サービス._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.居住費 Then

								v.Add付帯サービス(m付帯サービス.付帯サービス_コード)
								v.Set日付_付帯サービス(FCLib.en.プランまたは実績.予定, i日付, IIf(m付帯サービス.日付(i日付), m付帯サービス.個数, 0), m付帯サービス.付帯サービス_コード)
							End If
						End If
						'-----------------------------------------------------------------------------
					Next i日付
				Next m付帯サービス
			Next v
		End Sub
		Shared Sub s_Clear指定日の付帯サービス( _
			ByVal io付帯サービス_リスト As List(Of c付帯サービス_保存用), _
			ByVal i日付 As Integer _
			)
			For Each s As c付帯サービス_保存用 In io付帯サービス_リスト
				' Only the day flags change and counts stay; a day outside 0 to 31 makes the array
				' access throw.
				s.日付(i日付) = False
			Next s
		End Sub
	End Class

	''' <summary>
	''' 不明 is the first member with value 0, so an unset value of this type reads as 不明.
	''' </summary>
	Public Enum enumサービス提供体制加算
		不明
		なし
		Ⅰ
		Ⅱ
		Ⅲ
	End Enum

End Class
