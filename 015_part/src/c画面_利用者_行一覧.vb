Imports FCLib

''' <summary>
''' A resident's sheet of several rows of one table (TData, bound to the tagged controls of a plain f利用者_行一覧 form):
''' the rows of the resident picked in the side resident list, in the sheet's order, in the form's list; a row picked
''' there loads by its 更新キー; the tagged buttons add (for the resident), save and delete.
''' </summary>
Public MustInherit Class c画面_利用者_行一覧(Of TForm As {f利用者_行一覧, New}, TData As {cデータ_基本, New})
    Inherits c画面_基本_利用者リストあり
    Protected クライアントForm As TForm
    Protected mData As TData
    Private m更新キー As String = ""
    Private mIsリスト作成中 As Boolean
    Private mOld_PK_Riyosya As String = ""

    Protected Sub New(ByVal iTblName As String)
        クライアントForm = New TForm
        初期処理前_コントロール非表示()
        AddHandler クライアントForm.lst行.SelectedIndexChanged, AddressOf lst行_SelectedIndexChanged
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = CType(Activator.CreateInstance(GetType(TData), CreateControlList(), iTblName), TData)
    End Sub

    ''' <summary>The list's order of the rows (an SQL Order By's columns).</summary>
    Protected MustOverride ReadOnly Property 並び順 As String
    ''' <summary>The text of a row in the form's list.</summary>
    Protected MustOverride Function 行の表示(ByVal iData As TData) As String

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mOld_PK_Riyosya = Selected利用者Key
        mData.LoadData("", mV4_Ado.SQL_検索_更新キー(m更新キー) & " And " & mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key), "")
        InvokeData2Screen()
        初期処理前_コントロール全表示()
        初期状態_コントロール全有効化(m更新キー <> "")
        make行リスト()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' The resident's rows in the sheet's order, the chosen one selected.
    ''' </summary>
    Private Sub make行リスト()
        mIsリスト作成中 = True
        With クライアントForm.lst行
            .Items.Clear()
            For Each r In cデータ_基本.MakeList(Of TData)(mData.SQL_TblName, mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key), 並び順)
                .Items.Add(New cComboData(行の表示(r), r.更新キー))
                If r.更新キー = m更新キー Then .SelectedIndex = .Items.Count - 1
            Next
        End With
        mIsリスト作成中 = False
    End Sub

    Private Sub lst行_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsリスト作成中 OrElse クライアントForm.lst行.SelectedItem Is Nothing Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Exit Sub
        m更新キー = CType(クライアントForm.lst行.SelectedItem, cComboData).内部キー
        クライアントForm_Myプログラム開始()
    End Sub

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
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

    ''' <summary>A row belongs to the resident the side list picked.</summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        InvokeScreen2Data = MyBase.InvokeScreen2Data()
        If mData.更新キー = "" Then GetType(TData).GetField("FK_利用者").SetValue(mData, Selected利用者Key)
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
            make行リスト()
        End If
    End Function

    ''' <summary>The side list gives the resident's key: the sheet shows that resident's rows.</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If "" = PK_Riyosya OrElse mOld_PK_Riyosya = PK_Riyosya Then Exit Sub
        m更新キー = ""
        クライアントForm_Myプログラム開始()
    End Sub
End Class
