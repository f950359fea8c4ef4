''' <summary>Choices of the resident register print, set by c印刷ダイアログ_利用者台帳.</summary>
Public Class c印刷_利用者台帳
    Inherits cデータ_基本
    Public Shared 選択利用者Key As String
    Public Shared Isソート順_氏名 As Boolean
    Public Shared 印刷日付, 基準年月 As Date
    ''' <summary>Index of the dialog's combo: 0 all, 1 admitted or resident, 2 short stay.</summary>
    Public Shared 入退所区分 As Integer
End Class
