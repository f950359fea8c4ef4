''' <summary>
''' Choices of the service-record list print, set by its dialog before printing; i利用者_一覧データ sorts by
''' mソート種類 and Isソート名前順. The print itself is in c印刷_実績一覧印刷.yoteiB.vb.
''' </summary>
Partial Public Class c印刷_実績一覧印刷
    Inherits cデータ_基本
    Public Shared 選択利用者Key As String
    Public Shared 印刷日付 As Date
    Public Shared mソート種類 As Integer
    Public Shared Isソート名前順, Is32_51_52, Is33_22_23, Is15_16, Is55, Is2A, Is保険外サービス As Boolean
End Class
