''' <summary>
''' Pairs the empty f利用者_TOP画面 form with the 利用者情報リスト list mode, which the constructor hands to the
''' generic base screen.
''' </summary>
Public Class c利用者_TOP画面
    Inherits c画面_簡易(Of f利用者_TOP画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f利用者_TOP画面
    Inherits Form
End Class
