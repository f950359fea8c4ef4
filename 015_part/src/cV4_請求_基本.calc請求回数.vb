' Computes, for each billing row, how many times it may be billed and splits that count between
' the insurance total and combinations of up to three public funds, then turns those counts into
' units or amounts, and decides whether two rows share a summary line. calc請求回数 walks each row day
' by day, with index 32 standing for monthly items. For each day it asks a list of maximum-count
' definitions, shared by every row in the call, how many uses can be allocated. It adds the result
' to 公費含む回数(0) and to one public-fund bucket chosen from the funds that apply on that date.
' calc請求_サービス単位数または金額 reads those bucket counts and multiplies or prorates the discounted service
' units, so it must run after the counts are filled. Equals_別表 compares office, service type,
' service code and several flags according to the aggregation type.
Imports FCLib
Partial Public Class cV4_請求_基本
    Inherits cV4_提供票_月間DB_データ


    ''' <summary>
    ''' ・別表（公費・保険分別、サービス種類別、サービスコード別、各日付の回数）に従って、
    '''   ・公費／保険分 毎に有効な最大回数を求め、
    '''   ・各明細行に有効な回数を設定する
    ''' ・事業所別の集計で、以下の場合、求めた後に値が異なるので注意が必要
    '''   ・っ別表は、他事業所を含んでいる
    '''   ・事業所毎の集計は、他事業所の回数が除外されている
    ''' </summary>
    ''' <param name="io提供票データ_リスト"></param>
    ''' <param name="i公費リスト"></param>
    ''' <remarks>
    ''' このルーチンを使う前に、以下の処理をする必要がある
    '''   .Get日付(ADJ公費リスト(...、  で、以下を設定する必要がある
    '''   請求_公費情報.Get公費対象判定リスト(ref i公費リスト, ...で設定する必要あり
    ''' </remarks>
    Private Overloads Shared Sub calc請求回数(iプランまたは実績 As en.プランまたは実績, ByVal io提供票データ_リスト As List(Of cV4_請求_基本), ByVal i公費リスト As List(Of c請求_公費情報), ByVal i月単位情報 As cV4_請求_月単位情報)
        ' Created once per call and passed to c請求最大回数_定義.Add for every row and day, so definitions
        ' built while handling one row are seen when later rows are handled.
        Dim c最大回数リスト As New List(Of c請求最大回数_定義)
        Dim i作業用_カウンタ As Integer
        i作業用_カウンタ = 0

        For Each c提供票データ In io提供票データ_リスト
            With c提供票データ
                If 6 = i作業用_カウンタ Then
                    i作業用_カウンタ = i作業用_カウンタ
                End If
                i作業用_カウンタ += 1

                Dim iLoopcount As Integer
                Dim iTemp保険外 As Integer = 0
                '.単位数　または　.回数　または　割り当て回数がある場合
                Dim _請求_公費情報リスト = Adj公費リスト(.strサービス種類, i公費リスト)

                ' Rows with code A099 get no count of their own here; their 実回数 is read instead by
                ' a 日割 add-on row of the same service type and office.
                If "A099" = .サービスコード Then

                    '---------------------------------------------------------------------------------------------------
                Else
                    'パフォーマンス改善
                    ' 方針
                    '　算定単位　月あたりの場合は、一月で計算する
                    For iLoopcount = 1 To 32        '１～３１：日付、３２：月単位
                        If iLoopcount = 32 AndAlso .算定単位 = en.スケジュール_算定単位.一月につき Then
                            iLoopcount = iLoopcount
                        End If
                        ' Index 32 holds the monthly count, so it is visited only for rows billed
                        ' once a month; every other row stops after day 31.
                        If iLoopcount = 32 AndAlso Not (.算定単位 = en.スケジュール_算定単位.一月につき) Then
                            Exit For
                        End If
                        ' Working copy of the billing unit, so the 日割 override below does not
                        ' change the row's own 算定単位.
                        Dim vAdj算定単位 = .算定単位

                        iTemp保険外 = 0
                        If .Is加減算M_日割 Then
                            Dim bHit日割加減算基本 As Boolean = False
                            ' Rows are skipped until the current row itself has been passed. Only
                            ' an A099 row placed after it, with the same service type and office,
                            ' supplies the count, and the first such row wins. If none is found,
                            ' iTemp保険外 stays 0.
                            For Each c加減算_日割 In io提供票データ_リスト
                                If c加減算_日割.Equals(c提供票データ) Then     '自分を特定
                                    bHit日割加減算基本 = True
                                Else
                                    If Not bHit日割加減算基本 Then
                                        '. 基本サービスが来ていないので何もしない
                                        Continue For
                                    End If
                                    If .strサービス種類 = c加減算_日割.strサービス種類 _
                                        AndAlso .FK_事業所 = c加減算_日割.FK_事業所 _
                                        AndAlso "A099" = c加減算_日割.サービスコード Then
                                        If iプランまたは実績 = en.プランまたは実績.実績 Then
                                            iTemp保険外 = c加減算_日割.実績_実回数
                                        Else
                                            iTemp保険外 = c加減算_日割.予定_実回数
                                        End If
                                        Exit For
                                    End If
                                End If
                            Next
                            ' Forcing 日割 makes the block below run even on a day with no count,
                            ' and ends the day loop after this pass.
                            vAdj算定単位 = en.スケジュール_算定単位.日割
                        End If

                        '日割加減算以外、特定日区分加減算も含まれる
                        If 0 < .Get日付(iプランまたは実績, iLoopcount, "") OrElse vAdj算定単位 = en.スケジュール_算定単位.日割 Then
                            ' Obtains from the shared list the maximum-count definition for this
                            ' row's service type, code, office, 30-day flag and adjusted unit,
                            ' also passing the A099 count.
                            Dim c最大回数_定義 = c請求最大回数_定義.Add(c最大回数リスト, .strサービス種類, .サービスコード, .FK_事業所, .Is30日超スケジュール, vAdj算定単位, iTemp保険外)

                            Dim i割り当て可能回数 As Integer = 0
                            '個々の明細行について、割り当て可能な回数を求める
                            If vAdj算定単位 = en.スケジュール_算定単位.日割 Then
                                ' For 日割 rows, the request is the A099 row's count rather than a
                                ' day's count. For example, an A099 row with 12 uses asks for 12
                                ' in a single pass.
                                i割り当て可能回数 = c最大回数_定義.Calc割当て可能_回数(iTemp保険外)
                            Else
                                ' Otherwise the request is this day's planned or actual count, and
                                ' the definition returns how many of those uses can be allocated.
                                i割り当て可能回数 = c最大回数_定義.Calc割当て可能_回数(.Get日付(iプランまたは実績, iLoopcount, ""))
                            End If
                            If vAdj算定単位 = en.スケジュール_算定単位.一月につき Then
                                vAdj算定単位 = vAdj算定単位
                                ' On the monthly pass, terminal-care rows replace the allocation
                                ' with a count based on the month's start, end and death dates.
                                If iLoopcount = 32 AndAlso .Isターミナルケア加算 Then

                                    Dim ターミナルケア開始日 As Date = i月単位情報.ターミナルケア加算_開始日
                                    Dim ターミナルケア終了日 As Date = i月単位情報.ターミナルケア加算_終了日

                                    If i月単位情報._請求計算_月途中で保険者切替り_月の前半 Then
                                        i割り当て可能回数 = 0       '今回の提供票が新  保険者の場合は 全ての ターミナルケア加算 を 旧  保険者に請求する
                                    Else
                                        ' Option rows are left out of the rows handed to
                                        ' get回数_ターミナルケア加算.
                                        Dim ターミナルケア加算のための提供票データ = New List(Of cV4_提供票_月間DB_データ)
                                        For Each c提供票データ1つ In io提供票データ_リスト
                                            If c提供票データ1つ.Isオプション行 Then
                                            Else
                                                ターミナルケア加算のための提供票データ.Add(c提供票データ1つ)
                                            End If
                                        Next
                                        i割り当て可能回数 = get回数_ターミナルケア加算(c提供票データ, ターミナルケア加算のための提供票データ, ターミナルケア開始日, ターミナルケア終了日, i月単位情報.ターミナルケア加算_死亡日, i月単位情報.対象年月)
                                    End If

                                    'すでに処理済みであれば 0 にする
                                    '  ＊無ければ、最初の１行に対してのみ ターミナルケア全ての回数 の請求を行ってしまう
                                    For Each c提供票データ_確認 As cV4_請求_基本 In io提供票データ_リスト
                                        If c提供票データ.Equals(c提供票データ_確認) Then
                                        Else
                                            ' Any other row with the same service code that
                                            ' already holds a positive 公費含む回数(0) makes this row
                                            ' allocate 0, so only one row carries the
                                            ' terminal-care count. This row's own total is then
                                            ' cleared, so the terminal count replaces what days
                                            ' 1–31 added instead of adding to it.
                                            If c提供票データ_確認.サービスコード = c提供票データ.サービスコード AndAlso 0 < c提供票データ_確認.公費含む回数(0) Then
                                                i割り当て可能回数 = 0
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    'ターミナルケア加算のための「個々の提供票」は使用したので、クリアしておく
                                    .公費含む回数(0) = 0
                                End If
                            End If
                            ' Index 0 is the total across all payers; it accumulates over every
                            ' processed day and becomes the billed count after the loop.
                            .公費含む回数(0) += i割り当て可能回数

                            ' One flag per public fund, for up to three funds, filled by
                            ' Get公費対象判定リスト from this service type and the check date.
                            Dim b保険分以外() As Boolean = {False, False, False}
                            Dim d確認_初適用日 As Date = DateSerial(Year(fc.d日付関係.西暦YM_Int2Date月初(.対象年月)), Month(fc.d日付関係.西暦YM_Int2Date月初(.対象年月)), iLoopcount)
                            ' For index 32, DateSerial rolls the date into the next month. The
                            ' monthly pass therefore checks funds on the first day the service was
                            ' planned or delivered.
                            If 32 = iLoopcount Then
                                'サービスした最初の日付をとる
                                '20120608-003　ターミナルケアの算定判断は、日割りではなくて、提供した初回日付にすべき。
                                d確認_初適用日 = DateSerial(Year(fc.d日付関係.西暦YM_Int2Date月初(.対象年月)), Month(fc.d日付関係.西暦YM_Int2Date月初(.対象年月)), CInt(IIf(iプランまたは実績 = en.プランまたは実績.予定, .予定_サービスした最初の日付, .実績_サービスした最初の日付)))
                            End If


                            c請求_公費情報.Get公費対象判定リスト(i公費リスト, c最大回数_定義.strサービス種類, d確認_初適用日, b保険分以外)

                            Dim i As Integer
                            ' Only the first three fund entries map to the flags. An entry whose
                            ' 制度 converts to 10 has its flag cleared, so it does not steer uses
                            ' into a public-fund bucket.
                            For i = 0 To i公費リスト.Count - 1
                                If i > 2 Then Exit For
                                If fc.ToInt(i公費リスト(i).制度, False) = 10 Then
                                    b保険分以外(i) = False
                                End If
                            Next

                            '公費毎の回数をセットする
                            If b保険分以外(0) And Not b保険分以外(1) And Not b保険分以外(2) Then
                                ' Each flag combination maps to one bucket: fund 1 alone→1, fund 2
                                ' alone→2, fund 3 alone→3, 1+2→4, 1+3→5, 2+3→6, all three→7. With
                                ' no flag set, only index 0 grows. For example, if funds 1 and 3
                                ' apply, 3 uses go to 公費含む回数(5).
                                .公費含む回数(1) += i割り当て可能回数
                            ElseIf b保険分以外(0) And b保険分以外(1) And Not b保険分以外(2) Then
                                .公費含む回数(4) += i割り当て可能回数
                            ElseIf b保険分以外(0) And Not b保険分以外(1) And b保険分以外(2) Then
                                .公費含む回数(5) += i割り当て可能回数
                            ElseIf b保険分以外(0) And b保険分以外(1) And b保険分以外(2) Then
                                .公費含む回数(7) += i割り当て可能回数
                            ElseIf Not b保険分以外(0) And b保険分以外(1) And Not b保険分以外(2) Then
                                .公費含む回数(2) += i割り当て可能回数
                            ElseIf Not b保険分以外(0) And b保険分以外(1) And b保険分以外(2) Then
                                .公費含む回数(6) += i割り当て可能回数
                            ElseIf Not b保険分以外(0) And Not b保険分以外(1) And b保険分以外(2) Then
                                .公費含む回数(3) += i割り当て可能回数
                            End If
                        End If

                        ' vAdj算定単位 is set to 日割 on every pass for such rows, so a 日割 row is
                        ' processed only once, at iLoopcount 1, using the A099 count.
                        If vAdj算定単位 = en.スケジュール_算定単位.日割 Then Exit For       '日割り加算は、31日分処理後、ループを抜ける
                    Next
                    '公費なしの値をセットする
                    If iプランまたは実績 = en.プランまたは実績.予定 Then
                        ' The payer-independent total becomes the planned or the actual billed
                        ' count, depending on which side was computed.
                        .予定_請求回数 = .公費含む回数(0)
                    Else
                        .実績_請求回数 = .公費含む回数(0)
                    End If
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Writes 公費含むサービス単位数_金額 at the same index as each count left by calc請求回数.
    ''' </summary>
    Private Overloads Shared Sub calc請求_サービス単位数または金額(ByVal io提供票データ_リスト As List(Of cV4_請求_基本))
        Dim b保険分_公費分 As en.保険分と公費分

        '回数＊単位数、で計算
        '2015/06/19日　性能改善　for eachでループを回すとき、請求集計データリスト　を　io提供票データリスト　に変更
        For Each c請求集計データ As cV4_請求_基本 In io提供票データ_リスト
            With c請求集計データ
                If "6123" = c請求集計データ.サービスコード Then
                    c請求集計データ.サービスコード = c請求集計データ.サービスコード
                End If
                Dim iTemp算定単位 As Integer
                Dim b該当していない As Boolean
                ' Walks each bucket from 保険給付分 to 公費8. 公費8 and buckets with no count are not
                ' written, so whatever they held stays.
                For b保険分_公費分 = en.保険分と公費分.保険給付分 To en.保険分と公費分.公費8
                    If .公費含む回数(b保険分_公費分) > 0 AndAlso b保険分_公費分 <> en.保険分と公費分.公費8 Then
                        ' Welfare equipment is priced as a whole: the total bucket gets the full
                        ' discounted units, and a fund bucket whose count equals the total also
                        ' gets the full amount.
                        If .Is福祉用具 Then
                            If b保険分_公費分 = en.保険分と公費分.保険給付分 Then
                                .公費含むサービス単位数_金額(0) = .割引考慮後のサービス単位数
                            Else
                                If .公費含む回数(b保険分_公費分) <> .公費含む回数(0) Then
                                    ' A partial fund bucket is prorated using round-half-up units
                                    ' per use. For example, 1000 units over 3 uses gives Fix(0.5 +
                                    ' 333.33) = 333, and 333 × 2 fund uses = 666.
                                    .公費含むサービス単位数_金額(b保険分_公費分) = CInt(Fix(0.5 + .割引考慮後のサービス単位数 / .公費含む回数(0))) * .公費含む回数(b保険分_公費分)
                                Else
                                    .公費含むサービス単位数_金額(b保険分_公費分) = .割引考慮後のサービス単位数
                                End If
                            End If
                        ElseIf .Is加減算M_日割 Then
                            '.単位数＊回数
                            If 1 <> 0 Then
                                .公費含むサービス単位数_金額(b保険分_公費分) = .割引考慮後のサービス単位数 * .公費含む回数(b保険分_公費分)
                            Else
                                .公費含む回数(b保険分_公費分) = 0
                                .公費含むサービス単位数_金額(b保険分_公費分) = 0
                            End If
                        ' Per-use or per-day items, like 日割 add-ons, are units × bucket count; for
                        ' example, 250 units × 4 uses = 1000.
                        ElseIf .算定単位 = en.スケジュール_算定単位.一回または一日につき Then
                            .公費含むサービス単位数_金額(b保険分_公費分) = .割引考慮後のサービス単位数 * .公費含む回数(b保険分_公費分)
                        Else
                            If 1 <> 0 Then
                                ' Every other unit type, including monthly items, is also priced
                                ' as units × bucket count.
                                .公費含むサービス単位数_金額(b保険分_公費分) = .割引考慮後のサービス単位数 * .公費含む回数(b保険分_公費分)
                            Else
                                iTemp算定単位 = .算定単位
                                b該当していない = True
                                For Each c請求集計データ1つ As cV4_請求_基本 In io提供票データ_リスト
                                    If c請求集計データ1つ.Equals(c請求集計データ) Then
                                        Exit For
                                    Else
                                        If c請求集計データ1つ.strサービス種類 = c請求集計データ.strサービス種類 AndAlso c請求集計データ1つ.サービスコード = c請求集計データ.サービスコード Then
                                            iTemp算定単位 -= Math.Min(c請求集計データ1つ.公費含む回数(b保険分_公費分), iTemp算定単位)
                                        End If
                                    End If
                                Next
                                '　以下を追加、3月度、　－２しかないのに、ー７だ－まーを請求にながしてしまう
                                If 0 >= iTemp算定単位 Then b該当していない = False
                                If b該当していない Then
                                    '.公費含む回数(b保険分_公費分)、 iTemp算定単位 から請求可能回数の少ないほうとして、請求回数を決める
                                    .公費含む回数(b保険分_公費分) = Math.Min(.公費含む回数(b保険分_公費分), iTemp算定単位)
                                    .公費含むサービス単位数_金額(b保険分_公費分) = .割引考慮後のサービス単位数 * .公費含む回数(b保険分_公費分)
                                Else
                                    .公費含む回数(b保険分_公費分) = 0
                                    .公費含むサービス単位数_金額(b保険分_公費分) = 0
                                End If
                            End If
                        End If
                    End If
                Next
            End With
        Next
    End Sub

    ''' <summary>
    ''' Decides whether this row and iTargetInstance fall on the same summary line for the given
    ''' aggregation type. It only reads the target, and it returns False for 合計行_他事業所別 and any other
    ''' type not handled below.
    ''' </summary>
    Public Overridable Overloads Function Equals_別表(ByVal i別表_集計タイプ As en.別表_集計タイプ, ByRef iTargetInstance As cV4_請求_基本, Optional ByVal is提供票作成時に特地加算行を分離する As Boolean = True) As Boolean
        '       提供票は、　単位数が特地された単位と異なる場合、　２行に分かれていて、そのうち特地加算行は、２行目に表示される
        Dim b別表集計対象 As Boolean = False
        If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
            ' Detail grouping first needs equal office number, service type, service code and
            ' 30-day-schedule flag before the row kind is checked.
            If 事業所番号 = iTargetInstance.事業所番号 _
                AndAlso サービス種類 = iTargetInstance.サービス種類 _
                AndAlso サービスコード = iTargetInstance.サービスコード _
                AndAlso Is30日超スケジュール = iTargetInstance.Is30日超スケジュール Then
                ' Welfare-equipment rows also need the same sequence number, unit price and
                ' product code, so different items under one service code stay on separate lines.
                If Is福祉用具 Then
                    If 福祉用具用_連番 = iTargetInstance.福祉用具用_連番 _
                        AndAlso 福祉用具用_単価 = iTargetInstance.福祉用具用_単価 _
                        AndAlso 福祉用具用_商品コード = iTargetInstance.福祉用具用_商品コード Then
                        b別表集計対象 = True
                    End If
                ElseIf Is保険外サービス Then
                    ' Non-insurance service rows are never grouped in detail mode, whatever their
                    ' 対象99_サービス単位 value.
                    b別表集計対象 = False
                    Dim i対象99_サービス単位 = fc.ToInt(対象99_サービス単位, False)
                    Select Case i対象99_サービス単位
                        Case en.サマリー_内訳_対象_その他サービス.その他保険外合計
                    End Select
                Else
                    b別表集計対象 = True
                End If
                '.is加減算M_短期系_30日超え、Newの段階で初期化作成ずみ
                If Is加減算M_短期系_30日超え <> iTargetInstance.Is加減算M_短期系_30日超え Then
                    b別表集計対象 = False
                End If
            End If
        ElseIf i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別 Or i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別 Then
            ' Total grouping needs only the same office number and service type.
            If 事業所番号 = iTargetInstance.事業所番号 AndAlso サービス種類 = iTargetInstance.サービス種類 Then
                '正確には、事業所ごとに、誰(某)が利用したか、が判断する
                If i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別 Then
                    ' Screen-display totals merge every such pair. Printed totals keep a 特地 or
                    ' 処遇改善 add-on row apart when separation is requested, which is the default.
                    b別表集計対象 = True
                Else
                    '.情報利用者2の情報記載のほうで、一段あけして出力するので、分離しない
                    If is提供票作成時に特地加算行を分離する AndAlso (Is特地加算行か介護職員処遇改善加算行 OrElse iTargetInstance.Is特地加算行か介護職員処遇改善加算行) Then
                        'Do nothing
                    Else
                        b別表集計対象 = True
                    End If
                End If
                '.is加減算M_短期系_30日超え、Newの段階で初期化作成ずみ
                If Is加減算M_短期系_30日超え <> iTargetInstance.Is加減算M_短期系_30日超え Then
                    b別表集計対象 = False
                End If
            End If
        ElseIf i別表_集計タイプ = en.別表_集計タイプ.合計行_他事業所別 Then
        End If

        Return b別表集計対象
    End Function

End Class
