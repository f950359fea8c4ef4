' Extends the billing user-information class with food and residence cost reductions and
' month-level checks used during billing. Add負担額減額 appends each reduction record to 負担額減額リスト and
' copies the lowest-food-limit record's amounts into this object's limit fields.
' Set利用者請求_食費居住費_社福軽減_限度額変更 later reads the same list to pick social-welfare reduction rates and
' apply them to one limit record. The remaining methods walk the billing month day by day through
' the cached insurance-card history to detect mid-month changes, count short-stay days and fill
' 短期系_利用日付Tbl with a per-day card key.
Imports FCLib

Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ

    ''' <summary>
    ''' These per-service flags are set only inside the DEBUG-only block of Add負担額減額, so release
    ''' builds leave them False.
    ''' </summary>
    Public Isあさひ荘専用_老健_短期_負担額あり As Boolean
    Public Isあさひ荘専用_老健_入所_負担額あり As Boolean
    ''' <summary>
    ''' Stage 1 to 3 as derived by calc食費_居住費_第n段階, or 0; when several matching records are added,
    ''' the last one processed wins.
    ''' </summary>
    Public 食費_居住費_第n段階 As Integer
    Public Isあさひ荘専用_老健_短期_特定入所者減額認定証あり As Boolean
    Public Isあさひ荘専用_老健_入所_特定入所者減額認定証あり As Boolean

    Public Is特養_短期_負担額あり As Boolean
    Public Is特養_入所_負担額あり As Boolean
    Public Is特養_短期_特定入所者減額認定証あり As Boolean
    Public Is特養_入所_特定入所者減額認定証あり As Boolean
    Public Is介護医療院_短期_特定入所者減額認定証あり As Boolean
    Public Is介護医療院_入所_特定入所者減額認定証あり As Boolean

    ''' <summary>
    ''' Limits copied from the 本人の支給申請のみ record with the lowest food limit; a food limit of 0 means
    ''' no such record has been taken yet.
    ''' </summary>
    Public 特定入所者減額認定証_食費_限度額 As Integer
    Public 特定入所者減額認定証_従来型個室_限度額 As Integer
    Public 特定入所者減額認定証_多床室_限度額 As Integer
    Public 特定入所者減額認定証_ユニット型個室_限度額 As Integer
    Public 特定入所者減額認定証_ユニット型準個室_限度額 As Integer

    ''' <summary>
    ''' Maps a daily food limit to a stage number by exact match, e.g. 390 gives 2; any other
    ''' amount, including 0, gives 0.
    ''' </summary>
    Private Function calc食費_居住費_第n段階(i食費限度額 As Integer) As Integer
        If i食費限度額 = 300 Then
            Return 1
        ElseIf i食費限度額 = 390 Then
            Return 2
        ElseIf i食費限度額 = 650 Then
            Return 3
        Else
            Return 0
        End If
    End Function
    Public Sub Add負担額減額(i対象年月日 As Date, i制度 As String,
                        i有効期間_開始 As Date,
                        i有効期間_終了 As Date,
                        i助成費の支給方法 As String,
                        i交付年月日 As Date,
                        i率 As Double,
                        i社福_食費のみ_軽減率 As Integer,
                        i社福_居住費のみ_軽減率 As Integer,
                        i食費_限度額 As Integer,
                        i従来型個室_限度額 As Integer,
                        i多床室_限度額 As Integer,
                        iユニット型個室_限度額 As Integer,
                        iユニット型準個室_限度額 As Integer,
                        ByRef iサービス種類リスト As Dictionary(Of String, Boolean),
                        i小数点以下の調整方法 As String, i軽減額の算定方法 As String,
                        i備考 As String)
        ' The record is always appended to the list first, whatever the edition or service type,
        ' so later passes over 負担額減額リスト see it.
        c請求_負担額減額.Add(負担額減額リスト, i対象年月日, i制度, i有効期間_開始, i有効期間_終了, i助成費の支給方法, i交付年月日, i率, i社福_食費のみ_軽減率, i社福_居住費のみ_軽減率,
                             i食費_限度額, i従来型個室_限度額, i多床室_限度額, iユニット型個室_限度額, iユニット型準個室_限度額, iサービス種類リスト,
                             i小数点以下の調整方法, i軽減額の算定方法, i備考)
