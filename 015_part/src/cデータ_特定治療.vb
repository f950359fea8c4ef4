' Represents one 特定治療 record, whose category comes from a fixed menu, on top of the shared
' 特別療養費と特定治療 base class. It builds a descriptive text for a total or detail row, turns the menu
' into combo entries, and copies editable fields into backup properties. It leaves validation,
' one-line display and row lookup to handlers in other code. It merges rows during summarization,
' marks which of the first three 公費 entries covers the calculation day, and sorts rows by day and
' then category.
Option Explicit On

Public Class cデータ_特定治療
    Inherits cデータ_共通_特別療養費と特定治療

    Public 特定治療_番号 As Integer

    Public Sub New()
        MyBase.New()
        Me.ModifyList("特定治療_番号")
    End Sub

    ''' <summary>
    ''' Shadows hides the base property, so a call made through the base type gets the base table
    ''' name, not this one.
    ''' </summary>
    Public Shared Shadows ReadOnly Property _TBL名 As String
        Get
            Return "T_実績管理_特定治療"
        End Get
    End Property

    Public Overloads Function ToString() As String
        Dim R As String = ""
        Dim m利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)


        R &= m利用者.simei & "(" & Me.FK_利用者 & ")"

        If Me._pIs合計行 Then
            R &= "【合計行】"
        Else
            R &= "-明細行-"
        End If

        ' The codes are checked in order and the first match wins. "-1" marks a total across
        ' service types, and any other code is shown raw between question marks.
        If 特別療養費と特定治療.Get療養費_入所サービス種類コード() = Me._pサービス種類 Then
            R &= "●入所●"
        ElseIf 特別療養費と特定治療.Get療養費_短期サービス種類コード(False) = Me._pサービス種類 Then
            R &= "▲ｼｮｰﾄ▲"
        ElseIf 特別療養費と特定治療.Get療養費_予防短期サービス種類コード(False) = Me._pサービス種類 Then
            R &= "△予防△"
        ElseIf 特別療養費と特定治療.Get療養費_短期合計サービス種類コード() = Me._pサービス種類 Then
            R &= "◆2225◆"
        ElseIf "-1" = Me._pサービス種類 Then
            R &= "★合計★"
        Else
            R &= "？(" & Me._pサービス種類 & ")？"
        End If

        If Me._pIs合計行 Then
            ' Format "0000" zero-pads, so 123 becomes "0123". Values of more than four digits
            ' print in full.
            R &= Format(Me._p合計_保険分_単位数X回数, "0000") & " 点 給付率:" & Format(Me._p合計_保険給付率, "00") & "%"
            R &= " 費用総額:" & Format(Me._p合計_費用総額, "00000") & "円 保険分:" & Format(Me._p合計_保険分_請求額, "00000") & "円"
            R &= " 利用者負担分:" & Format(Me._p合計_利用者負担額, "00000") & "円"
            R &= " 公費1:" & Format(Me._p合計_公費1_請求額, "00000") & "円 本人1:" & Format(Me._p合計_公費1_本人負担額, "00000") & "円"
        Else
            R &= " " & FCLib.mAdo.Null2Int(Me.算定日) & "日"
            ' 特定治療_番号 must be from 0 to 5 here, because Find特定治療 indexes the menu array directly.
            R &= " " & Find特定治療(Me.特定治療_番号)
            R &= Format(Me._p明細_点数X回数, "0000") & " 点"
            R &= " 公費1:" & Format(Me._p明細_公費1_点数X回数, "0000") & " 点"
        End If

        Return R
    End Function

    Public Shared Function f_Make特定治療コンボ_リスト() As List(Of FCLib.cComboData)
        Dim R As New List(Of FCLib.cComboData)
        Dim o特定治療For As New cFor(Of String)(m特定治療List, cFor(Of String).en処理順.先頭から)
        Dim cd As FCLib.cComboData

        For Each tmpTeam As String In o特定治療For
            ' Each entry's value is o特定治療For._pInt処理中Index as text, and its display text is the
            ' menu string, so the blank first item is included.
            cd = New FCLib.cComboData("", CStr(o特定治療For._pInt処理中Index))
            cd._MyAddItem(tmpTeam, False, System.Drawing.Color.Black, 2)

            R.Add(cd)
        Next

        Return R
    End Function


