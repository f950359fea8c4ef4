' Builds printable pages of confirmed service-record statistics for home-visit care (訪問介護) and day
' care (通所介護), grouped by service and optionally by insurer. Exec実績集計印刷 reads the Shared settings:
' period start, month count and flags. It queries confirmed monthly records, keeps those provided
' by the company's own offices, and tallies each group's distinct users, record counts, hours and
' visits per care level. It then derives totals and percentages through Calc割合. Each group with at
' least one user goes to print実績集計表_訪問介護 or print実績集計表_通所介護, which chain c印刷_Cell objects into one
' page list appended to m印刷処理.PrintDataListOfList.
Imports FCLib
Imports FCLib.DateClass
Imports System.Math
Imports FcReports
Imports FcReports.clsActiveReportControler
Imports FCLib.mAdo

''' <summary>
''' The aggregation runs on an instance, but its inputs are Shared fields, so every instance sees
''' the same settings. The caller must set them before calling Exec実績集計印刷.
''' </summary>
Public Class c印刷_実績集計印刷
    Inherits cデータ_基本
    Public Shared 印刷日付 As Date = New Date

    ''' <summary>
    ''' Of these service flags, Exec実績集計印刷 reads only Is訪問介護 and Is通所介護. Together they decide
    ''' whether one or two service types are tallied.
    ''' </summary>
    Public Shared Is訪問介護 As Boolean = False
    Public Shared Is訪問入浴 As Boolean = False
    Public Shared Is訪問看護 As Boolean = False
    Public Shared Is訪問リハビリ As Boolean = False
    Public Shared Is通所介護 As Boolean = False
    Public Shared Is通所リハビリ As Boolean = False
    Public Shared Is福祉用具貸与 As Boolean = False
    Public Shared Is居宅療養管理指導 As Boolean = False
    Public Shared Is短期入所生活介護 As Boolean = False
    Public Shared Is夜間対応型訪問介護 As Boolean = False
    Public Shared Is認知症対応型通所介護 As Boolean = False
    Public Shared Is小規模多機能 As Boolean = False
    Public Shared Is保険外サービス As Boolean = False

    ''' <summary>
    ''' First month of the period. Both the record query and the page header take the end of the
    ''' period as the last day of the month that lies 期間数 - 1 months after this one.
    ''' </summary>
    Public Shared 集計開始年月 As Date
    ''' <summary>
    ''' Number of months covered, counting the start month. A value of 1 or less makes the header
    ''' print a single month instead of a start～end range.
    ''' </summary>
    Public Shared 期間数 As Integer
    ''' <summary>
    ''' Only changes the page header: when True, a note cell says invalid users are not counted. The
    ''' record query in Exec実績集計印刷 does not read this flag.
    ''' </summary>
    Public Shared Is無効検索 As Boolean
    ''' <summary>
    ''' When True, one group is built per valid insurer and per service. A record joins a group only
    ''' if the user's certificate at the service start carries that insurer number. When False,
    ''' there is one group per service and it takes every matching record.
    ''' </summary>
    Public Shared Is保険者毎 As Boolean
    Public Shared mソート種類 As Integer

    ''' <summary>
    ''' Seven row labels for the care tables: six levels, then the total. Their order must match the
    ''' seven-element value arrays built in the print methods, or figures land against the wrong
    ''' labels.
    ''' </summary>
    Private YoukaigoString As String() = {"経過的要介護", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５", "合計"}
    ''' <summary>
    ''' Four row labels for the prevention tables. The last, empty entry gives each loop a fourth
    ''' pass, which the print methods relabel as the overall total row and draw wider.
    ''' </summary>
    Private YousienString As String() = {"要支援１", "要支援２", "合計", ""}

    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports its own type rather
    ''' than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Runs the whole job in four steps: build empty groups, read and filter records, tally each
    ''' group, then lay out one page per group that has users. Progress goes to lblMsg and pBar. If
    ''' formx reports cancellation during the read loop, the method returns before any tally or
    ''' layout.
    ''' </summary>
    Public Sub Exec実績集計印刷(ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)
        '印刷データリストを初期化(リスト生成)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim idx As Integer, cnt As Integer

        '=========================================================================================================================
        Dim daids(0) As i集計データ
        Dim didx = 0
        ' Service codes to tally. If neither flag is set, the array keeps its single default
        ' element 0, and the loop below still builds groups for code 0.
        Dim aryTaisyoSvs(0) As Integer
        '通所介護、訪問介護だけ設定を残す
        If Is訪問介護 And Is通所介護 Then
            ReDim aryTaisyoSvs(1)
            aryTaisyoSvs(0) = SVcode.訪問介護
            aryTaisyoSvs(1) = SVcode.通所介護
        ElseIf Is訪問介護 Then
            ReDim aryTaisyoSvs(0)
            aryTaisyoSvs(0) = SVcode.訪問介護
        ElseIf Is通所介護 Then
            ReDim aryTaisyoSvs(0)
            aryTaisyoSvs(0) = SVcode.通所介護
        End If
        ' Service is the outer loop and insurer the inner one. So in per-insurer mode all 訪問介護
        ' groups come before all 通所介護 groups, and the printed pages follow that order.
        For Each svsID In aryTaisyoSvs
            If Is保険者毎 Then
                For Each Hoken In mCashManager.mHokensyaJoho
                    ' Empty slots and insurers marked not valid get no group, so their records are
                    ' never counted in per-insurer mode.
                    If Hoken Is Nothing Then Continue For
                    If Hoken.IsYuko = False Then Continue For
                    ' Each group starts with an empty user list. That list later deduplicates
                    ' users for 実人数 and decides whether the group gets a page at all.
                    Dim i As New i集計データ
                    i.保険者番号 = Hoken.保険者番号
                    i.サービス種類 = svsID
                    i.利用者リスト = New List(Of cCashRiyosya)
                    ReDim Preserve daids(didx)
                    daids(didx) = i
                    didx += 1
                Next
            Else
                ' Without per-insurer grouping, 保険者番号 is never assigned, and the print methods
                ' fall back to すべて when it is Nothing.
                Dim i As New i集計データ
                i.サービス種類 = svsID
                i.利用者リスト = New List(Of cCashRiyosya)
                ReDim Preserve daids(didx)
                daids(didx) = i
                didx += 1
            End If
        Next

        Dim ado As cAdo = fc.AdoObj_Upd
        Dim hos As New c請求_月単位情報("", 0)      'データクラス
        Dim mos As New List(Of c月間DB_データ)
        '=========================================================================================================================

        '作業クラス。
        Const strFrom As String = ""
        Dim strSQL As String
        Dim mp As c月間DB_データ

        Dim d集計終了年月Plus1M As Date
        Dim s集計終了年月String As String

        '検索範囲の設定
        d集計終了年月Plus1M = DateJp.CDate(CStr(DateSerial(Year(集計開始年月), Month(集計開始年月) + 期間数, 0)) & " 23:59:59")
        ' Filters on each record's service end time, inclusive at both ends. Both bounds are
        ' formatted straight into the SQL text by String.Format.
        s集計終了年月String = String.Format("And P.[サービス終了日時] Between '{0}' And '{1}'", 集計開始年月, d集計終了年月Plus1M)

        ' Reads only rows whose parent monthly record has no deletion mark and whose status is 確定.
        ' The remaining placeholders receive the shared WHERE fragment for alias P and the period
        ' filter built above.
        strSQL = "Select P.* {6} From [{0}] P Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = P.[{3}] And [実績_状態] = '確定' {4} {5}"
        strSQL = String.Format(strSQL, "T_実績管理_居宅_月間", "T_実績管理_月単位情報", "PK_実績_メイン", "FK_実績_メイン", mAdo.AdoMakeSqlWhere("P", True), s集計終了年月String, strFrom)

        ' RecordCount, taken right after opening, sizes the progress bar. The loop below walks the
        ' result once with MoveNext.
        ado.GetRs(strSQL)
        Dim aall As Integer = ado.RecordCount
        With pBar
            .Value = 0
            .Maximum = aall
        End With

        ' idx is a 1-based progress counter here. It is reused later as the page index.
        idx = 1
        Do Until ado.EOF
            ' Lets the UI process pending events for each record, so the cancel flag can change
            ' and the label can repaint during a long read.
            fc._DoEvents()
            ' Leaves before any group is tallied or any page is built.
            If formx.Isキャンセル Then Exit Sub

            ' The bar is advanced only together with the label. Passing Nothing for lblMsg leaves
            ' the bar at 0 even though its Maximum was set.
            If Not lblMsg Is Nothing Then
                With lblMsg
                    .Text = "実績データを集計中です... (" & idx & "/" & aall & ")"
                    .Refresh()
                End With
                With pBar
                    .Value = idx
                    .Refresh()
                End With
            End If

            idx += 1

            ' A fresh object is created for each row, because each one may be kept in mos and read
            ' again in the tally phase after the result set has moved on.
            mp = New c月間DB_データ
            mp.LoadData_Ado(ado, en.プランまたは実績.実績)

            '=========================================================================================================================
            '自社事業所提供分か？
            Dim flagJisya As Boolean
            ' Val turns the service-type code text into a number, so a non-numeric code becomes 0.
            ' Only records whose type and provider belong to the company's own offices are kept.
            flagJisya = mCashManager.Get自社情報().Is自社_サービス提供事業所(CInt(Val(mp.対象_サービス種類)), mp.対象_FK_サービス事業者)

            ' mos keeps records in the order the query returned them. Within a group, that order
            ' decides which record first adds a user and so picks the user's 実人数 bucket.
            If flagJisya = True Then mos.Add(mp)

            ado.MoveNext()

        Loop

        cnt = 1
        ' Second phase: every group scans the whole filtered list, so the work grows with groups
        ' times records. A record can count toward several groups only when they differ in service
        ' or insurer.
        For Each id As i集計データ In daids

            '日付順にconfirmedするためにmosをなめなめ
            For Each mp In mos

                ' User and insurance certificate are looked up per record. The certificate in
                ' force at the service start decides both the insurer match and the care-level
                ' bucket used below.
                Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(mp.FK_利用者)
                Dim H As cCashHokensyo = Riyosya.GetHokensyoInf(mp.サービス開始日時, True, "")
                Dim blnMatch As Boolean = False

                If Is保険者毎 Then
                    If H.HokensyaNo = id.保険者番号 Then
                        blnMatch = True
                    End If
                Else
                    blnMatch = True
                End If

                If blnMatch Then
                    '介護のサービスかどうか？

                    '対象_サービス種類を利用し、介護か予防かの判断を行う
                    Dim blnComfirm As Boolean = False

                    ' Only the first two characters of the service type are compared. 11 or 61
                    ' counts for the 訪問介護 group and 15 or 65 for the 通所介護 group. Any other prefix
                    ' is skipped even when the insurer matched.
                    Select Case Left(mp.対象_サービス種類, 2)
                        Case "11", "61"     '訪問介護
                            If id.サービス種類 = SVcode.訪問介護 Then blnComfirm = True
                        Case "15", "65"     '通所介護
                            If id.サービス種類 = SVcode.通所介護 Then blnComfirm = True
                    End Select

                    If blnComfirm Then
                        ' Every confirmed record adds one to 延べ人数 for its level. Levels other than
                        ' the eight listed fall through every bucket here and below. For example,
                        ' three records for one 要介護２ user add 3 here but only 1 to 実人数.
                        Select Case H.Yokaigodo
                            Case "要支援１"
                                id.予防_延べ人数_要支援1 += 1
                            Case "要支援２"
                                id.予防_延べ人数_要支援2 += 1
                            Case "経過介護"
                                id.介護_延べ人数_経過介護 += 1
                            Case "要介護１"
                                id.介護_延べ人数_要介護1 += 1
                            Case "要介護２"
                                id.介護_延べ人数_要介護2 += 1
                            Case "要介護３"
                                id.介護_延べ人数_要介護3 += 1
                            Case "要介護４"
                                id.介護_延べ人数_要介護4 += 1
                            Case "要介護５"
                                id.介護_延べ人数_要介護5 += 1
                        End Select

                        ' Hours and visit counts are gathered only for 訪問介護 groups. For 通所介護
                        ' groups these fields are left untouched, and that page prints no hour or
                        ' visit tables.
                        If id.サービス種類 = SVcode.訪問介護 Then
                            '=========================================================================================================================
                            '回数・時数抽出
                            Dim s As TimeSpan = mp.サービス終了日時.Subtract(mp.サービス開始日時)

                            ' Prevention levels count each record as one visit with its whole
                            ' duration. Care levels are split by service-code name in
                            ' Calc訪問介護_回数_時間, which receives this group's counters for that level
                            ' by reference.
                            Select Case H.Yokaigodo
                                Case "要支援１"
                                    id.予防_回数_要支援1 += 1
                                    ' Prevention hours go straight to the level total without any
                                    ' split by kind.
                                    id.予防_時間数_要支援1 += s.TotalHours
                                Case "要支援２"
                                    id.予防_回数_要支援2 += 1
                                    id.予防_時間数_要支援2 += s.TotalHours
                                Case "経過介護"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_経過介護, id.身体介護_回数_経過介護, id.生活援助_回数_経過介護, id.乗降介助_回数_経過介護, id.身体生活_時間数_経過介護, id.身体介護_時間数_経過介護, id.生活援助_時間数_経過介護)
                                Case "要介護１"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_要介護1, id.身体介護_回数_要介護1, id.生活援助_回数_要介護1, id.乗降介助_回数_要介護1, id.身体生活_時間数_要介護1, id.身体介護_時間数_要介護1, id.生活援助_時間数_要介護1)
                                Case "要介護２"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_要介護2, id.身体介護_回数_要介護2, id.生活援助_回数_要介護2, id.乗降介助_回数_要介護2, id.身体生活_時間数_要介護2, id.身体介護_時間数_要介護2, id.生活援助_時間数_要介護2)
                                Case "要介護３"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_要介護3, id.身体介護_回数_要介護3, id.生活援助_回数_要介護3, id.乗降介助_回数_要介護3, id.身体生活_時間数_要介護3, id.身体介護_時間数_要介護3, id.生活援助_時間数_要介護3)
                                Case "要介護４"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_要介護4, id.身体介護_回数_要介護4, id.生活援助_回数_要介護4, id.乗降介助_回数_要介護4, id.身体生活_時間数_要介護4, id.身体介護_時間数_要介護4, id.生活援助_時間数_要介護4)
                                Case "要介護５"
                                    Calc訪問介護_回数_時間(mp, id.身体生活_回数_要介護5, id.身体介護_回数_要介護5, id.生活援助_回数_要介護5, id.乗降介助_回数_要介護5, id.身体生活_時間数_要介護5, id.身体介護_時間数_要介護5, id.生活援助_時間数_要介護5)
                            End Select
                        End If


                        'リストに、利用者を積む
                        Dim blnAddRiyosya As Boolean = True
                        ' A linear search by PK_Key keeps each user once per group, so 実人数 counts
                        ' distinct users while 延べ人数 counts records.
                        For Each r As cCashRiyosya In id.利用者リスト
                            If r.PK_Key = Riyosya.PK_Key Then
                                blnAddRiyosya = False : Exit For
                            End If
                        Next

                        ' Only the first matching record of a user reaches this branch. So that
                        ' record's care level alone sets the user's 実人数 bucket, and later records
                        ' at another level only add to 延べ人数.
                        If blnAddRiyosya Then
                            '第一回目の走査シーケンスを終える
                            '単なるリストでOK
                            '単に利用者を積むだけに変更
                            id.利用者リスト.Add(Riyosya)

                            '利用者数をカウント
                            Select Case H.Yokaigodo
                                Case "要支援１"
                                    id.予防_実人数_要支援1 += 1
                                Case "要支援２"
                                    id.予防_実人数_要支援2 += 1
                                Case "経過介護"
                                    id.介護_実人数_経過介護 += 1
                                Case "要介護１"
                                    id.介護_実人数_要介護1 += 1
                                Case "要介護２"
                                    id.介護_実人数_要介護2 += 1
                                Case "要介護３"
                                    id.介護_実人数_要介護3 += 1
                                Case "要介護４"
                                    id.介護_実人数_要介護4 += 1
                                Case "要介護５"
                                    id.介護_実人数_要介護5 += 1
                            End Select
                        End If
                    End If
                End If
            Next

            '合計を計算する
            id.介護_実人数_合計 = id.介護_実人数_経過介護 + id.介護_実人数_要介護1 + id.介護_実人数_要介護2 + id.介護_実人数_要介護3 + id.介護_実人数_要介護4 + id.介護_実人数_要介護5
            ' Totals are derived only after the full record scan, so they reflect every match for
            ' this group.
            id.予防_実人数_合計 = id.予防_実人数_要支援1 + id.予防_実人数_要支援2

            ' The grand total adds care and prevention users, and every user share below divides
            ' by it. With 3 care users at 要介護１ and 1 at 要支援１, 要介護１ shows 75.0 and 要支援１ 25.0, and
            ' the care total also shows 75.0.
            id.実人数_総合計 = id.介護_実人数_合計 + id.予防_実人数_合計
            id.介護_実人数割合_経過介護 = Me.Calc割合(id.介護_実人数_経過介護, id.実人数_総合計)
            id.介護_実人数割合_要介護1 = Me.Calc割合(id.介護_実人数_要介護1, id.実人数_総合計)
            id.介護_実人数割合_要介護2 = Me.Calc割合(id.介護_実人数_要介護2, id.実人数_総合計)
            id.介護_実人数割合_要介護3 = Me.Calc割合(id.介護_実人数_要介護3, id.実人数_総合計)
            id.介護_実人数割合_要介護4 = Me.Calc割合(id.介護_実人数_要介護4, id.実人数_総合計)
            id.介護_実人数割合_要介護5 = Me.Calc割合(id.介護_実人数_要介護5, id.実人数_総合計)
            id.介護_実人数割合_合計 = Me.Calc割合(id.介護_実人数_合計, id.実人数_総合計)


            id.予防_実人数割合_要支援1 = Me.Calc割合(id.予防_実人数_要支援1, id.実人数_総合計)
            id.予防_実人数割合_要支援2 = Me.Calc割合(id.予防_実人数_要支援2, id.実人数_総合計)
            id.予防_実人数割合_合計 = Me.Calc割合(id.予防_実人数_合計, id.実人数_総合計)


            ' 延べ人数 totals follow the same pattern as 実人数, using record counts instead of distinct
            ' users.
            id.介護_延べ人数_合計 = id.介護_延べ人数_経過介護 + id.介護_延べ人数_要介護1 + id.介護_延べ人数_要介護2 + id.介護_延べ人数_要介護3 + id.介護_延べ人数_要介護4 + id.介護_延べ人数_要介護5
            id.予防_延べ人数_合計 = id.予防_延べ人数_要支援1 + id.予防_延べ人数_要支援2

            ' Shares of 延べ人数 use this combined count, so care and prevention again share one
            ' denominator.
            id.延べ人数_総合計 = id.介護_延べ人数_合計 + id.予防_延べ人数_合計
            id.介護_延べ人数割合_経過介護 = Me.Calc割合(id.介護_延べ人数_経過介護, id.延べ人数_総合計)
            id.介護_延べ人数割合_要介護1 = Me.Calc割合(id.介護_延べ人数_要介護1, id.延べ人数_総合計)
            id.介護_延べ人数割合_要介護2 = Me.Calc割合(id.介護_延べ人数_要介護2, id.延べ人数_総合計)
            id.介護_延べ人数割合_要介護3 = Me.Calc割合(id.介護_延べ人数_要介護3, id.延べ人数_総合計)
            id.介護_延べ人数割合_要介護4 = Me.Calc割合(id.介護_延べ人数_要介護4, id.延べ人数_総合計)
            id.介護_延べ人数割合_要介護5 = Me.Calc割合(id.介護_延べ人数_要介護5, id.延べ人数_総合計)
            id.介護_延べ人数割合_合計 = Me.Calc割合(id.介護_延べ人数_合計, id.延べ人数_総合計)


            id.予防_延べ人数割合_要支援1 = Me.Calc割合(id.予防_延べ人数_要支援1, id.延べ人数_総合計)
            id.予防_延べ人数割合_要支援2 = Me.Calc割合(id.予防_延べ人数_要支援2, id.延べ人数_総合計)
            id.予防_延べ人数割合_合計 = Me.Calc割合(id.予防_延べ人数_合計, id.延べ人数_総合計)


            ' Hour totals per kind over the six care levels. 乗降介助 has no hours here, because
            ' Calc訪問介護_回数_時間 counts those visits without adding time.
            id.身体介護_時間数_合計 = id.身体介護_時間数_経過介護 + id.身体介護_時間数_要介護1 + id.身体介護_時間数_要介護2 + id.身体介護_時間数_要介護3 + id.身体介護_時間数_要介護4 + id.身体介護_時間数_要介護5
            id.生活援助_時間数_合計 = id.生活援助_時間数_経過介護 + id.生活援助_時間数_要介護1 + id.生活援助_時間数_要介護2 + id.生活援助_時間数_要介護3 + id.生活援助_時間数_要介護4 + id.生活援助_時間数_要介護5
            id.身体生活_時間数_合計 = id.身体生活_時間数_経過介護 + id.身体生活_時間数_要介護1 + id.身体生活_時間数_要介護2 + id.身体生活_時間数_要介護3 + id.身体生活_時間数_要介護4 + id.身体生活_時間数_要介護5
            ' Per-level sums across the three timed kinds feed the right-hand total column of the
            ' care hours table.
            id.時間数_合計_経過介護 = id.身体介護_時間数_経過介護 + id.生活援助_時間数_経過介護 + id.身体生活_時間数_経過介護
            id.時間数_合計_要介護1 = id.身体介護_時間数_要介護1 + id.生活援助_時間数_要介護1 + id.身体生活_時間数_要介護1
            id.時間数_合計_要介護2 = id.身体介護_時間数_要介護2 + id.生活援助_時間数_要介護2 + id.身体生活_時間数_要介護2
            id.時間数_合計_要介護3 = id.身体介護_時間数_要介護3 + id.生活援助_時間数_要介護3 + id.身体生活_時間数_要介護3
            id.時間数_合計_要介護4 = id.身体介護_時間数_要介護4 + id.生活援助_時間数_要介護4 + id.身体生活_時間数_要介護4
            id.時間数_合計_要介護5 = id.身体介護_時間数_要介護5 + id.生活援助_時間数_要介護5 + id.身体生活_時間数_要介護5


            ' The care total is the sum of the three kind totals, which equals the sum of the six
            ' per-level totals.
            id.介護_時間数_総合計 = id.身体介護_時間数_合計 + id.生活援助_時間数_合計 + id.身体生活_時間数_合計

            id.予防_時間数_合計 = id.予防_時間数_要支援1 + id.予防_時間数_要支援2

            ' Every hour share, care and prevention alike, divides by this combined figure. With
            ' 30 care hours and 10 prevention hours, 時間数割合_合計 is 75.0 and 予防_時間数割合_合計 is 25.0.
            id.サービス時間総合計 = id.介護_時間数_総合計 + id.予防_時間数_合計

            id.身体介護_時間数割合_経過介護 = Me.Calc割合(id.身体介護_時間数_経過介護, id.サービス時間総合計)
            id.身体介護_時間数割合_要介護1 = Me.Calc割合(id.身体介護_時間数_要介護1, id.サービス時間総合計)
            id.身体介護_時間数割合_要介護2 = Me.Calc割合(id.身体介護_時間数_要介護2, id.サービス時間総合計)
            id.身体介護_時間数割合_要介護3 = Me.Calc割合(id.身体介護_時間数_要介護3, id.サービス時間総合計)
            id.身体介護_時間数割合_要介護4 = Me.Calc割合(id.身体介護_時間数_要介護4, id.サービス時間総合計)
            id.身体介護_時間数割合_要介護5 = Me.Calc割合(id.身体介護_時間数_要介護5, id.サービス時間総合計)
            id.身体介護_時間数割合_合計 = Me.Calc割合(id.身体介護_時間数_合計, id.サービス時間総合計)


            id.生活援助_時間数割合_経過介護 = Me.Calc割合(id.生活援助_時間数_経過介護, id.サービス時間総合計)
            id.生活援助_時間数割合_要介護1 = Me.Calc割合(id.生活援助_時間数_要介護1, id.サービス時間総合計)
            id.生活援助_時間数割合_要介護2 = Me.Calc割合(id.生活援助_時間数_要介護2, id.サービス時間総合計)
            id.生活援助_時間数割合_要介護3 = Me.Calc割合(id.生活援助_時間数_要介護3, id.サービス時間総合計)
            id.生活援助_時間数割合_要介護4 = Me.Calc割合(id.生活援助_時間数_要介護4, id.サービス時間総合計)
            id.生活援助_時間数割合_要介護5 = Me.Calc割合(id.生活援助_時間数_要介護5, id.サービス時間総合計)
            id.生活援助_時間数割合_合計 = Me.Calc割合(id.生活援助_時間数_合計, id.サービス時間総合計)


            id.身体生活_時間数割合_経過介護 = Me.Calc割合(id.身体生活_時間数_経過介護, id.サービス時間総合計)
            id.身体生活_時間数割合_要介護1 = Me.Calc割合(id.身体生活_時間数_要介護1, id.サービス時間総合計)
            id.身体生活_時間数割合_要介護2 = Me.Calc割合(id.身体生活_時間数_要介護2, id.サービス時間総合計)
            id.身体生活_時間数割合_要介護3 = Me.Calc割合(id.身体生活_時間数_要介護3, id.サービス時間総合計)
            id.身体生活_時間数割合_要介護4 = Me.Calc割合(id.身体生活_時間数_要介護4, id.サービス時間総合計)
            id.身体生活_時間数割合_要介護5 = Me.Calc割合(id.身体生活_時間数_要介護5, id.サービス時間総合計)
            id.身体生活_時間数割合_合計 = Me.Calc割合(id.身体生活_時間数_合計, id.サービス時間総合計)


            id.時間数割合_合計_経過介護 = Me.Calc割合(id.時間数_合計_経過介護, id.サービス時間総合計)
            id.時間数割合_合計_要介護1 = Me.Calc割合(id.時間数_合計_要介護1, id.サービス時間総合計)
            id.時間数割合_合計_要介護2 = Me.Calc割合(id.時間数_合計_要介護2, id.サービス時間総合計)
            id.時間数割合_合計_要介護3 = Me.Calc割合(id.時間数_合計_要介護3, id.サービス時間総合計)
            id.時間数割合_合計_要介護4 = Me.Calc割合(id.時間数_合計_要介護4, id.サービス時間総合計)
            id.時間数割合_合計_要介護5 = Me.Calc割合(id.時間数_合計_要介護5, id.サービス時間総合計)

            ' The care-hours share as a whole, shown in the total row of the care hours table.
            id.時間数割合_合計 = Me.Calc割合(id.介護_時間数_総合計, id.サービス時間総合計)


            id.予防_時間数割合_要支援1 = Me.Calc割合(id.予防_時間数_要支援1, id.サービス時間総合計)
            id.予防_時間数割合_要支援2 = Me.Calc割合(id.予防_時間数_要支援2, id.サービス時間総合計)
            id.予防_時間数割合_合計 = Me.Calc割合(id.予防_時間数_合計, id.サービス時間総合計)


            ' Visit totals include the fourth kind, 乗降介助, so visit totals can exceed the number of
            ' timed visits.
            id.身体介護_回数_合計 = id.身体介護_回数_経過介護 + id.身体介護_回数_要介護1 + id.身体介護_回数_要介護2 + id.身体介護_回数_要介護3 + id.身体介護_回数_要介護4 + id.身体介護_回数_要介護5
            id.生活援助_回数_合計 = id.生活援助_回数_経過介護 + id.生活援助_回数_要介護1 + id.生活援助_回数_要介護2 + id.生活援助_回数_要介護3 + id.生活援助_回数_要介護4 + id.生活援助_回数_要介護5
            id.身体生活_回数_合計 = id.身体生活_回数_経過介護 + id.身体生活_回数_要介護1 + id.身体生活_回数_要介護2 + id.身体生活_回数_要介護3 + id.身体生活_回数_要介護4 + id.身体生活_回数_要介護5
            id.乗降介助_回数_合計 = id.乗降介助_回数_経過介護 + id.乗降介助_回数_要介護1 + id.乗降介助_回数_要介護2 + id.乗降介助_回数_要介護3 + id.乗降介助_回数_要介護4 + id.乗降介助_回数_要介護5
            id.回数_合計_経過介護 = id.身体介護_回数_経過介護 + id.生活援助_回数_経過介護 + id.身体生活_回数_経過介護 + id.乗降介助_回数_経過介護
            id.回数_合計_要介護1 = id.身体介護_回数_要介護1 + id.生活援助_回数_要介護1 + id.身体生活_回数_要介護1 + id.乗降介助_回数_要介護1
            id.回数_合計_要介護2 = id.身体介護_回数_要介護2 + id.生活援助_回数_要介護2 + id.身体生活_回数_要介護2 + id.乗降介助_回数_要介護2
            id.回数_合計_要介護3 = id.身体介護_回数_要介護3 + id.生活援助_回数_要介護3 + id.身体生活_回数_要介護3 + id.乗降介助_回数_要介護3
            id.回数_合計_要介護4 = id.身体介護_回数_要介護4 + id.生活援助_回数_要介護4 + id.身体生活_回数_要介護4 + id.乗降介助_回数_要介護4
            id.回数_合計_要介護5 = id.身体介護_回数_要介護5 + id.生活援助_回数_要介護5 + id.身体生活_回数_要介護5 + id.乗降介助_回数_要介護5
            ' Care visits overall are the sum of the four kind totals.
            id.介護_回数_総合計 = id.身体介護_回数_合計 + id.生活援助_回数_合計 + id.身体生活_回数_合計 + id.乗降介助_回数_合計

            id.予防_回数_合計 = id.予防_回数_要支援1 + id.予防_回数_要支援2

            ' Denominator for every visit share. Prevention visits were counted one per record
            ' during the scan.
            id.サービス回数総合計 = id.介護_回数_総合計 + id.予防_回数_合計

            id.身体介護_回数割合_経過介護 = Me.Calc割合(id.身体介護_回数_経過介護, id.サービス回数総合計)
            id.身体介護_回数割合_要介護1 = Me.Calc割合(id.身体介護_回数_要介護1, id.サービス回数総合計)
            id.身体介護_回数割合_要介護2 = Me.Calc割合(id.身体介護_回数_要介護2, id.サービス回数総合計)
            id.身体介護_回数割合_要介護3 = Me.Calc割合(id.身体介護_回数_要介護3, id.サービス回数総合計)
            id.身体介護_回数割合_要介護4 = Me.Calc割合(id.身体介護_回数_要介護4, id.サービス回数総合計)
            id.身体介護_回数割合_要介護5 = Me.Calc割合(id.身体介護_回数_要介護5, id.サービス回数総合計)
            id.身体介護_回数割合_合計 = Me.Calc割合(id.身体介護_回数_合計, id.サービス回数総合計)

            id.生活援助_回数割合_経過介護 = Me.Calc割合(id.生活援助_回数_経過介護, id.サービス回数総合計)
            id.生活援助_回数割合_要介護1 = Me.Calc割合(id.生活援助_回数_要介護1, id.サービス回数総合計)
            id.生活援助_回数割合_要介護2 = Me.Calc割合(id.生活援助_回数_要介護2, id.サービス回数総合計)
            id.生活援助_回数割合_要介護3 = Me.Calc割合(id.生活援助_回数_要介護3, id.サービス回数総合計)
            id.生活援助_回数割合_要介護4 = Me.Calc割合(id.生活援助_回数_要介護4, id.サービス回数総合計)
            id.生活援助_回数割合_要介護5 = Me.Calc割合(id.生活援助_回数_要介護5, id.サービス回数総合計)
            id.生活援助_回数割合_合計 = Me.Calc割合(id.生活援助_回数_合計, id.サービス回数総合計)

            id.身体生活_回数割合_経過介護 = Me.Calc割合(id.身体生活_回数_経過介護, id.サービス回数総合計)
            id.身体生活_回数割合_要介護1 = Me.Calc割合(id.身体生活_回数_要介護1, id.サービス回数総合計)
            id.身体生活_回数割合_要介護2 = Me.Calc割合(id.身体生活_回数_要介護2, id.サービス回数総合計)
            id.身体生活_回数割合_要介護3 = Me.Calc割合(id.身体生活_回数_要介護3, id.サービス回数総合計)
            id.身体生活_回数割合_要介護4 = Me.Calc割合(id.身体生活_回数_要介護4, id.サービス回数総合計)
            id.身体生活_回数割合_要介護5 = Me.Calc割合(id.身体生活_回数_要介護5, id.サービス回数総合計)
            id.身体生活_回数割合_合計 = Me.Calc割合(id.身体生活_回数_合計, id.サービス回数総合計)


            id.乗降介助_回数割合_経過介護 = Me.Calc割合(id.乗降介助_回数_経過介護, id.サービス回数総合計)
            id.乗降介助_回数割合_要介護1 = Me.Calc割合(id.乗降介助_回数_要介護1, id.サービス回数総合計)
            id.乗降介助_回数割合_要介護2 = Me.Calc割合(id.乗降介助_回数_要介護2, id.サービス回数総合計)
            id.乗降介助_回数割合_要介護3 = Me.Calc割合(id.乗降介助_回数_要介護3, id.サービス回数総合計)
            id.乗降介助_回数割合_要介護4 = Me.Calc割合(id.乗降介助_回数_要介護4, id.サービス回数総合計)
            id.乗降介助_回数割合_要介護5 = Me.Calc割合(id.乗降介助_回数_要介護5, id.サービス回数総合計)
            id.乗降介助_回数割合_合計 = Me.Calc割合(id.乗降介助_回数_合計, id.サービス回数総合計)

            id.回数割合_合計_経過介護 = Me.Calc割合(id.回数_合計_経過介護, id.サービス回数総合計)
            id.回数割合_合計_要介護1 = Me.Calc割合(id.回数_合計_要介護1, id.サービス回数総合計)
            id.回数割合_合計_要介護2 = Me.Calc割合(id.回数_合計_要介護2, id.サービス回数総合計)
            id.回数割合_合計_要介護3 = Me.Calc割合(id.回数_合計_要介護3, id.サービス回数総合計)
            id.回数割合_合計_要介護4 = Me.Calc割合(id.回数_合計_要介護4, id.サービス回数総合計)
            id.回数割合_合計_要介護5 = Me.Calc割合(id.回数_合計_要介護5, id.サービス回数総合計)

            id.回数割合_合計 = Me.Calc割合(id.介護_回数_総合計, id.サービス回数総合計)


            id.予防_回数割合_要支援1 = Me.Calc割合(id.予防_回数_要支援1, id.サービス回数総合計)
            id.予防_回数割合_要支援2 = Me.Calc割合(id.予防_回数_要支援2, id.サービス回数総合計)
            id.予防_回数割合_合計 = Me.Calc割合(id.予防_回数_合計, id.サービス回数総合計)


        Next


        '==========================================================================================
        Dim id利用者あり() As i集計データ
        ' Index 0 is left empty, and filled groups start at 1, which is why the page loop below
        ' runs from 1. Groups with no users are dropped and get no page.
        ReDim id利用者あり(0)
        Dim idx3 As Integer = 0
        For Each id As i集計データ In daids
            If id.利用者リスト.Count = 0 Then Continue For
            idx3 += 1
            ReDim Preserve id利用者あり(idx3)
            id利用者あり(idx3) = id
        Next
        '==========================================================================================

        'A4の印刷可能な幅を取得
        Dim printWidth As Integer = m印刷処理.PrintableSize.Width

        'ページ単位にコンテナに入れる
        Dim id通所サービス一覧 As New List(Of c印刷_Cell)
        ' One page list per remaining group. A group whose service is neither code still adds an
        ' empty page list.
        For idx = 1 To id利用者あり.Length - 1
            id通所サービス一覧 = New List(Of c印刷_Cell)

            ' The service type alone chooses the layout method. Both methods append their cells to
            ' the fresh list passed in.
            If id利用者あり(idx).サービス種類 = SVcode.訪問介護 Then
                Call print実績集計表_訪問介護(id利用者あり(idx), id通所サービス一覧, printWidth)

            ElseIf id利用者あり(idx).サービス種類 = SVcode.通所介護 Then
                Call print実績集計表_通所介護(id利用者あり(idx), id通所サービス一覧, printWidth)

            End If

            'ページ印刷データをリストに追加
            m印刷処理.PrintDataListOfList.Add(id通所サービス一覧)
        Next

    End Sub

    'パーセント計算
    Private Function Calc割合(ByVal d対象数 As Integer, ByVal d全体数 As Integer) As Double
        ' VB's / always returns Double, so the Integer overload still divides exactly. For
        ' example, 1 of 16 gives 6.25, which AwayFromZero rounds to 6.3 (banker's rounding would
        ' give 6.2). A zero total gives 0.
        If d全体数 = 0 Then Return 0
        Calc割合 = Round((d対象数 / d全体数) * 100, 1, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Same rounding as the Integer overload, for Double inputs such as hours. For example, 2.5 of
    ''' 7 hours is 35.714…, shown as 35.7. A zero total returns 0 instead of dividing.
    ''' </summary>
    Private Function Calc割合(ByVal d対象時間 As Double, ByVal d全体数 As Double) As Double
        If d全体数 = 0 Then Return 0
        Calc割合 = Round((d対象時間 / d全体数) * 100, 1, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Running total of hours over every call on this instance. Nothing in this class resets it
    ''' between groups or runs.
    ''' </summary>
    Private SumTimeSpan As Double
    ''' <summary>
    ''' Adds one visit, and for timed kinds its hours, to exactly one kind chosen from the
    ''' service-code name. A name with both 身 and 生活 goes to 身体生活 before the single tests run. A
    ''' name with neither but containing 通院 adds a 乗降 visit without hours. Any other name adds
    ''' nothing. The counters are ByRef, so the caller's group fields change.
    ''' </summary>
    Private Sub Calc訪問介護_回数_時間(ByVal mp As c月間DB_データ, ByRef i身体生活_回数 As Integer, ByRef i身体_回数 As Integer, ByRef i生活_回数 As Integer, ByRef i乗降_回数 As Integer, ByRef i身体生活_時間 As Double, ByRef i身体_時間 As Double, ByRef i生活_時間 As Double)
        'サービス利用時間を取得する。
        Dim s As TimeSpan = mp.サービス終了日時.Subtract(mp.サービス開始日時)
        Dim v As String = s.ToString()

        '合計時間を計算する
        SumTimeSpan += s.TotalHours

        'コード名称で処理を分ける
        'ただし、あまりにもコード名称が汚い
        If InStr(mp.サービスコード名称, "身") > 0 And InStr(mp.サービスコード名称, "生活") > 0 Then
            i身体生活_回数 = i身体生活_回数 + 1
            i身体生活_時間 = i身体生活_時間 + s.TotalHours
        ElseIf InStr(mp.サービスコード名称, "身") > 0 Then
            i身体_回数 = i身体_回数 + 1
            i身体_時間 = i身体_時間 + s.TotalHours
        ElseIf InStr(mp.サービスコード名称, "生活") > 0 Then
            i生活_回数 = i生活_回数 + 1
            i生活_時間 = i生活_時間 + s.TotalHours
        ElseIf InStr(mp.サービスコード名称, "通院") > 0 Then
            i乗降_回数 = i乗降_回数 + 1
        End If

    End Sub

    ''' <summary>
    ''' Lays out the 訪問介護 page. Header cells come first: print date, period, insurer, invalid-user
    ''' note and title. Then six tables follow: care and prevention users, hours and visits. Each
    ''' cell after the first two is made by CellCopy from an earlier cell in a given direction and
    ''' then adjusted, so each position depends on the cell it was copied from.
    ''' </summary>
    Private Sub print実績集計表_訪問介護(ByVal id As i集計データ, ByRef pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim 縦位置 As Integer '作業変数
        Dim titleCell As c印刷_Cell
        Dim wkCell As c印刷_Cell
        Dim oldCell As c印刷_Cell

        ' Vertical gap added above each section title, also used as extra height for the header
        ' cells.
        Const cWAKU_BUFFAER As Integer = 40
        ' Height of grid rows, and the initial vertical position.
        Const cROW_HEIGHT_BaseLine As Integer = 45

        Dim colWidth As Integer    'Cobの幅
        Dim 介護予防 As String
        Dim r1() As String
        Dim r2() As Integer
        Dim r3() As Double
        Dim r5() As Integer
        Dim r6() As Double
        Dim r7() As Double
        Dim r8() As Double
        Dim r9() As Double
        Dim r10() As Double
        Dim r11() As Double
        Dim r12() As Double
        Dim r13() As Double
        Dim r14() As Double

        ' Eight equal columns across the printable width. CInt rounds the quotient, for example
        ' 1000 / 8 gives 125.
        colWidth = CInt(printWidth / 8)


        縦位置 = cROW_HEIGHT_BaseLine

        titleCell = New c印刷_Cell
        pageDataList.Add(titleCell)

        ' The print date sits at the top right: left is the full printable width, width is zero
        ' and the text is right-aligned.
        With titleCell
            .NoFrame = True

            ' When the dialog date counts as null, a blank year-month-day template is printed.
            ' Otherwise the Japanese-era date is printed.
            If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                .Text1 = Format(PropRes.DlgPrintDate, "　　　　年   月   日")
            Else
                .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False)
            End If

            .Text1 = "印刷日：" & .Text1

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .TextAlignH = TxtAling.GyokuRight
            .TextAlignV = TxtAling.VCenter

            .left = printWidth
            ' This 80 also becomes 縦位置, the top of the period cell placed at the left below.
            .top = 80
            縦位置 = .top

            .width = 0
            .height = cROW_HEIGHT_BaseLine + cWAKU_BUFFAER

        End With

        titleCell = New c印刷_Cell
        pageDataList.Add(titleCell)

        With titleCell
            Dim buf As String = ""
            ' A single month prints one era year-month. Longer periods print start～end, with the
            ' end computed as in the record query, so header and data cover the same months.
            If Me.期間数 <= 1 Then
                buf = fc.d日付関係.和暦YM(Me.集計開始年月, False)
            Else
                buf = fc.d日付関係.和暦YM(Me.集計開始年月, False) & "～" &
                          fc.d日付関係.和暦YM(DateJp.CDate(CStr(DateSerial(Year(Me.集計開始年月), Month(Me.集計開始年月) + Me.期間数, 0)) & " 23:59:59"), False)
            End If
            .Text1 = "対象年月：" & buf
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .NoFrame = True
            .TextAlignH = TxtAling.GyokuLeft
            .TextAlignV = TxtAling.VCenter

            ' The period label starts 10 units from the left edge on the same line as the print
            ' date.
            .left = 10
            .top = 縦位置

            .width = 0
            .height = cROW_HEIGHT_BaseLine + cWAKU_BUFFAER


        End With

        ' Insurer cell, copied to the right of the period cell and given a single row height.
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            Dim buf2 As String = ""
            ' An unset insurer number prints すべて. Otherwise the insurer's number and name are
            ' looked up from the cache.
            If (Not IsNothing(id.保険者番号)) Then
                buf2 = mCashManager.Get保険者情報(id.保険者番号).保険者番号 & "　" & mCashManager.Get保険者情報(id.保険者番号).保険者名
            Else
                buf2 = "すべて"
            End If

            .height = cROW_HEIGHT_BaseLine
            .Text1 = "保険者：" & buf2
        End With

        '無効も検索
        With titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            If Is無効検索 = True Then
                .Text1 = "※無効の利用者分は集計していない"
            End If
        End With

        ' The title row spans the full width. Its top moves down by cWAKU_BUFFAER / 4, which is
        ' 10.
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With titleCell
            .width = printWidth
            .TextAlignH = TxtAling.VCenter
            .Fontsize = 14
            .top = .top + cWAKU_BUFFAER / 4
            .Text1 = "訪問介護実績集計表"

        End With

        ' First section title, at the left edge and one row height plus the gap below the title
        ' row.
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = .top + cROW_HEIGHT_BaseLine + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス利用者数"
        End With

        ' Framed label cell, one column wide. Each data row's label is copied downward from the
        ' previous one, so this cell anchors the first column.
        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False

        End With

        ' Column headers are chained to the right of the label cell.
        wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        '利用者実人数の利用者
        wkCell.Text1 = "利用者実人数"

        ' Shares follow each count column directly, so every value is read with its percentage
        ' beside it.
        wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "割合"

        縦位置 = wkCell.top + wkCell.height

        '介護サービス利用者数保険者毎などで表示されているセルを一番左としてセルをコピー
        r1 = Me.YoukaigoString

        ' Values and shares for the seven rows, in the same order as YoukaigoString.
        r2 = {(id.介護_実人数_経過介護), (id.介護_実人数_要介護1), (id.介護_実人数_要介護2) _
             , (id.介護_実人数_要介護3), (id.介護_実人数_要介護4), (id.介護_実人数_要介護5) _
             , (id.介護_実人数_合計)}

        r3 = New Double() {id.介護_実人数割合_経過介護, id.介護_実人数割合_要介護1, id.介護_実人数割合_要介護2 _
                     , id.介護_実人数割合_要介護3, id.介護_実人数割合_要介護4, id.介護_実人数割合_要介護5 _
                     , id.介護_実人数割合_合計}

        Dim idx As Integer = 0
        ' Each pass adds one row: the label is copied down from the previous label, then value and
        ' share are copied rightward. Shares print as the rounded number plus %, such as 12.5%.
        For Each r In r1
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)
            With oldCell
                .Text1 = r
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r2(idx))
            End With
            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = r3(idx) & "%"
            End With
            idx += 1
        Next

        '介護予防こーひー
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            ' The next section title is placed cWAKU_BUFFAER below the 縦位置 recorded after the
            ' previous header row.
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス利用者数"
        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False

        End With

        ' The prevention header repeats the care header columns: count then share.
        wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        '利用者実人数の利用者
        wkCell.Text1 = "利用者実人数"

        wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "割合"

        縦位置 = wkCell.top + wkCell.height

        ' Four values for the four prevention rows: the two levels, their total, and in the last
        ' row the overall distinct-user count of care and prevention.
        r5 = {id.予防_実人数_要支援1, id.予防_実人数_要支援2,
              id.予防_実人数_合計, id.実人数_総合計}

        ' The fourth share is a placeholder, because the last row prints no percentage.
        r6 = {id.予防_実人数割合_要支援1, id.予防_実人数割合_要支援2,
              id.予防_実人数割合_合計, 0.0}

        idx = 0
        For Each 介護予防 In Me.YousienString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)


            With oldCell
                ''要支援と要介護はよこにして次に%が来る
                .Text1 = 介護予防

                ' The fourth row becomes the grand-total row. Its label width doubles and left
                ' moves by the new width, so with colWidth 125 the label is 250 wide and starts
                ' 250 further right.
                If idx = 3 Then
                    .Text1 = "訪問介護利用者実人数"
                    .width = .width * 2
                    .left = .left + .width

                End If

            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r5(idx))
            End With

            ' Only the three level rows get a share cell.
            If idx < 3 Then
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .Text1 = CStr(r6(idx)) & "%"
                End With
            End If


            idx += 1
        Next

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス時間数"

        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False
        End With

        ' The hours header has eight columns, in four kind/share pairs.
        wkCell = oldCell
        With wkCell
            Dim works As String() = New String() {"身体介護", "割合", "生活援助", "割合", _
             "身体+生活", "割合", "合計", "割合"}

            For idx = 0 To 7
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .width = colWidth
                    .Text1 = works(idx)
                    .height = cROW_HEIGHT_BaseLine
                End With

                ' After each share column except the last, a 5-high spacer cell eight columns wide
                ' is inserted, and the next header is copied from that spacer.
                If idx Mod 2 = 1 And idx <> 7 Then
                    wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                    With wkCell
                        .width = colWidth * 8
                        .height = 5
                    End With
                End If
            Next

            '開始縦位置を更新
            縦位置 = wkCell.top + wkCell.height
        End With


        ' Seven hour values per kind, plus per-level totals, in YoukaigoString order. r11 to r14
        ' hold the matching shares.
        r7 = {id.身体介護_時間数_経過介護, id.身体介護_時間数_要介護1, id.身体介護_時間数_要介護2 _
             , id.身体介護_時間数_要介護3, id.身体介護_時間数_要介護4, id.身体介護_時間数_要介護5 _
             , id.身体介護_時間数_合計}

        r8 = {id.生活援助_時間数_経過介護, id.生活援助_時間数_要介護1, id.生活援助_時間数_要介護2 _
             , id.生活援助_時間数_要介護3, id.生活援助_時間数_要介護4, id.生活援助_時間数_要介護5 _
             , id.生活援助_時間数_合計}

        r9 = {id.身体生活_時間数_経過介護, id.身体生活_時間数_要介護1, id.身体生活_時間数_要介護2 _
             , id.身体生活_時間数_要介護3, id.身体生活_時間数_要介護4, id.身体生活_時間数_要介護5 _
             , id.身体生活_時間数_合計}

        r10 = {id.時間数_合計_経過介護, id.時間数_合計_要介護1, id.時間数_合計_要介護2 _
             , id.時間数_合計_要介護3, id.時間数_合計_要介護4, id.時間数_合計_要介護5 _
             , id.介護_時間数_総合計}

        r11 = {id.身体介護_時間数割合_経過介護, id.身体介護_時間数割合_要介護1, id.身体介護_時間数割合_要介護2 _
             , id.身体介護_時間数割合_要介護3, id.身体介護_時間数割合_要介護4, id.身体介護_時間数割合_要介護5 _
             , id.身体介護_時間数割合_合計}

        r12 = {id.生活援助_時間数割合_経過介護, id.生活援助_時間数割合_要介護1, id.生活援助_時間数割合_要介護2 _
             , id.生活援助_時間数割合_要介護3, id.生活援助_時間数割合_要介護4, id.生活援助_時間数割合_要介護5 _
             , id.生活援助_時間数割合_合計}

        r13 = {id.身体生活_時間数割合_経過介護, id.身体生活_時間数割合_要介護1, id.身体生活_時間数割合_要介護2 _
             , id.身体生活_時間数割合_要介護3, id.身体生活_時間数割合_要介護4, id.身体生活_時間数割合_要介護5 _
             , id.身体生活_時間数割合_合計}

        r14 = {id.時間数割合_合計_経過介護, id.時間数割合_合計_要介護1, id.時間数割合_合計_要介護2 _
             , id.時間数割合_合計_要介護3, id.時間数割合_合計_要介護4, id.時間数割合_合計_要介護5 _
             , id.時間数割合_合計}

        idx = 0
        ' Each row prints four hour/share pairs. The first cell of each pair after the first moves
        ' down 5, the same boundaries where the header inserted 5-high spacer cells.
        For Each 介護 In Me.YoukaigoString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                .Text1 = 介護
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                ' Hours are shown as whole hours and minutes by Change時間数to時分表示, not as decimals.
                .Text1 = Change時間数to時分表示(r7(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r11(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)

            With wkCell
                .top = .top + 5
                .Text1 = Change時間数to時分表示(r8(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r12(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = Change時間数to時分表示(r9(idx))
                .top = .top + 5
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r13(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = Change時間数to時分表示(r10(idx))
                .top = .top + 5
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r14(idx)) & "%"
            End With

            idx += 1
        Next

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス時間数"
        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False
        End With

        ' This value is replaced on the next line, so the header chain starts from the label cell.
        wkCell = oldCell

        wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "時間数"

        wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "割合"

        縦位置 = wkCell.top + wkCell.height


        ' Prevention hours per level, their total, and in the last row the combined service hours
        ' of care and prevention.
        r7 = {id.予防_時間数_要支援1, id.予防_時間数_要支援2, _
              id.予防_時間数_合計, id.サービス時間総合計}

        ' The fourth element is never printed, because the last row skips its share cell.
        r8 = {id.予防_時間数割合_要支援1, id.予防_時間数割合_要支援2, _
              id.予防_時間数割合_合計, id.サービス時間総合計}


        idx = 0
        For Each 介護予防 In Me.YousienString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                ''要支援と要介護はよこにして次に%が来る
                .Text1 = 介護予防
                ' The total row is widened and shifted like the user-count total row above.
                If idx = 3 Then
                    .Text1 = "訪問介護サービス時間数合計"
                    .width = .width * 2
                    .left = .left + .width

                End If

            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = Change時間数to時分表示(r7(idx))
            End With

            If idx <> 3 Then
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .Text1 = CStr(r8(idx)) & "%"

                End With
            End If

            idx += 1

        Next

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス回数"
        End With

        ' Framed label cell anchoring the visit-count grid.
        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False
        End With

        wkCell = oldCell

        With wkCell
            ' The visit header has five kind/share pairs, adding 通院乗降 before the total.
            Dim works() As String = {"身体介護", "割合", "生活援助", "割合", _
             "身体+生活", "割合", "通院乗降", "割合", "合計", "割合"}

            For idx = 0 To 9
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .width = colWidth
                    .height = cROW_HEIGHT_BaseLine
                    .Text1 = works(idx)
                End With

                ' A spacer goes after every share column but the last, the same rule as the hours
                ' header.
                If idx Mod 2 = 1 And idx <> 9 Then
                    wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                    With wkCell
                        .width = colWidth * 8
                        .height = 5
                    End With
                End If
            Next

            '開始縦位置
            縦位置 = wkCell.top + wkCell.height
        End With


        ' r7 to r11 hold visit counts per kind and per-level totals. r12 to r16 hold the matching
        ' shares, which the row loop consumes in pairs.
        r7 = {id.身体介護_回数_経過介護, id.身体介護_回数_要介護1, id.身体介護_回数_要介護2 _
             , id.身体介護_回数_要介護3, id.身体介護_回数_要介護4, id.身体介護_回数_要介護5 _
             , id.身体介護_回数_合計}

        r8 = {id.生活援助_回数_経過介護, id.生活援助_回数_要介護1, id.生活援助_回数_要介護2 _
             , id.生活援助_回数_要介護3, id.生活援助_回数_要介護4, id.生活援助_回数_要介護5 _
             , id.生活援助_回数_合計}

        r9 = {id.身体生活_回数_経過介護, id.身体生活_回数_要介護1, id.身体生活_回数_要介護2 _
             , id.身体生活_回数_要介護3, id.身体生活_回数_要介護4, id.身体生活_回数_要介護5 _
             , id.身体生活_回数_合計}

        r10 = {id.乗降介助_回数_経過介護, id.乗降介助_回数_要介護1, id.乗降介助_回数_要介護2 _
             , id.乗降介助_回数_要介護3, id.乗降介助_回数_要介護4, id.乗降介助_回数_要介護5 _
             , id.乗降介助_回数_合計}

        r11 = {id.回数_合計_経過介護, id.回数_合計_要介護1, id.回数_合計_要介護2 _
             , id.回数_合計_要介護3, id.回数_合計_要介護4, id.回数_合計_要介護5 _
             , id.介護_回数_総合計}

        r12 = {id.身体介護_回数割合_経過介護, id.身体介護_回数割合_要介護1, id.身体介護_回数割合_要介護2 _
             , id.身体介護_回数割合_要介護3, id.身体介護_回数割合_要介護4, id.身体介護_回数割合_要介護5 _
             , id.身体介護_回数割合_合計}

        r13 = {id.生活援助_回数割合_経過介護, id.生活援助_回数割合_要介護1, id.生活援助_回数割合_要介護2 _
             , id.生活援助_回数割合_要介護3, id.生活援助_回数割合_要介護4, id.生活援助_回数割合_要介護5 _
             , id.生活援助_回数割合_合計}

        r14 = {id.身体生活_回数割合_経過介護, id.身体生活_回数割合_要介護1, id.身体生活_回数割合_要介護2 _
             , id.身体生活_回数割合_要介護3, id.身体生活_回数割合_要介護4, id.身体生活_回数割合_要介護5 _
             , id.身体生活_回数割合_合計}

        Dim r15() As Double = {id.乗降介助_回数割合_経過介護, id.乗降介助_回数割合_要介護1, id.乗降介助_回数割合_要介護2 _
             , id.乗降介助_回数割合_要介護3, id.乗降介助_回数割合_要介護4, id.乗降介助_回数割合_要介護5 _
             , id.乗降介助_回数割合_合計}

        Dim r16() As Double = {id.回数割合_合計_経過介護, id.回数割合_合計_要介護1, id.回数割合_合計_要介護2 _
             , id.回数割合_合計_要介護3, id.回数割合_合計_要介護4, id.回数割合_合計_要介護5 _
             , id.回数割合_合計}

        idx = 0
        ' Five count/share pairs per row, laid out like the hours table, with the same 5-unit
        ' shift at each later pair.
        For Each 介護 In Me.YoukaigoString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                .Text1 = 介護
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r7(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r12(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)

            With wkCell
                .top = .top + 5
                .Text1 = CStr(r8(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r13(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .top = .top + 5
                .Text1 = CStr(r9(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r14(idx)) & "%"
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .top = .top + 5

                .Text1 = CStr(r10(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r15(idx)) & "%"

            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .top = .top + 5
                .Text1 = CStr(r11(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r16(idx)) & "%"
            End With

            idx += 1
        Next


        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス回数"
        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)

        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False
        End With

        wkCell = oldCell
        wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "回数"

        wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "割合"

        縦位置 = wkCell.top + wkCell.height

        ' Prevention visits per level and their total. The last row shows all visits, care and
        ' prevention together.
        r7 = {id.予防_回数_要支援1, id.予防_回数_要支援2, _
              id.予防_回数_合計, id.サービス回数総合計}

        r8 = {id.予防_回数割合_要支援1, id.予防_回数割合_要支援2, _
              id.予防_回数割合_合計, id.サービス回数総合計}

        idx = 0
        For Each 介護予防 In Me.YousienString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                ''要支援と要介護はよこにして次に%が来る
                .Text1 = 介護予防
                ' The total row is widened and shifted like the earlier total rows.
                If idx = 3 Then
                    .Text1 = "訪問介護サービス回数合計"
                    .width = .width * 2
                    .left = .left + .width
                End If
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r7(idx))
            End With

            ' The total row prints only the count, without a share.
            If idx <> 3 Then
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .Text1 = CStr(r8(idx)) & "%"
                End With
            End If

            idx += 1
        Next

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            ' Footer line for 訪問介護: the value the own-office info returns for that service code,
            ' followed by the office name from 自己_事業所名称リスト.
            .Text1 = "事業所名：" & mCashManager.Get自社情報()(SVcode.訪問介護) & "　" & mCashManager.Get自社情報().自己_事業所名称リスト(SVcode.訪問介護)

        End With

    End Sub

    ''' <summary>
    ''' Lays out the 通所介護 page with the same header cells as the 訪問介護 page. Two tables follow: care
    ''' users and prevention users, each with 実人数 and 延べ人数 plus shares. Hours and visits are not
    ''' printed, since they are only gathered for 訪問介護.
    ''' </summary>
    Private Sub print実績集計表_通所介護(ByVal id As i集計データ, ByRef pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        Dim 縦位置 As Integer '作業変数
        Dim titleCell As c印刷_Cell
        Dim wkCell As c印刷_Cell
        Dim oldCell As c印刷_Cell

        Const cWAKU_BUFFAER As Integer = 40
        Const cROW_HEIGHT_BaseLine As Integer = 45

        Dim colWidth As Integer    'Cobの幅
        Dim idx As Integer

        Dim 介護予防 As String
        Dim r2() As Integer
        Dim r3() As Double
        Dim r4() As Integer
        Dim r5() As Double

        Dim r6() As Integer
        Dim r7() As Double
        Dim r8() As Integer
        Dim r9() As Double

        ' Eight equal columns, sized as on the 訪問介護 page.
        colWidth = CInt(printWidth / 8)

        縦位置 = cROW_HEIGHT_BaseLine
        titleCell = New c印刷_Cell
        pageDataList.Add(titleCell)

        With titleCell
            .NoFrame = True

            If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                .Text1 = Format(PropRes.DlgPrintDate, "　　　　年   月   日")
            Else
                .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False)
            End If

            .Text1 = "印刷日：" & .Text1

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .TextAlignH = TxtAling.GyokuRight
            .TextAlignV = TxtAling.VCenter

            .left = printWidth
            .top = 80
            縦位置 = .top

            .width = 0
            .height = cROW_HEIGHT_BaseLine + cWAKU_BUFFAER

        End With

        titleCell = New c印刷_Cell
        pageDataList.Add(titleCell)

        With titleCell
            Dim buf As String = ""
            ' The period text matches the 訪問介護 header, so both pages report the same months.
            If Me.期間数 <= 1 Then
                buf = fc.d日付関係.和暦YM(Me.集計開始年月, False)
            Else
                buf = fc.d日付関係.和暦YM(Me.集計開始年月, False) & "～" & _
                          fc.d日付関係.和暦YM(DateJp.CDate(CStr(DateSerial(Year(Me.集計開始年月), Month(Me.集計開始年月) + Me.期間数, 0)) & " 23:59:59"), False)
            End If

            .Text1 = "対象年月：" & buf

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .NoFrame = True
            .TextAlignH = TxtAling.GyokuLeft
            .TextAlignV = TxtAling.VCenter

            .left = 10
            .top = 縦位置

            .width = 0
            .height = cROW_HEIGHT_BaseLine + cWAKU_BUFFAER


        End With

        ' Insurer cell to the right of the period cell. An unset number prints すべて.
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            Dim buf2 As String = ""
            If (Not IsNothing(id.保険者番号)) Then
                buf2 = mCashManager.Get保険者情報(id.保険者番号).保険者番号 & "　" & mCashManager.Get保険者情報(id.保険者番号).保険者名
            Else
                buf2 = "すべて"
            End If

            .height = cROW_HEIGHT_BaseLine
            .Text1 = "保険者：" & buf2
        End With

        '無効も検索
        With titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            If Is無効検索 = True Then
                .Text1 = "※無効の利用者分は集計していない"
            End If
        End With

        ' Full-width title, copied downward from the insurer cell because the note cell was not
        ' kept in titleCell.
        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With titleCell
            .width = printWidth
            .TextAlignH = TxtAling.VCenter
            .Fontsize = 14
            .top = .top + cWAKU_BUFFAER / 4
            .Text1 = "通所介護実績集計表"

        End With

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = .top + cROW_HEIGHT_BaseLine + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス利用者数・延べ人数"
        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False

        End With

        'ココ
        wkCell = oldCell
        With wkCell
            ' Two count/share pairs, with one spacer between them.
            Dim works() As String = {"利用者実人数", "割合", "延べ人数", "割合"}
            For idx = 0 To 3
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)

                With wkCell
                    .width = colWidth
                    .Text1 = works(idx)
                    .height = cROW_HEIGHT_BaseLine
                End With


                If idx Mod 2 = 1 And idx <> 3 Then
                    wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                    With wkCell
                        ''必要かどうかおもった
                        .width = colWidth * 8
                        .height = 5

                    End With
                End If
            Next
            縦位置 = wkCell.top + wkCell.height
        End With

        ' r2 and r3 hold distinct users and their shares. r4 and r5 hold record counts and their
        ' shares. All are in YoukaigoString order.
        r2 = New Integer() {id.介護_実人数_経過介護, id.介護_実人数_要介護1, id.介護_実人数_要介護2, _
                   id.介護_実人数_要介護3, id.介護_実人数_要介護4, id.介護_実人数_要介護5, _
                   id.介護_実人数_合計}

        r3 = New Double() {id.介護_実人数割合_経過介護, id.介護_実人数割合_要介護1, id.介護_実人数割合_要介護2, _
                    id.介護_実人数割合_要介護3, id.介護_実人数割合_要介護4, id.介護_実人数割合_要介護5, _
                    id.介護_実人数割合_合計}

        r4 = New Integer() {id.介護_延べ人数_経過介護, id.介護_延べ人数_要介護1, id.介護_延べ人数_要介護2, _
                   id.介護_延べ人数_要介護3, id.介護_延べ人数_要介護4, id.介護_延べ人数_要介護5, _
                   id.介護_延べ人数_合計}

        r5 = New Double() {id.介護_延べ人数割合_経過介護, id.介護_延べ人数割合_要介護1, id.介護_延べ人数割合_要介護2, _
                    id.介護_延べ人数割合_要介護3, id.介護_延べ人数割合_要介護4, id.介護_延べ人数割合_要介護5, _
                    id.介護_延べ人数割合_合計}

        idx = 0
        For Each 介護 In Me.YoukaigoString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                .Text1 = 介護
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r2(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .Text1 = CStr(r3(idx)) & "%"
            End With


            ' The 延べ人数 column starts a new pair and moves down 5, like the later pairs on the 訪問介護
            ' page.
            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                .top = .top + 5
                .Text1 = CStr(r4(idx))
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)

            With wkCell
                .Text1 = CStr(r5(idx)) & "%"
            End With

            idx += 1
        Next

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With titleCell
            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス利用者数・延べ人数"

        End With

        oldCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        'タイトルの下の月
        With oldCell
            .Fontsize = 9
            .TextAlignH = TxtAling.VCenter
            .TextAlignV = TxtAling.VCenter
            .height = cROW_HEIGHT_BaseLine
            .width = colWidth
            .NoFrame = False
        End With

        'ココ
        wkCell = oldCell
        With wkCell
            Dim works() As String = {"利用者実人数", "割合", "延べ人数", "割合"}
            For idx = 0 To 3
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)

                With wkCell
                    .width = colWidth
                    .Text1 = works(idx)
                    .height = cROW_HEIGHT_BaseLine

                End With

                ' The spacer here is four column widths wide, against eight in the care header.
                If idx Mod 2 = 1 And idx <> 3 Then
                    wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                    With wkCell
                        ''必要かどうかおもった
                        .width = colWidth * 4
                        .height = 5
                    End With
                End If
            Next
            縦位置 = wkCell.top + wkCell.height
        End With

        ' The last entries feed the total row: distinct users of care and prevention, and the
        ' combined record count stored in the Double share array.
        r6 = New Integer() {id.予防_実人数_要支援1, id.予防_実人数_要支援2, id.予防_実人数_合計, id.実人数_総合計}

        r7 = New Double() {id.予防_実人数割合_要支援1, id.予防_実人数割合_要支援2, id.予防_実人数割合_合計, id.延べ人数_総合計}

        ' The fourth entries are Nothing, which gives 0 for these element types. The total row
        ' skips these two cells.
        r8 = New Integer() {id.予防_延べ人数_要支援1, id.予防_延べ人数_要支援2, id.予防_延べ人数_合計, Nothing}

        r9 = New Double() {id.予防_延べ人数割合_要支援1, id.予防_延べ人数割合_要支援2, id.予防_延べ人数割合_合計, Nothing}

        idx = 0
        For Each 介護予防 In Me.YousienString
            oldCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.下, 1)

            With oldCell
                .Text1 = 介護予防
                ' Total row: the label is doubled in width and shifted right by the new width, as
                ' in the 訪問介護 tables.
                If idx = 3 Then
                    .Text1 = "通所介護利用者数合計"
                    .width = .width * 2
                    .left = .left + .width
                End If
            End With

            wkCell = oldCell.CellCopy(oldCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell

                ' In the total row, the two value positions become half-width captions, 実人数 and
                ' 延べ人数. Each caption gets a cell copied below it that holds the figure, and
                ' titleCell is reused for those cells.
                If idx = 3 Then
                    .width = .width / 2
                    .Text1 = "実人数"
                    titleCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.下, 1)
                    titleCell.Text1 = CStr(r6(idx))
                Else
                    .Text1 = CStr(r6(idx))
                End If
            End With

            wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                If idx = 3 Then
                    .Text1 = "延べ人数"
                    titleCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.下, 1)
                    ' 延べ人数_総合計 prints without %, because the last slot of r7 holds a count, not a
                    ' share.
                    titleCell.Text1 = CStr(r7(idx))
                Else
                    .Text1 = CStr(r7(idx)) & "%"
                End If
            End With

            ' Level rows continue with the 延べ人数 pair, its first cell moved down 5 like the header
            ' pair.
            If idx <> 3 Then
                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .top = .top + 5
                    .Text1 = CStr(r8(idx))
                End With

                wkCell = wkCell.CellCopy(wkCell, pageDataList, en.印刷セル_コピー方向.右, 1)
                With wkCell
                    .Text1 = CStr(r9(idx)) & "%"
                End With
            End If
            idx = idx + 1
        Next

        '自己利用クラスの適用proc利用

        titleCell = titleCell.CellCopy(titleCell, pageDataList, en.印刷セル_コピー方向.右, 1)
        ' titleCell now points at a figure cell copied from the grid rather than at a section
        ' title, so the footer sets NoFrame back to True.
        With titleCell
            .NoFrame = True

            .TextAlignH = TxtAling.GyokuLeft
            .top = 縦位置 + cWAKU_BUFFAER
            .left = 0
            .Fontsize = 11
            .Text1 = "事業所名：" & mCashManager.Get自社情報()(SVcode.通所介護) & "　" & mCashManager.Get自社情報().自己_事業所名称リスト(SVcode.通所介護)
        End With

    End Sub

    ''' <summary>
    ''' Turns fractional hours into hours and minutes. Fix keeps the whole hours, and the remainder
    ''' times 60 is converted to Integer with rounding and zero-padded to two digits. So 1.25 gives
    ''' 1時間15分 and 0.1 gives 0時間06分.
    ''' </summary>
    Private Function Change時間数to時分表示(ByVal mTime As Double) As String

        Dim w As Double = mTime - Fix(mTime)
        Dim w2 As Integer = 60 * w

        Change時間数to時分表示 = Fix(mTime) & "時間" & Format(w2, "0#") & "分"

    End Function
End Class
