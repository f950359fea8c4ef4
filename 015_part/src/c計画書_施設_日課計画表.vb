Public Class c計画書_施設_日課計画表
    Inherits c画面_簡易(Of f計画書_施設_日課計画表)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f計画書_施設_日課計画表
    Inherits Form
End Class
