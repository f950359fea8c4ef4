Public Class c日常業務_FAX連絡票
    Inherits c画面_簡易(Of f日常業務_FAX連絡票)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class

Public Class f日常業務_FAX連絡票
    Inherits Form
End Class
