' Builds a resident's monthly provision-sheet rows (cV4_提供票_月間DB_データ) from room information,
' overlays daily care records such as overnight stays and rehabilitation, and then applies
' month-level rules that keep certain additions to a single day. f_Make提供票_月展開_記録反映後 drives the
' flow: it visits each row and each day through g_日付_一行の情報, then calls the private set…月初のみ and
' set口腔… helpers. Those helpers share one pattern: the first day with base service gets the code
' and later days get 0. s_Merge提供票データ folds such a result into a display list. The remaining
' methods apply meal-based additions, collect attached services, and back up and restore data kept
' in instance fields.
Option Strict Off
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.d日付関係

Partial Public Class c利用者_プロパティ

#Region " 情報の設定 "

    ''' <summary>
    ''' Shared across every instance, not kept per resident; the record loop below adds
    ''' rehabilitation codes from care records only when this equals 予定.
    ''' </summary>
    Private Shared mIs予定または実績 As FCLib.en.プランまたは実績
    ''' <summary>
    ''' Per-day information scanned with Any when deciding the facility month-first-day additions;
    ''' it must not be Nothing at that point, because Enumerable.Any throws on a null source.
    ''' </summary>
    Private mArr日々の情報() As c利用者_一日単位の情報

    ''' <summary>
    ''' Second expansion of room information, built with the flag True and stored here; the list
    ''' returned by the record-reflect method is a separate expansion built with False.
    ''' </summary>
    Public DB提供票_部屋情報のみ反映_リスト As List(Of cV4_提供票_月間DB_データ)
    ''' <summary>
    ''' Read directly by f_Make付帯サービス_元ネタ提供票データから, which enumerates it, so it must hold a list
    ''' before that call.
    ''' </summary>
    Public DB提供票_記録から反映後_リスト As List(Of cV4_提供票_月間DB_データ)

#Region " 提供票作成関連 "

