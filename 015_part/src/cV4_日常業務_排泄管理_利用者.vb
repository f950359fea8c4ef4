''' <summary>The excretion records of one resident, listed for a month (page 1 of 排泄管理).</summary>
Public Class cV4_日常業務_排泄管理_利用者
    Inherits c日常業務_利用者別記録一覧(Of fV4_日常業務_排泄管理_利用者, cデータ_ケア記録用_排泄記録)
    Public Sub New()
        MyBase.New("記録日時")
    End Sub
End Class

Public Class fV4_日常業務_排泄管理_利用者
    Inherits f日常業務_利用者別記録一覧
End Class
