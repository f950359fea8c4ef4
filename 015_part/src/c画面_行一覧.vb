Imports FCLib

''' <summary>
''' A sheet of several rows of one table (TData, bound to the tagged controls of the form) whose rows stand in a list on
''' the form itself: the rows that fit 検索条件, in the sheet's order; a row picked there loads by its 更新キー; the tagged
''' buttons add, save and delete.
''' </summary>
Public MustInherit Class c画面_行一覧(Of TForm As {Form, New}, TData As {cデータ_基本, New})
    Inherits c画面_基本
    Protected クライアントForm As TForm
    Protected mData As TData
    Private m更新キー As String = ""
    Private mIsリスト作成中 As Boolean

    Protected Sub New(ByVal iTblName As String)
        クライアントForm = New TForm
        初期処理前_コントロール非表示()
        AddHandler リスト.SelectedIndexChanged, AddressOf リスト_SelectedIndexChanged
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = CType(Activator.CreateInstance(GetType(TData), CreateControlList(), iTblName), TData)
    End Sub

    ''' <summary>The form's list of the rows.</summary>
    Protected MustOverride ReadOnly Property リスト As ListBox
    ''' <summary>The list's order of the rows (an SQL Order By's columns).</summary>
    Protected MustOverride ReadOnly Property 並び順 As String
    ''' <summary>The text of a row in the form's list.</summary>
    Protected MustOverride Function 行の表示(ByVal iData As TData) As String
    ''' <summary>The rows the sheet shows (an SQL condition); "" is all.</summary>
    Protected Overridable ReadOnly Property 検索条件 As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>The rows of the list: those of the table that fit 検索条件, in 並び順.</summary>
    Protected Overridable Function 行リスト() As IEnumerable(Of TData)
        Return cデータ_基本.MakeList(Of TData)(mData.SQL_TblName, 検索条件, 並び順)
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", mV4_Ado.SQL_検索_更新キー(m更新キー) & If(検索条件 = "", "", " And " & 検索条件), "")
        InvokeData2Screen()
        初期処理前_コントロール全表示()
        初期状態_コントロール全有効化(m更新キー <> "", {リスト})
        make行リスト()
    End Sub

    ''' <summary>
    ''' The rows in the sheet's order, the chosen one selected.
    ''' </summary>
    Private Sub make行リスト()
        mIsリスト作成中 = True
        With リスト
            .Items.Clear()
            For Each r In 行リスト()
                .Items.Add(New cComboData(行の表示(r), r.更新キー))
                If r.更新キー = m更新キー Then .SelectedIndex = .Items.Count - 1
            Next
        End With
        mIsリスト作成中 = False
    End Sub

    Private Sub リスト_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsリスト作成中 OrElse リスト.SelectedItem Is Nothing Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Exit Sub
        m更新キー = CType(リスト.SelectedItem, cComboData).内部キー
        クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>A sheet shown afresh starts with no row picked.</summary>
    Protected Sub Clear選択()
        m更新キー = ""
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
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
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
End Class
