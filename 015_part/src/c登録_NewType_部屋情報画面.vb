Imports FCLib

''' <summary>
''' The room registration screen: one row of M_登録情報_部屋 (cデータ_NewType_登録_部屋情報) bound to the form's tagged
''' controls, picked in the form's room list by its 更新キー (Selected部屋情報Key); the tagged buttons add, save and delete.
''' </summary>
Partial Public Class c登録_NewType_部屋情報画面
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "M_登録情報_部屋"
    Private WithEvents クライアントForm As f登録_NewType_部屋情報画面
    Private mData As cデータ_NewType_登録_部屋情報
    Private mIsリスト作成中 As Boolean

    Public Sub New()
        クライアントForm = New f登録_NewType_部屋情報画面
        With クライアントForm.cmb居住区分.Items
            .Add(New cComboData("", ""))
            For Each v As cデータ_NewType_登録_部屋情報.en部屋情報_居住区分 In {cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.認知症専門棟多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準個室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準従来個室, cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型多床室,
                    cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型準個室}
                .Add(New cComboData(v.ToString, CStr(CInt(v))))
            Next
        End With
        AddHandler クライアントForm.lst部屋.SelectedIndexChanged, AddressOf lst部屋_SelectedIndexChanged
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_NewType_登録_部屋情報(CreateControlList(), DB_TBL_NAME)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", mV4_Ado.SQL_検索_更新キー(mFirstCare_共通情報.Selected部屋情報Key), "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(mFirstCare_共通情報.Selected部屋情報Key <> "")
        make部屋リスト()
    End Sub

    ''' <summary>
    ''' The rooms of the table in their order of registration (表示用通番), the chosen one selected.
    ''' </summary>
    Private Sub make部屋リスト()
        mIsリスト作成中 = True
        With クライアントForm.lst部屋
            .Items.Clear()
            For Each r In cデータ_基本.MakeList(Of cデータ_NewType_登録_部屋情報)(DB_TBL_NAME, "", "[表示用通番]")
                .Items.Add(New cComboData(r.コード & " " & r.部屋名称, r.更新キー))
                If r.更新キー = mFirstCare_共通情報.Selected部屋情報Key Then .SelectedIndex = .Items.Count - 1
            Next
        End With
        mIsリスト作成中 = False
    End Sub

    Private Sub lst部屋_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsリスト作成中 OrElse クライアントForm.lst部屋.SelectedItem Is Nothing Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Exit Sub
        mFirstCare_共通情報.Selected部屋情報Key = CType(クライアントForm.lst部屋.SelectedItem, cComboData).内部キー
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
    ''' The code's first four characters (kind, floor, …) and the name are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        If Len(mData.コード) < 4 Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "コード(4桁)")
            クライアントForm.txtコード.Focus()
            Return False
        ElseIf mData.部屋名称 = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "部屋名称")
            クライアントForm.txt部屋名称.Focus()
            Return False
        End If
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then mFirstCare_共通情報.Selected部屋情報Key = mData.更新キー
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            mFirstCare_共通情報.Selected部屋情報Key = ""
            make部屋リスト()
        End If
    End Function
End Class
