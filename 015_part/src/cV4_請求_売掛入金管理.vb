Public Class cV4_請求_売掛入金管理
    Inherits c画面_簡易(Of fV4_請求_売掛入金管理)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class fV4_請求_売掛入金管理
    Inherits Form
End Class
