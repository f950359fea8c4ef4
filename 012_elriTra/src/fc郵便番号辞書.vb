' Looks up postal codes and addresses in per-prefix tables. A code such as 123-4567 goes by its
' first three digits to one entry of yubinProcList. A tab-delimited address is offered to every
' entry, and the hits are ranked. Table entries are flat code/address pair arrays, which yubinSub
' reads by code and f_search住所から郵便番号 matches by address prefix.
Imports fc

Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Signature used for each yubinProcList entry: a code or tab-delimited address goes in, and
    ''' the result comes back, empty when nothing matches.
    ''' </summary>
    Private Delegate Function yubinListProc(iCode As String) As String
    Public Function GetJusyo(ByVal iYubinNo As String, Optional ByVal iOrg郵便番号 As String = "") As String
        If 0 < InStr(iYubinNo, vbTab) Then
            '直接住所が入力された場合の処理
            Dim wSql As New fc.cSqlString
            For i As Integer = 0 To Me.yubinProcList.Length - 1
                Dim x As String = yubinProcList(i)(iYubinNo)
                If "" <> x Then
                    ' If the hit is the caller's current code and the input is as long as that
                    ' code's address, the current code is kept.
                    Dim Jyusyo As String = Me.GetJusyo(iOrg郵便番号)
                    If iOrg郵便番号 = x Then

                        If Len(iYubinNo) = Len(Jyusyo) Then
                            Return x '帰すのは 郵便番号
                        End If
                    End If
                    Jyusyo = GetJusyo(x)
                    wSql.Add(x, True, Jyusyo) '帰すのは 郵便番号
                End If
            Next
            If wSql.IsEmpty Then
                Return ""
            End If
            ' With several hits only the last two are compared: the one with the longer address
            ' wins, and a tie goes to the earlier one.
            If 2 <= wSql.List.Length Then
                If Len(wSql.ExtraList(wSql.List.Length - 2)) < Len(wSql.ExtraList(wSql.List.Length - 1)) Then
                    Return wSql.List(wSql.List.Length - 1)
                Else
                    Return wSql.List(wSql.List.Length - 2) '帰すのは 郵便番号
                End If
            End If
            Return wSql.List(0)
        Else
            '郵便番号文字の書式を少し整える
            Dim wKubun As String = Mid(iYubinNo, 1, 3)
            Dim w枝番 As String = Mid(iYubinNo, 4, 1)
            Dim worg枝番 As String = Mid(iYubinNo, 5, 4)
            If Trim(w枝番) = "" AndAlso Trim(worg枝番) <> "" Then
                '枝番がないのに下４ケタ入れた場合は 帰さない
                Return ""
            End If
            ' Only three digits alone, or three digits, a hyphen and digits, pass; 1234567 fails
            ' because its fourth character is not a hyphen.
            If "" <> w枝番 AndAlso (w枝番 <> "-" OrElse Not fc.s文字関係.Is数値(worg枝番)) Then
                'ハイフンがない場合は帰さない
                Return ""
            End If
            If Not fc.s文字関係.Is数値(wKubun) Then
                Return ""
            End If

            ' Three digits alone become NNN-0000, so 100 is looked up as 100-0000 in entry 100.
            If "" = w枝番 Then
                w枝番 = "-"
                worg枝番 = "0000"
            End If
            Dim i As Integer = CInt(Val(wKubun))
            Dim wIn As String = wKubun & w枝番 & worg枝番
            Return yubinProcList(i)(wIn) '帰すのは 郵便番号
        End If
    End Function
    Private Function yubinSub(ByVal iCode As String, ByVal iTbl() As String) As String
        '直接住所が入力された場合の処理
        If 0 < InStr(iCode, vbTab) Then
            '    vbTab は  住所と郵便番号のデリミタ
            Return f_search住所から郵便番号(iCode, iTbl)
        End If
        Dim wListRet As New List(Of String)
        ' Even indexes hold codes and the following index holds that code's address.
        For i As Integer = 0 To iTbl.Length - 1 Step 2
            If iCode = iTbl(i) Then
                wListRet.Add(iTbl(i + 1))
            End If
        Next
        If 1 = wListRet.Count Then
            Return wListRet(0)
        End If
        ' Several addresses for one code give their longest common prefix: AB1 and AB2 give AB,
        ' and a mismatch at the first character gives an empty string.
        If 1 < wListRet.Count Then
            Dim wRet As String = ""
            For i As Integer = 1 To 9999
                Dim wIsBreak As Boolean = False
                For k2 As Integer = 0 To wListRet.Count - 1
                    If i > Len(wListRet(k2)) Then
                        wIsBreak = True
                        Exit For
                    End If
                    If Mid(wListRet(k2), i, 1) <> Mid(wListRet(0), i, 1) Then
                        wIsBreak = True
                        Exit For
                    End If
                Next
                If wIsBreak Then
                    Exit For
                End If
                wRet = wRet & Mid(wListRet(0), i, 1)
            Next
            Return wRet
        End If
        Return "" '見つからない
    End Function

    Private Function f_search住所から郵便番号(ByVal iCodeの中の住所 As String, ByVal i住所Tbl() As String) As String
        ' The input must share its first three characters with the table's first address.
        If Mid(iCodeの中の住所, 1, 3) <> Mid(i住所Tbl(1), 1, 3) Then
            Return ""
        End If
        If vbTab = Mid(iCodeの中の住所, Len(iCodeの中の住所)) Then
            Return ""
        End If
        Dim wRet住所 As String = ""
        Dim wRet郵便番号 As String = ""
        For i As Integer = 0 To i住所Tbl.Length - 1 Step 2
            Dim w1 As String() = Split(i住所Tbl(i + 1), vbTab)
            ' Pads the split to three parts so w1(1) and w1(2) can be read; padded elements
            ' compare equal to an empty string.
            ReDim Preserve w1(2)

            If "" = w1(1) OrElse "" = w1(0) Then
                '最低限の住所情報がなければ飛ばす
                Continue For
            End If
            If "" = w1(2) Then
                w1 = Split(iCodeの中の住所, vbTab)
                ReDim Preserve w1(2)
                If "" <> w1(2) Then
                    Continue For
                End If
            End If
            iCodeの中の住所 = Replace(iCodeの中の住所, vbTab, "")
            Dim w比較住所 As String = Replace(i住所Tbl(i + 1), vbTab, "")
            If Len(iCodeの中の住所) = Len(w比較住所) AndAlso iCodeの中の住所 = w比較住所 AndAlso 0 >= InStr(wRet郵便番号, "-0000") Then
                '完全一致した郵便番号テーブルの一番目を有効とする
                wRet郵便番号 = i住所Tbl(i)
                Exit For
            End If
            If Len(iCodeの中の住所) < Len(w比較住所) Then
                Continue For
            End If
            ' The longest table address that is a prefix of the input wins. A winning code
            ' containing -0000 empties the result but still raises the length to beat, so only a
            ' longer later prefix can supply a code.
            If w比較住所 = Mid(iCodeの中の住所, 1, Len(w比較住所)) OrElse iCodeの中の住所 = Mid(w比較住所, 1, Len(iCodeの中の住所)) Then
                If Len(w比較住所) > Len(wRet住所) Then
                    wRet住所 = w比較住所
                    wRet郵便番号 = i住所Tbl(i)
                    If InStr(wRet郵便番号, "-0000") > 0 Then
                        wRet郵便番号 = ""
                    End If
                End If
            End If
        Next
        Return wRet郵便番号
    End Function
End Class
