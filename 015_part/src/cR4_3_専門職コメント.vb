Public Class cR4_3_専門職コメント
    Inherits c画面_簡易(Of fR4_3_専門職コメント)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
    End Sub
End Class
