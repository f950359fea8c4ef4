' Checks date-button clicks on the schedule screen before they change billing data, and sets
' isCancel to stop a click. The shared function asks the user to confirm when a planned day would
' lose 特定治療, 特別療養費, 所定疾患療養費 or 緊急時治療管理. On 削除, the handler runs that check and blocks the deletion
' while an Is保険外_スケジュール row of the matching kind still holds the day. On other clicks, it checks
' for a parent schedule and shows warnings. It then clears or offers to clear linked option codes,
' and finally refuses a day that another row already holds. Every step reads and writes m請求計算情報 in
' 予定または実績モード, and the first cancel returns at once.
Option Strict On
Option Explicit On

Imports FCLib
Imports MelviNo

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits 施設版.c画面_基本_利用者リストあり

    ''' <summary>
    ''' Returns True when the user answers No to any prompt, which tells the caller to cancel. It
    ''' returns False when every prompt was confirmed or nothing on i日付 matched. When i予定または実績 is
    ''' not プラン, all checks are skipped and the result is False. The four flags only choose the verb
    ''' in the message, except that is他科受診時費用 also skips the 特別療養費 check.
    ''' </summary>
    Public Shared Function f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(i予定または実績 As FCLib.en.プランまたは実績, i利用者請求情報 As cV4_請求_利用者情報, i日付 As Integer, Optional is外泊時費用 As Boolean = False, Optional is試行的退所サービス費 As Boolean = False, Optional is外泊時在宅サービス利用費用 As Boolean = False, Optional is他科受診時費用 As Boolean = False) As Boolean
        If i予定または実績 = FCLib.en.プランまたは実績.プラン Then
            ' This is the default verb when every flag is False, as in the deletion call from the
            ' click handler.
            Dim 処理名 As String = "スケジュールを削除"
            If is外泊時費用 Then 処理名 = "外泊時費用を算定"
            If is試行的退所サービス費 Then 処理名 = "試行的退所サービス費を算定"
            If is外泊時在宅サービス利用費用 Then 処理名 = "外泊時在宅サービス利用費用を算定"
            ' Each later If overwrites the one before. If is外泊時費用 and is他科受診時費用 are both True, the
            ' verb is therefore 他科受診時費用を算定.
            If is他科受診時費用 Then 処理名 = "他科受診時費用を算定"

            ' One prompt is shown for each matching row, so two rows on the same day ask twice.
            ' The first No returns True and skips every remaining check.
            For Each 特定治療 As cデータ_特定治療 In i利用者請求情報.DB特定治療_リスト
                If 特定治療.算定日 = i日付 Then
                    If MsgBox("" & i日付 & "日は特定治療が算定されなくなります。" & vbCr & vbCr & "それでも、" & 処理名 & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return True
                End If
            Next

            ' With is他科受診時費用 set, 特別療養費 rows are never examined, so that call can only warn about
            ' the other three charges.
            If Not is他科受診時費用 Then
                For Each 特別療養費 As cデータ_特別療養費 In i利用者請求情報.DB特別療養費_リスト
                    If 特別療養費.算定日 = i日付 Then
                        ' The label reads 特別診療費 under Is介護医療院版 and 特別療養費 otherwise. The rule for
                        ' the day is the same in both cases.
                        If MsgBox("" & i日付 & "日は特別" & IIf(FCLib.fc.Is介護医療院版, "診療費", "療養費").ToString() & "が算定されなくなります。" & vbCr & vbCr & "それでも、" & 処理名 & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return True
                    End If
                Next
            End If

            For Each 施設療養費 As cデータ_所定疾患と緊急時_施設療養費 In i利用者請求情報.DB所定疾患と緊急時_施設療養費_リスト
                Dim 開始日 As Integer = 施設療養費.所定疾患療養費_算定開始日
                ' The range is inclusive. For example, a start of 10 with 3 days gives an end of
                ' 12, so days 10, 11 and 12 match. With 0 days the end is 9, which is below the
                ' start, so no day matches.
                Dim 終了日 As Integer = 開始日 + 施設療養費.所定疾患療養費_算定日数 - 1
                If 開始日 <= i日付 AndAlso i日付 <= 終了日 Then
                    If MsgBox("" & i日付 & "日は所定疾患療養費が算定されなくなります。" & vbCr & vbCr & "それでも、" & 処理名 & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return True
                End If

                開始日 = 施設療養費.緊急時治療管理_算定開始日
                終了日 = 開始日 + 施設療養費.緊急時治療管理_算定日数 - 1
                ' The same row is tested again for 緊急時治療管理 with its own start and count, so one
                ' row can produce two prompts for the same day.
                If 開始日 <= i日付 AndAlso i日付 <= 終了日 Then
                    If MsgBox("" & i日付 & "日は緊急時治療管理が算定されなくなります。" & vbCr & vbCr & "それでも、" & 処理名 & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' isCancel is ByRef. Setting it to True and returning stops the click from being applied. The
    ''' handler does one set of checks when action is 削除 and another for every other action.
    ''' </summary>
    Private Sub クライアントForm_Click提供票_日付ボタン_クリック直前(sender As Object, clickObj As cV4_提供票_画面や印刷など, click日付 As Integer, action As en.提供票_日付ボタン, ByRef isCancel As Boolean)
        If action = en.提供票_日付ボタン.削除 Then
            If FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版 Then
                ' The empty Then branch means option rows and service-type 99 rows skip the
                ' treatment-charge warning.
                If clickObj.Isオプション行 OrElse 99 = clickObj.intサービス種類 Then
                Else
                    ' All flags are False here, so the prompt asks whether to go on with
                    ' スケジュールを削除.
                    If f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(予定または実績モード, m請求計算情報, click日付, False, False, False, False) Then
                        isCancel = True
                        Return
                    End If
                End If
            End If

            ' Service-type 99 rows pass deletion unchecked. Short-stay and admission main rows are
            ' checked against the registered 保険外 services below.
            If 99 = clickObj.intサービス種類 Then
            ElseIf clickObj.Is短期系スケジュール Then
                If clickObj.Isオプション行 Then
                Else
                    ' Get日付 with an empty code reads the row's own value for the day, and a value
                    ' above 0 means the day is counted. The deletion is refused while any 保険外 row
                    ' whose 保険外単独専用_サービス種類 is 短期系 still holds the same day.
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is保険外_スケジュール Then
                            Dim 保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(月間データ.サービスコード)
                            If cV4_請求_基本.Is短期系サービス種類(保険外サービス.保険外単独専用_サービス種類) Then
                                If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                    MsgBox(String.Format("{0}日は保険外サービス「{1}」が算定されています。先に保険外サービスの算定を取り消してください。", click日付, 保険外サービス.課金名称), MsgBoxStyle.Exclamation)
                                    isCancel = True
                                    Return
                                End If
                            End If
                        End If
                    Next
                End If
            ElseIf clickObj.Is入所または入居系スケジュール Then
                ' Option rows other than 外泊時費用 are never blocked here. In 生活介護版 they only call the
                ' 看取り介護加算 warning for the one code tied to each 認証 variant.
                If clickObj.Isオプション行 AndAlso cV4_月間スケジュール52_保健施設.Code外泊時費用 <> clickObj.サービスコード Then
                    If FCLib.fc.Is生活介護版 Then
                        If m認証.Is認証_生活介護版_GH Then
                            If cV4_月間スケジュール32_認知GH.Code医療連携加算Ⅰ = clickObj.サービスコード Then f_warning生活介護版_看取り介護加算と関連する加算算定不可(予定または実績モード, m請求計算情報, click日付)
                        ElseIf m認証.Is認証_生活介護版_地域特定施設 Then
                            If cV4_月間スケジュール33_特定施設.Code夜間看護体制加算 = clickObj.サービスコード Then f_warning生活介護版_看取り介護加算と関連する加算算定不可(予定または実績モード, m請求計算情報, click日付)
                        ElseIf m認証.Is認証_生活介護版_特定施設 Then
                            If cV4_月間スケジュール33_特定施設.Code夜間看護体制加算 = clickObj.サービスコード Then f_warning生活介護版_看取り介護加算と関連する加算算定不可(予定または実績モード, m請求計算情報, click日付)
                        End If
                    End If
                Else
                    ' Main rows and 外泊時費用 option rows are refused the same way as in the
                    ' short-stay branch, but against 保険外 rows whose type is 入所系.
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is保険外_スケジュール Then
                            Dim 保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(月間データ.サービスコード)
                            If cV4_請求_基本.Is入所系サービス種類(保険外サービス.保険外単独専用_サービス種類) Then
                                If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                    MsgBox(String.Format("{0}日は保険外サービス「{1}」が算定されています。先に保険外サービスの算定を取り消してください。", click日付, 保険外サービス.課金名称), MsgBoxStyle.Exclamation)
                                    isCancel = True
                                    Return
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Else
            ' When a service-type 99 row is clicked, its registered type decides which parent
            ' schedule must already count the day. A 保険外サービス種類 needs none.
            If 99 = clickObj.intサービス種類 Then
                Dim 保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(clickObj.サービスコード)
                If cV4_請求_基本.Is保険外サービス種類(保険外サービス.保険外単独専用_サービス種類) Then
                ElseIf cV4_請求_基本.Is短期系サービス種類(保険外サービス.保険外単独専用_サービス種類) Then
                    ' The loop stops at the first 短期系 row whose own value for the day is above 0.
                    Dim is短期系算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is短期系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is短期系算定あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If is短期系算定あり Then
                    Else
                        MsgBox(String.Format("{0}日は「ショートステイ」のスケジュールが算定されていないため、クリックできません。", click日付), MsgBoxStyle.Exclamation)
                        isCancel = True
                        Return
                    End If
                ElseIf cV4_請求_基本.Is入所系サービス種類(保険外サービス.保険外単独専用_サービス種類) Then
                    ' For 入所系, the day also counts as covered when an admission row only has 外泊時費用
                    ' set, or when it passes one of the three 対象日に算定 checks. This applies only in
                    ' 老健版, 特養版 and 介護医療院版, and only after the row's own value was 0.
                    Dim is入所系算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is入所または入居系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is入所系算定あり = True
                                Exit For
                            End If
                            If FCLib.fc.Is老健版 OrElse FCLib.fc.Is特養版 OrElse FCLib.fc.Is介護医療院版 Then
                                If 0 < 月間データ.Get日付(予定または実績モード, click日付, cV4_月間スケジュール52_保健施設.Code外泊時費用) OrElse 月間データ.is外泊時在宅サービス利用費用_対象日に算定(予定または実績モード, click日付) OrElse 月間データ.Is試行的退所サービス費_対象日に算定(予定または実績モード, click日付) OrElse 月間データ.Is他科受診時費用_対象日に算定(予定または実績モード, click日付) Then
                                    is入所系算定あり = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If is入所系算定あり Then
                    Else
                        ' The word in the message follows the edition: 入居 for 生活介護版 and 入所
                        ' otherwise.
                        MsgBox(String.Format("{0}日は「{1}」のスケジュールが算定されていないため、クリックできません。", click日付, CStr(IIf(FCLib.fc.Is生活介護版, "入居", "入所"))), MsgBoxStyle.Exclamation)
                        isCancel = True
                        Return
                    End If
                End If
            End If

            ' Each block below handles adding an option code that takes the place of a normal
            ' admission day. It warns only when some Is入所系 row already counts the clicked day.
            ' Otherwise no prompt is shown.
            If FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版 Then
                If clickObj.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時費用 Then
                    Dim is入所算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is入所系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is入所算定あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If is入所算定あり Then
                        ' The flag position chosen here makes the prompts say 外泊時費用を算定.
                        If f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(予定または実績モード, m請求計算情報, click日付, True, False, False, False) Then
                            isCancel = True
                            Return
                        End If
                    End If
                End If

                If FCLib.fc.Is介護医療院版 AndAlso clickObj.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 Then
                    Dim is入所算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is入所系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is入所算定あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If is入所算定あり Then
                        ' The second flag selects the 試行的退所サービス費 wording. This block only runs in
                        ' 介護医療院版.
                        If f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(予定または実績モード, m請求計算情報, click日付, False, True, False, False) Then
                            isCancel = True
                            Return
                        End If
                    End If
                End If

                If FCLib.fc.Is介護医療院版 AndAlso clickObj.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                    Dim is入所算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is入所系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is入所算定あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If is入所算定あり Then
                        ' The fourth flag selects the 他科受診時費用 wording and also skips the 特別療養費
                        ' check in the shared function.
                        If f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(予定または実績モード, m請求計算情報, click日付, False, False, False, True) Then
                            isCancel = True
                            Return
                        End If
                    End If
                End If

                If FCLib.fc.Is老健版 AndAlso clickObj.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用 Then
                    Dim is入所算定あり As Boolean = False
                    For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If 月間データ.Is入所系 Then
                            If 0 < 月間データ.Get日付(予定または実績モード, click日付, "") Then
                                is入所算定あり = True
                                Exit For
                            End If
                        End If
                    Next
                    If is入所算定あり Then
                        ' The third flag selects the 外泊時在宅サービス利用費用 wording. This block only runs
                        ' in 老健版.
                        If f_warning所定疾患療養費_緊急時治療管理_特定治療_特別療養費算定不可(予定または実績モード, m請求計算情報, click日付, False, False, True, False) Then
                            isCancel = True
                            Return
                        End If
                    End If
                End If
            End If

            ' 親スケジュール is set to each non-option schedule with the clicked 更新キー as the loop meets
            ' it. When an option row is reached later in the same loop, the parent check reads the
            ' last one stored.
            Dim 親スケジュール As cV4_請求_基本 = Nothing
            Dim 他科受診時費用スケジュール As cV4_請求_基本 = Nothing

            For Each スケジュール As cV4_請求_基本 In m請求計算情報.提供票_月間スケジュールリスト
                With スケジュール
                    If 99 = .intサービス種類 Then
                    Else
                        ' Only schedules that share the clicked row's 更新キー are handled. Select
                        ' Case True runs the first Case whose condition holds.
                        If .更新キー = clickObj.更新キー Then
                            Select Case True
                                ' Clicking the main row itself looks through the month data for
                                ' away-type option codes set on that day. For each one it asks
                                ' whether to clear it. Yes clears it and No cancels the whole
                                ' click.
                                Case clickObj.サービスコード = .サービスコード
                                    If Not .Isオプション行 Then
                                        For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                                            With 月間データ
                                                For Each オプションコード As String In .Getオプション_サービスコード_リスト
                                                    If cV4_月間スケジュール52_保健施設.Code外泊時費用 = オプションコード _
                                                        OrElse (スケジュール.intサービス種類 = 52 AndAlso オプションコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用) _
                                                        OrElse (スケジュール.intサービス種類 = FCLib.fc.特養版_サービス種類 AndAlso オプションコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) _
                                                        OrElse (スケジュール.intサービス種類 = 55 AndAlso オプションコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費) _
                                                        OrElse (スケジュール.intサービス種類 = 55 AndAlso オプションコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用) _
                                                        OrElse 請求Utility.Is入院時費用(スケジュール.intサービス種類, オプションコード) Then
                                                        ' The label starts as 入院時費用 or 外泊時費用, and each later
                                                        ' matching test overwrites it, so the last match
                                                        ' decides the name shown.
                                                        Dim 名称 As String = If(請求Utility.Is入院時費用(スケジュール.intサービス種類, オプションコード), "入院時費用", "外泊時費用")
                                                        If 請求Utility.Is外泊時在宅サービス利用費用(スケジュール.intサービス種類, オプションコード) Then 名称 = "外泊時在宅サービス利用費用"
                                                        If 請求Utility.Is試行的退所サービス費(スケジュール.strサービス種類, オプションコード) Then 名称 = "試行的退所サービス費"
                                                        If 請求Utility.Is他科受診時費用(スケジュール.strサービス種類, オプションコード) Then 名称 = "他科受診時費用"
                                                        If 0 < .Get日付(予定または実績モード, click日付, オプションコード) Then
                                                            If MsgBox(名称 & "をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                                                ' The zero is written to both the schedule and the
                                                                ' month-data row so that the two copies agree for
                                                                ' that day and code.
                                                                Dim クリア値 As Integer = 0
                                                                スケジュール.Set日付(予定または実績モード, click日付, クリア値, オプションコード)
                                                                .Set日付(予定または実績モード, click日付, クリア値, オプションコード)
                                                            Else
                                                                isCancel = True
                                                                Return
                                                            End If
                                                        End If
                                                    End If
                                                Next
                                            End With
                                        Next
                                    End If

                                ' Clicking one of these away-type option codes on a main schedule
                                ' first runs the two reset-message routines. Then the matching
                                ' month row's own value for the day is set to 0. Every option code
                                ' linked to the parent is also cleared on the schedule for that
                                ' day.
                                Case clickObj.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時費用, _
                                     clickObj.intサービス種類 = 52 AndAlso clickObj.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用, _
                                     clickObj.intサービス種類 = FCLib.fc.特養版_サービス種類 AndAlso clickObj.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用, _
                                     clickObj.intサービス種類 = 32 AndAlso clickObj.サービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用, _
                                     clickObj.intサービス種類 = 37 AndAlso clickObj.サービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用, _
                                     clickObj.intサービス種類 = 55 AndAlso clickObj.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費
                                    If Not .Isオプション行 Then
                                        For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                                            With 月間データ
                                                If .更新キー = clickObj.更新キー Then
                                                    s_reset口腔機能維持管理XX加算_メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, False, False)
                                                    s_reset月1回算定加算_削除時メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, Nothing)
                                                    .Set日付(予定または実績モード, click日付, 0, "")
                                                    For Each オプションコード As String In .Getオプション_サービスコード_リスト
                                                        If .Isオプション行_親と連動(オプションコード) Then
                                                            スケジュール.Set日付(予定または実績モード, click日付, 0, オプションコード)
                                                        End If
                                                    Next
                                                End If
                                            End With
                                        Next
                                    End If

                                ' This works like the case above, but the options cleared are
                                ' those that Isオプション行_他科受診時費用と連動 reports, not those linked to the
                                ' parent.
                                Case clickObj.intサービス種類 = 55 AndAlso clickObj.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用
                                    If Not .Isオプション行 Then
                                        For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                                            With 月間データ
                                                If .更新キー = clickObj.更新キー Then
                                                    s_reset口腔機能維持管理XX加算_メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, False, False)
                                                    s_reset月1回算定加算_削除時メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, Nothing)
                                                    .Set日付(予定または実績モード, click日付, 0, "")
                                                    For Each オプションコード As String In .Getオプション_サービスコード_リスト
                                                        If .Isオプション行_他科受診時費用と連動(オプションコード) Then
                                                            スケジュール.Set日付(予定または実績モード, click日付, 0, オプションコード)
                                                        End If
                                                    Next
                                                End If
                                            End With
                                        Next
                                    End If
                            End Select

                            If Not .Isオプション行 Then
                                親スケジュール = スケジュール
                            ' A click on an option row is cancelled when that option is linked to
                            ' the parent and the parent has no value for the day.
                            ElseIf .サービスコード = clickObj.サービスコード Then
                                If FCLib.fc.Is介護医療院版 Then
                                    ' The first schedule in the list carrying Code他科受診時費用 is
                                    ' looked up once and kept for the rest of the loop.
                                    If .strサービス種類 = "55" AndAlso IsNothing(他科受診時費用スケジュール) Then
                                        For Each 他スケジュール As cV4_請求_基本 In m請求計算情報.提供票_月間スケジュールリスト
                                            If 他スケジュール.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                                                他科受診時費用スケジュール = 他スケジュール
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    ' In 介護医療院版, an option linked to both the parent and 他科受診時費用
                                    ' is cancelled only when both have no value for the day. A set
                                    ' 他科受診時費用 day is enough to keep it.
                                    If .Isオプション行_親と連動(clickObj.サービスコード) Then
                                        If 0 = 親スケジュール.Get日付(予定または実績モード, click日付, "") Then
                                            If .Isオプション行_他科受診時費用と連動(clickObj.サービスコード) Then
                                                If 0 = 他科受診時費用スケジュール.Get日付(予定または実績モード, click日付, "") Then
                                                    isCancel = True
                                                    Return
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    If .Isオプション行_親と連動(clickObj.サービスコード) Then
                                        If 0 = 親スケジュール.Get日付(予定または実績モード, click日付, "") Then
                                            isCancel = True
                                            Return
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            Next

            ' Final check: another row already holding the clicked day blocks the click. Rows with
            ' the clicked 更新キー are skipped.
            For Each 月間データ As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                With 月間データ
                    If 99 = .intサービス種類 Then
                    Else
                        If .更新キー = clickObj.更新キー Then
                            Continue For
                        End If
                        ' Two rows count as the same service only when their type, code and 事業所
                        ' match and their 30日超 flags are equal. Such a row never blocks the click.
                        Dim is同一サービス As Boolean = (.strサービス種類 = clickObj.strサービス種類 AndAlso .サービスコード = clickObj.サービスコード AndAlso .FK_事業所 = clickObj.FK_事業所)
                        If .Is加減算M_短期系_30日超え <> clickObj.Is30日超スケジュール Then is同一サービス = False
                        Dim オプションコード As String = ""
                        ' InStr matches the clicked code as a substring of the row's option-code
                        ' list text. When it is found, that code is read back for the day.
                        If Not is同一サービス AndAlso InStr(.オプション_サービスコード_リスト, clickObj.サービスコード) > 0 Then オプションコード = clickObj.サービスコード
                        ' The clicked code is already set as an option of another row on this day,
                        ' so the click is cancelled without a message.
                        If "" <> オプションコード AndAlso 0 < .Get日付(予定または実績モード, click日付, オプションコード) Then
                            isCancel = True
                            Return
                        End If
                        ' For every type except 99, any other service whose own value for the day
                        ' is above 0 blocks the click without a message.
                        If Not is同一サービス AndAlso 99 <> clickObj.intサービス種類 AndAlso 0 < .Get日付(予定または実績モード, click日付, "") Then
                            isCancel = True
                            Return
                        End If
                    End If
                End With
            Next
        End If
    End Sub
End Class
