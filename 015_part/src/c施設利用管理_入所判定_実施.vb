Public Class c施設利用管理_入所判定_実施
    Inherits c画面_簡易(Of f施設利用管理_入所判定_実施)
    Public Sub New()
        MyBase.New(en.XXリスト表示.入所判定リスト)
    End Sub
End Class

Public Class f施設利用管理_入所判定_実施
    Inherits Form
End Class
