''' <summary>
''' Loads each insured-person certificate of active users, joined with the user and insurer tables,
''' into a list when the object is constructed. Get主傷病From注意事項TBL then copies the main diagnosis and
''' its date onto matching entries. Get利用者情報 picks the certificate whose insured number, insurer
''' number and validity period cover a requested year-month range.
''' </summary>
Public Class cFC利用者情報データ
#Region "メンバー変数"
    Public _My利用者情報リスト As List(Of c利用者情報) = New List(Of c利用者情報)()
#End Region

#Region "コンストラクタ"
    Sub New()
        LoadData()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 利用者情報の読込み
    ''' </summary>
    Public Sub LoadData()
        ' When the shared cursor still has rows, the viewer's user list is invalidated before the
        ' cursor is reused for the join query.
        Dim ado = fc.AdoObj_Seq
        If ado.EOF = False Then
            m_V2RiyosyaList.InvalidateRiyosyaList()
        End If

        Dim sqlstr As String
        ''''利用者と被保険者証はSQLで結合
        sqlstr = "Select * From ([M_利用者情報_被保険者証] Inner JOIN [M_利用者_個人]"
        sqlstr = sqlstr & " On [M_利用者情報_被保険者証].[FK_利用者] = [M_利用者_個人].[PK_利用者])"
        ''''被保険者証と保険者情報は利用者毎に結合
        sqlstr = sqlstr & " Inner JOIN [M_登録情報_保険者] On [M_利用者情報_被保険者証].[保険者番号] = [M_登録情報_保険者].[保険者番号]"
        sqlstr = sqlstr & " Where [M_利用者情報_被保険者証].[レコード削除情報] is NULL And [M_利用者_個人].[レコード削除情報] is NULL "
        sqlstr = sqlstr & " And [M_利用者_個人].[有効フラグ] = '1'"
        sqlstr = sqlstr & " And [M_登録情報_保険者].[レコード削除情報] is NULL And [M_登録情報_保険者].[有効フラグ] = '1' "
        '''''明細を求める
        ado.GetRs(sqlstr)
        Do While ado.EOF = False
            Dim info = New c利用者情報()

            ''''PKをキーで確認する
            info.PK_Key = ado.GetString("FK_利用者")

            info.被保険者番号 = ado.GetString("被保険者番号")
            info.保険者番号 = ado.GetString("保険者番号")
            info.保険者名 = ado.GetString("保険者名")

            '姓名 16進数対応
            info.利用者_姓 = ado.GetString("姓")
            If ado.GetString("姓_16進文字列") <> "" Then
                Dim ansi文字列 As String = fc.s文字関係.DecodeChar(ado.GetString("姓_16進文字列"), True)
                Dim byte配列 = fc.ToByteArrayFrom16進数文字列(ansi文字列)
                info.利用者_姓 = Text.Encoding.UTF8.GetString(byte配列)
            End If

            info.利用者_名 = ado.GetString("名")
            If ado.GetString("名_16進文字列") <> "" Then
                Dim ansi文字列 As String = fc.s文字関係.DecodeChar(ado.GetString("名_16進文字列"), True)
                Dim byte配列 = fc.ToByteArrayFrom16進数文字列(ansi文字列)
                info.利用者_名 = Text.Encoding.UTF8.GetString(byte配列)
            End If

            info.利用者_姓_フリガナ = ado.GetString("姓_ﾌﾘｶﾞﾅ")
            info.利用者_名_フリガナ = ado.GetString("名_ﾌﾘｶﾞﾅ")
            ' The full name is joined with a full-width space, and the furigana with two
            ' half-width spaces.
            info.利用者氏名 = info.利用者_姓 & "　" & info.利用者_名
            info.利用者氏名_フリガナ = info.利用者_姓_フリガナ & "  " & info.利用者_名_フリガナ
            ' Dates are stored as "yyyy/MM/dd" text. Get利用者情報 compares their first seven
            ' characters ("yyyy/MM") as strings.
            info.有効期間_開始 = Format(ado.GetDate("認定の有効期間_開始"), "yyyy/MM/dd")
            info.有効期間_終了 = Format(ado.GetDate("認定の有効期間_終了"), "yyyy/MM/dd")
            Me._My利用者情報リスト.Add(info)

            Debug.Print(info.ToString)
            ado.MoveNext()
        Loop

    End Sub
    Public Class c利用者情報
        Public 保険者番号 As String
        Public 保険者名 As String
        Public 被保険者番号 As String
        Public PK_Key As String
        Public 利用者氏名 As String
        Public 利用者_姓 As String
        Public 利用者_名 As String
        Public 利用者氏名_フリガナ As String
        Public 利用者_姓_フリガナ As String
        Public 利用者_名_フリガナ As String
        Public 有効期間_開始 As String
        Public 有効期間_終了 As String


        Public 主傷病 As String
        Public 主傷病登録日 As String
        ''' <summary>
        ''' 引数なしコンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Debug.Printを使って出力するための関数
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ToString = String.Format("{0} {1}:{2} {3} {4}", Me.PK_Key, Me.保険者番号, Me.被保険者番号, Me.利用者_姓, Me.利用者_名)
        End Function
    End Class

    ''' <summary>
    ''' For each note row, every user with a matching key is updated. Rows come in ascending 年月日
    ''' order, so a later row overwrites an earlier one and each user ends up with the latest main
    ''' diagnosis.
    ''' </summary>
    Public Sub Get主傷病From注意事項TBL()
        Dim ado = fc.AdoObj_Seq
        '主傷病の取得方法をFirstCareからoracle格納に変更のためSQL文変更
        ado.GetRs("Select * From T_利用者情報_注意事項 Where [分類] = '主傷病' And [レコード削除情報] Is Null order by [年月日] asc") 'OracleSQL
        'まず利用者情報に主傷病を付加する
        Do While ado.EOF = False
            For Each info As c利用者情報 In Me._My利用者情報リスト
                If info.PK_Key = ado.GetString("FK_利用者") Then

                    info.主傷病登録日 = fc.d日付関係.西暦YMDHMS(ado.GetDate("年月日"))
                    info.主傷病 = ado.GetString("内容")

                End If
            Next

            ado.MoveNext()
        Loop
    End Sub

    ''返戻で使うデータを取得するための関数
    Public Function Get利用者情報(ByVal HihoNo As String, ByVal HokensyaNo As String, ByVal Str_Nengetsu As String, ByVal End_Nengetsu As String) As c利用者情報

        Dim ret As c利用者情報 = New c利用者情報()  '返戻するデータ
        Dim bFound As Boolean = False


        ''''保険者番号が6文字ではないデータを検索
        Dim i需給者番号異常データリスト = New List(Of c利用者情報)()

        ' Converts "yyyyMM" to "yyyy/MM" so it compares against the stored dates. For example,
        ' "202404" becomes "2024/04".
        Str_Nengetsu = Mid(Str_Nengetsu, 1, 4) & "/" & Mid(Str_Nengetsu, 5, 2)
        End_Nengetsu = Mid(End_Nengetsu, 1, 4) & "/" & Mid(End_Nengetsu, 5, 2)

        ' The first certificate that matches is kept. Every entry is still visited so that all
        ' insurer numbers shorter than six characters are collected.
        For Each c利用者情報 As c利用者情報 In Me._My利用者情報リスト
            ''''全データチェック
            If c利用者情報 Is Nothing Then Exit For

            ''''保険者番号6文字以外がある場合にエラーデータに拾う
            If c利用者情報.保険者番号.Length() < 6 Then
                i需給者番号異常データリスト.Add(c利用者情報)
            End If

            ''''対象利用者情報の取得(保険者番号下6桁と被保険者番号
            ' A certificate without an end date (NULL, read as year 1) stays valid.
            If Not bFound And HihoNo = c利用者情報.被保険者番号 And Right(HokensyaNo, 6) = c利用者情報.保険者番号 _
                And String.CompareOrdinal(Left(c利用者情報.有効期間_開始, 7), End_Nengetsu) <= 0 _
                And (c利用者情報.有効期間_終了 = Format(New Date, "yyyy/MM/dd") OrElse String.CompareOrdinal(Left(c利用者情報.有効期間_終了, 7), Str_Nengetsu) >= 0) Then
                ret = c利用者情報
                bFound = True
            End If

        Next
        ' Lists each short-insurer-number entry after a carriage-return header. If any exist, the
        ' exception is thrown even when a matching certificate was found.
        Dim i As String = "被保険者証の保険者番号が6ケタではありません。FirstCareで確認してください" & Chr(&HD)

        For Each iエラーデータ As cFC利用者情報データ.c利用者情報 In i需給者番号異常データリスト
            i = i & Chr(&HD) & "保険者名：" & iエラーデータ.保険者名 & Chr(&HD) & "利用者氏名：" & iエラーデータ.利用者氏名 & Chr(&HD)
        Next

        If i需給者番号異常データリスト.Count > 0 Then
            Throw New ApplicationException(i)
        End If

        ' Returns an empty c利用者情報 when no certificate matched.
        Return ret
    End Function

#End Region

End Class
