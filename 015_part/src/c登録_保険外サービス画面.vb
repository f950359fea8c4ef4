Public Class c登録_保険外サービス画面
    Inherits c画面_簡易(Of f登録_保険外サービス画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.保険外サービス情報リスト)
    End Sub
End Class
