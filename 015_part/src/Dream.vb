' Two collection-agent classes override base-class rules for validating the contractor code, for
' the header fields they write, and for how a 20-character customer number is built, checked and
' read back in reconciliation. The first class builds customer numbers as contractor code, "-",
' edition and user key, and reads the user back from the "KY" part. The second (Ｋネット) needs a
' 5-digit numeric code, blanks or zeroes the header's name and bank fields, and writes the fixed
' "05730" suffix and "10573" prefix. The generators and checkers read the same company data
' (mデータ_Cash_自社情報), so each pair must agree.
Imports FCLib

Public Class c集金代行業者_浜銀ファイナンス株式会社
    Inherits c集金代行業者_1基本_リコーリース準拠
    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As c集金代行業者_0基本.en項目チェック
        Return c集金代行業者_0基本.en項目チェック.委託者コード_4桁から8桁の英数字

    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "委託者下4桁 or 8桁+""-""+エディション2桁+利用者Key8桁"
    End Function
    ''' <summary>
    ''' The 20-character pattern is built from the contractor code as used in the customer
    ''' number (the last 4 header characters when shorter than 8), and Like treats ? as
    ''' any character and # as a digit. With code 1234 it is 1234-??KY######00000; with an
    ''' 8-character code the cut to 20 leaves AB12CD34-??KY######0.
    ''' </summary>
    Public Overrides Function f_顧客番号Check_集金代行業者別(iデータ_顧客番号20桁 As String) As Boolean
        Dim str顧客番号チェック As String

        Dim str委託者コード As String = mデータ_Cash_自社情報.委託者コード
        ' A code shorter than 8 is replaced by the right-hand 4 characters of the header
        ' contractor code. _pF26D_顧客番号 does the same, so numbers it builds pass this check.
        If 8 > Len(str委託者コード) Then str委託者コード = f_Right(_pF04H_委託者コード, 4, "0")
        str顧客番号チェック = String.Format("{0}-??KY######00000", str委託者コード)
        str顧客番号チェック = Mid(str顧客番号チェック, 1, 20)
        Return Trim(iデータ_顧客番号20桁) Like str顧客番号チェック
    End Function
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        Dim m = mデータ_Cash_自社情報
        If "" = m.委託者コード Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "委託者コード")
            Return False
        End If
        ' The code is made half-width and upper-case before the length test, so full-width letters
        ' count as their narrow form.
        m.委託者コード = UCase(StrConv(m.委託者コード, vbNarrow))
        ' 4 to 8 characters pass, so "1234" and "AB12CD34" are accepted, while a 3- or 9-character
        ' code fails with a message.
        If 4 <= Len(m.委託者コード) AndAlso Len(m.委託者コード) <= 8 Then
        Else
            MsgBox("委託者コードは 4～8桁で入力してください。")
            Return False
        End If

        m = Nothing
        Return True
    End Function
    Protected Overrides ReadOnly Property _pF26D_顧客番号 As String
        Get
            Dim エディション As String
            Dim 委託者コード As String

            エディション = f_getエディション文字列()
            委託者コード = mデータ_Cash_自社情報.委託者コード
            If 8 > Len(委託者コード) Then 委託者コード = f_Right(_pF04H_委託者コード, 4, "0")
            ' Example with code "1234", edition "01" and PK_Key "KY000123": the joined text is
            ' "1234-01KY000123" (15 characters), and f_Left fills it out to
            ' "1234-01KY00012300000".
            Dim ret = (委託者コード & "-" & エディション & mデータ_Cash_利用者情報.PK_Key)
            ret = f_Left(Trim(ret), 20, "0")
            Return ret
        End Get
    End Property


    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名 As String
        Get
            ' The default transfer file is named from the last 4 header code characters, e.g.
            ' HIKI1234.txt.
            Dim str委託者コード下4 = f_Right(_pF04H_委託者コード, 4, "0")
            Return "HIKI" & str委託者コード下4 & ".txt"
        End Get
    End Property

    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()

        MsgBox("委託者コードは 4桁～8桁です。")
    End Sub
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号 As Boolean
        Get
            ' Any customer number containing "KY" passes. Otherwise the value, error code 3377 and
            ' a format-error note are stored for the reconciliation error report.
            If 0 < InStr(mF26D_顧客番号, "KY") Then
            Else
                _消込み_チェック値 = mF26D_顧客番号
                _消込み_エラー_コード = "3377"
                _消込み_エラー_補助情報 = "顧客番号のフォーマットエラー"
                Return False
            End If

            Return True

        End Get
    End Property

    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得 As String
        Get
            Dim str利用者ID As String

            ' Takes 8 characters from where "KY" starts, e.g. "KY000123" from
            ' "1234-01KY00012300000". It relies on the "KY" check having passed, since a start of
            ' 0 is invalid for Mid.
            str利用者ID = Mid(mF26D_顧客番号, InStr(mF26D_顧客番号, "KY"), 8)
            Return str利用者ID


        End Get
    End Property

    Public Overrides ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する As Boolean
        Get
            Dim ret As Boolean
            ' Whatever the base class says, this returns False, so the result-file input area
            ' stays hidden for this agent.
            ret = MyBase._pIs自社情報_振替結果出力用Textファイル入力域を表示する
            ret = False
            Return ret
        End Get
    End Property

