Public Class c認定調査
    Inherits c画面_簡易(Of f認定調査)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f認定調査
    Inherits Form
End Class
