''' <summary>
''' Holds one user's basic-information record for the billing CSV, filled from an invoice; the CSV
''' writer, not these field positions, sets its column order.
''' </summary>
Public Class c利用者請求CSV_基本情報

    '基本情報
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public サービス区分 As String
    Public サービス区分明細 As String
    Public 利用者名 As String '漢字氏名120情報に「被保険者名」がないから入れた
    Public 利用者名フリガナ As String
    Public 請求書送付先宛名 As String
    Public 請求書送付先郵便番号 As String
    Public 請求書送付先住所 As String
    Public 事業所番号 As String '障害でもいい気がするが、マスター明細を見ると汎用性は無いみたい
    Public 事業所名 As String
    Public 事業所電話番号 As String
    Public 事業所住所 As String
    Public 居宅介護支援事業所番号 As String
    Public 居宅介護支援事業所名称 As String

End Class
