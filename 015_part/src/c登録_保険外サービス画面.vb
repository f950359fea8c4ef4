''' <summary>
''' The screen of services outside the insurance: one charge of M_登録情報_保険外サービス bound to the form's
''' tagged controls, picked in the side list by its 課金コード and held by its 更新キー (Selected保険外_更新Key);
''' the tagged buttons add, save and delete.
''' </summary>
Public Class c登録_保険外サービス画面
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "M_登録情報_保険外サービス"
    Private WithEvents クライアントForm As f登録_保険外サービス画面
    Private mData As cデータ_登録_保険外サービス

    Public Sub New()
        クライアントForm = New f登録_保険外サービス画面
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_保険外サービス(CreateControlList(), DB_TBL_NAME)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", String.Format("[更新キー] = '{0}'", Replace(mFirstCare_共通情報.Selected保険外_更新Key, "'", "''")), "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(mFirstCare_共通情報.Selected保険外_更新Key <> "")
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.保険外サービス情報リスト
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then
            mFirstCare_共通情報.Selected保険外_更新Key = mData.更新キー
            m保険外サービスリスト.Click保険外サービス_課金コード = mData.課金コード
        End If
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        Notifyカテゴリ別共通リスト_非選択状態()
    End Function
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then m保険外サービスリスト.UnSelectHokengaiList()
    End Function

    ''' <summary>The side list gives the charge's 更新キー; "" (a new row) loads nothing.</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)
        If 更新キー = "" Then Exit Sub
        mFirstCare_共通情報.Selected保険外_更新Key = 更新キー
        クライアントForm_Myプログラム開始()
    End Sub
End Class
