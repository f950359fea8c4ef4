''' <summary>
''' A billing job: which month (対象年月, yyyyMM) a billing calculation runs for; its residents are
''' the rows of T_請求管理_請求手順_利用者別 with its 作成番号.
''' </summary>
Public Class cデータ_請求手順定義
    Public 作成番号 As Integer
    Public 対象年月 As Integer
End Class
