Friend Class c施設利用管理_入所判定_事前
    Inherits c画面_簡易(Of f施設利用管理_入所判定_事前)
    Public Sub New()
        MyBase.New(en.XXリスト表示.入所判定リスト)
    End Sub
End Class
