''' <summary>One precaution row of T_利用者情報_注意事項 (the columns other classes name).</summary>
Public Class cデータ_利用者_注意事項
    Public FK_利用者 As String
    Public 姓名 As String
    Public 年月日 As Date
    Public 区分 As String
    Public 分類 As String
    Public 報告者 As String
    Public 内容 As String
End Class
