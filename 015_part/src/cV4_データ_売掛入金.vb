' Builds the print pages of a twelve-month receivables report: one page per resident in the
' listing, only the matching resident for 指定利用者, or a single page of office-wide monthly totals
' for 全事業所. The public entry point clears m印刷処理.PrintDataListOfList and calls print年額レポート, which
' first collects each resident's records for the twelve months from the start month. It adds
' placeholder records flagged Is新規作成 through Insertデータが存在しないときだけ and sorts each month's billed and
' collected amounts into five payment-method columns. For 全事業所 those lists are summed month by
' month and replaced by one list of totals. Each remaining list then gets a thirteenth total
' record and is laid out as a grid of c印刷_Cell objects, each placed by copying a neighbour, and
' each finished grid is appended to PrintDataListOfList as one page.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.mdl_印刷処理
Imports FCLib.mdl_文字処理
Imports FCLib.fc.d帳票

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

#Region "年額レポート印刷"

    ''' <summary>The yearly report (the office's total, every resident or one) of the twelve months from i開始年月, as pages to preview.</summary>
    Public Shared Sub PrintMain売掛入金管理年額レポート_印刷処理(i印刷タイプ As en年額レポート_印刷タイプ, iリスト As List(Of cV4_データ_売掛入金), i全利用者_一覧リスト As List(Of c一覧表示_データクラス), i開始年月 As DateTime, iFK_利用者 As String)
        ' A fresh outer list on each call keeps pages from an earlier report out of this one;
        ' print年額レポート only appends to it.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        print年額レポート(i印刷タイプ, iリスト, i全利用者_一覧リスト, i開始年月, iFK_利用者)
    End Sub

    ''' <summary>
    ''' Three passes share the lists built here: collect and classify twelve months per resident,
    ''' optionally fold them into office totals, then lay out one page per remaining list. The
    ''' months run from i開始年月_YYYYMMDD, stepped with 翌月または前月(…, 1). Every later stage reads a
    ''' per-resident list by position, with 0–11 as the months and 12 as the total row.
    ''' </summary>
    Private Shared Sub print年額レポート( _
                            ByVal i年次レポート_印刷タイプ As cV4_データ_売掛入金.en年額レポート_印刷タイプ _
                            , ByVal i全利用者_売掛入金データリスト As List(Of cV4_データ_売掛入金) _
                            , ByVal i全利用者_一覧リスト As List(Of c一覧表示_データクラス) _
                            , ByVal i開始年月_YYYYMMDD As DateTime _
                            , ByVal iFK_利用者 As String _
                            )

        '************************************************************************************************
        '利用者:
        '  利用者Key
        '売掛入金管理_データ_リスト
        '開始年月が指定されたものとする
        '************************************************************************************************

        Dim lデータ As cV4_データ_売掛入金 = Nothing

        Dim l売掛入金データリスト(12) As List(Of cV4_データ_売掛入金)

        '利用者(全)のデータを年月ごとに集める
        Dim l一年間の入金データリスト_全利用者分 As New List(Of List(Of cV4_データ_売掛入金))

        '月の連続性を保ったまま
        'データを一列に並べるために
        '一月から十二月までの順番で
        'データを作成する

        Dim l入金予定_利用者１年間_データリスト As List(Of cV4_データ_売掛入金)
        ' Receives the resident's records in month order, so position 0 is the start month and
        ' position 11 the last month.
        Dim l一年間の入金データリスト_利用者個別分 As List(Of cV4_データ_売掛入金)

        Dim l年月度 As DateTime

        ' Each listing entry that passes the filter yields one per-resident list. For 指定利用者 only
        ' entries with a matching FK_利用者 produce a list, so that report normally prints a single
        ' page.
        For Each l一覧 As c一覧表示_データクラス In i全利用者_一覧リスト

            '指定された利用者だけに限定
            If i年次レポート_印刷タイプ = cV4_データ_売掛入金.en年額レポート_印刷タイプ.指定利用者 _
            AndAlso l一覧.売掛入金管理_データ.FK_利用者 <> iFK_利用者 _
            Then

                'NOP

            Else

                '利用者の全ての入金データ
                l入金予定_利用者１年間_データリスト = 施設版.cV4_データ_売掛入金.Get利用者指定_売掛入金データ_リスト( _
                                                        i全利用者_売掛入金データリスト, l一覧.利用者キャッシュデータ.PK_Key _
                                                        )

                l一年間の入金データリスト_利用者個別分 = New List(Of cV4_データ_売掛入金)

                '*****************************************************************
                '1. 1月から12月までのデータを作成する
                '*****************************************************************
                l年月度 = i開始年月_YYYYMMDD

                ' Step 1 visits the twelve months from the start month. For example, an April
                ' start gives April through March of the following year.
                For li As Integer = 0 To 12 - 1

                    ' Each placeholder carries the resident, the month, DateTime.MinValue and zero
                    ' amounts, and is flagged Is新規作成. The drawing pass prints blank amounts for
                    ' records with that flag.
                    lデータ = New cV4_データ_売掛入金()
                    ' The month is stored as a 西暦YM_Int integer, the same form that step 2
                    ' compares against 対象年月.
                    lデータ.Set初期設定(l一覧.利用者キャッシュデータ, "", "", fc.d日付関係.西暦YM_Int(l年月度), DateTime.MinValue, 0, 0, 0)
                    lデータ.Is新規作成 = True

                    Insertデータが存在しないときだけ(l入金予定_利用者１年間_データリスト, lデータ)

                    l年月度 = fc.d日付関係.翌月または前月(l年月度, 1)
                Next

                '繰越し分の計算
                Calc利用者指定_前月_次月繰越分と保留分(l入金予定_利用者１年間_データリスト, l一覧.利用者キャッシュデータ.PK_Key, Nothing)

                '*****************************************************************
                '2. 月の順番にデータを並べる
                '*****************************************************************
                l年月度 = i開始年月_YYYYMMDD

                ' Step 2 runs after Calc利用者指定_前月_次月繰越分と保留分 has processed the resident's complete
                ' list. It reads records by month rather than in list order.
                For li As Integer = 0 To 12 - 1

                    Dim l見つかった As Boolean = False

                    ' This is a linear search for the record whose 対象年月 equals the month's
                    ' integer. Only the first match is taken (Exit For), so any second record for
                    ' the same month is not printed.
                    For Each lV4_売掛入金データ As cV4_データ_売掛入金 In l入金予定_利用者１年間_データリスト
                        If lV4_売掛入金データ.対象年月 = fc.d日付関係.西暦YM_Int(l年月度) Then

                            ' The cached resident details supply the registered payment-method
                            ' string that decides the planned-amount column. Just above the
                            ' planned columns, the printed 【合計】 figure is also copied from
                            ' _p当月請求金額_共通部分.
                            Dim l利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(lV4_売掛入金データ.FK_利用者)

                            '請求金額
                            lV4_売掛入金データ._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額 = lV4_売掛入金データ._p当月請求金額_共通部分

                            '一覧表用

                            lV4_売掛入金データ._p印刷集計用_現金集金_回収済み金額_予定 = Int32.MinValue
                            ' All five planned columns start at Int32.MinValue, so at most one of
                            ' them receives this month's 合計_当月請求金額. The page builder skips the
                            ' others when summing and tests them with isNullInt before printing.
                            lV4_売掛入金データ._p印刷集計用_口座振込_回収済み金額_予定 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_自動引落_回収済み金額_予定 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_その他_回収済み金額_予定 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_予定 = Int32.MinValue

                            '予定額

                            If InStr(l利用者情報.支払方法, "集金") > 0 Then
                                ' The string is tested by substring in the order 集金, 振込, 引落, 他,
                                ' and the first match wins. A string containing both 振込 and 引落
                                ' counts as 振込. A non-empty string that matches none of the four
                                ' leaves every planned column at Int32.MinValue.
                                lV4_売掛入金データ._p印刷集計用_現金集金_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額

                            ElseIf InStr(l利用者情報.支払方法, "振込") > 0 Then
                                lV4_売掛入金データ._p印刷集計用_口座振込_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額

                            ElseIf InStr(l利用者情報.支払方法, "引落") > 0 Then
                                ' Direct debit counts as 自動引落 only if the resident has a 支払い方法
                                ' entry for this record's month, or if 引落し必須項目チェックなし is set.
                                ' Otherwise the planned amount goes to 無指定.
                                If l利用者情報._p支払い方法(lV4_売掛入金データ.対象年月) <> "" _
                                OrElse l利用者情報.引落し必須項目チェックなし = True _
                                Then
                                    lV4_売掛入金データ._p印刷集計用_自動引落_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額
                                Else
                                    lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額
                                End If

                            ElseIf InStr(l利用者情報.支払方法, "他") > 0 Then
                                lV4_売掛入金データ._p印刷集計用_その他_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額

                            ElseIf "" = l利用者情報.支払方法 Then
                                lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_予定 = lV4_売掛入金データ.合計_当月請求金額

                            End If

                            '実績額
                            lV4_売掛入金データ._p印刷集計用_現金集金_回収済み金額_実績 = Int32.MinValue
                            ' Actual amounts are classified separately from planned ones. They use
                            ' the record's own _p支払い方法 enum and 合計_回収済み金額, so a month can be
                            ' planned under one method and collected under another.
                            lV4_売掛入金データ._p印刷集計用_口座振込_回収済み金額_実績 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_自動引落_回収済み金額_実績 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_その他_回収済み金額_実績 = Int32.MinValue
                            lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_実績 = Int32.MinValue

                            If lV4_売掛入金データ._p支払い方法 = en支払い方法.現金集金 Then
                                lV4_売掛入金データ._p印刷集計用_現金集金_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額

                            ElseIf lV4_売掛入金データ._p支払い方法 = en支払い方法.指定口座振込 Then
                                lV4_売掛入金データ._p印刷集計用_口座振込_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額

                            ElseIf lV4_売掛入金データ._p支払い方法 = en支払い方法.口座自動引落 Then
                                ' The debit check is the same one used for the plan, so an
                                ' incomplete debit setup also moves collected amounts into 無指定.
                                If l利用者情報._p支払い方法(lV4_売掛入金データ.対象年月) <> "" _
                                OrElse l利用者情報.引落し必須項目チェックなし = True _
                                Then
                                    lV4_売掛入金データ._p印刷集計用_自動引落_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額
                                Else
                                    lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額
                                End If

                            ElseIf lV4_売掛入金データ._p支払い方法 = en支払い方法.その他 Then
                                lV4_売掛入金データ._p印刷集計用_その他_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額

                            Else
                                '支払い方法が定められていない、空欄の場合の集計項目
                                lV4_売掛入金データ._p印刷集計用_無指定_回収済み金額_実績 = lV4_売掛入金データ.合計_回収済み金額
                            End If

                            ' Only matched records reach this list. The page builder indexes
                            ' positions 0–11 (and 11 directly), so every month needs a match here
                            ' to keep months aligned with positions.
                            l一年間の入金データリスト_利用者個別分.Add(lV4_売掛入金データ)
                            l見つかった = True
                            Exit For
                        End If
                    Next

                    l年月度 = fc.d日付関係.翌月または前月(l年月度, 1)

                Next '月

                '利用者ごとの一年間のデータリスト
                l一年間の入金データリスト_全利用者分.Add(l一年間の入金データリスト_利用者個別分)

            End If

        Next


        ' For 全事業所, the per-resident lists are folded into twelve monthly totals and then
        ' discarded, so the page loop draws the whole office on one page.
        If i年次レポート_印刷タイプ = cV4_データ_売掛入金.en年額レポート_印刷タイプ.全事業所 Then

            Dim l各月の合計額リスト As New List(Of cV4_データ_売掛入金)

            ' データを作成する
            For li As Integer = 0 To 12 - 1

                Dim lデータ2 As New cV4_データ_売掛入金
                lデータ2.氏名 = ControlChars.Tab & "合計"
                ' There is one accumulator record per month position, and index li lines up with
                ' each resident's month positions.
                l各月の合計額リスト.Add(New cV4_データ_売掛入金())

            Next

            For Each l1利用者の一年間の入金データリスト As List(Of cV4_データ_売掛入金) In l一年間の入金データリスト_全利用者分

                ' Resident details are looked up once per list from its first record, so each list
                ' must be non-empty. Every month of that resident is classified under the same
                ' registered payment method.
                Dim l利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(l1利用者の一年間の入金データリスト(0).FK_利用者)

                '合計を累積していく

                For li As Integer = 0 To 12 - 1

                    Dim l1月分のデータ As cV4_データ_売掛入金 = l1利用者の一年間の入金データリスト(li)
                    Dim l1月分の合計額 As cV4_データ_売掛入金 = l各月の合計額リスト(li)

                    l1月分の合計額.合計_回収済み金額 += l1月分のデータ.合計_回収済み金額
                    l1月分の合計額.合計_次月繰越し分 += l1月分のデータ.合計_次月繰越し分
                    l1月分の合計額.合計_前月繰越し分 += l1月分のデータ.合計_前月繰越し分
                    l1月分の合計額.合計_当月のみ未回収分 += l1月分のデータ.合計_当月のみ未回収分
                    ' These are plain sums across residents. For example, three residents billed
                    ' 10,000, 12,000 and 0 in the first month give 22,000 at total position 0.
                    l1月分の合計額.合計_当月請求金額 += l1月分のデータ.合計_当月請求金額
                    l1月分の合計額.当月請求金額_保険内 += l1月分のデータ.当月請求金額_保険内
                    l1月分の合計額.当月請求金額_保険外 += l1月分のデータ.当月請求金額_保険外
                    l1月分の合計額.当月調整金額1 += l1月分のデータ.当月調整金額1
                    l1月分の合計額.当月時点_未収分累計 += l1月分のデータ.当月時点_未収分累計

                    l1月分の合計額._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額 += l1月分のデータ._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額

                    '一覧表用

                    '集金予定額
                    If InStr(l利用者情報.支払方法, "集金") > 0 Then
                        ' These branches mirror step 2's tests on the same string, so each
                        ' resident's planned amount is read from the column it was written to.
                        l1月分の合計額._p印刷集計用_現金集金_回収済み金額_予定 += l1月分のデータ._p印刷集計用_現金集金_回収済み金額_予定

                        '通帳振込予定額
                    ElseIf InStr(l利用者情報.支払方法, "振込") > 0 Then
                        l1月分の合計額._p印刷集計用_口座振込_回収済み金額_予定 += l1月分のデータ._p印刷集計用_口座振込_回収済み金額_予定

                        '自動引落し予定額
                    ElseIf InStr(l利用者情報.支払方法, "引落") > 0 Then
                        If l利用者情報._p支払い方法(l1月分のデータ.対象年月) <> "" _
                        OrElse l利用者情報.引落し必須項目チェックなし = True Then
                            ' Only the debit column passes both the running total and the
                            ' resident's value through Null2Int before adding.
                            l1月分の合計額._p印刷集計用_自動引落_回収済み金額_予定 = Null2Int(l1月分の合計額._p印刷集計用_自動引落_回収済み金額_予定)
                            l1月分の合計額._p印刷集計用_自動引落_回収済み金額_予定 += Null2Int(l1月分のデータ._p印刷集計用_自動引落_回収済み金額_予定)
                            '引落し指定でありながら必須項目がない場合
                        Else
                            l1月分の合計額._p印刷集計用_無指定_回収済み金額_予定 = l1月分の合計額._p印刷集計用_無指定_回収済み金額_予定 + l1月分のデータ._p印刷集計用_無指定_回収済み金額_予定
                        End If

                        '他予定額
                    ElseIf InStr(l利用者情報.支払方法, "他") > 0 Then
                        l1月分の合計額._p印刷集計用_その他_回収済み金額_予定 = l1月分の合計額._p印刷集計用_その他_回収済み金額_予定 + l1月分のデータ._p印刷集計用_その他_回収済み金額_予定

                    Else
                        l1月分の合計額._p印刷集計用_無指定_回収済み金額_予定 = l1月分の合計額._p印刷集計用_無指定_回収済み金額_予定 + l1月分のデータ._p印刷集計用_無指定_回収済み金額_予定

                    End If

                    '集金回収分
                    If l1月分のデータ._p支払い方法 = en支払い方法.現金集金 Then

                        ' Actual totals are grouped by each month record's own _p支払い方法, matching
                        ' how step 2 filled the 実績 columns.
                        l1月分の合計額._p印刷集計用_現金集金_回収済み金額_実績 = _
                            l1月分の合計額._p印刷集計用_現金集金_回収済み金額_実績 + l1月分のデータ._p印刷集計用_現金集金_回収済み金額_実績

                        '通帳振込回収分
                    ElseIf l1月分のデータ._p支払い方法 = en支払い方法.指定口座振込 Then
                        l1月分の合計額._p印刷集計用_口座振込_回収済み金額_実績 = _
                           l1月分の合計額._p印刷集計用_口座振込_回収済み金額_実績 + l1月分のデータ._p印刷集計用_口座振込_回収済み金額_実績

                        '自動引落し回収分
                    ElseIf l1月分のデータ._p支払い方法 = en支払い方法.口座自動引落 Then
                        If l利用者情報._p支払い方法(l1月分のデータ.対象年月) <> "" _
                        OrElse l利用者情報.引落し必須項目チェックなし = True Then
                            l1月分の合計額._p印刷集計用_自動引落_回収済み金額_実績 = Null2Int(l1月分の合計額._p印刷集計用_自動引落_回収済み金額_実績)
                            l1月分の合計額._p印刷集計用_自動引落_回収済み金額_実績 = _
                                l1月分の合計額._p印刷集計用_自動引落_回収済み金額_実績 + Null2Int(l1月分のデータ._p印刷集計用_自動引落_回収済み金額_実績)
                            '引落し指定でありながら必須項目がない場合
                        Else
                            l1月分の合計額._p印刷集計用_無指定_回収済み金額_実績 = l1月分の合計額._p印刷集計用_無指定_回収済み金額_実績 + l1月分のデータ._p印刷集計用_無指定_回収済み金額_実績
                        End If

                        '他回収分
                    ElseIf l1月分のデータ._p支払い方法 = en支払い方法.その他 Then
                        l1月分の合計額._p印刷集計用_その他_回収済み金額_実績 = _
                            l1月分の合計額._p印刷集計用_その他_回収済み金額_実績 + l1月分のデータ._p印刷集計用_その他_回収済み金額_実績

                    Else
                        l1月分の合計額._p印刷集計用_無指定_回収済み金額_実績 = l1月分の合計額._p印刷集計用_無指定_回収済み金額_実績 + l1月分のデータ._p印刷集計用_無指定_回収済み金額_実績

                    End If

                Next

            Next

            ' The resident lists are replaced by the single totals list, so the loop below runs
            ' once and no resident name is printed.
            l一年間の入金データリスト_全利用者分.Clear()
            l一年間の入金データリスト_全利用者分.Add(l各月の合計額リスト)

        End If


        '共通項目の設定

        Dim l印刷_CVSデータ As New c印刷_Cell
        ' Light grey fill for the band drawn across the page above the header grid.
        Dim l枠色 As Color = Color.FromArgb(&HD4, &HD4, &HD4)
        ' Full page width in layout units. The first header row adds up to it: No. 70 + 売り上げ 900 +
        ' 集金状況 820 = 1790.
        Dim l横幅 As Int32 = 1790
        ' Height of one grid row. A month block is l基準行数 rows tall, i.e. 38 × 5 = 190.
        Dim l縦幅 As Int32 = 38
        Dim lセル間隔 As Int32 = 6
        ' Five rows per month block, one for each payment method listed in the 回収区分 column: 集金,
        ' 振込, 引落, 他 and 無指定.
        Dim l基準行数 As Int32 = 5

        Dim l利用者_通番 As Int32 = 0
        Dim l利用者数 As Int32 = l一年間の入金データリスト_全利用者分.Count

        Dim l印刷実行日 As DateTime = fc.d日付関係.当日(False)

        ' Slightly lighter grey, used as the background of the total row only.
        Dim l合計背景色 As Color = Color.FromArgb(&HE6, &HE6, &HE6)

        'データを利用者ごとに取り出す

        For Each l1利用者の一年間の入金データリスト As List(Of cV4_データ_売掛入金) In l一年間の入金データリスト_全利用者分

            l利用者_通番 += 1

            Dim l左余白 As Int32 = 10

            ' This is the vertical cursor for the page head. The title goes at 70. After the −20
            ' and +50 adjustments below, the grey band sits at 130 and the first header row at
            ' 180.
            Dim l現在行Top As Int32 = 100

            ' Collects every cell of this page, and is appended to PrintDataListOfList as one page
            ' at the end of the iteration.
            Dim l印刷セルリスト As New List(Of c印刷_Cell)

            ' The report title is centred across the full width, 30 units above the cursor.
            l印刷_CVSデータ = New c印刷_Cell(l印刷セルリスト, 0, l現在行Top - 30, l横幅, 0, Color.White, "売掛入金管理年額レポート", en.印刷_枠指定.印刷_枠指定_なし)
            With l印刷_CVSデータ
                .FontSet(13, "ＭＳ ゴシック", True)
                .TextAlignH = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_中央
                .TextAlignV = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_真中

            End With

            ' The print date is copied in place from the title and moved 480 units in from the
            ' right edge, to left 1310.
            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
            With l印刷_CVSデータ
                .left = l横幅 - 480
                .width = 0
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False

                ' Today's date is re-read when the stored date is a null date.
                If IsNullDate(l印刷実行日) Then l印刷実行日 = fc.d日付関係.当日(False)
                .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(l印刷実行日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_左
                .TextAlignV = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_真中
                .NoFrame = True

            End With

            ' Keeps the date cell so the period line can be copied relative to it, even after the
            ' name cell has been added.
            Dim l共通項目 As c印刷_Cell = l印刷_CVSデータ

            '利用者個人という前提の
            If i年次レポート_印刷タイプ <> cV4_データ_売掛入金.en年額レポート_印刷タイプ.全事業所 Then

                ' Resident pages add the name at the left margin on the date line; it is passed
                ' through Mid_半角文字数指定 with 20 and suffixed with 様. The office-total page has no
                ' name.
                l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
                With l印刷_CVSデータ
                    .FontSet(12, "ＭＳ ゴシック", False)

                    .left = l左余白

                    .TextAlignV = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_真中
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(l1利用者の一年間の入金データリスト(0).氏名, 20, False) & " 様"
                End With

            End If

            l印刷_CVSデータ = l共通項目
            l現在行Top -= 20

            Dim l背景幅 As Int32 = l横幅

            ' The period runs from the start month to the start month plus 11. For example, an
            ' April start ends at March of the next year.
            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
            With l印刷_CVSデータ
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False

                .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(i開始年月_YYYYMMDD) & " ～ " _
                    & fc.d日付関係.__和暦YM_MyDate内部用(fc.d日付関係.翌月または前月(i開始年月_YYYYMMDD, 11)) & "(1年間)"

                ' Removes a zero that directly follows 年 in either date, so a zero-padded month
                ' such as 04 prints as 4.
                .Text1 = Replace(.Text1, "年0", "年")

                .TextAlignH = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_左
                .TextAlignV = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_真中
                .NoFrame = True
                .top += 50
                .left = l左余白

                .width = 0

            End With

            l現在行Top += 50

            ' A grey band, 30 high, spans the page at the cursor (130). It is built with the
            ' parameterless constructor, so it is added to the list by hand.
            l印刷_CVSデータ = New c印刷_Cell()
            l印刷セルリスト.Add(l印刷_CVSデータ)
            With l印刷_CVSデータ
                .NoFrame = True
                .BackColor = l枠色
                .left = l左余白

                .top = l現在行Top
                .height = 30
                .width = l背景幅

            End With

            '各項目幅の設定

            Dim lNo幅 As Int32 = 70

            ' Standard column width. The amount columns and the 当月回収金額 sub-columns are all derived
            ' from it.
            Dim l予定_実績幅 As Int32 = 180

            Dim l保険外分幅 As Int32 = l予定_実績幅
            Dim l当月回収分幅 As Int32 = l予定_実績幅
            Dim l当月未収分幅 As Int32 = l予定_実績幅

            '合計欄の特殊項目用の幅
            Dim l合計欄No幅 As Int32 = lNo幅
            Dim l合計幅 As Int32 = l予定_実績幅
            Dim l特殊項目幅 As Int32 = l予定_実績幅

            '状態 幅
            Dim l状態幅 As Int32 = l予定_実績幅

            ' The 回収区分 label column is narrower than the amount columns.
            Dim l回収区分_幅 As Int32 = 100

            'セルの高さ
            Dim l上部ラインセルの高さ As Int32 = l縦幅

            '*****************************************************************
            '1段目の項目 見出しの設定
            '*****************************************************************

            l印刷_CVSデータ = New c印刷_Cell(l印刷セルリスト, l左余白, l現在行Top + 50, lNo幅, l上部ラインセルの高さ, Color.White, "", en.印刷_枠指定.印刷_枠指定_あり)
            ' The first header row starts 50 below the band (top 180) with a blank, heavy-framed
            ' cell. That cell anchors the No. cell below it.
            With l印刷_CVSデータ
                .FrameBold = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_中央

            End With

            Dim lNVセル As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ
                ' 売り上げ spans the five sales columns 前月繰越分, 保険分, 保険外分, 調整分 and 【合計】: 5 × 180 = 900.
                .width = l予定_実績幅 * 5
                .Text1 = "売り上げ"

            End With

            Dim l請求分_Start As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ
                ' 集金状況 spans 回収区分 plus 予定, 実績, 未収分累計 and 次月繰越分: 4 × 180 + 100 = 820.
                .width = l予定_実績幅 * 4 + l回収区分_幅

                .Text1 = "集金状況"
            End With

            Dim l回収区分左端セル As c印刷_Cell = l印刷_CVSデータ

            ' At the second header level, No. spans two rows (76 high) beneath the blank first-row
            ' cell, and becomes the anchor for the month labels.
            l印刷_CVSデータ = lNVセル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)

            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2

                .width = lNo幅

                .Text1 = "No."

            End With

            lNVセル = l印刷_CVSデータ
            Dim l交付分左端セル As c印刷_Cell = Nothing
            Dim l回収分左端セル As c印刷_Cell = Nothing

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2

                .width = l予定_実績幅
                .FrameBold = 1

                .Text1 = "前月繰越分"

            End With

            Dim l繰越額_Start As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)

            ' 当月 is one row high and 360 wide, so 保険分 and 保険外分 fit beneath it side by side.
            With l印刷_CVSデータ

                .height = l上部ラインセルの高さ * 1
                .width = l予定_実績幅 * 2
                .FrameBold = 1
                .Text1 = "当月"

            End With

            Dim l回収分左端 As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l回収分左端.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)

            With l印刷_CVSデータ

                .width = l予定_実績幅
                .Text1 = "保険分"

            End With

            ' l交付分左端セル and l回収分左端セル hold the 保険分 and 保険外分 header cells. The month loop copies
            ' those columns downward from them.
            l交付分左端セル = l印刷_CVSデータ

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)

            With l印刷_CVSデータ

                .Text1 = "保険外分"

            End With

            l回収分左端セル = l印刷_CVSデータ

            ' 調整分 is placed to the right of the 当月 cell, so it starts after the 360-wide pair and
            ' spans both header rows.
            l印刷_CVSデータ = l回収分左端.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)

            With l印刷_CVSデータ

                .height = l上部ラインセルの高さ * 2
                .width = l予定_実績幅
                .Text1 = "調整分"

            End With

            Dim l請求金額欄 As c印刷_Cell = l印刷_CVSデータ

            ' This frame sits under the 売り上げ caption. The month loop copies it down, 190 high each
            ' month, to frame each month's sales columns.
            l印刷_CVSデータ = l請求分_Start.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2
            End With
            Dim l回収方法分左端 As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l請求金額欄.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ

                .Text1 = "【合計】"

            End With

            Dim l当月_請求金額 As c印刷_Cell = l印刷_CVSデータ

            ' The ※ marker is a frameless copy of the 【合計】 header, shifted down by CInt(38 × 1.2)
            ' = CInt(45.6) = 46. It pairs with the footnote about bracketed figures.
            l印刷_CVSデータ = l当月_請求金額.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
            With l印刷_CVSデータ
                .NoFrame = True
                .top += CInt(l上部ラインセルの高さ * 1.2)
                .height = l上部ラインセルの高さ

                .Text1 = "　※"
            End With

            ' The 回収区分 header sits right of 【合計】 as a 100-wide, two-row cell with its text on two
            ' lines.
            l印刷_CVSデータ = l当月_請求金額.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2
                .width = l回収区分_幅

                .Text1 = "回収"
                .Text2 = "区分"
            End With

            Dim l回収区分_左端 As c印刷_Cell = l印刷_CVSデータ

            ' 当月回収金額 starts under 集金状況 but is shifted right by the 回収区分 width, so it sits beside
            ' 回収区分 rather than over it.
            l印刷_CVSデータ = l回収区分左端セル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)

            With l印刷_CVSデータ
                .left += l回収区分_左端.width
                .height = l上部ラインセルの高さ * 1
                .width = l予定_実績幅 * 2
                .FrameBold = 1
                .Text1 = "当月回収金額"
            End With

            Dim l回収金額予実_左端_11行目 As c印刷_Cell = l印刷_CVSデータ

            ' The 予定 and 実績 header cells stay in l回収金額予定_11行目 and l回収金額実績_11行目. Those variables
            ' are never reassigned in the month loop.
            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
            With l印刷_CVSデータ
                .width = l予定_実績幅
                .Text1 = "予定"

            End With
            Dim l回収金額予定_11行目 As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)
            With l印刷_CVSデータ
                .Text1 = "実績"
            End With

            Dim l回収金額実績_11行目 As c印刷_Cell = l印刷_CVSデータ

            ' 未収分累計 and then 次月繰越分 follow to the right, each at full header height (76).
            l印刷_CVSデータ = l回収金額予実_左端_11行目.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)

            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2
                .width = l予定_実績幅
                .FrameBold = 1
                .Text1 = "未収分累計"
            End With

            Dim l未収分累計_左端_11行目 As c印刷_Cell = l印刷_CVSデータ

            l印刷_CVSデータ = l未収分累計_左端_11行目.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_右)

            With l印刷_CVSデータ
                .height = l上部ラインセルの高さ * 2
                .width = l予定_実績幅

                .Text1 = " 次月 "
                .Text2 = "繰越分"
            End With

            Dim l次月繰越額_左端_11行目 As c印刷_Cell = l印刷_CVSデータ

            ' This frame covers the amount columns right of 回収区分: 360 + 180 + 180 = 720 wide. It
            ' is copied down each month, and its final position places the footnote below the
            ' grid.
            l印刷_CVSデータ = l回収区分左端セル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)

            With l印刷_CVSデータ

                .left += l回収区分_幅
                .width = l回収金額予実_左端_11行目.width + l未収分累計_左端_11行目.width + l次月繰越額_左端_11行目.width
                .height = l次月繰越額_左端_11行目.height

            End With

            Dim l上部制御用セル As c印刷_Cell = l印刷_CVSデータ

            ' Thirteen rows are drawn, positions 0–12: twelve months plus the total at 12.
            Dim l参照行数 As Int32 = 12

            '合計行の設定

            l1利用者の一年間の入金データリスト.Add(New cV4_データ_売掛入金())

            ' A fresh record appended to this same list becomes position 12, and months 0–11 are
            ' summed into it. The bound Count − 1 − 1 stops before that new record.
            For li As Integer = 0 To l1利用者の一年間の入金データリスト.Count - 1 - 1

                lデータ = l1利用者の一年間の入金データリスト(l1利用者の一年間の入金データリスト.Count - 1)

                lデータ.合計_回収済み金額 = lデータ.合計_回収済み金額 + l1利用者の一年間の入金データリスト(li).合計_回収済み金額
                lデータ.合計_次月繰越し分 = lデータ.合計_次月繰越し分 + l1利用者の一年間の入金データリスト(li).合計_次月繰越し分
                lデータ.合計_前月繰越し分 = lデータ.合計_前月繰越し分 + l1利用者の一年間の入金データリスト(li).合計_前月繰越し分
                lデータ.合計_当月のみ未回収分 = lデータ.合計_当月のみ未回収分 + l1利用者の一年間の入金データリスト(li).合計_当月のみ未回収分
                lデータ.合計_当月請求金額 = lデータ.合計_当月請求金額 + l1利用者の一年間の入金データリスト(li).合計_当月請求金額

                lデータ.当月請求金額_保険内 = lデータ.当月請求金額_保険内 + l1利用者の一年間の入金データリスト(li).当月請求金額_保険内
                lデータ.当月請求金額_保険外 = lデータ.当月請求金額_保険外 + l1利用者の一年間の入金データリスト(li).当月請求金額_保険外

                lデータ.当月調整金額1 = lデータ.当月調整金額1 + l1利用者の一年間の入金データリスト(li).当月調整金額1

                lデータ._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額 = _
                    lデータ._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額 + _
                    l1利用者の一年間の入金データリスト(li)._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額

                ' --------------------------- 予定

                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_予定) Then
                    ' Each of the ten planned and actual columns is summed only over months that
                    ' isNullInt does not flag. The other amount columns above are summed
                    ' unconditionally.
                    lデータ._p印刷集計用_現金集金_回収済み金額_予定 = _
                        lデータ._p印刷集計用_現金集金_回収済み金額_予定 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_予定
                End If

                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_予定) Then
                    lデータ._p印刷集計用_口座振込_回収済み金額_予定 = _
                        lデータ._p印刷集計用_口座振込_回収済み金額_予定 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_予定
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_予定) Then
                    lデータ._p印刷集計用_自動引落_回収済み金額_予定 = _
                        lデータ._p印刷集計用_自動引落_回収済み金額_予定 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_予定
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_予定) Then
                    lデータ._p印刷集計用_その他_回収済み金額_予定 = _
                        lデータ._p印刷集計用_その他_回収済み金額_予定 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_予定
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_予定) Then
                    lデータ._p印刷集計用_無指定_回収済み金額_予定 = _
                        lデータ._p印刷集計用_無指定_回収済み金額_予定 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_予定
                End If

                ' --------------------------- 実績

                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_実績) Then
                    lデータ._p印刷集計用_現金集金_回収済み金額_実績 = _
                        lデータ._p印刷集計用_現金集金_回収済み金額_実績 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_実績
                End If

                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_実績) Then
                    lデータ._p印刷集計用_口座振込_回収済み金額_実績 = _
                        lデータ._p印刷集計用_口座振込_回収済み金額_実績 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_実績
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_実績) Then
                    lデータ._p印刷集計用_自動引落_回収済み金額_実績 = _
                        lデータ._p印刷集計用_自動引落_回収済み金額_実績 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_実績
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_実績) Then
                    lデータ._p印刷集計用_その他_回収済み金額_実績 = _
                        lデータ._p印刷集計用_その他_回収済み金額_実績 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_実績
                End If
                If Not isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_実績) Then
                    lデータ._p印刷集計用_無指定_回収済み金額_実績 = _
                        lデータ._p印刷集計用_無指定_回収済み金額_実績 + l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_実績
                End If

            Next

            '項目の描画をループ実行

            Dim l現在日付 As DateTime = i開始年月_YYYYMMDD

            '*****************************************************************
            '12か月分と合計行のループ
            '*****************************************************************
            For li As Integer = 0 To l参照行数

                ' Format string for edit数値. In .NET custom-format terms it groups thousands and
                ' keeps one digit, e.g. 1234567 prints as 1,234,567 and 0 as 0.
                Dim l書式 As String = "##,###,##0"

                Dim l背景色 As Color = Color.White
                ' Position 12 is the appended total record. It gets the grey background and its
                ' own blanking rules below.
                Dim l合計列かどうか As Boolean = (li = 12)
                ' Placeholder months print blank amounts, so a month without real data does not
                ' show a row of zeros.
                Dim l新規作成かどうか As Boolean = l1利用者の一年間の入金データリスト(li).Is新規作成

                Dim li表示する金額 As Int32 = 0

                '一ヶ月分の項目の描画を実行
                l印刷_CVSデータ = lNVセル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                ' Each block's label cell is copied down from the previous block's label, and
                ' lNVセル then advances. This chains the thirteen 190-high blocks one under another.
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数

                    If l合計列かどうか Then
                        .Text1 = "合計"
                        l背景色 = l合計背景色

                    Else
                        ' Shows the month number of the current date, e.g. a January date prints
                        ' as 1月.
                        .Text1 = fc.d日付関係.西暦M_Int(l現在日付) & "月"

                    End If
                    .BackColor = l背景色

                End With

                lNVセル = l印刷_CVSデータ

                l印刷_CVSデータ = l繰越額_Start.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数
                    .width = l予定_実績幅

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).合計_前月繰越し分

                    ' Carry-in is blank on the total row. On a placeholder month it is blank only
                    ' while it is 0, so a placeholder carrying a non-zero balance still shows it.
                    If l合計列かどうか OrElse (l新規作成かどうか AndAlso li表示する金額 = 0) Then
                        .Text1 = ""
                    Else
                        .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                    End If

                    .BackColor = l背景色
                End With

                l繰越額_Start = l印刷_CVSデータ

                ' On the total row, a copy flagged AttrLine is laid over the blank carry-in cell
                ' at the same position, with its height negated.
                If l合計列かどうか Then
                    l印刷_CVSデータ = l繰越額_Start.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
                    With l印刷_CVSデータ
                        .AttrLine = True
                        .height = -.height

                    End With
                End If

                l印刷_CVSデータ = l交付分左端セル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数
                    .width = l予定_実績幅

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).当月請求金額_保険内

                    ' 保険分, 保険外分 and 調整分 are blanked for placeholders whatever their amount, unlike
                    ' the carry columns, which blank only zeros.
                    If l新規作成かどうか Then
                        .Text1 = ""
                    Else
                        .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                    End If

                    .BackColor = l背景色

                End With

                l交付分左端セル = l印刷_CVSデータ

                l印刷_CVSデータ = l回収分左端セル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数
                    .width = l保険外分幅

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).当月請求金額_保険外

                    If l新規作成かどうか Then
                        .Text1 = ""
                    Else
                        .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                    End If

                    .BackColor = l背景色

                End With

                l回収分左端セル = l印刷_CVSデータ

                l印刷_CVSデータ = l請求金額欄.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).当月調整金額1

                    If l新規作成かどうか Then
                        .Text1 = ""
                    Else
                        .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                    End If

                    .BackColor = l背景色

                End With

                l請求金額欄 = l印刷_CVSデータ

                l印刷_CVSデータ = l当月_請求金額.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数
                    .BackColor = l背景色

                End With

                l当月_請求金額 = l印刷_CVSデータ

                ' This frameless overlay sits inside the 190-high 【合計】 block, moved 10 right and
                ' 76 (two rows) down and one row high. It shows the printed total right-aligned
                ' with a trailing space.
                l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
                With l印刷_CVSデータ
                    .NoFrame = True
                    .left += 10
                    .top += (l上部ラインセルの高さ * 2)

                    .height = l上部ラインセルの高さ
                    li表示する金額 = l1利用者の一年間の入金データリスト(li)._p合計_当月請求金額_印刷用_保険分_保険外分_調整金額
                    If l新規作成かどうか Then
                        .Text1 = ""
                    Else
                        .Text1 = edit数値(li表示する金額, 13, l書式, "", " ") & " "
                        .TextAlignH = en.印刷セル_テキスト印刷位置.en印刷セル_テキスト印刷位置_右
                    End If

                    .BackColor = l背景色

                End With

                ' Except on the total row, 合計_当月請求金額 appears in brackets half a row lower. The
                ' footnote says the bracketed figure includes the previous month's carry-over.
                If Not l合計列かどうか Then

                    l印刷_CVSデータ = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                    With l印刷_CVSデータ
                        .left += -10
                        .width += -10
                        .top += CInt(l上部ラインセルの高さ / 2)

                        If l新規作成かどうか Then
                            .Text1 = ""
                        Else
                            li表示する金額 = l1利用者の一年間の入金データリスト(li).合計_当月請求金額
                            If l合計列かどうか Then
                            Else
                                ' The amount is formatted to width 11, and RTrim removes trailing
                                ' padding before the brackets are added.
                                .Text1 = "(" & RTrim(Mid(edit数値(li表示する金額, 11, l書式, "", " "), 1)) & ")"
                            End If
                        End If

                        .BackColor = l背景色

                    End With

                End If

                ' Outer frame for this month's sales columns. It is chained downward like the
                ' other column anchors.
                l回収方法分左端 = l回収方法分左端.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l回収方法分左端
                    .height = l上部ラインセルの高さ * l基準行数
                End With

                Dim l文字_集金 As String = "集金"
                Dim l文字_振込 As String = "振込"
                Dim l文字_引落 As String = "引落"
                Dim l文字_他 As String = "他"
                Dim l文字_指定なし As String = "無指定"

                Dim l利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(l1利用者の一年間の入金データリスト(li).FK_利用者)
                ' A planned or actual amount becomes "-" when isNullInt flags it. After step 2,
                ' that usually leaves one method per month showing a number in each of 予定 and 実績.
                Dim l集金予定額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_予定), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_予定, 12, l書式, "", " "))
                Dim l集金実績額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_実績), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_現金集金_回収済み金額_実績, 12, l書式, "", " "))

                Dim l振込予定額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_予定), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_予定, 12, l書式, "", " "))
                Dim l振込実績額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_実績), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_口座振込_回収済み金額_実績, 12, l書式, "", " "))

                Dim l引落予定額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_予定), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_予定, 12, l書式, "", " "))
                Dim l引落実績額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_実績), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_自動引落_回収済み金額_実績, 12, l書式, "", " "))

                Dim l他予定額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_予定), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_予定, 12, l書式, "", " "))
                Dim l他実績額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_実績), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_その他_回収済み金額_実績, 12, l書式, "", " "))

                Dim l指定なし予定額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_予定), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_予定, 12, l書式, "", " "))
                Dim l指定なし実績額 As String = IIf(isNullInt(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_実績), "-", edit数値(l1利用者の一年間の入金データリスト(li)._p印刷集計用_無指定_回収済み金額_実績, 12, l書式, "", " "))

                '入金方法を表示する
                Dim l入金方法リスト()() As String = { _
                   New String() {l文字_集金, l集金予定額, l集金実績額}, _
                   New String() {l文字_振込, l振込予定額, l振込実績額}, _
                   New String() {l文字_引落, l引落予定額, l引落実績額}, _
                   New String() {l文字_他, l他予定額, l他実績額}, _
                   New String() {l文字_指定なし, l指定なし予定額, l指定なし実績額}}

                ' Column anchors for the label, 予定 and 実績. The array entries advance as cells are
                ' placed, so each method row lands under the previous one.
                Dim l入金方法項目左端セルリスト() As c印刷_Cell = { _
                                                              l回収区分_左端, _
                                                              l回収金額予定_11行目, _
                                                              l回収金額実績_11行目 _
                                                              }

                ' Five method rows × three columns are placed for each month.
                For li入金方法 As Int32 = 0 To l入金方法リスト.Length - 1

                    For li入金方法項目 As Int32 = 0 To l入金方法リスト(li入金方法).Length - 1

                        l印刷_CVSデータ = l入金方法項目左端セルリスト(li入金方法項目).CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                        With l印刷_CVSデータ
                            ' The 予定 and 実績 anchors are the header cells again on every month,
                            ' because those variables never advance. The first method row is
                            ' therefore moved to the top of the current 【合計】 block, which also
                            ' aligns the label column with it.
                            If li入金方法 = 0 Then
                                .top = l当月_請求金額.top
                            End If

                            .height = l上部ラインセルの高さ
                            .FrameBold = 1

                            ' Amounts are blanked for placeholder months, and the 予定 column is
                            ' also blanked on the total row. Method labels always print.
                            If li入金方法項目 > 0 _
                            AndAlso (l新規作成かどうか = True OrElse (li入金方法項目 = 1 AndAlso l合計列かどうか = True)) Then

                                .Text1 = ""
                                If li入金方法項目 = 1 Then
                                    If l合計列かどうか Then
                                        ' Each blank 予定 cell on the total row gets an AttrLine
                                        ' overlay with negated height, like the carry-in cell.
                                        Dim l区切り線セル As c印刷_Cell = l印刷_CVSデータ.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_無し)
                                        With l区切り線セル
                                            .AttrLine = True
                                            .height = -.height
                                        End With
                                    End If
                                End If
                            Else
                                .Text1 = l入金方法リスト(li入金方法)(li入金方法項目)

                            End If

                            .BackColor = l背景色
                            l入金方法項目左端セルリスト(li入金方法項目) = l印刷_CVSデータ

                        End With

                    Next

                Next

                ' Heavy frame around this month's five-row 回収区分 column. It is also the anchor the
                ' next month's label column copies down from.
                l回収区分_左端 = l回収区分_左端.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l回収区分_左端

                    .FrameBold = 8
                    .height = l上部ラインセルの高さ * l基準行数

                End With

                l印刷_CVSデータ = l未収分累計_左端_11行目.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ
                    .height = l上部ラインセルの高さ * l基準行数
                    .width = l予定_実績幅

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).当月時点_未収分累計

                    ' The total row shows position 11's 未収分累計, the last month's figure, not the
                    ' value summed into position 12.
                    If l合計列かどうか Then
                        .Text1 = edit数値(l1利用者の一年間の入金データリスト(11).当月時点_未収分累計, 12, l書式, "", " ")
                    Else
                        If l新規作成かどうか AndAlso li表示する金額 = 0 Then
                            .Text1 = ""
                        Else
                            .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                        End If

                    End If

                    .BackColor = l背景色

                End With

                l未収分累計_左端_11行目 = l印刷_CVSデータ

                l印刷_CVSデータ = l次月繰越額_左端_11行目.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l印刷_CVSデータ

                    .height = l上部ラインセルの高さ * l基準行数

                    li表示する金額 = l1利用者の一年間の入金データリスト(li).合計_次月繰越し分
                    ' Likewise, the total row shows the last month's 次月繰越分 rather than the
                    ' twelve-month sum.
                    If l合計列かどうか Then
                        .Text1 = edit数値(l1利用者の一年間の入金データリスト(11).合計_次月繰越し分, 12, l書式, "", " ")
                    Else

                        If l新規作成かどうか AndAlso li表示する金額 = 0 Then
                            .Text1 = ""
                        Else
                            .Text1 = edit数値(li表示する金額, 12, l書式, "", " ")
                        End If
                    End If

                    .BackColor = l背景色

                End With

                l次月繰越額_左端_11行目 = l印刷_CVSデータ

                ' Tracks the bottom of the grid. After the loop, its top plus height gives where
                ' the footnote goes.
                l上部制御用セル = l上部制御用セル.CellCopy(l印刷セルリスト, en.印刷セル_コピー方向.en印刷セル_コピー方向_下)
                With l上部制御用セル
                    .height = l上部ラインセルの高さ * l基準行数

                End With

                '日付を加算
                l現在日付 = fc.d日付関係.翌月または前月(l現在日付, 1)
            Next

            ' The footnote is placed 10 below the last block, the total row, and explains the
            ' bracketed figures.
            l印刷_CVSデータ = New c印刷_Cell(l印刷セルリスト, l左余白, l上部制御用セル.top + l上部制御用セル.height + 10, 1, 40, Color.White, "※ （）内は前月繰越分も含む", en.印刷_枠指定.印刷_枠指定_なし)
            ' The finished cell list becomes one page.
            m印刷処理.PrintDataListOfList.Add(l印刷セルリスト)
        Next

    End Sub

#End Region

End Class
