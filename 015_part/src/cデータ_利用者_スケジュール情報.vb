''' <summary>
''' Residents' stays and outings in a period, per resident.
''' </summary>
Public Class cデータ_利用者_スケジュール情報
    Public Class cスケジュール情報
    End Class
End Class
