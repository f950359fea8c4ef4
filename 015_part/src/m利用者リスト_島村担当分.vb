' Draws the per-user list cells for the current tab: the column headings, a footer flag, each
' row's latest record number and date, a three-bar date gauge, and a fixed-width sort key. The
' header, row and key routines branch on the globals MajorNo, MinorNo and PageNo, so they must see
' the same tab state for the headings, the cells and the sort order to match. Row cells take a
' count and a latest date from the cached user record cCashRiyosya. They place the number at x 130
' and the date at x 150 or 155, below headings drawn at about the same x.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.gグラフィック関係
Imports FCLib.mAdo
Imports FCLib.fc.d日付関係
Imports System.Drawing
Imports FCLib.en
Imports System.Data.SqlClient
Module m利用者リスト_島村担当分
	''' <summary>
	''' Draws the column headings and returns True for the tabs that use them. The i表面色 argument is
	''' set to black on the next line, so every heading is black whatever the caller passes. Heading
	''' x positions run from 90 to 145 so each label sits over the cells that 利用者リスト_Extra表示処理
	''' writes at x 130 and 150/155.
	''' </summary>
	Function 利用者リスト_ヘッダ表示処理(ByVal g As System.Drawing.Graphics, ByVal width As Integer, ByVal height As Integer, ByVal i表面色 As Color) As Boolean
		i表面色 = Color.Black
		Dim Ret As Boolean = False
		Select Case MajorNo
			Case en.タブボタン_番号.利用者情報
				Ret = True
				draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
				Select Case MinorNo
					Case en.タブシート_番号.利用者情報_注意事項
						draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
					Case en.タブシート_番号.利用者情報_認定調査
						draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
				End Select
			Case en.タブボタン_番号.アセスメント
				Ret = True
				draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
				Select Case MinorNo
					Case en.タブシート_番号.アセスメント_簡易, en.タブシート_番号.アセスメント_包括的自立支援
						draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
					Case en.タブシート_番号.アセスメント_ガイドライン
						draw文字列(g, 90, 4, "No 作成日:認定調査実施日", i表面色, "ＭＳ ゴシック", 9, True)
				End Select
			Case en.タブボタン_番号.居宅サービス計画, en.タブボタン_番号.施設サービス計画
				Ret = True
				draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
				Select Case MinorNo
					'2016/4/15　自立支援を追加　居宅サービス自立支援計画書
					Case en.タブシート_番号.居宅サービス計画書_予防計画書, en.タブシート_番号.居宅サービス計画書_基本調査, en.タブシート_番号.居宅サービス計画書_サービス利用申込み
						draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
					Case en.タブシート_番号.提供サービス計画書_経過記録, en.タブシート_番号.施設サービス計画書_経過記録, en.タブシート_番号.居宅サービス計画書_介護経過
						draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
					Case en.タブシート_番号.施設サービス計画書_通所, en.タブシート_番号.施設サービス計画書_アセスメント, en.タブシート_番号.提供サービス計画書_訪問介護, en.タブシート_番号.提供サービス計画書_訪問看護, en.タブシート_番号.提供サービス計画書_通所介護
						draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
					Case en.タブシート_番号.施設サービス計画書_リハビリ計画, en.タブシート_番号.施設サービス計画書_栄養計画
						' Pages 0 and 1 use the count-and-latest-run-date heading. Page 2 uses the
						' number-and-date heading.
						Select Case PageNo
							Case 0
								draw文字列(g, 120, 4, "登録数 直近の実施日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 1
								draw文字列(g, 120, 4, "登録数 直近の実施日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 2
								draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
						End Select
					Case en.タブシート_番号.居宅サービス計画書_TOP
					Case en.タブシート_番号.施設サービス計画書_施設, en.タブシート_番号.施設サービス計画書_療養指導, en.タブシート_番号.居宅サービス計画書_居宅計画書 '居宅サービス自立支援計画書
						Select Case PageNo
							Case 3
								draw文字列(g, 120, 4, "登録数 最新開催日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 4, 5
								draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
							Case Else
								' Page 9 of the 施設 sheet gets its own heading at x 105. Every
								' other page of these three sheets falls back to the
								' number-and-date heading.
								If MinorNo = en.タブシート_番号.施設サービス計画書_施設 And PageNo = 9 Then
									draw文字列(g, 105, 4, "総括数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
								Else

									draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
								End If
						End Select
				End Select
			' This branch draws headings but never sets Ret, so the function returns False for
			' this tab even though text was drawn.
			Case en.タブボタン_番号.施設利用管理
				Select Case MinorNo
					Case en.タブシート_番号.施設管理_R4
						draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
						Select Case PageNo
							Case 0
								draw文字列(g, 130, 4, "No 登録日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 1
								draw文字列(g, 130, 4, "No 作成開始日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 2
								draw文字列(g, 130, 4, "No 見直し日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 3, 4
								draw文字列(g, 130, 4, "No 開催日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 5
								draw文字列(g, 130, 4, "No 入所状況", i表面色, "ＭＳ ゴシック", 9, True)
							Case 6, 7, 8
								draw文字列(g, 130, 4, "No 作成日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 9
								draw文字列(g, 130, 4, "No 評価日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 10
								draw文字列(g, 130, 4, "No 評価日", i表面色, "ＭＳ ゴシック", 9, True)
							Case 11
								draw文字列(g, 130, 4, "No 判定日", i表面色, "ＭＳ ゴシック", 9, True)
						End Select
					Case en.タブシート_番号.施設管理_預り金管理
						draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)
						' Page 1 of the deposit sheet has no date column. The row drawing skips
						' the same page.
						If PageNo <> 1 Then
							draw文字列(g, 145, 4, "最新年月日", Color.Black, "ＭＳ ゴシック", 9, True)
						End If
				End Select
			Case en.タブボタン_番号.施設日常業務
				Ret = True
				draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)

				Select Case MinorNo
					Case en.タブシート_番号.施設日常業務_ケア情報
						draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
				End Select

		End Select




		Return Ret
	End Function
	''' <summary>
	''' Draws nothing. It only returns True for the monthly schedule tab and False for every other
	''' tab.
	''' </summary>
	Function 利用者リスト_フッタ表示処理(ByVal g As System.Drawing.Graphics, ByVal width As Integer, ByVal height As Integer, ByVal i表面色 As Color) As Boolean
		Dim Ret As Boolean = False
		Select Case MajorNo
			Case en.タブボタン_番号.月間スケジュール

				Ret = True
		End Select
		Return Ret
	End Function
	''' <summary>
	''' Draws one row's extra cells: a record number at x 130 and its date at V1 (150), or at 155
	''' when the number uses three places. Most cases read a count and a latest date from rd and
	''' draw only when the count is nonzero and the date is set, so a user with no records gets a
	''' blank cell. Always returns True.
	''' </summary>
	Function 利用者リスト_Extra表示処理(ByRef rd As cCashRiyosya, ByVal g As System.Drawing.Graphics, ByVal width As Integer, ByVal height As Integer, ByVal ButtonStatus As ボタン_表示状態) As Boolean
		Dim a As cAdo
		Dim col_back As Color
		Dim col_line As Color
		Dim draw基準日時 As Date
		Dim 文字列 As String
		Dim V2 As Integer
		Dim V1 As Integer
		col_line = Color.Empty
		col_back = Color.Black
		V1 = 0
		V2 = 3
		文字列 = ""

		'枠と背景色を指定する
		col_back = Color.Black
		' A pressed button keeps black text. Otherwise the color comes from the tab's
		' background/frame setting. Most branches below replace col_back with a color derived from
		' the record date, so this value is used only in the 利用者情報 branch and, with an empty
		' string, in the 預り金 branch.
		If ButtonStatus <> FCLib.en.ボタン_表示状態.ボタン_押下状態 Then
			col_back = Get背景色と枠色(MajorNo)
		End If
		a = AdoObj_Seq
		'描画準備
		文字列 = ""
		V1 = 150
		Dim Max_作成番号 As Integer
		Select Case MajorNo
			Case en.タブボタン_番号.利用者情報
				Select Case MinorNo
					Case en.タブシート_番号.利用者情報_注意事項
						Max_作成番号 = rd.K_注意事項_回数
						draw基準日時 = rd.K_注意事項_最新作成日
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							' The 0## pattern pads the count to three places, for example 7
							' becomes 007. The date therefore starts 5 pixels further right than
							' after the two-place 0# counts, for example 07.
							draw文字列(g, 130, 3, Format(Max_作成番号, "0##"), col_back, "ＭＳ ゴシック", 9, False)
							draw文字列(g, V1 + 5, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If
					Case en.タブシート_番号.利用者情報_認定調査
						Max_作成番号 = rd.A_認定調査_最新作成番号
						draw基準日時 = rd.A_認定調査_最新作成日
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
							draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If
				End Select
			Case en.タブボタン_番号.施設サービス計画

				Select Case MinorNo
					Case en.タブシート_番号.施設サービス計画書_通所, en.タブシート_番号.施設サービス計画書_アセスメント
						' Page 8 reads the A_簡易アセスメント fields. Every other page of these two sheets
						' reads the A_包括的自立支援プログラム fields.
						Select Case PageNo
							Case 8
								Max_作成番号 = rd.A_簡易アセスメント_最新作成番号
								draw基準日時 = rd.A_簡易アセスメント_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.A_簡易アセスメント_最新作成日)
							Case Else
								Max_作成番号 = rd.A_包括的自立支援プログラム_最新作成番号
								draw基準日時 = rd.A_包括的自立支援プログラム_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.A_包括的自立支援プログラム_最新作成日)
						End Select
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
							draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If

					Case en.タブシート_番号.施設サービス計画書_施設

						Select Case PageNo
							' These pages share the service plan record. brivariaMakeKeyList uses
							' the same page grouping, so rows sort by the date shown here.
							Case 0, 1, 2, 7, 8
								Max_作成番号 = rd.K_サービス計画書_最新作成番号
								draw基準日時 = rd.K_サービス計画書_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.K_サービス計画書_最新作成日)
								If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
							Case 3 '会議要点
								Max_作成番号 = rd.K_会議要点_回数
								draw基準日時 = rd.K_会議要点_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.K_会議要点_最新作成日)
								' Unlike the other cases, a nonzero count with no date still
								' draws, with --- in place of the date.
								If Max_作成番号 <> 0 Then
									If isNullDate(draw基準日時) Then
										文字列 = "---"
									Else
										文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									End If
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
							Case 4 '照会内容
								Max_作成番号 = rd.K_照会内容_回数
								draw基準日時 = rd.K_照会内容_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.K_照会内容_最新作成日)
								If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
							Case 9 'モニタリング総括
								Max_作成番号 = rd.K_モニタリング_総括_回数
								draw基準日時 = rd.K_モニタリング_総括_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.K_モニタリング_総括_最新作成日)
								If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
						End Select


					Case en.タブシート_番号.施設サービス計画書_リハビリ計画
						Max_作成番号 = rd.SK_リハビリ計画_最新作成番号
						draw基準日時 = rd.SK_リハビリ計画_最新作成日
						col_back = m更新期限カラー設定_アセスand居宅S計画(rd.SK_リハビリ計画_最新作成日)
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
							draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If

					Case en.タブシート_番号.施設サービス計画書_栄養計画

						Select Case PageNo
							Case 0   'スクリーニングアセスメント　モニタリング
								Max_作成番号 = rd.SK_栄養スクリーニング_アセスメント_モニタリング_回数
								draw基準日時 = rd.SK_栄養スクリーニング_アセスメント_モニタリング_最新実施日
								col_back = m更新期限カラー設定_アセスand居宅S計画(draw基準日時)
								' Only the date is checked here, so the count is drawn even when
								' it is zero, as long as a run date exists.
								If isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
							' Page 1 draws nothing in the row cells.
							Case 1 '総合的課題
							Case 2
								Max_作成番号 = rd.SK_栄養ケア計画_最新計画書番号
								draw基準日時 = rd.SK_栄養ケア計画_最新作成変更日
								col_back = m更新期限カラー設定_アセスand居宅S計画(draw基準日時)
								If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If

						End Select

					Case en.タブシート_番号.施設サービス計画書_療養指導
						Select Case PageNo
							Case 8
								Max_作成番号 = rd.主治医意見書_最新作成番号
								draw基準日時 = rd.主治医意見書_最新作成日
								col_back = m更新期限カラー設定_アセスand居宅S計画(rd.主治医意見書_最新作成日)
								If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
									文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
									draw文字列(g, 130, 3, Format(Max_作成番号, "0#"), col_back, "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
								End If
						End Select

					Case en.タブシート_番号.施設サービス計画書_経過記録
						' Facility builds read the facility progress record; other builds read
						' the provided-service one. brivariaMakeKeyList keys on the same choice.
						If fc.Is施設系 Then
							Max_作成番号 = rd.K_経過記録_回数
							draw基準日時 = rd.K_経過記録_最新作成日
							' Both progress-record variants use the m更新期限カラー設定_予防S計画 color rule,
							' not the rule used by the other plan sheets.
							col_back = m更新期限カラー設定_予防S計画(rd.K_経過記録_最新作成日)
						Else
							Max_作成番号 = rd.K_提供_経過記録_回数
							draw基準日時 = rd.K_提供_経過記録_最新作成日
							col_back = m更新期限カラー設定_予防S計画(rd.K_提供_経過記録_最新作成日)
						End If
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							draw文字列(g, 130, 3, Format(Max_作成番号, "0##"), col_back, "ＭＳ ゴシック", 9, False)
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							draw文字列(g, V1 + 5, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If
				End Select
			Case en.タブボタン_番号.施設利用管理
				Select Case MinorNo
					Case en.タブシート_番号.施設管理_R4
						Select Case PageNo
							Case 0
								' Every R4 page except 5 pairs the pre-admission number
								' R4_入所前_作成番号 with a page-specific date. SetR4_表示セット handles the
								' zero-number and missing-date cases.
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_01_インテーク_登録日)
							Case 1
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_02_適性アセスメント_開始日)
							Case 2
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_03_専門職コメント_見直し日)
							Case 3, 4
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_04_判定会議_開催日)
							Case 5
								' Page 5 shows the post-admission number and the month count in a
								' fixed blue. It does not check any date.
								If rd.R4_入所後_作成番号 <> 0 Then
									draw文字列(g, 130, 3, Format(rd.R4_入所後_作成番号, "0##"), Get更新期限カラー("青"), "ＭＳ ゴシック", 9, False)
									draw文字列(g, V1 + 5, V2, rd.R4_06_ICFアセスメント_入所月数, Get更新期限カラー("青"), "ＭＳ ゴシック", 9, False)
								End If
							Case 6, 7, 8
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_08_総合計画書2_作成日)
							Case 9
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_10_モニタリング_評価日)
							Case 10
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_11_評価_評価日)
							Case 11
								SetR4_表示セット(g, V1, V2, rd.R4_入所前_作成番号, rd.R4_12_見直し判定_判定日)
						End Select
					Case en.タブシート_番号.施設管理_預り金管理
						If PageNo <> 1 Then
							文字列 = ""
							Dim dbl_最新年月日 As Date
							dbl_最新年月日 = rd.預り金台帳_最新年月日
							' col_back becomes black only when a date exists. With no date, the
							' string stays empty and nothing visible is drawn.
							If isNullDate(dbl_最新年月日) = False Then
								col_back = Color.Black
								文字列 = fc.d日付関係.和暦簡略Dot表示YMD(dbl_最新年月日)
							End If
							draw文字列(g, V1, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If
				End Select
			Case en.タブボタン_番号.施設日常業務
				Select Case MinorNo
					Case en.タブシート_番号.施設日常業務_ケア情報
						Max_作成番号 = rd.N_ケア情報_最新作成番号
						draw基準日時 = rd.N_ケア情報_最新作成日
						col_back = m更新期限カラー設定_アセスand居宅S計画(rd.N_ケア情報_最新作成日)
						If Max_作成番号 <> 0 And isNullDate(draw基準日時) = False Then
							文字列 = fc.d日付関係.和暦簡略Dot表示YMD(draw基準日時)
							draw文字列(g, 130, 3, Format(Max_作成番号, "0##"), col_back, "ＭＳ ゴシック", 9, False)
							draw文字列(g, V1 + 5, V2, 文字列, col_back, "ＭＳ ゴシック", 9, False)
						End If

				End Select
		End Select
		Return True
	End Function
	''' <summary>
	''' Draws an R4 number and date pair. When LoadNo is 0 it draws nothing. Otherwise it draws the
	''' three-place number at x 130 and the date at x + 5, leaving the date blank if it is missing.
	''' The color comes from LoadDate by the m更新期限カラー設定_予防S計画 rule and is computed before the zero
	''' check.
	''' </summary>
	Public Sub SetR4_表示セット(ByVal g As System.Drawing.Graphics, ByVal x As Integer, ByVal y As Integer, ByVal LoadNo As Integer, ByVal LoadDate As Date)
		Dim Text As String = ""


		LoadNo = LoadNo
		LoadDate = LoadDate

		Dim Col As Color = m更新期限カラー設定_予防S計画(LoadDate)
		If LoadNo <> 0 Then
			draw文字列(g, 130, 3, Format(LoadNo, "0##"), Col, "ＭＳ ゴシック", 9, False)
			If (isNullDate(LoadDate) = False) Then
				Text = fc.d日付関係.和暦簡略Dot表示YMD(LoadDate)
			End If
			draw文字列(g, x + 5, y, Text, Col, "ＭＳ ゴシック", 9, False)

		End If
	End Sub
	''' <summary>
	''' Draws a three-bar gauge for how close i対象年月日 is, measured against i基準年月日, which is today
	''' when omitted. The bars are 2 pixels wide and 4 apart, with heights 12, 9 and 6. Each top
	''' moves down by 3, so all bars share the bottom edge at top + 14.
	''' </summary>
	Public Sub DrawGraphByDate(ByVal g As System.Drawing.Graphics, ByVal left As Integer, ByVal top As Integer,
					  ByVal i表示色 As Color, ByVal i対象年月日 As Date,
					  Optional ByVal i基準年月日 As Date = Nothing, Optional NowPage As String = "")

		If isNullDate(i対象年月日) = True Then
			Exit Sub
		End If
		If isNullDate(i基準年月日) = True Then
			i基準年月日 = d日付関係.当日(False)
		End If
		Dim col As Color = i表示色
		top = top + 2

		Dim dif As Long
		Dim cnst_高さ As Integer = 12
		' Window and thresholds are in days. The default is a 90-day window with bar thresholds at
		' 60 and 30. The モニタリング page narrows the window to 30 with both thresholds at 10.
		Dim baseも_Limit期間 As Integer = 3 * 30
		Dim Limit2 As Integer = 2 * 30
		Dim Limit1 As Integer = 1 * 30

		Select Case NowPage
			Case "モニタリング"
				baseも_Limit期間 = 1 * 30
				Limit2 = 10
				Limit1 = 10
		End Select


		' dif is the base date minus the target date in days, then shifted by the window. With the
		' defaults, a target 50 days after the base gives -50 + 90 = 40.
		dif = DateDiff(DateInterval.Day, i対象年月日, i基準年月日)

		dif = dif + baseも_Limit期間
		' Only shifted values from 0 to 90 draw. With the defaults, that means a target between
		' the base day and 90 days after it. A target 10 days past gives 100 and one 100 days
		' ahead gives -10, and neither draws.
		If 0 <= dif And dif <= 90 Then


			' The tallest bar draws only when dif exceeds Limit2. In the example, 40 > 60 fails,
			' so it is skipped.
			If dif > Limit2 Then
				draw四角形_塗りつぶし(g, left, top, left + 2, top + cnst_高さ, col, col, 1)
			End If
			left += 4
			top = top + 3
			cnst_高さ = cnst_高さ - 3

			' The middle bar draws when dif exceeds Limit1. In the example, 40 > 30 draws it.
			If dif > Limit1 Then
				draw四角形_塗りつぶし(g, left, top, left + 2, top + cnst_高さ, col, col, 1)
			End If
			left += 4
			top = top + 3
			cnst_高さ = cnst_高さ - 3

			' The short bar always draws and turns red once dif is below Limit1. At exactly Limit1
			' it keeps the given color.
			If dif < Limit1 Then col = Color.Red
			draw四角形_塗りつぶし(g, left, top, left + 2, top + cnst_高さ, col, col, 1)
		End If
	End Sub

	''' <summary>
	''' Builds a 10-character sort key from the latest record date of the current sheet: the day
	''' count since the code's reference day, zero-padded so that string order follows date order. A
	''' date 10 days after the reference day gives 0000000010. A missing date gives 9999999999,
	''' which sorts after every dated row in ascending order. Tabs other than the two service-plan
	''' tabs keep 0000000000. The MajorNo parameter hides the global of the same name, but MinorNo
	''' and PageNo are still read from the globals.
	''' </summary>
	Function brivariaMakeKeyList(ByVal MajorNo As en.タブボタン_番号, ByVal RiyosyaList As cCashRiyosya) As String
		Dim Ret As String = "0000000000"   '2015/2/23

		Dim date最新 As Date
		Dim dif最新差日数 As Long

		Select Case MajorNo
			Case en.タブボタン_番号.居宅サービス計画, en.タブボタン_番号.施設サービス計画

				Select Case MinorNo
					Case en.タブシート_番号.居宅サービス計画書_基本調査
						date最新 = RiyosyaList.K_基本調査票_最新作成日
					Case en.タブシート_番号.施設サービス計画書_施設, en.タブシート_番号.居宅サービス計画書_居宅計画書
						Select Case PageNo
							Case 0, 1, 2, 7, 8
								date最新 = RiyosyaList.K_サービス計画書_最新作成日
							Case 3
								date最新 = RiyosyaList.K_会議要点_最新作成日
							Case 4
								date最新 = RiyosyaList.K_照会内容_最新作成日
							Case 5
								date最新 = RiyosyaList.K_モニタリング_最新作成日
						End Select
					Case en.タブシート_番号.施設サービス計画書_リハビリ計画
						date最新 = RiyosyaList.SK_リハビリ計画_最新作成日
					Case en.タブシート_番号.施設サービス計画書_栄養計画
						date最新 = RiyosyaList.SK_栄養ケア計画_最新作成変更日
					Case en.タブシート_番号.施設サービス計画書_療養指導
						date最新 = RiyosyaList.主治医意見書_最新作成日

						'2016/4/15　自立支援を追加　居宅サービス自立支援計画書
					Case en.タブシート_番号.居宅サービス計画書_予防計画書 '居宅サービス自立支援計画書
						date最新 = RiyosyaList.K_予防S計画書_最新作成日
					Case en.タブシート_番号.居宅サービス計画書_サービス利用申込み
						date最新 = RiyosyaList.K_利用申し込み_最新作成日
					Case en.タブシート_番号.居宅サービス計画書_介護経過
						date最新 = RiyosyaList.K_経過記録_最新作成日
					Case en.タブシート_番号.提供サービス計画書_経過記録
						If fc.Is施設系 Then
							date最新 = RiyosyaList.K_経過記録_最新作成日
						Else
							date最新 = RiyosyaList.K_提供_経過記録_最新作成日
						End If
					Case en.タブシート_番号.提供サービス計画書_訪問介護
						If fc.Is施設系 Then
							date最新 = RiyosyaList.K_サービス計画書_最新作成日
						Else
							' In non-facility builds a zero plan number leaves date最新 unassigned,
							' and the null-date test below then decides the key.
							If RiyosyaList.K_訪問介護計画書_最新作成番号 <> 0 Then
								date最新 = RiyosyaList.K_訪問介護計画書_最新作成日
							End If
						End If
					Case en.タブシート_番号.提供サービス計画書_訪問看護
						Select Case PageNo
							Case 3
								date最新 = RiyosyaList.K_訪問看護報告書_最新作成日
							Case Else
								date最新 = RiyosyaList.K_訪問介護計画書_最新作成日 '2016/3/7 訪問看護計画書　項目がないので削除
						End Select
					Case en.タブシート_番号.提供サービス計画書_通所介護
						date最新 = RiyosyaList.K_通所介護計画書_最新作成日
				End Select

				' Sheets and pages with no matching case also leave date最新 unassigned and reach
				' this test with the Date default.
				If isNullDate(date最新) = True Then
					Ret = "9999999999"
				Else
					dif最新差日数 = DateDiff(DateInterval.Day, DateJp.CDate("1900/1/1"), date最新)
					' The fixed ten-digit width keeps keys comparable as strings. Without padding,
					' 100 would sort before 99.
					Ret = Format(dif最新差日数, "0000000000")

				End If

		End Select

		Return Ret
	End Function

End Module
