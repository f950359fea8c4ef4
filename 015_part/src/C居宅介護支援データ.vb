' Plain record; 届出年月日 holds Date.MinValue until a caller sets it.
Option Strict On
Option Explicit On

Friend Class C居宅介護支援データ

    Friend FK_利用者 As String = ""

    Friend 事業所番号 As String = ""
    Friend 届出年月日 As Date = Nothing
    Friend 担当者 As String = ""

End Class