#Region "特定治療メニューリスト化"
    ''' <summary>
    ''' Index 0 is an empty string, so number 0 shows as blank. Numbers 1 to 5 map to the named
    ''' categories.
    ''' </summary>
    Private Shared m特定治療List() As String = {"",
                                            "リハビリテーション",
                                            "処置",
                                            "手術",
                                            "麻酔",
                                            "放射線治療"}
#End Region

    ''' <summary>
    ''' There is no bounds check, so a number outside 0 to 5 raises IndexOutOfRangeException.
    ''' </summary>
    Public Shared Function Find特定治療(ByVal i番号 As Integer) As String
        Return m特定治療List(i番号)
    End Function



    Public Property _pバックアップ_特定治療_番号 As Integer
    Public Property _pバックアップ_算定日 As Integer
    Public Property _pバックアップ_単位数または点数 As Integer
    Public Property _pバックアップ_摘要 As String
    ''' <summary>
    ''' Copies the four editable fields into the backup properties.
    ''' </summary>
    Public Sub s_バックアップ_データ()
        With Me
            Me._pバックアップ_特定治療_番号 = .特定治療_番号
            Me._pバックアップ_算定日 = .算定日
            Me._pバックアップ_単位数または点数 = .単位数または点数
            Me._pバックアップ_摘要 = .摘要
        End With

    End Sub

    Public Overrides Function IsDataOK() As Boolean
        ' The result starts as True and is whatever p.IsDataOK holds after the shared evIsDataOK
        ' call returns.
        Dim p As Click各ボタンEventArgs = New Click各ボタンEventArgs
        p.IsDataOK = True
        p.共通のデータ_インスタンス = Me
        cデータ_共通_特別療養費と特定治療.evIsDataOK(Me, p)
        Return p.IsDataOK
    End Function

    Public Overloads Overrides Function f_Summary個別データ(ByVal iSummaryコマンド As enSummaryコマンド, Optional iマージ元データ As cデータ_共通_特別療養費と特定治療 = Nothing, Optional ByRef o新インスタンスでサマリ後のデータ As cデータ_共通_特別療養費と特定治療 = Nothing) As Boolean
        ' A fresh, empty instance. For 新規 it is returned as it is, without copying any data from
        ' Me.
        Dim o特定治療_clone As New cデータ_特定治療
        If iSummaryコマンド = enSummaryコマンド.新規 Then
            o新インスタンスでサマリ後のデータ = o特定治療_clone
            Return True
        Else
            Dim m分類はマージデータと同じです As Boolean
            Dim iマージデータ As cデータ_特定治療 = TryCast(iマージ元データ, cデータ_特定治療)
            ' The category counts as the same only when the merge data is a cデータ_特定治療 with an
            ' equal 特定治療_番号.
            If iマージデータ IsNot Nothing AndAlso Me.特定治療_番号 = iマージデータ.特定治療_番号 Then
                m分類はマージデータと同じです = True
            Else
                m分類はマージデータと同じです = False
            End If

            ' Rows with different service types take this empty branch and end at Return False.
            ' Otherwise a row merges when there is no merge data, when it is short-stay or
            ' preventive short-stay, or when its category matches. So for 入所 rows only the same
            ' category merges.
            If iマージデータ IsNot Nothing AndAlso Me._pサービス種類 <> iマージデータ._pサービス種類 Then
            ElseIf iマージデータ Is Nothing _
                OrElse 特別療養費と特定治療.Get療養費_短期サービス種類コード(True) = Me._pサービス種類 _
                OrElse 特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True) = Me._pサービス種類 _
                OrElse m分類はマージデータと同じです Then

                'ここに来たサービス種類は、予防サービスなし or 同一＝同区分での長短サービス同時算定、
                '        否＝異区分での長短サービス同時
                '        という事

                '◆特定治療
                'サービス種類不問な項目，分類は同じでないとサマリＮＧ

                o特定治療_clone = Me.Clone(Of cデータ_特定治療)()
                If 特別療養費と特定治療.Get療養費_短期サービス種類コード(True) = Me._pサービス種類 _
                OrElse 特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True) = Me._pサービス種類 Then 'サマリで作る137合計の為に必要
                    ' Only the 複写 path returns the clone, so a copied short-stay row starts with a
                    ' 30日超 count of 1.
                    o特定治療_clone._p30日超_合計_回数 = 1
                End If

                ' 複写 returns the clone and leaves Me untouched. Every other command changes Me in
                ' place.
                If iSummaryコマンド = enSummaryコマンド.複写 Then
                    o新インスタンスでサマリ後のデータ = o特定治療_clone
                    Return True
                Else
                    If iマージデータ IsNot Nothing Then
                        With Me
                            .単位数または点数 += iマージデータ.単位数または点数
                            If 特別療養費と特定治療.Get療養費_短期サービス種類コード(True) = ._pサービス種類 _
                            OrElse 特別療養費と特定治療.Get療養費_予防短期サービス種類コード(True) = ._pサービス種類 Then 'サマリで作る137合計の為に必要
                                ' Each short-stay row merged into Me adds one to its 30日超 count.
                                ._p30日超_合計_回数 += 1
                            End If

                            ' Counts are taken from the merge data while points are summed. For
                            ' example, Me with 回数 1 and 点数 100, merged with 回数 2 and 点数 50, ends
                            ' with 回数 2 and 点数 150.
                            If 0 < iマージデータ._p公費1_回数 Then
                                '合計の場合は、公費回数は合計行の回数
                                ._p公費1_回数 = iマージデータ._p公費1_回数
                                ._p公費1_点数 += iマージデータ._p公費1_点数

                            End If
                            ' A rate is overwritten only when the merge data's rate is nonzero, so
                            ' a zero there keeps Me's rate.
                            If 0 <> iマージデータ._p合計_公費1_給付率 Then
                                ._p合計_公費1_給付率 = iマージデータ._p合計_公費1_給付率
                            End If


                            If 0 < iマージデータ._p公費2_回数 Then
                                '合計の場合は、公費回数は合計行の回数
                                ._p公費2_回数 = iマージデータ._p公費2_回数
                                ._p公費2_点数 += iマージデータ._p公費2_点数

                            End If
                            If 0 <> iマージデータ._p合計_公費2_給付率 Then
                                ._p合計_公費2_給付率 = iマージデータ._p合計_公費2_給付率
                            End If

                            If 0 < iマージデータ._p公費3_回数 Then
                                ._p公費3_回数 = iマージデータ._p公費3_回数
                                ._p公費3_点数 += iマージデータ._p公費3_点数
                            End If
                            If 0 <> iマージデータ._p合計_公費3_給付率 Then
                                ._p合計_公費3_給付率 = iマージデータ._p合計_公費3_給付率
                            End If


                            '摘要の改行処理
                            '2行目の摘要がある、それに１行目に摘要を追加するなら、改行挿入
                            Dim s1行目摘要 As String = FCLib.fc.s文字関係.DecodeChar(.摘要, True)
                            ' The check looks at the decoded text, but the separator is added to
                            ' the raw 摘要. For example, "A" merged with "B" gives "A" & vbCrLf &
                            ' "B", while an empty first 摘要 gives just "B".
                            If "" <> s1行目摘要 Then
                                If 2 <= Len(s1行目摘要) AndAlso vbCrLf = Mid(s1行目摘要, Len(s1行目摘要) - 1) Then
                                    '1行目摘要の最後が改行コードなら、何もしない
                                Else
                                    '１行目の後ろに、改行コードをくっつけるのが様式仕様
                                    .摘要 &= vbCrLf
                                End If
                            End If
                            .摘要 &= iマージデータ.摘要
                        End With
                    End If

                End If

                ' The merged result is Me itself, not a new instance. With no merge data, Me is
                ' returned with its fields unchanged.
                o新インスタンスでサマリ後のデータ = Me
                Return True
            End If
            Return False
        End If
    End Function


    Public Overrides Sub s_Set明細データ_公費対象単位数(ByVal i公費リスト As List(Of c請求_公費情報))
        ' Only the counts are reset. The 点数 fields keep their earlier values unless a covering
        ' entry overwrites them.
        Me._p公費1_回数 = 0
        Me._p公費2_回数 = 0
        Me._p公費3_回数 = 0

        For Index公費 As Integer = 0 To i公費リスト.Count - 1
            ' The period tested starts and ends on the calculation date. The first covering entry
            ' among indexes 0 to 2 fills its slot and stops the loop, and a covering entry at
            ' index 3 or later sets nothing.
            If FCLib.fc.d日付関係.Is期間の中に完全に含まれる(i公費リスト(Index公費).有効期間_開始, i公費リスト(Index公費).有効期間_終了, FCLib.fc.d日付関係.西暦YM_Int2Date日指定(Me.対象年月, Me.算定日), FCLib.fc.d日付関係.西暦YM_Int2Date日指定(Me.対象年月, Me.算定日)) Then
                If 0 = Index公費 Then
                    Me._p公費1_回数 = Me.回数
                    Me._p公費1_点数 = Me.単位数または点数
                    Exit For
                ElseIf 1 = Index公費 Then
                    Me._p公費2_回数 = Me.回数
                    Me._p公費2_点数 = Me.単位数または点数
                    Exit For
                ElseIf 2 = Index公費 Then
                    Me._p公費3_回数 = Me.回数
                    Me._p公費3_点数 = Me.単位数または点数
                    Exit For
                End If
            End If
        Next
    End Sub

