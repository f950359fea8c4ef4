''' <summary>
''' Blank top screen with no data, no side list, empty form.
''' </summary>
Public Class c登録_TOP画面
    Inherits c画面_簡易(Of f登録_TOP画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f登録_TOP画面
    Inherits Form
End Class
