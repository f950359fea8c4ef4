' Plain record with no methods; callers fill every field directly.
Option Strict On
Option Explicit On

Friend Class C給付制限データ

    Friend FK_利用者 As String = ""

    Friend 内容 As String = ""
    Friend 区分 As String = ""
    Friend 開始日 As Date = Nothing
    Friend 終了日 As Date = Nothing
    ''' <summary>
    ''' 給付率 stays zero until assigned.
    ''' </summary>
    Friend 給付率 As Integer = 0
    Friend 給付内容 As String = ""

End Class
