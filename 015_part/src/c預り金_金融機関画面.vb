Public Class c預り金_金融機関画面
    Inherits c画面_簡易(Of f預り金_金融機関画面)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class
