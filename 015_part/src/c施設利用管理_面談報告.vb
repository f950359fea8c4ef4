Friend Class c施設利用管理_面談報告
    Inherits c画面_簡易(Of f施設利用管理_面談報告)
    Public Sub New()
        MyBase.New(en.XXリスト表示.申込者リスト)
    End Sub
End Class
