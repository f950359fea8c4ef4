' Supplies one collection agent's rules to the shared base class. The check overrides pick which
' header and detail rules apply, and the F properties give the field values written to the
' transfer request text. The reconciliation members read the customer number back from result text
' to find the user. One customer-number length, 16, is used by the screen check, the Like pattern,
' the zero-filled output field behind four spaces, and the lookup on reading. Is消込みTextの処理中
' switches the type code between writing and reading, and a failed lookup leaves its details in
' the _消込み_ fields for the caller.
Option Strict Off
Option Explicit On
Imports FCLib

Public Class c集金代行業者_株式会社JCB
    Inherits c集金代行業者_0基本
    Public Overrides Function f_委託者コードCheck_集金代行業者別(ByVal iヘッダ_委託者コード10桁 As String) As Boolean
        ' The stored code is right-aligned to 10 characters with zero fill and compared with the
        ' trimmed header. For example, "1234" becomes "0000001234".
        If Not f_Right(mデータ_Cash_自社情報.委託者コード, 10, "0") = Trim(iヘッダ_委託者コード10桁) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns a check rule and not a result, so the base class decides how each header field is
    ''' tested; the rules here agree with the values the F properties write.
    ''' </summary>
    Public Overrides Function f_Check_ヘッダ_種別コード() As en項目チェック
        Return en項目チェック.種別コード_出力時が17_消込時が91ならOK
    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ上() As en項目チェック
        Return en項目チェック.空白以外OK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ下() As en項目チェック
        Return en項目チェック.空白または使用可能文字ならOK
    End Function
    ''' <summary>
    ''' The agent's header carries no bank, branch, deposit type or account number. All six of these
    ''' checks therefore accept blanks only, and the matching F properties write nothing but a blank
    ''' value.
    ''' </summary>
    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_データ_利用者_支店名カナ() As en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    ''' <summary>
    ''' Accepts blank or digits, so the single space written by _pF25D_新規コード passes.
    ''' </summary>
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return en項目チェック.空白または数字ならOK
    End Function
    Public Overrides Function f_Check_データ_利用者_振替結果コード() As en項目チェック
        Return en項目チェック.振替結果_出力時は空白のみOK_入力時は空白NG
    End Function

    ''' <summary>
    ''' Gives the screen a readable description of the format that _pF26D_顧客番号 builds.
    ''' </summary>
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "空白4桁 + 前ゼロ・右詰めで16桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean

        ' Each "#" in a Like pattern matches one digit, so with a length of 16 the trimmed number
        ' must be exactly 16 digits. For example, "    0000000000000123" trims to 16 digits and
        ' matches.
        Dim s As String = String.Format(f_repeatString(Me._p利用者基本_顧客番号_長さ, "#"))
        Return Trim(iデータ_顧客番号20桁) Like s

    End Function
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With Me.mデータ_Cash_自社情報
            ' Rejects an empty code or one containing non-digits.
            If ("" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(Me.mデータ_Cash_自社情報.委託者コード) OrElse 10 < Len(.委託者コード)) Then
                MsgBox("委託者コードには1～10桁の数字を入力してください。")
                Return False
            End If


        End With

        Return True
    End Function
    ''' <summary>
    ''' The own-bank values are not needed by this agent, so none of these checks can fail.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_取引銀行番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引銀行名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店番号() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_取引支店名_カナ() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_預金科目() As Boolean
        Return True
    End Function
    Public Overrides Function f_IsDataOK_自社情報_口座番号() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' The two transfer days are fixed and cannot be chosen, as _pIs振替日は固定 also states.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1() As Integer
        Get
            Return 10
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2() As Integer
        Get
            Return 26
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        ' The message is built from the two fixed transfer days, 10 and 26.
        MsgBox("振替日は" & Me._p自社情報_振替日1 & "日か" & Me._p自社情報_振替日2 & "日です。")
    End Sub

    Protected Overrides ReadOnly Property _pF02H_種別コード() As String
        Get
            ' "91" is used while reading results and "17" when writing, matching the header
            ' type-code check above.
            If Me.Is消込みTextの処理中 Then
                Return "91"
            Else
                Return "17"
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号() As String
        Get
            ' The value is built from an empty string, sized by the current length of the matching
            ' field. This keeps the blank-only header checks satisfied.
            Return f_Left("", Len(Me.mF08H_取引銀行番号))
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF09H_取引銀行名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF10H_取引支店番号() As String
        Get
            Return f_Left("", Len(Me.mF10H_取引支店番号))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF11H_取引支店名_カナ))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF12H_預金種目() As String
        Get
            Return f_Left("", Len(Me.mF12H_預金種目))
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF13H_口座番号() As String
        Get
            Return f_Left("", Len(Me.mF13H_口座番号))
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF03H_コード区分() As String
        Get
            ' The value "0" matches the header check that accepts only the digit 0.
            Return "0"
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF04H_委託者コード() As String
        Get
            ' Pads to 10 and then refits to the field width, so a 10-wide field for "1234" holds
            ' "0000001234".
            Return "" & f_Right(f_Right(Me.mデータ_Cash_自社情報.委託者コード, 10, "0"), Len(Me.mF04H_委託者コード), "0") & ""
        End Get
    End Property
    ''' <summary>
    ''' Blank for the same reason as the header bank fields; the detail branch-name check accepts
    ''' blanks only.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF19D_引落支店名_カナ() As String
        Get
            Return f_Left("", Len(Me.mF19D_引落支店名_カナ))
        End Get
    End Property
    ''' <summary>
    ''' A single space goes out as the new code.
    ''' </summary>
    Protected Overrides ReadOnly Property _pF25D_新規コード() As String
        Get
            Return " "
        End Get
    End Property

    ''' <summary>
    ''' This one value drives the screen check, the Like pattern, the zero padding of the output
    ''' field and the cut taken when reading results.
    ''' </summary>
    Public Overrides ReadOnly Property _p利用者基本_顧客番号_長さ() As Integer
        Get
            Return 16
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号() As String
        Get
            ' Four spaces plus a 16-digit zero-filled number make 20 characters. For example,
            ' "123" becomes "    0000000000000123".
            Return "    " & Me.f_Right(Me.mデータ_Cash_利用者情報.顧客番号, Me._p利用者基本_顧客番号_長さ, "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF27D_振替結果コード() As String
        Get
            ' The result code is blank on output, matching the check that requires blank on output
            ' and non-blank on input.
            Return " "
        End Get
    End Property

    ''' <summary>
    ''' The customer-number box is shown because this agent needs a number entered for each user.
    ''' </summary>
    Public Overrides ReadOnly Property _pIs利用者基本画面_顧客番号枠_表示() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides Function Check利用者基本_顧客番号(ByRef io顧客番号 As String) As String
        ' The checks run in order: empty, then all digits, then exactly 16 characters. The input
        ' is not trimmed, so padded input fails here.
        If "" = io顧客番号 Then
            Return "顧客番号を入力してください。"
        End If

        If Me.isNum(io顧客番号) = False Then
            Return "顧客番号は全て数字で入力してください。"
        End If

        If Me._p利用者基本_顧客番号_長さ <> Len(io顧客番号) Then
            Return "顧客番号は<" & Me._p利用者基本_顧客番号_長さ & "桁>で入力してください。"
        End If
        Return ""
    End Function
    ''' <summary>
    ''' An empty entry yields a new, empty user cache instead of a lookup. Callers can then test
    ''' PK_Key for "" in the same way as for a number that is not found.
    ''' </summary>
    Public Overrides Function Get入力顧客番号_利用者キャッシュ(ByVal i入力顧客番号 As String) As cCashRiyosya
        If "" = i入力顧客番号 Then
            Return New cCashRiyosya
        End If

        Return mCashManager.Get利用者情報_利用者基本_顧客番号(i入力顧客番号)


    End Function
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号() As Boolean
        Get

            ' Guards the cut: the length must be positive and the read field at least that long.
            ' When the guard fails, the code falls straight through to the error settings.
            If 0 < Me._p利用者基本_顧客番号_長さ AndAlso Me._p利用者基本_顧客番号_長さ <= Len(Me.mF26D_顧客番号) Then
                ' The key is cut from the field by f_MidRight at the 16-digit length, dropping the
                ' four-space prefix that _pF26D_顧客番号 writes. The user is found when PK_Key comes
                ' back non-empty.
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報_利用者基本_顧客番号(f_MidRight(Me.mF26D_顧客番号, Me._p利用者基本_顧客番号_長さ))
                If "" <> 利用者.PK_Key Then
                    Return True
                End If
            End If


            'エラーセット 利用者が見つからない
            Me._消込み_チェック値 = Me.mF26D_顧客番号
            Me._消込み_エラー_コード = "3377" '372AではなくFCSの独自コード
            Me._消込み_エラー_補助情報 = "顧客番号エラー<" & Me._消込み_チェック値 & ">"
            Return False

        End Get
    End Property

    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得() As String
        Get

            If 0 < Me._p利用者基本_顧客番号_長さ AndAlso Me._p利用者基本_顧客番号_長さ <= Len(Me.mF26D_顧客番号) Then

                ' Same cut and lookup as _pIsOK_消込み用Text_F26D_顧客番号, but this returns the user's
                ' key, or "" when the user is not found.
                Dim 利用者 As cCashRiyosya
                Dim s顧客番号 As String = f_MidRight(Me.mF26D_顧客番号, Me._p利用者基本_顧客番号_長さ)

                利用者 = mCashManager.Get利用者情報_利用者基本_顧客番号(s顧客番号)
                If "" <> 利用者.PK_Key Then
                    Return 利用者.PK_Key
                End If
                ' On a failed lookup only the supplementary info is set, to the cut number. A
                ' field that is too short sets nothing and still returns "".
                Me._消込み_エラー_補助情報 = s顧客番号
            End If

            Return ""

        End Get
    End Property

    ''' <summary>
    ''' Edition information is never read from the customer number for this agent.
    ''' </summary>
    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' The output file name defaults to the name stored in the own-company info.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名() As String
        Get
            Return Me.mデータ_Cash_自社情報.引落しファイル名
        End Get
    End Property
    ''' <summary>
    ''' Result files are offered through a wildcard pattern and not through a fixed name.
    ''' </summary>
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名() As String
        Get
            Return "*.txt"
        End Get
    End Property

    Public Overrides ReadOnly Property _pIs振替日は固定() As Boolean
        Get
            Return True '2013 以降は振替日は決まっている
        End Get
    End Property

End Class
