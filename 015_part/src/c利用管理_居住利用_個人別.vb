''' <summary>
''' A screen class bound to the empty form below, built with list display 利用者情報リスト.
''' </summary>
Public Class c利用管理_居住利用_個人別
    Inherits c画面_簡易(Of f利用管理_居住利用_個人別)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f利用管理_居住利用_個人別
    Inherits Form
End Class
