Public Class c日常業務_日誌
    Inherits c画面_簡易(Of f日常業務_日誌)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f日常業務_日誌
    Inherits Form
End Class
