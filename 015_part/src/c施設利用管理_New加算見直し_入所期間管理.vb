Public Class c施設利用管理_New加算見直し_入所期間管理
    Inherits c画面_簡易(Of f施設利用管理_New加算見直し_入所期間管理)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
    End Sub
End Class

Public Class f施設利用管理_New加算見直し_入所期間管理
    Inherits Form
End Class
