''' <summary>Choices of the insurance certificate list print, set by c印刷ダイアログ_被保険者証一覧.</summary>
Public Class c印刷_被保険者証一覧
    Inherits cデータ_基本
    Public Shared Isソート順_氏名, Is開始日付指定, Is終了日付指定, Is無効の利用者を印刷しない, Is死亡した利用者を印刷しない, Is3ヶ月後以内に終了する利用者のみ印刷する As Boolean
    Public Shared 印刷日付, 指定年月日 As Date
End Class