#If DEBUG Then
        ' In each edition, a service type counts only if its key is present and its value is True;
        ' short-stay and admission keys are checked separately, so one record can set both groups
        ' of flags.
        If fc.Is老健版 Then
            If iサービス種類リスト.ContainsKey("22") AndAlso iサービス種類リスト("22") OrElse
               iサービス種類リスト.ContainsKey("25") AndAlso iサービス種類リスト("25") Then
                Isあさひ荘専用_老健_短期_負担額あり = True
                ' Only the 本人の支給申請のみ scheme sets a stage and certificate flag; other schemes mark
                ' only that a reduction exists.
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Isあさひ荘専用_老健_短期_特定入所者減額認定証あり = True
                End If
            End If
            If iサービス種類リスト.ContainsKey("52") AndAlso iサービス種類リスト("52") Then
                Isあさひ荘専用_老健_入所_負担額あり = True
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Isあさひ荘専用_老健_入所_特定入所者減額認定証あり = True
                End If
            End If
        ElseIf fc.Is特養版 AndAlso Not PropIni_.Isあさひ荘_老健or特養 Then
            If iサービス種類リスト.ContainsKey("21") AndAlso iサービス種類リスト("21") OrElse
               iサービス種類リスト.ContainsKey("24") AndAlso iサービス種類リスト("24") Then
                Is特養_短期_負担額あり = True
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Is特養_短期_特定入所者減額認定証あり = True
                End If
            End If
            If iサービス種類リスト.ContainsKey(fc.特養版_サービス種類.ToString) AndAlso iサービス種類リスト(fc.特養版_サービス種類.ToString) Then
                Is特養_入所_負担額あり = True
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Is特養_入所_特定入所者減額認定証あり = True
                End If
            End If
        ElseIf fc.Is介護医療院版 Then
            If iサービス種類リスト.ContainsKey("2A") AndAlso iサービス種類リスト("2A") OrElse
               iサービス種類リスト.ContainsKey("2B") AndAlso iサービス種類リスト("2B") Then
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Is介護医療院_短期_特定入所者減額認定証あり = True
                End If
            End If
            If iサービス種類リスト.ContainsKey("55") AndAlso iサービス種類リスト("55") Then
                If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Me.食費_居住費_第n段階 = calc食費_居住費_第n段階(i食費_限度額)
                    Is介護医療院_入所_特定入所者減額認定証あり = True
                End If
            End If
        End If
