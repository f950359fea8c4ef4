Public Class cV4_日常業務_バイタル_利用者
    Inherits c画面_簡易(Of fV4_日常業務_バイタル_利用者)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class fV4_日常業務_バイタル_利用者
    Inherits Form
End Class
