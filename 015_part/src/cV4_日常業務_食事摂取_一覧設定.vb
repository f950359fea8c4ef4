Public Class cV4_日常業務_食事摂取_一覧設定
    Inherits c画面_簡易(Of fV4_日常業務_食事摂取_一覧設定)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class fV4_日常業務_食事摂取_一覧設定
    Inherits Form
End Class
