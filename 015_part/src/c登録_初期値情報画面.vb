''' <summary>
''' The initial values screen: the one row of M_初期値情報 bound to the form's tagged controls, saved with its
''' tagged button; no side list.
''' </summary>
Public Class c登録_初期値情報画面
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "M_初期値情報"
    Private WithEvents クライアントForm As f登録_初期値情報画面
    Private mData As cデータ_登録_初期値情報

    Public Sub New()
        クライアントForm = New f登録_初期値情報画面
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_初期値情報(CreateControlList(), DB_TBL_NAME)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", "", "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(True)
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
End Class
