' Validation and screen-update helpers for the facility schedule screen. They check that
' out-of-insurance service entries agree with short-stay and admission/residence insurance
' schedules day by day (days 1 to 31), and that monthly dates needed by certain additions are set.
' They also show the user's burden ratio, recompute billing and redraw the screen, and handle the
' limit-amount change button. Every check reads the same monthly rows in m請求計算情報 and looks up
' service master data through mCashManager by service code. Some checks show a MsgBox and return
' False, while others return a message string for the caller to display.
Option Strict On
Option Explicit On

Imports System.Text

Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Runs when a date cell is clicked and returns False, after showing a message, when the
    ''' clicked change conflicts with out-of-insurance or insurance schedules. The branch is chosen
    ''' by the clicked object: a short-stay schedule, an admission/residence schedule, or service
    ''' type 99. iサービス日List is read at indexes 1 to 31, so it needs at least 32 elements, and a
    ''' positive element marks a selected day. Example: if element 5 is 1 and a short-stay-type
    ''' out-of-insurance row has day 5 set, deleting the short-stay schedule is refused with a
    ''' message naming day 5.
    ''' </summary>
    Private Function f_isOK_日付クリック時の保険外サービスと介護保険スケジュールの関連性チェック(ByVal clickObj As cV4_提供票_画面や印刷など, ByVal iサービス日List() As Integer, ByVal is削除しようとしている As Boolean) As Boolean

        ''スケジュールがすでにある日の同じ介護保険系サービスの削除をしようとしているか

        '保険外サービスのスケジュール削除の時に短期系スケジュールが存在するのにサービスを削除しようとしてたらメッセージで止める
        If clickObj.Is短期系スケジュール Then
            ' Only deletion is checked here; the add branch below is empty, so adding a short-stay
            ' schedule always falls through to True.
            For Each da In Me.m請求計算情報.DB提供票_月間_リスト
                If is削除しようとしている Then
                    '短期系 保険外サービスは算定されている
                    '保険外サービスの算定を削除しようとしている

                    If da.Is保険外_スケジュール Then
                        ' The master record is used without a Nothing check, so every
                        ' out-of-insurance row's service code must resolve in mCashManager.
                        Dim 課金項目データA As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(da.サービスコード)

                        ' Only out-of-insurance items whose dedicated service type is short-stay
                        ' block the deletion; items of other types are ignored.
                        If cV4_請求_基本.Is短期系サービス種類(課金項目データA.保険外単独専用_サービス種類) = True Then


                            '短期系
                            For i As Integer = 1 To 31
                                ' A day blocks only when it is both selected by the click and set
                                ' on this out-of-insurance row.
                                If 0 < iサービス日List(i) Then
                                    If 0 < da.Get日付(Me.予定または実績モード, i, "") Then
                                        MsgBox(String.Format("{0}日は保険外サービス「{1}」が算定されています。" &
                                                                                 vbCr & vbCr &
                                                                                 "先に保険外サービスの算定を取り消してください。", i, 課金項目データA.課金名称), vbExclamation)
                                        ' Stops at the first conflicting day of the first matching
                                        ' row, so at most one message is shown.
                                        Return False
                                    End If
                                End If
                            Next
                        End If
                    End If
                Else
                    '保険外サービスが既に算定されているのにその日に短期系サービスを算定しようとしている
                End If
            Next
        ElseIf clickObj.Is入所または入居系スケジュール Then
            ' Same pattern as the short-stay branch, but it matches items whose dedicated type is
            ' an admission type.
            For Each da In Me.m請求計算情報.DB提供票_月間_リスト
                If is削除しようとしている Then
                    '介護医療系 保険外サービスは算定されている
                    '保険外サービスの算定を削除しようとしている

                    If da.Is保険外_スケジュール Then
                        Dim 課金項目データA As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(da.サービスコード)

                        If cV4_請求_基本.Is入所系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then

                            '介護医療系
                            For i As Integer = 1 To 31
                                If 0 < iサービス日List(i) Then
                                    If 0 < da.Get日付(Me.予定または実績モード, i, "") Then
                                        MsgBox(String.Format("{0}日は保険外サービス「{1}」が算定されています。" &
                                                                                 vbCr & vbCr &
                                                                                 "先に保険外サービスの算定を取り消してください。", i, 課金項目データA.課金名称), vbExclamation)
                                        Return False
                                    End If
                                End If
                            Next
                        End If
                    End If


                Else
                    '保険外サービスが既に算定されているのにその日に短期系サービスを算定しようとしている
                End If
            Next
        ElseIf 99 = clickObj.intサービス種類 Then
            '保険外サービス
            If is削除しようとしている Then
                '保険外サービスの算定を削除しようとしている
            Else
                ' Adding an out-of-insurance service: each selected day is checked separately
                ' against all insurance rows for conflicts and for a required schedule.
                Dim 課金項目データA As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(clickObj.サービスコード)

                '保険外サービスを選択し選択枠をクリックして算定しようとしている

                For i As Integer = 1 To 31
                    If 0 < iサービス日List(i) Then

                        ' Both flags are reset for every selected day and are set by any
                        ' non-out-of-insurance row that has that day.
                        Dim is算定_短期 As Boolean = False
                        Dim is算定_入所入居 As Boolean = False

                        '保険外サービス
                        For Each da In Me.m請求計算情報.DB提供票_月間_リスト
                            ' Out-of-insurance rows are skipped, so only insurance schedules count
                            ' toward the flags and conflicts.
                            If da.Is保険外_スケジュール Then

                            Else
                                If 0 < da.Get日付(Me.予定または実績モード, i, "") Then

                                    If da.Is短期系 Then
                                        is算定_短期 = True
                                    End If
                                    If da.Is入所または入居系 Then
                                        is算定_入所入居 = True
                                    End If

                                    ' For an item of the plain out-of-insurance type no conflict
                                    ' is checked here, but it still needs a short-stay row
                                    ' afterwards (see the final Else below).
                                    If cV4_請求_基本.Is保険外サービス種類(課金項目データA.保険外単独専用_サービス種類) Then

                                    ElseIf cV4_請求_基本.Is入所系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then
                                        '介護医療系

                                        If da.Is短期系 Then

                                            ' An admission-type item cannot be added on a day that
                                            ' already has a short-stay schedule.
                                            MsgBox(String.Format("{0}日は「{1}」が算定されています。" & vbCr & vbCr &
                                                                 "保険外サービス「{2}」は算定できません。",
                                                                 i, da.サービスコード名称, 課金項目データA.課金名称), vbExclamation)

                                            Return False
                                        End If

                                    ElseIf cV4_請求_基本.Is短期系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then
                                        '短期系
                                        If da.Is入所または入居系 Then
                                            ' A short-stay-type item cannot be added on a day that
                                            ' already has an admission/residence schedule.
                                            MsgBox(String.Format("{0}日は「{1}」が算定されています。" & vbCr & vbCr &
                                                                 "保険外サービス「{2}」は算定できません。",
                                                                 i, da.サービスコード名称, 課金項目データA.課金名称), vbExclamation)
                                            Return False
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        ' After scanning the rows, an admission-type item needs an
                        ' admission/residence row that day, and any other type needs a short-stay
                        ' row. Example: a short-stay-type item on day 10, with no insurance rows
                        ' on day 10, leaves is算定_短期 False, so the message at the final Else is
                        ' shown.
                        If cV4_請求_基本.Is入所系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then
                            If is算定_入所入居 Then
                                Continue For
                            End If
                            MsgBox(String.Format("{0}日は保険サービスが算定されていないので" & vbCr & vbCr & "保険外サービス「{1}」は算定できません。", i, 課金項目データA.課金名称), vbExclamation)
                            Return False
                        ElseIf is算定_短期 Then
                            Continue For
                        Else
                            MsgBox(String.Format("{0}日は保険サービスが算定されていないので" & vbCr & vbCr & "保険外サービス「{1}」は算定できません。", i, 課金項目データA.課金名称), vbExclamation)
                            Return False
                        End If

                    End If
                Next
            End If
        End If

        ' Reached when no branch refused, including type-99 deletions and clicked types that match
        ' none of the branches.
        Return True
    End Function

    ''' <summary>
    ''' Whole-list counterpart of the date-click check, for the given plan/actual mode. For every
    ''' day set on an out-of-insurance row, it requires a matching insurance row on the same day,
    ''' and it returns the first failure as text instead of showing it.
    ''' </summary>
    Private Function f_isOK_保険外単独サービスと介護保険スケジュールの算定(ByVal i予定または実績 As en.プランまたは実績,
                                             ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ)) As String
        Dim msg As String = ""
        ''保険外単独サービス算定処理

        For Each da In i提供票リスト
            If da.Is保険外_スケジュール Then
                Dim 課金項目データA As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(da.サービスコード)

                If cV4_請求_基本.Is保険外サービス種類(課金項目データA.保険外単独専用_サービス種類) Then

                ElseIf cV4_請求_基本.Is入所系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then
                    '介護医療 型
                    For i As Integer = 1 To 31
                        ' Only days set on this out-of-insurance row are tested.
                        If 0 < da.Get日付(i予定または実績, i, "") Then
                            Dim is算定あり As Boolean = False
                            For Each da2 In i提供票リスト
                                ' An admission/residence row counts when it is set that day. On
                                ' the 老健, 特養 and 介護医療院 editions, a row not set that day still
                                ' counts if that day carries the 外泊時費用 code or passes one of the
                                ' three day-level addition checks.
                                If da2.Is入所または入居系 Then
                                    If 0 < da2.Get日付(i予定または実績, i, "") Then
                                        is算定あり = True
                                        Exit For
                                    Else
                                        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                                            '外泊に算定している場合はOK
                                            If 0 < da2.Get日付(i予定または実績, i, cV4_月間スケジュール52_保健施設.Code外泊時費用) OrElse
                                             da2.is外泊時在宅サービス利用費用_対象日に算定(i予定または実績, i) OrElse
                                             da2.Is試行的退所サービス費_対象日に算定(i予定または実績, i) OrElse
                                             da2.Is他科受診時費用_対象日に算定(i予定または実績, i) Then
                                                is算定あり = True
                                                Exit For
                                            End If

                                        End If
                                    End If
                                End If
                            Next
                            If is算定あり Then

                            Else

                                ' Chooses the word used in the message: 入居 on the 生活介護 edition,
                                ' otherwise 入所.
                                Dim iserviceStr As String = CStr(IIf(fc.Is生活介護版, "入居", "入所"))

                                msg = String.Format("{0}日は「{2}」のスケジュールが無いため、" & vbCr &
                                    "保険外サービス「{1}」を算定できません。", i, 課金項目データA.課金名称, iserviceStr)
                                Return msg
                            End If
                        End If
                    Next
                ElseIf cV4_請求_基本.Is短期系サービス種類(課金項目データA.保険外単独専用_サービス種類) Then
                    '短期　型
                    For i As Integer = 1 To 31
                        If 0 < da.Get日付(i予定または実績, i, "") Then
                            Dim is算定あり As Boolean = False
                            For Each da2 In i提供票リスト
                                ' Short-stay items need a short-stay row set that day, with no
                                ' exception for overnight stays or other additions.
                                If da2.Is短期系 Then
                                    If 0 < da2.Get日付(i予定または実績, i, "") Then
                                        is算定あり = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If is算定あり Then

                            Else

                                msg = String.Format("{0}日は「ショートステイ」のスケジュールが無いため、" & vbCr &
                                    "保険外サービス「{1}」を算定できません。", i, 課金項目データA.課金名称)
                                Return msg
                            End If
                        End If
                    Next
                End If
            End If
        Next
        ' msg is assigned only just before an early return, so reaching here returns its initial
        ' value, meaning no day failed.
        Return msg
    End Function

    ''' <summary>
    ''' Runs only when the month-level summary text for type 22 is empty. The first day on any row
    ''' that has the 重度療養管理加算 addition then yields a message asking the user to set the resident
    ''' state. Returns Nothing when there is no problem, unlike the previous check, which returns a
    ''' string.
    ''' </summary>
    Private Function f_isOK_重度療養管理加算の入所者の状態(ByVal i予定または実績 As en.プランまたは実績,
                                             ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ)) As String
        Dim 月単位_種類22 As String = Me.m請求計算情報.get_月単位_種類22_重度療養加算_摘要(i予定または実績)
        If 月単位_種類22 = "" Then

            For Each da In i提供票リスト
                '種類22算定＝なしの時、日を選択していない場合は続行する。
                For i As Integer = 1 To 31
                    ' Uses the two-argument overload of Get日付; only days set on the row are tested
                    ' for the addition.
                    If 0 < da.Get日付(i予定または実績, i) Then
                        If da.Is加減算_重度療養管理加算(i予定または実績, i) Then
                            Dim sb As New StringBuilder

                            sb.AppendLine("重度療養管理加算の「入所者の状態」が指定されていません。")
                            sb.Append("算定日本体の「1」を右クリックして設定してください。")

                            Return sb.ToString
                        End If
                    End If
                Next
            Next
        End If

        ' Callers must test for Nothing, not for an empty string, to detect success.
        Return Nothing
    End Function

    ''' <summary>
    ''' Applies only in plan mode on the 老健, 特養 and 介護医療院 editions. For each row of service type 52,
    ''' 55 or the 特養 edition's type, it collects the names of additions found on any set day. It
    ''' then requires the matching month-level dates, all read from DB月単位情報_実績. The first missing
    ''' date shows a message and returns False.
    ''' </summary>
    Private Function f_check特養_老健_摘要の日付など() As Boolean

        If 予定または実績モード = en.プランまたは実績.プラン AndAlso (fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版) Then

            For Each da In Me.m請求計算情報.DB提供票_月間_リスト
                '老健  or 保健施設 or  特養版

                If 52 <> da.intサービス種類 AndAlso
                    fc.特養版_サービス種類 <> da.intサービス種類 AndAlso
                    55 <> da.intサービス種類 Then

                    ' Rows of other service types are neither scanned nor validated.
                    Continue For
                End If


                ' These names are reset for every row. A non-empty value means the addition
                ' appeared on at least one day, and it holds the row's service name for the
                ' message.
                Dim s短期集中リハ As String = ""      '短期集中
                Dim s訪問指導 As String = ""          '訪問指導
                Dim s訪問相談援助 As String = ""      '退所前訪問・相談指導 特養
                Dim s地域連携診療計画加算 As String = "" '地域連携診療計画加算
                Dim s退所後訪問指導 As String = "" '退所後訪問


                ' Counts the days on which 介護医療院's 退所前訪問指導加算 appears. Only the first two are
                ' recorded: days 3 and 17 fill both slots, so 訪問日1 and 訪問日2 are both required,
                ' while a third day changes only the count.
                Dim iC退所前訪問指導カウント As Integer = 0 '介護医療
                Dim iC退所前訪問指導List() As String = {"", ""}

                Dim sC退所後訪問指導1_1 As String = "" '介護医療

                For i As Integer = 1 To 31
                    ' Additions are looked for only on days where the row itself is set.
                    If 0 < da.Get日付(予定または実績モード, i, "") Then
                        ' 老健 and 特養 are exclusive branches, while 介護医療院 is tested separately
                        ' below.
                        If fc.Is老健版 Then


                            '短期集中リハ
                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code短期集中リハ加算) OrElse
                                0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算) Then
                                s短期集中リハ = da.サービスコード名称
                            End If


                            '訪問指導
                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１) OrElse
                                0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２) OrElse
                                0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１) OrElse
                                0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２) Then
                                s訪問指導 = da.サービスコード名称
                            End If
                            '地域連携診療計画加算
                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１) Then
                                ' Either variant 1 or variant 2 of the addition sets the same
                                ' name, so both lead to the same 退院日 check.
                                s地域連携診療計画加算 = da.サービスコード名称
                            ElseIf 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２) Then
                                s地域連携診療計画加算 = da.サービスコード名称
                            End If

                        ElseIf fc.Is特養版 Then

                            '退所前訪問相談援助加算
                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算) Then
                                s訪問相談援助 = da.サービスコード名称
                            End If
                            '退所後訪問相談援助加算

                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算) Then
                                s退所後訪問指導 = da.サービスコード名称
                            End If

                        End If

                        '介護医療
                        If fc.Is介護医療院版 Then
                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算) Then
                                iC退所前訪問指導カウント += 1
                                If iC退所前訪問指導カウント.Equals(1) Then
                                    iC退所前訪問指導List(0) = da.サービスコード名称
                                ElseIf iC退所前訪問指導カウント.Equals(2) Then
                                    iC退所前訪問指導List(1) = da.サービスコード名称
                                End If

                            End If

                            If 0 < da.Get日付(予定または実績モード, i, cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算) Then
                                sC退所後訪問指導1_1 = da.サービスコード名称
                            End If

                        End If

                    End If
                Next
                ' The order of these checks decides which missing date is reported first, since
                ' each one returns at once.
                If "" <> s短期集中リハ Then
                    If FCLib.mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.短期集中リハビリ加算用_入所日) Then
                        ''リハビリ起算日
                        MsgBox("短期集中リハビリ加算の起算日が未設定です。" & vbCr & vbCr &
                               "　※ サービス名称「" & s短期集中リハ & "」をダブルクリックして" & vbCr &
                               "　　 「リハビリ起算日」を設定してください。", MsgBoxStyle.Information)
                        Return False
                    End If
                End If


                If "" <> s訪問指導 Then
                    '入所前後訪問指導加算 訪問日
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.入所前後訪問指導加算_訪問日) Then
                        MsgBox("入所前後訪問指導加算の「訪問日」が未設定です。" & vbCr & vbCr &
                               "　※ 「加算情報の登録」をクリックして" & vbCr &
                               "　　 「訪問日」を設定し、OKボタンをクリックしてください。", MsgBoxStyle.Information)
                        Return False
                    End If

                End If


                If "" <> s訪問相談援助 Then
                    '退所前訪問・相談指導
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日1) Then
                        ' The addition name in the message depends on the edition; on 特養 it
                        ' becomes 退所前訪問相談援助加算.
                        Dim sFukusi0 As String = "退所前訪問指導加算"
                        If fc.Is特養版 Then
                            sFukusi0 = "退所前訪問相談援助加算"
                        End If
                        MsgBox("" & sFukusi0 & "の「訪問日」が未設定です。" & vbCr & vbCr &
                                              "　※ 「加算情報の登録」をクリックして" & vbCr &
                                              "　　 「訪問日」を設定し、OKボタンをクリックしてください。", MsgBoxStyle.Information)
                        Return False
                    End If
                End If

                If "" <> s退所後訪問指導 Then
                    ' The post-discharge visit uses the third date field of the shared
                    ' pre/post-discharge visit data.
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日3) Then
                        Dim sFukusi As String = "退所後訪問指導加算"
                        If fc.Is特養版 Then
                            sFukusi = "退所後訪問相談援助加算"
                        End If
                        MsgBox("" & sFukusi & "の「訪問日」が未設定です。" & vbCr & vbCr &
                               "　※ 「加算情報の登録」をクリックして" & vbCr &
                               "　　 「訪問日」を設定し、OKボタンをクリックしてください。", MsgBoxStyle.Information)
                        Return False
                    End If
                End If
                If "" <> s地域連携診療計画加算 Then
                    '地域連携診療計画加算 退院日
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.地域連携診療計画加算用_退院日) Then
                        MsgBox("地域連携診療計画加算の退院日が未設定です。" & vbCr & vbCr &
                               "　※ サービス名称「" & s地域連携診療計画加算 & "」をダブルクリックして" & vbCr &
                               "　　 「退院日」を設定してください。", MsgBoxStyle.Information)

                        Return False
                    End If
                End If

                If "" <> iC退所前訪問指導List(0) Then
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.退所前訪問指導加算_訪問日1) Then
                        Dim spList As New List(Of String) From {
                            "退所前訪問指導加算の訪問日が未設定です。",
                            "",
                            "　※ 「加算情報の登録」をクリックして",
                            "　　 「訪問日」を設定し、OKボタンをクリックしてください。"
                        }

                        ' Joining the four lines with vbCr, one of them empty, puts a blank line
                        ' between the notice and the instructions.
                        Dim sP As String = String.Join(vbCr, spList)

                        Call MsgBox(sP, MsgBoxStyle.Information)

                        Return False
                    End If
                End If
                If "" <> iC退所前訪問指導List(1) Then
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.退所前訪問指導加算_訪問日2) Then
                        Dim sP As String = "退所前訪問指導加算の訪問日(2回目)が未設定です。" &
                                        "" & vbCr &
                                        "" & vbCr &
                                        "　※ 「加算情報の登録」をクリックして" & vbCr &
                                        "　　 「訪問日」を設定し、OKボタンをクリックしてください。"

                        Call MsgBox(sP, MsgBoxStyle.Information)

                        Return False
                    End If
                End If
                If "" <> sC退所後訪問指導1_1 Then
                    If mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.退所後訪問指導加算_訪問日) Then
                        Dim sP As String = "退所後訪問指導加算の訪問日が未設定です。" &
                                        "" & vbCr &
                                        "" & vbCr &
                                        "　※ 「加算情報の登録」をクリックして" & vbCr &
                                        "　　 「訪問日」を設定し、OKボタンをクリックしてください。"

                        Call MsgBox(sP, MsgBoxStyle.Information)

                        Return False
                    End If
                End If
            Next
        End If

        Return True

    End Function


    ''' <summary>
    ''' 利用者負担割合の表示
    ''' </summary>
    ''' <param name="当月"></param>
    ''' <remarks></remarks>
    Private Sub set負担割合(ByVal 当月 As Date)

        ' Inside the With block the label is still reached through クライアントForm explicitly.
        With クライアントForm

            Dim cs As cCashRiyosya
            Dim ch As cCashHokensyo

            ' With no selected user, a blank ratio placeholder is shown instead.
            If mFirstCare_共通情報.Selected利用者Key IsNot Nothing Then
                cs = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

                ' Uses the insurance-card data valid for 当月. The ratio text is left-padded to two
                ' characters with spaces, so "1" shows as " 1".
                ch = cs.GetHokensyoInf(当月, False, "")

                クライアントForm.lbl負担割合.Text = "(利用者負担割合：" & c利用者_一覧.getSiteikyufuSeigen_Futanritu(cs, ch, 当月).PadLeft(2, " "c) & "割)"
            Else
                クライアントForm.lbl負担割合.Text = "(利用者負担割合：  割)"
            End If
        End With
    End Sub


    ''' <summary>
    ''' Marks the view and the billing for the current mode (plan or actual) as needing
    ''' recomputation, then runs calc請求計算. The screen is redrawn only if mIsNeedRefreshView is still
    ''' set after the calculation, and the screen is always flagged as changed.
    ''' </summary>
    Private Sub refresh画面表示()
        mIsNeedRefreshView = True

        If Me.Isプラン Then
            Me.mIsNeed請求計算_予定 = True
        Else
            Me.mIsNeed請求計算_実績 = True
        End If

        calc請求計算()
        If mIsNeedRefreshView Then
            Me.dispViewMain()
        End If

        Me.IsUpdate = True

    End Sub

    ''' <summary>
    ''' Button handler that lets the user override the monthly limit amount. It refuses when there
    ''' are no schedules, seeds the dialog with the month's highest care level, the current limit
    ''' for the mode and the units within the limit, and writes the result back to the plan or
    ''' actual monthly info.
    ''' </summary>
    Private Sub クライアントForm_btn区分支給限度額変更_Click(sender As Object, e As EventArgs)
        If Me.m請求計算情報.提供票_月間スケジュールリスト.Count = 0 Then
            MsgBox("スケジュールが存在しないので、設定できません。")
            Return
        End If

        Dim myForm As New dlg区分支給限度額変更

        With myForm

            .現在の要介護度 = Me.m請求計算情報.保険証情報.月内_最高要介護度
            ' IIf evaluates both arguments, so both the plan and actual monthly info must be
            ' readable here.
            .区分支給限度額 = CInt(IIf(Me.Isプラン, Me.m請求計算情報.DB月単位情報_プラン.区分支給限度基準額, Me.m請求計算情報.DB月単位情報_実績.区分支給限度基準額))
            .単位数_区分支給限度内 = Me.m単位数_区分支給限度内

            ' Only Cancel aborts; any other dialog result is treated as acceptance.
            If .ShowDialog(クライアントForm) = DialogResult.Cancel Then
                .Dispose()
                Exit Sub
            End If
        End With

        If Me.Isプラン Then
            Me.m請求計算情報.DB月単位情報_プラン.区分支給限度基準額 = myForm.区分支給限度額
        Else
            Me.m請求計算情報.DB月単位情報_実績.区分支給限度基準額 = myForm.区分支給限度額
        End If
        myForm.Dispose()
        ' Recomputes billing with the new limit and redraws the screen.
        Me.refresh画面表示()

    End Sub
End Class
