Imports FCLib

''' <summary>
''' Screen controller for a resident's basic information (M_利用者_個人): shows the resident picked in
''' the list and saves new and changed residents. With the TMS link on, 新規登録 (TMS) picks the TMS
''' resident that the save then ties to this resident (u保存前処理).
''' </summary>
Partial Public Class c利用者_基本画面
    Private WithEvents mData As cデータ_利用者_基本
    Private mTmsCsuId As String = String.Empty
    Private WithEvents クライアントForm As f利用者_基本画面

    Sub New()
        Me.クライアントForm = New f利用者_基本画面
        AddHandler クライアントForm.btn新規登録_TM.Click, AddressOf btn新規登録_TM_Click
        ' The items a loaded 預金科目 is written as (cデータ_利用者_基本.LoadData_Ado), as the office's own screen lists them.
        クライアントForm.cmb預金科目.Items.AddRange({New cComboData("1.普通預金", "1.普通預金"), New cComboData("2.当座預金", "2.当座預金")})
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Me.mData = New cデータ_利用者_基本(MyBase.CreateControlList(), "M_利用者_個人")
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        If Selected利用者Key = "" Then
            MyBase.InvokeClearData()
        Else
            mData.LoadDataBy更新キー(mCashManager.Get利用者情報(Selected利用者Key).更新キー)
            MyBase.InvokeData2Screen()
        End If
        クライアントForm.btn新規登録_TM.Visible = IsVisibleBtnTmsから取得()
        bcShow利用者パネル(Selected利用者Key)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        クライアントForm_Myプログラム開始()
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

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>The TMS buttons show only with the TMS option and the resident link switched on.</summary>
    Private Function IsVisibleBtnTmsから取得() As Boolean
        Return m認証.IsTMSアップロード AndAlso mCashManager.m初期値情報.TMSと利用者情報の連携を行う
    End Function

    Private Sub btn新規登録_TM_Click(sender As Object, e As EventArgs)
        Using dlg As New dlgTMS利用者検索
            If dlg.ShowDialog() = DialogResult.OK Then mTmsCsuId = dlg.mTmsCsuId
        End Using
    End Sub

    ''' <summary>PK_利用者 is set by now, so the TMS resident can be tied to it.</summary>
    Private Sub mData_MySaveData_Lock直後(adoObj As cAdo, ByRef isCancel As Boolean) Handles mData._MySaveData_Lock直後
        u保存前処理()
    End Sub
End Class
