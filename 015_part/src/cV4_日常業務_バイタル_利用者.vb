''' <summary>The vitals of one resident, listed for a month (page 1 of バイタル).</summary>
Public Class cV4_日常業務_バイタル_利用者
    Inherits c日常業務_利用者別記録一覧(Of fV4_日常業務_バイタル_利用者, cデータ_ケア記録用_バイタル記録)
    Public Sub New()
        MyBase.New("記録日時")
    End Sub
End Class

Public Class fV4_日常業務_バイタル_利用者
    Inherits f日常業務_利用者別記録一覧
End Class
