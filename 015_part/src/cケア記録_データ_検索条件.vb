''' <summary>
''' Search conditions of the care-record list.
''' </summary>
Public Class cケア記録_データ_検索条件
    Public Class 検索条件
    End Class
    Public Class 職員一覧
    End Class
    Public Class 経過記録条件
    End Class
    Public Class 連携記録条件
    End Class
    Public Class コントロール情報
    End Class
End Class
