' Builds the print page data for a month's service usage and provision slips and their annex
' tables, as lists of positioned c印刷_Cell objects appended to m印刷処理.PrintDataListOfList.
' Exec利用提供票_別表印刷 reads and filters the month records using the shared batch options. For each kept
' user it builds the billing data and calls 個別_オプション指定による印刷処理, which picks the pages to emit from
' the PropRes dialog flags. Each page builder first calls make利用票データ, which clones the data into
' m請求計算情報; the Notify合計行作成完了 handler on that clone fills the annex rows and totals and reads
' m処理対象_事業所番号, so that field is set before each rebuild. When printing by office, each page's
' first-cell prefix becomes the sort key for the final page order.
Imports FCLib

Public Class c印刷_利用提供票_別表

    ''' <summary>
    ''' Working copy that every page builder reads. make利用票データ replaces it with a clone of the
    ''' caller's data on each call. Because it is declared WithEvents, the Notify合計行作成完了 handler
    ''' below runs for whichever clone is current.
    ''' </summary>
    Private WithEvents m請求計算情報 As c請求_利用者情報
    ''' <summary>
    ''' Annex rows, both detail and total rows, for the current clone. Only the Notify合計行作成完了
    ''' handler builds it. make利用票データ sets it to Nothing first, and the annex page and the
    ''' per-office loop read it afterwards.
    ''' </summary>
    Private m別表_明細行と合計行リスト As List(Of c請求_基本)
    ''' <summary>
    ''' Office the annex is split for, read by the event handler. When empty, the annex covers every
    ''' office. When set, the other offices are summed separately and, in 居宅支援 mode, the list is cut
    ''' down to this office plus one combined row. Callers set it before each make利用票データ call.
    ''' </summary>
    Private m処理対象_事業所番号 As String

    ''' <summary>
    ''' Totals for the rows in m別表_明細行と合計行リスト. make利用票データ zeroes them. The event handler passes them
    ''' to Sum単位数_金額 and then takes the special-area units out. The totals block at the foot of the
    ''' last annex page prints them.
    ''' </summary>
    Private m単位数_利用分 As Integer
    Private m単位数_種類支給限度基準を超える単位数 As Integer
    Private m単位数_種類支給限度内 As Integer
    Private m単位数_区分支給限度基準を超える単位数 As Integer
    Private m単位数_区分支給限度内 As Integer
    Private m単位数_区分支給限度対象外単位数 As Integer
    Private m金額_費用総額 As Integer
    Private m金額_保険負担分 As Integer
    Private m金額_公費負担分 As Integer
    Private m金額_利用者負担分 As Integer
    Private m金額_利用者負担_全額自費分 As Integer

    ''' <summary>
    ''' Same totals for offices other than m処理対象_事業所番号. They stay zero unless that field is set and
    ''' other offices have total rows. In 居宅支援 mode they become the single 他事業所計 row.
    ''' </summary>
    Private m単位数_その他事業所分_利用分 As Integer
    Private m単位数_その他事業所分_種類支給限度基準を超える単位数 As Integer
    Private m単位数_その他事業所分_種類支給限度内 As Integer
    Private m単位数_その他事業所分_区分支給限度基準を超える単位数 As Integer
    Private m単位数_その他事業所分_区分支給限度内 As Integer
    Private m単位数_その他事業所分_区分支給限度対象外単位数 As Integer
    Private m金額_その他事業所分_費用総額 As Integer
    Private m金額_その他事業所分_保険負担分 As Integer
    Private m金額_その他事業所分_公費負担分 As Integer
    Private m金額_その他事業所分_利用者負担分 As Integer
    Private m金額_その他事業所分_利用者負担_全額自費分 As Integer

    ''' <summary>
    ''' Batch options the caller sets before Exec利用提供票_別表印刷. In the SQL only one of the user, 担当者
    ''' and 包括支援センター choices applies, in that order of precedence. The 担当者 code is checked again per
    ''' user in memory.
    ''' </summary>
    Public Shared 一括印刷_Is利用者指定 As Boolean
    Public Shared 一括印刷_利用者指定時のKey As String

    Public Shared 一括印刷_Is担当者指定 As Boolean
    Public Shared 一括印刷_担当者指定時のCode As String

    Public Shared 一括印刷_Is包括支援センター指定 As Boolean
    Public Shared 一括印刷_包括支援センター指定時のFK_事業所 As String

    ''' <summary>
    ''' In-memory limits. When 一括印刷_Is利用者の限定 is on, 予防のみ drops users whose card is not preventive
    ''' and 居宅のみ drops preventive ones. Turning both on drops every user.
    ''' </summary>
    Public Shared 一括印刷_Is利用者の限定 As Boolean
    Public Shared 一括印刷_Is利用者_居宅のみ As Boolean
    Public Shared 一括印刷_Is利用者_予防のみ As Boolean
    ''' <summary>
    ''' Target month of the batch. It becomes the year-month key in the SQL and the date used to
    ''' look up insurance cards. It is also the month passed to InitLoad, Make公費情報 and Make負担額減額.
    ''' </summary>
    Public Shared 一括印刷_対象年月_YMD As Date
    ''' <summary>
    ''' Requested sort order. Exec利用提供票_別表印刷 maps it to a per-job key and resets it to なし when it
    ''' finishes normally. A cancelled run returns before that reset.
    ''' </summary>
    Public Shared 一括印刷_ソート順 As en.印刷_ソート順
    Public Shared 一括印刷_ソート支援事業所ごと As Boolean
    Public Shared 一括印刷_Is申請中請求対象外を除外 As Boolean

    ''' <summary>
    ''' When set, the merged slot rows of a 提供票 are reordered by cソート用_提供票印刷時_事業所ごと順に並べ替え. This
    ''' happens only while PropIni.IsDebug提供票印刷_サービス事業所_時間順 is also on.
    ''' </summary>
    Public Shared 提供票印刷_事業所_時間順 As Boolean
    ''' <summary>
    ''' State for the office-and-time ordering and for the 提供票 addressee line. Print利用提供票 resets all
    ''' three and refills them for 提供票 pages. The comparer and print利用提供票_印刷_ヘッダ read them, so they
    ''' hold the values of the most recent Print利用提供票 call.
    ''' </summary>
    Private Shared 印刷オプション_事業所_時間順_事業所番号 As String = ""               'Add 2016/08/29
    Private Shared 印刷オプション_事業所_時間順_宛先事業所名 As String = ""               'Add 2016/08/29
    Private Shared 印刷オプション_事業所_時間順_Is自社_事業所 As Boolean = False          'Add 2016/08/29


    ''' <summary>
    ''' Runs the whole batch. It counts and reads the month records that match the batch options and
    ''' filters them per user in memory. For each kept record it builds a fresh c請求_利用者情報 and hands
    ''' it to 個別_オプション指定による印刷処理, which appends pages. formx supplies the cancel flag; lblMsg and
    ''' pBar may be Nothing.
    ''' </summary>
    Public Sub Exec利用提供票_別表印刷(isプランまたは実績 As FCLib.en.プランまたは実績, _
                              ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)

        Dim m処理対象_計算情報 As c請求_利用者情報

        ' Plan printing reads the 予定 month table keyed by ケアプラン_対象年月. Actual printing reads the 実績
        ' table keyed by 実績_対象年月. Any value other than 実績 keeps the plan table.
        Dim strテーブル名 As String = "T_予定管理_月単位情報"
        Dim str年月キーフィールド名 As String = "ケアプラン_対象年月"      'edit 2010/12/01
        If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
            strテーブル名 = "T_実績管理_月単位情報"
            str年月キーフィールド名 = "実績_対象年月"      'edit 2010/12/01
        End If

        ' One cAdo object serves both the count query and the row query. The rows are copied into
        ' Ls月単位情報 before any per-user calculation starts, so the recordset is fully read first.
        Dim Cn2 As cAdo = fc.AdoObj_Seq
        With Cn2

            Dim i件数 As Integer
            Dim i現在数 As Integer

            ' Shared FROM/WHERE tail used by both queries. The placeholder order is not
            ' sequential: {3} is the key field name and {2} is the year-month integer from
            ' 西暦YM_Int. The text therefore reads as the table, then the common condition from
            ' mAdo.AdoMakeSqlWhere, then [key field] = the quoted integer.
            Dim strSQL As String = _
                String.Format _
                ("From [{0}] {1} [{3}] = '{2}' ", _
                strテーブル名, _
                mAdo.AdoMakeSqlWhere("", False), _
                fc.d日付関係.西暦YM_Int(一括印刷_対象年月_YMD), _
                str年月キーフィールド名)

            ' Only the first enabled choice in this chain adds a condition. An enabled user or 担当者
            ' choice with an empty value adds nothing, so every user of the month is read.
            If 一括印刷_Is利用者指定 Then
                If "" <> 一括印刷_利用者指定時のKey Then
                    ' Single quotes in the key are doubled so the value stays inside the SQL
                    ' string literal; for example, ab'c is embedded as 'ab''c'.
                    strSQL = String.Format("{0} And [FK_利用者] = '{1}'", strSQL, Replace(一括印刷_利用者指定時のKey, "'", "''"))
                End If
            ElseIf 一括印刷_Is担当者指定 Then
                If "" <> 一括印刷_担当者指定時のCode Then
                    ' Rows with no 担当者 code also pass here. The in-memory check on the user's
                    ' TantosyaId further down then drops users whose 担当者 differs.
                    strSQL = String.Format("{0} And ([ケアプラン_担当者コード] Is Null Or [ケアプラン_担当者コード] = '{1}')", strSQL, Replace(一括印刷_担当者指定時のCode, "'", "''"))
                End If
            ElseIf 一括印刷_Is包括支援センター指定 Then
                ' Builds an IN list from the cached users. With a 包括 office given, it keeps users
                ' whose card for the target month names that office. With none given, it keeps
                ' every user whose card is preventive.
                Dim sqlw_in As New cSqlString
                For Each 利用者情報 As cCashRiyosya In mCashManager.mRiyosya
                    If 利用者情報 Is Nothing Then Continue For
                    Dim 保険証 As cCashHokensyo = 利用者情報.GetHokensyoInf(一括印刷_対象年月_YMD, False, "")
                    If "" <> 一括印刷_包括支援センター指定時のFK_事業所 AndAlso 一括印刷_包括支援センター指定時のFK_事業所 = 保険証.HokatuJigyosyoNo Then
                        sqlw_in.Add(利用者情報.PK_Key, "'", ",", "")
                    ElseIf "" = 一括印刷_包括支援センター指定時のFK_事業所 Then
                        '包括＆委託
                        If 保険証.IsYobo Then
                            sqlw_in.Add(利用者情報.PK_Key, "'", ",", "")
                        End If
                    End If
                Next
                ' An empty IN list is not valid SQL, so when no user matched, the condition [更新キー]
                ' Is Null is appended instead of the list.
                If 0 < sqlw_in.List.Length Then
                    strSQL = String.Format("{0} {1}", strSQL, sqlw_in.Text("FK_利用者", True, False))
                Else
                    strSQL = String.Format("{0} And [更新キー] Is Null", strSQL)
                End If
            End If
            ' In plan mode, rows whose ケアプラン_状態 is 試算 are left out of both the count and the row
            ' query.
            If isプランまたは実績 = FCLib.en.プランまたは実績.予定 Then
                strSQL = String.Format("{0} And [ケアプラン_状態] <> '試算'", strSQL)
            End If

            ' i件数 is the SQL row count taken before the in-memory skips below. It is the progress
            ' bar maximum and the denominator in the progress text even when some rows are later
            ' skipped.
            .GetRs("Select Count(*) As Cnt " & strSQL)
            i件数 = .GetInt("Cnt")
            If Not pBar Is Nothing Then
                With pBar
                    .Value = 0
                    .Maximum = i件数
                End With
            End If
            i現在数 = 0

            Dim Ls月単位情報 As New List(Of c請求_月単位情報)

            .GetRs("Select * " & strSQL)
            Do Until .EOF
                ' Each row is loaded into its own c請求_月単位情報. The user and the target-month card
                ' are then looked up from the cache to decide skips and to fill the two sort
                ' fields.
                Dim Db月単位情報 As New c請求_月単位情報("", 0)
                With Db月単位情報
                    .LoadData_Ado(Cn2, isプランまたは実績)
                    '事業所限定の処理の為に
                    Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                    Dim 保険証 As cCashHokensyo = 利用者.GetHokensyoInf(一括印刷_対象年月_YMD, False, "")

                    '事業所限定の処理
                    Dim isスキップ As Boolean = False
                    If 一括印刷_Is担当者指定 And "" <> 一括印刷_担当者指定時のCode Then
                        If 利用者.TantosyaId <> 一括印刷_担当者指定時のCode Then
                            isスキップ = True
                        End If
                    End If
                    If 一括印刷_Is利用者の限定 Then
                        If 一括印刷_Is利用者_予防のみ Then
                            If 保険証.IsYobo = False Then
                                isスキップ = True
                            End If
                        End If
                        If 一括印刷_Is利用者_居宅のみ Then
                            If 保険証.IsYobo Then
                                isスキップ = True
                            End If
                        End If
                    End If
                    ' Mode rules. For plans, サービス提供 mode keeps only users whose card has
                    ' IsTajigyosyo, and 居宅支援 mode drops them. For actuals, only 居宅支援 mode drops
                    ' them.
                    If isプランまたは実績 = FCLib.en.プランまたは実績.予定 Then
                        If fc.Isサービス提供モード Then            'add 2019/07/02
                            If 保険証.IsTajigyosyo = False Then isスキップ = True
                        End If
                        If fc.Is居宅支援モード Then                'add 2019/07/02
                            If 保険証.IsTajigyosyo Then isスキップ = True
                        End If
                    Else
                        If fc.Is居宅支援モード Then                'add 2019/07/02
                            If 保険証.IsTajigyosyo Then isスキップ = True
                        End If

                    End If
                    If isスキップ Then
                        ' The jump lands on MoveNext, so a skipped row is still stepped past and
                        ' the Do Until .EOF loop keeps advancing.
                        GoTo next_createNewDb月単位情報
                    End If

                    '印刷用
                    .印刷ソート用_氏名カナ = 利用者.KanaSei & " " & 利用者.KanaMei
                    .印刷ソート用_被保険者番号 = 保険証.HokensyaNo & "_" & 保険証.HihoNo
                End With
                Ls月単位情報.Add(Db月単位情報)

