Option Explicit On

Partial Public Class cV4_請求_基本

    ''' <summary>The unit of a row given by its service type and code, as 算定単位() gives it (callers pass the flag False).</summary>
    Public Shared Function 算定単位(ByVal iサービス種類 As String, ByVal iサービスコード As String, ByVal isフラグ As Boolean) As en.スケジュール_算定単位
        Dim w As New cV4_請求_基本()
        w.サービス種類 = iサービス種類
        w.サービスコード = iサービスコード
        Return w.算定単位()
    End Function
End Class
