''' <summary>
''' Binds the empty form fクライアント_施設サービス計画_一覧表示 to c画面_簡易 with リスト表示なし.
''' </summary>
Public Class cクライアント_施設サービス計画_一覧表示
    Inherits c画面_簡易(Of fクライアント_施設サービス計画_一覧表示)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class fクライアント_施設サービス計画_一覧表示
    Inherits Form
End Class
