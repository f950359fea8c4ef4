Public Class c登録_職員グループ画面
    Inherits c画面_簡易(Of f登録_職員グループ画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.職員情報リスト)
    End Sub
End Class

Public Class f登録_職員グループ画面
    Inherits Form
End Class
