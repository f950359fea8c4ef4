Public Class c日常業務_食事予定_設定
    Inherits c画面_簡易(Of f日常業務_食事予定_設定)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class
