' Plain mutable record: Friend fields only, with no methods or validation.
Option Strict On
Option Explicit On

Friend Class C公費データ

    Friend FK_利用者 As String = ""

    Friend 公費負担者番号 As String = ""
    Friend 公費受給者番号 As String = ""
    Friend 制度 As String = ""
    Friend 利用者負担額 As Integer = 0
    ''' <summary>
    ''' Nothing leaves both period dates at Date.MinValue until assigned.
    ''' </summary>
    Friend 有効期間_開始 As Date = Nothing
    Friend 有効期間_終了 As Date = Nothing

End Class
