''' <summary>
''' Opens a page on an empty form, passing リスト表示なし to its base.
''' </summary>
Public Class cV4_日常業務_TOP_機能説明画面
    Inherits c画面_簡易(Of fV4_日常業務_TOP_機能説明画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class fV4_日常業務_TOP_機能説明画面
    Inherits Form
End Class
