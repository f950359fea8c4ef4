' Builds the month's provision-sheet records for one user from the room reservations confirmed on
' each day of the target month. Each confirmed day selects a schedule class by edition, by short
' stay or admission, and by preventive status. Days sharing service type, code name and facility
' are merged into one record. Each day is marked in plan and actual, along with the add-on codes
' derived from that day's properties. Month-level add-ons are applied once after the day loop. The
' run writes the day's service fields back onto each day object and sets 特定施設_医療機関連携加算_算定方法 and
' Is部屋の予約確定なし.
Imports FCLib

Partial Public Class c利用者_プロパティ


#Region " fc_月スケ用　処理 "

    ''' <summary>
    ''' 提供票 月展開 部屋の予約情報から 提供票（月単位）のデータを作成します
    ''' これを行わないと 対象月に選択されていない特定施設など請求スケジュールで表示されないため
    ''' </summary>
    ''' <param name="o実績_月単位情報"></param>
    ''' <returns></returns>
    ''' <remarks>特定施設以外のサービスサービスはこの関数によって月単位データが登録されていることが前提となっている：重度療養管理加算　等</remarks>
    Public Function f_Make提供票_月展開_部屋情報から(Optional ByRef o実績_月単位情報 As cV4_請求_月単位情報 = Nothing, Optional isメッセージあり As Boolean = True) As List(Of cV4_提供票_月間DB_データ)
        ' The result list. It is returned empty for independent 特定施設 users. If any day fails its
        ' service-code check, it is returned holding only the records built from earlier days.
        Dim ret As New List(Of cV4_提供票_月間DB_データ)
        ' This early return happens before the two flags below are reset, so for these users both
        ' flags keep whatever values they already had.
        If _pIs特定施設_自立の利用者 Then Return ret

        ' Only PK_メイン, FK_利用者 and 対象年月 are read from this object, to key every constructed
        ' schedule record. The caller's object is used when one is supplied; otherwise one is
        ' built from the user key and target month.
        Dim b月単位情報 As cV4_請求_月単位情報 = Nothing
        If (o実績_月単位情報 IsNot Nothing) Then
            b月単位情報 = o実績_月単位情報
        Else
            b月単位情報 = New cV4_請求_月単位情報(_利用者キャッシュ.PK_Key, 対象年月YYYYMM_Int)
        End If
        特定施設_医療機関連携加算_算定方法 = cV4_請求_利用者情報.en医療連携加算_算定方法.算定しない
        ' is予約既存あり records whether any day had a confirmed reservation, and isある whether an
        ' unconfirmed one was seen. The two are combined after the loop to set Is部屋の予約確定なし.
        Dim is予約既存あり As Boolean = False
        Dim isある As Boolean = False
        ' Reset before the loop so that only this run can set the flag to True.
        Is部屋の予約確定なし = False

        ' The last day number of the target month, which bounds both day loops. For example,
        ' 202404 gives 30.
        Dim dI_月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))

        '================================================================

        Dim k変更スタート日 As Integer = 0
        ' Finds the first day whose care level differs from the month's first non-empty level in
        ' its first three characters. A change from 要支援２ to 要介護１ on day 18 gives 18. A change from
        ' 要介護１ to 要介護３ leaves 0, because both start with the same three characters. The result
        ' decides the 医療機関連携加算 split further down.
        If m認証.Is認証_生活介護版_特定施設 Then
            Dim k保険証_最初 As String = ""
            For i As Integer = 1 To dI_月末
                ' The reference level stays empty until some day returns a non-empty care level,
                ' so leading days without one are skipped.
                If k保険証_最初 = "" Then
                    k保険証_最初 = _利用者キャッシュ.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, i), True, "").Yokaigodo
                Else
                    Dim h As cCashHokensyo = _利用者キャッシュ.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, i), True, "")
                    ' Days with an empty care level never count as a change. The loop stops at the
                    ' first real change, so 0 means none was found.
                    If "" <> h.Yokaigodo AndAlso Mid(h.Yokaigodo, 1, 3) <> Mid(k保険証_最初, 1, 3) Then
                        k変更スタート日 = i : Exit For
                    End If
                End If
            Next
        End If

        '================================================================

        For i As Integer = 1 To dI_月末

            ' Me(i) is the day-i entry of this user's daily information, and d is the same day as
            ' a Date. d is compared below with the reservation's start and end days.
            Dim b1日 As c利用者_一日単位の情報 = Me(i)
            Dim d As Date = fc.d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, i)

            With b1日
                ' Days with no daily object or no room reservation add nothing to the records.
                If b1日 Is Nothing Then Continue For

                If b1日._部屋予約情報 Is Nothing Then Continue For

                ' An unconfirmed reservation is skipped entirely. It only sets isある to True, which
                ' feeds Is部屋の予約確定なし at the end.
                If Not b1日._部屋予約情報.予約確定フラグ Then

                    '部屋の予約はあるけれど　確定されていない
                    'この予約は反映しない 無視する 次へ

                    isある = Not b1日._部屋予約情報.予約確定フラグ

                    ' Skipping here means unconfirmed days never set is予約既存あり.
                    Continue For
                End If

                '確定されている部屋予約である
                is予約既存あり = True

                ' The insurance card's preventive flag picks the 予防 schedule classes in every
                ' edition branch below.
                Dim pIs予防利用 As Boolean = b1日._被保険者証キャッシュ.IsYobo
                Dim pIs短期利用は As Boolean = False
                Dim s多床室適用 As String = ""
                Dim cJI事業所 As cCashJigyosyo = Nothing
                Dim s事業所名称 As String = ""
                Dim sサービスコード As String = ""


                ' The staffing shortage or over-capacity value is passed on only when fc.ToInt
                ' gives more than 1; otherwise it becomes an empty string before reaching any
                ' constructor.
                Dim is交換欄 As String = ._p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_職員欠員または定員超過
                If fc.ToInt(is交換欄, False) <= 1 Then is交換欄 = ""
                Dim s単位時間 As String = ""
                ' The number assigned below in each branch is passed as the constructor's second
                ' argument. It matches the numeric prefix of the schedule class built, except in
                ' the 特養 and 特定施設 admission branches, where the edition's service type value
                ' itself is used.
                Dim _902_夜間看護加算 As Integer = 0
                Dim aサービス種類 As cV4_請求_基本 = Nothing
                ' This is never assigned, so every constructor and set call below receives the
                ' enum's zero value.
                Dim pプラン_or_実績 As FCLib.en.プランまたは実績

                ' A 32-element all-False array (indices 0 to 31) handed to every constructor.
                Dim pix As Boolean() = New Boolean(31) {}


                ' The 生活介護 edition splits into a 特定施設 branch, used when a facility list exists for
                ' 特定施設版_サービス種類, and a 認知症 group-home branch otherwise.
                If fc.Is生活介護版 Then

                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc_.特定施設版_サービス種類) Then
                        If b1日._部屋予約情報._pIs利用はショートステイ Then

                            cJI事業所 = m事業所キャッシュ_短期
                            ' For short stay, a 特定施設版 service type of 36 builds the class-28
                            ' record; any other value builds class 27.
                            If 36 = fc_.特定施設版_サービス種類 Then
                                _902_夜間看護加算 = 28

                                aサービス種類 = New cV4_月間スケジュール28_短期地域特定施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, False, is交換欄, b1日._p加減算_地特トチ〇_体制_夜間看護体制加算, "1.なし")

                            Else
                                _902_夜間看護加算 = 27

                                aサービス種類 = New cV4_月間スケジュール27_短期特定施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, False, is交換欄, b1日._p加減算_地特トチ〇_体制_夜間看護体制加算, "1.なし")
                            End If

                        Else
                            cJI事業所 = m事業所キャッシュ_入所
                            ' The admission branch uses the admission facility cache. Preventive
                            ' users get class 35 regardless of the service type.
                            If pIs予防利用 Then
                                _902_夜間看護加算 = 35

                                aサービス種類 = New cV4_月間スケジュール35_予防特定施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, is交換欄, False, False, "1.なし", "1.なし")

                            Else
                                ' For non-preventive admission, the service type is passed through
                                ' as is. A value of 36 builds class 36, and any other value builds
                                ' class 33 while still passing that value.
                                _902_夜間看護加算 = fc_.特定施設版_サービス種類

                                If 36 = fc_.特定施設版_サービス種類 Then

                                    aサービス種類 = New cV4_月間スケジュール36_地域密着型特定施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, is交換欄, b1日._p加減算_地特トチ〇_体制_夜間看護体制加算, False, False, "1.なし", "1.なし", "1.なし")

                                Else

                                    aサービス種類 = New cV4_月間スケジュール33_特定施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, is交換欄, b1日._p加減算_地特トチ〇_体制_夜間看護体制加算, False, False, "1.なし", "1.なし", "1.なし")

                                End If


                            End If
                        End If
                    Else

                        ' In the group-home branch, short stay maps to 39 (preventive) or 38, and
                        ' admission maps to 37 (preventive) or 32.
                        If b1日._部屋予約情報._pIs利用はショートステイ Then

                            cJI事業所 = m事業所キャッシュ_短期
                            If pIs予防利用 Then
                                _902_夜間看護加算 = 39

                                aサービス種類 = New cV4_月間スケジュール39_予防短期認知GH(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, "1.なし", False, "1.なし", False)
                            Else
                                _902_夜間看護加算 = 38

                                aサービス種類 = New cV4_月間スケジュール38_短期認知GH(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_認グ〇_体制_医療連携体制加算, "1.なし", False, "1.なし", False)
                            End If
                        Else

                            cJI事業所 = m事業所キャッシュ_入所
                            If pIs予防利用 Then
                                _902_夜間看護加算 = 37

                                aサービス種類 = New cV4_月間スケジュール37_予防認知GH(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, False, False, "1.なし", "1.なし", "1.なし", False)
                            Else
                                _902_夜間看護加算 = 32

                                aサービス種類 = New cV4_月間スケジュール32_認知GH(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, False, False, False, "1.なし", "1.なし", "1.なし", "1.なし", False)

                            End If

                        End If
                    End If

                Else

                    ' In the 特養, 老健 and 介護医療院 branches, s単位時間 is derived from the bed type. It is
                    ' reused after the loop to add the residence-fee service.
                    If fc.Is特養版 Then

                        If b1日._部屋予約情報._pIs利用はショートステイ Then
                            cJI事業所 = m事業所キャッシュ_短期
                            If pIs予防利用 Then
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)
                                _902_夜間看護加算 = 24

                                aサービス種類 = New cV4_月間スケジュール24_予防短期生活(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, False, False, "1.なし", False, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, b1日._p加減算_生活〇_個別機能訓練加算, b1日._p加減算_生活〇_体制_生活相談員配置等加算, b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算)

                            Else

                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)
                                _902_夜間看護加算 = 21

                                aサービス種類 = New cV4_月間スケジュール21_短期生活(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, False, False, False, "1.なし", False, False, False, False, String.Empty, False, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, False, b1日._p加減算_生活〇_個別機能訓練加算, b1日._p加減算_生活〇_医療連携強化加算, b1日._p加減算_生活〇_長期利用減算, b1日._部屋予約情報.入所者の状態, b1日._p加減算_生活〇_体制_生活相談員配置等加算, b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算)
                                ' Only the class-21 short stay also records the day's 医療連携強化加算
                                ' application for the plan-or-actual value.
                                aサービス種類.set__対象_短期21_医療連携強化加算の摘要(pプラン_or_実績, b1日._p医療連携強化加算の摘要)
                            End If
                        Else

                            cJI事業所 = m事業所キャッシュ_入所
                            ' For 特養 admission, the service type comes from fc.特養版_サービス種類.
                            ' PropIni.IsDebug_小規模特養_認証済み chooses between class 54 and class 51.
                            _902_夜間看護加算 = fc.特養版_サービス種類
                            If PropIni.IsDebug_小規模特養_認証済み Then
                                _902_夜間看護加算 = fc.特養版_サービス種類 '既存の管理レベルが「一緒くた」というだけで理由は無い 
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                                aサービス種類 = New cV4_月間スケジュール54_小規模特養(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._利用者情報キャッシュ.旧措置入所者, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, False, False, "1.なし", "1.なし", "1.なし", "1.なし", False, False, False, "1.なし", False, False, False, False, False, False, False, False, False, False, "1.なし", "1.なし", False, False, False, b1日._部屋予約情報.多床室摘要理由)
                            Else
                                _902_夜間看護加算 = fc.特養版_サービス種類
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                                aサービス種類 = New cV4_月間スケジュール51_福祉施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._利用者情報キャッシュ.旧措置入所者, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, False, False, "1.なし", "1.なし", "1.なし", False, False, False, "1.なし", False, False, False, False, False, False, False, False, False, "1.なし", "1.なし", False, False, False, b1日._部屋予約情報.多床室摘要理由)
                            End If
                        End If
                        ' The multi-bed-room application reason is written identically to plan and
                        ' actual. なし becomes an empty string; any other reason becomes its integer
                        ' value.
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.予定, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.実績, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))


                    ElseIf fc.Is老健版 Then

                        If b1日._部屋予約情報._pIs利用はショートステイ Then

                            cJI事業所 = m事業所キャッシュ_短期
                            If pIs予防利用 Then
                                _902_夜間看護加算 = 25

                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)


                                aサービス種類 = New cV4_月間スケジュール25_予防短期老健(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, False, False, "1.なし", False, False, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, b1日._p加減算_保老健〇_体制_在宅復帰在宅療養支援機能加算)
                            Else
                                _902_夜間看護加算 = 22
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)
                                ' 重度療養管理加算 reaches the constructor as True only when its value
                                ' converts to 2.
                                aサービス種類 = New cV4_月間スケジュール22_短期老健(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, False, False, "1.なし", False, "1.なし", False, False, False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, b1日._p加減算_生老医〇_緊急短期入所受入加算, 2 = fc.ToInt(b1日._p加減算_老〇_重度療養管理加算, False), b1日._部屋予約情報.入所者の状態, b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, b1日._p加減算_保老健〇_体制_在宅復帰在宅療養支援機能加算)
                                ' The class-22 short stay additionally records the 重度療養管理加算
                                ' application.
                                aサービス種類.set__対象_短期系_重度療養管理加算の摘要(pプラン_or_実績, b1日._p重度療養管理加算の摘要)

                            End If
                        Else

                            cJI事業所 = m事業所キャッシュ_入所

                            ' 老健 admission always uses class 52 with 52 as the second argument,
                            ' whatever the edition service type is.
                            _902_夜間看護加算 = 52
                            s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                            Dim is遠隔1 As Boolean = False
                            Dim is遠隔2 As Boolean = False

                            Dim is認知症専門v2 As Boolean = (2 = fc.ToInt(b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, False))
                            Dim is認知症専門V3 As Boolean = (3 = fc.ToInt(b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, False))
                            aサービス種類 = New cV4_月間スケジュール52_保健施設(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, False, False, False, "1.なし", False, False, False, False, False, "1.なし", False, "1.なし", False, False, False, False, False, False, "1.なし", False, b1日._p加減算_福小保認知生活老健グホ地特定トチ医療院〇_若年性認知症利用者受入加算, b1日._p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_サービス提供体制加算, is遠隔1, b1日._部屋予約情報.多床室摘要理由)
                        End If
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.予定, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.実績, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))


                    ElseIf fc.Is介護医療院版 Then


                        If b1日._部屋予約情報._pIs利用はショートステイ Then

                            cJI事業所 = m事業所キャッシュ_短期
                            If pIs予防利用 Then
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                                ' The 介護医療院 short-stay classes receive the text "2B" or "2A" as
                                ' the second argument instead of the integer variable.
                                aサービス種類 = New cV4_月間スケジュール2B_予防短期医療院(pプラン_or_実績, "2B", False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, False, "1.なし", False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, False, b1日._p加減算_医療院〇_体制_療養環境減算１, b1日._p加減算_医療院〇_体制_療養環境減算２, b1日._p加減算_医療院〇_体制_夜間勤務等看護加算, False, "1.なし")
                            Else
                                s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                                aサービス種類 = New cV4_月間スケジュール2A_短期医療院(pプラン_or_実績, "2A", False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, "1.なし", False, "1.なし", False, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, "1.なし", False, b1日._部屋予約情報.多床室摘要理由, False, b1日._p加減算_医療院〇_体制_療養環境減算１, b1日._p加減算_医療院〇_体制_療養環境減算２, b1日._p加減算_医療院〇_体制_夜間勤務等看護加算, False, b1日._p加減算_医院〇_体制_重度認知症疾患療養体制加算, "1.なし")

                            End If
                        Else

                            cJI事業所 = m事業所キャッシュ_入所
                            ' 介護医療院 admission always uses class 55 with 55 as the second argument.
                            _902_夜間看護加算 = 55
                            s単位時間 = f_convert居住の種類(b1日._部屋予約情報.ベッドの種類)

                            Dim 遠隔1 As Boolean = False
                            Dim 遠隔2 As Boolean = False
                            Dim is認知症専門v2 As Boolean = (2 = fc.ToInt(b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, False))
                            Dim is認知症専門V3 As Boolean = (3 = fc.ToInt(b1日._p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算, False))
                            aサービス種類 = New cV4_月間スケジュール55_介護医療院(pプラン_or_実績, _902_夜間看護加算, False, Guid.NewGuid().ToString(), b月単位情報.PK_メイン, b月単位情報.FK_利用者, b月単位情報.対象年月, cJI事業所, Nothing, pix, b1日._被保険者証キャッシュ.Yokaigodo, s単位時間, is交換欄, b1日._p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算, b1日._p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算, False, False, "1.なし", b1日._p加減算_医療院〇_体制_夜間勤務等看護加算, False, False, False, "1.なし", False, False, False, False, False, False, False, False, False, b1日._p加減算_福小保認知生活老健グホ地特定トチ医療院〇_若年性認知症利用者受入加算, False, False, False, b1日._p加減算_院〇_体制_移行定着支援加算, False, False, False, b1日._p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_サービス提供体制加算, b1日._p加減算_医院〇_体制_重度認知症疾患療養体制加算, b1日._p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_介護職員処遇改善加算, False, b1日._部屋予約情報.多床室摘要理由)
                        End If
                        ' As in the other facility branches, the multi-bed reason is applied to
                        ' both plan and actual.
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.予定, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))
                        aサービス種類.set__対象_入所_短期系_適用理由(FCLib.en.プランまたは実績.実績, IIf(b1日._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CInt(b1日._p多床室の摘要理由)))

                    End If

                End If



                'サービスコードがまちがっているよ
                If "" <> aサービス種類.ErrMsg OrElse "" = aサービス種類.サービスコード OrElse "" = aサービス種類.サービスコード名称 Then

                    ' Any error message, or an empty service code or code name, stops the whole
                    ' function at the first such day. The end-of-loop flags and month-level
                    ' add-ons are then not applied.
                    If "" = aサービス種類.ErrMsg Then
                        aサービス種類.ErrMsg = "サービスコードが取得できませんでした。"
                    End If
                    ' With isメッセージあり False, the failure is silent and only the partial list is
                    ' returned.
                    If isメッセージあり Then
                        ' An empty insured number is treated as a missing insurance card. The
                        ' latest card found for a far-future date is used to show its validity
                        ' period.
                        If "" = b1日._被保険者証キャッシュ.HihoNo Then
                            Dim h As cCashHokensyo = b1日._利用者情報キャッシュ.GetHokensyoInf(New Date(2099, 12, 31), False, "")
                            '最後の被保険者証期間を表示してみる
                            Dim s有効期間_過去の As String = ""

                            ' The period line is appended only when the card's start date, read
                            ' via h(False), is not a null date.
                            If mAdo.isNullDate(h(False)) = False Then
                                s有効期間_過去の = s有効期間_過去の & vbCr & "　(直近の被保険者証有効期間 " & fc.d日付関係.和暦YMD(h(False), False) & " ～ " & fc.d日付関係.和暦YMD(h.syuryoBi(False), False) & ")"
                            End If
                            MsgBox("被保険者証が存在しないためスケジュールが作成できません。" & vbCr & "《利用者情報》〈被保険者証〉の登録を確認してください。" & s有効期間_過去の)
                        ElseIf "要支援１" = b1日._被保険者証キャッシュ.Yokaigodo AndAlso m認証.Is認証_生活介護版_GH Then

                            ' This message is shown only under group-home certification and only
                            ' for the 要支援１ care level.
                            MsgBox("認知症型グループホーム では、「要支援１」のスケジュールは作成できません。")
                        Else
                            MsgBox("スケジュールの月展開でエラーが発生しました。" & vbCr & "詳細：" & aサービス種類.ErrMsg)

                        End If
                    End If
                    ' The list built so far is returned, and no later day is processed.
                    Return ret
                End If

                ' The chosen service type, code, name and facility are written back onto the day,
                ' so later readers of the day object see this run's result.
                b1日._当日_サービス種類 = aサービス種類.strサービス種類
                b1日._当日_サービスコード = aサービス種類.サービスコード
                b1日._当日_サービス名称 = aサービス種類.サービスコード名称
                b1日._当日_FK_事業所 = aサービス種類.FK_事業所

                With aサービス種類
                    ' The parent key is built as user key, month and "_0"; for example, user 123
                    ' and month 202404 give "123_202404_0".
                    .FK_メイン = .FK_利用者 & "_" & .対象年月 & "_0"
                    .利用者名 = b1日._利用者情報キャッシュ.simei
                    ' This clears the newly built record before it may be swapped for an existing
                    ' one. An already-collected record is not cleared.
                    .Clear付帯サービス()

                    ' A record already in the list with the same service type, code name and
                    ' facility replaces the new one. All days of one service then accumulate on a
                    ' single record.
                    Dim 追加済み As Boolean = False
                    For Each t As cV4_提供票_月間DB_データ In ret
                        If (t.strサービス種類 = aサービス種類.strサービス種類) Then
                            If (t.サービスコード名称 = aサービス種類.サービスコード名称) Then
                                If (t.FK_事業所 = aサービス種類.FK_事業所) Then
                                    aサービス種類 = t
                                    追加済み = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next

                    If 追加済み = False Then
                        ret.Add(aサービス種類)
                    End If

                    ' This inner With rebinds to the possibly replaced record. The outer With
                    ' still refers to the newly constructed object, so day marks must go through
                    ' this block.
                    With aサービス種類
                        ' Marks the day with count 1 in both plan and actual of the record.
                        .Set予定_日付(i, 1)
                        .Set実績_日付(i, 1)

                        ' The day's add-on codes come from its own add/subtract properties for
                        ' this service type.
                        Dim aサービス種類_f_Make加算サービスコード_リスト As List(Of String) =
                            f_Makeサービスコード_リストBy当日の加減算プロパティ(b1日, .strサービス種類)

                        For Each c As String In aサービス種類_f_Make加算サービスコード_リスト

                            ' Under 地域密着型特定施設 certification, code "1160" is rewritten to "2000"
                            ' before it is registered.
                            If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                If "1160" = c Then c = "2000" '変換
                            End If
                            ' The code is registered on the record before the filters below. A
                            ' code skipped by Continue For stays registered but gets no count for
                            ' this day.
                            aサービス種類._Addオプション_サービスコード(c)

                            ' When the pick-up property text does not contain 送迎, a pick-up code
                            ' is kept only on the reservation's start day for values 2, 3 or 4,
                            ' and on its end day for values 2 or 4. For example, value 3 counts
                            ' only on the start day. When start and end fall on the same day, the
                            ' start-day rule applies.
                            If c = cV4_月間スケジュール21_短期生活.Code送迎加算 OrElse c = cV4_月間スケジュール22_短期老健.Code送迎加算 Then
                                If 0 < InStr(b1日._p加減算_生活老健医療〇_送迎加算.ToString(), c利用者_プロパティ.enum送迎加算.送迎.ToString) Then

                                ElseIf b1日._部屋予約情報.開始日 = d Then
                                    If fc.ToInt(b1日._p加減算_生活老健医療〇_送迎加算, False) = 3 OrElse fc.ToInt(b1日._p加減算_生活老健医療〇_送迎加算, False) = 4 Then

                                    ElseIf fc.ToInt(b1日._p加減算_生活老健医療〇_送迎加算, False) = 2 Then
                                    Else
                                        Continue For
                                    End If
                                ElseIf b1日._部屋予約情報.終了日 = d Then
                                    If fc.ToInt(b1日._p加減算_生活老健医療〇_送迎加算, False) = 4 OrElse fc.ToInt(b1日._p加減算_生活老健医療〇_送迎加算, False) = 2 Then

                                    Else
                                        Continue For
                                    End If
                                Else
                                    Continue For
                                End If
                            End If

                            ' Short-intensive and individual rehabilitation codes are registered
                            ' but never counted here.
                            If c = cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算1 OrElse c = cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算2 Then
                                Continue For
                            ElseIf c = cV4_月間スケジュール16_通所リハ.Code個別リハビリ加算 Then
                                Continue For
                            ElseIf c = cV4_月間スケジュール52_保健施設.Code短期集中リハ加算 Then
                                Continue For
                            ElseIf c = cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算 Then
                                Continue For
                            End If

                            ' The 外泊時費用 code is registered but receives no count in this branch.
                            If cV4_月間スケジュール51_福祉施設.Code外泊時費用 = c Then
                            ElseIf c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(aサービス種類.strサービス種類, c) Then
                                ' Slot 32, beyond the 31 days, holds month-level counts. The 処遇改善
                                ' codes are set there once, with count 1.
                                aサービス種類.Set実績_日付(32, 1, c)
                                aサービス種類.Set予定_日付(32, 1, c)
                            ElseIf 請求Utility.Is療養食加算(aサービス種類.strサービス種類, c) Then

                                ' The 療養食 count is set per day. When the facility setting is not
                                ' 2, plan and actual are both set to 0.
                                Dim _1日中回数入力 As Integer

                                '【特別なもの】 療養食加算
                                If (fc.ToInt(cCashJigyosyo.f_Get療養食加算(aサービス種類.strサービス種類, Nothing), False) = 2) Then
                                    '①　療養の提供が確実に行われているとき：療養食提供記録÷食事提供日数 

                                    _1日中回数入力 = 0

                                    '食事箋を連動させる場合は回数を反映再計算する。
                                    If fc.ToInt(mCashManager.m初期値情報.療養食加算_食事箋記録連動, False) = 2 Then
                                        ' With 食事箋記録連動 equal to 2, the day's count comes from the
                                        ' reservation's initial 療養食 item and is used for both plan
                                        ' and actual.
                                        If b1日._部屋予約情報 IsNot Nothing Then
                                            With b1日._部屋予約情報
                                                _1日中回数入力 = fc.ToInt(.f_GetString初期値項目(cデータ_予約情報.enum項目ID._08_療養食加算回数初期, c利用者_プロパティ.enum加減算名称.療養食加算.ToString, Nothing, Nothing), False)
                                            End With
                                        End If

                                        aサービス種類.Set実績_日付(i, _1日中回数入力, c)
                                        aサービス種類.Set予定_日付(i, _1日中回数入力, c)

                                    Else


                                        ' Otherwise, the count starts from the meal slip's initial
                                        ' value and is capped at 3 minus the day's cancelled
                                        ' meals. For example, an initial value of 3 with 1
                                        ' cancellation gives 2.
                                        _1日中回数入力 = b1日.現在の食事箋.療養食加算_回数初期値_設定用
                                        If b1日._食事_中止回数 > 0 Then
                                            '食事中止があれば中止分を減らして１日の回数とする
                                            Dim i残り回数 As Integer = 3 - b1日._食事_中止回数
                                            If (b1日.現在の食事箋.療養食加算_回数初期値_設定用 > i残り回数) Then
                                                _1日中回数入力 = i残り回数
                                            End If
                                        End If

                                        ' Setting 1 writes the capped count to both plan and
                                        ' actual. Any other setting takes the actual count from
                                        ' the recorded meals and uses the capped count only for
                                        ' the plan.
                                        If fc.ToInt(mCashManager.m初期値情報.療養食加算_食事箋記録連動, False) = 1 Then
                                            aサービス種類.Set実績_日付(i, _1日中回数入力, c)
                                            aサービス種類.Set予定_日付(i, _1日中回数入力, c)
                                        Else

                                            aサービス種類.Set実績_日付(i, b1日.f_Get食事関連_療養食加算回数(), c)

                                            aサービス種類.Set予定_日付(i, _1日中回数入力, c)
                                        End If
                                    End If
                                Else
                                    '②　療養の提供が確実に行われていないとき、又は療養の提供が行われていても療養食提供記録を失う場合：０

                                    aサービス種類.Set実績_日付(i, 0, c)
                                    aサービス種類.Set予定_日付(i, 0, c)

                                End If

                            ElseIf c請求_共生型.Is共生型サービス(aサービス種類.intサービス種類, c) Then

                                ' 共生型 codes are counted once per month in slot 32.
                                aサービス種類.Set実績_日付(32, 1, c)
                                aサービス種類.Set予定_日付(32, 1, c)

                            ElseIf fc.Is介護医療院版 AndAlso c.Equals(cV4_月間スケジュール55_介護医療院.Code移行定着支援加算) Then

                                With b1日

                                    ' 移行定着支援加算 is counted per day, only on days whose property is
                                    ' True.
                                    If ._p加減算_院〇_体制_移行定着支援加算 Then
                                        '日ごと管理
                                        aサービス種類.Set実績_日付(i, 1, c)
                                        aサービス種類.Set予定_日付(i, 1, c)
                                    End If

                                End With
                            Else
                                '月ごと管理
                                If fc.Is生活介護版 AndAlso cV4_月間スケジュール33_特定施設.Code医療機関連携加算 = c Then


                                    ' 医療機関連携加算 uses the care-level change day found at the top. If
                                    ' the change falls after day 14, days before it set slot 32 to
                                    ' 1 with 月の前半のみ, and later days set 0. If it falls on or
                                    ' before day 14, days on or after it set 1 with 月の後半のみ, and
                                    ' earlier days set 0. Each day rewrites slot 32, so the final
                                    ' value is the one from the last day processed.
                                    If 0 < k変更スタート日 Then
                                        If 14 < k変更スタート日 Then
                                            If i < k変更スタート日 Then
                                                特定施設_医療機関連携加算_算定方法 = cV4_請求_利用者情報.en医療連携加算_算定方法.月の前半のみ算定する
                                                aサービス種類.Set実績_日付(32, 1, c)
                                                aサービス種類.Set予定_日付(32, 1, c)
                                            Else
                                                aサービス種類.Set実績_日付(32, 0, c)
                                                aサービス種類.Set予定_日付(32, 0, c)
                                            End If
                                        Else
                                            If k変更スタート日 <= i Then
                                                特定施設_医療機関連携加算_算定方法 = cV4_請求_利用者情報.en医療連携加算_算定方法.月の後半のみ算定する
                                                aサービス種類.Set実績_日付(32, 1, c)
                                                aサービス種類.Set予定_日付(32, 1, c)
                                            Else
                                                aサービス種類.Set実績_日付(32, 0, c)
                                                aサービス種類.Set予定_日付(32, 0, c)
                                            End If
                                        End If
                                    Else
                                        特定施設_医療機関連携加算_算定方法 = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する
                                        aサービス種類.Set実績_日付(32, 1, c)
                                        aサービス種類.Set予定_日付(32, 1, c)
                                    End If

                                Else
                                    ' When the property text contains 送迎, the pick-up code gets
                                    ' count 2 for every confirmed day. Otherwise, codes that pass
                                    ' the filters get count 1 for the day.
                                    If c = cV4_月間スケジュール21_短期生活.Code送迎加算 OrElse c = cV4_月間スケジュール22_短期老健.Code送迎加算 Then
                                        If 0 < InStr(b1日._p加減算_生活老健医療〇_送迎加算.ToString(), c利用者_プロパティ.enum送迎加算.送迎.ToString) Then
                                            aサービス種類.Set実績_日付(i, 2, c)
                                            aサービス種類.Set予定_日付(i, 2, c)
                                            Continue For
                                        End If
                                    End If

                                    aサービス種類.Set実績_日付(i, 1, c)
                                    aサービス種類.Set予定_日付(i, 1, c)
                                End If
                            End If
                        Next


                        ' The residence-fee service derived from the bed type is added for these
                        ' editions and marked 1 on the day, in actual only.
                        If (fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版) Then

                            Dim h As String = aサービス種類.Add付帯サービス_居住費(fc.ToInt(s単位時間, False))
                            aサービス種類.Set日付_付帯サービス(FCLib.en.プランまたは実績.実績, i, 1, h)
                        End If

                        ' Attached services from the reservation are added only when 外泊時費用 is not
                        ' set for the day.
                        If Not (b1日._p加減算_福小保院〇_外泊時費用) Then
                            '割り当てられている付帯サービスのリストを受け取る
                            'リストには ID_連携数値1 の形式で渡される
                            Dim listAdsあり As List(Of String) = b1日._部屋予約情報.f_Make付帯サービスあり_リスト()
                            For Each add As String In listAdsあり
                                Dim sa() As String = Split(add, cデータ_予約情報._項目セパレート文字)
                                ' Padding the split result to 11 elements lets sa(1) be read even
                                ' when an entry has no separator. The first part is the service
                                ' id, and the second is the day's count in actual.
                                ReDim Preserve sa(10)

                                Dim id As String = sa(0)
                                Dim i連携数値 As Integer = fc.ToInt(sa(1), True)
                                aサービス種類.Add付帯サービス(id)
                                aサービス種類.Set日付_付帯サービス(FCLib.en.プランまたは実績.実績, i, i連携数値, id)

                            Next
                        End If

                    End With
                End With
            End With
        Next

        ' After the loop, the 口腔衛生 month-start add-on is applied to plan and actual for these
        ' editions. The specialist-care add-ons are applied to the plan only, when any day is
        ' flagged.
        If (fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版) Then

            s_Set口腔衛生管理体制加算_月初1回のみ算定(FCLib.en.プランまたは実績.予定, ret)
            s_Set口腔衛生管理体制加算_月初1回のみ算定(FCLib.en.プランまたは実績.実績, ret)

            '専門ケア加算
            set入所系月単位算定加算_月初のみ(FCLib.en.プランまたは実績.予定, ret, mArr日々の情報.Any(Function(x) x.is開始月_認知症専門ケア加算_４項目以上), AddressOf getCode月単位初日のみ算定加算_専門ケア加算)
            ' The 区分２ specialist-care code is chosen when any day meets the five-item condition,
            ' rather than the four-item one.
            set入所系月単位算定加算_月初のみ(FCLib.en.プランまたは実績.予定, ret, mArr日々の情報.Any(Function(x) x.is開始月_認知症専門ケア加算_５項目以上), AddressOf getCode月単位初日のみ算定加算_専門ケア加算_区分２)
        Else
            '生活介護は　月単位を単位事業所サービスの中に保留する場合が多い（定額によって保険請求事業所をスライドさせるため）
            set口腔衛生管理体制加算_GH特定(FCLib.en.プランまたは実績.予定, ret)

        End If

        ' The 生活機能向上連携加算 month-start handling runs for every edition, on the plan only.
        set生活機能向上連携加算_月初のみ(FCLib.en.プランまたは実績.予定, ret)

        ' The room-unconfirmed flag becomes True only when no day had a confirmed reservation and
        ' at least one unconfirmed reservation was seen.
        If Not is予約既存あり Then
            If isある Then
                Is部屋の予約確定なし = True
            End If
        End If
        ' The list holds one record per distinct service type, code name and facility, in order of
        ' first appearance.
        Return ret
    End Function

#End Region


End Class
