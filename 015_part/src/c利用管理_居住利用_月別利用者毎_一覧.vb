Public Class c利用管理_居住利用_月別利用者毎_一覧
    Inherits c画面_簡易(Of f利用管理_居住利用_月別利用者毎_一覧)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f利用管理_居住利用_月別利用者毎_一覧
    Inherits Form
End Class
