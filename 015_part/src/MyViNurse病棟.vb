''' <summary>
''' Runs a list-and-detail editor for ward records, each tied to a server. LoadList reads every ward
''' row, ordered by server ID and ward code, binds the rows to the grid and can reselect one row by
''' its update key. Choosing a row copies it into the single working record mData and shows it on
''' screen. Edits set IsUpdate and leave only the save button on. SaveItem reads the screen back,
''' validates, asks for confirmation, saves and reloads, while DeleteItem deletes and reloads with
''' no row selected. InitializeData must run first, because every other method uses mData.
''' </summary>
Public Class MyViNurse病棟
    '''' <Summary>
    '''' データベースが変更されるかどうか
    '''' </Summary>
    Public Property IsUpdate As Boolean

    ''' <summary>
    ''' The one working record shared by the screen, save and delete; grid rows are copied into it
    ''' rather than edited in place.
    ''' </summary>
    Private mData As cデータ_登録_ViNurse病棟

    Public Sub InitializeData(ByRef itemList As List(Of cItemData))
        ' The item list passed here is reused for every row object that LoadList creates.
        mData = New cデータ_登録_ViNurse病棟(itemList)

    End Sub

    ''' <summary>
    ''' 新しいデータか
    ''' </summary>
    Protected ReadOnly Property IsNew As Boolean
        Get
            ' An empty update key marks a record that was never saved; SaveItem passes this flag
            ' to SaveData, and DeleteItem refuses to run on such a record.
            Return mData.更新キー = ""
        End Get
    End Property

    Public Sub LoadList(ByVal i更新キー As String)
        ' A null or empty key loads the grid with nothing selected, which is how DeleteItem
        ' reloads.
        Dim i選択するか As Boolean = (Not String.IsNullOrEmpty(i更新キー))

        Dim dataList As New List(Of cデータ_登録_ViNurse病棟)
        For Each ado As FCLib.cAdo In New FCLib.SelectAll(cデータ_登録_ViNurse病棟.TBL_NAME, "", "[VI_NURSE_サーバID], [VI_NURSE_病棟コード]", Nothing)
            Dim data As New cデータ_登録_ViNurse病棟(Me.mData.ItemList)
            data.LoadData_Ado(ado)
            dataList.Add(data)
        Next
        Me.SetGridDataSource(dataList)

        If i選択するか Then
            '' データを選択
            For Each row As DataGridViewRow In dgv病棟.Rows
                Dim item As cデータ_登録_ViNurse病棟 = TryCast(row.DataBoundItem, cデータ_登録_ViNurse病棟)
                If item Is Nothing Then Continue For
                If item.更新キー = i更新キー Then
                    ' Moving CurrentCell can raise SelectionChanged, but SelectItem is also called
                    ' here directly so the detail area is filled either way.
                    dgv病棟.CurrentCell = dgv病棟(0, row.Index)
                    Me.SelectItem(item)
                    Exit For
                End If
            Next

            ' These buttons are set even if no row matched the key.
            Me.SetButtonsEnabled(True, False, True)
        Else
            '' データを未選択とする
            Me.ClearItem()
            Me.IsUpdate = False
            Me.SetButtonsEnabled(True, False, False)

            Me.ClearGridSelection()
            ' The detail panel stays disabled until SelectItem runs, including the new-record path
            ' that passes Nothing.
            pnlDetail.Enabled = False
        End If
    End Sub


    Public Sub SelectItem(ByVal item As cデータ_登録_ViNurse病棟)
        Me.SetServerComboItems()
        ' Nothing starts a new record: fields are cleared and every button stays off until an edit
        ' turns save on.
        If item Is Nothing Then
            Me.ClearItem()
            Me.SetButtonsEnabled(False, False, False)
            Me.ClearGridSelection()
        Else
            cデータ_基本.CopyTo(item, mData)
            mData.Data2Screen()
            Me.SetButtonsEnabled(True, False, True)
        End If
        pnlDetail.Enabled = True

        ' Reset last, after the screen is filled, so the record starts out unmodified.
        Me.IsUpdate = False
    End Sub


    ''' <summary>
    ''' データの整合性を確認します
    ''' </summary>
    Protected Function IsDataOK() As Boolean
        ''  サーバ指定
        If mData.VI_NURSE_サーバID <= 0 Then
            MsgBox("サーバを選択してください")
            Return False
        End If

        ''  病棟コード必須
        If String.IsNullOrWhiteSpace(mData.VI_NURSE_病棟コード) Then
            MsgBox("病棟コードを入力してください")
            Return False
        End If

        ''  病棟名必須
        If String.IsNullOrWhiteSpace(mData.VI_NURSE_病棟名) Then
            MsgBox("病棟名を入力してください")
            Return False
        End If

        ''  重複チェック
        Dim list As IList(Of cデータ_登録_ViNurse病棟) = DirectCast(dgv病棟.DataSource, IList(Of cデータ_登録_ViNurse病棟))
        For Each item As cデータ_登録_ViNurse病棟 In list
            If item.更新キー = mData.更新キー Then Continue For

            If item.VI_NURSE_サーバID = mData.VI_NURSE_サーバID AndAlso item.VI_NURSE_病棟コード = mData.VI_NURSE_病棟コード Then
                MsgBox("同じ病棟コードがすでに登録されています")
                Return False
            End If
        Next

        Return True
    End Function

    Public Function SaveItem() As Boolean
        ' The screen is copied into mData first, so validation sees the current input.
        mData.Screen2Data()
        If Me.IsDataOK() = False Then Return False

        ' The confirmation dialog appears unless the ini setting turns it off.
        If FCLib.PropIni.Is保存確認メッセージなし = False Then
            Using dlg As New d保存確認
                If dlg.ShowDialog(Run.メインフレームForm) <> DialogResult.Yes Then Return False
            End Using
        End If

        If mData.SaveData(Me.IsNew, "", "") = False Then Return False
        ' The reload finds the record by mData's update key and selects it again.
        Me.LoadList(mData.更新キー)
        Return True
    End Function

    Public Function DeleteItem() As Boolean
        If Me.IsNew Then Return False

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return False
        If mData.DeleteData("", "") = False Then Return False
        Me.LoadList(Nothing)
        Return True
    End Function

    Protected Sub ClearItem()
        mData.ClearData()
        mData.Data2Screen()
    End Sub


    Protected Sub SetServerComboItems()
        ' The combo is filled only once, on the first SelectItem; later calls keep the existing
        ' items.
        If cboServer.Items.Count > 0 Then Return

        For Each item As FCLib.cAdo In New FCLib.SelectAll(cデータ_登録_ViNurseサーバ.TBL_NAME, "", "[VI_NURSE_サーバID]", Nothing)
            Dim data As New FCLib.cComboData(item.GetString("IPアドレス"), item.GetInt("VI_NURSE_サーバID").ToString)
            cboServer.Items.Add(data)
        Next
        If cboServer.Items.Count = 0 Then
            MsgBox("Vi-nurse サーバ情報を登録してください。")
        End If
    End Sub


#Region "コントロール値変更でデータ移送を行う"


    Protected Sub Event_値変更(sender As System.Object, e As System.EventArgs)
        Me.IsUpdate = True
        ' Nothing leaves the delete button as it is.
        Me.SetButtonsEnabled(False, True, Nothing)
    End Sub
#End Region


#Region "子メソッド 他"

    Protected Sub SetGridDataSource(ByVal list As IList(Of cデータ_登録_ViNurse病棟))
        ' Keeps rebinding from running SelectItem through the SelectionChanged handler; Finally
        ' clears the flag even if binding throws.
        mSkipGridSelectionChanged = True
        Try
            Me.dgv病棟.AutoGenerateColumns = False
            Me.dgv病棟.DataSource = New System.ComponentModel.BindingList(Of cデータ_登録_ViNurse病棟)(list)

        Finally
            mSkipGridSelectionChanged = False
        End Try
    End Sub

    ''' <summary>
    ''' Each nullable argument that is Nothing leaves its button unchanged.
    ''' </summary>
    Protected Sub SetButtonsEnabled(ByVal canCreate? As Boolean, ByVal canUpdate? As Boolean, ByVal canDelete? As Boolean)
        mSkipGridSelectionChanged = True
        Try
            If canCreate.HasValue Then btn新規作成.Enabled = canCreate.Value
            If canUpdate.HasValue Then btn保存.Enabled = canUpdate.Value
            If canDelete.HasValue Then btn削除.Enabled = canDelete.Value

        Finally
            mSkipGridSelectionChanged = False
        End Try
    End Sub
