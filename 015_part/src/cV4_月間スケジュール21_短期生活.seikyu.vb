Partial Public Class cV4_月間スケジュール21_短期生活
    ''' <summary>The other service type code this short stay is billed under; no file names one, so it is the type's own code.</summary>
    Public Shared Function SERVICE_TYPE_老人保健() As String
        Return SERVICE_TYPE
    End Function
End Class
