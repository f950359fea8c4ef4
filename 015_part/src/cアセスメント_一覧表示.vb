''' <summary>
''' Binds the empty form fアセスメント_一覧表示 to c画面_簡易 with 利用者情報リスト.
''' </summary>
Public Class cアセスメント_一覧表示
    Inherits c画面_簡易(Of fアセスメント_一覧表示)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class fアセスメント_一覧表示
    Inherits Form
End Class
