''' <summary>The entry a MyCombo事業所情報 / MyCombo職員情報 makes for an office or a staff member (its name and key);
''' a _Myコンボ情報作成 handler may put another in _ComboData. is一覧作成: made by _InitCombo, not for a key set later.</summary>
Public Class EventArgs_MyCombo各種
    Inherits EventArgs

    Public Property _ComboData As cComboData

    Public Sub New(事業所 As cCashJigyosyo, 指定サービス種類 As Integer, is一覧作成 As Boolean)
        _ComboData = New cComboData(If(指定サービス種類 > 0, 事業所.GetKobetuMeisyo(指定サービス種類), 事業所.名称), 事業所.PK_サービス事業者)
    End Sub

    Public Sub New(職員 As cデータ_ログイン, is一覧作成 As Boolean)
        _ComboData = New cComboData(職員.氏名, 職員.SyokuinCode)
    End Sub
End Class
