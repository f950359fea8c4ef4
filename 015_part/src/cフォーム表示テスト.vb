''' <summary>
''' Screen whose overrides accept everything: the constructor installs a no-op data object, creates
''' fV4_予定管理_食事管理情報 as the client form and marks its load completed, while IsDataOK always returns
''' True.
''' </summary>
Public Class cフォーム表示テスト
    Inherits c画面_基本_XXリストなし

    Private mData As cデータ_基本
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Run.クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Sub クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
    End Sub
    Public Sub New()
        mData = New cデータ_処理なしのダミー
        Run.クライアントForm = New fV4_予定管理_食事管理情報
        Run.クライアントFormLoadCompeted = True
    End Sub
End Class
