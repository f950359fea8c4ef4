''' <summary>
''' Hosts LantaTecForm as a simple screen shown without a list.
''' </summary>
Public Class LantaTec
    Inherits c画面_簡易(Of LantaTecForm)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class
