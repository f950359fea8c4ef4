''' <summary>The meal and fluid intake of one resident, listed for a month (page 1 of 食事摂取).</summary>
Public Class cV4_日常業務_食事摂取_利用者
    Inherits c日常業務_利用者別記録一覧(Of fV4_日常業務_食事摂取_利用者, cデータ_ケア記録用_食事摂取記録)
    Public Sub New()
        MyBase.New("対象年月日")
    End Sub
End Class

Public Class fV4_日常業務_食事摂取_利用者
    Inherits f日常業務_利用者別記録一覧
End Class
