''' <summary>
''' Data holder for one user's billing row: identity, insurer and support-office fields, the insured
''' amount, parallel per-column arrays sharing one index order, and totals.
''' </summary>
Public Class c行_データ
    Public FK_利用者 As String
    Public 利用者名 As String
    Public お支払い方法 As String
    Public 保険者番号 As String
    Public 保険者名 As String
    Public 被保険者番号 As String
    Public 要介護度 As String
    Public 居宅介護支援事業所番号 As String
    Public 居宅介護支援事業所名称 As String
    Public 保険対象分金額 As Integer

    Public 付帯と保険外サービス_個数_カラムList() As Integer    '個数カラムは金額と同一順に格納する。
    Public 付帯と保険外サービス_金額_カラムList() As Integer
    Public 付帯と保険外サービス_単位数_カラムList() As Integer
    Public 付帯と保険外サービス_地域単価_カラムList() As Double
    Public 合計請求金額 As Integer
    Public 合計保険外サービス As Integer
    Public 合計付帯サービス As Integer
    Public 公費請求額 As Integer
    Public 公費本人負担額 As Integer
End Class
