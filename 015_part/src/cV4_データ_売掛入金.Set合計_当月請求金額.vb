' Keeps billing and payment records keyed by user and target month, with shared routines that
' load, order, recalculate and save lists of them. Loading reads every table row, turns null
' amounts into zero, sorts by month and user, then recalculates and saves in one pass.
' Recalculation walks each user's records in list order, giving each record the previous one's
' cumulative unpaid total and carry-forward. Each Set step raises Is更新あり only when a stored value
' changes, and that flag decides what gets written. Saving passes the list to dbUpdateProc through
' the shared dbUpdate用_更新データ_リスト under a locked update, then clears the flags. New records come
' from the user cache, and a bank-transfer reconciliation text file can be checked and applied to
' a list.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.fc

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

#Region "テーブル構造定義"

    ''' <summary>
    ''' Sets the billed total to the common billed part plus the total carried in from last month.
    ''' The field is written, and the record flagged, only when the sum differs from the stored
    ''' value, so an unchanged record is not saved again.
    ''' </summary>
    Public Sub Set合計_当月請求金額()
        Dim sv As Integer
        Dim wk As Integer

        sv = 合計_当月請求金額
        wk = _p当月請求金額_共通部分
        wk = wk + 合計_前月繰越し分
        If sv <> wk Then
            合計_当月請求金額 = wk
            Is更新あり = True
        End If
    End Sub

    Public Sub Set支払い方法_次月繰越し分()
        Dim sv As Integer, wk As Integer

        wk = 0
        sv = 0
        ' Only the carry-forward field for the record's own payment method is copied here, and any
        ' method not listed falls into the "other" bucket. The record is flagged only if that copy
        ' changed the stored value.
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                sv = 自動引落し_次月繰越し分
                wk = _p自動引落し_次月繰越し分
                自動引落し_次月繰越し分 = wk
            Case en支払い方法.指定口座振込
                sv = 口座振込み_次月繰越し分
                wk = _p口座振込み_次月繰越し分
                口座振込み_次月繰越し分 = wk
            Case en支払い方法.現金集金
                sv = 現金集金_次月繰越し分
                wk = _p現金集金_次月繰越し分
                現金集金_次月繰越し分 = wk
            Case Else
                sv = その他_次月繰越し分
                wk = _pその他_次月繰越し分
                その他_次月繰越し分 = wk
        End Select
        If sv <> wk Then
            Is更新あり = True
        End If
        sv = 合計_次月繰越し分
        ' The total carry-forward adds all four per-method values, not just the selected one, and
        ' it is compared and flagged separately from the per-method field.
        wk = _p自動引落し_次月繰越し分 + _p口座振込み_次月繰越し分 + _p現金集金_次月繰越し分 + _pその他_次月繰越し分
        If sv <> wk Then
            合計_次月繰越し分 = wk
            Is更新あり = True
        End If
    End Sub

    Public ReadOnly Property _p顧客番号 As String
        Get
            Dim info As cCashRiyosya
            ' The customer number is fetched from the user cache once and kept in m顧客番号; an empty
            ' result is fetched again on the next read.
            If "" = m顧客番号 Then
                info = mCashManager.Get利用者情報(FK_利用者)
                m顧客番号 = info.KokyakuNo
            End If
            ' Appends 20 spaces and then cuts to 20 half-width characters, so the result is always
            ' padded or truncated to a fixed width of 20.
            Return fc.s文字関係.Mid_半角文字数指定(m顧客番号 & fc.s文字関係.RepeatString(20, " "), 20, False)
        End Get
    End Property
    Public Property Is更新あり As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(value As Boolean)
            mIs更新あり = value
        End Set
    End Property
    Public Property Is新規作成 As Boolean
        Get
            Return mIs新規作成
        End Get
        Set(value As Boolean)
            mIs新規作成 = value
            ' Setting this to True also forces Is更新あり to True, so a new record is always saved;
            ' setting it to False leaves Is更新あり unchanged.
            If value Then Is更新あり = True
        End Set
    End Property
    ''' <summary>
    ''' Holds the billed amount as it was right after loading (set in Load1レコード), so it can be
    ''' compared with the amount after recalculation.
    ''' </summary>
    Public Property 読込み直後の請求金額 As Integer

#End Region

    '仮データ（表示用）
    Public Sub New()
        状態 = CInt(en状態.利用者請求書から作成済み) & "." & en状態.利用者請求書から作成済み.ToString
    End Sub


#Region "インタフェース用のアクセスプロパティー"
    ''' <summary>
    ''' The public field list is built once by reflecting over a fresh instance and then cached. The
    ''' UBound test expects mPublicFields to start as an empty array, not Nothing.
    ''' </summary>
    Public Shared ReadOnly Property _MyPublicFieldList As Reflection.FieldInfo()
        Get
            If UBound(mPublicFields) < 0 Then
                mPublicFields = (New cV4_データ_売掛入金).GetType().GetFields()
            End If
            Return mPublicFields
        End Get
    End Property

#End Region

    Public Sub Clone(iOrgデータ As cV4_データ_売掛入金)
        Dim iFieldInf As System.Reflection.FieldInfo

        ' Copies every public field by reflection; the lines after this copy the values that are
        ' not public fields and so are missed by this loop.
        For Each iFieldInf In cV4_データ_売掛入金._MyPublicFieldList
            iFieldInf.SetValue(Me, iFieldInf.GetValue(iOrgデータ))
        Next
        更新キー = iOrgデータ.更新キー
        Me.最終更新日 = iOrgデータ.最終更新日
        読込み直後の請求金額 = iOrgデータ.読込み直後の請求金額
        _p前月時点_未収分累計 = iOrgデータ._p前月時点_未収分累計
        m顧客番号 = iOrgデータ.m顧客番号
        m保険者番号 = iOrgデータ.m保険者番号
        m被保険者番号 = iOrgデータ.m被保険者番号

        ' Is更新あり is copied before Is新規作成 because the Is新規作成 setter can turn Is更新あり on: when the
        ' source is new, the copy ends up flagged for update.
        Is更新あり = iOrgデータ.Is更新あり
        Is新規作成 = iOrgデータ.Is新規作成
    End Sub


    Public Shared Sub Load1レコード(item As cV4_データ_売掛入金, adoObj As cAdo)
        ' Fills the public fields from the current row. The note text is then decoded, and the
        ' billed amount is saved as the post-load snapshot.
        adoObj.Load_1レコード(item, _MyPublicFieldList)
        item.備考 = fc.s文字関係.DecodeChar(item.備考, True)
        item.読込み直後の請求金額 = item._p当月_請求金額
    End Sub

    Public Shared Function Load全データ読込みと再計算による更新あり(Optional adoObj As cAdo = Nothing) _
        As List(Of cV4_データ_売掛入金)

        ' Uses the shared sequential connection when the caller passes none.
        If adoObj Is Nothing Then adoObj = AdoObj_Seq
        Dim itemリスト As New List(Of cV4_データ_売掛入金)
        For Each cAdoObj As cAdo In New SelectAll(_TBL名, "", "", adoObj)
            Dim item As New cV4_データ_売掛入金
            Load1レコード(item, cAdoObj)

            With item
                .最終更新日 = cAdoObj.GetDate("レコード更新情報")
                ' Null amounts from the database become 0 here so the later arithmetic in the
                ' recalculation works on numbers.
                .当月請求金額_保険内 = mAdo.Null2Int(.当月請求金額_保険内)
                .当月請求金額_保険外 = mAdo.Null2Int(.当月請求金額_保険外)
                .当月調整金額1 = mAdo.Null2Int(.当月調整金額1)
                Dim auto回収済み金額 As Integer = mAdo.Null2Int(.自動引落し_回収済み金額)
                ' For an automatic-debit record whose transfer is marked done but has no collected
                ' amount, the collected amount is taken to equal the month's automatic-debit bill.
                If ._p支払い方法 = en支払い方法.口座自動引落 _
                    AndAlso ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み _
                    AndAlso 0 = auto回収済み金額 Then
                    .自動引落し_回収済み金額 = ._p自動引落し_当月請求金額
                End If
            End With
            itemリスト.Add(item)
        Next
        ' The recalculation needs each user's records in month order, so the list is sorted by
        ' month and user before it is saved.
        itemリスト = Sort(itemリスト)
        ' The empty user key makes the save recalculate every user in the list.
        Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(itemリスト, "")
        Return itemリスト
    End Function

    ''' <summary>ソート順は「契約年月ー名前（かな）」</summary>
    Public Shared Function s_Sort売掛入金データ(i売掛入金データ_リスト As List(Of cV4_データ_売掛入金)) As List(Of cV4_データ_売掛入金)
        Dim iリスト As New List(Of cV4_データ_売掛入金)
        Dim iリスト_temp As New List(Of cソート用_売掛入金データ_利用者キャッシュを継承)

        For Each item As cV4_データ_売掛入金 In i売掛入金データ_リスト
            Dim item_temp As New cソート用_売掛入金データ_利用者キャッシュを継承
            With item_temp
                Dim r As cCashRiyosya = mCashManager.Get利用者情報(item.FK_利用者)
                ' The key is the target month padded to six digits, an underscore, then the
                ' adjusted kana surname, so the month comes before the name in the key; for
                ' example, 12345 becomes "012345_" followed by the name.
                .KanaSei = Format(item.対象年月, "000000") & "_" & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(r.KanaSei)
                .KanaMei = r.KanaMei
                .売掛入金データ = item
            End With
            iリスト_temp.Add(item_temp)
        Next
        iリスト_temp.Sort(New cCashComparer(Of cソート用_売掛入金データ_利用者キャッシュを継承)(en.ソート順.昇順))
        For Each item_temp As cソート用_売掛入金データ_利用者キャッシュを継承 In iリスト_temp
            iリスト.Add(item_temp.売掛入金データ)
        Next
        Return iリスト
    End Function
    Public Shared Function Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(iリスト As List(Of cV4_データ_売掛入金), i指定_利用者 As String) As Boolean

        ' The recalculation result counts as a change even when no item flag is found by the loop
        ' below.
        Dim updateあり As Boolean = Calc利用者指定_前月_次月繰越分と保留分(iリスト, i指定_利用者, Nothing)

        For Each item As cV4_データ_売掛入金 In iリスト
            If item.Is更新あり Then
                updateあり = True
                Exit For
            End If
        Next

        If updateあり Then
            ' The locked-update callback receives only the connection, so the list is handed over
            ' through this shared field and cleared again afterwards.
            dbUpdate用_更新データ_リスト = iリスト
            With fc.AdoObj_Upd
                ' Flags are cleared only when the locked update reports success; after a failure
                ' the items stay flagged and will be written on the next save.
                If .LockありのDB更新(AddressOf dbUpdateProc) Then
                    For Each item As cV4_データ_売掛入金 In iリスト
                        With item
                            If .Is更新あり Then
                                .Is更新あり = False
                                .Is新規作成 = False
                            End If
                        End With
                    Next
                End If
            End With
            dbUpdate用_更新データ_リスト = Nothing
        End If
        ' Returns True in every case, whether or not anything was written.
        Return True
    End Function

    Private Shared Function dbUpdateProc(adoObj As cAdo) As Boolean
        Dim sqlStr As New cSqlString
        Dim counter As Integer = 0
        Dim itemリスト_append As New List(Of cV4_データ_売掛入金)
        For Each item As cV4_データ_売掛入金 In dbUpdate用_更新データ_リスト
            If item.Is更新あり Then
                counter = counter + 1
                ' Debug log line: a two-digit counter, the user's name, the target month in the
                ' Japanese era, and whether the record is added or changed.
                Debug.Print("cV4_データ_売掛入金管理.データ保存()：" & Format(counter, "00") & "件目 " _
                            & item.氏名 & " さん " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(item.対象年月), False) _
                            & "分 " & CStr(IIf(item.Is新規作成, "を追加", "を変更")))
                ' Every flagged item's key is added, new items included, so existing rows can be
                ' selected by key below.
                sqlStr.Add(item.更新キー, "'", ",", "")
                If item.Is新規作成 Then
                    ' A new record with a zero total and an empty note is still stored if it has a
                    ' status; it is skipped only when the status is also empty.
                    If 0 <> item.合計_当月請求金額 _
                        OrElse "" <> item.備考 Then
                        '空行ではない
                    ElseIf "" = item.状態 Then
                        Continue For
                    End If
                    itemリスト_append.Add(item)
                End If
            End If
        Next
        If 0 < sqlStr.List.Length Then
            ' Selects only the rows whose keys were collected, and writes each one from the item
            ' with the matching key.
            For Each adoObj2 As cAdo In New SelectUpdate(_TBL名, sqlStr.Text("更新キー", False, False), adoObj)
                Dim 更新キー As String = adoObj2.GetString("更新キー")
                For Each item As cV4_データ_売掛入金 In dbUpdate用_更新データ_リスト
                    If item.更新キー = 更新キー Then
                        adoObj2.Save_1レコード(item, _MyPublicFieldList)
                        Exit For
                    End If
                Next
            Next
            ' Appending happens only inside this block, after the keyed rows have been updated.
            If 0 < itemリスト_append.Count Then
                For Each adoObj3 As cAdo In New SelectAppend(_TBL名, adoObj)
                    For Each item As cV4_データ_売掛入金 In itemリスト_append
                        adoObj3.Append()
                        ' Gives a record a GUID key if it reaches the table without one.
                        If "" = item.更新キー Then item.更新キー = Guid.NewGuid.ToString()
                        adoObj3.Save_1レコード(item, _MyPublicFieldList)
                    Next
                Next
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Expects the list in month order, and by user key within a month. For example, with entries
    ''' (month M, user "B") and (month M+1, user "A"), adding (M, "C") passes index 0 because "C" is
    ''' not below "B", then stops at index 1 because M is below M+1, and inserts there. An entry for
    ''' the same month and user is returned instead of being added.
    ''' </summary>
    Public Shared Function Insertデータが存在しないときだけ( _
        iリスト As List(Of cV4_データ_売掛入金), _
        i売掛入金データ As cV4_データ_売掛入金) _
        As cV4_データ_売掛入金

        Dim insertポジション As Integer = -1
        For ix As Integer = 0 To iリスト.Count - 1
            With iリスト(ix)
                If .対象年月 = i売掛入金データ.対象年月 Then
                    If .FK_利用者 = i売掛入金データ.FK_利用者 Then
                        Return iリスト(ix)
                    ElseIf i売掛入金データ.FK_利用者 < .FK_利用者 Then
                        insertポジション = ix
                        Exit For
                    End If
                End If
                If i売掛入金データ.対象年月 < .対象年月 Then
                    insertポジション = ix
                    Exit For
                End If
            End With
        Next
        If insertポジション < 0 Then
            iリスト.Add(i売掛入金データ)
        Else
            iリスト.Insert(insertポジション, i売掛入金データ)
        End If
        Return i売掛入金データ
    End Function


    ''' <summary>
    ''' Matches on user and month. A match is replaced only when is強制で入れ替える is set; otherwise the
    ''' new item is dropped. Items without a match are appended at the end, which does not keep the
    ''' list sorted.
    ''' </summary>
    Public Shared Sub Add(iリスト As List(Of cV4_データ_売掛入金),
                          i売掛入金データ As cV4_データ_売掛入金,
                          Optional is強制で入れ替える As Boolean = False)
        Dim iクラス As cV4_データ_売掛入金
        For Each iクラス In iリスト
            With iクラス
                If .FK_利用者 = i売掛入金データ.FK_利用者 Then
                    If .対象年月 = i売掛入金データ.対象年月 Then
                        If is強制で入れ替える Then
                            .Clone(i売掛入金データ)
                            ' Clone already copies both flags; this forces Is更新あり on even when the
                            ' source was not flagged, so the replaced entry is always saved.
                            .Is新規作成 = i売掛入金データ.Is新規作成
                            .Is更新あり = True
                        End If
                        Exit Sub
                    End If
                End If
            End With
        Next
        iリスト.Add(i売掛入金データ)
    End Sub

    Public Shared Function Sort(iリスト As List(Of cV4_データ_売掛入金)) As List(Of cV4_データ_売掛入金)
        Dim ソート用配列 As New List(Of String)
        Dim データ配列 As cV4_データ_売掛入金()
        Dim キー配列 As String()
        For Each item As cV4_データ_売掛入金 In iリスト
            With item
                ソート用配列.Add(.対象年月 & "_" & .FK_利用者)
            End With
        Next
        データ配列 = iリスト.ToArray
        キー配列 = ソート用配列.ToArray
        ' Sorts the items by the parallel string keys "month_userkey". Six-digit month values
        ' compare as text in numeric order, and the user key decides ties within a month.
        Array.Sort(キー配列, データ配列)
        Return New List(Of cV4_データ_売掛入金)(データ配列)
    End Function

    ''' <summary>
    ''' Expects each user's records in ascending month order. It returns the last one before the
    ''' given month and stops at the first with an equal or later month; for months 1, 2 and 3,
    ''' asking for 3 gives the month-2 record, and asking for 1 gives Nothing.
    ''' </summary>
    Public Shared Function Find直近の売掛入金データ(iリスト As List(Of cV4_データ_売掛入金),
                                                iFK_利用者 As String,
                                                i対象年月YYYYMM_Int As Integer) _
                                            As cV4_データ_売掛入金
        Dim found As cV4_データ_売掛入金 = Nothing
        For Each i売掛入金データ As cV4_データ_売掛入金 In iリスト
            With i売掛入金データ
                If .FK_利用者 <> iFK_利用者 Then Continue For
                If i対象年月YYYYMM_Int <= .対象年月 Then Exit For
                found = i売掛入金データ
            End With
        Next
        Return found
    End Function
    Public Shared Function Get利用者指定_売掛入金データ_リスト(iリスト As List(Of cV4_データ_売掛入金),
                                                iFK_利用者 As String) _
                                            As List(Of cV4_データ_売掛入金)
        Dim 売掛入金データ_リスト As New List(Of cV4_データ_売掛入金)
        For Each i売掛入金データ As cV4_データ_売掛入金 In iリスト
            With i売掛入金データ
                If .FK_利用者 <> iFK_利用者 Then Continue For
                売掛入金データ_リスト.Add(i売掛入金データ)
            End With
        Next
        Return 売掛入金データ_リスト
    End Function
    Public Shared Function Get対象年月分指定_リスト(iリスト As List(Of cV4_データ_売掛入金),
                                                i対象年月YYYYMM_Int As Integer) _
                                            As List(Of cV4_データ_売掛入金)
        Dim 売掛入金データ_リスト As New List(Of cV4_データ_売掛入金)
        For Each i売掛入金データ As cV4_データ_売掛入金 In iリスト
            With i売掛入金データ
                If .対象年月 <> i対象年月YYYYMM_Int Then Continue For
                売掛入金データ_リスト.Add(i売掛入金データ)
            End With
        Next
        Return 売掛入金データ_リスト
    End Function

    Public Shared Function Calc利用者指定_前月_次月繰越分と保留分(
                    iリスト As List(Of cV4_データ_売掛入金),
                    iFK_利用者 As String,
                    Optional i前月_売掛入金データ As cV4_データ_売掛入金 = Nothing) As Boolean

        Dim SqlStr As New cSqlString
        ' With a user key given, only that user is recalculated; with an empty key, the user key
        ' of every list item is added.
        If "" <> iFK_利用者 Then
            SqlStr.Add(iFK_利用者, "", ",", "")
        Else
            For Each item As cV4_データ_売掛入金 In iリスト
                SqlStr.Add(item.FK_利用者, True, "", ",", "")
            Next
        End If
        Dim updateあり As Boolean = False

        For Each key_FK_利用者 As String In SqlStr.List
            Dim 指定_対象年月リスト As List(Of cV4_データ_売掛入金)
            指定_対象年月リスト = Get利用者指定_売掛入金データ_リスト(iリスト, key_FK_利用者)

            Dim 前月_売掛入金データ As cV4_データ_売掛入金 = Nothing
            ' The caller's previous-month record is used only for the single requested user. In a
            ' whole-list run, each user's first record starts from zero carry-forward.
            If "" <> iFK_利用者 AndAlso key_FK_利用者 = iFK_利用者 Then
                前月_売掛入金データ = i前月_売掛入金データ
            End If
            ' Each record after the first is chained to the one before it in the list, so the list
            ' must already be in month order for each user.
            For index As Integer = 0 To 指定_対象年月リスト.Count - 1
                With 指定_対象年月リスト(index)
                    If 0 < index Then
                        前月_売掛入金データ = 指定_対象年月リスト(index - 1)
                    End If
                    If .Calc金額計算(前月_売掛入金データ) Then
                        updateあり = True
                    End If
                End With
            Next
        Next
        Return updateあり
    End Function

    ''' <summary>
    ''' Takes the cumulative unpaid total and the payment-method carry-forward from the previous
    ''' record, or zero when there is none. It then runs the Set steps in the order they appear
    ''' below.
    ''' </summary>
    Public Function Calc金額計算(Optional i前月_未収分データ As cV4_データ_売掛入金 = Nothing) As Boolean

        With Me
            If i前月_未収分データ Is Nothing Then
                ._p支払い方法_前月繰越分 = 0
                ._p前月時点_未収分累計 = 0
            Else
                ._p前月時点_未収分累計 = i前月_未収分データ.当月時点_未収分累計
                ._p支払い方法_前月繰越分 = i前月_未収分データ._p支払い方法_次月繰越分
            End If

            .Set合計_当月請求金額()

            .Set合計_回収済み金額()

            .Set合計_当月のみ未回収分()

            .Set当月時点_未収分累計()

            .Set支払い方法_次月繰越し分()
        End With
        ' Returns the record's flag, which also stays True from any earlier unsaved change, not
        ' only from this recalculation.
        Return Is更新あり
    End Function

#Region "新規作成処理"

    Private Shared Sub create売掛入金データ_基本部分(ByRef o売掛入金データ As cV4_データ_売掛入金,
                                                cr As cCashRiyosya,
                                                i対象年月YYYYMM_Int As Integer,
                                                Optional i保険者番号 As String = "",
                                                Optional i被保険者番号 As String = "")

        ' Insurance details are looked up as of the last day of the target month.
        Dim hk As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int), False, "")
        Dim ym As Integer
        Dim wk支払い方法 As String
        With o売掛入金データ
            If "" = .更新キー Then .更新キー = Guid.NewGuid.ToString()
            .FK_利用者 = cr.PK_Key
            .氏名 = cr.simei

            ' Insurance numbers passed in by the caller take priority; an empty insurer number
            ' falls back to the cached insurance details.
            If "" <> i保険者番号 Then
                ._p保険者番号 = i保険者番号
                ._p被保険者番号 = i被保険者番号
            Else
                ._p保険者番号 = hk.HokensyaNo
                ._p被保険者番号 = hk.HihoNo
            End If
            .対象年月 = i対象年月YYYYMM_Int
            .請求データ作成_年月日 = d日付関係.当日(False)
            .振替日 = mCashManager.mJisyaJoho.振替日

            wk支払い方法 = cr.支払方法
            ym = d日付関係.西暦YM_Int(d日付関係.当日(False))
            If cr.支払方法 = cデータ_利用者_基本.支払い方法_自動引落し() Then
                ' The debit period is checked against the current month, not the target month; an
                ' empty end date means the period has no end. Outside the period the payment
                ' method is left empty.
                If d日付関係.西暦YM_Int(cr.口座振替_開始日) <= ym AndAlso
                    (mAdo.isNullDate(cr.口座振替_終了日) OrElse ym <= d日付関係.西暦YM_Int(cr.口座振替_終了日)) Then
                    ' 口座自動引落し期間中
                Else
                    wk支払い方法 = ""
                End If
            End If
            ' Any method containing "その他" is replaced with the user's own text for the other
            ' method.
            If 0 < InStr(wk支払い方法, "その他") Then
                wk支払い方法 = cr.支払方法_その他
            End If

            .支払い方法 = wk支払い方法
        End With
    End Sub
    Public Sub Set初期設定(cr As cCashRiyosya,
                            i保険者番号 As String,
                            i被保険者番号 As String,
                            i対象年月 As Integer,
                            i請求年月日 As Date,
                            Optional i振替日 As Integer = 0,
                            Optional i当月請求分_保険分金額 As Integer = 0,
                            Optional i当月請求分_保険外金額 As Integer = 0)

        With Me
            create売掛入金データ_基本部分(Me, cr, i対象年月, i保険者番号, i被保険者番号)

            .請求年月日 = i請求年月日
            .当月請求金額_保険内 = i当月請求分_保険分金額
            .当月請求金額_保険外 = i当月請求分_保険外金額

            Set支払い方法_当月請求金額()
            ' A record whose status is already 振替依頼情報消し込み済み keeps its transfer result; every other
            ' record is reset to 不明.
            If ._p状態 = en状態.振替依頼情報消し込み済み Then
            Else
                ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
            End If
        End With
    End Sub

    '繰越し分があるときに使う
    Public Shared Function Set前月からの繰越し分による翌月データ(i前月の売掛入金データ As cV4_データ_売掛入金) As cV4_データ_売掛入金
        Dim new売掛入金データ As New cV4_データ_売掛入金
        Dim cr As cCashRiyosya = mCashManager.Get利用者情報(i前月の売掛入金データ.FK_利用者)
        ' The next month is found by turning the YYYYMM value into the first day of that month,
        ' adding one month, moving to its last day, and converting back to YYYYMM.
        Dim 翌月 As DateTime = d日付関係.月末(d日付関係.翌月または前月(d日付関係.西暦YM_Int2Date月初(i前月の売掛入金データ.対象年月), 1))
        create売掛入金データ_基本部分(new売掛入金データ, cr, d日付関係.西暦YM_Int(翌月))

        With new売掛入金データ
            ' The new record is recalculated against the previous month, so it opens with that
            ' month's carry-forward and cumulative unpaid total.
            .Calc金額計算(i前月の売掛入金データ)
            .Set合計_当月請求金額()

            ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
            ' A record that opens with a nonzero bill is marked as not yet collected.
            If 0 <> ._p当月_請求金額 Then
                ._p支払い方法_未回収フラグ = True
            End If

            ' Marking the record as new also marks it for update, so a later save will append it.
            .Is新規作成 = True
            .Is更新あり = True
        End With
        Return new売掛入金データ
    End Function
#End Region

    Public Shared Function Read口座振替消し込み用テキストデータ(
                                                    対象月_Int As Integer,
                                                    io売掛入金データリスト As List(Of cV4_データ_売掛入金),
                                                    fullPath As String,
                                                    ByRef o口座振替消込み_結果リスト As List(Of cV4_データ_売掛入金),
                                                    ByRef oAlertCancel As Boolean
                                                    ) As Boolean

        ' Results are collected in this shared list while processing runs, and handed back through
        ' o口座振替消込み_結果リスト.
        m口座振替消込み_売掛入金データリスト = New List(Of cV4_データ_売掛入金)
        ' Read in Shift-JIS, the encoding the request file is written in.
        Dim readAllText As String = My.Computer.FileSystem.ReadAllText(fullPath, System.Text.Encoding.GetEncoding("shift_jis"))
        Dim arrayStr As String() = Split(readAllText, vbCrLf)
        ' Pads the array to at least four entries so the header, trailer and end indexes below
        ' always exist. For a file "H, D, T, E" ending in CRLF, the split gives five entries; T is
        ' at UBound-2 and E at UBound-1.
        ReDim Preserve arrayStr(Math.Max(3, UBound(arrayStr)))

        Dim ヘッダー部 As String = arrayStr(0)
        Dim 境目を含めトレーラ部運用単位として As String = ""
        Dim エンド部 As String
        Dim b As Boolean = False

        Dim 関連工程情報 As c集金代行業者_0基本
        関連工程情報 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 対象月_Int, Nothing, False)
        ' The handler is chosen by the collection agency in the company settings; an agency it
        ' does not know stops the import.
        If 関連工程情報 Is Nothing Then
            MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。")
            Return False
        End If
        With 関連工程情報
            境目を含めトレーラ部運用単位として = arrayStr(UBound(arrayStr) - 2)
            エンド部 = arrayStr(UBound(arrayStr) - 1)
            .Is消込みTextの処理中 = True
            .AlertCancel = False
            ' The header is checked first, then the end record, then the trailer; detail lines are
            ' applied only when all three checks pass.
            b = .f_Invoke消込み用Text_項目チェック_1ヘッダ部(ヘッダー部)
            If b Then
                b = .f_Invoke消込み用Text_項目チェック_9エンド部(エンド部)
                If b Then
                    b = .f_Invoke消込み用Text_項目チェック_8トレーラ部(境目を含めトレーラ部運用単位として, Nothing)
                    If b Then

                        Dim list As New List(Of String)(arrayStr)
                        ' Drops the header line before the per-user processing.
                        list.RemoveAt(0)
                        b = set利用者ごとの消込み用テキストによる消込み(list, 関連工程情報, io売掛入金データリスト)
                        o口座振替消込み_結果リスト = m口座振替消込み_売掛入金データリスト
                    End If
                End If
            End If
            ' The alert-cancel state is returned even when a check failed.
            oAlertCancel = .AlertCancel
        End With
        Return b
    End Function


End Class