#End Region


#Region "選択されている行のデータを取得 など、DataGridView に依存の処理"

    Protected mSkipGridSelectionChanged As Boolean

    Protected Function GetGridBoundItem() As cデータ_登録_ViNurse病棟
        If dgv病棟.SelectedRows.Count = 0 Then Return Nothing

        ' Only the first selected row is used.
        Dim r As Integer = dgv病棟.SelectedRows(0).Index
        If r < 0 Then Return Nothing

        Return TryCast(dgv病棟.Rows(r).DataBoundItem, cデータ_登録_ViNurse病棟)
    End Function
#End Region


#Region "イベント等。コードから発生させない処理も含む。"


    Protected Sub ClearGridSelection()
        dgv病棟.ClearSelection()
        dgv病棟.CurrentCell = Nothing
    End Sub

    Private Sub dgv病棟_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgv病棟.SelectionChanged
        ' Ignores selection events that occur while the code itself is changing the grid or
        ' buttons.
        If mSkipGridSelectionChanged Then Return

        Dim data As cデータ_登録_ViNurse病棟 = Me.GetGridBoundItem
        ' When the selection is cleared there is no bound item, so the current detail is kept.
        If data Is Nothing Then Return

        Me.SelectItem(data)
    End Sub


#End Region



    Private Sub cboServer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboServer.SelectedIndexChanged
        Call Event_値変更(sender, e)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtWardCode.TextChanged
        Call Event_値変更(sender, e)
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles txtWardName.TextChanged
        Call Event_値変更(sender, e)
    End Sub
End Class
