' Supplies the rules of a configurable collection agent to the shared base class. The code type,
' the new-code value and the upper 14 digits of the customer number come from the own-company
' info. The last six digits come from the user key. Writing builds the 20-character number from
' both parts, and reading checks it against the same stored prefix and then turns the last six
' digits back into a user key with the "KY" prefix.
Option Strict Off
Option Explicit On

''' <summary>
''' 汎用の集金代行会社: コード区分・新規コードと顧客番号の上14桁を自社情報に持ち、顧客番号の下6桁は利用者Keyの数字。
''' </summary>
Public Class c集金代行業者_汎用の集金代行会社
    Inherits c集金代行業者_0基本

    ''' <summary>
    ''' Only "0" and "1" are valid choices; anything else reports through f_NG, and its result is
    ''' returned.
    ''' </summary>
    Public Overrides Function f_IsDataOK_自社情報_汎用_コード区分() As Boolean
        If "0" = mデータ_Cash_自社情報.集金代行会社_汎用_コード区分 OrElse "1" = mデータ_Cash_自社情報.集金代行会社_汎用_コード区分 Then Return True
        Return f_NG("コード区分を選んでください。")
    End Function
    Public Overrides Function f_IsDataOK_自社情報_汎用_新規コード() As Boolean
        If "0" = mデータ_Cash_自社情報.集金代行会社_汎用_新規コード OrElse "1" = mデータ_Cash_自社情報.集金代行会社_汎用_新規コード Then Return True
        Return f_NG("新規コードを選んでください。")
    End Function
    Public Overrides Function f_IsDataOK_自社情報_汎用_顧客番号14桁() As Boolean
        ' Concatenating "" turns a missing value into an empty string, so the empty test also
        ' covers Nothing.
        Dim s As String = mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁 & ""
        ' An empty prefix is allowed; otherwise up to 14 digits are accepted, and f_Left fills the
        ' rest with "0" when the prefix is used.
        If "" = s OrElse (isNum(s) AndAlso Len(s) <= 14) Then Return True
        Return f_NG("顧客番号(上14桁)には14桁以内の数字を入力してください。")
    End Function
    Public Overrides Function f_Get自社情報_汎用_顧客番号14桁_名称() As String
        Return "顧客番号(上14桁)"
    End Function
    Public Overrides Function f_顧客番号チェック方式を文字列で取得() As String
        Return "顧客番号上14桁+利用者Key下6桁"
    End Function
    Public Overrides Function f_顧客番号Check_集金代行業者別(ByVal iデータ_顧客番号20桁 As String) As Boolean
        ' The 20-character number must start with the stored prefix fitted to 14 characters,
        ' followed by six digits, one for each "#". A different prefix or any non-digit in the
        ' tail fails.
        Return iデータ_顧客番号20桁 Like f_Left(mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁, 14, "0") & "######"
    End Function
    Public Overrides Function f_Check_ヘッダ_コード区分() As en項目チェック
        Return en項目チェック.汎用_集金代行業者_コード区分_自社情報より
    End Function
    Public Overrides Function f_Check_データ_利用者_新規コード() As en項目チェック
        Return en項目チェック.汎用_集金代行業者_新規コード_自社情報より
    End Function
    Protected Overrides ReadOnly Property _pF03H_コード区分 As String
        Get
            Return mデータ_Cash_自社情報.集金代行会社_汎用_コード区分
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF25D_新規コード As String
        Get
            Return mデータ_Cash_自社情報.集金代行会社_汎用_新規コード
        End Get
    End Property
    Protected Overrides ReadOnly Property _pF26D_顧客番号 As String
        Get
            ' Mid from position 3 drops the first two characters of the user key. The rest is
            ' zero-filled on the left to 6, so "KY123" gives "000123" after the 14-character
            ' prefix.
            Return f_Left(mデータ_Cash_自社情報.集金代行会社_汎用_顧客番号上14桁, 14, "0") & f_Right(Mid(mデータ_Cash_利用者情報.PK_Key, 3), 6, "0")
        End Get
    End Property
    Public Overrides ReadOnly Property _pIsOK_消込み用Text_F26D_顧客番号 As Boolean
        Get
            ' The same prefix check as the screen, applied to the field read from the result text.
            If f_顧客番号Check_集金代行業者別(mF26D_顧客番号) Then Return True
            ' The field's own name serves as the error code, and the raw value goes into the check
            ' value and the message.
            _消込み_チェック値 = mF26D_顧客番号 : _消込み_エラー_コード = "F26D" : _消込み_エラー_補助情報 = "顧客番号エラー<" & mF26D_顧客番号 & ">"
            Return False
        End Get
    End Property
    Public Overrides ReadOnly Property _p消込み用Text_FK_利用者を顧客番号から取得 As String
        Get
            ' Rebuilds a user key by putting "KY" in front of the last six characters of the
            ' number, reversing the two characters dropped when writing.
            Return "KY" & f_MidRight(mF26D_顧客番号, 6)
        End Get
    End Property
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
End Class
