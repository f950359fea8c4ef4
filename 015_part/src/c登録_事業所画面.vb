Public Class c登録_事業所画面
    Inherits c画面_簡易(Of f登録_事業所画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.事業所情報リスト)
    End Sub
End Class
