Public Class c登録_初期値情報画面
    Inherits c画面_簡易(Of f登録_初期値情報画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class
