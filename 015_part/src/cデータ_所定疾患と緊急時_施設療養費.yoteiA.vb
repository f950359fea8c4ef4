Partial Public Class cデータ_所定疾患と緊急時_施設療養費
    ''' <summary>The month's provision rows the service days (f_Get提供日のサービス種類, the 他科受診 check) are read from.</summary>
    Public Sub s_Makeサービス提供日List(ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ))
        提供票データ_リスト = i提供票リスト
    End Sub
End Class
