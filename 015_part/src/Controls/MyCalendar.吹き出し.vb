' Resets the selection: a fresh empty array, no picked day, then a repaint.
Partial Public Class MyCalendar
    ''' <summary>選択中の日をすべて外す</summary>
    Public Sub _MyClear選択日付()
        _My選択日リスト = New Boolean(31) {}
        _Myデフォルト日付 = 0
        Invalidate(True)
    End Sub
End Class