End Class

Public Class c集金代行業者_Ｋネット
    Inherits c集金代行業者_0基本


    ''' <summary>
    ''' Only exactly five digits pass. An empty, non-numeric or wrong-length code gets the same
    ''' message, e.g. "1234" or "12A45".
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者コード() As Boolean
        With mデータ_Cash_自社情報
            If "" = .委託者コード OrElse Not fc.s文字関係.Is全部数字(mデータ_Cash_自社情報.委託者コード) Then
                MsgBox("委託者コードには5桁の数字を入力してください")
                Return False
            ElseIf 5 = Len(mデータ_Cash_自社情報.委託者コード) Then

            Else
                MsgBox("委託者コードには5桁の数字を入力してください")
                Return False

            End If

        End With

        Return True
    End Function

    ''' <summary>
    ''' The header writes fixed blanks or zeros for the name and bank fields (see _pF05H to _pF13H),
    ''' so these inputs are not validated.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_委託者名_上() As Boolean
        Return True
    End Function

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
    ''' The transfer day is fixed at 10 or 27. The selection message below reads both values from
    ''' these properties.
    ''' </summary>
    Public Overrides ReadOnly Property _p自社情報_振替日1 As Integer
        Get
            Return 10
        End Get
    End Property
    Public Overrides ReadOnly Property _p自社情報_振替日2 As Integer
        Get
            Return 27
        End Get
    End Property
    Public Overrides Sub s_インフォメーション_自社情報_集金代行業者選択時()
        MsgBox("振替日は" & _p自社情報_振替日1 & "日か" & _p自社情報_振替日2 & "日です。")

    End Sub


    Public Overrides Function f_Check_ヘッダ_自社_委託者コード() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.委託者コード_10桁固定の数字
    End Function
    ''' <summary>
    ''' The 10-digit header code must be the entered code followed by "05730", e.g. "12345" gives
    ''' "1234505730", the same value _pF04H_委託者コード writes.
    ''' </summary>
    Public Overrides Function f_委託者コードCheck_集金代行業者別(iヘッダ_委託者コード10桁 As String) As Boolean
        If Not fc.s文字関係.Is全部数字(iヘッダ_委託者コード10桁) Then Return False

        If String.Format("{0}05730", mデータ_Cash_自社情報.委託者コード) <> iヘッダ_委託者コード10桁 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' These header checks expect only spaces or only zeros, matching the fixed values the _pF05H
    ''' to _pF13H properties emit.
    ''' </summary>
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ上() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_委託者名カナ下() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行コード() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_銀行名カナ() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店コード() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_支店名カナ() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.空白のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_預金種目() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_Check_ヘッダ_自社_口座番号() As c集金代行業者_0基本.en項目チェック
        Return en項目チェック.数字の0のみOK
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return """10573""+委託者5桁+""0000""+利用者Key下6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(iデータ_顧客番号20桁 As String) As Boolean
        Dim str顧客番号チェック As String

        ' With code "12345" the pattern is "10573123450000######", which is 20 characters: a
        ' 6-digit user part after four zeros.
        str顧客番号チェック = String.Format("10573{0}0000######", f_Left(mデータ_Cash_自社情報.委託者コード, 5, " "))
        'Like 比較は長さはかえません。
        Return Trim(iデータ_顧客番号20桁) Like str顧客番号チェック
    End Function

    Protected Overrides ReadOnly Property _pF05H_委託者名_上 As String
        Get
            ' Each fill uses the current length of the matching mF field, so the width comes from
            ' that field and the content is all spaces or all "0".
            Return f_Left("", Len(mF05H_委託者名_上), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF06H_委託者名_下 As String
        Get
            Return f_Left("", Len(mF06H_委託者名_下), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF08H_取引銀行番号 As String
        Get
            Return f_Left("", Len(mF08H_取引銀行番号), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF09H_取引銀行名_カナ As String
        Get
            Return f_Left("", Len(mF09H_取引銀行名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF10H_取引支店番号 As String
        Get
            Return f_Left("", Len(mF10H_取引支店番号), "0")
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF11H_取引支店名_カナ As String
        Get
            Return f_Left("", Len(mF11H_取引支店名_カナ), " ")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF12H_預金種目 As String
        Get
            Return f_Left("", Len(mF12H_預金種目), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF13H_口座番号 As String
        Get
            Return f_Left("", Len(mF13H_口座番号), "0")
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF03H_コード区分 As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF04H_委託者コード As String
        Get
            ' Example: code "12345" becomes "12345" & "05730", which is then fitted to the width
            ' of mF04H_委託者コード.
            Return "" & f_Right(f_Right(mデータ_Cash_自社情報.委託者コード, 5, "0") & "05730", Len(mF04H_委託者コード), "0")

        End Get
    End Property

    Protected Overrides ReadOnly Property _pF25D_新規コード As String
        Get
            Return "0"
        End Get
    End Property

    Protected Overrides ReadOnly Property _pF26D_顧客番号 As String
        Get
            ' Example with code "12345" and PK_Key "KY000123": Mid takes "000123", which is padded
            ' to "0000000123", giving "10573123450000000123". That matches the check pattern in
            ' f_顧客番号Check_集金代行業者別.
            Return "10573" & f_Right(mデータ_Cash_自社情報.委託者コード, 5, "0") & f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3, 6), 10, "0")
        End Get
    End Property
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号 As Boolean
        Get
            ' Reconciliation accepts every customer number for this agent without a format check.
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得 As String
        Get
            ' Rebuilds the user key from the last 6 characters, e.g. "…0000000123" gives
            ' "KY000123", which reverses the number built in _pF26D_顧客番号.
            Return "KY" & f_Right(mF26D_顧客番号, 6, " ")
        End Get
    End Property
    ''' <summary>
    ''' The customer number carries no edition characters, so neither edition can be read from it.
    ''' </summary>
    Public Overrides ReadOnly Property _pIs居宅版_消込み用Text_顧客番号内のエディション情報から As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs施設版_消込み用Text_顧客番号内のエディション情報から As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_口座振替出力用Textのファイル名 As String
        Get
            ' Example: code "12345" with transfer date 20240110 gives "KCS1234520240110.txt". The
            ' KCS*.txt default below matches such names.
            Return "KCS" & f_Left(mデータ_Cash_自社情報.委託者コード, 5, " ") & fc.d日付関係.__西暦YYYYMMDD_内部用(mデータ_振替年月日_YYYYMMDD) & ".txt"
        End Get
    End Property
    Public Overrides ReadOnly Property _pIs自社情報_振替結果出力用Textファイル入力域を表示する As Boolean
        Get
            Dim ret As Boolean
            ret = MyBase._pIs自社情報_振替結果出力用Textファイル入力域を表示する
            ret = False
            Return ret

        End Get
    End Property
    Public Overrides ReadOnly Property _pデフォルト_消込み用Textのファイル名 As String
        Get
            Return "KCS*.txt"
        End Get
    End Property

End Class
