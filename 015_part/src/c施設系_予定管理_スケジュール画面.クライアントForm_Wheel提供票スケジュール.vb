' Handles mouse events raised by the client form on the schedule screen: double-clicks and wheel
' events on the monthly schedule open a balloon, and clicks on a provision-sheet row header either
' open the balloon for that row or open the dialog for facility stay reasons and visit days. Row
' data comes from the merged plan/actual list. Day and reason settings are read from and written
' back to the plan or actual month-level record of m請求計算情報, depending on which side was clicked.
Imports FCLib
Imports FCLib.fc.CommonConst
Imports FCLib.en
Imports FCLib.Invoice

Partial Public Class c施設系_予定管理_スケジュール画面
	Inherits 施設版.c画面_基本_利用者リストあり
	''' <summary>
	''' 表示する情報
	''' </summary>
	''' <remarks></remarks>
	Private mView表示形式 As en.View表示形式

	''' <summary>
	''' Its items are the choices offered as stay reasons in the dialog.
	''' </summary>
	Private objCmb居住種類の理由 As ComboBox
	''' <summary>
	''' 請求の計算に使う　利用者に関するすべての情報
	''' </summary>
	''' <remarks></remarks>
	Private WithEvents m請求計算情報 As cV4_請求_利用者情報

	Private Sub クライアントForm_Wheel提供票スケジュール(e As MouseEventArgs) _
			Handles クライアントForm.Wheel提供票スケジュール

	End Sub

	Private Sub クライアントForm_DoubleClick月間スケジュール(sender As Object, clickObj As c表示用スケジュール_共通) _
			Handles クライアントForm.Wheel月間スケジュール, クライアントForm.DoubleClick月間スケジュール
		' Wheel and double-click share this handler and pass no day keys, so the balloon opens in
		' the screen's current plan/actual mode.
		Me.Show吹き出し_月間スケジュール((sender), clickObj, Nothing, Me.予定または実績モード)
	End Sub

	Private Sub クライアントForm_Click提供票_見出し(sender As Object, sd As cV4_提供票_画面や印刷など, Isプランまたは実績 As en.プランまたは実績) Handles クライアントForm.Click提供票_見出し
		'***************************************************
		'  見出し部分をクリックされた場合
		'***************************************************
		If FCLib.fc.Is生活介護版 Then
			' In the 生活介護 edition, only service type 99 reacts to a header click.
			If 99 = sd.intサービス種類 Then

			Else
				Return
			End If
		End If

		For Each o As cV4_提供票_画面や印刷など In クライアントForm.Myビュー_提供票_1行表示1.利用提供票_予定と実績マージ済み_リスト
			If o.Equals(sd) Then

				' Has 32 slots so a day number (1 to 31) is used directly as the index, and slot 0
				' stays unused.
				Dim Keys() As Integer = New Integer(31) {}
				Dim intサービス開始日 As Integer = 0
				Dim intサービス終了日 As Integer = 0
				Dim intキーを返す終了日 As Integer = 0

				Dim intWork() As Integer = sd.予定_日付List
				If en.プランまたは実績.Is実績 = Isプランまたは実績 Then
					intWork = sd.実績_日付List
				End If

				' Records the first and last days that have service. For example, with service on
				' days 3, 4, 5 and 10, the start day is 3 and the end day is 10.
				For I As Integer = 1 To 31

					'最初に1レコードだけ追加し、他の日もサービス提供の場合、その日に対するデータを追加する。
					If 0 < intWork(I) Then
						If 0 = intサービス開始日 Then
							intサービス開始日 = I
						End If
						intサービス終了日 = I
					Else
						' Keeps the end of the first run of service days, which is day 5 in the
						' example.
						If 0 < intサービス終了日 Then
							If 0 = intキーを返す終了日 Then
								intキーを返す終了日 = intサービス終了日
							End If
						End If
					End If

					If sd.Is福祉用具 Then

					Else
						Keys(I) = intWork(I)
					End If

				Next

				' For welfare equipment, only the first and last service days are marked, each
				' with 1. In the example, Keys(3) and Keys(10) are set.
				If sd.Is福祉用具 Then
					Keys(intサービス開始日) = 1
					Keys(intサービス終了日) = 1
				End If

				Dim 表示用 As New c表示用スケジュール_共通
				With 表示用
					.更新キー = sd.更新キー

					' Falls on the first service day of the target month. It is read only when a
					' start day was found.
					Dim Work日付 As Date = DateSerial(Year(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月)), Month(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月)), intサービス開始日)

					'時間は変わる
					If sd.Is期間あり_スケジュール Then
						If 0 = intサービス開始日 Then
							.サービス開始日時 = Nothing
							.サービス終了日時 = Nothing
						Else
							.サービス開始日時 = Work日付
							.サービス終了日時 = DateJp.CDate(fc.d日付関係.西暦YMD(Work日付) & " 23:59:59")
						End If
					Else
						' With no service day, the time strings are converted on their own. With
						' an empty start time, both times stay unset.
						If "" <> sd.開始時間 Then
							If 0 = intサービス開始日 Then
								.サービス開始日時 = DateJp.CDate(sd.開始時間)
								.サービス終了日時 = DateJp.CDate(sd.終了時間)
							Else
								.サービス開始日時 = DateJp.CDate(fc.d日付関係.西暦YMD(Work日付) & " " & sd.開始時間)
								.サービス終了日時 = DateJp.CDate(fc.d日付関係.西暦YMD(Work日付) & " " & sd.終了時間)
							End If
						End If
					End If

					.対象_サービス種類 = sd.サービス種類
					.サービスコード = sd.サービスコード
					.サービスコード名称 = sd.サービス名称
					.width = 1
					.height = 1
				End With

				'摘要理由を入力するダイアログでは月間サービス内容表示用文字列を渡す
				Dim Stringスケジュール内容 As String
				Stringスケジュール内容 = ""
				' Only these service types go to the reason dialog. Every other type jumps to the
				' balloon.
				If fc.特養版_サービス種類 = sd.intサービス種類 OrElse 52 = sd.intサービス種類 OrElse 55 = sd.intサービス種類 Then
					Stringスケジュール内容 = cV4_請求_基本.Getサービス種類名称(sd.strサービス種類, en.Getサービス種類名称_オプション.番号つき)
					dlg入所系_摘要と訪問日の設定.Is多床室摘要理由あり = False
				Else
					GoTo AddData
				End If


				dlg入所系_摘要と訪問日の設定.Is訪問相談援助加算あり = True

				dlg入所系_摘要と訪問日の設定.対象年月 = sd.対象年月
				Dim introom As String = ""
				Dim strsa退所準備加算 As String = ""
				Dim Str夜勤職員配置加算 As String = ""
				Dim Str特定経過措置 As String = ""
				Dim str緊急短期入所受入加算 As String = ""
				Dim str介護職員処遇改善加算 As String = ""
				Dim str療養食加算 As String = ""
				If 51 = sd.intサービス種類 Then
					ServiceCodeManager.Get_51_ServiceProperty(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月), sd.サービス名称,
											   introom, strsa退所準備加算, Str夜勤職員配置加算,
											   str緊急短期入所受入加算, Str特定経過措置, str介護職員処遇改善加算, str療養食加算)
				ElseIf 54 = sd.intサービス種類 Then
					ServiceCodeManager.Get_54_ServiceProperty(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月), sd.サービス名称,
											   introom, strsa退所準備加算, Str夜勤職員配置加算,
											   str緊急短期入所受入加算, Str特定経過措置, str介護職員処遇改善加算, str療養食加算)
				ElseIf 55 = sd.intサービス種類 Then
					ServiceCodeManager.Get_55_ServiceProperty(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月), sd.サービス名称,
											   introom, strsa退所準備加算, Str夜勤職員配置加算,
											   str緊急短期入所受入加算, Str特定経過措置, str介護職員処遇改善加算)
				Else
					ServiceCodeManager.Get_52_ServiceProperty(fc.d日付関係.西暦YM_Int2Date月初(sd.対象年月), sd.サービス名称,
											introom, strsa退所準備加算, Str夜勤職員配置加算,
											str緊急短期入所受入加算, Str特定経過措置, str介護職員処遇改善加算)
				End If


				' When this value parses to 2, the dialog enables multi-bed reasons, and reasons
				' with an empty key are left out of the list below.
				If 2 = fc.ToInt(str緊急短期入所受入加算, False) Then
					dlg入所系_摘要と訪問日の設定.Is多床室摘要理由あり = True
				End If

				' Visit days are edited only in actual mode. In plan mode, a message points to the
				' monthly actual screen and the handler stops.
				If Is実績 Then

				Else
					If fc.Is介護医療院版 Then
						'実績管理の月間個人実績
						MsgBox("加算算定に必要な訪問日等は〈月間個人実績〉「加算情報の登録」で設定してください。")
					Else
						MsgBox("訪問日や死亡日は実績管理の月間個人実績画面で設定してください。")
					End If
					Return
				End If

				' Uses the plan or actual record depending on which side of the header was
				' clicked.
				Dim DB月単位情報 As cV4_請求_月単位情報
				DB月単位情報 = Me.m請求計算情報.DB月単位情報_プラン

				If en.プランまたは実績.Is実績 = Isプランまたは実績 Then
					DB月単位情報 = Me.m請求計算情報.DB月単位情報_実績
				End If

				dlg入所系_摘要と訪問日の設定.訪問日1 = DB月単位情報.退所前後訪問相談援助加算_訪問日1
				dlg入所系_摘要と訪問日の設定.訪問日2 = DB月単位情報.退所前後訪問相談援助加算_訪問日2
				dlg入所系_摘要と訪問日の設定.訪問日3 = DB月単位情報.退所前後訪問相談援助加算_訪問日3

				If fc.Is老健版 Then
					dlg入所系_摘要と訪問日の設定.Is短期集中リハビリあり = True
					dlg入所系_摘要と訪問日の設定.短期集中リハビリ加算用_入所日 = DB月単位情報.短期集中リハビリ加算用_入所日

					dlg入所系_摘要と訪問日の設定.Is地域連携診療計画あり = True
					dlg入所系_摘要と訪問日の設定.地域連携診療計画加算用_退院日 = DB月単位情報.地域連携診療計画加算用_退院日
					dlg入所系_摘要と訪問日の設定.入所前後訪問指導加算_訪問日 = DB月単位情報.入所前後訪問指導加算_訪問日

				End If

				If fc.Is介護医療院版 Then
					dlg入所系_摘要と訪問日の設定.退所前訪問指導加算_訪問日1 = DB月単位情報.退所前訪問指導加算_訪問日1
					dlg入所系_摘要と訪問日の設定.退所前訪問指導加算_訪問日2 = DB月単位情報.退所前訪問指導加算_訪問日2
					dlg入所系_摘要と訪問日の設定.退所後訪問指導加算_訪問日 = DB月単位情報.退所後訪問指導加算_訪問日
				End If

				' The monthly detail row is matched to the clicked row by update key.
				For Each o月間明細 As cV4_提供票_月間DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
					If o月間明細.更新キー = sd.更新キー Then
						'これから始める
						dlg入所系_摘要と訪問日の設定.摘要理由リスト = New List(Of cComboData)
						dlg入所系_摘要と訪問日の設定.スケジュール内容 = Stringスケジュール内容
						For Each oCombo As cComboData In Me.objCmb居住種類の理由.Items
							If 2 = fc.ToInt(str緊急短期入所受入加算, False) AndAlso "" = oCombo.内部キー Then
							Else
								dlg入所系_摘要と訪問日の設定.摘要理由リスト.Add(oCombo)
							End If
						Next

						' When the detail row has no reason, the reason stored at month level for
						' its service type is used instead.
						dlg入所系_摘要と訪問日の設定.選択済み_摘要理由 = o月間明細.get__対象_入所_短期系_適用理由(Isプランまたは実績)

						If "" = o月間明細.get__対象_入所_短期系_適用理由(Isプランまたは実績) Then
							Dim DB月単位情報_局所 As cV4_請求_月単位情報
							DB月単位情報_局所 = Me.m請求計算情報.DB月単位情報_プラン
							If en.プランまたは実績.Is実績 = Isプランまたは実績 Then
								DB月単位情報_局所 = Me.m請求計算情報.DB月単位情報_実績
							End If

							If fc.特養版_サービス種類 = o月間明細.intサービス種類 Then
								dlg入所系_摘要と訪問日の設定.選択済み_摘要理由 = DB月単位情報_局所.福祉施設_摘要理由
							ElseIf 52 = o月間明細.intサービス種類 Then
								dlg入所系_摘要と訪問日の設定.選択済み_摘要理由 = DB月単位情報_局所.保健施設_摘要理由
							ElseIf 55 = o月間明細.intサービス種類 Then
								dlg入所系_摘要と訪問日の設定.選択済み_摘要理由 = DB月単位情報_局所.介護医療院_摘要理由
							End If
						End If
						' Values are passed to and from the dialog through members reached by its
						' type name, not through the dlg instance.
						Using dlg As New dlg入所系_摘要と訪問日の設定
						If dlg.ShowDialog(クライアントForm) = DialogResult.OK Then
							o月間明細.set__対象_入所_短期系_適用理由(Isプランまたは実績, dlg入所系_摘要と訪問日の設定.選択済み_摘要理由)

							Dim DB月単位情報_局所 As cV4_請求_月単位情報
							DB月単位情報_局所 = Me.m請求計算情報.DB月単位情報_プラン
							If en.プランまたは実績.Is実績 = Isプランまたは実績 Then
								DB月単位情報_局所 = Me.m請求計算情報.DB月単位情報_実績
							End If

							' All day fields are copied back whatever the edition, including ones
							' the dialog was not told to show.
							DB月単位情報_局所.退所前後訪問相談援助加算_訪問日1 = dlg入所系_摘要と訪問日の設定.訪問日1
							DB月単位情報_局所.退所前後訪問相談援助加算_訪問日2 = dlg入所系_摘要と訪問日の設定.訪問日2
							DB月単位情報_局所.退所前後訪問相談援助加算_訪問日3 = dlg入所系_摘要と訪問日の設定.訪問日3

							DB月単位情報_局所.短期集中リハビリ加算用_入所日 = dlg入所系_摘要と訪問日の設定.短期集中リハビリ加算用_入所日
							DB月単位情報_局所.地域連携診療計画加算用_退院日 = dlg入所系_摘要と訪問日の設定.地域連携診療計画加算用_退院日
							DB月単位情報_局所.入所前後訪問指導加算_訪問日 = dlg入所系_摘要と訪問日の設定.入所前後訪問指導加算_訪問日

							DB月単位情報_局所.退所前訪問指導加算_訪問日1 = dlg入所系_摘要と訪問日の設定.退所前訪問指導加算_訪問日1
							DB月単位情報_局所.退所前訪問指導加算_訪問日2 = dlg入所系_摘要と訪問日の設定.退所前訪問指導加算_訪問日2
							DB月単位情報_局所.退所後訪問指導加算_訪問日 = dlg入所系_摘要と訪問日の設定.退所後訪問指導加算_訪問日

							' Only the multi-day view is redrawn here. IsUpdate marks the screen
							' as having unsaved changes.
							If FCLib.en.View表示形式._03_複数日表示 = Me.mView表示形式 Then
								Me.dispView提供票(Me.m請求計算情報.提供票_画面または印刷用_リスト)
							End If
							Me.IsUpdate = True
						End If
						End Using
						Exit For
					End If
				Next

				' Jumps over the balloon, so the dialog path never also shows the balloon.
				GoTo EndProc

AddData:
				Show吹き出し_月間スケジュール((sender), 表示用, Keys, Isプランまたは実績)
EndProc:

				' Stops after the first row that equals the clicked row.
				Exit For
			End If
		Next
	End Sub


End Class
