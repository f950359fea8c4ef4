Public Class c予定管理_食事管理情報
    Inherits c画面_簡易(Of f予定管理_食事管理情報)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f予定管理_食事管理情報
    Inherits Form
End Class
