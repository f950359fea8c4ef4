''' <summary>
''' Common base of the special care fees (特別療養費) and specific treatments (特定治療): one detail
''' or total line of the billing with its insurance and public-expense shares.
''' </summary>
Public MustInherit Class cデータ_共通_特別療養費と特定治療
    Inherits cデータ_基本

    Public Enum enSummaryコマンド
        新規
        複写
        マージ
    End Enum

    Public Class Click各ボタンEventArgs
        Inherits EventArgs
        Public IsDataOK As Boolean
        Public 共通のデータ_インスタンス As cデータ_共通_特別療養費と特定治療
    End Class
End Class
