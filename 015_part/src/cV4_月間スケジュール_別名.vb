' The service-type constants of the types that inherit another type's row class, and the other names
' some callers use for these classes.
Partial Public Class cV4_月間スケジュール35_予防特定施設
    Public Shadows Const SERVICE_TYPE As String = "35"
End Class
Partial Public Class cV4_月間スケジュール36_地域密着型特定施設
    Public Shadows Const SERVICE_TYPE As String = "36"
End Class
Partial Public Class cV4_月間スケジュール37_予防認知GH
    Public Shadows Const SERVICE_TYPE As String = "37"
End Class
Partial Public Class cV4_月間スケジュール39_予防短期認知GH
    Public Shadows Const SERVICE_TYPE As String = "39"
End Class
Partial Public Class cV4_月間スケジュール2B_予防短期医療院
    Public Shadows Const SERVICE_TYPE As String = "2B"
End Class

Public Class cV4_月間スケジュール35_特定施設短期 : Inherits cV4_月間スケジュール35_予防特定施設 : End Class
Public Class cV4_月間スケジュール36_特定施設外部 : Inherits cV4_月間スケジュール36_地域密着型特定施設
    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
End Class
Public Class cV4_月間スケジュール37_認知GH外部 : Inherits cV4_月間スケジュール37_予防認知GH : End Class
Public Class cV4_月間スケジュール39_短期認外 : Inherits cV4_月間スケジュール39_予防短期認知GH : End Class
Public Class cV4_月間スケジュール2B_短期医療院 : Inherits cV4_月間スケジュール2B_予防短期医療院
    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
End Class
''' <summary>Type 22 at a sanatorium-type facility; its own add-on is the overnight-stay charge.</summary>
Public Class cV4_月間スケジュール22_介護療養型 : Inherits cV4_月間スケジュール22_短期老健
    Public Shared Code外泊時算定 As String
    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub
End Class
