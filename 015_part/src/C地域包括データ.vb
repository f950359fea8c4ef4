' Plain record of three string fields, all starting empty.
Option Strict On
Option Explicit On

Friend Class C地域包括データ

    Friend FK_利用者 As String = ""

    Friend 地域包括_事業所番号 As String = ""
    Friend 担当者専門員番号 As String = ""

End Class
