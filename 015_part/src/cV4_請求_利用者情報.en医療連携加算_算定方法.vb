' Holds one user's billing data as part of a partial class and exposes the user key, insurer
' numbers and schedule selection through I利用者請求書_データ. Calc請求再計算後に単位数管理データの保存 drives a full
' recalculation in a fixed order: InitLoad, public-expense and burden-reduction setup at month
' end, unit-list initialization, the service-ticket list, the appendix list, then Sum単位数_金額. It
' then writes the plan or actual unit-management list back to its table. Other members merge
' special-area addition rows into total rows, find the day each service type exceeded its limit,
' choose the monthly support limit, and sort users.
Imports FCLib

Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ
#Region "定数"

    ''' <summary>
    ''' Values start at 1, so a zero value of this type matches none of the named members.
    ''' </summary>
    Public Enum en医療連携加算_算定方法
        算定しない = 1
        一ヶ月または両方の期間に算定する = 2
        月の前半のみ算定する = 3
        月の後半のみ算定する = 4
    End Enum

#End Region
#Region "Public 変数"

    ''' <summary>
    ''' Set by callers of the class and read back through the interface property below; the enum
    ''' comes from cデータ_請求手順_利用者別.
    ''' </summary>
    Public 請求_入所または短期または通所_指定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定

    Public ReadOnly Property _FK_利用者 As String Implements I利用者請求書_データ._FK_利用者
        Get
            Return Me.FK_利用者
        End Get
    End Property

    Public ReadOnly Property _請求_入所または短期または通所_指定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定 Implements I利用者請求書_データ._請求_入所または短期または通所_指定
        Get
            Return Me.請求_入所または短期または通所_指定
        End Get
    End Property

    ''' <summary>
    ''' Reads through 保険証情報, so the insurance card data must be loaded before these two properties
    ''' are used.
    ''' </summary>
    Public ReadOnly Property _被保険者番号 As String Implements I利用者請求書_データ._被保険者番号
        Get
            Return Me.保険証情報.被保険者番号
        End Get
    End Property

    Public ReadOnly Property _保険者番号 As String Implements I利用者請求書_データ._保険者番号
        Get
            Return Me.保険証情報.保険者番号
        End Get
    End Property

#End Region
#Region "Private 変数"

    ''' <summary>
    ''' Calc請求再計算後に単位数管理データの保存 picks one of these two lists by plan or actual mode and writes it to
    ''' the matching table.
    ''' </summary>
    Public DB単位数管理プラン_リスト As List(Of cV4_単位数管理DB_データ)
    Public DB単位数管理実績_リスト As List(Of cV4_単位数管理DB_データ)

#End Region
#Region "公開メソッド"

    '特地加算行の単位数・金額を同じ事業所・サービス種類の合計行へ加算し、国保連用の明細行に変更します。
    Function Remake特地加算行_国保連用(ByRef i別表リスト As List(Of cV4_請求_基本)) As List(Of cV4_請求_基本)

        ' Every input row goes into the returned list in its original order. Special-area rows and
        ' their total rows are changed in place, so the caller's row objects change too. Example:
        ' a special-area row with 費用総額 300 and a matching total row with 5000 leaves the total at
        ' 5300, and the special row becomes a detail row.
        Dim o別表リスト As New List(Of cV4_請求_基本)
        Dim o処遇改善加算行 As cV4_請求_基本

        For Each old別表行 As cV4_請求_基本 In i別表リスト

            With old別表行
                If .Is特地加算行 Then
                    '-------------------------------------
                    '未来介護対応です

                    '合計行を探します。
                    For Each o処遇改善加算行 In i別表リスト
                        With o処遇改善加算行

                            ' Matching is by total-row flag, office key and service type. Only the
                            ' first match receives the amounts. With no match the special row is
                            ' still converted below, and its amounts are added nowhere.
                            If (.Is合計行 = True AndAlso
                                old別表行.FK_事業所 = .FK_事業所 AndAlso
                                old別表行.サービス種類 = .サービス種類) Then

                                '単位数
                                For en区分 As en.保険分と公費分 = en.保険分と公費分.保険給付分 To en.保険分と公費分.公費8
                                    .公費含む区分支給限度対象外_単位数(en区分) += old別表行.公費含む区分支給限度対象外_単位数(en区分)
                                    .公費含む公費別請求額(en区分) += old別表行.公費含む公費別請求額(en区分)
                                    .公費含む利用者負担額(en区分) += old別表行.公費含む利用者負担額(en区分)
                                Next

                                ' The three public-expense slots are indexes 0 to 2, matching the
                                ' totals summed in Sum単位数_金額.
                                For 番号 As Integer = 0 To 2
                                    .公費請求額(番号) += old別表行.公費請求額(番号)
                                    .公費本人負担額(番号) += old別表行.公費本人負担額(番号)
                                Next

                                '。金額
                                .費用総額 += old別表行.費用総額
                                .保険給付額 += old別表行.保険給付額
                                .利用者負担額_保険対象分 += old別表行.利用者負担額_保険対象分

                                Exit For
                            End If
                        End With
                    Next

                    '国保連別表の明細行に「更新」
                    .Is合計行 = False
                    .Is明細行 = True
                    ' The row's service units are taken from element 0 of the per-category unit
                    ' array.
                    .サービス単位数 = .公費含むサービス単位数_金額(0)

                    For en区分 As en.保険分と公費分 = en.保険分と公費分.保険給付分 To en.保険分と公費分.公費8
                        ' The count is set to 1 only for categories with positive units; zero or
                        ' negative categories keep their previous count.
                        If 0 < .公費含むサービス単位数_金額(en区分) Then
                            .公費含む回数(en区分) = 1
                        End If
                    Next
                    '---------------------------------------
                End If
            End With
            o別表リスト.Add(old別表行)
        Next

        Return o別表リスト
    End Function


    ''' <summary>
    ''' Delegates to the shared routine. Calc請求再計算後に単位数管理データの保存 calls it before building the lists
    ''' so the per-service-type counts start from the initial state.
    ''' </summary>
    Public Sub Makeサービス種類別単位数リスト初期化(ByVal iプランまたは実績 As en.プランまたは実績, ByRef i月間スケジュールDB_リスト As List(Of cV4_提供票_月間DB_データ), ByRef i月単位情報 As cV4_請求_月単位情報, ByRef i単位数管理_リスト As List(Of cV4_単位数管理DB_データ))

        cV4_単位数管理DB_データ.Makeサービス種類別単位数リスト_初期化(iプランまたは実績, i月間スケジュールDB_リスト, i月単位情報, i単位数管理_リスト)

    End Sub


    '提供票_月間_利用者請求書[RP]の計算結果を集計します。
    Public Sub Sum単位数_金額(ByVal i別表_明細行と合計行リスト As List(Of cV4_請求_基本),
                            ByRef oサービス種類別単位数リスト As Dictionary(Of String, Integer),
                            ByRef o単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ),
                            ByRef o単位数_入所のみ As Integer,
                            ByRef o単位数_入所_処遇改善加算_特定治療_特別療養費分 As Integer,
                            ByRef o単位数_利用分 As Integer,
                            ByRef o単位数_種類支給限度基準を超える単位数 As Integer,
                            ByRef o単位数_種類支給限度内 As Integer,
                            ByRef o単位数_区分支給限度基準を超える単位数 As Integer,
                            ByRef o単位数_区分支給限度内 As Integer,
                            ByRef o単位数_区分支給限度対象外 As Integer,
                            ByRef o金額_費用総額 As Integer,
                            ByRef o金額_保険負担分 As Integer,
                            ByRef o金額_公費負担分 As Integer,
                            ByRef o金額_利用者負担分 As Integer,
                            ByRef o金額_利用者負担_全額自費分 As Integer,
                            Optional ByVal is利用者請求書の特地加算行を対象とする As Boolean = False,
                            Optional ByRef o単位数_超過分に対する限度対象外のみ As Integer = Integer.MinValue,
                            Optional ByRef o単位数_30日超ショートステイ分 As Integer = Integer.MinValue)

        ' Every output is reset first, and the dictionary is replaced with a new instance, so
        ' nothing the caller passed in is accumulated into.
        oサービス種類別単位数リスト = New Dictionary(Of String, Integer)
        o単位数_入所のみ = 0
        o単位数_入所_処遇改善加算_特定治療_特別療養費分 = 0
        o単位数_利用分 = 0
        o単位数_種類支給限度基準を超える単位数 = 0
        o単位数_種類支給限度内 = 0
        o単位数_区分支給限度基準を超える単位数 = 0
        o単位数_区分支給限度内 = 0
        o単位数_区分支給限度対象外 = 0
        o金額_費用総額 = 0
        o金額_保険負担分 = 0
        o金額_公費負担分 = 0
        o金額_利用者負担分 = 0
        o金額_利用者負担_全額自費分 = 0

        ' Side totals gathered from non-total rows; they are returned only through the optional
        ' parameters at the end.
        Dim i単位数_超過分に対する限度対象外 As Integer = 0 '外の介護職員処遇改善加算
        Dim i単位数_30日超ショートステイ分 As Integer = 0

        For Each 明細行 As cV4_請求_基本 In i別表_明細行と合計行リスト

            With 明細行
                ' Non-total rows only feed the two side totals and are then skipped; all main sums
                ' come from total rows.
                If .Is合計行 = False Then
                    If .Is介護職員処遇改善加算行 Then
                        ' Example: a processing-improvement row with 120 units over the category
                        ' limit adds 120.
                        i単位数_超過分に対する限度対象外 += .区分支給限度基準を超える単位数
                    End If

                    If .Is30日超スケジュール Then
                        ' Discounted units times the insurance-benefit count, e.g. 800 units on 3
                        ' occasions adds 2400.
                        i単位数_30日超ショートステイ分 += .割引考慮後のサービス単位数 * .公費含む回数(en.保険分と公費分.保険給付分)
                        Continue For
                    End If
                    Continue For
                End If


                '========================================================================
                'ここから サービス別単位数  集計
                If .Is保険外_スケジュール Then
                    Continue For
                End If
                Dim 保険給付分単位数_保険対象 As Integer = .公費含むサービス単位数_金額(en.保険分と公費分.保険給付分)
                Dim 種類支給限度内 As Integer = .公費含む種類支給限度基準内単位数(en.保険分と公費分.保険給付分)
                Dim 種類支給限度基準を超える単位数 As Integer = .種類支給限度基準を超える単位数
                Dim 区分支給限度内 As Integer = .公費含む区分支給限度基準内単位数(en.保険分と公費分.保険給付分)
                Dim 区分支給限度基準を超える単位数 As Integer = .区分支給限度基準を超える単位数
                Dim 区分支給限度対象外 As Integer = .公費含む区分支給限度対象外_単位数(en.保険分と公費分.保険給付分)
                Dim 単位数_全額自費分 As Integer = 0  'これ、今使途不明でいます。
                Dim 費用総額 As Integer = .費用総額
                Dim 保険請求額 As Integer = .保険給付額
                ' Public-expense claims and personal burdens are summed over the three slots.
                Dim 公費請求額計 As Integer = .公費請求額(0) + .公費請求額(1) + .公費請求額(2)
                Dim 本人負担額計 As Integer = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
                Dim 利用者負担額 As Integer = 明細行.利用者負担額_全額自費分
                ' The user-burden figure includes the full self-pay amount as well as the insured
                ' share.
                Dim 利用者負担額_保険対象分 As Integer = 明細行.利用者負担額_保険対象分 + 利用者負担額
                Dim 単位数集計対象である As Boolean = False
                ' In service-provision mode or on the billing tab, only rows belonging to the
                ' company's own service offices are counted. In any other mode every total row
                ' counts.
                If fc.Isサービス提供モード OrElse Run.MajorNo = en.タブボタン_番号.請求 Then
                    '提供票サービス系・請求モードでは 自社のサービス事業所であれば集計
                    If mCashManager.Get自社情報.Is自社_サービス提供事業所(.サービス種類, .FK_事業所) Then
                        単位数集計対象である = True
                    End If
                Else
                    単位数集計対象である = True
                End If
                If 単位数集計対象である Then


                    ' Only the geriatric-facility and medical-institution editions add special
                    ' medical fee and specific treatment totals on top of the row amounts.
                    If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                        '------------------------------------------------------------------------------------
                        Dim 保険対象_特別療養費等_費用総額 As Integer = 0
                        Dim 保険対象_特別療養費等_請求額 As Integer = 0
                        Dim 保険対象_特別療養費等_公費対象本人負担額 As Integer = 0
                        Dim 全額本人負担額 As Integer = 0
                        Dim 特別療養費等_全額自費分 As Integer = 0

                        ' For rows over 30 days, fixed key pairs chosen by edition are looked up.
                        ' Their points times count go into the over-30-day units, and ×10 gives a
                        ' yen amount charged entirely as self-pay. Example: 123.4 gives
                        ' CInt(1234.0) = 1234 yen added to both the total cost and the full
                        ' self-pay amount.
                        If .Is30日超スケジュール Then
                            '1月1,7単位当たり費用額・2月1単位10円
                            Dim aryST1 As String()
                            If fc.Is介護医療院版 Then
                                aryST1 = {"-2A", "-2B"}
                            Else
                                aryST1 = {"-22", "-25"}
                            End If
                            For Each strST1 In aryST1
                                Dim d As cデータ_特別療養費 = f_Find特別療養費_合計行データ(strST1)
                                If d IsNot Nothing Then
                                    i単位数_30日超ショートステイ分 += d._p明細_点数X回数
                                    Dim i回数集計 As Integer = CInt(d._p明細_点数X回数 * 10.0)
                                    保険対象_特別療養費等_費用総額 += i回数集計
                                    特別療養費等_全額自費分 += i回数集計
                                End If

                                Dim t As cデータ_特定治療 = f_Find特定治療_合計行データ(strST1)
                                If t IsNot Nothing Then
                                    i単位数_30日超ショートステイ分 += t._p明細_点数X回数
                                    Dim t1回数集計 As Integer = CInt(t._p明細_点数X回数 * 10.0)
                                    保険対象_特別療養費等_費用総額 += t1回数集計
                                    特別療養費等_全額自費分 += t1回数集計
                                End If
                            Next
                        Else
                            '↓4/1/21 特定治療　公費対応
                            Dim strST短期 As String = .strサービス種類
                            ' For other rows, both lookups use the row's own service type. Found
                            ' totals add to the insurance claim, cost, public-expense share,
                            ' benefit units and units outside the category limit.
                            Dim d As cデータ_特定治療 = f_Find特定治療_合計行データ(strST短期)
                            Dim i療養費_公費対象本人負担額 As Integer = 0
                            If Not d Is Nothing Then
                                保険対象_特別療養費等_請求額 += d._p合計_保険分_請求額
                                保険対象_特別療養費等_費用総額 += d._p合計_費用総額
                                '1/28 特定治療公費投入
                                保険対象_特別療養費等_公費対象本人負担額 += (d._p合計_公費1_請求額 + d._p合計_公費2_請求額 + d._p合計_公費3_請求額)
                                保険給付分単位数_保険対象 += d._p合計_保険分_単位数X回数
                                区分支給限度対象外 += d._p合計_保険分_単位数X回数
                            End If

                            Dim d1 As cデータ_特別療養費 = f_Find特別療養費_合計行データ(strST短期)
                            If Not d1 Is Nothing Then
                                保険対象_特別療養費等_請求額 += d1._p合計_保険分_請求額
                                保険対象_特別療養費等_費用総額 += d1._p合計_費用総額
                                '1/28 特定治療公費投入
                                保険対象_特別療養費等_公費対象本人負担額 += (d1._p合計_公費1_請求額 + d1._p合計_公費2_請求額 + d1._p合計_公費3_請求額)
                                保険給付分単位数_保険対象 += d1._p合計_保険分_単位数X回数
                                区分支給限度対象外 += d1._p合計_保険分_単位数X回数
                            End If
                            Dim is被保険者番号H As Boolean = False
                            '↓4/1/21 特定治療　公費対応
                            Const i公法51 As String = "51"
                            Dim c利用者 As cCashRiyosya
                            '　1/15　改修　法５１の公費に関しての計算にて　
                            c利用者 = mCashManager.Get利用者情報(FK_利用者)

                            ' Scans every day of the billing month. If the insurance card in
                            ' effect on any day has a number beginning with "H", the flag is set
                            ' and the scan stops. The scan repeats for each qualifying total row.
                            For i日 As Integer = fc.d日付関係.日付D_Int(請求年月_月初) To fc.d日付関係.日付D_Int(請求年月_月末)
                                Dim d保険証 As cCashHokensyo = c利用者.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(請求年月_月初, i日), True, "")
                                If "H" = Mid(d保険証.HihoNo, 1, 1) Then
                                    is被保険者番号H = True
                                    Exit For
                                End If

                            Next
                            ' Flagged: the insurance claim is dropped and the user pays cost minus
                            ' public expense, floored at 0, e.g. 5000 − 1200 = 3800. Otherwise the
                            ' user pays cost minus insurance claim, e.g. 5000 − 4500 = 500.
                            If is被保険者番号H = True Then
                                保険対象_特別療養費等_請求額 = 0
                                全額本人負担額 = Math.Max(0, 保険対象_特別療養費等_費用総額 - 保険対象_特別療養費等_公費対象本人負担額)
                            Else
                                全額本人負担額 = 保険対象_特別療養費等_費用総額 - 保険対象_特別療養費等_請求額
                            End If

                        End If

                        ' These extra amounts are added before, and in addition to, the row's own
                        ' amounts added further down.
                        o金額_費用総額 += 保険対象_特別療養費等_費用総額
                        o金額_保険負担分 += 保険対象_特別療養費等_請求額
                        o金額_公費負担分 += 保険対象_特別療養費等_公費対象本人負担額
                        o金額_利用者負担分 += 全額本人負担額 + 特別療養費等_全額自費分
                        o金額_利用者負担_全額自費分 += 特別療養費等_全額自費分
                        '------------------------------------------------------------------------------------

                    End If

                    ' Each service type gets its own key, starting at 0 on first sight.
                    If Not oサービス種類別単位数リスト.ContainsKey(.サービス種類) Then
                        oサービス種類別単位数リスト.Add(.サービス種類, 0)
                    End If
                    oサービス種類別単位数リスト(.サービス種類) += 保険給付分単位数_保険対象
                    ' For service type "99", the full self-pay amount is also added, so this key's
                    ' value mixes that amount with units.
                    If "99" = .サービス種類 Then
                        '訪問看護引き渡し分単位数　全額利用者負担分の金額を追加する
                        oサービス種類別単位数リスト(.サービス種類) += 利用者負担額
                    End If

                    ' Only facility-admission or daily-life-care rows count toward the
                    ' admission-only units.
                    If .Is入所系 OrElse .Is生活介護スケジュール Then
                        o単位数_入所のみ += 保険給付分単位数_保険対象
                    End If

                    o単位数_利用分 += 保険給付分単位数_保険対象
                    o単位数_種類支給限度内 += 種類支給限度内
                    o単位数_種類支給限度基準を超える単位数 += 種類支給限度基準を超える単位数
                    o単位数_区分支給限度内 += 区分支給限度内
                    o単位数_区分支給限度基準を超える単位数 += 区分支給限度基準を超える単位数
                    ' Under the same condition, outside-limit units go to the dedicated total; for
                    ' those editions this includes the special fee and treatment units added
                    ' above.
                    If .Is入所系 OrElse .Is生活介護スケジュール Then
                        'ここに特別療養費を入れる予定
                        'この中に特定治療費も入っている
                        o単位数_入所_処遇改善加算_特定治療_特別療養費分 += 区分支給限度対象外
                    End If
                    o単位数_区分支給限度対象外 += 区分支給限度対象外
                    o金額_費用総額 += 費用総額
                    o金額_保険負担分 += 保険請求額
                    o金額_公費負担分 += 公費請求額計
                    o金額_利用者負担分 += 利用者負担額_保険対象分
                    o金額_利用者負担_全額自費分 += 利用者負担額
                End If
            End With
        Next

        ' Integer.MinValue acts as a sentinel: an omitted argument, or a variable holding
        ' MinValue, is never written. A caller opts in by passing a variable with any other value.
        If Integer.MinValue <> o単位数_超過分に対する限度対象外のみ Then
            o単位数_超過分に対する限度対象外のみ = i単位数_超過分に対する限度対象外
        End If
        If Integer.MinValue <> o単位数_30日超ショートステイ分 Then
            o単位数_30日超ショートステイ分 = i単位数_30日超ショートステイ分
        End If

    End Sub

    ''' <summary>
    ''' 請求を再計算し、単位数管理データを保存します。
    ''' </summary>
    Sub Calc請求再計算後に単位数管理データの保存(ByVal iプランまたは実績 As en.プランまたは実績,
                                        ByVal iFK_利用者 As String,
                                        ByVal i対象年月 As Integer,
                                        ByVal adoObj As cAdo)

        請求年月_月初 = fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
        ' Actual mode loads every table. Plan mode loads only what the calculation needs.
        Dim e請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.請求計算のため
        If iプランまたは実績 = en.プランまたは実績.実績 Then
            e請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.全て読込む
        End If
        ' InitLoad must run first; the public-expense and burden-reduction steps that follow
        ' depend on the loaded user data and on the month end.
        Me.InitLoad(iプランまたは実績, iFK_利用者, 請求年月_月初,
                     e請求_初期DB読込み_オプション, True,
                     adoObj,
                     False,
                     Nothing, Nothing, cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし, False, 0, 0)
        Me.Make公費情報(請求年月_月末, Nothing, False)
        Me.Make負担額減額(請求年月_月末, Nothing)
        ' Plan data and the plan table are the defaults, replaced by the actual ones in actual
        ' mode.
        Dim oDB月単位情報 As cV4_請求_月単位情報 = Me.DB月単位情報_プラン
        Dim oDB単位数管理_リスト As List(Of cV4_単位数管理DB_データ) = Me.DB単位数管理プラン_リスト
        Dim oDBテーブル名 As String = "T_予定管理_単位数管理"

        If iプランまたは実績 = en.プランまたは実績.実績 Then
            oDB月単位情報 = Me.DB月単位情報_実績
            oDB単位数管理_リスト = Me.DB単位数管理実績_リスト
            oDBテーブル名 = "T_実績管理_単位数管理"
        End If

        'ここで計算前と同様にサービス種類別単位数リスト　初期化
        Me.Makeサービス種類別単位数リスト初期化(iプランまたは実績, Me.DB提供票_月間_リスト, oDB月単位情報, oDB単位数管理_リスト)

        ' The appendix list is built from the service-ticket list and the chosen unit-management
        ' list, after that list has been initialized above.
        Dim 提供票_月間_利用者請求書_リスト As List(Of cV4_請求_基本) = Me.Make提供票リスト(iプランまたは実績, Me.DB提供票_月間_リスト)
        Dim 別表_明細行と合計行リスト As List(Of cV4_請求_基本) = Nothing
        別表_明細行と合計行リスト = Me.Make別表リスト(iプランまたは実績, 提供票_月間_利用者請求書_リスト, oDB単位数管理_リスト, True)
        '----------------------------------------------------------------
        'ここから　計算

        'なるべく下記メソッドを呼ぶことが望ましい
        'しかし対象がおかしな場合、想定してない利用者等がいるようであれば　その限りでもない
        Dim o単位数_入所のみ As Integer = 0
        Dim o単位数_入所_処遇改善加算_特定治療_特別療養費分 As Integer = 0
        Dim o単位数_利用分 As Integer = 0
        Dim o単位数_種類支給限度基準を超える単位数 As Integer = 0
        Dim o単位数_種類支給限度内 As Integer = 0
        Dim o単位数_区分支給限度内 As Integer = 0
        Dim o単位数_区分支給限度基準を超える単位数 As Integer = 0
        Dim o単位数_区分支給限度対象外 As Integer = 0
        Dim o金額_費用総額 As Integer = 0
        Dim o金額_保険負担分 As Integer = 0
        Dim o金額_公費負担分 As Integer = 0
        Dim o金額_利用者負担分 As Integer = 0
        Dim o金額_利用者負担_全額自費分 As Integer = 0
        Dim oサービス種類別単位数リスト As New Dictionary(Of String, Integer)
        Dim o単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ) = Nothing
        ' Called with the special-area flag set to True; the sums go into the local variables
        ' above.
        Me.Sum単位数_金額(別表_明細行と合計行リスト, oサービス種類別単位数リスト, o単位数管理DB_リスト, o単位数_入所のみ, o単位数_入所_処遇改善加算_特定治療_特別療養費分, o単位数_利用分, o単位数_種類支給限度基準を超える単位数, o単位数_種類支給限度内, o単位数_区分支給限度基準を超える単位数, o単位数_区分支給限度内, o単位数_区分支給限度対象外, o金額_費用総額, o金額_保険負担分, o金額_公費負担分, o金額_利用者負担分, o金額_利用者負担_全額自費分, True)

        '-------------------------------------------------------------------
        Dim sqlString As New cSqlString
        ' Builds a quoted, comma-separated list of update keys. aryS starts with every key and
        ' loses each key that is found in the table.
        For Each tu As cV4_単位数管理DB_データ In oDB単位数管理_リスト
            sqlString.Add(tu.更新キー, True, "'", ",", "")
        Next

        Dim aryS As New List(Of String)
        For Each ss As String In sqlString.List
            aryS.Add(ss)
        Next

        If 0 < sqlString.List.Length Then
            ' Each selected record whose key matches an in-memory item is overwritten with that
            ' item. A record with no matching item is deleted.
            For Each ab As cAdo In New SelectUpdate(oDBテーブル名, sqlString.Text("[更新キー]", False, False), adoObj)
                Dim isExistSave As Boolean = False
                For Each t As cV4_単位数管理DB_データ In oDB単位数管理_リスト
                    If t.更新キー = ab.GetString("[更新キー]") Then
                        ab.Save_1レコード(t, cV4_単位数管理DB_データ.MyPublicFieldList)
                        isExistSave = True
                        aryS.Remove(t.更新キー)
                        Exit For
                    End If
                Next

                If isExistSave = False Then
                    ab.Delete()
                    ab.Update()
                End If
            Next
        End If

        ' Keys still left in aryS had no existing record and are appended as new ones. Example:
        ' items with keys A, B and C against stored A and B update A and B and append C.
        adoObj.GetRs_Update(oDBテーブル名, "")
        For Each ss As String In aryS
            For Each t As cV4_単位数管理DB_データ In oDB単位数管理_リスト
                If t.更新キー = ss Then
                    adoObj.Append()
                    adoObj.Save_1レコード(t, cV4_単位数管理DB_データ.MyPublicFieldList)
                    Exit For
                End If
            Next
        Next

    End Sub


    Public Sub Calc請求再計算_実績のみ_単位数管理DB保存(adoObj As cAdo)
    End Sub


    '-----------------------------------------------------------------


    'サービス種類ごとに単位数の超過した当日を返す。Dictionary(Of サービス種類,日)
    'サービス種類ごとの超過当日が存在しない場合、日に０を設定
    Public Function Getサービス種類ごとの単位数超過日List([i予定または実績] As en.プランまたは実績, ByVal i別表リスト As List(Of cV4_請求_基本)) As Dictionary(Of String, Integer)

        Dim rサービス種類別超過日リスト As New Dictionary(Of String, Integer)

        ' Plan monthly info is the default, and actual mode switches to the actual one.
        Dim wet月間単位 As cV4_請求_月単位情報 = Me.DB月単位情報_プラン
        If [i予定または実績] = en.プランまたは実績.実績 Then
            wet月間単位 = Me.DB月単位情報_実績
        End If

        '一度、予定/実績準備してください

        For Each strサービス種類 As String In mCashManager.mServiceSyuruiCodeWithHokengai
            rサービス種類別超過日リスト.Add(strサービス種類, 0)
        Next
        If wet月間単位 IsNot Nothing AndAlso i別表リスト IsNot Nothing Then

            For Each page As cV4_請求_基本 In i別表リスト
                If page IsNot Nothing Then
                    With page
                        Dim i超過当日 As Integer = 0
                        ' Scans days 1 to 31 for the first day in the row's service type marked as
                        ' the exceed day, and stops at that first one.
                        For カウンタ As Integer = 1 To 31
                            If wet月間単位(.strサービス種類, カウンタ) = cV4_請求_月単位情報.enショートステイ_限度単位数_状態.超過した当日 Then
                                i超過当日 = カウンタ

                                ' The exceed day is recorded only if the row has a scheduled entry
                                ' on some later day. Example: exceeded on day 20 with use on day
                                ' 22 gives 20; if the last use is day 20 it stays 0. A later row
                                ' of the same type overwrites the value.
                                For d As Integer = i超過当日 + 1 To 31
                                    If 0 < .Get日付(i予定または実績, d, "") Then
                                        If False = rサービス種類別超過日リスト.ContainsKey(.strサービス種類) Then
                                            rサービス種類別超過日リスト.Add(.strサービス種類, 0)
                                        End If
                                        rサービス種類別超過日リスト(.strサービス種類) = i超過当日
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    End With
                End If
            Next
        End If
        Return rサービス種類別超過日リスト
    End Function

    ''' <summary>
    ''' Carries the outputs of a billing calculation: total rows, public-expense data,
    ''' unit-management rows, and the facility, short-stay care and short-stay preventive totals for
    ''' special medical fees and specific treatments.
    ''' </summary>
    Public Class EventArgs請求計算_完了イベント
        Inherits System.EventArgs
        Public 別表_合計行リスト As List(Of cV4_請求_基本)
        Public 公費リスト As List(Of c請求_公費情報)
        Public 単位数管理DB_リスト As List(Of cV4_単位数管理DB_データ)

        Public 特別療養費_入所_集計データ As cデータ_特別療養費
        Public 特別療養費_短期_居宅_集計データ As cデータ_特別療養費
        Public 特別療養費_短期_予防_集計データ As cデータ_特別療養費

        Public 特定治療_入所_集計データ As cデータ_特定治療
        Public 特定治療_短期_居宅_集計データ As cデータ_特定治療
        Public 特定治療_短期_予防_集計データ As cデータ_特定治療

    End Class

#End Region
#Region "プライベートメソッド"
    ''' <summary>
    ''' Uses the plan or actual monthly limit when it is positive, and otherwise the highest limit
    ''' on the insurance card for the month. Because And does not short-circuit, the monthly info
    ''' objects are read even when the mode does not match.
    ''' </summary>
    Public Function get請求計算用_区分支給限度額(ByVal isプランor実績 As en.プランまたは実績) As Integer
        'サービス支給限度改定対応 2021/11
        Dim r区分支給限度額 As Integer
        If isプランor実績 = en.プランまたは実績.予定 And DB月単位情報_プラン.区分支給限度基準額 > 0 Then
            r区分支給限度額 = DB月単位情報_プラン.区分支給限度基準額
        ElseIf isプランor実績 = en.プランまたは実績.実績 And DB月単位情報_実績.区分支給限度基準額 > 0 Then
            r区分支給限度額 = DB月単位情報_実績.区分支給限度基準額
        Else
            r区分支給限度額 = Me.保険証情報.月内_最高支給限度額
        End If
        Return r区分支給限度額
    End Function

    Public Function is区分支給限度額が基準より低い(ByVal isプランor実績 As en.プランまたは実績) As Boolean
        ' True when the effective limit is below the standard limit for the highest care level in
        ' the month.
        Return get請求計算用_区分支給限度額(isプランor実績) < cV4_請求_基本.Get支給限度額by要介護度(保険証情報.月内_最高要介護度)
    End Function

    Public Function createErrorMsg区分支給限度額が基準より低い(ByVal isプランor実績 As en.プランまたは実績) As String
        Dim strMsg As String = "「{0}」" & vbCr &
                               "「区分支給限度額」が基準より低い額で設定されています。" & vbCr &
                               "<<実績管理>><月間個人実績>「{1}」をご確認ください。" & vbCr &
                               "設定されている額：{2}" & vbCr &
                               "「{3}」の支給限度額：{4}"
        ' Fills {0} with the billing month in the Japanese era, {1} with a fixed screen label, {2}
        ' with the effective limit, {3} with the care level and {4} with its standard limit.
        Return String.Format(strMsg,
                             fc.d日付関係.和暦YM(Me.請求年月_月初, False),
                             "上乗せサービス",
                             Me.get請求計算用_区分支給限度額(isプランor実績),
                             Me.保険証情報.月内_最高要介護度,
                             cV4_請求_基本.Get支給限度額by要介護度(Me.保険証情報.月内_最高要介護度))
    End Function

    Private Class cソート用比較メソッド(Of T)
        Implements IComparer, IComparer(Of T)
        Dim mType As en.ソートタイプ

        Sub New(iソートタイプ As en.ソートタイプ)
            Me.mType = iソートタイプ
        End Sub

        Function Compare(x As T, y As T) As Integer Implements IComparer(Of T).Compare
            Dim result As Integer
            ' For the aggregation-key sort, when x is a c請求_基本 the public field 利用提供票用集計キー is read
            ' from both items by reflection on T and compared as strings.
            If Me.mType = en.ソートタイプ.利用提供票用集計キー Then
                If GetType(c請求_基本).IsInstanceOfType(x) Then
                    Dim bx As String = GetType(T).GetField("利用提供票用集計キー").GetValue(x).ToString
                    Dim by As String = GetType(T).GetField("利用提供票用集計キー").GetValue(y).ToString
                    result = bx.CompareTo(by)
                End If
            ElseIf Me.mType = en.ソートタイプ.印刷用 Then
            End If
            Return result
        End Function

        Function Compare1(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim result As Integer

            Return result
        End Function
    End Class

#End Region

    ''' <summary>
    ''' Null users sort before non-null ones. When payment-method support is on, users are ordered
    ''' by payment method first. Ties are broken by the adjusted kana name using a binary
    ''' comparison. Example: methods 1 and 2 give −1 whatever the names.
    ''' </summary>
    Class cソート_利用者請求書_お支払い方法
        Implements IComparer(Of cV4_請求_利用者情報)

        Function Compare(x As cV4_請求_利用者情報, y As cV4_請求_利用者情報) As Integer Implements IComparer(Of cV4_請求_利用者情報).Compare

            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            End If
            If x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            End If
            If x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            End If

            If c印刷_利用者請求_一覧表.Is支払方法_対応 Then
                If x.利用者請求書_お支払い方法 < y.利用者請求書_お支払い方法 Then
                    Return -1

                ElseIf x.利用者請求書_お支払い方法 > y.利用者請求書_お支払い方法 Then
                    Return 1
                End If
            End If

            Dim n1 As String = cCashComparer(Of cデータ_請求_利用者請求書).f_Adjustソート用_姓名(x.氏名_フリガナ)
            Dim n2 As String = cCashComparer(Of cデータ_請求_利用者請求書).f_Adjustソート用_姓名(y.氏名_フリガナ)

            If StrComp(n1, n2, CompareMethod.Binary) = 0 Then
                Return 0
            ElseIf StrComp(n1, n2, CompareMethod.Binary) < 0 Then
                Return -1
            ElseIf StrComp(n1, n2, CompareMethod.Binary) > 0 Then
                Return 1
            End If

        End Function
    End Class


    Public Sub get居宅介護支援事業者情報_月末の支援事業者が存在しない場合(ByRef refNumber As String,
                                                       ByRef refMeisyo As String,
                                                       ByRef refCareMane As String,
                                                       ByRef refItakusakiName As String,
                                                       ByRef refItakusakiNum As String)
        ' All outputs start empty, so they stay empty if no day in the month yields an office
        ' number.
        refNumber = String.Empty
        refMeisyo = String.Empty
        refCareMane = String.Empty
        refItakusakiName = String.Empty
        refItakusakiNum = String.Empty

        ' Walks from the last day of the month back to day 1 and stops at the latest day whose
        ' card gives a non-empty office number.
        For i日 As Integer = 請求年月_月末.Day To 1 Step -1
            Dim o保険証 As cCashHokensyo = mCashManager.Get利用者情報(FK_利用者).GetHokensyoInf(請求年月_月初.AddDays(i日 - 1), True, "")
            Dim s事業所名 As String = String.Empty
            ' For a preventive card the number comes from the office record keyed by
            ' HokatuJigyosyoNo; otherwise it comes from the card's own office number. The lookup
            ' code passed next is chosen the same way.
            refNumber = If(o保険証.IsYobo, mCashManager.Get_サービス事業所情報_PK_Key(o保険証.HokatuJigyosyoNo).事業所番号, o保険証.SiteiJigyosyoNo43_Jno)
            mCashManager.Get_サービス事業所情報_JigyosyoNo(If(o保険証.IsYobo, 46, 43), refNumber, String.Empty, s事業所名, False, "", "")
            If refNumber <> String.Empty Then
                refMeisyo = s事業所名
                refCareMane = o保険証.SiteiJigyosyoNo43_Tanto
                ' For a preventive card, the card's own office is reported as the contractor,
                ' unless it is the same office as the main one, in which case the contractor
                ' fields are cleared.
                If o保険証.IsYobo Then
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(46, o保険証.SiteiJigyosyoNo43_Jno, String.Empty, refItakusakiName, False, "", "")
                    refItakusakiNum = o保険証.SiteiJigyosyoNo43_Jno
                    If refNumber = o保険証.SiteiJigyosyoNo43_Jno Then
                        refItakusakiName = String.Empty
                        refItakusakiNum = String.Empty
                    End If
                End If
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' 短期入所系のみのスケジュールか判定する
    ''' </summary>
    ''' <param name="i予定または実績モード"></param>
    ''' <returns>TRUE=短期入所系のみ、FALSE=施設系スケジュールあり</returns>
    Public Function Isショートステイスケジュールのみ(ByVal i予定または実績モード As en.プランまたは実績) As Boolean

        Dim b短期入所系 As Boolean = False
        Dim b入所系 As Boolean = False

        ' For each row, the first scheduled day decides: a facility row sets the facility flag, a
        ' short-stay row sets the short-stay flag, and the scan moves on to the next row.
        For Each m月間DB As cV4_提供票_月間DB_データ In Me.DB提供票_月間_リスト
            For 日 As Integer = 1 To 31
                If 0 < m月間DB.Get日付(i予定または実績モード, 日, "") Then
                    If m月間DB.Is施設系スケジュール Then
                        '施設系スケジュールは含まれている
                        b入所系 = True
                        Exit For
                    ElseIf m月間DB.Is短期系 Then
                        '短期入所系が含まれる
                        b短期入所系 = True
                        Exit For
                    End If
                End If
            Next
        Next
        ' True only when at least one row is short stay and no row is a facility row. Example: one
        ' short-stay row plus one facility row gives False.
        If b短期入所系 AndAlso b入所系 = False Then
            Return True
        End If
        Return False
    End Function

#Region "介護医療院"
    ''' <summary>
    ''' Values 2 to 4 line up with the same positions in en医療連携加算_算定方法, which also has 1 for not
    ''' calculating.
    ''' </summary>
    Public Enum en月途中の証変情報
        ''' <summary>
        ''' 保険証変更後、一ヶ月変更後のものが使われる
        ''' または新規登録時は一ヶ月間 証未検知では算定しない
        ''' </summary>
        一ヶ月全体 = 2

        ''' <summary>
        ''' 月の前半と後半で異なる証が適用される
        ''' </summary>
        月の前半 = 3

        ''' <summary>
        ''' 月の後半を算定する
        ''' </summary>
        月の後半 = 4

    End Enum

#End Region




End Class
