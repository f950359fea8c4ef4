' Loads one month of care records into shared caches, then narrows them to a single resident, so
' that later per-day lookups read memory instead of the database. s_データ読込み_対象年月切替り時のみ runs the
' queries only when the month, the resident filter or the plan/actual mode differs from the last
' complete load. On a match it skips the queries and only rebuilds the per-resident lists through
' s_set対象利用者に限定した_XXリストの初期化. It also fills the public shared 第n段階 service fields. The default
' property then returns one day's entry from mArr日々の情報 by day number.
Imports FCLib
Imports FCLib.fc.d日付関係
Imports FCLib.mV4_Ado

Partial Public Class c利用者_プロパティ

    ''' <summary>
    ''' Reuse keys for the last complete load. They are written only at the end of a full load and
    ''' compared at its start.
    ''' </summary>
    Private Shared mデータ読込みチェック用_対象年月YYYYMM_Int As Integer
    Private Shared mデータ読込みチェック用_利用者_SQL As String = ""
    Private Shared mデータ読込みチェック用_予定または実績 As FCLib.en.プランまたは実績

    ''' <summary>
    ''' Full caches for the target month. They hold all residents unless the resident filter was
    ''' applied to the queries.
    ''' </summary>
    Private Shared m全部屋予約キャッシュ_リスト As List(Of cデータ_予約情報)
    Private Shared m過去4月分_部屋予約キャッシュ_リスト As List(Of cデータ_予約情報)
    Private Shared mDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋)
    Private Shared m全食事箋連絡票キャッシュ_リスト As List(Of cデータ_食事管理情報)
    Private Shared m全食事摂取キャッシュ_リスト As List(Of cデータ_食事摂取)
    Private Shared m全外出外泊キャッシュ_リスト As List(Of cデータ_外出外泊)
    Private Shared m全経口移行キャッシュ_リスト As List(Of cデータ_ケア記録_経口移行加算)
    Private Shared m全経口維持キャッシュ_リスト As List(Of cデータ_ケア記録_経口維持加算)
    Private Shared m全リハビリキャッシュ_リスト As List(Of cデータ_ケア記録用_リハビリ)
    Private Shared m全提供票キャッシュ_リスト As List(Of cV4_提供票_月間DB_データ)
    Private Shared m全減額認定証キャッシュ_リスト As List(Of cデータ_利用者_負担)

    ''' <summary>
    ''' Per-resident subsets of the full caches, rebuilt on every call, including calls that reuse
    ''' the cache.
    ''' </summary>
    Private Shared m部屋予約情報キャッシュ_対象利用者に限定_リスト As List(Of cデータ_予約情報)
    Private Shared m食事箋連絡票キャッシュ_対象利用者に限定_リスト As List(Of cデータ_食事管理情報)
    Private Shared m食事摂取キャッシュ_対象利用者に限定_リスト As List(Of cデータ_食事摂取)
    Private Shared m外出外泊キャッシュ_対象利用者に限定_リスト As List(Of cデータ_外出外泊)
    Private Shared m経口移行キャッシュ_対象利用者に限定_リスト As List(Of cデータ_ケア記録_経口移行加算)
    Private Shared m経口維持キャッシュ_対象利用者に限定_リスト As List(Of cデータ_ケア記録_経口維持加算)
    Private Shared mリハビリキャッシュ_対象利用者に限定_リスト As List(Of cデータ_ケア記録用_リハビリ)
    Private Shared m減額認定証キャッシュ_対象利用者に限定_リスト As List(Of cデータ_利用者_負担)
    Private Shared m提供票キャッシュ_対象利用者に限定_リスト As List(Of cV4_提供票_月間DB_データ)
    Private Shared m居住利用キャッシュ_対象利用者に限定_リスト As List(Of cデータ_居住利用)

    Private Shared Sub s_データ読込み_対象年月切替り時のみ(is予定または実績 As FCLib.en.プランまたは実績 _
                                           , is月間個人予定画面などで提供票データの読込みをしない As Boolean _
                                           , ByVal is常に初期データ読込みを行う As Boolean _
                                           , i対象年月YYYYMM_Int As Integer _
                                           , iFK_利用者 As String)

        ' The queries below all share this one connection object.
        Dim ad As FCLib.cAdo = FCLib.fc.AdoObj_Seq
        ' Set before the reuse check, so the mode is updated even when the queries are skipped.
        mIs予定または実績 = is予定または実績

        ' The resident filter is added only when the 提供票 data is skipped. Otherwise every query
        ' fetches all residents, and the per-resident lists are filtered in memory later.
        Dim ad_利用者_SQL As String = ""
        If is月間個人予定画面などで提供票データの読込みをしない Then
            ad_利用者_SQL = " And " & SQL_検索_FK_利用者(iFK_利用者, False)
        End If

        ' The reuse check compares the month, the resident filter and is予定または実績, so a cache
        ' is reused only when it was loaded with the same key.
        If (False = is常に初期データ読込みを行う) _
        AndAlso (i対象年月YYYYMM_Int = mデータ読込みチェック用_対象年月YYYYMM_Int) _
        AndAlso (ad_利用者_SQL = mデータ読込みチェック用_利用者_SQL) _
        AndAlso (is予定または実績 = mデータ読込みチェック用_予定または実績) Then
            ' On a cache hit only the per-resident lists are rebuilt, so switching residents
            ' within the same month costs no database reads.
            s_set対象利用者に限定した_XXリストの初期化(iFK_利用者, i対象年月YYYYMM_Int)
            Exit Sub
        End If

        ' Runs before any list is reloaded, so the reload starts from a reset state.
        s_利用者_プロパティ_データ初期化()

        ' First and last day of the target month. They bound most of the queries below.
        Dim d月初 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
        Dim d月末 As DateTime = fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int)

        m全部屋予約キャッシュ_リスト = New List(Of cデータ_予約情報)
        ' Overlap test: a reservation is kept if it starts in the month, ends in the month, or
        ' spans the first day. For example, a stay that starts before the month and ends after it
        ' matches only the third clause.
        Dim sql As String = $"(([開始日] Between '{d月初}' And '{d月末}') Or ([終了日] Between '{d月初}' And '{d月末}') Or ('{d月初}' Between [開始日] And [終了日])) {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_施設利用管理_部屋予約", sql, "[開始日], [終了日]", ad)
            Dim a予約情報 As New cデータ_予約情報(ad)
            m全部屋予約キャッシュ_リスト.Add(a予約情報)
        Next

        m過去4月分_部屋予約キャッシュ_リスト = New List(Of cデータ_予約情報)
        ' Reservations whose end date falls between about four months before the month start and
        ' the day before it. AddDays(-29) moves into the previous month, then AddMonths(-3) goes
        ' three more months back. This list has no per-resident subset.
        sql = $"([終了日] Between '{d月初.AddDays(-29).AddMonths(-3)}' And '{d月初.AddDays(-1)}') {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_施設利用管理_部屋予約", sql, "[開始日], [終了日]", ad)
            Dim a予約情報 As New cデータ_予約情報(ad)
            m過去4月分_部屋予約キャッシュ_リスト.Add(a予約情報)
        Next

        ' The 約束食事箋 master and the 食事管理情報 list are not narrowed by ad_利用者_SQL. The list call
        ' passes the target month as both bounds.
        mDic約束食事箋マスター = cデータ_約束食事箋.f_MakeDic約束食事箋(Nothing, True)
        m全食事箋連絡票キャッシュ_リスト = cデータ_食事管理情報.Make食事管理情報リスト("", i対象年月YYYYMM_Int, i対象年月YYYYMM_Int)

        m全食事摂取キャッシュ_リスト = New List(Of cデータ_食事摂取)
        For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_日常業務_食事摂取記録", $"[対象年月日] Between '{d月初}' And '{d月末}' {ad_利用者_SQL}", "", ad)
            Dim a食事摂取 As New cデータ_食事摂取(rec)
            ' Filter order matters. Any 区分 containing "食" is kept, even if it also contains "水分".
            ' "おやつ" rows are kept only when the snack or drink value is nonzero. "水分" rows are
            ' dropped. Any other 区分 falls through and is kept.
            If 0 < InStr(a食事摂取.食事摂取_区分, "食") Then
            ElseIf 0 < InStr(a食事摂取.食事摂取_区分, "おやつ") Then
                If fc.ToInt(a食事摂取.おやつ_おやつ, False) = 0 AndAlso fc.ToInt(a食事摂取.おやつ_飲み物, False) = 0 Then
                    Continue For
                End If
            ElseIf 0 < InStr(a食事摂取.食事摂取_区分, "水分") Then
                Continue For
            End If
            m全食事摂取キャッシュ_リスト.Add(a食事摂取)
        Next

        ' Runs only for the 老健, 特養 and 介護医療院 editions. Each service record is classified by its
        ' detail kind, and records with 有効フラグ set are stored in the public shared 第n段階 fields.
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            Dim m第n段階_居住_従来型個室A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_居住_多床室A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_居住_ユニット型個室A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_居住_ユニット型個室的多床室A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_一日分A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_朝食A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_amおやつA As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_昼食A As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_pmおやつA As cデータ_登録_保険外サービス = Nothing
            Dim m第n段階_食事_夕食A As cデータ_登録_保険外サービス = Nothing

            For Each c As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                ' Nothing entries in the service cache are skipped. When several records share a
                ' kind, the one seen last wins, because the loop overwrites the field. This loop
                ' never clears a field.
                If c Is Nothing Then Continue For
                With c
                    If ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                        If .有効フラグ Then
                            m第n段階_居住_従来型個室 = c
                        Else
                            m第n段階_居住_従来型個室A = c
                        End If
                    ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                        If .有効フラグ Then
                            m第n段階_居住_多床室 = c
                        Else
                            m第n段階_居住_多床室A = c
                        End If
                    ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                        If .有効フラグ Then
                            m第n段階_居住_ユニット型個室 = c
                        Else
                            m第n段階_居住_ユニット型個室A = c
                        End If
                    ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                        If .有効フラグ Then
                            ' The ユニット型個室的多床室 kind is stored in the field named ユニット型準個室.
                            m第n段階_居住_ユニット型準個室 = c
                        Else
                            m第n段階_居住_ユニット型個室的多床室A = c
                        End If
                    ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.朝食 _
                        OrElse ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午前おやつ _
                        OrElse ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食 _
                        OrElse ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午後おやつ _
                        OrElse ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.夕食 _
                        OrElse ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分 Then

                        ' Meal kinds are routed in a second step. 食事一日分 is handled on its own, and
                        ' each single meal or snack goes to its own field.
                        If ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分 Then
                            If (.有効フラグ) Then
                                m第n段階_食事_一日分 = c
                            Else
                                m第n段階_食事_一日分A = c
                            End If
                        Else
                            If ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.朝食 Then
                                If .有効フラグ Then
                                    m第n段階_食事_朝食 = c
                                Else
                                    m第n段階_食事_朝食A = c
                                End If
                            ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午前おやつ Then
                                If .有効フラグ Then
                                    m第n段階_食事_amおやつ = c
                                Else
                                    m第n段階_食事_amおやつA = c
                                End If
                            ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食 Then
                                If .有効フラグ Then
                                    m第n段階_食事_昼食 = c
                                Else
                                    m第n段階_食事_昼食A = c
                                End If
                            ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午後おやつ Then
                                If .有効フラグ Then
                                    m第n段階_食事_pmおやつ = c
                                Else
                                    m第n段階_食事_pmおやつA = c
                                End If
                            ElseIf ._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.夕食 Then
                                If .有効フラグ Then
                                    m第n段階_食事_夕食 = c
                                Else
                                    m第n段階_食事_夕食A = c
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        End If

        m全外出外泊キャッシュ_リスト = New List(Of cデータ_外出外泊)
        ' Unlike the month-bounded queries, 外出外泊 is loaded from a date derived from 制度改正による適用開始日
        ' onward. It keeps any record ending on or after that date, across all months.
        sql = $"('{fc.d日付関係.翌月または前月(制度改正による適用開始日, -1)}' <= [終了日時]) {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_日常業務_外出外泊", sql, "[FK_利用者], [開始日時]", ad)
            Dim a外出外泊 As New cデータ_外出外泊(rec)
            m全外出外泊キャッシュ_リスト.Add(a外出外泊)
        Next

        m全経口移行キャッシュ_リスト = New List(Of cデータ_ケア記録_経口移行加算)
        ' Uses the same lower bound as 外出外泊, applied to the end date of 経口移行 records.
        sql = $"('{fc.d日付関係.翌月または前月(制度改正による適用開始日, -1)}' <= [終了日]) {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll(cデータ_ケア記録_経口移行加算._TBL名, sql, "[FK_利用者], [開始日]", ad)
            Dim a経口移行 As New cデータ_ケア記録_経口移行加算(rec)
            m全経口移行キャッシュ_リスト.Add(a経口移行)
        Next

        m全経口維持キャッシュ_リスト = New List(Of cデータ_ケア記録_経口維持加算)
        ' Same bound again, for 経口維持 records.
        sql = $"('{fc.d日付関係.翌月または前月(制度改正による適用開始日, -1)}' <= [終了日]) {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll(cデータ_ケア記録_経口維持加算._TBL名, sql, "[FK_利用者], [開始日]", ad)
            Dim a経口維持 As New cデータ_ケア記録_経口維持加算(rec)
            m全経口維持キャッシュ_リスト.Add(a経口維持)
        Next

        m全リハビリキャッシュ_リスト = New List(Of cデータ_ケア記録用_リハビリ)
        ' Rehabilitation is limited to records whose execution date lies in the target month.
        sql = $"([実施日] Between '{d月初}' And '{d月末}') {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll(cデータ_ケア記録用_リハビリ._TBL名, sql, "[FK_利用者], [実施日]", ad)
            Dim aリハビリ As New cデータ_ケア記録用_リハビリ(rec)
            m全リハビリキャッシュ_リスト.Add(aリハビリ)
        Next

        m全提供票キャッシュ_リスト = New List(Of cV4_提供票_月間DB_データ)
        ' When the flag is set, the list stays empty, so the per-resident 提供票 list is empty too.
        ' Otherwise the whole month is loaded for all residents, without ad_利用者_SQL.
        If is月間個人予定画面などで提供票データの読込みをしない Then
        Else
            For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_予定管理_提供票_月間", SQL_検索_対象年月(i対象年月YYYYMM_Int, False), "", ad)
                Dim a提供票_月間 As New cV4_提供票_月間DB_データ
                a提供票_月間.LoadData_Ado(rec)
                m全提供票キャッシュ_リスト.Add(a提供票_月間)
            Next
        End If

        ' Fills the cache inside cデータ_居住利用. s_set対象利用者に限定した_XXリストの初期化 reads it by key afterwards.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(i対象年月YYYYMM_Int)

        m全減額認定証キャッシュ_リスト = New List(Of cデータ_利用者_負担)
        ' Same overlap test as the room reservations, applied to the validity period of the 負担額
        ' records.
        sql = $"(([有効期間_開始] Between '{d月初}' And '{d月末}') Or ([有効期間_終了] Between '{d月初}' And '{d月末}') Or ('{d月初}' Between [有効期間_開始] And [有効期間_終了])) {ad_利用者_SQL}"
        For Each rec As FCLib.cAdo In New FCLib.SelectAll("T_利用者情報_負担額", sql, "[有効期間_開始], [有効期間_終了]", ad)
            Dim a利用者_負担 As New cデータ_利用者_負担
            rec.Load_1レコード(a利用者_負担, cデータ_利用者_負担.MyPublicFieldList)
            m全減額認定証キャッシュ_リスト.Add(a利用者_負担)
        Next
        ' Must follow every full-list load, because the subsets are built from those lists.
        s_set対象利用者に限定した_XXリストの初期化(iFK_利用者, i対象年月YYYYMM_Int)

        ' The keys are stored last, so the reuse check matches only after every list has been
        ' loaded.
        mデータ読込みチェック用_利用者_SQL = ad_利用者_SQL
        mデータ読込みチェック用_予定または実績 = is予定または実績
        mデータ読込みチェック用_対象年月YYYYMM_Int = i対象年月YYYYMM_Int
    End Sub


    ''' <summary>
    ''' Builds each per-resident list by an exact FK_利用者 match against the matching full cache. An
    ''' empty cache gives an empty subset. The past-four-months reservations and the 約束食事箋 master
    ''' have no subset here.
    ''' </summary>
    Private Shared Sub s_set対象利用者に限定した_XXリストの初期化(iFK_利用者 As String, i対象年月YYYYMM_Int As Integer)
        m部屋予約情報キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_予約情報)
        For Each a予約情報 As cデータ_予約情報 In m全部屋予約キャッシュ_リスト
            If (a予約情報.FK_利用者 = iFK_利用者) Then
                m部屋予約情報キャッシュ_対象利用者に限定_リスト.Add(a予約情報)
            End If
        Next
        m食事摂取キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_食事摂取)
        For Each a食事箋連絡票 As cデータ_食事摂取 In m全食事摂取キャッシュ_リスト
            If (a食事箋連絡票.FK_利用者 = iFK_利用者) Then
                m食事摂取キャッシュ_対象利用者に限定_リスト.Add(a食事箋連絡票)
            End If
        Next

        m食事箋連絡票キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_食事管理情報)
        For Each a食事箋連絡票 As cデータ_食事管理情報 In m全食事箋連絡票キャッシュ_リスト
            If (a食事箋連絡票.FK_利用者 = iFK_利用者) Then
                m食事箋連絡票キャッシュ_対象利用者に限定_リスト.Add(a食事箋連絡票)
            End If
        Next
        m外出外泊キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_外出外泊)
        For Each a外出外泊 As cデータ_外出外泊 In m全外出外泊キャッシュ_リスト
            If (a外出外泊.FK_利用者 = iFK_利用者) Then
                m外出外泊キャッシュ_対象利用者に限定_リスト.Add(a外出外泊)
            End If
        Next
        m経口移行キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_ケア記録_経口移行加算)
        For Each a経口移行加算 As cデータ_ケア記録_経口移行加算 In m全経口移行キャッシュ_リスト
            If (a経口移行加算.FK_利用者 = iFK_利用者) Then
                m経口移行キャッシュ_対象利用者に限定_リスト.Add(a経口移行加算)
            End If
        Next
        m経口維持キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_ケア記録_経口維持加算)
        For Each a経口維持加算 As cデータ_ケア記録_経口維持加算 In m全経口維持キャッシュ_リスト
            If (a経口維持加算.FK_利用者 = iFK_利用者) Then
                m経口維持キャッシュ_対象利用者に限定_リスト.Add(a経口維持加算)
            End If
        Next
        mリハビリキャッシュ_対象利用者に限定_リスト = New List(Of cデータ_ケア記録用_リハビリ)
        For Each aリハビリ As cデータ_ケア記録用_リハビリ In m全リハビリキャッシュ_リスト
            If (aリハビリ.FK_利用者 = iFK_利用者) Then
                mリハビリキャッシュ_対象利用者に限定_リスト.Add(aリハビリ)
            End If
        Next

        m減額認定証キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_利用者_負担)
        For Each a利用者_負担 As cデータ_利用者_負担 In m全減額認定証キャッシュ_リスト
            If (a利用者_負担.FK_利用者 = iFK_利用者) Then
                m減額認定証キャッシュ_対象利用者に限定_リスト.Add(a利用者_負担)
            End If
        Next

        m提供票キャッシュ_対象利用者に限定_リスト = New List(Of cV4_提供票_月間DB_データ)
        For Each a提供票_月間 As cV4_提供票_月間DB_データ In m全提供票キャッシュ_リスト
            If (a提供票_月間.FK_利用者 = iFK_利用者) Then
                m提供票キャッシュ_対象利用者に限定_リスト.Add(a提供票_月間)
            End If
        Next

        m居住利用キャッシュ_対象利用者に限定_リスト = New List(Of cデータ_居住利用)

        ' Key pattern: resident FK, "_", the year, "-", the two-digit month, then "-*". For month
        ' 7 the key becomes FK & "_" & year & "-07-*", which selects every 居住利用 entry of that
        ' resident in that month.
        For Each a As cデータ_基本 In cデータ_居住利用.CashList_居住利用一覧用リスト.GetCashデータ_リスト(iFK_利用者 & "_" & CStr(fc.d日付関係.西暦Y_Int(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int))) & "-" & Format(fc.d日付関係.西暦M_Int(fc.d日付関係.月初(i対象年月YYYYMM_Int)), "00") & "-*")
            m居住利用キャッシュ_対象利用者に限定_リスト.Add(CType(a, cデータ_居住利用))
        Next

    End Sub


    ''' <summary>
    ''' Lower bound for the 外出外泊, 経口移行 and 経口維持 queries. It is not assigned in this file.
    ''' </summary>
    Public Shared 制度改正による適用開始日 As Date

    ''' <summary>
    ''' Filled by the service scan during a full load, and only for the three editions listed there.
    ''' A cache hit leaves them untouched.
    ''' </summary>
    Public Shared m第n段階_食事_一日分 As cデータ_登録_保険外サービス
    Public Shared m第n段階_食事_朝食 As cデータ_登録_保険外サービス
    Public Shared m第n段階_食事_amおやつ As cデータ_登録_保険外サービス
    Public Shared m第n段階_食事_昼食 As cデータ_登録_保険外サービス
    Public Shared m第n段階_食事_pmおやつ As cデータ_登録_保険外サービス
    Public Shared m第n段階_食事_夕食 As cデータ_登録_保険外サービス
    Public Shared m第n段階_居住_従来型個室 As cデータ_登録_保険外サービス
    Public Shared m第n段階_居住_多床室 As cデータ_登録_保険外サービス
    Public Shared m第n段階_居住_ユニット型個室 As cデータ_登録_保険外サービス
    Public Shared m第n段階_居住_ユニット型準個室 As cデータ_登録_保険外サービス

    ''' <summary>
    ''' その月のn日目の情報へアクセスする
    ''' </summary>
    Default Public ReadOnly Property _n日目の情報(i日目 As enum日付) As c利用者_一日単位の情報
        Get
            ' A negative day number selects the last day of 対象年月YYYYMM_Int. For a 30-day month it
            ' returns mArr日々の情報(30), and any other value is used as the index directly.
            If 0 > i日目 Then
                Dim i月の末日 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(Me.対象年月YYYYMM_Int))
                Return mArr日々の情報(i月の末日)
            Else
                Return mArr日々の情報(i日目)
            End If

        End Get
    End Property
End Class
