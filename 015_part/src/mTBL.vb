' Builds text fragments for SQL-style filter conditions. The constants hold bracketed column
' names. The functions return a year-month range, a two-character service-type expression, and an
' And clause matching service type to office keys looked up through mCashManager. Callers append
' the returned text to a larger condition, so each clause keeps its own leading " And ".
Option Explicit On
Option Strict On

Friend Module mTBL
    Public Const 更新キー As String = "[更新キー]"
    Public Const FK_利用者 As String = "[FK_利用者]"
    Public Const PK_利用者 As String = "[PK_利用者]"
    Public Const FK_メイン As String = "[FK_メイン]"
    Public Const PK_メイン As String = "[PK_メイン]"
    Public Const FK_事業所 As String = "[FK_事業所]"
    Public Const 対象年月 As String = "[対象年月]"
    Public Const サービス種類 As String = "[サービス種類]"

    ''' <summary>
    ''' Both bounds are quoted as text, so 202401 and 202403 give ([対象年月] Between '202401' And
    ''' '202403').
    ''' </summary>
    Public Function 対象年月Between(fromYM_int As Integer, toYM_int As Integer) As String
        Return String.Format("([対象年月] Between '{0}' And '{1}')", fromYM_int, toYM_int)
    End Function

    Public Function サービス種類SubString() As String
        Dim strFD As String = "Substring(サービス種類, 1, 2)"
        Return strFD
    End Function

    Public Function サービス種類と自社事業所番号のセット(syurui As Integer) As String
        Dim int自社サービス種類_No As Integer = 0
        Dim str_FK_事業所 As String = ""
        Dim int自社FK_事業所 As String = ""
        str_FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(syurui)
        ' Codes 15, 16, 21, 22, 32 and 33 are remapped to a second service code. Any other code
        ' maps to itself, so both lookups then use the same key.
        If 15 = syurui Then '訪問型訪問介護相当サービス１
            int自社サービス種類_No = 65
        ElseIf 16 = syurui Then   '訪問型訪問介護相当サービス２
            int自社サービス種類_No = 66
        ElseIf 21 = syurui Then   '訪問Ａサービス（独自）
            int自社サービス種類_No = 24
        ElseIf 22 = syurui Then   '訪問Ｂサービス（独自）
            int自社サービス種類_No = 25
        ElseIf 32 = syurui Then   '通所Ｃサービス（独自）
            int自社サービス種類_No = 37
        ElseIf 33 = syurui Then   '通所Ｄサービス（独自）
            int自社サービス種類_No = 35
        Else
            int自社サービス種類_No = syurui
        End If
        int自社FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int自社サービス種類_No)

        ' An empty result adds no condition. When both keys exist, either service-code and office
        ' pair matches, so 21 checks prefix '21' or '24'.
        If "" = str_FK_事業所 AndAlso "" = int自社FK_事業所 Then
            Return ""
        ElseIf "" <> str_FK_事業所 AndAlso "" <> int自社FK_事業所 Then
            Return String.Format(" And (({0} = '{1}' And {2} = '{3}') Or ({4} = '{5}' And {6} = '{7}'))", サービス種類SubString(), syurui, FK_事業所, str_FK_事業所, サービス種類SubString(), int自社サービス種類_No, FK_事業所, int自社FK_事業所)
        ElseIf "" <> str_FK_事業所 Then
            '通常は、床担等の場合だと思う。
            ' 利用者テーブルのサービス種類 のほか、
            ' 支援事業所テーブルで 自社事業所の場合にセットされるはず。
            Return String.Format(" And ({0} = '{1}' And {2} = '{3}')", サービス種類SubString(), syurui, FK_事業所, str_FK_事業所)
        Else
            Return String.Format(" And ({0} = '{1}' And {2} = '{3}')", サービス種類SubString(), int自社サービス種類_No, FK_事業所, int自社FK_事業所)

        End If


    End Function

End Module