next_createNewDb月単位情報:
                .MoveNext()
            Loop             'loop rs

            ' Second phase. For each kept record it refreshes the UI, stops on cancel, rebuilds
            ' the billing data and prints.
            For Each Db月単位情報 As c請求_月単位情報 In Ls月単位情報

                ' Pumps the message queue so the label, the progress bar and the cancel button on
                ' formx respond during the loop.
                fc._DoEvents()

                ' Cancelling returns at once. Pages already appended stay in PrintDataListOfList,
                ' but the per-office page sort and the reset of 一括印刷_ソート順 at the end are skipped.
                If formx.Isキャンセル Then Exit Sub

                i現在数 += 1
                If Not lblMsg Is Nothing Then
                    Dim riyosya = mCashManager.Get利用者情報(Db月単位情報.FK_利用者)
                    With lblMsg
                        .Text = "[ " & riyosya.simei & " ] さんを計算中です... (" & i現在数 & "/" & i件数 & ")"
                        .Refresh()
                    End With
                    If Not pBar Is Nothing Then
                        With pBar
                            .Value = i現在数
                            .Refresh()
                        End With
                    End If
                End If

                ' Plans load with the day-level data of the month; actuals load actual information
                ' only.
                Dim role = FCLib.en.請求_初期DB読込み_オプション.対象月_日単位情報を含む
                If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    role = FCLib.en.請求_初期DB読込み_オプション.実績情報のみ       'edit 2010/02/05
                End If
                ' A new c請求_利用者情報 per user. Public-expense and burden-reduction data are built for
                ' the target month. The print month is published in PropRes.DlgPrintTaisyoNengetu,
                ' which the page headers and day columns read.
                m処理対象_計算情報 = New c請求_利用者情報
                With m処理対象_計算情報
                    .InitLoad(Db月単位情報.FK_利用者, 一括印刷_対象年月_YMD, role, False)
                    .Make公費情報(一括印刷_対象年月_YMD)
                    .Make負担額減額(一括印刷_対象年月_YMD)
                    PropRes.DlgPrintTaisyoNengetu = .請求年月_月初

                    ' Users with neither plan nor actual months produce no pages.
                    If .DB月間プラン_リスト.Count > 0 OrElse .DB月間実績_リスト.Count > 0 Then
                        ' Per-job sort key. The default is 氏名順, or its 包括 variant when 包括
                        ' selection is on. A request for 被保険者番号順 gives 包括支援センター優先_被保険者番号順 with 包括
                        ' selection, otherwise 被保険者番号順. Any other requested order falls back to
                        ' the name-based keys.
                        Dim on_job_ソート順 As en.印刷_ソート順 = en.印刷_ソート順.氏名順
                        If 一括印刷_Is包括支援センター指定 Then
                            on_job_ソート順 = en.印刷_ソート順.包括支援センター優先_氏名順
                        End If
                        If 一括印刷_ソート順 = en.印刷_ソート順.被保険者番号順 Then
                            If 一括印刷_Is包括支援センター指定 Then
                                on_job_ソート順 = en.印刷_ソート順.包括支援センター優先_被保険者番号順
                            Else
                                on_job_ソート順 = en.印刷_ソート順.被保険者番号順
                            End If
                        End If

                        個別_オプション指定による印刷処理( _
                                                    isプランまたは実績, _
                                                    on_job_ソート順, _
                                                    m処理対象_計算情報)

                    End If

                End With

            Next


            '★印刷オプションのソート順を 事業所ごと順 とする
            If PropRes.DlgPrintByJigyosyo Then
                ' Sorts pages by the prefix of each page's first cell. Per-office prefixes start
                ' with the office number and the others start with ten zeros, so the output groups
                ' by office.
                m印刷処理.PrintDataListOfList.Sort(New cソート用_印刷データ_事業所ごと順)
            End If
            一括印刷_ソート順 = en.印刷_ソート順.なし

        End With

    End Sub

    ''' <summary>
    ''' Emits one user's pages in a fixed sequence, each gated by a PropRes flag: the calendar
    ''' (plans only), the 利用票, the 利用票別表, then a 提供票 and 提供票別表 per office found in the annex total
    ''' rows. make利用票データ runs once for the 利用票 pages and again for the 提供票 pages. When printing by
    ''' office, each page's prefix is office-or-zeros, then the user sort key, then a section code
    ''' from _010_ to _050_.
    ''' </summary>
    Public Sub 個別_オプション指定による印刷処理(iプランまたは実績 As FCLib.en.プランまたは実績, _
                                      ByVal iソート順 As en.印刷_ソート順, _
                                      i請求計算情報 As c請求_利用者情報)

        '公費を使用する計算をする Rev 2011/07/12
        make利用票データ(iプランまたは実績, FCLib.en.利用票または提供票.利用票, PropRes.DlgPrintSyurui99, _
                    i請求計算情報)

        ' c印刷_カレンダ adds its pages to the shared list. Only the last page in the list gets the
        ' prefix, ending in _010_ plus the list count; for example, _010_007 when seven pages
        ' exist.
        If PropRes.DlgPrintCalendar AndAlso iプランまたは実績 = FCLib.en.プランまたは実績.予定 Then    'add 2019/06/24(予定の月間カレンダ)
            Dim calendar As New c印刷_カレンダ
            calendar.printカレンダ(Me.m請求計算情報, m印刷処理.PrintDataListOfList)
            If 0 < m印刷処理.PrintDataListOfList.Count Then
                If PropRes.DlgPrintByJigyosyo Then
                    With m印刷処理.PrintDataListOfList(m印刷処理.PrintDataListOfList.Count - 1)(0)
                        .prefix = "0000000000" & m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_010_" & Format(m印刷処理.PrintDataListOfList.Count, "000")
                    End With
                End If
            End If
        End If

        ' cPrefix stays empty unless printing by office. Print利用提供票 only writes a prefix when
        ' DlgPrintByJigyosyo is on anyway.
        Dim cPrefix As String = ""

        If PropRes.DlgPrintRiyohyo Then             '利用票ならば
            If PropRes.DlgPrintByJigyosyo Then
                cPrefix = "0000000000" & m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_020_"
            End If
            Me.Print利用提供票(FCLib.en.利用票または提供票.利用票, iプランまたは実績, PropRes.DlgPrintSyurui99, m請求計算情報, m印刷処理.PrintDataListOfList, cPrefix, _
                                False, "", New List(Of String))
        End If

        If PropRes.DlgPrintRiyoBepyo Then

            If PropRes.DlgPrintByJigyosyo Then
                cPrefix = "0000000000" & m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_030_"
            End If

            Me.Print利用提供票_別表(FCLib.en.利用票または提供票.利用票, iプランまたは実績, PropRes.DlgPrintSyurui99, m請求計算情報, Me.m別表_明細行と合計行リスト, m印刷処理.PrintDataListOfList, _
                                cPrefix, "", False, "", New List(Of String))
        End If

        If (PropRes.DlgPrintTeikyohyo OrElse PropRes.DlgPrintTeikyoBepyo) Then

            ' Cleared before the rebuild so the event handler does not split the annex list by
            ' office. The office list below is taken from its total rows.
            m処理対象_事業所番号 = ""
            '公費を使用しない計算をする Rev 2011/07/12
            make利用票データ(iプランまたは実績, FCLib.en.利用票または提供票.提供票, PropRes.DlgPrintSyurui99, _
                        m請求計算情報)

            ' Special-area detail rows are dropped again; total rows and all other rows stay.
            m別表_明細行と合計行リスト = c印刷_利用提供票_別表.trim特地加算_明細行(m別表_明細行と合計行リスト)


            ' Office numbers come from total rows only. With DlgPrintSyurui99 on, rows of service
            ' type 99 are left out, matching make利用票データ, which also skips type 99 months in that
            ' case.
            Dim sqlw_事業所 As New cSqlString
            For Each 請求 As c請求_基本 In m別表_明細行と合計行リスト
                With 請求
                    If Not .Is合計行 Then Continue For
                    If PropRes.DlgPrintSyurui99 AndAlso 99 = fc.ToInt(.サービス種類, False) Then
                        '保険外サービスを印刷しないが 保険外サービスの場合
                        Continue For
                    End If
                    Dim civtx As String = .事業所番号
                    sqlw_事業所.Add(civtx, True, "", ",", "")
                End With
            Next
            ' For actuals with no office in the annex, the offices of the plan slot list are used
            ' instead. An actual run therefore still prints one 提供票 per planned office.
            If iプランまたは実績 = FCLib.en.プランまたは実績.実績 AndAlso sqlw_事業所.List.Length = 0 Then
                For Each 請求 As c請求_基本 In Me.m請求計算情報.予定_提供票リスト
                    With 請求
                        If PropRes.DlgPrintSyurui99 AndAlso 99 = fc.ToInt(.サービス種類, False) Then
                            '保険外サービスを印刷しないが 保険外サービスの場合
                            Continue For
                        End If
                        Dim civtx As String = .事業所番号
                        sqlw_事業所.Add(civtx, True, "", ",", "")
                    End With
                Next
            End If

            ' isAddプラン印 gates the 提供票 itself and is cleared after the first office unless printing
            ' by office with more than one copy. Example with offices A and B: with by-office off,
            ' one 提供票 (during A's pass) and an annex for each of A and B. With by-office on and
            ' DlgPrintBy1CopyByJigyosyo off, a 提供票 and an annex for each office.
            Dim isAddプラン印 As Boolean = True
            Dim civt As String
            For Each civt In sqlw_事業所.List

                If PropRes.DlgPrintTeikyohyo Then
                    If isAddプラン印 Then
                        If PropRes.DlgPrintByJigyosyo Then                      '2008/01/24
                            ' Per-office prefix: office number, user sort key, then _040_ for the
                            ' 提供票 or _050_ for its annex. Print利用提供票 reads the first ten
                            ' characters back as the office number.
                            cPrefix = civt & m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_040_"
                        End If
                        '公費を使用する計算をする Rev 2011/07/12

                        Me.Print利用提供票(FCLib.en.利用票または提供票.提供票, iプランまたは実績, _
                                PropRes.DlgPrintSyurui99, m請求計算情報, m印刷処理.PrintDataListOfList, cPrefix, False, "", New List(Of String))

                    End If


                    If PropRes.DlgPrintByJigyosyo = False OrElse PropRes.DlgPrintBy1CopyByJigyosyo Then      '1部のみ      2008/05/31
                        '★事業所ごとに印刷するときは 1部のみ。 複数部数の場合は isAddプラン印 = False にはしない
                        isAddプラン印 = False
                    End If
                End If

                If PropRes.DlgPrintTeikyoBepyo Then
                    If PropRes.DlgPrintByJigyosyo Then                      '2008/01/24
                        cPrefix = civt & m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_050_"
                    End If
                    '公費を使用しない計算をする Rev 2011/07/12
                    Me.Print利用提供票_別表(FCLib.en.利用票または提供票.提供票, iプランまたは実績, _
                             PropRes.DlgPrintSyurui99, m請求計算情報, m別表_明細行と合計行リスト, m印刷処理.PrintDataListOfList, _
                             cPrefix, civt, False, "", New List(Of String))

                End If
            Next civt
        End If


    End Sub

    ''' <summary>
    ''' Builds one or more 利用票 or 提供票 pages. It sets the office-and-time state, rebuilds the data
    ''' with make利用票データ, then emits 13 slot rows per page until every merged row is placed. is連携
    ''' only changes the header's first-cell prefix.
    ''' </summary>
    Public Sub Print利用提供票(ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                        ByVal isプランまたは実績 As FCLib.en.プランまたは実績, _
                        ByVal is保険外サービスを印刷しない As Boolean, _
                        ByVal i請求データ As c請求_利用者情報, _
                        ByVal pAllDataList As List(Of List(Of c印刷_Cell)), _
                        ByVal PrefixId As String, _
                        ByVal is連携 As Boolean, _
                        ByVal i連携_加入者ID As String, _
                        ByVal i連携_指定FK_事業所リスト As List(Of String))

        印刷オプション_事業所_時間順_事業所番号 = ""        'Add 2016/08/29
        印刷オプション_事業所_時間順_宛先事業所名 = ""        'Add 2016/08/29
        印刷オプション_事業所_時間順_Is自社_事業所 = False    'Add 2016/08/29

        ' For 提供票 pages, the first ten characters of PrefixId are taken as the office number. The
        ' prefix must therefore start with it, as the per-office prefixes built in
        ' 個別_オプション指定による印刷処理 do.
        If is利用票または提供票 = FCLib.en.利用票または提供票.提供票 Then
            印刷オプション_事業所_時間順_事業所番号 = Mid(PrefixId, 1, 10)        'Add 2016/08/29
            ' Tries service types 11 to 99, except 43 and 46, until the lookup returns an office
            ' name for this number; the first type that does wins. That office's FK is then
            ' compared with the own-company FK for each type from 11 to 99 to decide whether it is
            ' an own office.
            For i As Integer = 11 To 99
                If i = 43 OrElse i = 46 Then Continue For
                Dim 事業所FK As String = "", 宛先事業所名 As String = ""
                mCashManager.Get_サービス事業所情報_JigyosyoNo(i, 印刷オプション_事業所_時間順_事業所番号, 事業所FK, 宛先事業所名, False, "", "")
                If "" <> 宛先事業所名 Then
                    '事業所名が得られた
                    印刷オプション_事業所_時間順_宛先事業所名 = 宛先事業所名
                    '自社事業所であるか？
                    For j As Integer = 11 To 99
                        If mCashManager.認証適用後のサービス種類別自社FK_事業所List(j) = 事業所FK Then
                            印刷オプション_事業所_時間順_Is自社_事業所 = True
                            Exit For
                        End If
                    Next
                    Exit For
                End If
            Next

        End If
        ' Cleared before the rebuild so the event handler keeps the annex list unsplit.
        m処理対象_事業所番号 = ""
        '提供票一枚
        make利用票データ(isプランまたは実績, is利用票または提供票, is保険外サービスを印刷しない, _
                i請求データ)

        ' i現在行 is passed ByRef and advanced by up to 13 rows per page, so the loop ends once every
        ' merged row is placed. For example, 30 rows give pages of 13, 13 and 4 rows, with the
        ' last page padded by blank rows. An empty list yields no page.
        Dim i現在行 As Integer = 0

        While i現在行 < Me.m請求計算情報.表示印刷用_提供票リスト.Count
            Dim dataList As New List(Of c印刷_Cell)
            print利用提供票_印刷_ヘッダ(isプランまたは実績, is利用票または提供票, m請求計算情報, dataList, False, i請求データ.保険証情報.Is予防, is連携, i連携_加入者ID)
            '印刷
            Dim ls_印刷用 As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行) = Me.m請求計算情報.表示印刷用_提供票リスト
            If PropIni.IsDebug提供票印刷_サービス事業所_時間順 Then                                 'add debug 2016/08/29
                If is利用票または提供票 = FCLib.en.利用票または提供票.提供票 Then        'add 2016/08/29
                    If 提供票印刷_事業所_時間順 Then                                                   'add 2016/08/29
                        ls_印刷用.Sort(New cソート用_提供票印刷時_事業所ごと順に並べ替え)                    'add 2016/08/29
                    End If
                End If                                                              'add 2016/08/29
            End If                                                                  'add 2016/08/29
            print利用提供票_印刷_明細(isプランまたは実績, is利用票または提供票, ls_印刷用, dataList, i現在行)
            pAllDataList.Add(dataList)
            If PropRes.DlgPrintByJigyosyo Then
                If 0 < dataList.Count Then
                    ' Page prefix is PrefixId followed by the list count after adding this page,
                    ' plus one, in three digits. For example, when the new page is the fifth in
                    ' the list, the suffix is 006.
                    dataList(0).prefix = PrefixId & Format(pAllDataList.Count + 1, "000")
                End If
            End If

        End While

    End Sub

    ''' <summary>
    ''' Fills the three header names. The planner name is 提供票実績報告用_担当者名 if set, else the care
    ''' manager name, prefixed by the 専門員番号 and a space when PropIni.PrintOptionSenmon is off and a
    ''' number exists. For preventive cards the main office is the month-end 包括支援センター; a 委託 name is
    ''' added only when a 包括 FK exists and the month-end plan office number is set and differs.
    ''' Otherwise the main office is the month-end plan office.
    ''' </summary>
    Private Sub set包括支援センターと委託事業所情報(i請求データ As c請求_利用者情報, _
                                 ByRef o居宅または包括事業所名 As String, ByRef o委託事業所名 As String, ByRef oケアプランナー名 As String)

        o居宅または包括事業所名 = ""
        o委託事業所名 = ""
        oケアプランナー名 = ""

        With i請求データ
            '包括＆委託の問題
            If .提供票実績報告用_担当者名 <> "" Then
                oケアプランナー名 = .提供票実績報告用_担当者名
            Else
                oケアプランナー名 = .ケアマネージャ_氏名
                If Not PropIni.PrintOptionSenmon Then
                    If .ケアマネージャ_専門員番号 <> "" Then
                        oケアプランナー名 = .ケアマネージャ_専門員番号 & " " & oケアプランナー名
                    End If
                End If
            End If
            With .保険証情報
                If .Is予防 Then
                    o居宅または包括事業所名 = .月末の包括支援センター_事業所名
                    If .月末の包括支援センター_FK_事業所番号 <> "" Then
                        If "" <> .月末の居宅サービス計画_事業所番号 AndAlso _
                                .月末の包括支援センター_事業所番号 <> .月末の居宅サービス計画_事業所番号 Then
                            o委託事業所名 = .月末の居宅サービス計画_事業所名
                        End If
                    End If
                Else
                    o居宅または包括事業所名 = .月末の居宅サービス計画_事業所名
                End If
            End With
        End With

    End Sub

    ''' <summary>
    ''' Builds the header block of one 利用票 or 提供票 page as positioned cells. Most cells are placed by
    ''' CellCopy relative to an earlier cell, so the order of additions matters. Several steps find
    ''' cells again by index (保険者行Index, 保険者名Index, フリガナIndex, or counts from the end) to reuse
    ''' their widths and tops. Horizontal positions run from 0 to the right edge 2690.
    ''' </summary>
    Private Sub print利用提供票_印刷_ヘッダ(ByVal isプランまたは実績 As FCLib.en.プランまたは実績, ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                                     ByVal i請求データ As c請求_利用者情報, ByVal pageDataList As List(Of c印刷_Cell), _
                                     ByVal isNotJigyosyoSort As Boolean, ByVal IsYobo As Boolean, ByVal isRenkei As Boolean, ByVal RenkeiKanyusyaId As String)
        Dim dataWidth As Integer
        Dim 行高さ As Integer
        Dim 丸高さ As Integer
        Dim 位置_左 As Integer
        Dim 位置_上 As Integer
        Dim dataList_Index As Integer
        Dim 区切位置加算 As Integer
        Dim 保険者行Index As Integer
        Dim 保険者名Index As Integer
        Dim フリガナIndex As Integer
        Dim 枠数 As Integer
        Dim 文字サイズ As Integer
        Dim 枠幅 As Integer
        Dim cell As c印刷_Cell
        Dim 基準cell As c印刷_Cell

        Dim 居宅または包括事業所名 As String = ""
        Dim 委託事業所名 As String = ""
        Dim ケアプランナー名 As String = ""
        set包括支援センターと委託事業所情報(i請求データ, 居宅または包括事業所名, 委託事業所名, ケアプランナー名)

        Dim dest() As String = New String() {}
        ' Right edge of the layout. Full-width cells use max_right minus their left as their
        ' width.
        Dim max_right As Integer = 2690

        cell = New c印刷_Cell
        With cell
            'prefix index
            .Copies = 1
            ' Apart from is連携, both branches give the first cell ten zeros. Print利用提供票 overwrites
            ' the prefix when printing by office.
            If isRenkei Then
                .prefix = RenkeiKanyusyaId
            ElseIf is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Or isNotJigyosyoSort Then
                .prefix = "0000000000"
            Else
                .prefix = "0000000000"
            End If
            '作成年月日
            .Text1 = "作成年月日 " & fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.DlgWakugaiInsatuBi, "")
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .left = 2120 : .top = 0
            .width = 600 : .height = 50
        End With
        pageDataList.Add(cell)

        '提供票一枚
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            ' Second cell. For 利用票 it holds a red 試算 mark when the dialog's plan state is 試算. For
            ' 提供票 outside サービス提供 mode and not one copy per office, it holds the addressee with 用
            ' for an own office or 様 otherwise. 位置_上 and 位置_左 are still zero here, so the offsets
            ' are absolute.
            If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
                If PropRes.DlgPrintTaisyoPlanJotai = "試算" Then
                    .FontColor = Color.Red
                    .Text1 = "【試算】"
                End If
                .top = 位置_上 + 30
            ElseIf fc.Isサービス提供モード = False AndAlso PropRes.DlgPrintBy1CopyByJigyosyo = False Then
                'サービス提供票で
                .top = 位置_上 + 20
                .Text1 = 印刷オプション_事業所_時間順_宛先事業所名    'add 2016/08/29
                If "" <> .Text1 Then
                    If 印刷オプション_事業所_時間順_Is自社_事業所 Then  'add 2016/08/29
                        .Text1 &= " 用"   'add 2016/08/29
                    Else                    'add 2016/08/29
                        .Text1 &= " 様"   'add 2016/08/29
                    End If                  'add 2016/08/29
                End If                      'add 2016/08/29
                .WithUnderLine = 10 'under line
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = 位置_左 + 10
            .width = 0 : .height = 0
        End With

        cell = New c印刷_Cell
        With cell
            .Text1 = "認定済・申請中"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .left = 10
            .top = 52
            .width = 365
            .height = 58
        End With
        pageDataList.Add(cell)

        ' 申請区分 from 1 to 5 draws a circle over the 認定済・申請中 label: 4 or 5 at x 120, the others at x
        ' 265. This matches the 認定済 and 申請中 text the annex prints for the same values. Other
        ' values draw no circle.
        Dim i申請区分 As Integer = fc.ToInt(i請求データ.保険証情報.申請区分, False)
        If 0 < i申請区分 And i申請区分 <= 5 Then
            If i申請区分 = 4 Or i申請区分 = 5 Then
                区切位置加算 = 120
            Else
                区切位置加算 = 265
            End If
            cell = New c印刷_Cell
            With cell
                .AttrCircle = True
                .left = 区切位置加算
                .width = 25 : .top = 80
            End With
            pageDataList.Add(cell)
        End If

        cell = New c印刷_Cell
        With cell
            ' Month heading built from three parts: the first two characters of the era year text,
            ' the era year from GetJapaneseEraYearAs元Or00, and two characters from position 6 of
            ' the year-as-number text as the month.
            .Text1 = Mid(fc.d日付関係.和暦Y(PropRes.DlgPrintTaisyoNengetu, False), 1, 2) & " " & fc.d日付関係.GetJapaneseEraYearAs元Or00(PropRes.DlgPrintTaisyoNengetu) & " 年 " _
                    & Mid(fc.d日付関係.和暦YM_YearAsNumber(PropRes.DlgPrintTaisyoNengetu, False), 6, 2) & " 月分"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左 : .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.上
            ' Preventive plan 利用票 pages start the month at x 400, because their longer title is
            ' also moved left, to 900 instead of 1100.
            If IsYobo And is利用票または提供票 = FCLib.en.利用票または提供票.利用票 And isプランまたは実績 = FCLib.en.プランまたは実績.予定 Then
                .left = 400
            Else
                .left = 600
            End If
            .top = 70
            .width = 0 : .height = 0
        End With
        pageDataList.Add(cell)

        cell = New c印刷_Cell
        With cell
            'update 2009/08/02
            'サービス提供票ならば 内容確認用かどうかを印刷する
            .left = 1100
            If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
                If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    .Text1 = "サービス利用票（確定）"
                Else
                    If IsYobo Then
                        .Text1 = "サービス利用票（兼介護予防サービス計画）"
                    Else
                        .Text1 = "サービス利用票（兼居宅サービス計画）"
                    End If
                End If
            Else
                If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    .Text1 = "サービス提供票（確定）"
                Else
                    If fc.Isサービス提供モード Then            'update 2011/08/08
                        .Text1 = "サービス提供票（登録内容確認用）"   'edit 2009/06/09
                    Else
                        .Text1 = "サービス提供票"
                    End If
                End If
            End If
            If IsYobo Then
                If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 And isプランまたは実績 = FCLib.en.プランまたは実績.予定 Then
                    .left = 900
                End If
                .Text1 = "介護予防" & .Text1
            End If

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.上
            .top = 70
            .width = 1
            .height = 0
        End With
        pageDataList.Add(cell)

        '利用票かつ実績ならば
        If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 And isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
            'no print
        Else
            ' The direction label is omitted only for actual 利用票 pages. Otherwise it is
            ' right-aligned 20 units from the edge; for example, width 510 gives left 2690 - 510 -
            ' 20 = 2160.
            cell = New c印刷_Cell
            With cell
                If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
                    .Text1 = "居宅介護支援事業者→利用者"
                    .width = 430
                Else
                    .Text1 = "居宅介護支援事業者→サービス事業者"
                    .width = 510
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .left = max_right - .width - 20
                .top = 65
                .height = 40
            End With
            pageDataList.Add(cell)
        End If

        ' Insurer row. 保険者行Index is set to the list count right after this label is added, so
        ' pageDataList(保険者行Index - 1) is the label; later rows copy downward from it.
        cell = New c印刷_Cell
        With cell
            .Text1 = " 保険者" : .Text2 = " 番号"
            .FontName = "ＭＳ ゴシック"        'add 2010/12/10
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .left = 0 : .top = 120
            .width = 180 : .height = 130
        End With
        pageDataList.Add(cell)
        保険者行Index = pageDataList.Count - 0

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "" : .width = 200
        End With

        dataList_Index = 1
        ' Six single-character cells for the insurer number, padded with spaces. For example, a
        ' five-digit number fills the first five cells and leaves the sixth blank. Characters
        ' beyond the sixth are not shown.
        Do
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = Mid(i請求データ.保険証情報.保険者番号 & Space(6), dataList_Index, 1)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12 : .FontBold = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .width = 50
            End With
            dataList_Index += 1
        Loop While dataList_Index <= 6

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = " 保険者名"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 260
        End With
        保険者名Index = pageDataList.Count - 0

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            Dim j印刷用事業所情報 As cデータ_保険者 = mCashManager.Get保険者情報(i請求データ.保険証情報.保険者番号)
            ' The insurer name is split by MakeSentence with width 5 and resized by RedimPreserve
            ' to upper bound 3. Text1 to Text3 read indexes 1 to 3.
            dest = fc.s文字関係.RedimPreserve(m印刷処理.MakeSentence(j印刷用事業所情報.保険者名, 5, " ", False), 3)

            .Text1 = dest(1)
            .Text2 = dest(2)
            .Text3 = dest(3)
            .Fontsize = 12 : .FontBold = False
            .FontName = "ＭＳ Ｐゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 500 - 190
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = " 居宅介護支援"
            .Text2 = " 事業者事業所名"
            .Text3 = " 担当者名"
            .Fontsize = 9 : .FontBold = False
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 290
        End With

        ' This blank, framed, 520-wide cell is the box the office-name and planner lines sit
        ' inside; those lines are drawn unframed. 基準cell keeps it so the 作成年月日 column can later be
        ' placed to its right.
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            位置_左 = .left
            .width = 520
        End With
        基準cell = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' At most two lines are printed; a third line is appended to the second. The planner
            ' line then uses font 11 with a 22-character limit for a one-line name, or font 10
            ' with 25 for two lines.
            dest = fc.s文字関係.RedimPreserve(m印刷処理.MakeSentence(居宅または包括事業所名, 14, "　", False), 3)
            If dest(3) <> "" Then
                dest(2) &= dest(3)
            End If
            .Text1 = dest(1)
            .Fontsize = 10 : .FontBold = False
            .FontName = "ＭＳ Ｐゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 位置_左
            .width = 520
            .height = 30
            .top += 10
        End With
        文字サイズ = 11
        枠数 = 22
        If "" <> dest(2) Then
            '２段
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .Text1 = dest(2)
            End With
            文字サイズ = 10
            枠数 = 25
        Else
            '１段
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .top -= 10
            End With
        End If
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .top += 16
            ' A care manager name chosen in the print dialog overrides everything. Otherwise
            ' preventive pages print the 委託 line and the planner name two font sizes smaller, and
            ' other pages print the planner name.
            If PropRes.DlgPrintケアマネ_氏名 <> "" Then
                .Fontsize = 文字サイズ
                .Text1 = " " & PropRes.DlgPrintケアマネ_専門員番号 & PropRes.DlgPrintケアマネ_氏名
            Else
                .Fontsize = 文字サイズ
                If IsYobo Then
                    .Fontsize = 文字サイズ - 2
                    '委託先を追加
                    Dim serifx As String = ""
                    If "" <> 委託事業所名 Then
                        serifx = "委託先："
                    End If
                    ' The 委託 line is cut so the text, label included, keeps at most 枠数 -
                    ' Len(serifx) characters before an ellipsis. For example, with 枠数 22 and the
                    ' four-character label, text longer than 18 characters becomes its first 18
                    ' followed by ….
                    ReDim Preserve dest(3)
                    dest(1) = serifx & 委託事業所名
                    If Len(dest(1)) > 枠数 - Len(serifx) Then
                        dest(1) = Mid(dest(1), 1, 枠数 - Len(serifx)) & "…"
                    End If
                    .Text1 = dest(1)
                    .Text2 = ケアプランナー名
                Else
                    .Text1 = " " & ケアプランナー名
                End If
            End If
            .FontBold = False
            .FontName = "ＭＳ Ｐゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
        End With

        ' 作成年月日 is placed to the right of the 520 box kept in 基準cell, not to the right of the last
        ' cell added.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "作成年月日"
            .Fontsize = 8 : .FontBold = False
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 155
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' An unset print date is replaced by today in PropRes itself, so later pages in the
            ' same run reuse that value.
            If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                PropRes.DlgPrintDate = fc.d日付関係.当日(False)
            End If
            .Text1 = " " & Mid(fc.d日付関係.和暦Y(PropRes.DlgPrintDate, False), 1, 2)
            .Text2 = "    " & Mid(fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False), 3)
            .Fontsize = 10 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = max_right - .left
            ' The date cell gives up 160 units for the 利用者確認 column whenever that column is drawn.
            If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Or PropRes.DlgPrintStampBox Then
                .width -= 160
            End If
        End With

        'update 2010/08/25   'update 2011/03/22
        If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Or PropRes.DlgPrintStampBox Then
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = "利用者確認"
                .Fontsize = 8 : .FontBold = False
                .height = 30
                .width = max_right - .left
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                'update 2011/06/29
                基準cell = pageDataList(pageDataList.Count - 2 - 1)
                ' Count - 3 is the 作成年月日 value cell, since the label and the box were added after
                ' it. The box therefore fills that cell's height below the 30-unit label.
                .height = 基準cell.height - 30
            End With
        End If

        '被保険者
        基準cell = pageDataList(保険者行Index - 1)
        ' Back to the insurer label through 保険者行Index. The insured-number row is copied below it,
        ' and 保険者行Index moves to the new row for the birth-date row later.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        保険者行Index = pageDataList.Count
        With cell
            .Text1 = " 被保険者" : .Text2 = " 番号"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .height = 100
        End With

        dataList_Index = 1
        Do
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                ' Ten single-character cells for the insured number, padded with spaces in the
                ' same way as the insurer number.
                .Text1 = Mid(i請求データ.保険証情報.被保険者番号 & Space(10), dataList_Index, 1)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 14 : .FontBold = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .width = 50
            End With
            dataList_Index += 1
        Loop While dataList_Index <= 10

        基準cell = pageDataList(保険者名Index + dataWidth - 1)
        ' dataWidth has not been assigned yet, so it is 0 and 基準cell is the 保険者名 label; the フリガナ
        ' column lines up with that label. Each later dataWidth step takes the width of the next
        ' cell on the insurer row.
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        フリガナIndex = pageDataList.Count
        With cell
            .Text1 = " フリガナ" : .Text2 = " 被保険者氏名"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 基準cell.width
        End With
        dataWidth += 1

        基準cell = pageDataList(保険者名Index + dataWidth - 1)
        ' dataWidth 1 selects the insurer name value cell, which sets the width of the furigana
        ' and name cells.
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = i請求データ.氏名_フリガナ
            .Fontsize = 8 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 基準cell.width
            行高さ = 40
            .height = 行高さ
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = i請求データ.氏名
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 13
            ' Names over 6 characters use font 10. Names over 8 characters are split after the
            ' first space, or after 8 characters when there is none. For example, a 10-character
            ' name with a space at position 4 puts 4 characters, space included, on Text1 and the
            ' other 6 on Text2.
            If Len(.Text1) > 6 Then
                .Fontsize = 10
            End If
            If Len(i請求データ.氏名) > 8 Then
                .Fontsize = 10
                dataList_Index = InStr(i請求データ.氏名, " ")
                If dataList_Index = 0 Then
                    dataList_Index = 8
                End If
                .Text1 = Mid(i請求データ.氏名, 1, dataList_Index)
                .Text2 = Mid(i請求データ.氏名, dataList_Index + 1)
            End If
            .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 基準cell.width
            基準cell = pageDataList(pageDataList.Count - 2 - 1)
            ' Count - 3 is the フリガナ label, which spans both lines. The name cell therefore gets
            ' the label's height minus the 40-unit furigana line.
            .height = 基準cell.height - 行高さ
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = " 保険者確認印"
            .FontName = "ＭＳ ゴシック" 'add 2010/12/10
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            dataWidth += 1
            基準cell = pageDataList(保険者名Index + dataWidth - 1)
            .width = 基準cell.width
            ' The stamp label takes the width of the third insurer-row cell, the 居宅介護支援 label. It
            ' is stretched up by 40 so it spans both the furigana and the name lines.
            .height = .height + 行高さ : .top -= 行高さ
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' The stamp box takes the width of the 520 office box, keeping the columns aligned
            ' with the row above.
            dataWidth += 1
            基準cell = pageDataList(保険者名Index + dataWidth - 1)
            .width = 基準cell.width
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "  届出" : .Text2 = " 年月日"
            .Fontsize = 8 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            dataWidth += 1
            dataWidth += 1
            dataWidth += 1
            基準cell = pageDataList(保険者名Index + dataWidth - 1)
            ' The width is fixed at 155, the same as the 作成年月日 label above it.
            .width = 155
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' Only the era of today is printed; year, month and day are left blank to be filled in
            ' by hand.
            .Text1 = " " & Mid(fc.d日付関係.和暦Y(fc.d日付関係.当日(False), False), 1, 2)
            .Text2 = "     年   月   日"
            .Fontsize = 10 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = max_right - .left
        End With

        'rev 2006/12/15
        '生年月日
        基準cell = pageDataList(保険者行Index - 1)
        ' Birth-date row, copied below the insured-number label and 180 high. This height is later
        ' reused as 行高さ.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        保険者行Index = pageDataList.Count
        With cell
            .Text1 = "生年月日" : .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .height = 180
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = Mid(fc.d日付関係.和暦Y(i請求データ.生年月日, False), 1, 2)
            .Text2 = Mid(fc.d日付関係.和暦YMD(i請求データ.生年月日, False), 3)
            .Fontsize = 12 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 300
        End With
        '性別
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "性別"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .width = 100
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = i請求データ.性別
            ' Single-character values 男 and 女 get 性 appended; longer values print as stored.
            If .Text1 = "男" Or .Text1 = "女" Then
                .Text1 = .Text1 & "性"    'add 2018/09/21 請求始めた当時は性別の欄に一文字しか入ってこなかった対処
            End If
            .Fontsize = 12 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            基準cell = pageDataList(フリガナIndex - 1)
            ' The value cell stretches to the left edge of the フリガナ label, so the care-level
            ' column starts under it. 行高さ then takes this row's height.
            .width = 基準cell.left - .left
            行高さ = .height
        End With

        '★★　要介護度
        Dim 要介護度txText As String = i請求データ.保険証情報.月末の要介護度
        Dim txt_変更_要介護度は変わる前の要介護度 As String = ""
        Dim txt_変更_変更日 As String = ""
        Dim is月途中_要介護度が変わる As Boolean = False
        ' Starting from the month-end level, scans days 31 down to 1 for any day whose level is
        ' non-empty and differs from it.
        For i月内 As Integer = 31 To 1 Step -1
            If "" <> i請求データ.保険証情報.要介護リスト(i月内) AndAlso 要介護度txText <> i請求データ.保険証情報.要介護リスト(i月内) Then

                is月途中_要介護度が変わる = True

                Exit For
            End If
        Next

        ' On a mid-month change, the upper box shows the level of the day before 月途中_変更日. The
        ' lower 変更後 box shows the month-end level, and the change date is printed within the
        ' billing month. For example, 月途中_変更日 15 makes the upper box use day 14's level.
        If is月途中_要介護度が変わる Then

            要介護度txText = i請求データ.保険証情報.要介護リスト(i請求データ.保険証情報.月途中_変更日 - 1)
            txt_変更_要介護度は変わる前の要介護度 = i請求データ.保険証情報.月末の要介護度
            txt_変更_変更日 = fc.d日付関係.和暦YMD(DateSerial(Year(i請求データ.請求年月_月初), Month(i請求データ.請求年月_月初), i請求データ.保険証情報.月途中_変更日), False)

        End If

        '要介護状態区分
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "要介護状態区分" : .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            基準cell = pageDataList(フリガナIndex - 1)
            .width = 基準cell.width
            .height = 60
        End With

        '変更後要介護状態区分
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = " 変更後"
            .Text2 = " 要介護状態区分"
            .Text3 = " 変更日"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            ' The 変更後 label fills the rest of the 180 row: 180 - 60 = 120.
            .height = 行高さ - 60
        End With
        基準cell = pageDataList(pageDataList.Count - 1 - 1)
        ' Count - 2 was the 要介護状態区分 label, so the scale sits to its right. Levels starting with
        ' 要支援 get the two-entry scale with circle offsets 70 and 220. Other levels get the 経過介護
        ' scale with offsets 160, 190, 225, 255 and 285 for levels １ to ５, and 70 otherwise. The
        ' circle top is the scale top plus a quarter of 丸高さ, which is twice the 60 height, so 30
        ' units down.
        If Mid(要介護度txText, 1, 3) = "要支援" Then
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = "要支援１　要支援２"
                .Fontsize = 9 : .FontBold = False
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                dataWidth = 1
                基準cell = pageDataList(フリガナIndex + dataWidth - 1)
                枠幅 = 基準cell.width
                .width = 枠幅
                丸高さ = .height * 2
                位置_左 = .left
                位置_上 = .top
            End With
            基準cell = pageDataList(pageDataList.Count - 1)
            ' 基準cell was taken before the circle is added, so the next downward copy goes under
            ' the scale text rather than under the circle.
            If 要介護度txText <> "" Then
                cell = New c印刷_Cell
                With cell
                    If 要介護度txText = "要支援１" Then
                        区切位置加算 = 70
                    ElseIf 要介護度txText = "要支援２" Then
                        区切位置加算 = 220
                    End If
                    .AttrCircle = True
                    .width = 20
                    .left = 位置_左 + 区切位置加算
                    .top = CInt(位置_上 + 丸高さ / 2 / 2)
                End With
                pageDataList.Add(cell)
            End If
        Else
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = "経過介護 1 2 3 4 5"
                .Fontsize = 9 : .FontBold = False
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                dataWidth = 1
                基準cell = pageDataList(フリガナIndex + dataWidth - 1)
                枠幅 = 基準cell.width
                .width = 枠幅
                丸高さ = .height * 2
                位置_左 = .left
                位置_上 = .top
            End With
            基準cell = pageDataList(pageDataList.Count - 1)
            If 要介護度txText <> "" Then
                cell = New c印刷_Cell
                With cell
                    区切位置加算 = 70
                    If 要介護度txText = "要介護１" Then
                        区切位置加算 = 160
                    ElseIf 要介護度txText = "要介護２" Then
                        区切位置加算 = 190
                    ElseIf 要介護度txText = "要介護３" Then
                        区切位置加算 = 225
                    ElseIf 要介護度txText = "要介護４" Then
                        区切位置加算 = 255
                    ElseIf 要介護度txText = "要介護５" Then
                        区切位置加算 = 285
                    End If
                    .AttrCircle = True
                    .width = 20
                    .left = 位置_左 + 区切位置加算
                    .top = CInt(位置_上 + 丸高さ / 2 / 2)
                End With
                pageDataList.Add(cell)
            End If
        End If

        ' Lower-box scale: the 変更後 level when the level changed, else an empty 経過介護 scale with no
        ' circle. It reuses 位置_左 from the upper scale and is half of 丸高さ tall.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        If Mid(txt_変更_要介護度は変わる前の要介護度, 1, 3) = "要支援" Then
            With cell
                .Text1 = "要支援１　要支援２"
                .Fontsize = 9 : .FontBold = False
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                基準cell = pageDataList(フリガナIndex + dataWidth - 1)
                .height = CInt(丸高さ / 2)
                位置_上 = .top
            End With
            基準cell = pageDataList(pageDataList.Count - 1)
            If txt_変更_要介護度は変わる前の要介護度 <> "" Then
                cell = New c印刷_Cell
                With cell
                    If txt_変更_要介護度は変わる前の要介護度 = "要支援１" Then
                        区切位置加算 = 70
                    ElseIf txt_変更_要介護度は変わる前の要介護度 = "要支援２" Then
                        区切位置加算 = 220
                    End If
                    .AttrCircle = True
                    .width = 20
                    .left = 位置_左 + 区切位置加算
                    .top = CInt(位置_上 + 丸高さ / 2 / 2)
                End With
                pageDataList.Add(cell)
            End If
        Else
            With cell
                .Text1 = "経過介護 1 2 3 4 5"
                .Fontsize = 9 : .FontBold = False
                .FontName = "ＭＳ ゴシック"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                基準cell = pageDataList(フリガナIndex + dataWidth - 1)
                .height = CInt(丸高さ / 2)
                位置_上 = .top
            End With
            基準cell = pageDataList(pageDataList.Count - 1)
            If txt_変更_要介護度は変わる前の要介護度 <> "" Then
                cell = New c印刷_Cell
                With cell
                    区切位置加算 = 70
                    If txt_変更_要介護度は変わる前の要介護度 = "要介護１" Then
                        区切位置加算 = 160
                    ElseIf txt_変更_要介護度は変わる前の要介護度 = "要介護２" Then
                        区切位置加算 = 190
                    ElseIf txt_変更_要介護度は変わる前の要介護度 = "要介護３" Then
                        区切位置加算 = 225
                    ElseIf txt_変更_要介護度は変わる前の要介護度 = "要介護４" Then
                        区切位置加算 = 255
                    ElseIf txt_変更_要介護度は変わる前の要介護度 = "要介護５" Then
                        区切位置加算 = 285
                    End If
                    .AttrCircle = True
                    .width = 20
                    .left = 位置_左 + 区切位置加算
                    .top = CInt(位置_上 + 丸高さ / 2 / 2)
                End With
                pageDataList.Add(cell)
            End If
        End If

        '要介護度区分変更日
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = txt_変更_変更日
            ' The change-date cell fills the remaining height, 行高さ - 丸高さ; for example, 180 - 120 =
            ' 60.
            .height = 行高さ - 丸高さ
        End With

        ' dataWidth 3 picks the stamp label (フリガナIndex + 2) as the anchor. The limit row copied
        ' below it lands in the birth-date row band, at that row's height.
        dataWidth = 3
        '限度区分
        基準cell = pageDataList(フリガナIndex + dataWidth - 1)
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = " 区分支給" : .Text2 = " 限度基準額"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 230
            .height = 行高さ
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' Monthly limit with thousands separators; for example, 16765 prints as 16,765. The
            ' unit text is an unframed cell laid over the right part of this 380 box.
            .Text1 = "  " & Format(i請求データ.保険証情報.月内_最高支給限度額, "##,##0")
            .Fontsize = 12 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            位置_左 = .left
            .width = 380
        End With
        基準cell = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = " 単位／月"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 位置_左 + 200
            .width = 180
        End With
        ' Copied right of the 380 value box kept in 基準cell, so the overlaid unit label does not
        ' push it to the right.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .NoFrame = False
            .Text1 = "限度額適用" : .Text2 = "期間"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .width = 200
        End With
        'update 2011/08/09
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell

            ' Unset validity dates print blank year and month placeholders.
            If mAdo.isNullDate(i請求データ.保険証情報.認定有効期間_開始) Then
                .Text1 = "　　  年  月 から"
            Else
                .Text1 = fc.d日付関係.和暦YM(i請求データ.保険証情報.認定有効期間_開始, False) & " から"
            End If
            If mAdo.isNullDate(i請求データ.保険証情報.認定有効期間_終了) Then
                .Text2 = "　　  年  月 まで"
            Else
                .Text2 = fc.d日付関係.和暦YM(i請求データ.保険証情報.認定有効期間_終了, False) & " まで"
            End If
            .Fontsize = 11 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .width = 400
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "前月迄の" : .Text2 = "短期入所" : .Text3 = "利用日数"
            .Fontsize = 6 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .width = 110
        End With
        ' A framed value box plus an unframed overlay sharing its left edge; the overlay puts 日 on
        ' its third line.
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = i請求データ.短期系日数_前月までの利用日数
            .Text2 = " "
            .Fontsize = 12 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            位置_左 = .left
            .width = max_right - .left
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .NoFrame = True
            .Text1 = " " : .Text2 = " " : .Text3 = " 日"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .left = 位置_左
            .width = max_right - .left
        End With

        '枠
        cell = New c印刷_Cell
        ' Bold outer frame from the top of the insurer row (保険者名Index - 1 is on that row) to the
        ' bottom of the last content cell. That cell is Count - 2 once this frame has been added.
        pageDataList.Add(cell)
        基準cell = pageDataList(保険者名Index - 1)
        With cell
            .NoFrame = False : .FrameBold = 2
            .left = 0 : .top = 基準cell.top
            .width = max_right
            基準cell = pageDataList(pageDataList.Count - 2)
            .height = 基準cell.top + 基準cell.height - .top
        End With

    End Sub

    ''' <summary>
    ''' Builds the body of one page. It draws a header (time, service, office, day numbers 1 to 31
    ''' with weekdays, totals), then exactly 13 row blocks, each with a 予定 and an 実績 line of 31 day
    ''' cells plus a total. Rows are read from the merged list starting at io行数, which is advanced
    ''' per row used; once the list runs out, the remaining blocks are drawn empty. Each block
    ''' copies its cells below the matching cells of the block above.
    ''' </summary>
    Private Sub print利用提供票_印刷_明細(ByVal isプランまたは実績 As FCLib.en.プランまたは実績, ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                ByRef i予定と実績マージ済み_提供票リスト As List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行), _
                         ByVal pageDataList As List(Of c印刷_Cell), ByRef io行数 As Integer)
        Dim listIndex As Integer
        Dim x As Integer
        Dim data_left_point As Integer
        Dim str_date As String
        Dim col_back As Color
        Dim i種類 As Integer
        Dim is回数印刷 As Boolean
        Dim lineCnt As Integer
        Dim 実績基準Index As Integer
        Dim tab_left As Integer
        Dim rowIndex As Integer
        Dim title_topLimit As Integer
        Dim total_topLimit As Integer
        Dim 曜日Index As Integer
        Dim cell As c印刷_Cell
        Dim 基準cell As c印刷_Cell
        Dim dest() As String = New String() {}

        ' Shading for weekends and holidays, chosen by DlgPrintAmikake: 0 gives darker grey, 1
        ' lighter grey, and any other value white.
        If PropRes.DlgPrintAmikake = 0 Then
            col_back = Color.FromArgb(212, 212, 212)
        ElseIf PropRes.DlgPrintAmikake = 1 Then
            col_back = Color.FromArgb(232, 232, 232)
        Else
            col_back = Color.White
        End If
        Dim datx As Date        'as データ日付
        Dim Int月内日付 As Integer
        Dim max_right As Integer = 2690
        Dim 単位数を保険給付率で祖整えする As Boolean
        Dim Is明細行 As Boolean

        cell = New c印刷_Cell
        With cell
            .Text1 = "提供時間帯"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .left = 0 : .top = 540
            .width = 210 : .height = 120
        End With
        pageDataList.Add(cell)
        lineCnt = pageDataList.Count - 1

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "サービス内容"
            .width = 310
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " サービス" : .Text2 = " 事業者" : .Text3 = " 事業所名"
            .width = max_right - .left
            tab_left = .left
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "日付"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            ' Day cells start 350 units right of the office column; each of the 31 days is 52
            ' wide, and 合計 takes the rest. The date row moves into the bottom 80 of the 120-unit
            ' header: 40 for day numbers and 40 for weekdays below them.
            .left = tab_left + 350 : .width = 100
            .top += ((.height - 80))
            .height = 40
            data_left_point = pageDataList.Count - 1
        End With
        datx = Nothing
        For rowIndex = 1 To 31
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .BackColor = Color.White
                datx = DateSerial(Year(PropRes.DlgPrintTaisyoNengetu), Month(PropRes.DlgPrintTaisyoNengetu), rowIndex)
                str_date = Year(PropRes.DlgPrintTaisyoNengetu) & "-" & Month(PropRes.DlgPrintTaisyoNengetu) & "-" & rowIndex
                ' Days are validated by parsing a year-month-day string, so days past the end of
                ' the month, such as day 30 of a 28-day month, print blank. DateSerial alone would
                ' roll them into the next month.
                If DateJpModule.IsDate(str_date) Then
                    .Text1 = rowIndex & ""
                    Int月内日付 = fc.d日付関係.曜日_Index(datx, True)
                    ' Weekday indexes of 1 or less and 7, and days reported by
                    ' mCashManager.Holiday, are shaded. Days reported by cデータ_登録_祝祭日 also get a
                    ' circle on the date number.
                    If Int月内日付 <= 1 Or Int月内日付 = 7 OrElse mCashManager.Holiday.IsHoliday(datx) Then
                        .BackColor = col_back
                    End If
                    If cデータ_登録_祝祭日.IsHoliday(datx) Then
                        .WithCircle = 17
                    End If
                Else
                    .Text1 = ""
                End If
                .width = 52
            End With
        Next
        '合計
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .BackColor = Color.White
            .Text1 = "合計"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8 : .FontBold = False
            .width = max_right - .left
        End With
        '曜日
        基準cell = pageDataList(data_left_point)
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = "曜日"
            曜日Index = pageDataList.Count - 1
        End With
        For rowIndex = 1 To 31
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .BackColor = Color.White
                datx = DateSerial(Year(PropRes.DlgPrintTaisyoNengetu), Month(PropRes.DlgPrintTaisyoNengetu), rowIndex)
                str_date = Year(PropRes.DlgPrintTaisyoNengetu) & "-" & Month(PropRes.DlgPrintTaisyoNengetu) & "-" & rowIndex
                If DateJpModule.IsDate(str_date) Then
                    .Text1 = Mid(fc.d日付関係.曜日_String(datx), 1, 1)
                    Int月内日付 = fc.d日付関係.曜日_Index(datx, True)
                    If Int月内日付 <= 1 Or Int月内日付 = 7 OrElse mCashManager.Holiday.IsHoliday(datx) Then
                        .BackColor = col_back
                    End If
                    ' On the weekday row, index 1 is circled; indexes of 1 or less print red, 7
                    ' prints blue, and the others print black.
                    If Int月内日付 = 1 Then
                        .WithCircle = 17
                    End If

                    If Int月内日付 <= 1 Then
                        .FontColor = Color.Red
                    ElseIf Int月内日付 = 7 Then
                        .FontColor = Color.Blue
                    Else
                        .FontColor = Color.Black
                    End If
                Else
                    .Text1 = ""
                End If
                .width = 52
            End With
        Next
        '回数
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .FontColor = Color.Black
            .BackColor = Color.White
            .Text1 = "回数"
            .width = max_right - .left
        End With

        ' Bold frame around the header row, anchored on lineCnt, the 提供時間帯 cell.
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            基準cell = pageDataList(lineCnt)
            .left = 基準cell.left : .height = 基準cell.height
            .top = 基準cell.top : .width = max_right
            .FrameBold = 4
        End With

        ' title_topLimit is the index of the time cell of the block above, and total_topLimit the
        ' index of its 実績 label (the 曜日 label for the first block). Each block copies below them
        ' and then updates both.
        title_topLimit = lineCnt
        total_topLimit = 曜日Index
        rowIndex = 1
        '表ループコントロール
        Do
            lineCnt = title_topLimit
            基準cell = pageDataList(lineCnt)
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9 : .FontBold = True
                ' i種類 is used here as the block height of 80, not as a service type; the 予定 and 実績
                ' lines each take half of it.
                i種類 = 80
                .height = i種類 : is回数印刷 = False
                .Text1 = "" : .Text2 = "" : .Text3 = ""
                ' listIndex is the row for this block. Once io行数 is past the end of the list, the
                ' block stays blank.
                listIndex = io行数
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    Dim i種類INteger As Integer = fc.ToInt(i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス種類, False)
                    Dim sa_サービスコード As String = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービスコード
                    Dim is_オプション行の単位数計算不要 As Boolean = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Isオプション行
                    Dim is小規模多機能_非登録 As Boolean = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is小規模多機能_期間あり_スケジュール
                    Dim is小規模多機能_初期加算_非登録 As Boolean = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is小規模多機能_初期加算_スケジュール
                    Dim is夜間訪問_基本_非登録 As Boolean = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is夜間訪問_基本_スケジュール
                    Dim sa_サービス開始_日時 As Date = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス開始_日時
                    Dim sa_サービス終了_日時 As Date = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス終了_日時
                    Dim is_通院乗降 As Boolean = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is通院乗降
                    ' When the plan side has no start time, the code, flags and times are taken
                    ' from the actual side. The service type is always read from the plan side.
                    If mAdo.isNullDate(sa_サービス開始_日時) Then
                        sa_サービスコード = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービスコード
                        is_オプション行の単位数計算不要 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Isオプション行
                        is小規模多機能_非登録 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is小規模多機能_期間あり_スケジュール
                        is小規模多機能_初期加算_非登録 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is小規模多機能_初期加算_スケジュール
                        is夜間訪問_基本_非登録 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is夜間訪問_基本_スケジュール
                        sa_サービス開始_日時 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービス開始_日時
                        is_通院乗降 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is通院乗降
                        sa_サービス終了_日時 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービス終了_日時
                    End If
                    ' VB And binds tighter than Or, so the test for a code starting with 2 applies
                    ' only to type 71; types 61, 65, 66, 73 and 75 always qualify. With
                    ' PropIni.Print月一サービス_実回数印刷 on, such rows show their count in parentheses
                    ' beside the totals.
                    If 61 = i種類INteger Or 65 = i種類INteger Or 66 = i種類INteger Or 73 = i種類INteger Or 75 = i種類INteger Or _
                        71 = i種類INteger And Mid(sa_サービスコード, 1, 1) = "2" Then
                        If PropIni.Print月一サービス_実回数印刷 Then
                            is回数印刷 = True       'ここで月次サービスの改行判断する
                        End If
                    End If
                    ' The time range prints only for detail rows. It is never printed for types
                    ' 38, 39, 17, 67 and 21 to 26. Types 73 and 75 skip it when either small-scale
                    ' schedule flag is set, 71 for the night-visit basic schedule, 99 when the row
                    ' spans 0:00 to 23:59, and other types for option rows. 通院乗降 rows show only
                    ' the start time.
                    Is明細行 = True
                    If 38 = i種類INteger Or 39 = i種類INteger Then
                        Is明細行 = False
                    ElseIf i種類INteger = 17 Or i種類INteger = 67 Then
                        Is明細行 = False
                    ElseIf 21 <= i種類INteger And i種類INteger <= 26 Then
                        Is明細行 = False
                    ElseIf i種類INteger = 73 Or i種類INteger = 75 Then
                        If is小規模多機能_非登録 Then
                            Is明細行 = False
                        End If
                        If is小規模多機能_初期加算_非登録 Then
                            Is明細行 = False
                        End If
                    ElseIf i種類INteger = 71 Then
                        If is夜間訪問_基本_非登録 Then
                            Is明細行 = False
                        End If
                    ElseIf i種類INteger = 99 Then
                        If DateJp.CDate("0:00") = DateJp.CDate(fc.d日付関係.時間HM(sa_サービス開始_日時, False)) AndAlso DateJp.CDate("23:59") = DateJp.CDate(fc.d日付関係.時間HM(sa_サービス終了_日時, False)) Then
                            Is明細行 = False
                        End If
                    Else
                        If is_オプション行の単位数計算不要 Then
                            Is明細行 = False
                        End If
                    End If
                    If Is明細行 Then
                        '項目：提供時間帯
                        .Text1 = fc.d日付関係.時間HM(sa_サービス開始_日時, False)
                        If is_通院乗降 Then
                            'no print
                        Else
                            .Text1 = .Text1 & " ～"
                            .Text2 = "   " & fc.d日付関係.時間HM(sa_サービス終了_日時, False)
                        End If
                    End If
                End If
            End With
            ' This block's time cell becomes the anchor for the next block.
            title_topLimit = pageDataList.Count - 1

            'サービスコードをセット
            単位数を保険給付率で祖整えする = False

            ' Rows calculated per month (一月につき) on either side hide their day counts; their totals
            ' still print.
            If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                If i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.算定単位 = en.スケジュール_算定単位.一月につき Then
                    単位数を保険給付率で祖整えする = True
                End If
                If i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.算定単位 = en.スケジュール_算定単位.一月につき Then
                    単位数を保険給付率で祖整えする = True
                End If
            End If

            基準cell = pageDataList(lineCnt + 1)
            ' lineCnt + 1 and lineCnt + 2 are the content and office cells of the block above,
            ' because every block adds its time, content and office cells in that order.
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10 : .FontBold = True
                .height = i種類
                '項目：サービス内容
                .Text1 = "" : .Text2 = "" : .Text3 = ""
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    Dim serviceNameX As String = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス名称
                    If 99 = fc.ToInt(i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス種類, False) Then
                        serviceNameX = mCashManager.Get保険外サービス情報(i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.保険外コード).課金名称
                    End If
                    If "" = serviceNameX Then
                        serviceNameX = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービス名称
                        If 99 = fc.ToInt(i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービス種類, False) Then
                            serviceNameX = mCashManager.Get保険外サービス情報(i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.保険外コード).課金名称
                        End If
                    End If
                    .Text1 = serviceNameX
                    ' Names over 8 characters split into 8 and the rest. Names over 16 characters
                    ' use font 8 and split into 10 and the rest. For example, a 12-character name
                    ' prints 8 then 4, and a 20-character name prints 10 then 10.
                    If Len(serviceNameX) > 8 Then
                        .Text1 = Mid(serviceNameX, 1, 8)
                        .Text2 = Mid(serviceNameX, 9)
                        If Len(serviceNameX) > 16 Then
                            .Fontsize = 8
                            .Text1 = Mid(serviceNameX, 1, 10)
                            .Text2 = Mid(serviceNameX, 11)
                        End If
                    End If
                    .FontColor = Color.Black
                    ' A row with no name from either side prints in red with ?? in front.
                    If "" = serviceNameX Then
                        .FontColor = Color.Red
                        .Text1 = "??" & .Text1
                    End If
                End If
            End With

            基準cell = pageDataList(lineCnt + 2)
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 9 : .FontBold = False
                .height = i種類
                .Text1 = "" : .Text2 = "" : .Text3 = ""
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    ' Office name fallback: the plan row, its parent, the actual row, then its
                    ' parent; the first non-empty value wins.
                    Dim buservice名称 As String = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.サービス種類用_事業所名
                    If "" = buservice名称 AndAlso i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.親データ IsNot Nothing Then
                        buservice名称 = i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.親データ.サービス種類用_事業所名
                    End If
                    If "" = buservice名称 Then
                        buservice名称 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.サービス種類用_事業所名
                    End If
                    If "" = buservice名称 AndAlso i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.親データ IsNot Nothing Then
                        buservice名称 = i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.親データ.サービス種類用_事業所名
                    End If
                    ' Wrapped at 10 characters into up to three lines. If a third line is needed,
                    ' the name is rewrapped at 11 characters and only two lines are kept.
                    dest = fc.s文字関係.RedimPreserve(m印刷処理.MakeSentence(buservice名称, 10, vbCrLf, False), 3)
                    .Text1 = dest(1)
                    .Text2 = dest(2)
                    .Text3 = dest(3)
                    If .Text3 <> "" Then
                        .FontName = "ＭＳ Ｐゴシック"
                        .Fontsize = 9
                        dest = m印刷処理.MakeSentence(buservice名称, 11, vbCrLf, False)
                        .Text1 = dest(1)
                        .Text2 = dest(2)
                        .Text3 = ""
                    End If
                End If
                .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中
            End With

            曜日Index = total_topLimit
            基準cell = pageDataList(曜日Index)
            ' The 予定 label goes under the previous block's 実績 label. 実績基準Index then points at it,
            ' so the 実績 line follows underneath.
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .height = CInt(i種類 / 2)
                .Text1 = "予定"
                実績基準Index = pageDataList.Count - 1
            End With

            '予定ループコントロール
            For x = 1 To 31
                基準cell = pageDataList(曜日Index + x)
                ' Day x is copied below day x of the line above, because each line adds its label,
                ' then 31 day cells, then its total.
                cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
                With cell
                    .BackColor = Color.White
                    datx = DateSerial(Year(PropRes.DlgPrintTaisyoNengetu), Month(PropRes.DlgPrintTaisyoNengetu), x)
                    str_date = "" & Year(PropRes.DlgPrintTaisyoNengetu) & "-" & Month(PropRes.DlgPrintTaisyoNengetu) & "-" & x
                    If DateJpModule.IsDate(str_date) Then
                        '曜日
                        Int月内日付 = fc.d日付関係.曜日_Index(datx, True)
                        If Int月内日付 <= 1 Or Int月内日付 = 7 OrElse mCashManager.Holiday.IsHoliday(datx) Then
                            .BackColor = col_back
                        End If
                    End If
                    .FontColor = Color.Black
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11 : .FontBold = True
                    .height = CInt(i種類 / 2)
                    .Text1 = "" : .Text2 = "" : .Text3 = ""
                    If listIndex < i予定と実績マージ済み_提供票リスト.Count Then
                        ' Shows the day's count held at index 8 of サービス日 for the plan row, unless
                        ' the row is calculated per month.
                        If Not 単位数を保険給付率で祖整えする AndAlso i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.日付リスト.サービス日(8, x) > 0 Then
                            .Text1 = CStr(i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.日付リスト.サービス日(8, x))
                        End If
                    End If
                End With
            Next
            '予定合計
            基準cell = pageDataList(曜日Index + x)
            ' After the loop x is 32, so 曜日Index + 32 is the total cell of the line above.
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .BackColor = Color.White
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11 : .FontBold = True
                .FontColor = Color.Black
                .height = CInt(i種類 / 2)
                .Text1 = "" : .Text2 = "" : .Text3 = ""
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    ' Total from サービス日(0, 0); welfare equipment and night-visit basic rows print 1
                    ' instead. With is回数印刷, the count from 公費含む回数(8) is appended in parentheses
                    ' after the total is padded to two characters: total 4 and count 2 give '
                    ' 4(2)', and no total gives '  (2)'.
                    If i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.日付リスト.サービス日(0, 0) > 0 Then
                        If i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is福祉用具 OrElse i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.Is夜間訪問_基本_スケジュール Then
                            .Text1 = "1"
                        Else
                            .Text1 = CStr(i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.日付リスト.サービス日(0, 0))       'update 2010/05/20
                        End If
                    End If
                    If is回数印刷 AndAlso i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.公費含む回数(8) > 0 Then
                        .Fontsize = 9
                        .FontBold = False
                        If Len(.Text1) = 0 Then
                            .Text1 = "  "
                        End If
                        If Len(.Text1) = 1 Then
                            .Text1 = " " & .Text1
                        End If
                        .Text1 = .Text1 & "(" & i予定と実績マージ済み_提供票リスト(listIndex).予定_提供票.公費含む回数(8) & ")"
                    End If
                End If
            End With

            基準cell = pageDataList(実績基準Index)
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .height = CInt(i種類 / 2)
                .Text1 = "実績"
                total_topLimit = pageDataList.Count - 1
            End With

            '実績ループコントロール
            For x = 1 To 31
                基準cell = pageDataList(実績基準Index + x)
                cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
                With cell
                    ' Actual day cells are always shaded. In actual mode, their non-empty values
                    ' print red.
                    .BackColor = col_back
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 11 : .FontBold = True
                    .FontColor = Color.Black
                    .height = CInt(i種類 / 2)
                    .Text1 = "" : .Text2 = "" : .Text3 = ""
                    If listIndex < i予定と実績マージ済み_提供票リスト.Count Then
                        If Not 単位数を保険給付率で祖整えする AndAlso i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.日付リスト.サービス日(8, x) > 0 Then
                            .Text1 = CStr(i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.日付リスト.サービス日(8, x))

                            If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                                .FontColor = Color.Red
                            End If

                        End If
                    End If
                End With
            Next
            '実績合計
            基準cell = pageDataList(実績基準Index + x)
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .BackColor = col_back
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11 : .FontBold = True
                .FontColor = Color.Black
                .height = CInt(i種類 / 2)
                .Text1 = "" : .Text2 = "" : .Text3 = ""
                If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                    If i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.日付リスト.サービス日(0, 0) > 0 Then
                        If i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is福祉用具 OrElse i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.Is夜間訪問_基本_スケジュール Then
                            .Text1 = "1"
                        Else
                            .Text1 = CStr(i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.日付リスト.サービス日(0, 0))
                        End If
                    End If

                    If is回数印刷 And i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.公費含む回数(8) > 0 Then
                        .Fontsize = 9
                        .FontBold = False
                        If Len(.Text1) = 0 Then
                            .Text1 = "  "
                        End If
                        If Len(.Text1) = 1 Then
                            .Text1 = " " & .Text1
                        End If
                        .Text1 = .Text1 & "(" & i予定と実績マージ済み_提供票リスト(listIndex).実績_提供票.公費含む回数(8) & ")"
                    End If

                    If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                        .FontColor = Color.Red
                    End If

                End If
            End With

            '行の枠
            基準cell = pageDataList(title_topLimit)
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Bold frame around the whole block, using the time cell's top and its 80 height.
            With cell
                .FrameBold = 4
                .left = 基準cell.left
                .height = 基準cell.height
                .top = 基準cell.top
                .width = max_right
            End With

            ' io行数 moves on only while rows remain, so the caller's while loop ends once every row
            ' is placed.
            If io行数 < i予定と実績マージ済み_提供票リスト.Count Then
                io行数 += 1
            End If
            rowIndex += 1
        Loop While (rowIndex <= 13)

        '印刷番号を印刷
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        ' Program information line under the last block. getプログラム情報 returns an empty string, so
        ' nothing visible prints.
        With cell
            .NoFrame = True
            .left = max_right : .width = 0
            .top = 基準cell.top + 基準cell.height + 10 : .height = 30
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6         'edit 2010/09/08
            .Text1 = getプログラム情報()
        End With

        ' Plan 提供票 pages add a hand-fill result line below when PropIni.Is印刷_実績報告記入欄あり is on.
        If is利用票または提供票 = FCLib.en.利用票または提供票.提供票 AndAlso isプランまたは実績 = FCLib.en.プランまたは実績.予定 AndAlso PropIni.Is印刷_実績報告記入欄あり Then
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.真下, 1)
            With cell
                .top += 30 : .left = 50
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .NoFrame = True : .WithUnderLine = 6 'under line
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .Text1 = "実施結果：□計画通り　□変更あり　　実績単位数：　　　　　単位 "
            End With
        End If

    End Sub

    ''' <summary>
    ''' Builds the annex pages. 利用票 runs one pass with no office, and 提供票 one pass for i印刷対象_事業所番号.
    ''' With is連携, no pass runs; the office numbers of the total rows are appended to
    ''' i連携_指定FK_事業所リスト instead. Each pass sets m処理対象_事業所番号, rebuilds the data as 提供票 so the handler
    ''' can split rows by office, and emits 15 rows per page.
    ''' </summary>
    Public Sub Print利用提供票_別表(ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                        ByVal isプランまたは実績 As FCLib.en.プランまたは実績, _
                        ByVal is保険外サービスを印刷しない As Boolean, _
                        ByVal i請求データ As c請求_利用者情報, _
                        ByRef i別表_明細行と合計行リスト As List(Of c請求_基本), _
                        ByVal pAllDataList As List(Of List(Of c印刷_Cell)), _
                        ByVal PrefixId As String, _
                        ByVal i印刷対象_事業所番号 As String, _
                        ByVal is連携 As Boolean, _
                        ByVal i連携_加入者ID As String, _
                        ByVal i連携_指定FK_事業所リスト As List(Of String))

        Dim ls_処理対象事業所 As New List(Of String)
        If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
            ls_処理対象事業所.Add("")
        ElseIf is連携 = False Then
            ls_処理対象事業所.Add(i印刷対象_事業所番号)
        ElseIf is連携 Then
            Dim sqlw_事業所 As New cSqlString
            For Each 請求 As c請求_基本 In i別表_明細行と合計行リスト
                With 請求
                    If Not .Is合計行 Then Continue For
                    sqlw_事業所.Add(.事業所番号, True, "", ",", "")
                End With
            Next
            For Each txx As String In sqlw_事業所.List
                i連携_指定FK_事業所リスト.Add(txx)
            Next
        End If

        For Each en処理対象事業所 As String In ls_処理対象事業所


            m処理対象_事業所番号 = en処理対象事業所

            make利用票データ(isプランまたは実績, FCLib.en.利用票または提供票.提供票, is保険外サービスを印刷しない, _
                              i請求データ)

            m別表_明細行と合計行リスト = c印刷_利用提供票_別表.trim特地加算_明細行(m別表_明細行と合計行リスト)

            ' cw is advanced ByRef by the page builder, up to 15 rows per page. For example, 20
            ' rows give two pages, rows 0 to 14 and 15 to 19, and only the last page gets the
            ' totals block. An empty list gives no page.
            Dim cw As Integer = 0
            Do While cw < m別表_明細行と合計行リスト.Count
                Dim ls明細行と合計行 As New List(Of c印刷_Cell)
                print利用票別表_印刷_ヘッダと明細とフッタ(is利用票または提供票, isプランまたは実績, ls明細行と合計行, cw, is連携, i連携_加入者ID)
                pAllDataList.Add(ls明細行と合計行)
                If PropRes.DlgPrintByJigyosyo Then
                    If 0 < ls明細行と合計行.Count Then
                        ls明細行と合計行(0).prefix = PrefixId & Format(pAllDataList.Count + 1, "000")
                    End If
                End If
            Loop 'loop row1

        Next

    End Sub

    ''' <summary>
    ''' Returns a new list without the rows that are special-area detail rows but not total rows.
    ''' Order is kept and the input list is left as it was. The input must not be Nothing.
    ''' </summary>
    Private Shared Function trim特地加算_明細行(i別表_明細行_合計行リスト As List(Of c請求_基本)) As List(Of c請求_基本)

        Dim Ls As New List(Of c請求_基本)
        For Each 請求Db1行 As c請求_基本 In i別表_明細行_合計行リスト
            With 請求Db1行
                If Not .Is合計行 AndAlso .Is明細行 AndAlso .Is特地加算行 Then
                    Continue For
                End If
            End With
            Ls.Add(請求Db1行)
        Next

        Return Ls
    End Function

    ''' <summary>
    ''' Rebuilds m請求計算情報 as a clone of i請求データ for one page type. It zeroes every total, then clears
    ''' and re-adds the plan and actual schedules, skipping type 99 when is保険外サービスを印刷しない is set. It
    ''' then builds the slot and annex lists for both sides, merges them and filters the merged
    ''' rows.
    ''' </summary>
    Private Sub make利用票データ(ByVal isプランまたは実績 As FCLib.en.プランまたは実績, _
                           ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                           ByVal is保険外サービスを印刷しない As Boolean, _
                           ByVal i請求データ As c請求_利用者情報)


        m単位数_利用分 = 0
        m単位数_種類支給限度基準を超える単位数 = 0
        m単位数_種類支給限度内 = 0
        m単位数_区分支給限度基準を超える単位数 = 0
        m単位数_区分支給限度内 = 0
        m単位数_区分支給限度対象外単位数 = 0
        m金額_費用総額 = 0
        m金額_保険負担分 = 0
        m金額_公費負担分 = 0
        m金額_利用者負担分 = 0
        m金額_利用者負担_全額自費分 = 0

        m単位数_その他事業所分_利用分 = 0
        m単位数_その他事業所分_種類支給限度基準を超える単位数 = 0
        m単位数_その他事業所分_種類支給限度内 = 0
        m単位数_その他事業所分_区分支給限度基準を超える単位数 = 0
        m単位数_その他事業所分_区分支給限度内 = 0
        m単位数_その他事業所分_区分支給限度対象外単位数 = 0
        m金額_その他事業所分_費用総額 = 0
        m金額_その他事業所分_保険負担分 = 0
        m金額_その他事業所分_公費負担分 = 0
        m金額_その他事業所分_利用者負担分 = 0
        m金額_その他事業所分_利用者負担_全額自費分 = 0

        Dim Db別表リスト As List(Of c請求_基本) = Nothing
        Dim Db別表リスト_実績 As List(Of c請求_基本) = Nothing

        m請求計算情報 = c請求_利用者情報.Clone(i請求データ)

        Dim is日付順ソート As Boolean
        With m請求計算情報
            .Clearスケジュール情報()
            Dim ci_プラン As c月間DB_データ
            For Each ci_プラン In m請求計算情報.DB月間プラン_リスト
                If is保険外サービスを印刷しない AndAlso 99 = fc.ToInt(ci_プラン.対象_サービス種類, False) Then
                    Continue For
                End If
                .Makeサービス種類別スケジュール_リスト追加(m請求計算情報.DB月単位情報_プラン, ci_プラン, FCLib.en.プランまたは実績.予定)
            Next

            ' Per-unit lists are initialised for the side being printed; the other side is built
            ' with date-order sorting instead.
            is日付順ソート = False
            If isプランまたは実績 <> FCLib.en.プランまたは実績.予定 Then
                is日付順ソート = True
            Else
                .Makeサービス種類別単位数リスト初期化(m請求計算情報.DB月間プラン_リスト, m請求計算情報.DB月単位情報_プラン, m請求計算情報.DB単位数管理プラン_リスト)
            End If
            ' 提供票 plan rows use the per-office print order and 利用票 plan rows use the screen order.
            ' Actual rows always use the per-office order.
            If is利用票または提供票 = FCLib.en.利用票または提供票.提供票 Then
                .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, FCLib.en.プランまたは実績.予定)        'update 2010/11/22
            Else
                .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算, FCLib.en.プランまたは実績.予定)
            End If
            ' Cleared before Make別表リスト. After this point only the Notify合計行作成完了 handler sets it
            ' again.
            m別表_明細行と合計行リスト = Nothing
            Db別表リスト = .Make別表リスト(FCLib.en.プランまたは実績.予定, is日付順ソート)      '社内用に特地加算を含む
            Db別表リスト = trim特地加算_明細行(Db別表リスト)                               'ダイレクト印刷の場合特地加算行を除く Rev 2011/5/23
            .予定_別表リスト = Db別表リスト

            '実績
            Dim ci_実績 As c月間DB_データ
            For Each ci_実績 In m請求計算情報.DB月間実績_リスト
                If is保険外サービスを印刷しない AndAlso 99 = fc.ToInt(ci_実績.対象_サービス種類, False) Then
                    Continue For
                End If
                .Makeサービス種類別スケジュール_リスト追加(m請求計算情報.DB月単位情報_実績, ci_実績, FCLib.en.プランまたは実績.実績)
            Next
            is日付順ソート = False
            If isプランまたは実績 <> FCLib.en.プランまたは実績.実績 Then
                is日付順ソート = True
            Else
                .Makeサービス種類別単位数リスト初期化(m請求計算情報.DB月間実績_リスト, m請求計算情報.DB月単位情報_実績, m請求計算情報.DB単位数管理実績_リスト)
            End If
            .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, FCLib.en.プランまたは実績.実績)      'update 2010/11/22

            Db別表リスト_実績 = .Make別表リスト(FCLib.en.プランまたは実績.実績, is日付順ソート)
            Db別表リスト_実績 = trim特地加算_明細行(Db別表リスト_実績)                           'ダイレクト印刷の場合特地加算行を除く Rev 2011/5/23
            .実績_別表リスト = Db別表リスト_実績
            '予定、実績サービスのマージ
            .提供票データリスト_マージ()


            ' Merged-row filter. In actual mode, rows whose actual side is a special-area row are
            ' dropped. In plan mode, a row is kept only if its plan side is not special-area, has
            ' a service code or is type 99, and has an office FK; its actual side is replaced by a
            ' new c請求_基本 that carries only the service type.
            Dim new_ls_表示印刷用_提供票リスト As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
            If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then

                For i As Integer = 0 To .表示印刷用_提供票リスト.Count - 1
                    If .表示印刷用_提供票リスト(i).実績_提供票.Is特地加算行 = False Then
                        new_ls_表示印刷用_提供票リスト.Add(.表示印刷用_提供票リスト(i))
                    End If
                Next
                .表示印刷用_提供票リスト = new_ls_表示印刷用_提供票リスト
            Else

                For i As Integer = 0 To .表示印刷用_提供票リスト.Count - 1
                    Dim data As c請求_利用者情報.提供票_予定と実績_マージ後の１行 = .表示印刷用_提供票リスト(i)
                    If data.予定_提供票.Is特地加算行 = False Then
                        If "" <> data.予定_提供票.サービスコード OrElse _
                            99 = fc.ToInt(data.予定_提供票.サービス種類, False) Then
                            If "" <> data.予定_提供票.FK_事業所 Then
                                Dim 行 As New c請求_利用者情報.提供票_予定と実績_マージ後の１行
                                行.予定_提供票 = data.予定_提供票
                                行.実績_提供票 = New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, False, "", data.予定_提供票.サービス種類)
                                new_ls_表示印刷用_提供票リスト.Add(行)
                            End If
                        End If
                    End If
                Next

                .表示印刷用_提供票リスト = new_ls_表示印刷用_提供票リスト
            End If

        End With

    End Sub


    ''' <summary>
    ''' Runs when the clone reports its total rows. In サービス提供 mode it keeps own-office rows only,
    ''' and it always drops special-area detail rows. It then sums units and amounts into the m単位数_
    ''' and m金額_ fields and takes the special-area units back out of 利用分 and 区分支給限度基準を超える. For
    ''' example, a sum of 1,200 units that includes a special-area row of 100 leaves 1,100 in
    ''' m単位数_利用分.
    ''' </summary>
    Private Sub m請求計算情報_Notify合計行作成完了(ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ)) Handles m請求計算情報.Notify合計行作成完了

        Me.m別表_明細行と合計行リスト = New List(Of c請求_基本)
        For Each 請求 As c請求_基本 In i別表_合計行リスト
            If fc.Isサービス提供モード Then
                If Not mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(請求.サービス種類, False), 請求.FK_事業所) Then Continue For                     '2010/01/09
            End If

            If Not 請求.Is合計行 AndAlso 請求.Is明細行 AndAlso 請求.Is特地加算行 Then
                Continue For
            End If
            Me.m別表_明細行と合計行リスト.Add(請求)
        Next

        Dim ls空 As List(Of c単位数管理DB_データ)
        Dim sum_種類ごと保険対象外単位数() As Integer
        ReDim sum_種類ごと保険対象外単位数(99)
        ls空 = Nothing
        With m請求計算情報
            .Sum単位数_金額(Me.m別表_明細行と合計行リスト, sum_種類ごと保険対象外単位数, ls空, _
                 m単位数_利用分, m単位数_種類支給限度基準を超える単位数, m単位数_種類支給限度内, m単位数_区分支給限度基準を超える単位数, m単位数_区分支給限度内, m単位数_区分支給限度対象外単位数, _
                   m金額_費用総額, m金額_保険負担分, m金額_公費負担分, m金額_利用者負担分, m金額_利用者負担_全額自費分, False)

            For Each 請求 As c請求_基本 In Me.m別表_明細行と合計行リスト
                With 請求
                    If Not .Is特地加算行 Then Continue For
                    Me.m単位数_利用分 -= .公費含むサービス単位数_金額(0)
                    Me.m単位数_区分支給限度基準を超える単位数 -= .区分支給限度基準を超える単位数
                End With
            Next

            'rev 2011/06/16
            If "" <> m処理対象_事業所番号 Then
                ' Office split, done only when m処理対象_事業所番号 is set. Total rows of other offices are
                ' summed into the その他事業所分 fields, with their special-area units removed from 利用分
                ' only. その他事業所の給付率 ends up as the rate of the last such row.
                Dim Ls_対象事業所以外 As New List(Of c請求_基本)
                Dim sum_種類ごと保険対象外単位数_その他分() As Integer
                ReDim sum_種類ごと保険対象外単位数_その他分(100)
                Dim ls空_その他分 As New List(Of c単位数管理DB_データ)
                Dim その他事業所の給付率 As Double = 0
                For Each 請求 As c請求_基本 In i別表_合計行リスト
                    With 請求
                        If Not .Is合計行 Then Continue For
                        If .事業所番号 = m処理対象_事業所番号 Then Continue For

                        Ls_対象事業所以外.Add(請求)
                        その他事業所の給付率 = .保険給付率
                    End With
                Next
                If Ls_対象事業所以外.Count > 0 Then
                    .Sum単位数_金額(Ls_対象事業所以外, sum_種類ごと保険対象外単位数_その他分, ls空_その他分, _
                        m単位数_その他事業所分_利用分, m単位数_その他事業所分_種類支給限度基準を超える単位数, m単位数_その他事業所分_種類支給限度内, _
                        m単位数_その他事業所分_区分支給限度基準を超える単位数, m単位数_その他事業所分_区分支給限度内, m単位数_その他事業所分_区分支給限度対象外単位数, _
                        m金額_その他事業所分_費用総額, m金額_その他事業所分_保険負担分, m金額_その他事業所分_公費負担分, m金額_その他事業所分_利用者負担分, m金額_その他事業所分_利用者負担_全額自費分, False)

                    For Each 請求 As c請求_基本 In Ls_対象事業所以外
                        With 請求
                            If Not .Is特地加算行 Then Continue For
                            Me.m単位数_その他事業所分_利用分 -= .公費含むサービス単位数_金額(0)
                        End With
                    Next
                    ' In 居宅支援 mode, the annex list is replaced by every row of this office from
                    ' the event's list, in event order. The own-office and special-area filters
                    ' above are not applied to these rows. One synthetic 他事業所計 total row with the
                    ' other offices' sums follows; its service type is blanked after construction.
                    If fc.Is居宅支援モード Then

                        Dim x_他事業所合計行 As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, False, "", "11")
                        With x_他事業所合計行
                            .Is合計行 = True : .Is明細行 = True : .サービス種類 = ""
                            .保険給付率 = その他事業所の給付率
                            .提供票用_事業所名 = "他事業所"
                            .サービス名称 = "他事業所計"
                            .公費含むサービス単位数_金額(0) = Me.m単位数_その他事業所分_利用分
                            .種類支給限度基準を超える単位数 = Me.m単位数_その他事業所分_種類支給限度基準を超える単位数
                            .公費含む種類支給限度基準内単位数(0) = Me.m単位数_その他事業所分_種類支給限度内
                            .区分支給限度基準を超える単位数 = Me.m単位数_その他事業所分_区分支給限度基準を超える単位数
                            .公費含む区分支給限度基準内単位数(0) = Me.m単位数_その他事業所分_区分支給限度内

                            .公費含む区分支給限度対象外_単位数(0) = Me.m単位数_その他事業所分_区分支給限度対象外単位数
                            .費用総額 = Me.m金額_その他事業所分_費用総額
                            .保険給付額 = Me.m金額_その他事業所分_保険負担分
                            .利用者負担額_保険対象分 = Me.m金額_その他事業所分_利用者負担分
                            .利用者負担額_全額自費分 = Me.m金額_その他事業所分_利用者負担_全額自費分
                        End With

                        With Me.m別表_明細行と合計行リスト
                            .Clear()
                            For Each 請求 As c請求_基本 In i別表_合計行リスト
                                If 請求.事業所番号 <> m処理対象_事業所番号 Then Continue For
                                .Add(請求)
                            Next
                            .Add(x_他事業所合計行)

                        End With
                    End If

                End If
            End If
        End With

    End Sub


    ''' <summary>
    ''' Returns the two-character service types of total rows whose type maps to True in
    ''' kohiSyuruiList, joined by cSqlString.Text. Callers treat an empty result as no applicable
    ''' service.
    ''' </summary>
    Private Function editKohiSyuruiList(ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef kohiSyuruiList As Dictionary(Of String, Boolean)) As String
        Dim sqlw_保険対象外 As New cSqlString
        For Each 請求 As c請求_基本 In i別表_合計行リスト
            With 請求
                If Not .Is合計行 Then Continue For
                If kohiSyuruiList.ContainsKey(.サービス種類) AndAlso kohiSyuruiList(.サービス種類) Then
                    sqlw_保険対象外.Add(Left(.サービス種類, 2), True, "", ",", "")
                End If
            End With
        Next

        Return sqlw_保険対象外.Text("", False, True)
    End Function


    ''' <summary>
    ''' Builds one annex page. It contains the title block and the 19-column limit table with 15
    ''' rows starting at lineCnt, which is advanced ByRef. The totals block appears only on the page
    ''' that reaches the end of the list. Then follow the fixed type-limit table, short-stay days,
    ''' care level and validity, the optional public-expense block and the own-office box. Column
    ''' widths come from wx_No2dan, indexed 1 to 19, with x counting columns as cells are added.
    ''' </summary>
    Private Sub print利用票別表_印刷_ヘッダと明細とフッタ(ByVal is利用票または提供票 As FCLib.en.利用票または提供票, _
                                    ByVal isプランまたは実績 As FCLib.en.プランまたは実績, _
                                                        ByRef pageDataList As List(Of c印刷_Cell), ByRef lineCnt As Integer, ByVal is連携 As Boolean, ByVal i連携_加入者ID As String)
        'rev 2011/06/16 メソッドの構成の変更
        Dim i As Integer
        Dim rowIndex As Integer
        Dim col_back As Color
        Dim x As Integer
        Dim col_leftpoint As Integer
        Dim x_wide As Integer
        Dim dbi As Integer
        Dim x_toppoint As Integer
        Dim titleHigh As Integer
        Dim 枠left As Integer
        Dim 枠top As Integer
        Dim 枠width As Integer
        Dim 枠高さ As Integer
        Dim 割引対象単位数 As Boolean
        Dim cell As c印刷_Cell
        Dim 基準cell As c印刷_Cell
        Dim c行の頭 As c印刷_Cell
        Dim dest() As String = New String() {}

        col_back = Color.FromArgb(212, 212, 212)   'Gray20

        Dim max_right As Integer = 2660             'max_right
        ' Preventive titles move left by 100 to make room for the 介護予防 prefix.
        Dim is予防表示 As Boolean = m請求計算情報.保険証情報.Is月途中_予防_予防

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Copies = 1

            If is連携 Then
                .prefix = i連携_加入者ID
            ElseIf is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
                .prefix = "0000000000"
            End If

            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.DlgWakugaiInsatuBi, "作成年月日")
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .left = 2120 : .top = 0
            .width = 600 : .height = 50
        End With

        '改頁ヘッダ
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(PropRes.DlgPrintTaisyoNengetu) & "分"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.上
            .left = 1000
            If is予防表示 Then
                .left = 900
            End If
            .top = 70
            .width = 0 : .height = 0
        End With

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            If PropRes.DlgPrintTaisyoPlanJotai = "試算" Then
                .FontColor = Color.Red
                .Text1 = "【試算】"
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            ' 枠left and 枠top are still zero here; they are only set for the office box near the
            ' end. The 試算 mark therefore sits at (10, 30).
            .left = 枠left + 10
            .top = 枠top + 30
            .width = 0 : .height = 0
        End With

        ' 提供票 addressee: the first annex row's office name, followed by 用 when the processed
        ' office is the own office or in サービス提供 mode, else by 様.
        If is利用票または提供票 = FCLib.en.利用票または提供票.提供票 Then
            cell = New c印刷_Cell
            pageDataList.Add(cell)

            With cell
                .Text1 = ""
                If m別表_明細行と合計行リスト.Count > 0 Then
                    .Text1 = m別表_明細行と合計行リスト(0).提供票用_事業所名
                End If
                If mCashManager.mJisyaJoho.事業所番号 = m処理対象_事業所番号 Then
                    .Text1 &= "　用"
                Else
                    If fc.Isサービス提供モード Then
                        .Text1 &= "　用"
                    Else
                        .Text1 &= "　様"
                    End If
                End If
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10 : .FontBold = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .WithUnderLine = 4 'under line
                .NoFrame = True
                .left = 0
                .top = 70
                .width = 0 : .height = 0
            End With

        End If


        cell = New c印刷_Cell     'add 2010/09/14  被保険者番号は右隅に移動版
        With cell
            .left = 1500
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13 : .FontBold = True

            If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Then
                If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then      'update 2011/08/08
                    .Text1 = "サービス利用票別表（確定）"
                Else
                    .Text1 = "サービス利用票別表"
                End If
            Else
                If isプランまたは実績 = FCLib.en.プランまたは実績.実績 Then
                    .Text1 = "サービス提供票別表（確定）"
                Else
                    If fc.Isサービス提供モード Then            'update 2011/08/08
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11 : .FontBold = True
                        .Text1 = "サービス提供票別表（登録内容確認用）"     'edit 2009/06/09
                    Else
                        .Text1 = "サービス提供票別表"
                    End If
                End If
            End If
            If is予防表示 Then
                .Text1 = "介護予防" & .Text1
                .left = 1400
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.上
            .top = 70
            .width = 0 : .height = 0
        End With
        pageDataList.Add(cell)

        cell = New c印刷_Cell
        With cell
            .Text1 = m請求計算情報.保険証情報.被保険者番号
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 2100
            .top = 110
            .width = 0 : .height = 0
        End With
        pageDataList.Add(cell)

        cell = New c印刷_Cell
        With cell
            .Text1 = m請求計算情報.氏名_フリガナ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 2100 + 250
            .top = 50
            .width = 0 : .height = 40
        End With
        pageDataList.Add(cell)

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .top += 20
            .height -= 20
            .Text1 = m請求計算情報.氏名
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            ' Same name split as in the page header: names over 8 characters break after the first
            ' space, or after 8 characters.
            If Len(m請求計算情報.氏名) > 8 Then
                .Fontsize = 10
                i = InStr(m請求計算情報.氏名, " ")
                If i = 0 Then i = 8
                .Text1 = Mid(m請求計算情報.氏名, 1, i)
                .Text2 = Mid(m請求計算情報.氏名, i + 1)
            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "様"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = max_right - 40
        End With
        pageDataList.Add(cell)

        cell = New c印刷_Cell
        With cell
            .Text1 = "区分支給限度管理・利用者負担計算"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 30
            .top = 120
            .width = 0 : .height = 25
        End With
        pageDataList.Add(cell)

        ' Column widths, with index 0 unused. The columns are: 1 office name, 2 office number, 3
        ' service, 4 code, 5 units, 6 rate and 7 discounted units, 8 count, 9 service units, 10 to
        ' 13 type and category limits, 14 unit price, 15 cost, 16 benefit rate, 17 benefit, 18 and
        ' 19 user burden. Columns 6 and 7 sit under the 140-wide 割引適用後 header, 55 + 85.
        Dim wx_No2dan() As Integer = New Integer(19) {0, 310, 170, 280, 145, _
                                       90, 55, 85, 70, 140, 165, 160, 165, 160, 90, 160, 75, 140, 140, 140}

        col_leftpoint = 0
        titleHigh = 90             'タイトル高さ

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Text1 = "事業所名"
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 8
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .FrameBold = 4

            .left = col_leftpoint
            .top = 160
            x = x + 1
            .width = wx_No2dan(x)
            .height = titleHigh
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "事業所番号"
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "サービス内容／種類"
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "サービス" : .Text2 = "コード"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "単位数"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "割引適用後"
            .Fontsize = 7
            .width = 140
            .height = 40
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = "率％"
            .height = 50
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Fontsize = 6
            .Text1 = "単位数"
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "回数"
            .Fontsize = 8
            .top = 160 : .height = 90
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "サービス" : .Text2 = "単位／金額"
            .Fontsize = 7
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度" : .Text2 = "基準を超える" : .Text3 = "単位数"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度" : .Text2 = "基準内単位数"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "区分支給限度" : .Text2 = "基準を超える" : .Text3 = "単位数"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "区分支給限度" : .Text2 = "基準内単位数"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "単位数" : .Text2 = "単価"
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "費用総額" : .Text2 = "(保険対象分)"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            x = x + 1
            .width = wx_No2dan(x)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Fontsize = 6
            .Text1 = "給付率" : .Text2 = "　(％)"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Fontsize = 7
            .Text1 = "保険給付額"
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Fontsize = 6
            .FontName = "ＭＳ Ｐゴシック"
            .Text1 = "利用者負担" : .Text2 = "(保険対象分)"
            x = x + 1
            .width = wx_No2dan(x)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "利用者負担" : .Text2 = "(全額負担分)"
            x = x + 1
            .width = wx_No2dan(x)
            ' x_wide is the full table width and x_toppoint the bottom of the header (160 + 90 =
            ' 250). Data rows are 55 high.
            x_wide = .left + .width - col_leftpoint
            x_toppoint = .top + .height
            titleHigh = 55
        End With


        'Rev 2011/05/06 計算は1明細行・ ２行目はない
        For i = 0 To 14
            ' Always 15 rows; rows past the end of the list are drawn empty. Type 99 rows fill
            ' only the office name, office number, service name, count and full-self-pay columns.
            x = 0
            rowIndex = lineCnt
            Dim 明細行が表示 As Boolean = True
            Dim 合計欄計算値表示 As Boolean = True

            If rowIndex >= m別表_明細行と合計行リスト.Count Then
                明細行が表示 = False
                合計欄計算値表示 = False
            ElseIf fc.ToInt(m別表_明細行と合計行リスト(rowIndex).サービス種類, False) = 99 Then
                合計欄計算値表示 = False
            End If

            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                x += 1
                .width = wx_No2dan(x) : .left = col_leftpoint : .top = x_toppoint : .height = titleHigh
                .FrameBold = 4 : .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                If 明細行が表示 Then
                    ' The office name wraps at 13 characters and, in the next cells, the service
                    ' name at 12; two lines each are kept.
                    dest = fc.s文字関係.MakeSentence(m別表_明細行と合計行リスト(rowIndex).提供票用_事業所名, 13, vbCrLf, False, False)
                    dest = fc.s文字関係.RedimPreserve(dest, 2)
                    .Text1 = dest(1)
                    .Text2 = dest(2)
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                .Fontsize = 8
                If 明細行が表示 Then
                    .Text1 = m別表_明細行と合計行リスト(rowIndex).事業所番号
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                .Fontsize = 6
                If 明細行が表示 Then
                    Dim ss As String = m別表_明細行と合計行リスト(rowIndex).サービス名称
                    dest = fc.s文字関係.MakeSentence(ss, 12, vbCrLf, False, False)
                    dest = fc.s文字関係.RedimPreserve(dest, 2)
                    .Text1 = dest(1)
                    .Text2 = dest(2)
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Fontsize = 10
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' Service code is the first two characters of the service type followed by the
                    ' service code. It is omitted for rows whose name contains 合計.
                    If InStr(m別表_明細行と合計行リスト(rowIndex).サービス名称, "合計") = 0 Then
                        .Text1 = Mid(m別表_明細行と合計行リスト(rowIndex).サービス種類, 1, 2) & m別表_明細行と合計行リスト(rowIndex).サービスコード
                    End If

                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                x += 1
                .width = wx_No2dan(x)
                .Fontsize = 9
                If 合計欄計算値表示 Then
                    If m別表_明細行と合計行リスト(rowIndex).Is明細行 OrElse m別表_明細行と合計行リスト(rowIndex).Isオプション行 Then
                        Dim 単位数 As Long
                        If isプランまたは実績 = FCLib.en.プランまたは実績.予定 Then
                            単位数 = m別表_明細行と合計行リスト(rowIndex).サービス単位数
                        Else
                            単位数 = m別表_明細行と合計行リスト(rowIndex).サービス単位数
                        End If
                        ' Values over 9999 drop the trailing space to fit. With these # formats, a
                        ' zero prints blank.
                        If 単位数 > 9999 Then
                            .Text1 = Format(単位数, "#####") & ""
                        Else
                            .Text1 = Format(単位数, "####") & " "
                        End If
                    End If
                End If
            End With
            If 合計欄計算値表示 Then
                If m別表_明細行と合計行リスト(rowIndex).割引後単位数 = 0 Then
                    割引対象単位数 = False
                Else
                    割引対象単位数 = True
                End If
            End If
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    If 割引対象単位数 Then
                        ' The rate column shows 100 minus the office discount. A discount of 5
                        ' gives 95.00, printed as 95. A discount of 2.5 gives 97.50, printed as
                        ' '97.' on the first line and ' 50' on the second in font 8.
                        Dim ritsude As String = Format(100 - m別表_明細行と合計行リスト(rowIndex).事業所_割引率, "##0.00")
                        If Mid(ritsude, Len(ritsude) - 2, 3) = ".00" Then
                            .Text1 = Mid(ritsude, 1, InStr(ritsude, ".") - 1)
                        Else
                            .Fontsize = 8
                            .Text1 = Mid(ritsude, 1, Len(ritsude) - 2)
                            .Text2 = " " & Mid(ritsude, Len(ritsude) - 1)
                        End If
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    If 割引対象単位数 Then
                        .Text1 = Format(m別表_明細行と合計行リスト(rowIndex).割引後単位数, "#####") & " "
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                x += 1

                .width = wx_No2dan(x)
                If 明細行が表示 Then
                    ' Counts are left blank for welfare equipment and special-area rows, and shown
                    ' for detail and option rows.
                    If m別表_明細行と合計行リスト(rowIndex).Is福祉用具 = False Then
                        If m別表_明細行と合計行リスト(rowIndex).Is特地加算行 Then
                            .Text1 = ""
                        Else
                            If m別表_明細行と合計行リスト(rowIndex).Is明細行 OrElse m別表_明細行と合計行リスト(rowIndex).Isオプション行 Then

                                .Text1 = Format(m別表_明細行と合計行リスト(rowIndex).公費含む回数(0), "###") & " "
                            End If
                        End If
                    End If
                End If
            End With
            Dim tani As Integer = 0
            Dim shigen As Integer = 0
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' Service units: special-area rows show units plus the category excess in
                    ' parentheses. Detail rows, option rows and rows named 他事業所合計 print plainly.
                    ' Other rows print in parentheses, and 30-day-over rows among them print 0
                    ' instead of blank.
                    tani = m別表_明細行と合計行リスト(rowIndex).公費含むサービス単位数_金額(0)
                    If m別表_明細行と合計行リスト(rowIndex).Is特地加算行 Then
                        .Text1 = "(" & Format(tani + m別表_明細行と合計行リスト(rowIndex).区分支給限度基準を超える単位数, "######0") & ") "
                    Else
                        If m別表_明細行と合計行リスト(rowIndex).サービス名称 = "他事業所合計" Or m別表_明細行と合計行リスト(rowIndex).Is明細行 OrElse m別表_明細行と合計行リスト(rowIndex).Isオプション行 Then
                            .Text1 = Format(tani, "#######") & "  "
                        Else
                            If m別表_明細行と合計行リスト(rowIndex).Is30日超スケジュール Then
                                .Text1 = "(" & Format(tani, "######0") & ") "
                            Else
                                .Text1 = "(" & Format(tani, "#######") & ") "
                            End If
                        End If
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' shigen carries the type-limit excess into the next column; the within-limit
                    ' units print only when that excess is above zero.
                    shigen = m別表_明細行と合計行リスト(rowIndex).種類支給限度基準を超える単位数
                    If shigen > 0 Then
                        .Text1 = Format(shigen, "#######") & " "
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    tani = m別表_明細行と合計行リスト(rowIndex).公費含む種類支給限度基準内単位数(0)
                    If shigen > 0 Then
                        .Text1 = Format(tani, "#######") & " "
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' shigen is reused for the category excess, which the next two columns test.
                    shigen = m別表_明細行と合計行リスト(rowIndex).区分支給限度基準を超える単位数
                    If shigen > 0 Then
                        If m別表_明細行と合計行リスト(rowIndex).Is特地加算行 Then
                            .Text1 = "(" & Format(shigen, "#######") & ")"
                        Else
                            .Text1 = Format(shigen, "#######") & " "
                        End If
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' Special-area rows show their out-of-limit units here in parentheses. Other
                    ' rows print blank only when both the within-limit units and the excess are
                    ' zero.
                    tani = m別表_明細行と合計行リスト(rowIndex).公費含む区分支給限度基準内単位数(0)
                    If m別表_明細行と合計行リスト(rowIndex).Is特地加算行 Then
                        tani = m別表_明細行と合計行リスト(rowIndex).公費含む区分支給限度対象外_単位数(0)
                        .Text1 = "(" & Format(tani, "#####0") & ")"
                    Else
                        If tani = 0 And shigen = 0 Then
                            .Text1 = Format(tani, "######") & " "
                        Else
                            .Text1 = Format(tani, "#####0") & " "
                        End If
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    If m別表_明細行と合計行リスト(rowIndex).Is合計行 Or m別表_明細行と合計行リスト(rowIndex).Is30日超スケジュール Then
                        ' Unit price is stored in hundredths: 1072 prints as 10.72. It is shown
                        ' only for total rows and 30-day-over rows.
                        dbi = m別表_明細行と合計行リスト(rowIndex).単位数単価
                        If dbi > 0 Then
                            .Text1 = Format(dbi / 100.0F, "##.00")
                        End If
                    End If
                End If
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' tani and shigen still hold the category-limit values from the columns
                    ' before. When both are zero, a zero cost prints blank; otherwise 0 prints.
                    If tani = 0 And shigen = 0 Then
                        'change 2009/10/05
                        tani = m別表_明細行と合計行リスト(rowIndex).費用総額
                        .Text1 = Format(tani, "#######") & " "
                    Else
                        tani = m別表_明細行と合計行リスト(rowIndex).費用総額
                        .Text1 = Format(tani, "######0") & " "
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    ' Benefit rate truncated to an integer, printed only for total rows that are
                    ' not 30-day-over.
                    tani = CInt(Fix(m別表_明細行と合計行リスト(rowIndex).保険給付率))
                    If Not mAdo.isNullInt(tani) AndAlso m別表_明細行と合計行リスト(rowIndex).Is合計行 And Not m別表_明細行と合計行リスト(rowIndex).Is30日超スケジュール Then
                        .Text1 = Format(tani, "##0") & " "
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    tani = m別表_明細行と合計行リスト(rowIndex).保険給付額
                    If m別表_明細行と合計行リスト(rowIndex).Is合計行 Then
                        .Text1 = Format(tani, "######0") & " "
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 合計欄計算値表示 Then
                    tani = m別表_明細行と合計行リスト(rowIndex).利用者負担額_保険対象分
                    If m別表_明細行と合計行リスト(rowIndex).Is合計行 Then
                        .Text1 = Format(tani, "######0") & " "
                    End If
                End If
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x += 1
                .width = wx_No2dan(x)
                If 明細行が表示 Then
                    ' Full self-pay prints for any listed row, type 99 included, when it is above
                    ' zero.
                    tani = m別表_明細行と合計行リスト(rowIndex).利用者負担額_全額自費分
                    If tani > 0 Then
                        .Text1 = Format(tani, "######0") & " "
                    End If
                End If
            End With

            x_toppoint = x_toppoint + titleHigh
            ' lineCnt stops at the list count, so lineCnt >= Count below marks the page that
            ' finishes the list.
            If lineCnt < m別表_明細行と合計行リスト.Count Then
                lineCnt = lineCnt + 1
            End If

        Next

        ' Totals block. It starts with a 10-high bold spacer, a blank cell over columns 1 to 3,
        ' the limit label in column 4, the monthly limit over columns 5 to 7 and 合計 in column 8.
        ' The sums then run through column 19, with columns 14 and 16 blank. Column 18 is user
        ' burden minus full self-pay: 12,000 with 2,000 self-pay prints 10,000, and column 19
        ' prints 2,000.
        If lineCnt >= m別表_明細行と合計行リスト.Count Then

            '区分支給限度管理の合計
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .left = col_leftpoint
                .width = x_wide
                .top = x_toppoint
                .height = 10
                .FrameBold = 4
                x_toppoint = x_toppoint + .height
            End With
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .left = col_leftpoint
                x = 3
                .width = wx_No2dan(1) + wx_No2dan(2) + wx_No2dan(3)
                .top = x_toppoint : .height = titleHigh
                .FrameBold = 4
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "区分支給限度"
                .Text2 = "基準額(単位)"
                x = x + 1
                .width = wx_No2dan(x)
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Fontsize = 10
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                .Text1 = Format(m請求計算情報.保険証情報.月内_最高支給限度額, "##,###") & " "
                .width = wx_No2dan(x + 1) + wx_No2dan(x + 2) + wx_No2dan(x + 3)
                x = x + 3
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Fontsize = 7
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .Text1 = "合計"
                x = x + 1
                .width = wx_No2dan(x)
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Fontsize = 10
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
                .Text1 = Format(m単位数_利用分, "##,###") & " "
                x = x + 1
                .width = wx_No2dan(x)
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                If m単位数_種類支給限度基準を超える単位数 > 0 Then
                    .Text1 = Format(m単位数_種類支給限度基準を超える単位数, "###,###") & " " '11
                End If

                x = x + 1
                .width = wx_No2dan(x)
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                ' Type-limit within-limit units print only when the type excess is above zero,
                ' mirroring the row logic.
                If m単位数_種類支給限度基準を超える単位数 > 0 Then .Text1 = Format(m単位数_種類支給限度内, "###,###") & " " '12
                x = x + 1
                .width = wx_No2dan(x)
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                If m単位数_区分支給限度基準を超える単位数 > 0 Then .Text1 = Format(m単位数_区分支給限度基準を超える単位数, "###,###") & " " '13
                x = x + 1
                .width = wx_No2dan(x)
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                If m単位数_区分支給限度内 > 0 Then .Text1 = Format(m単位数_区分支給限度内, "###,###") & " " '14
                x = x + 1
                .width = wx_No2dan(x)
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x = x + 1
                .width = wx_No2dan(x)
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                If m金額_費用総額 > 0 Then .Text1 = Format(m金額_費用総額, "###,###") & " " '16
                x = x + 1
                .width = wx_No2dan(x)
            End With
            'data17
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                x = x + 1
                .width = wx_No2dan(x)
            End With
            'data18
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = Format(m金額_保険負担分, "###,##0") & " " '18
                x = x + 1
                .width = wx_No2dan(x)
            End With
            'data19
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = Format(m金額_利用者負担分 - m金額_利用者負担_全額自費分, "###,##0") & " " '19
                x = x + 1
                .width = wx_No2dan(x)
            End With
            'data20
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = Format(m金額_利用者負担_全額自費分, "###,##0") & " " '20
                x = x + 1
                .width = wx_No2dan(x)
            End With
        End If

        '種類別支給限度管理
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Text1 = "種類別支給限度管理"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 30
            .top = 1260
            .width = 0 : .height = 25
        End With

        ' wx_No2dan is reused with new widths for the four columns of the type-limit table, which
        ' is printed twice side by side. Its value cells are left empty.
        wx_No2dan(1) = 260
        wx_No2dan(2) = 150
        wx_No2dan(3) = 140
        wx_No2dan(4) = 180
        c行の頭 = cell
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .FrameBold = 4
            .Text1 = "サービス種類"
            .width = wx_No2dan(1)
            .top = 1300
            .height = 50
            .left = col_leftpoint
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度" : .Text2 = "基準額(単位)"
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "合計単位数"
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度基準" : .Text2 = "を超える単位数"
            .width = wx_No2dan(4)
        End With


        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "サービス種類"
            .width = wx_No2dan(1)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度" : .Text2 = "基準額(単位)"
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "合計単位数"
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "種類支給限度基準" : .Text2 = "を超える単位数"
            .width = wx_No2dan(4)
        End With

        基準cell = c行の頭
        ' Each new line is copied below c行の頭, the first cell of the line above, and then filled
        ' rightward.
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Fontsize = 8
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 訪問介護"
            .height = 40
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"
            .width = wx_No2dan(1)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        基準cell = c行の頭
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 訪問入浴介護"
            .height = 40
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 福祉用具貸与"
            .width = wx_No2dan(1)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        基準cell = c行の頭
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 訪問看護"
            .height = 40
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With


        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 短期入所生活介護"
            .width = wx_No2dan(1)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        基準cell = c行の頭
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"
            .height = 40
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 短期入所療養介護"
            .width = wx_No2dan(1)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        基準cell = c行の頭
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 通所介護"
            .height = 40
        End With
        c行の頭 = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .width = wx_No2dan(2)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(3)
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .Text1 = " 合計"
            .width = wx_No2dan(1)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            ' The 合計 line merges the limit and total-units columns into one cell.
            .width = wx_No2dan(2) + wx_No2dan(3)
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .width = wx_No2dan(4)
        End With

        ' Short-stay days: three 280-wide columns for previous months, this month, and the two
        ' figures combined.
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Text1 = "要介護認定期間中の短期入所利用日数"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 30
            .top = 1590
            .width = 0 : .height = 25
        End With

        Dim c行の頭_左の小さい欄でRowHeightを取り出す As c印刷_Cell

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
            .FrameBold = 4
            .Text1 = "前月までの利用日数"

            .width = 280
            .top = 1630
            .height = 30
            .left = col_leftpoint
        End With
        c行の頭_左の小さい欄でRowHeightを取り出す = cell

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "当月の計画利用日数"
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = "累積利用日数"
        End With

        基準cell = c行の頭_左の小さい欄でRowHeightを取り出す
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Fontsize = 10
            .Text1 = m請求計算情報.短期系日数_前月までの利用日数
            .height = 50
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = m請求計算情報.短期系日数_当月の利用日数
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = m請求計算情報.短期系日数_前月までの利用日数 + m請求計算情報.短期系日数_当月の利用日数
        End With

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .Text1 = "要介護状態区分 ： "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = 950
            .top = 1620
            .width = 280 : .height = 40
        End With
        基準cell = cell

        '要介護状態区分 ：
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            ' Care level printed is the month's highest level.
            .Text1 = m請求計算情報.保険証情報.月内_最高要介護度
            .Fontsize = 10 : .FontBold = True
        End With

        '有効期間
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = "認定の有効期間 ： 開始 "
            .Fontsize = 9 : .FontBold = False
            .width = 380
        End With
        基準cell = cell
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m請求計算情報.保険証情報.認定有効期間_開始, "")
            .Fontsize = 10 : .FontBold = True
        End With
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Text1 = "　　　　　　　 　 終了 "
            .Fontsize = 9 : .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
        End With
        基準cell = cell
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m請求計算情報.保険証情報.認定有効期間_終了, "")
            .Fontsize = 10 : .FontBold = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
        End With

        Dim 更新状態 = ""
        Dim i申請区分 As Integer = fc.ToInt(m請求計算情報.保険証情報.申請区分, False)
        ' 申請区分 4 or 5 prints (認定済), 1 to 3 prints (申請中), and anything else prints nothing. The
        ' text is moved up 40 so it sits next to the validity end date.
        If 0 < i申請区分 And i申請区分 <= 5 Then
            If i申請区分 = 4 Or i申請区分 = 5 Then
                更新状態 = "(認定済)"
            Else
                更新状態 = "(申請中)"
            End If
        End If
        cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .Fontsize = 10 : .FontBold = True
            .Text1 = 更新状態
            .top = .top - 40
        End With


        ' Public-expense block, printed for every 利用票 and for 提供票 when PropRes.DlgPrintKohi is on.
        If is利用票または提供票 = FCLib.en.利用票または提供票.利用票 Or PropRes.DlgPrintKohi Then
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .Text1 = "公費関連情報"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11 : .FontBold = True
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .NoFrame = True
                .left = 1560
                .top = 1260
                .width = 0 : .height = 25
            End With
            '2014/01/10 公費情報の取り出し

            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .Text1 = "　　　制度"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .FrameBold = 4
                .left = 1560
                .top = 1300
                .width = 690
                .height = 40
            End With
            基準cell = cell
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = "給付率"
                .width = 100
            End With

            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .Text1 = "対象サービス種類"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .width = max_right - .left + 80
            End With

            Dim kohi1制度 As String = ""
            Dim kohi2制度 As String = ""
            Dim kohi3制度 As String = ""
            Dim kohi1名称 As String = ""
            Dim kohi2名称 As String = ""
            Dim kohi3名称 As String = ""
            Dim kohi1定率 As Integer = 0
            Dim kohi2定率 As Integer = 0
            Dim kohi3定率 As Integer = 0
            Dim kohi1適用種類 As String = ""
            Dim kohi2適用種類 As String = ""
            Dim kohi3適用種類 As String = ""

            Dim 公費情報 As c請求_公費情報.KOHI_INFX = Nothing
            Dim kohiSyuruiList As New Dictionary(Of String, Boolean)
            ' Up to three entries from 公費リスト. For each, Get公費制度情報 fills 公費情報 and kohiSyuruiList
            ' for the month end. Name and rate are kept only if at least one annex total row
            ' matches, and hobetu 12 shows 全サービス instead of the type list.
            If m請求計算情報.公費リスト.Count >= 1 Then
                Dim 公費No1 As c請求_公費情報 = m請求計算情報.公費リスト(0)
                kohi1制度 = 公費No1.制度
                c請求_公費情報.Get公費制度情報(kohi1制度, m請求計算情報.請求年月_月末, 公費情報, kohiSyuruiList)
                kohi1適用種類 = editKohiSyuruiList(m別表_明細行と合計行リスト, kohiSyuruiList)
                If kohi1適用種類 <> "" Then
                    If 12 = 公費情報.hobetu Then
                        kohi1適用種類 = "全サービス"
                    End If
                    kohi1名称 = 公費情報.caption
                    kohi1定率 = 公費情報.percent
                End If
            End If
            If m請求計算情報.公費リスト.Count >= 2 Then
                Dim 公費No2 As c請求_公費情報 = m請求計算情報.公費リスト(1)
                kohi2制度 = 公費No2.制度
                c請求_公費情報.Get公費制度情報(kohi2制度, m請求計算情報.請求年月_月末, 公費情報, kohiSyuruiList)
                kohi2適用種類 = editKohiSyuruiList(m別表_明細行と合計行リスト, kohiSyuruiList)
                If kohi2適用種類 <> "" Then
                    If 12 = 公費情報.hobetu Then
                        kohi2適用種類 = "全サービス"
                    End If
                    kohi2名称 = 公費情報.caption
                    kohi2定率 = 公費情報.percent
                End If
            End If
            If m請求計算情報.公費リスト.Count >= 3 Then
                Dim 公費No3 As c請求_公費情報 = m請求計算情報.公費リスト(2)
                kohi3制度 = 公費No3.制度
                c請求_公費情報.Get公費制度情報(kohi3制度, m請求計算情報.請求年月_月末, 公費情報, kohiSyuruiList)
                kohi3適用種類 = editKohiSyuruiList(m別表_明細行と合計行リスト, kohiSyuruiList)
                If kohi3適用種類 <> "" Then
                    If 12 = 公費情報.hobetu Then
                        kohi3適用種類 = "全サービス"
                    End If
                    kohi3名称 = 公費情報.caption
                    kohi3定率 = 公費情報.percent
                End If
            End If

            ' Three-line stacking: one entry uses Text1 and a second goes to Text3. With a third,
            ' the second moves to Text2 and the third takes Text3. The rate and service-list cells
            ' stack the same way.
            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .Text1 = kohi1名称
                .Text2 = " "
                .Text3 = " "
                If kohi2制度 <> "" Then
                    .Text3 = kohi2名称
                End If
                If kohi3制度 <> "" Then
                    .Text2 = .Text3
                    .Text3 = kohi3名称
                End If
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .height = 100
            End With
            基準cell = cell
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = "     " : .Text2 = "     " : .Text3 = "     "
                If kohi1定率 <> 0 Then
                    .Text1 = kohi1定率 & "%"
                End If
                If kohi2定率 <> 0 Then
                    .Text3 = kohi2定率 & "%"
                End If
                If kohi3定率 <> 0 Then
                    .Text2 = .Text3
                    .Text3 = kohi3定率 & "%"
                End If
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中
                .width = 100
            End With
            cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
            With cell
                ' Service lists over 18 characters use font 6.
                If Len(kohi1適用種類) > 18 Then
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                End If
                .Text1 = kohi1適用種類
                .Text2 = " "
                .Text3 = " "
                If kohi2適用種類 <> "" Then
                    .Text3 = kohi2適用種類
                End If
                If kohi3適用種類 <> "" Then
                    .Text2 = .Text3
                    .Text3 = kohi3適用種類
                End If
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .width = max_right - .left + 80
            End With

            cell = cell.CellCopy(基準cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
            With cell
                .Fontsize = 8
                .FontName = "ＭＳ Ｐゴシック"
                Dim kohiTaisyoKin As Integer = m金額_公費負担分
                Dim riyosyaFutanKin As Integer
                Dim hokenHantei As Integer

                ' Burden line. For insured numbers starting with H, the burden is the full user
                ' burden and the insured part is 0. Otherwise the burden is user burden minus the
                ' public amount, and the insured part is user burden minus full self-pay. Example:
                ' 12,000 burden, 2,000 self-pay and 3,000 public give 9,000, insured part 10,000,
                ' and 10,000 - 3,000 = 7,000. Negative results print as 0, and the public amount
                ' is right-aligned in nine characters.
                If "H" = Mid(m請求計算情報.保険証情報.被保険者番号, 1, 1) Then
                    riyosyaFutanKin = m金額_利用者負担分
                    hokenHantei = 0
                Else
                    riyosyaFutanKin = m金額_利用者負担分 - kohiTaisyoKin
                    hokenHantei = m金額_利用者負担分 - m金額_利用者負担_全額自費分
                End If

                .Text1 = "利用者負担額：\" & Format(Math.Max(0, riyosyaFutanKin), "###,##0") & " (内訳：保険対象分 \" & Format(Math.Max(0, hokenHantei), "###,##0") & " － 公費対象分" & Right(Space(9) & "\" & Format(kohiTaisyoKin, "###,##0"), 9) & "  ＝ \" & Format(Math.Max(0, hokenHantei - kohiTaisyoKin), "###,##0") & ")"
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左
                .height = 60
                .width = max_right - .left + 80
            End With
        End If

        ' Own-office box: a grey unframed cell at (1800, 1550), 910 wide with max_right 2660. A
        ' near-white framed cell of about the same size follows, 20 up and 20 left, so the grey
        ' extends past it on the right and bottom.
        Dim c事業所枠 As c印刷_Cell
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .BackColor = col_back
            .NoFrame = True
            枠left = 1800
            .left = 枠left
            枠top = 1550
            .top = 枠top
            枠width = max_right - .left + 50
            .width = 枠width
            枠高さ = 230
            .height = 枠高さ
        End With
        c事業所枠 = cell

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .BackColor = Color.FromArgb(254, 254, 254)
            .left = 枠left - 20
            .top = 枠top - 20
            .width = 枠width
            .height = 枠高さ + 4
        End With

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = "事業所番号　"
            .left = 枠left : .top = 枠top + 20
            .width = 150
        End With

        Dim jikoX As cデータ_登録_自社情報 = mCashManager.Get自社情報()           'update 2010/06/10
        Dim 提供票出力対象事業所 As cCashJigyosyo = Nothing
        ' 43 is used, or 46 for the preventive display. Get_New_JikoJigyosyoNo returns the office
        ' number and its FK for that value.
        Dim db自己JIGYOSYO_FK As Integer = 43
        If is予防表示 Then db自己JIGYOSYO_FK = 46
        Dim strx43 As String = ""
        Dim 番号JigyosyoFK As String = ""

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.右側, 1)
        With cell
            .FontBold = True
            mCashManager.mJisyaJoho.Get_New_JikoJigyosyoNo(db自己JIGYOSYO_FK, strx43, 番号JigyosyoFK)
            .Text1 = strx43
        End With

        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .NoFrame = True
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 13
            .FontBold = True
            ' The office name and the address lines print only when the annex has rows. A name of
            ' 21 to 25 characters uses font 10.
            If m別表_明細行と合計行リスト.Count > 0 Then
                提供票出力対象事業所 = mCashManager.Get_サービス事業所情報_PK_Key(番号JigyosyoFK)         'replace h2016/04/23
                .Text1 = 提供票出力対象事業所.GetKobetuMeisyo(db自己JIGYOSYO_FK)
            End If
            If 21 <= Len(.Text1) And Len(.Text1) <= 25 Then
                .Fontsize = 10
            End If
            .left = 枠left : .top = 枠top + 20 + 10
            .height = 70
        End With

        '住所・電話番号・FAX
        提供票出力対象事業所 = mCashManager.Get_サービス事業所情報_PK_Key(jikoX.自己_PK_事業所_43)
        ' Address and phone come from the own office record for 自己_PK_事業所_43. The record for
        ' 自己_PK_事業所_46 is used when the first has no PK_サービス事業者.
        If "" = 提供票出力対象事業所.PK_サービス事業者 Then
            提供票出力対象事業所 = mCashManager.Get_サービス事業所情報_PK_Key(jikoX.自己_PK_事業所_46)
        End If
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 5
            .FontBold = False
            If m別表_明細行と合計行リスト.Count > 0 Then .Text1 = "〒" & 提供票出力対象事業所.住所_郵便番号
            .height = 10
        End With
        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            If m別表_明細行と合計行リスト.Count > 0 Then
                ' Address wrapped at 26 characters; two lines are kept.
                dest = fc.s文字関係.MakeSentence(提供票出力対象事業所.住所_都道府県 & 提供票出力対象事業所.住所_市区町村 & 提供票出力対象事業所.住所_その他 & 提供票出力対象事業所.住所_その他2, 26, vbCrLf, False, False)
                ReDim Preserve dest(2)
                .Text1 = dest(1)
                .Text2 = dest(2) & " "
            End If
            .height = 70
        End With

        cell = cell.CellCopy(cell, pageDataList, FCLib.en.印刷セル_コピー方向.下側, 1)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            If m別表_明細行と合計行リスト.Count > 0 Then
                .Text1 = "    TEL : " & 提供票出力対象事業所.TEL & Space(5) & "FAX : " & 提供票出力対象事業所.FAX
            End If
            ' Phone line moved 22 up, into the lower part of the address cell.
            .top = .top - 22
        End With

        '右端のラインナンバ
        cell = New c印刷_Cell
        pageDataList.Add(cell)
        With cell
            .NoFrame = True
            .left = max_right : .width = 0
            ' Program information at the right edge under the office box; it is empty, as
            ' getプログラム情報 returns an empty string.
            .top = c事業所枠.top + c事業所枠.height + 0 : .height = 30
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6         'edit 2010/09/08
            .Text1 = getプログラム情報()
        End With

    End Sub

    ''' <summary>
    ''' Always returns an empty string, so both footer cells that use it print no text.
    ''' </summary>
    Private Function getプログラム情報() As String

        Return ""

    End Function

    ''' <summary>
    ''' Orders pages for per-office printing: Nothing first, then empty pages, then by the prefix of
    ''' each page's first cell using the string &lt; and &gt; operators. Prefixes start with the
    ''' ten-zero block or an office number, followed by the user sort key and the section code.
    ''' Pages therefore group by office, then by user, then by section.
    ''' </summary>
    Private Class cソート用_印刷データ_事業所ごと順
        Implements IComparer(Of List(Of c印刷_Cell))

        Public Function Compare(x As System.Collections.Generic.List(Of c印刷_Cell), y As System.Collections.Generic.List(Of c印刷_Cell)) As Integer Implements System.Collections.Generic.IComparer(Of System.Collections.Generic.List(Of c印刷_Cell)).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso Not y Is Nothing Then Return -1
            If Not x Is Nothing AndAlso y Is Nothing Then Return 1

            If 0 = x.Count AndAlso 0 = y.Count Then Return 0
            If 0 = x.Count AndAlso 0 < y.Count Then Return -1
            If 0 < x.Count AndAlso 0 = y.Count Then Return 1

            If x(0).prefix < y(0).prefix Then
                Return -1
            ElseIf x(0).prefix > y(0).prefix Then
                Return 1
            Else
                Return 0
            End If
        End Function

    End Class


    ''' <summary>
    ''' Orders merged slot rows for the 提供票, using the plan side when present, else the actual side,
    ''' and putting Nothing first. Keys in order: office, with the selected office first; service
    ''' type times 10, plus 1 for option rows; start time; end time. Types whose key is 210 to 260,
    ''' 380 or 390 are raised by 2000, and 170 or 670 by 3000, so they follow all others. For
    ''' example, a type 11 option row (111) sorts before type 21 (2210), which sorts before type 17
    ''' (3170).
    ''' </summary>
    Private Class cソート用_提供票印刷時_事業所ごと順に並べ替え
        Implements IComparer(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)

        ''' <summary>
        ''' 提供票印刷時の事業所ごとの時間順の並び順
        ''' </summary>
        Public Function Compare(x As c請求_利用者情報.提供票_予定と実績_マージ後の１行, y As c請求_利用者情報.提供票_予定と実績_マージ後の１行) As Integer Implements System.Collections.Generic.IComparer(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso Not y Is Nothing Then Return -1
            If Not x Is Nothing AndAlso y Is Nothing Then Return 1

            Dim sa_事業所番号_x As String = ""
            Dim sa_開始_x As String = ""
            Dim sa_終了_x As String = ""
            Dim sa種類_x As Integer = 0

            Dim sa_事業所番号_y As String = ""
            Dim sa_開始_y As String = ""
            Dim sa_終了_y As String = ""
            Dim sa種類_y As Integer = 0

            If Not x.予定_提供票 Is Nothing Then
                sa_事業所番号_x = x.予定_提供票.事業所番号
                sa_開始_x = fc.d日付関係.時間HM(x.予定_提供票.サービス開始_日時, False)
                sa_終了_x = fc.d日付関係.時間HM(x.予定_提供票.サービス終了_日時, False)
                sa種類_x = fc.ToInt(x.予定_提供票.サービス種類, False) * 10
                If x.予定_提供票.Isオプション行 Then
                    sa種類_x = sa種類_x + 1
                End If
            ElseIf Not x.実績_提供票 Is Nothing Then
                sa_事業所番号_x = x.実績_提供票.事業所番号
                sa_開始_x = fc.d日付関係.時間HM(x.実績_提供票.サービス開始_日時, False)
                sa_終了_x = fc.d日付関係.時間HM(x.実績_提供票.サービス終了_日時, False)
                sa種類_x = fc.ToInt(x.実績_提供票.サービス種類, False) * 10
                If x.実績_提供票.Isオプション行 Then
                    sa種類_x = sa種類_x + 1
                End If
            End If
            ' The prefix 0 for the office in 印刷オプション_事業所_時間順_事業所番号 and 9 for all others puts that
            ' office first whatever the numbers are.
            If sa_事業所番号_x = 印刷オプション_事業所_時間順_事業所番号 Then sa_事業所番号_x = "0" & sa_事業所番号_x Else sa_事業所番号_x = "9" & sa_事業所番号_x
            If 210 <= sa種類_x AndAlso sa種類_x <= 260 OrElse 380 = sa種類_x OrElse 390 = sa種類_x Then
                sa種類_x = sa種類_x + 2000
            End If

            If 170 = sa種類_x OrElse 670 = sa種類_x Then
                sa種類_x = sa種類_x + 3000
            End If


            If Not y.予定_提供票 Is Nothing Then
                sa_事業所番号_y = y.予定_提供票.事業所番号
                sa_開始_y = fc.d日付関係.時間HM(y.予定_提供票.サービス開始_日時, False)
                sa_終了_y = fc.d日付関係.時間HM(y.予定_提供票.サービス終了_日時, False)
                sa種類_y = fc.ToInt(y.予定_提供票.サービス種類, False) * 10
                If y.予定_提供票.Isオプション行 Then
                    sa種類_y = sa種類_y + 1
                End If
            ElseIf Not y.実績_提供票 Is Nothing Then
                sa_事業所番号_y = y.実績_提供票.事業所番号
                sa_開始_y = fc.d日付関係.時間HM(y.実績_提供票.サービス開始_日時, False)
                sa_終了_y = fc.d日付関係.時間HM(y.実績_提供票.サービス終了_日時, False)
                sa種類_y = fc.ToInt(y.実績_提供票.サービス種類, False) * 10
                If y.実績_提供票.Isオプション行 Then
                    sa種類_y = sa種類_y + 1
                End If
            End If
            If sa_事業所番号_y = 印刷オプション_事業所_時間順_事業所番号 Then sa_事業所番号_y = "0" & sa_事業所番号_y Else sa_事業所番号_y = "9" & sa_事業所番号_y

            If 210 <= sa種類_y AndAlso sa種類_y <= 260 OrElse 380 = sa種類_y OrElse 390 = sa種類_y Then
                sa種類_y = sa種類_y + 2000
            End If

            If 170 = sa種類_y OrElse 670 = sa種類_y Then
                sa種類_y = sa種類_y + 3000
            End If

            ' Start and end times are compared as the text 時間HM returns, after the office and type
            ' keys have tied.
            If sa_事業所番号_x < sa_事業所番号_y Then
                Return -1
            ElseIf sa_事業所番号_x > sa_事業所番号_y Then
                Return 1
            End If

            If sa種類_x < sa種類_y Then
                Return -1
            ElseIf sa種類_x > sa種類_y Then
                Return 1
            End If
            If sa_開始_x < sa_開始_y Then
                Return -1
            ElseIf sa_開始_x > sa_開始_y Then
                Return 1
            End If
            If sa_終了_x < sa_終了_y Then
                Return -1
            ElseIf sa_終了_x > sa_終了_y Then
                Return 1
            End If
            Return 0
        End Function

    End Class


End Class
