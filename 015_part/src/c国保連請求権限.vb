''' <summary>
''' One office's row of a staff member's billing rights (M_登録情報_職員_請求処理機能).
''' </summary>
Public Class c国保連請求権限
    Public Property 事業所番号 As String
    Public Property 事業所名 As String
    Public Property 請求 As Boolean
    Public Property FC伝送 As Boolean
End Class
