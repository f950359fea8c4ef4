Imports FCLib

''' <summary>
''' The 居住 page of the services outside the insurance: one charge of M_登録情報_居住サービス (cデータ_登録_有料サービス)
''' bound to the form's tagged controls, picked in the form's list (the charges of the data class's cache, in their
''' order) by its 課金コード; the tagged buttons add, save and delete, and each save or delete renews the cache.
''' </summary>
Public Class c登録_保険外サービス画面_居住
    Inherits c画面_基本
    Private WithEvents クライアントForm As f登録_保険外サービス画面_居住
    Private mData As cデータ_登録_有料サービス
    Private m課金コード As String = ""
    Private mIsリスト作成中 As Boolean

    Public Sub New()
        クライアントForm = New f登録_保険外サービス画面_居住
        With クライアントForm
            For Each v As cデータ_登録_有料サービス.en課金単位 In {cデータ_登録_有料サービス.en課金単位.月単位, cデータ_登録_有料サービス.en課金単位.日単位, cデータ_登録_有料サービス.en課金単位.随時}
                .cmb課金単位.Items.Add(New cComboData(CInt(v) & "." & v.ToString, CInt(v) & "." & v.ToString))
            Next
            For Each v As cデータ_登録_有料サービス.en料金計算単位 In {cデータ_登録_有料サービス.en料金計算単位.固定, cデータ_登録_有料サービス.en料金計算単位.指定}
                .cmb料金計算単位.Items.Add(New cComboData(CInt(v) & "." & v.ToString, CInt(v) & "." & v.ToString))
            Next
        End With
        AddHandler クライアントForm.lst居住サービス.SelectedIndexChanged, AddressOf lst居住サービス_SelectedIndexChanged
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_有料サービス(CreateControlList(), cデータ_登録_有料サービス._TBL名)
        cデータ_登録_有料サービス.CreateCash(True)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", String.Format("[課金コード] = '{0}'", Replace(m課金コード, "'", "''")), "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(m課金コード <> "")
        make居住サービスリスト()
    End Sub

    ''' <summary>
    ''' The charges of the cache (the invalid ones too) in their order, the chosen one selected.
    ''' </summary>
    Private Sub make居住サービスリスト()
        mIsリスト作成中 = True
        With クライアントForm.lst居住サービス
            .Items.Clear()
            For Each r In cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, True)
                .Items.Add(New cComboData(r.課金コード & " " & r.課金名称, r.課金コード))
                If r.課金コード = m課金コード Then .SelectedIndex = .Items.Count - 1
            Next
        End With
        mIsリスト作成中 = False
    End Sub

    Private Sub lst居住サービス_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mIsリスト作成中 OrElse クライアントForm.lst居住サービス.SelectedItem Is Nothing Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then Exit Sub
        m課金コード = CType(クライアントForm.lst居住サービス.SelectedItem, cComboData).内部キー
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
    ''' The code (the cache's key: one charge a code) and the name are needed.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If .課金コード = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "課金コード")
                クライアントForm.txt課金コード.Focus()
                Return False
            ElseIf .更新キー <> cデータ_登録_有料サービス.Find(.課金コード).更新キー Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "課金コード[" & .課金コード & "]")
                クライアントForm.txt課金コード.Focus()
                Return False
            ElseIf .課金名称 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "課金名称")
                クライアントForm.txt課金名称.Focus()
                Return False
            End If
        End With
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then m課金コード = mData.課金コード
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            m課金コード = ""
            make居住サービスリスト()
        End If
    End Function
End Class
