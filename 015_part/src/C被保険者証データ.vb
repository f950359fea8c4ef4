' Plain record; all strings start empty and all three dates start as Date.MinValue.
Option Strict On
Option Explicit On

Friend Class C被保険者証データ

    Friend FK_利用者 As String = ""

    Friend 保険者番号 As String = ""
    Friend 被保険者番号 As String = ""
    Friend 申請区分 As String = ""
    Friend 介護度 As String = ""

    Friend 有効期間開始日 As Date = Nothing
    Friend 有効期間終了日 As Date = Nothing
    Friend 認定日 As Date = Nothing

End Class
