' Builds one user's monthly claim tables: Make別表リスト turns provision-sheet rows into detail rows
' and per-service-type total rows, works out the benefit rate, the limit excesses and the
' additions, then returns the list laid out for the 国保連 claim. For a 老健 or 介護医療院 build it first
' fills the special-medical and specific-treatment member lists, because the
' processing-improvement step and the later total lookups (f_Find特別療養費_合計行データ, f_Find特定治療_合計行データ)
' read those lists, so they must be filled before those steps run. The class-wide fields it writes
' (special-medical lists, 特定入所者 list, food/residence error text) are replaced on each run and read
' by other code of this class. New_Remake特地加算行_国保連用 separately builds the special-region addition
' rows for the 国保連 list, one per service type and office, placed straight after that group's last
' row.
Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ

    ''' <summary>
    ''' Receives the local error string passed as the last argument to Make特定入所者リスト; it is
    ''' overwritten on every Make別表リスト run, with "" when nothing was written to it.
    ''' </summary>
    Public 食費_居住費エラー情報 As String
    ''' <summary>
    ''' Replaced by each Make別表リスト run with the list built from the finished 国保連 claim rows.
    ''' </summary>
    Public 特定入所者サービス費_リスト As List(Of cV4_データ_特定入所者サービス費)
    ''' <summary>
    ''' Source records for the generic f_Calc請求計算; read only for a 老健 or 介護医療院 actual-results run.
    ''' </summary>
    Public DB特別療養費_リスト As List(Of cデータ_特別療養費)
    Public DB特定治療_リスト As List(Of cデータ_特定治療)
    ' Empty till Make別表リスト counts a 老健 or 医療院 month's results: the plan's count reads them too.
    Public 明細行_合計行_特定治療データ_リスト As New List(Of cデータ_特定治療)
    ''' <summary>
    ''' Reset and refilled together with the specific-treatment list; later in the same run it also
    ''' receives the short-stay subtotal row and the "-1" grand-total row.
    ''' </summary>
    Public 明細行_合計行_特別療養費データ_リスト As New List(Of cデータ_特別療養費)

    ''' <summary>
    ''' 別表_明細行_合計行を作成するために必要な情報をまとめます
    ''' </summary>
    ''' <param name="i提供票リスト"></param>
    ''' <param name="io単位数管理リスト"></param>
    ''' <param name="is完了イベント不要"></param>
    ''' <returns></returns>
    Public Function Make別表リスト(ByVal isプランor実績 As En.プランまたは実績, ByVal i提供票リスト As List(Of cV4_請求_基本), ByVal io単位数管理リスト As List(Of cV4_単位数管理DB_データ), Optional ByVal is完了イベント不要 As Boolean = False) As List(Of cV4_請求_基本) Implements I利用者請求書_データ.Make別表リスト
        ' True when a short-stay row appears before the first 入所/入居 row; the loop stops at that
        ' row, so short-stay rows after it are not seen. It feeds the reduced-rate lookup.
        Dim i短期系利用あり As Boolean = False
        Dim is短期利用 = False
        Dim is入所利用 As Boolean = False
        Dim is入居系利用 As Boolean = False

        Dim i提供票 As cV4_請求_基本

        For Each i提供票 In i提供票リスト
            If i提供票.Is入所または入居系 Then Exit For
            If i提供票.Is短期系 Then i短期系利用あり = True
        Next

        '利用者負担下限額は、月単位なので、月単位情報の制限給付率の １００にはならない　それは　1000円の利用者負担レベルのため
        '月単位情報　または、施設サービス　一覧に表示されている給付率(88とか)が考慮された制限給付率が必要
        Dim i負担上限額減額後の給付率 As Double = c請求_負担額減額.Get負担額減額認定による変更された保険給付率(i短期系利用あり, Me.負担額減額リスト, 請求年月_月末)

        ' A negative result is taken as no reduction, so the card's restricted benefit rate is
        ' used instead.
        If i負担上限額減額後の給付率 < 0 Then i負担上限額減額後の給付率 = Me.保険証情報.制限給付率
        ' With full self-pay chosen for the certificate print, both rates become 0; the card field
        ' itself is changed, so the 0 stays on the object after this call.
        If Isサービス提供証明書印刷中 Then
            If dlgサービス提供証明書印刷.Is利用者全額負担 Then
                保険証情報.制限給付率 = 0
                i負担上限額減額後の給付率 = 0
            End If

        End If

        ' Special-medical and specific-treatment rows are computed only for these editions and
        ' only in actual-results mode; plan runs keep whatever the lists already hold.
        If fc.Is老健版 OrElse fc.Is介護医療院版 Then
            If isプランor実績 = En.プランまたは実績.実績 Then

                ' The billing month as a Western-calendar year-month integer, taken from its first
                ' day.
                Dim i処理年月 = fc.d日付関係.西暦YM_Int(請求年月_月初)

                '期間内に有効な公費リスト も考慮して計算
                Dim iりストデータ = cデータ_共通_特別療養費と特定治療.f_Calc請求計算(Of cデータ_特定治療, cV4_請求_基本)(i処理年月, i提供票リスト, Me.公費リスト, Me.DB特定治療_リスト, CInt(i負担上限額減額後の給付率))

                明細行_合計行_特定治療データ_リスト = New List(Of cデータ_特定治療)
                Dim i特定治療データ As cデータ_特定治療
                ' Each element is cast with TryCast; an element of another type would be added as
                ' Nothing.
                For Each i要素 In iりストデータ
                    i特定治療データ = TryCast(i要素, cデータ_特定治療)
                    Me.明細行_合計行_特定治療データ_リスト.Add(i特定治療データ)
                Next

                ' The same generic calculation for special-medical costs; the rate goes in through
                ' CInt, which rounds half to even (88.5 becomes 88, 89.5 becomes 90).
                iりストデータ = cデータ_共通_特別療養費と特定治療.f_Calc請求計算(Of cデータ_特別療養費, cV4_請求_基本)(i処理年月, i提供票リスト, Me.公費リスト, Me.DB特別療養費_リスト, CInt(i負担上限額減額後の給付率))

                明細行_合計行_特別療養費データ_リスト = New List(Of cデータ_特別療養費)
                Dim i特別療養費データ As cデータ_特別療養費
                For Each i要素 In iりストデータ
                    i特別療養費データ = TryCast(i要素, cデータ_特別療養費)
                    Me.明細行_合計行_特別療養費データ_リスト.Add(i特別療養費データ)
                Next

                ' Each stored 所定疾患/緊急時 record takes its service types from the month rows that
                ' have an actual day on the relevant date; 30-day-excess short-stay rows are
                ' skipped, and when several rows match, the last one wins.
                For Each i所定疾患と緊急時_施設療養費 In Me.DB所定疾患と緊急時_施設療養費_リスト

                    '30日目のフラグを取得(暫定措置によりフラグが変わる)
                    For Each i提供票月間 In DB提供票_月間_リスト
                        If i提供票月間.Is加減算M_短期系_30日超え Then
                            Continue For
                        End If

                        ' A positive value from Get日付 for the date is treated as a match for that
                        ' row.
                        If 0 < i提供票月間.Get日付(En.プランまたは実績.実績, i所定疾患と緊急時_施設療養費.算定日, "") Then
                            i所定疾患と緊急時_施設療養費._pサービス種類 = i提供票月間.strサービス種類
                        End If

                        If 0 < i提供票月間.Get日付(En.プランまたは実績.実績, i所定疾患と緊急時_施設療養費.所定疾患療養費_算定開始日, "") Then
                            i所定疾患と緊急時_施設療養費._p対象_サービス種類_所定疾患療養費 = i提供票月間.intサービス種類
                        End If

                        If 0 < i提供票月間.Get日付(En.プランまたは実績.実績, i所定疾患と緊急時_施設療養費.緊急時治療管理_算定開始日, "") Then
                            i所定疾患と緊急時_施設療養費._p対象_サービス種類_緊急時治療管理 = i提供票月間.intサービス種類
                        End If

                    Next

                    ' The emergency row's discounted units are copied whatever its count, but the
                    ' 所定疾患 units only when its actual claim count is above 0; the last matching
                    ' row overwrites earlier ones.
                    For Each i提供票 In i提供票リスト
                        If i提供票.Is緊急時治療管理 Then
                            i所定疾患と緊急時_施設療養費._p緊急時治療管理_サービス単位数 = i提供票.割引考慮後のサービス単位数
                        End If

                        If i提供票.Is所定疾患療養費 Then

                            If i提供票.請求回数(En.プランまたは実績.実績) > 0 Then
                                i所定疾患と緊急時_施設療養費._p所定疾患療養費_サービス単位数 = i提供票.割引考慮後のサービス単位数
                            End If

                        End If
                    Next
                Next
            End If
        End If

        '****************************************************************************
        '保険証情報の種類別支給限度単位数を上書き
        Dim i種類別限度単位数セット As New Dictionary(Of String, Integer)
        ' Up to three type-specific limits from the insurance card, keyed by service type; empty
        ' slots are skipped, and if two slots name the same type the later slot wins (slot 1
        ' "13"=100 and slot 3 "13"=200 leave 200).
        If "" <> 保険証情報.種類別制限給付サービス種類1 Then
            If Not i種類別限度単位数セット.ContainsKey(保険証情報.種類別制限給付サービス種類1) Then
                i種類別限度単位数セット.Add(保険証情報.種類別制限給付サービス種類1, 0)
            End If
            i種類別限度単位数セット(保険証情報.種類別制限給付サービス種類1) = 保険証情報.種類別制限給付単位数1
        End If
        If "" <> 保険証情報.種類別制限給付サービス種類2 Then
            If Not i種類別限度単位数セット.ContainsKey(保険証情報.種類別制限給付サービス種類2) Then
                i種類別限度単位数セット.Add(保険証情報.種類別制限給付サービス種類2, 0)
            End If
            i種類別限度単位数セット(保険証情報.種類別制限給付サービス種類2) = 保険証情報.種類別制限給付単位数2
        End If
        If "" <> 保険証情報.種類別制限給付サービス種類3 Then
            If Not i種類別限度単位数セット.ContainsKey(保険証情報.種類別制限給付サービス種類3) Then
                i種類別限度単位数セット.Add(保険証情報.種類別制限給付サービス種類3, 0)
            End If
            i種類別限度単位数セット(保険証情報.種類別制限給付サービス種類3) = 保険証情報.種類別制限給付単位数3
        End If
        '****************************************************************************

        Dim iサービスの区分支給限度基 As Integer = Me.get請求計算用_区分支給限度額(isプランor実績)

        '基準内対象外
        Dim i別表_明細行_合計行リスト As New List(Of cV4_請求_基本)
        ' First pass: detail rows grouped by office and service code, with last flags True, False;
        ' later passes build type totals from this list.
        cV4_請求_基本.Make別表(En.別表_集計タイプ.明細行_事業所サービスコード別, i提供票リスト, i別表_明細行_合計行リスト, 保険証情報.Is自社の利用者, i負担上限額減額後の給付率, iサービスの区分支給限度基, Me.公費リスト, i種類別限度単位数セット, io単位数管理リスト, Me.Is被保番号がHの利用者, True, False)

        ' The month data matches the mode; it must be initialised with the user's care level for
        ' the month before the excess and non-limit amounts are worked out on the detail rows.
        Dim DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
        If isプランor実績 = En.プランまたは実績.実績 Then DB月単位情報 = Me.DB月単位情報_実績


        DB月単位情報.s_Init要介護度やその限度単位数List(mCashManager.Get利用者情報(Me.FK_利用者), fc.d日付関係.西暦YM_Int(請求年月_月初))
        DB月単位情報.Calc超過分_支給限度対象外サービス(isプランor実績, i別表_明細行_合計行リスト, Me.公費リスト)


        Dim i別表_合計行種類別リスト As New List(Of cV4_請求_基本)
        ' Provisional type totals, needed only as input for the processing-improvement
        ' calculation; the list is rebuilt after the detail rows change.
        cV4_請求_基本.Make別表(En.別表_集計タイプ.合計行_事業所サービス種類別, i別表_明細行_合計行リスト, i別表_合計行種類別リスト, 保険証情報.Is自社の利用者, i負担上限額減額後の給付率, iサービスの区分支給限度基, Me.公費リスト, i種類別限度単位数セット, io単位数管理リスト, Me.Is被保番号がHの利用者, True, False)

        Dim 特地あり As Boolean = False
        Dim i処遇改善 = False

        ' Improvement is flagged only by an improvement row with a positive count for the current
        ' mode; special-region rows of welfare equipment do not set 特地あり.
        For Each iデータ In i別表_明細行_合計行リスト
            With iデータ
                If (isプランor実績 = En.プランまたは実績.プラン AndAlso 0 < .予定_実回数) OrElse (isプランor実績 = En.プランまたは実績.実績 AndAlso 0 < .実績_実回数) Then
                    If .Is介護職員処遇改善加算行 Then i処遇改善 = True
                End If


                If .Is特地加算行 Then
                    If .Is福祉用具 = False Then
                        特地あり = True
                    End If
                End If
            End With

        Next


        ' The 共生型 reduction units are worked into the detail rows before the totals are rebuilt.
        Dim i共生型_減算分 = New c請求_共生型
        i共生型_減算分.calc共生型_減算分単位数(isプランor実績, i別表_明細行_合計行リスト)


        ' The improvement addition takes the provisional totals, the detail rows and the 入所 and
        ' short-stay (both False and True code variants) total rows of both special-medical lists,
        ' so those lists must already be filled.
        If i処遇改善 Then
            c介護職員処遇改善_加算率.s_Calc介護職員処遇改善加算行_単位数(isプランor実績,
                                                        i別表_合計行種類別リスト,
                                                        i別表_明細行_合計行リスト,
                                                        f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード()),
                                                        f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False)),
                                                        f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False)),
                                                        f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(True)),
                                                        f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True)),
                                                        f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード()),
                                                        f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False)),
                                                        f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False)),
                                                        f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(True)),
                                                        f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True)),
                                                        fc.d日付関係.西暦YM_Int(請求年月_月初)
                                                  )
        End If


        ' Final type totals from the adjusted detail rows, this time with last flags False, True.
        i別表_合計行種類別リスト = New List(Of cV4_請求_基本)
        cV4_請求_基本.Make別表(En.別表_集計タイプ.合計行_事業所サービス種類別, i別表_明細行_合計行リスト, i別表_合計行種類別リスト, 保険証情報.Is自社の利用者, i負担上限額減額後の給付率, iサービスの区分支給限度基, Me.公費リスト, i種類別限度単位数セット, io単位数管理リスト, Me.Is被保番号がHの利用者, False, True)

        ' For short-stay totals, full self-pay = cost of all units minus cost of the insured
        ' units; e.g. 900 in-limit + 100 outside + 50 excess = 1050 units at price 1072 gives
        ' Fix(11256) − Fix(1000×1072/100 = 10720) = 536. Rate 0 without an "H" number charges the
        ' whole 11256.
        For Each i加算_減算データ In i別表_合計行種類別リスト
            If i加算_減算データ.Is30日超スケジュール OrElse i加算_減算データ.Is保険外サービス Then
                '計算なし
            ElseIf i加算_減算データ.Is短期系 Then
                Dim i基準内単位数 = i加算_減算データ.公費含む区分支給限度基準内単位数(0) + i加算_減算データ.公費含む区分支給限度対象外_単位数(0) + i加算_減算データ.区分支給限度基準を超える単位数
                Dim i全額負担分の利用者負担額 As Integer = CInt(Fix(i基準内単位数 * i加算_減算データ.単位数単価 / 100))
                Dim i保険給付分の利用者負担額 As Integer = CInt(Fix((i基準内単位数 - i加算_減算データ.区分支給限度基準を超える単位数) * i加算_減算データ.単位数単価 / 100))


                If 0.0 = i加算_減算データ.保険給付率 AndAlso Not Me.Is被保番号がHの利用者 Then
                    '自費 利用者負担額まるめたりしない
                    i加算_減算データ.利用者負担額_全額自費分 = i全額負担分の利用者負担額
                Else
                    i加算_減算データ.利用者負担額_全額自費分 = i全額負担分の利用者負担額 - i保険給付分の利用者負担額
                End If

            End If
        Next

        ' Appends short-stay subtotal and grand-total rows to both member lists; this runs in plan
        ' mode too, on whatever rows the lists hold.
        If fc.Is老健版 OrElse fc.Is介護医療院版 Then
            Dim i特別療養費_短期_特別療養費支給計上額Dataリスト As New List(Of cデータ_共通_特別療養費と特定治療)
            Dim i特定治療_短期_特別療養費支給計上額Dataリスト As New List(Of cデータ_共通_特別療養費と特定治療)


            ' Only total rows count: non-preventive and preventive short-stay codes (False
            ' variant) go to the subtotal list, and every total row goes to the grand-total list.
            For Each i特定治療_短期_特別療養費支給計上額Data In Me.明細行_合計行_特定治療データ_リスト
                With i特定治療_短期_特別療養費支給計上額Data
                    If ._pIs合計行 Then
                        Dim i全額自費 = cデータ_共通_特別療養費と特定治療.f_Cals公費本人負担額(Me.公費リスト, i特定治療_短期_特別療養費支給計上額Data)

                        '短期計で合計する
                        If 特別療養費と特定治療.Get療養費_短期サービス種類コード(False) = ._pサービス種類 _
                        OrElse
                        特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False) = ._pサービス種類 Then
                            i特別療養費_短期_特別療養費支給計上額Dataリスト.Add(i特定治療_短期_特別療養費支給計上額Data)
                        End If

                        '総合計
                        i特定治療_短期_特別療養費支給計上額Dataリスト.Add(i特定治療_短期_特別療養費支給計上額Data)
                    End If
                End With
            Next

            Dim iData As cデータ_共通_特別療養費と特定治療
            ' The subtotal takes the short-stay total code and the grand total "-1"; a Nothing
            ' result adds no row.
            iData = cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計(特別療養費と特定治療.Get療養費_短期合計サービス種類コード(), i特別療養費_短期_特別療養費支給計上額Dataリスト)
            If iData IsNot Nothing Then
                Me.明細行_合計行_特定治療データ_リスト.Add(TryCast(iData, cデータ_特定治療))
            End If

            iData = cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計("-1", i特定治療_短期_特別療養費支給計上額Dataリスト)
            If iData IsNot Nothing Then
                Me.明細行_合計行_特定治療データ_リスト.Add(TryCast(iData, cデータ_特定治療))
            End If

            ' Both work lists are emptied so the special-medical pass starts from no rows.
            i特別療養費_短期_特別療養費支給計上額Dataリスト.Clear()
            i特定治療_短期_特別療養費支給計上額Dataリスト.Clear()
            '*******************************************************

            For Each i特別療養費_短期_特別療養費支給計上額Data In Me.明細行_合計行_特別療養費データ_リスト
                ' Same grouping as above, applied to the special-medical total rows.
                With i特別療養費_短期_特別療養費支給計上額Data
                    If ._pIs合計行 Then
                        Dim i全額自費 = cデータ_共通_特別療養費と特定治療.f_Cals公費本人負担額(Me.公費リスト, i特別療養費_短期_特別療養費支給計上額Data)

                        '短期計で合計する
                        If 特別療養費と特定治療.Get療養費_短期サービス種類コード(False) = ._pサービス種類 _
                        OrElse
                        特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False) = ._pサービス種類 Then
                            i特別療養費_短期_特別療養費支給計上額Dataリスト.Add(i特別療養費_短期_特別療養費支給計上額Data)
                        End If


                        '総合計
                        i特定治療_短期_特別療養費支給計上額Dataリスト.Add(i特別療養費_短期_特別療養費支給計上額Data)
                    End If
                End With
            Next

            ' Both new total rows go into the special-medical list, where the later lookups find
            ' them.
            iData = cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計(特別療養費と特定治療.Get療養費_短期合計サービス種類コード(), i特別療養費_短期_特別療養費支給計上額Dataリスト)
            If iData IsNot Nothing Then
                Me.明細行_合計行_特別療養費データ_リスト.Add(TryCast(iData, cデータ_特別療養費))
            End If

            iData = cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計("-1", i特定治療_短期_特別療養費支給計上額Dataリスト)
            If iData IsNot Nothing Then
                Me.明細行_合計行_特別療養費データ_リスト.Add(TryCast(iData, cデータ_特別療養費))
            End If
        End If


        '統計作成用------------------
        Dim i給付額算出対象を抽出ListX As New List(Of cV4_請求_基本)
        ' Statistics input: every type total, plus detail rows that are special-region or
        ' improvement rows, or detail rows outside the limit; limit-managed detail rows are left
        ' out.
        For Each i要素 In i別表_合計行種類別リスト
            i給付額算出対象を抽出ListX.Add(i要素)
        Next

        For Each i要素 In i別表_明細行_合計行リスト
            If i要素.Is特地加算行か介護職員処遇改善加算行 Then
                i給付額算出対象を抽出ListX.Add(i要素)
            ElseIf i要素.Is明細行の限度基準対象外サービス Then
                '短期利用の食　３食は限度管理対象外
                i給付額算出対象を抽出ListX.Add(i要素)
            Else
                '限度管理対象の明細行は 統計データは持たない
            End If
        Next
        '-----------------------------------------

        Dim i特別療養費_入所合計行データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード())
        Dim i特別療養費_短期_居宅合計行データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False))
        Dim i特別療養費_短期_予防合計行データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False))

        Dim i特定治療_入所合計行データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード())
        Dim i特定治療_短期_居宅合計行データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False))
        Dim i特定治療_短期_予防合計行データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False))

        ' Benefit, self-pay and user-charge amounts are worked out from the extracted rows, the
        ' unit management list and the six 入所/short-stay totals found in the two special-medical
        ' lists.
        cV4_単位数管理DB_データ.Calc給付単位数や自費単位数や利用者負担額など(i給付額算出対象を抽出ListX,
                                                                   io単位数管理リスト,
                                                                   i特別療養費_入所合計行データ,
                                                                   i特別療養費_短期_居宅合計行データ,
                                                                   i特別療養費_短期_予防合計行データ,
                                                                   i特定治療_入所合計行データ,
                                                                   i特定治療_短期_居宅合計行データ,
                                                                   i特定治療_短期_予防合計行データ)



        ''---------------------------------
        '国保連請求の場合、摘要に日が入る

        'サービスコード:8 + サービスコード２桁
        'サービス単位数：下２桁が *10円
        '摘要：他の情報が同じの場合、摘要にサービス提供年月が入る

        Dim i国保連請求書用 As New List(Of cV4_請求_基本)
        ' Special-region totals go in as they are; any other total is preceded by every detail row
        ' with the same office, service type and 30-day-excess flag, unless it is both a detail
        ' and a total row.
        For Each i要素 In i別表_合計行種類別リスト
            If i要素.Is特地加算行 Then i国保連請求書用.Add(i要素) : Continue For


            Dim i余白(31) As Boolean

            If i要素.Is明細行 And i要素.Is合計行 Then
                'グループ合計のような場合、特掲事項以外は摘要が陰に隠れる場合を考慮、複数日あっても計算対象にしない
            Else
                'グループ合計行ではない場合...点数計算の合算対象となる

                Dim i明細行データ As cV4_請求_基本 = Nothing

                Dim iID As Integer
                For iID = 0 To i別表_明細行_合計行リスト.Count - 1
                    i明細行データ = i別表_明細行_合計行リスト.Item(iID)
                    With i明細行データ

                        If i要素.事業所番号 = .事業所番号 AndAlso
                           i要素.サービス種類 = .サービス種類 AndAlso
                            i要素.Is加減算M_短期系_30日超え = .Is加減算M_短期系_30日超え Then

                            i国保連請求書用.Add(i明細行データ)

                        End If
                        ' The type-limit fields are zeroed on every detail row scanned, not only
                        ' on the rows that match.
                        For jj As Integer = 0 To .公費含む種類支給限度基準内単位数.Length - 1
                            .公費含む種類支給限度基準内単位数(jj) = 0
                            .種類支給限度基準を超える単位数 = 0
                        Next

                    End With
                Next

            End If

            With i要素
                ' A total row goes into the claim list with its service days set to 0.
                .サービス実日数 = 0
            End With


            i国保連請求書用.Add(i要素)
        Next

        ' 国保連 calculation unless certificates are being printed; with the 10割 setting on,
        ' public-fund data is rebuilt before the 特定入所者 list is made.
        Dim i請求計算方法 As c画面_国保連or包括.en請求計算方法 = c画面_国保連or包括.en請求計算方法.国保連

        If Me.Isサービス提供証明書印刷中 Then

            i請求計算方法 = c画面_国保連or包括.en請求計算方法.サービス提供証明書

            If PropIni.サービス提供証明書印刷_利用者負担10割 Then
                Me.Make公費情報(請求年月_月初, Nothing, True)
            End If
        End If

        Dim i食費居住費の適用期間の開始日を含む提供月が異なる場合_計算エラー情報 As String = ""
        ' Always uses the actual-results month data; the last-but-one argument is True when the
        ' insured number starts with "H".
        Me.特定入所者サービス費_リスト = cV4_データ_特定入所者サービス費.Make特定入所者リスト(i請求計算方法,
                                                                   DB月単位情報_実績,
                                                                   i国保連請求書用,
                                                                   Me.保険証情報.要介護リスト,
                                                                   Me.公費リスト,
                                                                   Me._公費リスト_提供証明書での食費_居住費の参照用,
                                                                   Me.負担額減額リスト,
                                                                   "H" = Mid(Me.保険証情報.被保険者番号, 1, 1),
                                                                   i食費居住費の適用期間の開始日を含む提供月が異なる場合_計算エラー情報)
        Me.食費_居住費エラー情報 = i食費居住費の適用期間の開始日を含む提供月が異なる場合_計算エラー情報

        ' Short-stay days are counted before the event; the event carries the claim list, the
        ' funds, the unit list and the six total rows.
        If is完了イベント不要 = False Then

            Calc当月分短期利用日数(isプランor実績, Me.DB提供票_月間_リスト)


            '------------------------------
            Dim i請求計算_完了イベント As New cV4_請求_利用者情報.EventArgs請求計算_完了イベント
            With i請求計算_完了イベント
                .別表_合計行リスト = i国保連請求書用
                .公費リスト = Me.公費リスト
                .単位数管理DB_リスト = io単位数管理リスト

                .特別療養費_入所_集計データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード())
                .特別療養費_短期_居宅_集計データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False))
                .特別療養費_短期_予防_集計データ = f_Find特別療養費_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False))

                .特定治療_入所_集計データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_入所サービス種類コード())
                .特定治療_短期_居宅_集計データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_短期サービス種類コード(False))
                .特定治療_短期_予防_集計データ = f_Find特定治療_合計行データ(特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False))
            End With
            RaiseEvent Notify合計行作成完了(Me, i請求計算_完了イベント)

        End If

        ' Debug output only: for non-total type-99 rows, the row's price is replaced by the
        ' registered amount unless its service unit is 3.
        For Each i要素 In i国保連請求書用
            If i要素.Is合計行 Then Continue For
            If i要素.intサービス種類 <> 99 Then Continue For
            Dim i課金名称 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(i要素.サービスコード)

            Dim i単価 As Integer = fc.ToInt(i要素.対象99_単価, False)
            If "一回毎回数あり医療控除あり" = i課金名称.課金名称 Then
                i要素 = i要素
            End If

            If 3 <> fc.ToInt(i要素.対象99_サービス単位, False) Then
                i単価 = i課金名称.金額
            End If
            Debug.Print(String.Format("****保険外**** コード：{0} 単価：{1,5} {4} {2} 区分:{3}",
                                     i要素.サービスコード, i単価, i要素.対象99_サービス単位, i要素.対象99_時間指定区分, i課金名称.課金名称))

        Next



        Return i国保連請求書用
    End Function


    ''' <summary>
    ''' 設定されたデータは、国保連請求の特地加算行のサービスコードは 8000と金額のみ
    ''' 特地の事業者リスト作成用
    ''' </summary>
    ''' <param name="i提供票リスト"></param>
    ''' <returns></returns>
    Public Function New_Remake特地加算行_国保連用(ByRef i提供票リスト As List(Of cV4_請求_基本)) As List(Of cV4_請求_基本)
        ' The list holds one regional-addition row per service type and office.
        Dim i暫定表 = New List(Of cV4_請求_基本)
        Dim i_サービス種類 As Integer

        '必ずサービスコード順に並んでいる
        For Each i提供票 In i提供票リスト
            ' Only types 11, 12, 13, 61, 62 and 63 are kept; for 13 and 63, codes 3100, 3200, 4000
            ' and 7000 are skipped, as are offices without the special-region flag.
            i_サービス種類 = fc.ToInt(i提供票.サービス種類, False)
            Select Case i_サービス種類
                Case 11, 12, 13, 61, 62, 63
                Case Else
                    Continue For
            End Select

            Select Case i_サービス種類
                Case 13, 63
                    Select Case i提供票.サービスコード
                        Case "3100", "3200", "4000", "7000"
                            Continue For
                    End Select
            End Select
            If i提供票.Is特地加算事業所 = False Then Continue For


            ' The first eligible row of each type and office is the template. Later rows of
            ' the same type and office add nothing.
            Dim i登録済み = i暫定表.Find(Function(x) fc.ToInt(x.サービス種類, False) = i_サービス種類 AndAlso x.FK_事業所 = i提供票.FK_事業所)
            If i登録済み Is Nothing Then
                ' The clone becomes a non-total "8000" row named from the master for today's date;
                ' its units and times are reset and its update key cleared.
                i暫定表.Add(cV4_請求_基本.Clone完全(i提供票))
                Dim i国保連用 = i暫定表(i暫定表.Count - 1)
                i国保連用.サービスコード = "8000"
                i国保連用.Is合計行 = False
                Dim i名称 = ""
                Dim iサービス単位数 = 0

                ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.当日(False),
                                                             i国保連用.サービス種類 & i国保連用.サービスコード,
                                                             i名称, iサービス単位数)

                i国保連用.サービスコード名称 = i名称
                i国保連用.割引後単位数 = 0
                i国保連用.サービス単位数 = 0
                i国保連用.サービス開始_日時 = New DateTime
                i国保連用.サービス終了_日時 = New DateTime
                i国保連用.更新キー = ""

                '----------------------------------------
                '数字関係
                For j As Integer = 0 To 8
                    If 0 < i提供票.公費含む回数(j) Then i国保連用.公費含む回数(j) = 1
                    '------------------------------------
                    i国保連用.公費含むサービス単位数_金額(j) = 0
                    i国保連用.公費含む種類支給限度基準内単位数(j) = 0
                    i国保連用.公費含む区分支給限度基準内単位数(j) = 0
                    i国保連用.公費含む区分支給限度対象外_単位数(j) = 0
                Next

            Else
                'すでに登録済み
            End If
        Next

        Dim i戻り値List As New List(Of cV4_請求_基本)
        '国保連の明細行は 特地加算があれば、直後にセットする
        For Each i提供票 In i提供票リスト
            i戻り値List.Add(i提供票)
            If i提供票.Is福祉用具 Then
                If i提供票.Is特地加算事業所 Then
                    '-------------------------------------------------------------
                    '特地加算の運搬費は、福祉用具貸与の特別地域加算として二重に計上される（金額はそのままの額)
                    '国保連には10で割った数値をいれる

                    If i提供票.福祉用具用_特地加算のための運搬費 > 0 Then
                        Dim i特地加算行 = cV4_請求_基本.Clone完全(i提供票)
                        With i特地加算行
                            .摘要 = CStr(fc.d日付関係.日付D_Int(.サービス開始_日時))
                            ' Code "8" plus characters 2–4 of the source code; units are the fee /
                            ' 10 rounded half up (1234 → 123, 1235 → 124).
                            .サービスコード = "8" & Mid(i提供票.サービスコード, 2, 3)
                            .サービス単位数 = CInt(Fix(i提供票.福祉用具用_特地加算のための運搬費 / 10 + 0.5))
                            For jj As Integer = 0 To 8
                                ' Only fund slots with a positive amount on the source row get the
                                ' addition units.
                                If 0 < i提供票.公費含むサービス単位数_金額(jj) Then .公費含むサービス単位数_金額(jj) = .サービス単位数

                            Next
                        End With

                        i戻り値List.Add(i特地加算行)
                    End If
                End If
            End If
        Next
        ' Each template is placed after the last output row with the same type and office, found
        ' by scanning backward; if no row matches, the template is not added.
        For Each i要素 In i暫定表
            If i要素 Is Nothing Then Continue For
            For iii As Integer = i戻り値List.Count - 1 To 0 Step -1
                If fc.ToInt(i戻り値List(iii).サービス種類, False) = fc.ToInt(i要素.サービス種類, False) AndAlso
                   i戻り値List(iii).FK_事業所 = i要素.FK_事業所 Then
                    If iii = i戻り値List.Count - 1 Then
                        i戻り値List.Add(i要素)
                    Else
                        i戻り値List.Insert(iii + 1, i要素)
                    End If

                    Exit For
                End If
            Next

        Next

        Return i戻り値List

    End Function

End Class