#End If
        ' Overlapping certificates are resolved by food limit alone: with 650 held, adding 390
        ' replaces all five limits with the new record's values, while adding 650 again changes
        ' nothing.
        If fc.ToInt(i制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
            'かぶってた場合：限度額が低い方を提供票に反映
            If Me.特定入所者減額認定証_食費_限度額 = 0 OrElse i食費_限度額 < Me.特定入所者減額認定証_食費_限度額 Then
                Me.特定入所者減額認定証_食費_限度額 = i食費_限度額
                Me.特定入所者減額認定証_従来型個室_限度額 = i従来型個室_限度額
                Me.特定入所者減額認定証_多床室_限度額 = i多床室_限度額
                Me.特定入所者減額認定証_ユニット型個室_限度額 = iユニット型個室_限度額
                Me.特定入所者減額認定証_ユニット型準個室_限度額 = iユニット型準個室_限度額
            End If
        End If

    End Sub
    ''' <summary>
    ''' Two passes over 負担額減額リスト: the first takes the reduction rates from 社福減額あり records, the
    ''' second applies them to the first matching 本人の支給申請のみ record; returns True only if a record
    ''' was changed.
    ''' </summary>
    Public Function Set利用者請求_食費居住費_社福軽減_限度額変更() As Boolean
        Dim 軽減率_食費 As Double = 0
        Dim 軽減率_居住 As Double = 0
        ' When several records qualify, the later record's rate overwrites the earlier one, so the
        ' list order decides which rate is used.
        For Each u As c請求_負担額減額 In 負担額減額リスト
            With u
                If fc.ToInt(.制度) = en負担限度額減額制度.社福減額あり Then
                    If 0 < .社福_食費のみ_軽減率 Then
                        If fc.Is特養版 Then
                            If .Get減額対象_サービス種類("21") OrElse
                               .Get減額対象_サービス種類("24") Then
                                軽減率_食費 = .社福_食費のみ_軽減率
                            End If
                        End If
                        If fc.Is特養版 Then
                            If .Get減額対象_サービス種類(fc.特養版_サービス種類.ToString) Then
                                軽減率_食費 = .社福_食費のみ_軽減率
                            End If
                        End If
                    End If
                    If 0 < .社福_居住費のみ_軽減率 Then
                        If fc.Is特養版 Then
                            If .Get減額対象_サービス種類("21") OrElse
                               .Get減額対象_サービス種類("24") Then
                                軽減率_居住 = .社福_居住費のみ_軽減率
                            End If
                        End If
                        If fc.Is特養版 Then
                            If .Get減額対象_サービス種類(fc.特養版_サービス種類.ToString) Then
                                軽減率_居住 = .社福_居住費のみ_軽減率
                            End If
                        End If
                    End If
                End If
            End With
        Next
        ' With no positive rate there is nothing to apply, so the limit records are left
        ' untouched.
        If 軽減率_食費 = 0 AndAlso 軽減率_居住 = 0 Then Return False

        Dim f変更あり As Boolean = False

        For Each u As c請求_負担額減額 In 負担額減額リスト
            With u
                If fc.ToInt(.制度) = en負担限度額減額制度.社福減額あり_本人の支給申請のみ Then
                    Dim i食費限度額 As Integer = 0
                    If fc.Is特養版 AndAlso (.Get減額対象_サービス種類("21") OrElse .Get減額対象_サービス種類("24")) OrElse .Get減額対象_サービス種類(fc.特養版_サービス種類.ToString) OrElse
                       fc.Is老健版 AndAlso (.Get減額対象_サービス種類("22") OrElse .Get減額対象_サービス種類("25") OrElse .Get減額対象_サービス種類("52")) OrElse
                       fc.Is介護医療院版 AndAlso (.Get減額対象_サービス種類("2A") OrElse .Get減額対象_サービス種類("2B") OrElse .Get減額対象_サービス種類("55")) Then
                        ' Rates are whole percentages: a limit of 390 at rate 25 gives
                        ' 390*25*100/10000 = 97.5, which Fix truncates to 97, leaving 293; a zero
                        ' residence rate leaves the room limits unchanged.
                        .食費_負担限度額 -= CInt(Fix(.食費_負担限度額 * 軽減率_食費 * 100 / 10000))
                        .従来型個室_負担限度額 -= CInt(Fix(.従来型個室_負担限度額 * 軽減率_居住 * 100 / 10000))
                        .多床室_負担限度額 -= CInt(Fix(.多床室_負担限度額 * 軽減率_居住 * 100 / 10000))
                        .ユニット型個室_負担限度額 -= CInt(Fix(.ユニット型個室_負担限度額 * 軽減率_居住 * 100 / 10000))
                        .ユニット型準個室_負担限度額 -= CInt(Fix(.ユニット型準個室_負担限度額 * 軽減率_居住 * 100 / 10000))

                        f変更あり = True
                        ' Only the first matching record is reduced, so running this again would
                        ' reduce a record a second time.
                        Exit For
                    End If
                End If
            End With
        Next
        Return f変更あり
    End Function

    ''' <summary>
    ''' Walks each day of the billing month and compares that day's insurance card with the previous
    ''' day's, returning True at the first change.
    ''' </summary>
    Public Function f_Is月途中で証変または予介の区変あり() As Boolean
        Dim 証変あり As Boolean = False
        Dim cash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)


        Dim 前の要介護度 As String = ""
        Dim 前の保険者_被保険者 As String = ""
        For d As Integer = fc.d日付関係.日付D_Int(請求年月_月初) To fc.d日付関係.日付D_Int(請求年月_月末)
            Dim d日付 As Date = fc.d日付関係.西暦YMD_Date日指定(請求年月_月初, d)

            Dim hd As cCashHokensyo = cash.GetHokensyoInf(d日付, True)
            ' The first day only seeds the comparison; a care level counts as changed only when
            ' its first three characters differ, so two values that differ only after the third
            ' character are treated as the same.
            If "" = 前の要介護度 Then
            ElseIf 前の要介護度 <> hd.Yokaigodo AndAlso
            Mid(前の要介護度, 1, 3) <> Mid(hd.Yokaigodo, 1, 3) Then
                証変あり = True
                Exit For
            End If
            前の要介護度 = hd.Yokaigodo

            ' The insurer number and insured-person number are joined with an underscore, so a
            ' change in either counts as a card change.
            If "" = 前の保険者_被保険者 Then
            ElseIf 前の保険者_被保険者 <> hd.HokensyaNo + "_" + hd.HihoNo Then
                証変あり = True
                Exit For
            End If
            前の保険者_被保険者 = hd.HokensyaNo + "_" + hd.HihoNo
        Next
        Return 証変あり
    End Function

    ''' <summary>
    ''' Shows an information message and returns True only for the specified-facility edition when
    ''' monthly actuals exist, the card changed mid-month, and the medical-cooperation addition is
    ''' set to be counted for both periods.
    ''' </summary>
    Public Function f_Is特定施設版_証変時の医療連携加算は両方に算定するとき警告する() As Boolean
        If Is認証_生活介護版_特定施設() Then
            If Me.DB月単位情報_実績 IsNot Nothing Then
                If f_Is月途中で証変または予介の区変あり() Then
                    If Me.get_月単位_種類3X_医療機関連携加算(en.プランまたは実績.実績) = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する Then
                        MsgBox("" + fc.d日付関係.和暦YM(請求年月_月初) + "分 " + Me.氏名 + " さん" + vbCr + vbCr +
                               "医療機関連携加算が前半・後半両方に設定されています。どちらか一方で算定の場合は、設定を確認してください。",
                               MsgBoxStyle.Information)
                        Return True
                    End If
                End If
            End If
        End If
        Return False
    End Function
    Public Sub Set前月までのサービス種類別利用事業所情報(i対象年月日 As Date, isPlanOrJisseki As en.プランまたは実績)

        Debug.Print("cV4_請求_利用者情報.Calc前月までの短期利用日数情報():未作成")

    End Sub

    Public Sub Calc前月までの短期利用日数情報(ByVal isプランまたは実績 As FCLib.en.プランまたは実績, i対象年月日 As Date)
        Debug.Print("cV4_請求_利用者情報.Calc前月までの短期利用日数情報():未作成")
    End Sub

    ''' <summary>
    ''' Resets the three short-stay counters, then rebuilds them from the month's schedule rows for
    ''' the given plan or actual.
    ''' </summary>
    Public Sub Calc当月分短期利用日数(iプランまたは実績 As en.プランまたは実績, ByRef i月間スケジュールリスト As List(Of cV4_提供票_月間DB_データ))
        Me.短期系日数_当月初からの連続利用日数 = 0
        Me.短期系日数_当月初からのサービス種類 = ""
        Me.短期系日数_当月の利用日数 = 0
        ' Without a card or a certification start date the counters stay at 0.
        If Me.保険証情報 Is Nothing OrElse mAdo.isNullDate(Me.保険証情報.認定有効期間_開始) Then Exit Sub
        ' Indexed by day of month 1 to 31, holding the service type used that day; index 0 is not
        ' used.
        Dim sサービス種類(40) As String
        For Each km As cV4_提供票_月間DB_データ In i月間スケジュールリスト
            With km
                If .Is短期系 = False Then
                    Continue For
                End If
                If .Is加減算M_短期系_30日超え Then
                    Continue For
                End If
                ' Each scheduled day of each short-stay row adds one to the usage count, so two
                ' rows on the same day count twice and the later row's type is kept for that day.
                For d As Integer = 1 To 31
                    If sサービス種類(d) Is Nothing Then sサービス種類(d) = ""
                    If km.Get日付(iプランまたは実績, d) > 0 Then
                        sサービス種類(d) = .strサービス種類
                        Me.短期系日数_当月の利用日数 += 1
                    End If
                Next
            End With
        Next
        If sサービス種類(1) <> "" Then
            Me.短期系日数_当月初からのサービス種類 = sサービス種類(1)
        End If
        ' Counts the run of days from day 1 that share day 1's service type, e.g. days 1 to 3 of
        ' type 22 and day 4 empty give 3; if day 1 is empty the count stays 0.
        For d As Integer = 1 To sサービス種類.Length - 1
            If sサービス種類(d) <> "" AndAlso sサービス種類(d) = sサービス種類(1) Then
                Me.短期系日数_当月初からの連続利用日数 += 1
            Else
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Key that changes when the insurer, insured number or first three characters of the care
    ''' level change.
    ''' </summary>
    Private Function make被保険者証_保険者番号_要介護度情報(hd As cCashHokensyo) As String
        Return hd.HokensyaNo & "_" & hd.HihoNo & "_" & Mid(hd.Yokaigodo, 1, 3)
    End Function
    ''' <summary>
    ''' Fills 短期系_利用日付Tbl, indexed from 短期系_当月1日_Idx for the first of the billing month, with card
    ''' keys for short-stay days, first from room reservations and then from the previous two
    ''' months' provision tickets.
    ''' </summary>
    Private Sub initLoad短期系の対象年月前後の提供票データ(iプランまたは実績 As en.プランまたは実績, adoObj As cAdo)
        短期系_利用日付Tbl = New String(短期系_利用日付Tbl.Length - 1) {}

        Dim d空欄日付 As New Dictionary(Of Integer, Boolean)
        For Each ad As cAdo In New SelectAll("T_施設利用管理_部屋予約",
                                         mV4_Ado.SQL_検索_FK_利用者(FK_利用者), "", adoObj)

            Dim d As New cデータ_予約情報
            d.LoadData_Ado(ad)
            ' The month end is moved one day later for the overlap test, so a reservation starting
            ' on the next month's first day is also included.
            Dim d請求年月_月末 As Date = fc.d日付関係.翌日または前日(Me.請求年月_月末, 1)

            ' A reservation is kept only if it overlaps the billing month and is a short-stay use;
            ' all others are skipped.
            If (d.開始日 <= Me.請求年月_月初 AndAlso Me.請求年月_月初 <= d.終了日) OrElse
               (d.開始日 <= d請求年月_月末 AndAlso d請求年月_月末 <= d.終了日) OrElse
               (Me.請求年月_月初 <= d.開始日 AndAlso d.開始日 <= d請求年月_月末) Then
                If d._pIs利用はショートステイ Then

                Else
                    Continue For
                End If
            Else
                Continue For
            End If

            ' Every day of the reservation, even outside the billing month, is placed relative to
            ' the month's first day.
            Dim dtm As Date = d.開始日
            Do While dtm <= d.終了日
                Dim lngDays As Long = DateDiff(Microsoft.VisualBasic.DateInterval.Day, fc.d日付関係.月初(Me.請求年月_月初), dtm)

                ' Offsets too close to the end of the table are not written, and the index is
                ' clamped into the table, so early days before the table start all land on index
                ' 0.
                If lngDays < Me.短期系_利用日付Tbl.Length - Me.短期系_当月1日_Idx - 30 Then
                    Dim sTblIdx As Integer = Math.Max(0, Math.Min(Me.短期系_当月1日_Idx + CInt(lngDays), 短期系_利用日付Tbl.Length - 1))
                    Dim hd As cCashHokensyo = mCashManager.Get利用者情報(Me.FK_利用者).GetHokensyoInf(dtm, True)
                    短期系_利用日付Tbl(sTblIdx) = make被保険者証_保険者番号_要介護度情報(hd)
                End If
                dtm = fc.d日付関係.翌日または前日(dtm, 1)
            Loop
        Next
        Dim msTargetYM As Date = fc.d日付関係.月初(請求年月_月初)

        Dim d月間_Dic対象年月 As New Dictionary(Of Integer, Boolean)

        ' The date range becomes the two months before the billing month once converted to
        ' year-month integers.
        Dim msYMバッファ開始 As Date = fc.d日付関係.翌月または前月(msTargetYM, -2)
        Dim msYMバッファ終了 As Date = fc.d日付関係.翌日または前日(msTargetYM, -1)

        ' Only service types starting with 2, 38 or 39 are loaded.
        For Each ad As cAdo In New SelectAll("T_予定管理_提供票_月間",
                                            mV4_Ado.SQL_検索_FK_利用者(FK_利用者) &
                                            " And " &
                                            mV4_Ado.SQL_検索_任意のキー_Between("対象年月",
                                                                            fc.d日付関係.西暦YM_Int(msYMバッファ開始),
                                                                            fc.d日付関係.西暦YM_Int(msYMバッファ終了)) &
                                             " And (SubString([サービス種類], 1, 1) = '2' Or SubString([サービス種類], 1, 2) = '38' Or SubString([サービス種類], 1, 2) = '39')", "", Nothing)

            Dim km As New cV4_提供票_月間DB_データ
            km.LoadData_Ado(ad)
            ' Day count of the ticket's month, e.g. 28 or 29 for February.
            Dim nen As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(km.対象年月))


            For d As Integer = 1 To nen
                Dim dtm As Date = fc.d日付関係.西暦YM_Int2Date日指定(km.対象年月, d)
                Dim sTblIdx As Integer = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, msTargetYM, dtm))
                Dim sIdx As Integer = 0

                Dim hd As cCashHokensyo = mCashManager.Get利用者情報(Me.FK_利用者).GetHokensyoInf(dtm, True)

                sIdx = Math.Max(0, Math.Min(短期系_当月1日_Idx + sTblIdx, 短期系_利用日付Tbl.Length - 1))

                ' Each day of a loaded month is first marked True, meaning no recorded use.
                If Not d月間_Dic対象年月.ContainsKey(sIdx) Then
                    d月間_Dic対象年月.Add(sIdx, True)
                End If

                ' A day with use gets the "X" marker for over-30-day rows, otherwise the card key,
                ' and its mark is set to False.
                If 0 < km.Get日付(iプランまたは実績, d) Then
                    If km.Is加減算M_短期系_30日超え Then
                        短期系_利用日付Tbl(sIdx) = "X"
                    Else
                        短期系_利用日付Tbl(sIdx) = make被保険者証_保険者番号_要介護度情報(hd)
                    End If
                    If d月間_Dic対象年月.ContainsKey(sIdx) Then
                        d月間_Dic対象年月(sIdx) = False
                    End If
                End If
            Next
        Next

        ' Days of the loaded months with no use on any ticket are cleared to Nothing, even if a
        ' reservation filled them in the first pass.
        For Each kvp As KeyValuePair(Of Integer, Boolean) In
            From p As KeyValuePair(Of Integer, Boolean) In d月間_Dic対象年月 Where p.Value

            短期系_利用日付Tbl(kvp.Key) = Nothing
        Next

    End Sub

End Class
