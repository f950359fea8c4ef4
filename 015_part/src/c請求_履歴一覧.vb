Public Class c請求_履歴一覧
    Inherits c画面_簡易(Of f請求_履歴一覧)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f請求_履歴一覧
    Inherits Form
End Class
