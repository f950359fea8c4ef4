' Keeps cached records in a string-keyed dictionary of cCashData that is created on first use, so
' every public member works on an empty cache rather than Nothing. Entries are added or replaced
' through Add, and read back by exact key, by Like wildcard over upper-cased keys, or as whole
' lists. Both Sort functions share one filter: residence-use records and paid-service masters pass
' only when their service type fits the given condition, and each function then orders what is
' left in its own way.
Option Strict On
Imports FCLib

Public Class cCashList

    ''' <summary>
    ''' Created lazily by createDic; each entry is stored under its own Key, which Del and the
    ''' wildcard searches rely on.
    ''' </summary>
    Private mDicList As Dictionary(Of String, cCashData) = Nothing


    Private Sub createDic()
        ' Runs at the top of each public member, so calls after the first leave existing entries
        ' untouched.
        If mDicList Is Nothing = False Then Exit Sub
        mDicList = New Dictionary(Of String, cCashData)
    End Sub
    Public Sub Clear()
        createDic()
        mDicList.Clear()
    End Sub


    Public ReadOnly Property Count() As Integer
        Get
            createDic()
            Return mDicList.Count
        End Get
    End Property

    ''' <summary>
    ''' オブジェクトの追加
    ''' </summary>
    ''' <param name="iData">追加したいオブジェクト</param>
    ''' <param name="is置き換え">2012.12.05 追加 キーが既に存在する場合に置き換えを行なうか</param>
    Public Sub Add(ByVal iData As cCashData, Optional ByVal is置き換え As Boolean = True)
        createDic()

        Dim mndata As cCashData = Nothing
        ' When the key exists and is置き換え is False, the stored entry is kept and iData is dropped.
        If mDicList.TryGetValue(iData.Key, mndata) = False Then
            ' なかった追加
            mDicList.Add(iData.Key, iData)
        Else
            If is置き換え Then
                ' あったら置き換え
                mDicList(iData.Key) = iData
            Else
                ' 2重？？
                If fc._IsDebug() Then fc._Assert(True, "2重登録？")
            End If
        End If

    End Sub

    Public Sub Del(ByVal iKey As String)
        createDic()
        Dim mc As cCashData = Nothing
        For Each mk As KeyValuePair(Of String, cCashData) In mDicList
            mc = mk.Value
            ' Matches on the stored value's Key and then removes under iKey, which is the same
            ' dictionary key because Add files each value under its Key.
            If iKey = mc.Key Then
                mDicList.Remove(iKey)
                ' Leaving right after Remove stops the enumeration from continuing over a
                ' dictionary that has just changed.
                Exit For
            End If
        Next
    End Sub

    Function IsExist(ByVal iKeyのワイルドカード As String) As Boolean
        createDic()
        For Each mk2 As KeyValuePair(Of String, cCashData) In mDicList
            ' Only the key is upper-cased, not the pattern, so a pattern written with lowercase
            ' letters may fail to match.
            If UCase(mk2.Key) Like iKeyのワイルドカード Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' 指定した利用者コードで始まるコードを全て抽出する（年月で）
    ''' </summary>
    Public Function f_DoFK_利用者と年月でデータを抽出する(iFK_利用者 As String, i年月YYYYMM_Int As Integer) As List(Of cデータ_基本)

        Dim mKey As String
        Dim mDate As DateTime = fc.d日付関係.西暦YM_Int2Date月初(i年月YYYYMM_Int)

        ' If the date helpers give year 2023 and month 5 for 202305, user code A001 yields the
        ' pattern A001_2023-05-*, with the month padded to two digits by D2; the user code is not
        ' upper-cased, and any Like special characters in it act as wildcards.
        mKey = String.Format("{0}_{1}-{2:D2}-*", iFK_利用者, fc.d日付関係.西暦Y_Int(mDate), fc.d日付関係.西暦M_Int(mDate))
        Return GetCashデータ_リスト(mKey)

    End Function

    ''' <summary>
    ''' cCashData でなく 実際のデータリストを返す
    ''' </summary>
    Public Function GetCashデータ_リスト(ByVal iKeyのワイルドカード As String) As List(Of cデータ_基本)
        createDic()
        Dim l As New List(Of cデータ_基本)

        ' Results follow dictionary enumeration order and hold the inner mData rather than the
        ' cCashData wrappers; no match gives an empty list.
        For Each mk As KeyValuePair(Of String, cCashData) In mDicList
            If UCase(mk.Key) Like iKeyのワイルドカード Then
                l.Add(mk.Value.mData)
            End If
        Next

        Return l
    End Function

    Public Function Find(ByVal iKey As String) As cCashData
        createDic()
        Dim mndata As cCashData = Nothing
        ' Exact, case-sensitive lookup, unlike the wildcard searches that upper-case keys.
        If mDicList.TryGetValue(iKey, mndata) = True Then
            Return mndata
        End If
        Return Nothing
    End Function

    Public Function Get最新更新日() As Date
        createDic()

        ' Nothing here is DateTime.MinValue, so an empty cache returns MinValue.
        Dim md最新 As DateTime = Nothing
        Dim d As cデータ_基本

        For Each mk As KeyValuePair(Of String, cCashData) In mDicList
            d = mk.Value.mData
            If md最新 < d.最終更新日 Then md最新 = d.最終更新日

        Next

        Return md最新

    End Function

    ''' <summary>
    ''' 「サービス種類による絞込み」対象かを返す
    ''' </summary>
    Private Shared Function isサービス種類による絞込みの対象(
            ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み,
            ByVal i対象_サービス種類 As String
        ) As Boolean

        ' 全てが対象 passes every service type, even ones in none of the groups below.
        If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象 Then Return True

        ' The first matching Case wins, so if fc.特養版_サービス種類 produced one of the earlier codes it
        ' would be handled by that earlier group; a Nothing type compares equal to "" here. For
        ' example, condition 無指定と入所 accepts "55" but rejects "21", and any code outside the three
        ' groups returns False.
        Select Case i対象_サービス種類

            Case "0", ""
                If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定のみ OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と入所 OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定とショートステイ Then
                    Return True
                End If

            Case "21", "22", "27", "28", "38", "2A"
                If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.ショートステイのみ OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定とショートステイ OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.入所とショートステイ Then
                    Return True
                End If

            Case "52", fc.特養版_サービス種類.ToString(), "55", "32", "33", "36"
                If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.入所のみ OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と入所 OrElse
                    iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.入所とショートステイ Then
                    Return True
                End If

        End Select

        Return False

    End Function

    Private Shared Function is居住マスターのサービス種類指定による絞込み(
        ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み,
        i居住マスター As cデータ_登録_有料サービス
    ) As Boolean
        ' Master records are judged by their own 対象_サービス種類.
        Return isサービス種類による絞込みの対象(iサービス種類による絞り込み条件, _
                                        i居住マスター.対象_サービス種類
                                        )
    End Function

    Private Shared Function is居住割当てデータのサービス種類指定による絞込み(
        ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み,
        i居住データ As cデータ_居住利用
    ) As Boolean
        ' Residence-use records are judged by _最新_マスター登録時のサービス種類 instead.
        Return isサービス種類による絞込みの対象(iサービス種類による絞り込み条件, _
                                        i居住データ._最新_マスター登録時のサービス種類
                                        )
    End Function


    ''' <summary>
    ''' サービス種類によるならor指定状態で書かれてるので注意
    ''' </summary>
    Public Function Sort_固有(ByVal i居住サービスの場合はサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み) As List(Of cCashData)

        createDic()
        Dim mld As New List(Of cCashData)

        For Each mk As KeyValuePair(Of String, cCashData) In mDicList
            ' Only these two data types are filtered; any other data type is always kept.
            If TypeOf mk.Value.mData Is cデータ_居住利用 Then
                'サービス種類による絞込みの確認
                If is居住割当てデータのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件,
                                            CType(mk.Value.mData, cデータ_居住利用)
                                            ) = False Then
                    Continue For
                End If

            ElseIf TypeOf mk.Value.mData Is cデータ_登録_有料サービス Then

                'サービス種類による絞込みの確認
                If is居住マスターのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件,
                                            CType(mk.Value.mData, cデータ_登録_有料サービス)
                                            ) = False Then
                    Continue For
                End If
            End If

            mld.Add(mk.Value)

        Next

        ' Entries are ordered by SortKey_固有, then by a fixed rank for six specific keys, then by
        ' original enumeration index. Keys outside the six rank 0, so with equal SortKey_固有 an
        ' entry keyed "ABC" comes before "501002" (rank 3), which comes before "200010" (rank 4).
        mld = mld.Select(Function(d, i) New With {.Index = i, .Item = d}) _
                     .OrderBy(Function(o) o.Item.SortKey_固有) _
                     .ThenBy(Function(o) If(o.Item.Key = "100010", 1, _
                                            If(o.Item.Key = "810200", 2, _
                                            If(o.Item.Key = "501002", 3, _
                                            If(o.Item.Key = "200010", 4, _
                                            If(o.Item.Key = "400003", 5, _
                                            If(o.Item.Key = "501003", 6, _
                                            0))))))) _
                     .ThenBy(Function(o) o.Index) _
                     .Select(Function(o) o.Item) _
                     .ToList()

        Return mld

    End Function
    ''' <summary>
    ''' サービス種類によるならor指定状態で書かれてるので注意
    ''' </summary>
    Public Function Sort_フリガナ(ByVal i居住サービスの場合はサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み) As List(Of cCashData)

        createDic()
        Dim mld As New List(Of cCashData)

        For Each mk As KeyValuePair(Of String, cCashData) In mDicList
            If TypeOf mk.Value.mData Is cデータ_居住利用 Then
                'サービス種類による絞込みの確認
                If is居住割当てデータのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件,
                                            CType(mk.Value.mData, cデータ_居住利用)
                                            ) = False Then
                    Continue For
                End If

            ElseIf TypeOf mk.Value.mData Is cデータ_登録_有料サービス Then

                'サービス種類による絞込みの確認
                If is居住マスターのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件,
                                            CType(mk.Value.mData, cデータ_登録_有料サービス)
                                            ) = False Then
                    Continue For
                End If
            End If

            mld.Add(mk.Value)
        Next

        ' List.Sort is not stable, so entries with equal SortKey_フリガナ may come out in any order,
        ' unlike Sort_固有, which breaks ties by index.
        mld.Sort(New cSort_フリガナ())

        Return mld

    End Function
    Private Class cSort_フリガナ
        Implements Collections.Generic.IComparer(Of cCashData)

        Function Compare(ByVal x As cCashData, ByVal y As cCashData) As Integer Implements Collections.Generic.IComparer(Of cCashData).Compare

            ' Nothing sorts before any entry, and two Nothings are equal.
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing = False AndAlso y Is Nothing Then Return 1
            If x Is Nothing AndAlso y Is Nothing = False Then Return -1

            If x.SortKey_フリガナ > y.SortKey_フリガナ Then
                Return 1

            ElseIf x.SortKey_フリガナ < y.SortKey_フリガナ Then
                Return -1

            Else
                Return 0

            End If

        End Function

    End Class

End Class
