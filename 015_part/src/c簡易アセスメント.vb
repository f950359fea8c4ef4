''' <summary>
''' Binds an empty form to the simple screen base and passes that base the 利用者情報リスト list setting.
''' </summary>
Public Class c簡易アセスメント
    Inherits c画面_簡易(Of f簡易アセスメント)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f簡易アセスメント
    Inherits Form
End Class
