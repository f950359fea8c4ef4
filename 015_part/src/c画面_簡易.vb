Imports FCLib

''' <summary>
''' A screen that Run.DispatchPage opens with no data of its own: its form, and the shared list of its tab.
''' </summary>
Public MustInherit Class c画面_簡易(Of TForm As {Form, New})
    Inherits c画面_基本
    Protected WithEvents クライアントForm As TForm
    Private mList As en.XXリスト表示

    Protected Sub New(ByVal iList As en.XXリスト表示)
        mList = iList
        クライアントForm = New TForm
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        CreateControlList()
    End Sub

    ''' <summary>Nothing to load: the sheet keeps the client rectangle Run.Dispatchクライアント gave it.</summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return mList
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
End Class
