Public Class cV4_日常業務_外出外泊
    Inherits c画面_簡易(Of fV4_日常業務_外出外泊)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class
