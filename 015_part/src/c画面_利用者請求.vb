Public Class c画面_利用者請求
    Inherits c画面_簡易(Of f画面_利用者請求)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f画面_利用者請求
    Inherits Form
End Class
