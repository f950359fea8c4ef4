Public Class c登録_保険外サービス画面_居住
    Inherits c画面_簡易(Of f登録_保険外サービス画面_居住)
    Public Sub New()
        MyBase.New(en.XXリスト表示.保険外サービス情報リスト)
    End Sub
End Class

Public Class f登録_保険外サービス画面_居住
    Inherits Form
End Class