#Region "１行表示用処理"
    Public Event evRequest特定治療_一行データ(ByRef cd As FCLib.cComboData, ByVal data As cデータ_特定治療)
    Public Overrides Function f_Make一行データ(Of T)(ByVal data As T) As FCLib.cComboData
        Dim R As FCLib.cComboData = Nothing

        ' If data is not a 施設版.cデータ_特定治療, handlers receive Nothing.
        Dim M1_data As 施設版.cデータ_特定治療 = TryCast(data, 施設版.cデータ_特定治療)

        ' R stays Nothing unless a handler assigns it through the ByRef argument.
        RaiseEvent evRequest特定治療_一行データ(R, M1_data)

        Return R

    End Function

    Public Event evGet特定治療データBy行Index(ByVal Index As Integer, ByRef o特定治療データ As cデータ_特定治療)
    Public Overrides Sub s_Click一覧リストの行(ByVal Index As Integer)
        Dim d特定治療 As cデータ_特定治療 = Nothing
        ' A handler fills d特定治療 by reference. With no handler, s_Data2Screen receives Nothing.
        RaiseEvent evGet特定治療データBy行Index(Index, d特定治療)
        Me.s_Data2Screen(d特定治療)

    End Sub
#End Region

    Public Overridable Function f_Sortリスト(ByVal dataList As List(Of cデータ_特定治療)) As List(Of cデータ_特定治療)
        ' Sorts the caller's list in place and returns that same list.
        dataList.Sort(New cソート_特定治療リスト)
        Return dataList
    End Function

    Private Class cソート_特定治療リスト
        Implements IComparer(Of cデータ_特定治療)

        Public Function Compare(x As cデータ_特定治療, y As cデータ_特定治療) As Integer Implements IComparer(Of cデータ_特定治療).Compare
            ' Nothing sorts before any row.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            Else
                ' The key is "DD_NN" with zero padding, so day 3 with category 2 ("03_02") sorts
                ' before day 12 with category 1 ("12_01") when compared as strings.
                Dim xStr As String = Format(FCLib.mAdo.Null2Int(x.算定日), "00") & "_" & Format(x.特定治療_番号, "00")
                Dim yStr As String = Format(FCLib.mAdo.Null2Int(y.算定日), "00") & "_" & Format(y.特定治療_番号, "00")
                If xStr > yStr Then
                    Return 1
                ElseIf xStr < yStr Then
                    Return -1
                End If
                Return 0
            End If
        End Function
    End Class
End Class
