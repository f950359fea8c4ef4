Imports FCLib

''' <summary>
''' The meal charge screen: one row of M_登録情報_食事課金 (cデータ_登録_食事課金) bound to the form's tagged controls, one
''' row a meal type (食事区分, 主食形態, 副食形態), picked in the form's list by its 更新キー; the meal types come from
''' 食種 (区分 0, 1, 2), the charge codes from the services outside the insurance.
''' </summary>
Public Class c登録_食事課金画面
    Inherits c画面_基本
    Private WithEvents クライアントForm As f登録_食事課金画面
    Private mData As cデータ_登録_食事課金
    Private m更新キー As String = ""
    Private mIsリスト作成中 As Boolean
    Private ReadOnly m食種名 As New Dictionary(Of Integer, String)

    Public Sub New()
        クライアントForm = New f登録_食事課金画面
        With クライアントForm
            For Each 食種 In cデータ_基本.MakeList(Of cデータ_登録_食種)(cデータ_登録_食種.TBL_NAME, "", "[PK_食種]")
                m食種名(食種.PK_食種) = 食種.名称
                Dim cmb As ComboBox = Choose(食種.区分 + 1, .cmb食事区分, .cmb主食形態, .cmb副食形態)
                If cmb IsNot Nothing Then cmb.Items.Add(New cComboData(食種.名称, CStr(食種.PK_食種)))
            Next
            For Each cmb In {.cmb朝食_課金コード, .cmb昼食_課金コード, .cmb夕食_課金コード}
                For Each s In If(mCashManager.mHokengaiService, {})
                    If s IsNot Nothing Then cmb.Items.Add(New cComboData(s.課金コード & " " & s.課金名称, s.課金コード))
                Next
            Next
        End With
        AddHandler クライアントForm.lst食事課金.SelectedIndexChanged, AddressOf lst食事課金_SelectedIndexChanged
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_食事課金(CreateControlList(), cデータ_登録_食事課金.TBL_NAME)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", mV4_Ado.SQL_検索_更新キー(m更新キー), "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(m更新キー <> "")
        make食事課金リスト()
    End Sub

    ''' <summary>
    ''' The rows of the table as meal type and the three charge codes, the chosen one selected.
    ''' </summary>
    Private Sub make食事課金リスト()
        mIsリスト作成中 = True
        With クライアントForm.lst食事課金
            .Items.Clear()
            For Each r In cデータ_基本.MakeList(Of cデータ_登録_食事課金)(cデータ_登録_食事課金.TBL_NAME, "", "[FK食種_食事区分],[FK食種_主食形態],[FK食種_副食形態]")
                Dim 名(2) As String
                m食種名.TryGetValue(r.FK食種_食事区分, 名(0)) : m食種名.TryGetValue(r.FK食種_主食形態, 名(1)) : m食種名.TryGetValue(r.FK食種_副食形態, 名(2))
                .Items.Add(New cComboData(String.Join("・", 名) & " " & r.朝食_課金コード & "/" & r.昼食_課金コード & "/" & r.夕食_課金コード, r.更新キー))
                If r.更新キー = m更新キー Then .SelectedIndex = .Items.Count - 1
            Next
        End With
        mIsリスト作成中 = False
    End Sub

    Private Sub lst食事課金_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsリスト作成中 OrElse クライアントForm.lst食事課金.SelectedItem Is Nothing Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Exit Sub
        m更新キー = CType(クライアントForm.lst食事課金.SelectedItem, cComboData).内部キー
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property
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

    ''' <summary>
    ''' One row a meal type: the monthly expansion (d実績の一括月展開) keys its charges by it.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            Dim ado As cAdo = fc.AdoObj_Seq
            ado.GetRs("Select [更新キー] From [M_登録情報_食事課金] Where [レコード削除情報] Is Null And [FK食種_食事区分] = @p0 And [FK食種_主食形態] = @p1 And [FK食種_副食形態] = @p2 And [更新キー] <> @p3",
                      .FK食種_食事区分, .FK食種_主食形態, .FK食種_副食形態, .更新キー)
            If Not ado.EOF Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "食種")
                Return False
            End If
        End With
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then m更新キー = mData.更新キー
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            m更新キー = ""
            make食事課金リスト()
        End If
    End Function
End Class
