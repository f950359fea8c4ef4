Partial Public Class MyHistoryCombo
    ''' <summary>The choices become exactly the given texts.</summary>
    Public Sub _Myデータリスト作成(texts As String())
        _Myヒストリデータの追加(texts, True)
    End Sub
End Class
