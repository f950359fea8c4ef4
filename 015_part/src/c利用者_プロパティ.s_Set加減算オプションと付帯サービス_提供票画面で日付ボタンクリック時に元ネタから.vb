' Copies a user's per-day add-on codes and incidental service codes from month-expanded
' service-sheet rows onto a target row for one day. It also lists the add-on codes active on a
' given day and fills reason and remark text into monthly rows. The source list is the
' room-info-only list for plans and the record-reflected list for actuals. Per-day data comes from
' Me(day). The private helpers copy the resident state from the room reservation into per-day
' remark fields. The public setters then read those fields into the monthly rows, and the getters
' read the monthly rows back.
Imports FCLib

Partial Public Class c利用者_プロパティ

    ''' <summary>
    ''' Uses only the first source row whose service kind, code name and office all match the
    ''' target. Each of that row's add-on flags for the day is copied onto the target, with the
    ''' exceptions below. For actuals, incidental services are also copied. If no row matches, the
    ''' target is left untouched.
    ''' </summary>
    Public Sub s_Set加減算オプションと付帯サービス_提供票画面で日付ボタンクリック時に元ネタから(ByVal i予定または実績 As en.プランまたは実績, ByVal i提供票データ As cV4_提供票_月間DB_データ, ByVal i日付 As Integer, ByVal i月単位情報 As cV4_請求_月単位情報, Optional ByVal is外泊記録を反映する As Boolean = True, Optional ByVal is他科受診時費用を算定する As Boolean = False)
        Dim L一日 As c利用者_一日単位の情報
        Dim wList As List(Of cV4_提供票_月間DB_データ)
        wList = Me.DB提供票_部屋情報のみ反映_リスト
        If i予定または実績 = en.プランまたは実績.実績 Then
            If is外泊記録を反映する Then
                wList = DB提供票_記録から反映後_リスト '外泊対応
            Else
                ' The list built with False replaces the one built with True, so only the False
                ' result is used below.
                wList = Me.f_Make提供票_月展開_記録反映後(True) '外泊対応
                wList = Me.f_Make提供票_月展開_記録反映後(False) '外泊対応
            End If
        End If

        ' True when any day from 1 to 31 of the target has a base entry. In the long-term-care
        ' medical facility edition, a count for the other-clinic visit fee on any day also makes
        ' it true. It decides whether "1.なし" may be written for the medical-institution
        ' coordination add-on.
        Dim i日付あるか As Boolean = False
        For w日付 As Integer = 1 To 31
            If 0 < i提供票データ.Get日付(i予定または実績, w日付) Then
                i日付あるか = True
            ElseIf fc.Is介護医療院版 AndAlso 0 < i提供票データ.Get日付(i予定または実績, w日付, cV4_月間スケジュール55_介護医療院.Code他科受診時費用) Then 'チェックON日数あり
                i日付あるか = True
            End If
        Next

        For Each d提供票データ As cV4_提供票_月間DB_データ In wList
            If d提供票データ.strサービス種類 = i提供票データ.strサービス種類 AndAlso
                d提供票データ.サービスコード名称 = i提供票データ.サービスコード名称 AndAlso
                d提供票データ.FK_事業所 = i提供票データ.FK_事業所 Then
            Else
                Continue For
            End If

            ''オプション
            For Each wオプション As String In d提供票データ.Getオプション_サービスコード_リスト
                Dim a日付 As Integer = d提供票データ.Get日付(i予定または実績, i日付, wオプション)
                If i予定または実績 = en.プランまたは実績.実績 Then
                    If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then
                        ' In the three facility editions, the overnight-stay fee is skipped
                        ' entirely for actuals. It is neither added nor written here.
                        If wオプション = cV4_月間スケジュール51_福祉施設.Code外泊時費用 Then
                            Continue For
                        End If
                    End If
                    ' For actuals, an add-on not linked to its parent by service kind keeps the
                    ' target row's own value for the day instead of the source value.
                    If cV4_提供票_月間DB_データ.Isオプション行_親と連動_サービス種類(i提供票データ.strサービス種類, wオプション) Then
                    Else
                        a日付 = i提供票データ.Get日付(i予定または実績, i日付, wオプション)
                    End If
                End If
                ' The code is registered on the target only when the day's value is positive. A
                ' zero is still written further down.
                If 0 < a日付 Then
                    i提供票データ._Addオプション_サービスコード(wオプション)
                End If

                Dim b特定施設_医療機関連携 As Boolean = False
                ' Applies to the specified-facility service kind of the current edition and to
                ' kind 35.
                If fc_.特定施設版_サービス種類 = d提供票データ.intサービス種類 OrElse
                    35 = d提供票データ.intサービス種類 Then
                    If cV4_月間スケジュール33_特定施設.Code医療機関連携加算 = wオプション Then
                        b特定施設_医療機関連携 = True
                        ' "2.あり" is set whenever the day has this add-on. "1.なし" is set only when
                        ' the value is zero and the target has no days at all. Otherwise the
                        ' monthly value is left unchanged.
                        If 0 = a日付 Then
                            If Not i日付あるか Then
                                '「１、なし」を全日付に付与
                                i月単位情報.特定施設_医療機関連携 = "1.なし"
                            End If
                        Else
                            i月単位情報.特定施設_医療機関連携 = "2.あり"
                        End If

                    End If
                End If
                If b特定施設_医療機関連携 Then
                    If 0 = a日付 Then
                        If Not i日付あるか Then
                            ' Writes to position 32, not the clicked day. Example: with a value of
                            ' 0 and the target having days elsewhere, nothing is written, which
                            ' matches the monthly flag.
                            i提供票データ.Set日付(i予定または実績, 32, a日付, wオプション)
                        End If
                    Else
                        i提供票データ.Set日付(i予定または実績, 32, a日付, wオプション)
                    End If

                Else
                    ' The overnight-stay fee is cleared when the target already has a base entry
                    ' on that day. The other-clinic visit fee is forced to 1 only when the caller
                    ' requests it.
                    If cV4_月間スケジュール51_福祉施設.Code外泊時費用 = wオプション AndAlso 0 < i提供票データ.Get日付(i予定または実績, i日付) Then
                        a日付 = 0
                    ElseIf cV4_月間スケジュール55_介護医療院.Code他科受診時費用 = wオプション Then
                        If is他科受診時費用を算定する Then
                            a日付 = 1
                        End If
                    End If
                    i提供票データ.Set日付(i予定または実績, i日付, a日付, wオプション)
                End If
            Next

            If i予定または実績 = en.プランまたは実績.実績 Then

                Dim i外泊時費用用対象サービス As Boolean = False
                L一日 = Me(i日付)

                ' When that day's per-day info has the overnight-stay-fee flag and the target has
                ' a base entry that day, every incidental service is set to 1. Example: a source
                ' value of 0 becomes 1. Otherwise the source's value is copied.
                If L一日._p加減算_福小保院〇_外泊時費用 AndAlso 0 < i提供票データ.Get日付(i予定または実績, i日付) Then
                    i外泊時費用用対象サービス = True '外泊時費用切らせる
                End If

                ''付帯サービス
                Dim w付帯サービスコード As String, w日付 As Integer

                For Each w付帯サービスコード In d提供票データ.Get付帯_サービスコード_リスト(False)
                    i提供票データ.Add付帯サービス(w付帯サービスコード) '追加するだけ
                    w日付 = d提供票データ.Get日付_付帯サービス(i予定または実績, i日付, w付帯サービスコード)

                    i提供票データ.Set日付_付帯サービス(i予定または実績, i日付, CInt(IIf(i外泊時費用用対象サービス, 1, w日付)), w付帯サービスコード)
                Next
            End If

            ' Only the first matching row is processed.
            Exit For
        Next

    End Sub

    ''' <summary>
    ''' Picks the first row with a base entry on the day. Failing that, it picks the first row with
    ''' an overnight-stay fee or overnight home-service fee that day. The result is that row's
    ''' positive add-on codes plus rehab codes taken from the day's per-day flags. An empty list is
    ''' returned when no row qualifies.
    ''' </summary>
    Function f_Make当日_加減算オプションコード_リスト(ByVal i予定または実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i月単位情報 As cV4_請求_月単位情報) As List(Of String)
        Dim i結果 As New List(Of String)
        Dim DB提供票_リスト As List(Of cV4_提供票_月間DB_データ)
        DB提供票_リスト = Me.DB提供票_部屋情報のみ反映_リスト
        If i予定または実績 = en.プランまたは実績.実績 Then
            DB提供票_リスト = Me.DB提供票_記録から反映後_リスト
        End If

        Dim w外泊対応実績 As cV4_提供票_月間DB_データ = Nothing
        Dim w本体DB As cV4_提供票_月間DB_データ = Nothing
        Dim w一日 As c利用者_一日単位の情報

        For Each i提供票データ As cV4_提供票_月間DB_データ In DB提供票_リスト
            If 0 < i提供票データ.Get日付(i予定または実績, i日付) Then
                w外泊対応実績 = i提供票データ
                Exit For
            ElseIf 0 < i提供票データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール51_福祉施設.Code外泊時費用) OrElse
                0 < i提供票データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) Then
                If w本体DB Is Nothing Then
                    w本体DB = i提供票データ
                End If
            End If
        Next

        If w外泊対応実績 Is Nothing AndAlso w本体DB IsNot Nothing Then
            w外泊対応実績 = w本体DB
        End If

        If w外泊対応実績 IsNot Nothing Then
            For Each wオプション As String In w外泊対応実績.Getオプション_サービスコード_リスト
                If 0 < w外泊対応実績.Get日付(i予定または実績, i日付, wオプション) Then
                    i結果.Add(wオプション)
                End If
            Next
            w一日 = Me(i日付)
            If w一日 IsNot Nothing Then
                With w一日
                    ' Added only when the flag converts to 2 or more. A value of 1 is not added.
                    If 2 <= fc.ToInt(._p加減算_保リハ〇_短期集中リハ加算) Then
                        i結果.Add(cV4_月間スケジュール52_保健施設.Code短期集中リハ加算)
                    End If
                    If ._p加減算_保リ〇_認知症短期集中リハ加算 Then
                        i結果.Add(cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算)
                    End If
                    If ._p加減算_老健リ〇_個別リハビリ加算 Then
                        i結果.Add(cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)
                    End If
                End With
            End If
        End If
        Return i結果
    End Function

    ''' <summary>
    '''多床室　摘要理由は、該当サービスの入居取設定　過去履歴からセットしてもいいが一旦、一番最初の9条へ入力する備考欄の利用
    ''' </summary>
    ''' <param name="i予定または実績"></param>
    ''' <param name="io提供票月間DB_リスト"></param>
    Public Sub s_Set多床室摘要理由_提供票月間データ(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票月間DB_リスト As List(Of cV4_提供票_月間DB_データ))
        ' Clears each row's reason first. It then takes the reason from the first day with a base
        ' entry, but only if the row's living type contains "多床". CStr on the enum yields its
        ' numeric value as text, and "なし" yields an empty string.
        Dim w多床室摘要 As String
        For Each d提供票月間データ As cV4_提供票_月間DB_データ In io提供票月間DB_リスト
            d提供票月間データ.set__対象_入所_短期系_適用理由(i予定または実績, "")
            For i日付 As Integer = 1 To 31
                If 0 < d提供票月間データ.Get日付(i予定または実績, i日付) Then
                    If 0 < InStr(d提供票月間データ.Get加減算M_短期系_居住の種類, "多床") Then
                        '多床室摘要理由設定
                        w多床室摘要 = If(Me(i日付)._p多床室の摘要理由 = enum多床室の摘要理由.なし, "", CStr(Me(i日付)._p多床室の摘要理由))

                        d提供票月間データ.set__対象_入所_短期系_適用理由(i予定または実績, w多床室摘要)
                        Exit For
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' 指定Key_処理年度、対象月の入所者の状態をセット
    ''' </summary>
    ''' <param name="iFK_利用者"></param>
    ''' <param name="i対象年月YYYYMM_Int"></param>
    Private Sub s_Set重度療養管理加算の摘要_入所者の状態(ByVal iFK_利用者 As String, ByVal i対象年月YYYYMM_Int As Integer)
        ' Per-day info is skipped when it is Nothing or has no room reservation. The resident
        ' state is copied only when the severe-care add-on converts to exactly 2.
        Dim d一日 As c利用者_一日単位の情報
        For i日付 As Integer = 1 To 31
            d一日 = Me(i日付)
            If d一日 IsNot Nothing Then
                If d一日._部屋予約情報 IsNot Nothing Then
                    If fc.ToInt(d一日._p加減算_老〇_重度療養管理加算) = 2 Then
                        d一日._p重度療養管理加算の摘要 = d一日._部屋予約情報.入所者の状態
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    '''重度療養管理加算の摘要は、該当サービスの入居取設定　過去履歴からセットしてもいいが一旦、一番最初の9条へ入力する備考欄の利用
    ''' </summary>
    ''' <param name="i予定または実績"></param>
    ''' <param name="io提供票月間DB_リスト"></param>
    Public Sub s_Set重度療養管理加算の摘要_提供票月間データ(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票月間DB_リスト As List(Of cV4_提供票_月間DB_データ))
        ' Each row's remark is reset, then set from the first day on which a kind-22 row has both
        ' a base entry and the severe-care add-on. The per-day remark may itself be empty.
        Dim w摘要 As String
        For Each d提供票月間データ As cV4_提供票_月間DB_データ In io提供票月間DB_リスト
            d提供票月間データ.set__対象_短期系_重度療養管理加算の摘要(i予定または実績, "") ''初期化するよ
            For i日付 As Integer = 1 To 31
                If 22 = d提供票月間データ.intサービス種類 AndAlso 0 < d提供票月間データ.Get日付(i予定または実績, i日付) Then
                    If 0 < d提供票月間データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール22_短期老健.Code重度療養管理加算) Then

                        w摘要 = Me(i日付)._p重度療養管理加算の摘要


                        d提供票月間データ.set__対象_短期系_重度療養管理加算の摘要(i予定または実績, w摘要)
                        Exit For
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns the first non-empty stored remark among kind-22 rows with the add-on on some day.
    ''' Returns "" when none is found.
    ''' </summary>
    Public Function f_Get重度療養管理加算の摘要_提供票月間データ(ByVal i予定または実績 As en.プランまたは実績, ByVal i提供票月間DB_リスト As List(Of cV4_提供票_月間DB_データ)) As String
        Dim i摘要 As String = ""
        For Each i提供票データ As cV4_提供票_月間DB_データ In i提供票月間DB_リスト
            For i日付 As Integer = 1 To 31
                If 22 = i提供票データ.intサービス種類 AndAlso 0 < i提供票データ.Get日付(i予定または実績, i日付) Then
                    If 0 < i提供票データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール22_短期老健.Code重度療養管理加算) Then
                        i摘要 = i提供票データ.get__対象_短期系_重度療養管理加算の摘要(i予定または実績)
                        If "" <> i摘要 Then Return i摘要
                    End If
                End If
            Next
        Next
        Return i摘要
    End Function

    ''' <summary>
    ''' 指定Key_処理年度、対象月の入所者の状態をセット
    ''' </summary>
    Private Sub s_Set医療連携強化加算の摘要_入所者の状態()
        ' Copies the resident state on each day whose room reservation exists and whose
        ' medical-coordination flag is set.
        Dim d一日 As c利用者_一日単位の情報
        For i日付 As Integer = 1 To 31
            d一日 = Me(i日付)
            If d一日 IsNot Nothing Then
                If d一日._部屋予約情報 IsNot Nothing Then
                    If d一日._p加減算_生活〇_医療連携強化加算 Then
                        d一日._p医療連携強化加算の摘要 = d一日._部屋予約情報.入所者の状態
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    '''医療連携強化加算の摘要は、該当サービスの入居取設定　過去履歴からセットしてもいいが一旦、一番最初の9条へ入力する備考欄の利用
    ''' </summary>
    ''' <param name="i予定または実績"></param>
    ''' <param name="io提供票月間DB_リスト"></param>
    Public Sub s_Set医療連携強化加算の摘要_提供票月間データ(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票月間DB_リスト As List(Of cV4_提供票_月間DB_データ))
        ' Each row's remark is reset, then set from the first day on which a kind-21 row has both
        ' a base entry and the medical-coordination add-on.
        Dim w摘要 As String
        For Each d提供票月間データ As cV4_提供票_月間DB_データ In io提供票月間DB_リスト
            d提供票月間データ.set__対象_短期21_医療連携強化加算の摘要(i予定または実績, "") ''初期化するよ
            For i日付 As Integer = 1 To 31
                If 21 = d提供票月間データ.intサービス種類 AndAlso 0 < d提供票月間データ.Get日付(i予定または実績, i日付) Then
                    If 0 < d提供票月間データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール21_短期生活.Code医療連携強化加算) Then

                        w摘要 = Me(i日付)._p医療連携強化加算の摘要


                        d提供票月間データ.set__対象_短期21_医療連携強化加算の摘要(i予定または実績, w摘要)
                        Exit For
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns the first non-empty stored remark among kind-21 rows with the add-on on some day.
    ''' Returns "" otherwise.
    ''' </summary>
    Public Function f_Get医療連携強化加算の摘要_提供票月間データ(ByVal i予定または実績 As en.プランまたは実績, ByVal i提供票月間DB_リスト As List(Of cV4_提供票_月間DB_データ)) As String
        Dim i摘要 As String = ""
        For Each i提供票データ As cV4_提供票_月間DB_データ In i提供票月間DB_リスト
            For i日付 As Integer = 1 To 31
                If 21 = i提供票データ.intサービス種類 AndAlso 0 < i提供票データ.Get日付(i予定または実績, i日付) Then
                    If 0 < i提供票データ.Get日付(i予定または実績, i日付, cV4_月間スケジュール21_短期生活.Code医療連携強化加算) Then
                        i摘要 = i提供票データ.get__対象_短期21_医療連携強化加算の摘要(i予定または実績)
                        If "" <> i摘要 Then Return i摘要
                    End If
                End If
            Next
        Next
        Return i摘要
    End Function

End Class