#Region " 表示用の情報作成 "
    ''' <summary>
    ''' Target month as a YYYYMM integer. The daily loop runs from day 1 to the day number of this
    ''' month's last day, so a February gives 28 or 29 passes instead of 31.
    ''' </summary>
    Public 対象年月YYYYMM_Int As Integer

    ''' <summary>
    ''' Returns the month's rows with records applied. It expands room information, then for each
    ''' row and each day whose daily info names the row's service, it rewrites the day for a
    ''' recorded overnight stay and, in the 老健 edition, adds rehabilitation codes. List-wide passes
    ''' then follow for 医療機関連携加算, 口腔衛生管理体制加算, the facility month-first-day additions and 生活機能向上連携加算,
    ''' each changing rows in place. Passing False skips the overnight-stay branch entirely.
    ''' </summary>
    Public Function f_Make提供票_月展開_記録反映後(Optional ByVal is外泊記録を反映する As Boolean = True) As List(Of cV4_提供票_月間DB_データ)

        Dim oリスト As New List(Of cV4_提供票_月間DB_データ)

        '基本データ作成
        oリスト = f_Make提供票_月展開_部屋情報から(Nothing, False)

        ' Built with True and kept for other callers; the rows this method changes and returns are
        ' the ones built with False above.
        Me.DB提供票_部屋情報のみ反映_リスト = Me.f_Make提供票_月展開_部屋情報から(Nothing, True)        'バックアップ用


        ' 作成済みの基本データに記録内容を反映する
        For Each oDB提供票スケジュール As cV4_提供票_月間DB_データ In oリスト


            With oDB提供票スケジュール
                '日付分ループ
                For iDay As Integer = 1 To d日付関係.日付D_Int(d日付関係.西暦YM_Int2Date月末(Me.対象年月YYYYMM_Int))


                    '各項目で記録反映が必要なものを反映 
                    Dim o日々の情報 As c利用者_一日単位の情報

                    'その日の基本のプランの情報を取得　
                    o日々の情報 = Me.g_日付_一行の情報(iDay)
                    ' Days without daily information, and days whose service name belongs to a
                    ' different row, leave this row untouched. The name match ensures that one
                    ' day's record changes only the row for that day's service.
                    If o日々の情報 Is Nothing Then Continue For
                    If Not (o日々の情報._当日_サービス名称 = .サービスコード名称) Then Continue For

                    ' 必要な項目の取得 ----------------------------------------------------------------------------------

                    '1＝使っている　0=使っていない
                    Dim i1か0 As Integer = 1

                    ' 外泊時費用
                    If is外泊記録を反映する AndAlso (o日々の情報._記録_外泊情報 IsNot Nothing) Then

                        ' 先に保険外サービスコードを切り離し
                        Dim s保険外サブコード As String = ""
                        ' Holds the day value the residence-cost attached code had before
                        ' clearing, so it can be put back unchanged after every attached service
                        ' for the day is zeroed.
                        Dim i保険外サブコードの開始日 As Integer = 0
                        ' Only the first attached code whose 保険外 entry is flagged 居住費 is
                        ' remembered; other attached codes are zeroed below and not restored.
                        For Each s付帯サービスコード As String In .Get付帯_サービスコード_リスト
                            Dim o保険外 As cデータ_登録_保険外サービス
                            o保険外 = mCashManager.Get保険外サービス情報(s付帯サービスコード)
                            If o保険外._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.居住費 Then
                                s保険外サブコード = s付帯サービスコード
                                i保険外サブコードの開始日 = .Get日付_付帯サービス(FCLib.en.プランまたは実績.予定, iDay, s付帯サービスコード)
                                Exit For
                            End If
                        Next


                        '外泊なら基本をクリア。その後、初期加算、外泊時費用を適用する。
                        .Set予定_日付(iDay, 0)
                        .Set実績_日付(iDay, 0)

                        'デフォルトの「初期加算」を設定
                        Dim s初期加算 As String = cV4_月間スケジュール51_福祉施設.Code初期加算

                        ' The 生活介護版 edition uses the GH 初期加算 code and never sets 外泊時費用 here; the
                        ' other editions may set 外泊時費用 below.
                        If fc.Is生活介護版 Then
                            s初期加算 = cV4_月間スケジュール32_認知GH.Code初期加算
                        Else
                            If is外泊記録を反映する Then
                                If o日々の情報._p加減算_福小保院〇_外泊時費用 Then

                                    '外泊時費用が算定されるパターン　
                                    ' 同じ日に「生活」と「GH」がある場合、2つ目の「生活」は外泊時費用が算定されない。
                                    ' その対策として、別の「生活」で外泊時費用が入っていない場合は算定する。 
                                    Dim is外泊時費用_算定あり As Boolean = False
                                    ' Scans every other row for a plan value of 外泊時費用 on the same
                                    ' day, so the fee is set on at most one row per day. Example:
                                    ' two rows both have a stay on day 5; the first row processed
                                    ' gets 1, and when the second row reaches day 5 it finds that
                                    ' value and is skipped.
                                    For Each oDD As cV4_提供票_月間DB_データ In oリスト
                                        If oDD.Equals(oDB提供票スケジュール) Then
                                            Continue For
                                        Else
                                            If 0 < oDD.Get日付(FCLib.en.プランまたは実績.予定, iDay, cV4_月間スケジュール51_福祉施設.Code外泊時費用) Then
                                                is外泊時費用_算定あり = True
                                                Exit For
                                            End If

                                        End If
                                    Next

                                    If Not is外泊時費用_算定あり Then
                                        .Set予定_日付(iDay, 1, cV4_月間スケジュール51_福祉施設.Code外泊時費用)
                                        .Set実績_日付(iDay, 1, cV4_月間スケジュール51_福祉施設.Code外泊時費用)
                                    End If
                                End If
                            End If
                        End If
                        ' Whichever 初期加算 code was chosen above, it is written as 0 on both sides
                        ' in every overnight case.
                        .Set予定_日付(iDay, 0, s初期加算)                               '01_介護予防版 0110_標準作成 予定　 の仕様にはないが、初期加算は常に設定する。
                        .Set実績_日付(iDay, 0, s初期加算)                                '01_介護予防版 0120_標準作成 実績　 の仕様にはないが、初期加算は常に設定する。

                        'サービス種類以外の付帯サービスはクリア。
                        For Each sサービスコード As String In .Get付帯_サービスコード_リスト
                            '付帯サービスの追加は不要
                            .Set日付_付帯サービス(FCLib.en.プランまたは実績.予定, iDay, 0, sサービスコード)
                        Next

                        '生活. 02 G H 05 〇 外泊時費用　 を予約から適用
                        If is外泊記録を反映する Then
                            ' The saved residence-cost code is re-added with its earlier day value
                            ' only when the day's 外泊時費用 flag is set. Otherwise it stays at the
                            ' zero written by the clearing loop above.
                            If o日々の情報._p加減算_福小保院〇_外泊時費用 Then
                                If "" <> s保険外サブコード Then
                                    .Add付帯サービス(s保険外サブコード)
                                    .Set日付_付帯サービス(FCLib.en.プランまたは実績.予定, iDay, i保険外サブコードの開始日, s保険外サブコード)
                                End If
                            End If
                        End If

                    End If

                    ' Runs for every matched day, with or without an overnight stay, but only
                    ' while the shared mIs予定または実績 is 予定.
                    If fc.Is老健版 Then
                        '   リハビリ実績　　- -
                        '  ●ケア記録から反映後のデータに対して、加算系の設定
                        If mIs予定または実績 = FCLib.en.プランまたは実績.予定 Then Setリハビリ加算予定実績Fromケア記録(oDB提供票スケジュール, iDay, o日々の情報)
                    End If


                Next
            End With

        Next

#Region " 「医療機関連携加算」特例処理 "

        '2019/7/ddck機能強化チケット　№63
        '仮に予定も実績も同じ扱いにする。
        '標準提供票管理 画面の [その他] ボタンの中にある「利用実績集計表作成」で対象外
        '居宅系以外のサービス提供が行われていれば算定ＯＫ

        '都度料金の「医療機関連携加算」を使用している場合、予定と実績にリンク要素はないが（過去ログより）今回の機能強化提票管理で実績にリンクの判定をするので強制連動させる
        If m認証.Is認証_生活介護版_特定施設 OrElse m認証.Is認証_生活介護版_地域密着型特定施設 Then

            ' Month-level flags that record whether any row has a plan count above zero and
            ' whether any row has an actual count above zero.
            Dim is予定あり As Boolean = False
            Dim is実績あり As Boolean = False
            For Each o予定実績_提供票データ As cV4_提供票_月間DB_データ In oリスト
                If 0 < o予定実績_提供票データ.予定_実回数 Then is予定あり = True
                If 0 < o予定実績_提供票データ.実績_実回数 Then is実績あり = True
            Next

            ' When one side has no counts in any row, the 医療機関連携加算 code is zeroed on the opposite
            ' side of every row at day index 32, so the plan and actual sides move together. When
            ' both sides have counts, nothing changes.
            If Not is予定あり OrElse Not is実績あり Then
                For Each o予定実績_提供票データ As cV4_提供票_月間DB_データ In oリスト
                    If Not is予定あり Then
                        '予定がない場合は実績側をクリア
                        o予定実績_提供票データ.Set日付(FCLib.en.プランまたは実績.実績, 32, 0, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
                    End If
                    If Not is実績あり Then
                        '実績がない場合は予定側をクリア
                        o予定実績_提供票データ.Set日付(FCLib.en.プランまたは実績.予定, 32, 0, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
                    End If
                Next
            End If
        End If


#End Region

#Region " 「口腔衛生管理体制加算」特例処理 "
        '------------------------------------------------------------------------------------
        '[口腔衛生管理体制加算]
        ' 日数を集計し、一か月の最後にまとめてチェック

        '特養、老健、介護医療院
        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then


            ' The actual side is processed first, then the plan side. is算定 is reset for each side,
            ' so each side keeps at most one 口腔衛生管理体制加算 day across all rows.
            For Each IsEach予定実績提供票 As FCLib.en.プランまたは実績 In {FCLib.en.プランまたは実績.実績, FCLib.en.プランまたは実績.予定}

                ' ユーザー個別に同事業所の口腔衛生管理体制加算を入れる場合は
                ' 重複算定が発生するため、本メソッドに入った時点で初期化（算定していない）とする。
                Dim is算定 As Boolean = False

                ' Rows are visited in list order, so the kept day is the first base day of the
                ' first qualifying row, not the earliest calendar day. Example: row A has base
                ' days 3 and 4 and row B has day 1; A's day 3 gets 1, while A's day 4 and B's day
                ' 1 get 0.
                For Each oE提供票 As cV4_提供票_月間DB_データ In oリスト

                    Select Case True
                        ' With Select Case True, the case matches when either listed expression is
                        ' True: type 52 or the 特養 type, or type 55. Rows of any other type are
                        ' skipped.
                        Case oE提供票.intサービス種類 = 52 OrElse oE提供票.intサービス種類 = fc.特養版_サービス種類, oE提供票.intサービス種類 = 55

                            'key : 事業所情報
                            Dim are事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(oE提供票.FK_事業所)

                            'are事業所.p_口腔衛生管理体制加算[oE提供票.対象年月,oE提供票.strサービス種類]の値を元にチェックする
                            Select Case fc.ToInt(cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(oE提供票.strサービス種類, oE提供票.対象年月, are事業所), False)
                                ' A setting of 1, or any value below 2, leaves the row unchanged;
                                ' only 2 or more applies the addition.
                                Case 1               '算定不可
                                Case Is >= 2         '加算
                                    For i As Integer = 1 To 31
                                        '予定か、実績かのタイミングで算定している場合
                                        If 0 < oE提供票.Get日付(IsEach予定実績提供票, i, "") Then
                                            If is算定 Then
                                                'すでに算定済みの場合は削除
                                                oE提供票.Set日付(IsEach予定実績提供票, i, 0, cV4_月間スケジュール51_福祉施設.Code口腔衛生管理体制加算)
                                            Else
                                                'オプション　その他・加算　に追加する
                                                oE提供票._Addオプション_サービスコード(cV4_月間スケジュール51_福祉施設.Code口腔衛生管理体制加算)
                                                oE提供票.Set日付(IsEach予定実績提供票, i, 1, cV4_月間スケジュール51_福祉施設.Code口腔衛生管理体制加算)
                                                is算定 = True
                                            End If
                                        End If
                                    Next

                            End Select

                    End Select
                Next
            Next

            '入所系の月単位初日のみ算定加算
            Me.set入所系月単位算定加算_月初のみ(FCLib.en.プランまたは実績.予定, oリスト, mArr日々の情報.Any(AddressOf Me.Has月単位初日のみ算定加算_1), AddressOf Me.GetCode月単位初日のみ算定加算_1)
            ' Each of these two calls handles one addition kind with its own predicate and code
            ' selector. Each applies, on the plan side only, when at least one day in mArr日々の情報
            ' satisfies its predicate.
            Me.set入所系月単位算定加算_月初のみ(FCLib.en.プランまたは実績.予定, oリスト, mArr日々の情報.Any(AddressOf Me.Has月単位初日のみ算定加算_2), AddressOf Me.GetCode月単位初日のみ算定加算_2)

        Else
            ' Editions other than 老健, 特養 and 介護医療院 use the GH and specific-facility variant, on
            ' the plan side only.
            Me.set口腔衛生管理体制加算_GH特定(FCLib.en.プランまたは実績.予定, oリスト)
        End If

#End Region

#Region " 「生活機能向上連携加算」特例処理 "


        '2018/9/ddck機能強化チケット№621
        '通所系加算「生活機能向上連携加算」月単位初日加算
        Me.set生活機能向上連携加算_月初のみ(FCLib.en.プランまたは実績.予定, oリスト)


#End Region

        Return oリスト

    End Function

#End Region

    ''' <summary>
    ''' Applies the same one-day-per-month rule for 口腔衛生管理体制加算 to every row that is not short-stay.
    ''' The code is chosen from each row's service type, and the office setting is looked up by the
    ''' integer type. is算定 spans all rows, so only the first base day of the first qualifying row
    ''' keeps the code and later base days get 0. A setting below 2 leaves a row as is.
    ''' </summary>
    Private Sub set口腔衛生管理体制加算_GH特定(ByVal w予定または実績 As en.プランまたは実績, ByRef w提供票リスト As List(Of cV4_提供票_月間DB_データ))

        '=====================
        'GH特養用の仮対応
        '----------------------------------------------------------------

        Dim is算定 As Boolean = False

        For Each w提供票データ In w提供票リスト
            If w提供票データ.Is短期系 Then
                Continue For
            End If

            'key : 事業所情報
            Dim w加算コード As String = 請求Utility.get口腔衛生管理体制加算コードFromサービス種類(w提供票データ.intサービス種類)
            Dim w事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(w提供票データ.FK_事業所)

            'w事業所情報.p_口腔衛生管理体制加算[w提供票データ.対象年月,w提供票データ.strサービス種類]の値を元にチェックする
            Select Case fc.ToInt(cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(w提供票データ.intサービス種類, w提供票データ.対象年月, w事業所情報), False)
                Case 1               '算定不可
                Case Is >= 2         '加算
                    For i As Integer = 1 To 31
                        '予定か、実績かのタイミングで算定している場合
                        If 0 < w提供票データ.Get日付(w予定または実績, i, "") Then
                            If is算定 Then
                                'すでに算定済みの場合は削除
                                w提供票データ.Set日付(w予定または実績, i, 0, w加算コード)
                            Else
                                'オプション　その他・加算　に追加する
                                w提供票データ._Addオプション_サービスコード(w加算コード)
                                w提供票データ.Set日付(w予定または実績, i, 1, w加算コード)
                                is算定 = True
                            End If
                        End If
                    Next
            End Select

        Next

    End Sub

    ''' <summary>
    ''' Keeps 生活機能向上連携加算 on one day per row. For each row it gets the two codes for the row's
    ''' service type. On days whose daily info has the same service type, the addition flag and base
    ''' service, the first such day gets one code and later days get both codes zeroed.
    ''' </summary>
    Private Sub set生活機能向上連携加算_月初のみ(ByVal w予定または実績 As en.プランまたは実績, ByRef w提供票リスト As List(Of cV4_提供票_月間DB_データ))
        '2019/3/9
        For Each w提供票データ As cV4_提供票_月間DB_データ In w提供票リスト
            Dim strコード1 As String = String.Empty
            Dim strコード2 As String = String.Empty
            請求Utility.get生活機能向上連携加算コードFromサービス種類(w提供票データ.intサービス種類, strコード1, strコード2)
            ' Reset for each row, unlike the oral-hygiene passes, so every row may keep its own
            ' day.
            Dim isFound生活機能向上連携加算 As Boolean = False

            For iTemp As Integer = 1 To 31
                Dim oDayInfo As c利用者_一日単位の情報 = Me.g_日付_一行の情報(iTemp)
                If oDayInfo Is Nothing Then Continue For
                If Not (oDayInfo._当日_サービス種類 = w提供票データ.strサービス種類) Then Continue For

                Dim is生活機能向上連携加算有り As Boolean = oDayInfo._p加減算_福小生活認知地特定グホトチ〇_生活機能向上連携加算
                ' Decides which of the two codes is kept on the chosen day.
                Dim is個別機能訓練加算有り As Boolean = oDayInfo._p加減算_生活〇_個別機能訓練加算 OrElse
                                                        oDayInfo._p加減算_福小地特定〇_個別機能訓練加算

                If is生活機能向上連携加算有り AndAlso 0 < w提供票データ.Get日付(w予定または実績, iTemp, "") Then
                    If isFound生活機能向上連携加算 Then
                        'すでに算定している場合は削除
                        If Not String.IsNullOrEmpty(strコード1) Then
                            w提供票データ.Set日付(w予定または実績, iTemp, 0, strコード1)
                        End If
                        If Not String.IsNullOrEmpty(strコード2) Then
                            w提供票データ.Set日付(w予定または実績, iTemp, 0, strコード2)
                        End If
                    Else
                        'オプション　その他・加算　に追加する
                        w提供票データ._Addオプション_サービスコード(If(is個別機能訓練加算有り, strコード2, strコード1))
                        ' When 個別機能訓練加算 is present, code 2 gets 1 and code 1 gets 0; when it is
                        ' absent, code 1 gets 1 and code 2, if it exists, gets 0. Example: with
                        ' the flag set and codes A and B, B is added as an option and set to 1,
                        ' and A is set to 0.
                        w提供票データ.Set日付(w予定または実績, iTemp, 1, If(is個別機能訓練加算有り, strコード2, strコード1))
                        If Not String.IsNullOrEmpty(strコード2) Then
                            w提供票データ.Set日付(w予定または実績, iTemp, 0, If(is個別機能訓練加算有り, strコード1, strコード2))
                        End If
                        isFound生活機能向上連携加算 = True
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Shared helper for facility month-first-day additions that does nothing unless ihas加算 is
    ''' True. Otherwise it walks all non-short-stay rows in list order: the first base day gets the
    ''' code from iGetCode for that row's type, set to 1 and added as an option, and every later
    ''' base day in any row gets 0. The flag spans rows, so each call keeps at most one day.
    ''' </summary>
    Private Sub set入所系月単位算定加算_月初のみ(ByVal w予定または実績 As en.プランまたは実績, ByRef i提供票リスト As List(Of cV4_提供票_月間DB_データ), ihas加算 As Boolean, iGetCode月単位初日のみ算定加算 As getCode月単位初日のみ算定加算)
        '2019/9/
        'has加算をMe.はじめ処理対象日数の中に存在する
        If ihas加算 Then
            '------------------------------------
            'オプションその他、加算は一回のみ登録
            Dim is算定済み As Boolean = False

            For Each w提供票データ As cV4_提供票_月間DB_データ In i提供票リスト
                If w提供票データ.Is短期系 Then
                    Continue For
                End If

                ' The code is chosen for each row from its service type, so rows of different
                ' types may zero different codes.
                Dim strコード As String = iGetCode月単位初日のみ算定加算(w提供票データ.intサービス種類)

                For i As Integer = 1 To 31
                    '予定か、実績かのタイミングで算定している場合
                    If 0 < w提供票データ.Get日付(w予定または実績, i, "") Then
                        If is算定済み Then
                            'すでに算定している場合は削除
                            w提供票データ.Set日付(w予定または実績, i, 0, strコード)
                        Else
                            'オプション　その他・加算　に追加する
                            w提供票データ._Addオプション_サービスコード(strコード)
                            w提供票データ.Set日付(w予定または実績, i, 1, strコード)
                            is算定済み = True
                        End If
                    End If
                Next

            Next
        End If

    End Sub


    '2014/5/13　仕様変更
    Public Shared Sub Setリハビリ加算予定実績Fromケア記録(ByVal w提供票データ As cV4_提供票_月間DB_データ, ByVal w日付 As Integer, ByVal w当日の情報 As c利用者_一日単位の情報)

        '------------------------------------------
        'w当日の情報._記録_リハビリ加算List
        If w当日の情報._記録_リハビリ加算List Is Nothing Then Exit Sub

        ' Maps each rehabilitation record kind onto the plan and actual sides at once: the three
        ' 実施 kinds write 1 for their code, 個別中止 writes 0 for the individual code, and the
        ' remaining kinds change nothing. As a Shared method it works only on its arguments; a
        ' Nothing record list exits before this loop.
        For Each oKeyValue As KeyValuePair(Of cデータ_ケア記録用_リハビリ.加算種別, cデータ_ケア記録用_リハビリ) In w当日の情報._記録_リハビリ加算List
            With w提供票データ
                Select Case oKeyValue.Key

                    Case cデータ_ケア記録用_リハビリ.加算種別.算定なし実施, cデータ_ケア記録用_リハビリ.加算種別.算定なし中止
                        'NoAction

                    Case cデータ_ケア記録用_リハビリ.加算種別.短期実施
                        .Set予定_日付(w日付, 1, cV4_月間スケジュール52_保健施設.Code短期集中リハ加算)
                        .Set実績_日付(w日付, 1, cV4_月間スケジュール52_保健施設.Code短期集中リハ加算)

                    Case cデータ_ケア記録用_リハビリ.加算種別.短期中止
                        'NoAction

                    Case cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施
                        .Set予定_日付(w日付, 1, cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算)
                        .Set実績_日付(w日付, 1, cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算)

                    Case cデータ_ケア記録用_リハビリ.加算種別.認知症短期中止
                        'NoAction

                    Case cデータ_ケア記録用_リハビリ.加算種別.個別実施
                        .Set予定_日付(w日付, 1, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)
                        .Set実績_日付(w日付, 1, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)

                    ' Only the stop of individual rehabilitation clears its code; stops of the two
                    ' short-term kinds leave earlier values in place.
                    Case cデータ_ケア記録用_リハビリ.加算種別.個別中止
                        .Set予定_日付(w日付, 0, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)
                        .Set実績_日付(w日付, 0, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)


                End Select
            End With

        Next

    End Sub

    ''' <summary>
    ''' Folds a reflected list into a display list row by row. Each source row is matched to the
    ''' first display row with the same service kind, service code name and office key. An unmatched
    ''' source row becomes a new row built through Clone, with the opposite side optionally cleared,
    ''' and is appended. A matched row has its attached services cleared, may receive the multi-bed
    ''' room reason, and then takes the source's base, option and attached-service values for days 1
    ''' to 32.
    ''' </summary>
    Public Shared Sub s_Merge提供票データ(ByRef o画面表示用_提供票データ_リスト As List(Of cV4_提供票_月間DB_データ),
                                      ByVal i利用者プロパティ As c利用者_プロパティ,
                                      ByVal i加算反映済_提供票データ_リスト As List(Of cV4_提供票_月間DB_データ),
                                      ByVal i予定または実績の反映先 As FCLib.en.プランまたは実績,
                                      Optional is反対側の予定または実績をクリアする As Boolean = True)

        '-------------------------------------------------------------------------------------
        '[機能]
        ' リハビリ加算などケア記録から対象のデータをmrg提供票データに上書き
        ' - リハビリ月単位加算（9でOK）
        ' - リハビリ短期、等の場合も、実績の時にしか設定しない場合もあるけど、実績-予定の対応で良かったかな？
        '   実績の場合は、予定もONにするので。
        '●意味は、実績の時に実績がONならそれは月単位加算的な考え方での反映。
        '-------------------------------------------------------------------------------------

        Dim w反映済_提供票データ As cV4_提供票_月間DB_データ

        '予定実績提供票のループ
        If i加算反映済_提供票データ_リスト Is Nothing Then Exit Sub
        ' The display list is passed ByRef, so a list created here is returned to the caller; a
        ' Nothing source list returned above without any change.
        If o画面表示用_提供票データ_リスト Is Nothing Then o画面表示用_提供票データ_リスト = New List(Of cV4_提供票_月間DB_データ)


        For Each 予定実績_提供票_DBデータ As cV4_提供票_月間DB_データ In i加算反映済_提供票データ_リスト

            w反映済_提供票データ = Nothing

            ' 対象データを検索しだす　　2014/1/31
            For Each mrg_提供票のデータ As cV4_提供票_月間DB_データ In o画面表示用_提供票データ_リスト

                If mrg_提供票のデータ.strサービス種類 = 予定実績_提供票_DBデータ.strサービス種類 AndAlso
                mrg_提供票のデータ.サービスコード名称 = 予定実績_提供票_DBデータ.サービスコード名称 AndAlso
                mrg_提供票のデータ.FK_事業所 = 予定実績_提供票_DBデータ.FK_事業所 Then
                    ' -- 同じデータ、ののときは、画面表示用３段の情報に上書き
                    w反映済_提供票データ = mrg_提供票のデータ
                    ' The first match wins, so a later duplicate in the display list is never
                    ' updated.
                    Exit For
                End If
            Next

            If w反映済_提供票データ Is Nothing Then
                ' 部屋情報に存在しないサービス。新規で追加する必要あり
                ' 下位で利用者プロパティとマージするので、新規追加しておく必要がある。2014/1/31
                ' 20170626a 汎用改善
                ' 施設による改造があるせいか、COPYメソッドは使わず、従来通り後で一行づつ追加する事とする。　2018/11/8
                w反映済_提供票データ = New cV4_提供票_月間DB_データ()
                w反映済_提供票データ.Clone(予定実績_提供票_DBデータ)
                Dim w追加するサービス_提供票 As New List(Of cV4_提供票_月間DB_データ)
                w追加するサービス_提供票.Add(w反映済_提供票データ)

                ' Clears the side opposite i予定または実績の反映先: a 実績 target clears 予定, and any other
                ' target clears 実績. Only the new row is passed, so the existing rows are
                ' untouched.
                If is反対側の予定または実績をクリアする Then
                    Dim iTemp As FCLib.en.プランまたは実績 = i予定または実績の反映先
                    If i予定または実績の反映先 = en.プランまたは実績.実績 Then
                        iTemp = en.プランまたは実績.予定
                    Else
                        iTemp = en.プランまたは実績.実績
                    End If
                    s_Clear提供票_日付情報_予定または実績部分(iTemp, w追加するサービス_提供票)
                End If

                o画面表示用_提供票データ_リスト.Add(w反映済_提供票データ)     '20170706 Cloneにより入替　2018/11/8

            Else
                '------------------------------
                '変更があるので新規作成
                'Bug Fix 2019.8.15 検品対応　2019/10

                'オプション「その他・加算」だけは、予定・実績のどちらもコピーして表示するので最所にクリアしておく
                w反映済_提供票データ.Clear付帯サービス()

                '------------------------------
                '[施設間]対象入所系短期の「多床室の摘要」の自動適用
                ' - その月全てが保険外サービスの場合、適用されない
                If w反映済_提供票データ.Is保険外_スケジュール Then
                    '保険外サービス(理美容等)の場合は集計を行わない
                Else
                    ' Stays True unless some day from 1 to 32 already has a value on the target
                    ' side. The reason is therefore filled in only when the display row has no
                    ' target-side values yet.
                    Dim bチェックが必要か保険外かのチェック As Boolean = True
                    For i日付 As Integer = 1 To 32

                        If w反映済_提供票データ.Is保険外_スケジュール Then
                            'Is保険外_スケジュール は、ALL 保険外と解釈
                        Else
                            'すでに予定・実績のどちらかに表示がされている場合、daily表示は行われない
                            If 0 < w反映済_提供票データ.Get日付(i予定または実績の反映先, i日付, "") Then
                                bチェックが必要か保険外かのチェック = False
                                'のすべての日が「保険外」の場合に「施設間」は設定されない。
                                '　# だから、保険外の日が一日でもある時は、保険外とならない。
                                'のすべての日は、提供票上の「すべての日」ではなく、実績、予定を取った日のすべてを意味してている。
                                Exit For
                            End If
                        End If
                    Next
                    'ループを抜けて、Me.まで来て、もしTrueなら、保険外の日はない。

                    If bチェックが必要か保険外かのチェック Then
                        '-------------------------------------------
                        For j As Integer = 1 To 32
                            'チェックが必要ならば最初のデータを元に  部屋 に  "多床室の摘要 ＝ 短期" を入れる。
                            '   →　短期では、契約・保険情報部屋情報等で、連動 “多床室の摘要入所系短期" は、どんどん変わってるはずだ。
                            '      施設ユーザーは、ケースバイケースで部屋が変わっているだけで、
                            '〇予定・実績共に○日午後から等で別の部屋（短期）ってのも想定している（一日でもやったら全てが一泊）。
                            Dim or予定か実績 As FCLib.en.プランまたは実績 = en.プランまたは実績.予定

                            ' Reads the opposite side: a 予定 target reads 実績, and any other target
                            ' reads 予定.
                            If i予定または実績の反映先 = en.プランまたは実績.予定 Then
                                or予定か実績 = en.プランまたは実績.実績
                            End If

                            ' The first opposite-side day that has a value and available daily
                            ' info supplies the reason. Days without daily info are passed over
                            ' and the scan continues.
                            If 0 < w反映済_提供票データ.Get日付(or予定か実績, j, "") Then
                                '反映元の日単位の反映先の[予定]
                                'i利用者プロパティ(j):この関数の第一引数
                                Dim o利用者_一日単位の情報_ As c利用者_一日単位の情報 = i利用者プロパティ.g_日付_一行の情報(j)
                                If o利用者_一日単位の情報_ Is Nothing Then
                                    '２月末で、i利用者プロパティ(29)などでエラーになる時は、あらかじめデータは、
                                    '   utility.arr作成モードを設定：cV4_過去事業所スケジュール情報・障害_過去_共通:c過去事業所スケジュール情報(作成モード種別.制度確保)
                                Else
                                    ' ★多床室の適用理由をセット
                                    w反映済_提供票データ.set__対象_入所_短期系_適用理由(i予定または実績の反映先, o利用者_一日単位の情報_._p多床室の摘要理由)

                                    '                                              1号⇒多床室等療養生活継続の難しい者
                                    '                                              2号⇒身体拘束を行わなかった場合
                                    '                                              3号⇒入所者が入院・外泊している場合
                                    '                                              4号⇒ユニットにおける入所者の定員を ( 略 ) 超えて入所している場合
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

                '------------------------------
                ' まずは、最初
                ' 部屋（上段）情報から名称や移動情報を反映する。　その後、３段目（施設間）情報に日付情報を追加する
                For iD As Integer = 1 To 32      '仮設定
                    '20170620 上から下に変更　2018/11/8
                    '同じ先日付に対しては、一回のみの更新にするため
                    w反映済_提供票データ.Set日付(i予定または実績の反映先, iD, 予定実績_提供票_DBデータ.Get日付(i予定または実績の反映先, iD, ""), "")


                    ' For each day, every option code of the source is registered on the display
                    ' row and its value for that day is copied on the target side; the base value
                    ' was copied just above with an empty code.
                    For Each strサービスコード As String In 予定実績_提供票_DBデータ.Getオプション_サービスコード_リスト
                        w反映済_提供票データ._Addオプション_サービスコード(strサービスコード)
                        '2015/4/17 福小、短期では、基本にコードを追加。　実績予定いずれかのみの場合は、片方は、マージナル的にあとでセットされる気がする。
                        '２時間サービス以上&地域夜間訪問介護では、全てのコードを解除
                        w反映済_提供票データ.Set日付(i予定または実績の反映先, iD, 予定実績_提供票_DBデータ.Get日付(i予定または実績の反映先, iD, strサービスコード), strサービスコード)
                    Next

                    ' 付帯サービス・サービスコードをセットする
                    For Each strサービスコード As String In 予定実績_提供票_DBデータ.Get付帯_サービスコード_リスト
                        ' Attached services are copied from the source's plan side into the plan
                        ' side whatever the target side is, refilling what Clear付帯サービス removed.
                        w反映済_提供票データ.Add付帯サービス(strサービスコード)
                        w反映済_提供票データ.Set日付_付帯サービス(FCLib.en.プランまたは実績.予定, iD, 予定実績_提供票_DBデータ.Get日付_付帯サービス(en.プランまたは実績.予定, iD, strサービスコード), strサービスコード)
                    Next

                Next
                '--------------Repeat 一つのサービスが処理

            End If

        Next

    End Sub

    ''' <summary>
    ''' Applies 療養食加算 on the actual side. For each day from 1 to 31 that has daily info, it decides
    ''' whether the addition applies and its count, then writes that count into the first row with
    ''' actual base service that day. Always returns True; the rows are changed in place.
    ''' </summary>
    Public Function f_Set提供票_予定のみ_療養食加算(ByVal ioリスト As List(Of cV4_提供票_月間DB_データ)) As Boolean

        ' 日付分ループ
        For id As Integer = 1 To 31
            'その日の基本のプランの情報を取得
            Dim o日々の情報 As c利用者_一日単位の情報
            o日々の情報 = Me.g_日付_一行の情報(id)
            ' このサービスを提供するタイプでない場合
            If o日々の情報 Is Nothing Then Continue For

            'Bug Fix 2019.8.15 検品対応　2019/10
            Dim o食事摂取 As New cデータ_食事摂取
            Dim is療養食の摂取があった場合 As Boolean = False
            ' 加算項目名称　変数化　Bug Fix 2019.8.15 検品対応　2019/10
            Dim s加算項目 As String = "療養食加算"
            ' サービス項目名称　変数化　Bug Fix 2019.8.15 検品対応　2019/10
            Dim s摘要 As String = "中止"             '3001


            ' Starting value only; every path that marks the addition as applying replaces it.
            Dim 算定数 As Integer = 3

            ' Only an office setting of 2 for the day's service type lets the addition apply; any
            ' other value leaves the day without it.
            If fc.ToInt(cCashJigyosyo.f_Get療養食加算(o日々の情報._当日_サービス種類), False) = 2 Then
                '移送された項目設定
                '注意:cデータ_グリッド項目_ヘッダー項目では、設定不能（特別改良する必要がある）
                '1:食事箋の設定値に従う　2:食事摂取記録の設定を反映する　3:初期値の設定項目を反映する
                If fc.ToInt(mCashManager.m初期値情報.療養食加算_食事箋記録連動, False) = 2 Then
                    '食事記録を反映
                    ' 本来、食事記録を反映した時点でこのメソッドでここが呼ばれるとおかしくなる。 2014/7/24
                    ' ・・・すでに日単位での反映は行われいるはずであり、ここでもう一度というのは、少しへんだと思う。 2018/12/10
                    ' 実績での日単位加算の予定を食事記録によって取り消しは可能なので、加算の反映を可能にする。　2018/12/10
                    '------------------------------------------------------------------------------------------------------------------------
                    is療養食の摂取があった場合 = True
                    ' Without a room reservation the count becomes 0 while the applying flag stays
                    ' True, so 0 is written to the first row with actual service.
                    If o日々の情報._部屋予約情報 IsNot Nothing Then
                        算定数 = fc.ToInt(o日々の情報._部屋予約情報.f_GetString初期値項目(1, CType(enum加減算名称.療養食加算, System.Enum).ToString, Nothing, Nothing), False)
                    Else
                        算定数 = 0
                    End If

                Else
                    '2:食事摂取記録を反映する機能ロックとなります
                    '	（訪問リハビリは分かりやすくロジックでます）
                    'これの意味は、食事摂取記録で算定なし、となっていた場合反映されない。
                    '本来、食事記録を反映した時点でこのメソッドでここが呼ばれるとおかしくなる。

                    If o日々の情報._食事_朝 IsNot Nothing Then
                        ' Breakfast, lunch and dinner are checked in that order, and each match
                        ' overwrites the count, so the last matching meal decides it.
                        If s加算項目 = o日々の情報.f_Get食事関連_療養食加算(o日々の情報._食事_朝, o食事摂取) Then
                            is療養食の摂取があった場合 = True
                            算定数 = o日々の情報._食事_朝.療養食加算_回数初期値_設定用
                            '中止による比較領域
                            If o日々の情報._食事_中止回数 > 0 Then
                                ' Caps the count at 3 minus the day's stop count. Example: a meal
                                ' default of 3 with 1 stop gives a cap of 2, so 2 is written; a
                                ' default of 1 stays 1.
                                Dim 算定数_食事中止により変更 As Integer = 3 - o日々の情報._食事_中止回数
                                If o日々の情報._食事_朝.療養食加算_回数初期値_設定用 > 算定数_食事中止により変更 Then 算定数 = 算定数_食事中止により変更
                            End If
                        End If
                    End If
                    If o日々の情報._食事_昼 IsNot Nothing Then
                        If s加算項目 = o日々の情報.f_Get食事関連_療養食加算(o日々の情報._食事_昼, o食事摂取) Then
                            is療養食の摂取があった場合 = True
                            算定数 = o日々の情報._食事_昼.療養食加算_回数初期値_設定用
                            '中止による比較領域
                            If o日々の情報._食事_中止回数 > 0 Then
                                Dim 算定数_食事中止により変更 As Integer = 3 - o日々の情報._食事_中止回数
                                If o日々の情報._食事_昼.療養食加算_回数初期値_設定用 > 算定数_食事中止により変更 Then 算定数 = 算定数_食事中止により変更
                            End If
                        End If
                    End If
                    If o日々の情報._食事_夕 IsNot Nothing Then
                        If s加算項目 = o日々の情報.f_Get食事関連_療養食加算(o日々の情報._食事_夕, o食事摂取) Then
                            is療養食の摂取があった場合 = True
                            算定数 = o日々の情報._食事_夕.療養食加算_回数初期値_設定用
                            '中止による比較領域
                            If o日々の情報._食事_中止回数 > 0 Then
                                Dim 算定数_食事中止により変更 As Integer = 3 - o日々の情報._食事_中止回数
                                If o日々の情報._食事_夕.療養食加算_回数初期値_設定用 > 算定数_食事中止により変更 Then 算定数 = 算定数_食事中止により変更
                            End If
                        End If
                    End If
                End If
            Else
                is療養食の摂取があった場合 = False
                算定数 = 0
            End If

            '摂取食があった場合
            If is療養食の摂取があった場合 Then

                ' Only the first row with actual base service that day receives the count.
                For Each o提供票 As cV4_提供票_月間DB_データ In ioリスト
                    If 0 < o提供票.Get日付(FCLib.en.プランまたは実績.実績, id, "") Then
                        ' 加算　20170616a　ページ０＝予定、１＝実績 　枠を使う　2018/11/8
                        o提供票.Set日付(FCLib.en.プランまたは実績.実績, id, 算定数, cV4_月間スケジュール51_福祉施設.Code療養食加算)
                        Exit For
                    End If
                Next

            End If


        Next

        Return True
    End Function

#End Region

#Region " 外泊以外もデータ反映(いまのところ老健用） "

    ''' <summary>
    ''' Collects the distinct 保険外 service entries used by attached services on the plan side of
    ''' DB提供票_記録から反映後_リスト. Each attached code not yet collected is scanned over days 1 to 31 and
    ''' added once, at its first positive day, so entries keep first-appearance order. A 実績 argument
    ''' returns an empty list.
    ''' </summary>
    Public Function f_Make付帯サービス_元ネタ提供票データから(i予定または実績 As en.プランまたは実績) As List(Of cデータ_登録_保険外サービス)

        Dim or付帯サーバス元データ As New List(Of cデータ_登録_保険外サービス)

        If i予定または実績 = en.プランまたは実績.実績 Then
            Return or付帯サーバス元データ
        End If

        Dim or予定データ = Me.DB提供票_記録から反映後_リスト

        For Each or提供票スケジュール As cV4_提供票_月間DB_データ In or予定データ
            For Each s付帯_サービスコード As String In or提供票スケジュール.Get付帯_サービスコード_リスト
                'デフォルトを設定。まだ検索していないっと言う値を入れる。
                Dim b存在する As Boolean = False

                'すでに　"付帯サービス"　に存在するサービスコードかの判定
                For Each or付帯 As cデータ_登録_保険外サービス In or付帯サーバス元データ
                    ' Duplicates are detected by 課金コード, so a code already collected from an
                    ' earlier row is skipped.
                    If s付帯_サービスコード = or付帯.課金コード Then
                        b存在する = True
                        Exit For
                    End If
                Next
                If b存在する Then
                    'もし、存在していたら次の "付帯サービスコード" を検索します。
                    Continue For
                End If

                ' "付帯サービスコード" をもとに、月初めから月末までに登録があるかを探す
                For i As Integer = 1 To 31
                    'ある場合は、次のサービスコードへ 1日でも０より大きな日があったら、ちゃんと月情報にすべて追加する
                    '（集約）
                    'ある場合は、保存対象に
                    If 0 < or提供票スケジュール.Get日付_付帯サービス(en.プランまたは実績.予定, i, s付帯_サービスコード) Then

                        'dDate:保険外サービスのみ
                        Dim or保険外サービス As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(s付帯_サービスコード)
                        ' An entry with an empty 課金コード is not added; the day scan continues and
                        ' repeats the lookup on later positive days.
                        If "" = or保険外サービス.課金コード Then


                            '2014/1/9
                            '実施日数0(あり得ない)　等の時は、登録を拒否する　2014/1/9
                            '  多分、予定・実績で提供票が作られる時点でエラーになるとおもう。
                        Else
                            or付帯サーバス元データ.Add(or保険外サービス)
                            Exit For
                        End If
                    End If
                Next
            Next
        Next

        Return or付帯サーバス元データ

    End Function

#End Region

#Region " 部屋情報に存在しない加算情報のバックアップとリストア "

    ''' <summary>
    ''' Set by the backup method and read by the restore method; it stays Nothing until the first
    ''' backup, which makes restore do nothing.
    ''' </summary>
    Private m部屋情報に存在しない加算_リスト As List(Of c部屋情報に存在しない加算_保存用)

    '-----------------------------------------------------------------
    'Me.のすべての加算を消し、以下のフラグをバックアップしておく。
    ' 一括更新時に必要
    Public Sub s_Backup部屋情報に存在しない加算(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal i月単位情報 As cV4_請求_月単位情報, ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ))

        '再構築
        m部屋情報に存在しない加算_リスト = New List(Of c部屋情報に存在しない加算_保存用)

        ' Each backup discards the previous list and passes a fresh one to the delegated backup,
        ' so a restore sees only the latest backup.
        c部屋情報に存在しない加算_保存用.s_部屋情報に存在しない加算_バックアップ(i予定または実績, i月単位情報, m部屋情報に存在しない加算_リスト, i提供票データ_リスト)

    End Sub

    Public Sub s_Restore部屋情報に存在しない加算(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal io月単位情報 As cV4_請求_月単位情報, ByVal io提供票データ_リスト As List(Of cV4_提供票_月間DB_データ))

        ' Without a prior backup there is nothing to restore, and the arguments are left as they
        ' are.
        If m部屋情報に存在しない加算_リスト Is Nothing Then Exit Sub

        c部屋情報に存在しない加算_保存用.s_部屋情報に存在しない加算_リストア(i予定または実績, io月単位情報, m部屋情報に存在しない加算_リスト, io提供票データ_リスト)

    End Sub

#End Region

#Region " 付帯サービスのバックアップとリストア "

    ''' <summary>
    ''' Nothing until s_Backup付帯サービス情報 runs; each backup replaces it with a new list.
    ''' </summary>
    Private 付帯サービス_バックアップ_リスト As List(Of c付帯サービス_保存用)

    'Me.の付帯サービス情報のバックアップを行う
    Public Sub s_Backup付帯サービス情報(ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ))

        付帯サービス_バックアップ_リスト = New List(Of c付帯サービス_保存用)

        c付帯サービス_保存用.s_付帯サービス_バックアップ(付帯サービス_バックアップ_リスト, i提供票データ_リスト)

    End Sub

    'Me.の付帯サービス情報のリストアを行う。
    Public Sub s_Restore付帯サービス情報(ByVal io提供票データ_リスト As List(Of cV4_提供票_月間DB_データ))

        If 付帯サービス_バックアップ_リスト Is Nothing Then Exit Sub

        c付帯サービス_保存用.s_付帯サービス_リストア(付帯サービス_バックアップ_リスト, io提供票データ_リスト)

    End Sub


    ''' <summary>
    ''' Returns the stored backup list itself, or Nothing if no backup has been taken.
    ''' </summary>
    Public Function f_Get付帯サービス情報_バックアップ_リスト() As List(Of c付帯サービス_保存用)

        Return 付帯サービス_バックアップ_リスト

    End Function

#End Region

#End Region

End Class
