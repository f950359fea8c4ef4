Public Class c利用者_一覧
    Inherits c画面_簡易(Of f利用者_一覧)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class
