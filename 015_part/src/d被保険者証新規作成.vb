''' <summary>New insurance certificate: the provisional insurer that mCashManager keeps in M_登録情報_保険者 and that may be neither disabled nor deleted.</summary>
Public Class d被保険者証新規作成
    Public Const Prefix仮保険者番号 As String = "000000"
    Public Const Prefix仮保険者名 As String = "仮保険者"
End Class
