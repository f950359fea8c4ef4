' Runs a WinForms screen for maintaining meal-type records: a grid lists records filtered by a
' section combo, and an editor pane beside it loads, edits, saves and deletes one record at a
' time. Clicking a row copies its cells into mData and the editor; any edit enables Save, and Save
' or Delete writes under a database lock, then reloads the list and clears the editor. Changing
' the combo, clicking another row or clicking the shared category list first runs the base class's
' save prompt, then calls Save食種, and cancels the move if saving did not succeed. oldRowIndex,
' old区分Index, is保存成功 and the button states are the shared state that ties these paths together.
Option Strict On
Imports FCLib
Imports FcElneroProvider
Imports 施設版.cデータ_基本


Public Class c登録_食種画面
    Inherits c画面_基本

    ''' <summary>
    ''' フォームのインスタンスを取得または設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private WithEvents クライアントForm As f登録_食種

    ''' <summary>
    ''' Replaced by a fresh object in New食種 and filled from the grid row or editor, so any reference
    ''' taken earlier goes stale.
    ''' </summary>
    Private mData As cデータ_登録_食種                    ' データクラスへの参照
    ''' <summary>
    ''' Built in the constructor from 食種区分, so keys 0, 1 and 2 map to the three section names in
    ''' that order; stored 区分 values are these keys.
    ''' </summary>
    Private sectionList As Dictionary(Of Integer, String)
    ''' <summary>
    ''' Used both as DataTable column names and as grid DataPropertyName and Name, so both must stay
    ''' in step with headers and visibles index by index.
    ''' </summary>
    Private dataNames() As String = {"更新キー", "PK_食種", "区分", "名称", "無効", "無効理由"}
    Private headers() As String = {"更新キー", "PK_食種", "区分", "名称", "無効", "無効理由"}
    Private visibles() As Boolean = {False, False, True, True, False, False}
    ''' <summary>
    ''' Position of "無効" in dataNames; CellFormatting reads that column by this index.
    ''' </summary>
    Private colIndex無効 As Integer = 4

    ''' <summary>
    ''' Set by 新規作成のデータ複写後の処理 during the base new-item dialog, so Click_新規ボタン knows whether to keep
    ''' copied values or blank the editor.
    ''' </summary>
    Private isCopyData As Boolean = False
    ''' <summary>
    ''' Result of the last Save食種; callers reset it to False before saving so that a validation
    ''' failure, which exits without setting it, reads as not saved.
    ''' </summary>
    Private is保存成功 As Boolean = False
    Private 食種区分() As String = {"食事区分", "主食形態", "副食形態"}
    ''' <summary>
    ''' Grid row currently loaded into the editor, or -1 when the editor holds a new or cleared
    ''' entry.
    ''' </summary>
    Private oldRowIndex As Integer = -1
    ''' <summary>
    ''' Combo index in effect before the current change, used to restore the combo when a prompted
    ''' save fails.
    ''' </summary>
    Private old区分Index As Integer = 0

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
    End Function


    ''' <summary>
    ''' 対象のフォームに対するメインのデータクラスが存在する場合は、そのデータクラスのインスタンスを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>継承されたクラスで存在する場合には、オーバーライドすること</remarks>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    ''' <summary>
    ''' クライアントFormを取得する（A2O側で、この関数を作成し、Form設定すること)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' クライアントFormをNothingする（A2O側で、この関数を作成し、Form設定すること)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

    End Sub

    Public Overrides ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' Copying into a new entry is offered only while a stored record, one with a non-empty
            ' key, is loaded.
            Return Not mData.更新キー = ""
        End Get
    End Property

    ''' <summary>
    ''' Clearing the key and PK makes Save食種 treat the copied values as a new record, since it
    ''' decides isNew from an empty 更新キー.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        mData.更新キー = ""
        mData.PK_食種 = 0
        クライアントForm.view食種.CurrentCell = Nothing
        oldRowIndex = -1
        isCopyData = True
    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        ' Reset before the base call, because the base dialog may call 新規作成のデータ複写後の処理, which sets
        ' it back to True.
        isCopyData = False
        MyBase.Click_新規ボタン(sender, e)
        If m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.項目未入力 Then

        Else
            ' Without a copy, the filter is reset to all sections and the editor is cleared and
            ' enabled; with a copy, the copied values stay and Save is enabled straight away.
            If Not isCopyData Then
                クライアントForm.cbx区分.SelectedIndex = 0
                Me.select食種一覧(CType(クライアントForm.cbx区分.SelectedItem, DictionaryEntry).Key.ToString)
                New食種(True)
                btnStateChanging(False, False, False)
            Else
                btnStateChanging(False, True, False)
            End If
            With クライアントForm
                .txt食種名.Focus()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Before the shared category list moves away, pending edits go through the base save prompt: a
    ''' completed prompt saves, and the move is cancelled if that save fails, if the prompt reports
    ''' missing input, or on any other status, while 保存キャンセル lets it go on without saving.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        is保存成功 = False
        isCancel = False
        If クライアントForm.btn保存.Enabled = True Then
            MyBase.Click_保存ボタン(Nothing, Nothing)
            IsUpdate = False
            Select Case mClick保存ボタン_ステータス
                Case en.保存ボタン_ステータス.保存完了 : Save食種(False) : isCancel = Not is保存成功
                Case en.保存ボタン_ステータス.項目未入力 : isCancel = True
                Case en.保存ボタン_ステータス.保存キャンセル
                Case Else : isCancel = True
            End Select
        End If
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub


    ''' <summary>
    ''' The columns are built before the first DataSource is bound, and the combo is filled before
    ''' its handlers are attached, so setting SelectedIndex = 0 there runs no change logic.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f登録_食種

        Me.sectionList = New Dictionary(Of Integer, String)
        For i As Integer = 0 To 食種区分.Length - 1
            Me.sectionList.Add(i, 食種区分(i))
        Next

        setView食種一覧()
        select区分リスト()
        select食種一覧("")

        'イベント登録
        AddHandler クライアントForm.Shown, AddressOf クライアントForm_Shown
        AddHandler クライアントForm.view食種.DataError, AddressOf view食種一覧_DataError
        AddHandler クライアントForm.view食種.CellFormatting, AddressOf view食種一覧_CellFormatting
        AddHandler クライアントForm.view食種.KeyDown, AddressOf クライアントForm_view食種一覧_KeyDown
        AddHandler クライアントForm.txt食種名.TextChanged, AddressOf クライアントForm_食種_Changed
        AddHandler クライアントForm.rbt食事区分.CheckedChanged, AddressOf クライアントForm_食種_Changed
        AddHandler クライアントForm.rbt主食形態.CheckedChanged, AddressOf クライアントForm_食種_Changed
        AddHandler クライアントForm.rbt副食形態.CheckedChanged, AddressOf クライアントForm_食種_Changed
        ' Attached through hendlerControl区分 so the same pair can be detached and reattached around
        ' save prompts.
        hendlerControl区分(True)
        AddHandler クライアントForm.chk無効.CheckedChanged, AddressOf クライアントForm_chk無効_changed
        AddHandler クライアントForm.txt無効.TextChanged, AddressOf クライアントForm_食種_Changed
        AddHandler クライアントForm.btn新規.Click, AddressOf Click_新規ボタン
        AddHandler クライアントForm.btn保存.Click, AddressOf クライアントForm_btn保存Click
        AddHandler クライアントForm.btn削除.Click, AddressOf クライアントForm_btn削除Click

        ' Starts with an empty, disabled editor until a row is clicked or New is pressed.
        New食種(False)
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
    End Sub
    ''' <summary>
    ''' Detaches the combo and row-click handlers while a prompted save runs, so restoring the combo
    ''' index or reselecting a row does not re-enter these handlers.
    ''' </summary>
    Private Sub hendlerControl区分(added As Boolean)
        If added Then
            AddHandler クライアントForm.cbx区分.SelectedIndexChanged, AddressOf クライアントForm_cbx区分_Changed
            AddHandler クライアントForm.view食種.CellClick, AddressOf クライアントForm_view食種一覧Click
        Else
            RemoveHandler クライアントForm.cbx区分.SelectedIndexChanged, AddressOf クライアントForm_cbx区分_Changed
            RemoveHandler クライアントForm.view食種.CellClick, AddressOf クライアントForm_view食種一覧Click
        End If
    End Sub
#Region "IHensyu_Kakutyou"
    ''' <summary>
    ''' Setting these controls fires the change handlers, which enable Save; the closing
    ''' btnStateChanging therefore runs last and leaves only New enabled.
    ''' </summary>
    Private Sub New食種(enabled As Boolean)
        mData = New cデータ_登録_食種
        IsUpdate = False

        With クライアントForm
            .rbt食事区分.Checked = True
            .txt食種名.Text = ""
            .chk無効.Checked = False
            .txt無効.Text = ""
            .txt無効.Enabled = False
            .view食種.CurrentCell = Nothing
            oldRowIndex = -1

            .rbt食事区分.Enabled = enabled
            .rbt主食形態.Enabled = enabled
            .rbt副食形態.Enabled = enabled
            .txt食種名.Enabled = enabled
            .chk無効.Enabled = enabled
        End With
        btnStateChanging(True, False, False)
    End Sub

    'ボタン有効状態切り替え
    Private Sub btnStateChanging(isNew As Boolean, isSave As Boolean, isDelete As Boolean)
        With クライアントForm
            .btn新規.Enabled = isNew
            .btn保存.Enabled = isSave
            .btn削除.Enabled = isDelete
        End With
    End Sub

    '区分にデータ反映
    Private Sub setSectionObject(key As Integer)
        Select Case key
            Case 0 : クライアントForm.rbt食事区分.Checked = True
            Case 1 : クライアントForm.rbt主食形態.Checked = True
            Case 2 : クライアントForm.rbt副食形態.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Linear search by name; with no match the loop falls through and the function yields
    ''' Integer's default 0.
    ''' </summary>
    Private Function getSectionListKey(value As String) As Integer
        For Each kvp As KeyValuePair(Of Integer, String) In sectionList
            If kvp.Value = value Then
                Return kvp.Key
            End If
        Next
    End Function

    ''' <summary>
    ''' Gathers every problem before showing one message; for example a blank name plus a
    ''' 60-character reason gives two lines. The name is trimmed only for the empty check, so its
    ''' length limit counts surrounding spaces.
    ''' </summary>
    Private Function check食種情報() As Boolean
        Dim ret As Boolean = True
        Dim err As New List(Of String)
        With クライアントForm
            If Not .rbt食事区分.Checked And Not .rbt主食形態.Checked And Not .rbt副食形態.Checked Then
                err.Add("区分は必須項目です。")
            End If

            If .txt食種名.Text.Trim = "" Then
                err.Add("食種名は必須項目です。")
            ElseIf .txt食種名.Text.Length > 50 Then
                err.Add("食種名は最大50文字以内で入力してください。")
            End If


            If .txt無効.Text.Length > 50 Then
                err.Add("無効理由は最大50文字以内で入力してください。")
            End If
        End With

        If err.Count > 0 Then
            MsgBox(String.Join(vbCrLf, err))
            ret = False
        End If

        Return ret
    End Function

    ''' <summary>
    ''' 一覧の表示のためのカラム設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setView食種一覧()
        ' Only 区分 and 名称 are visible; the hidden key, PK, 無効 and 無効理由 columns still carry values
        ' that the row-click handler and CellFormatting read back.
        Dim column As DataGridViewTextBoxColumn
        For i As Integer = 0 To dataNames.Length - 1
            column = New DataGridViewTextBoxColumn
            column.DataPropertyName = dataNames(i)
            column.Name = dataNames(i)
            column.HeaderText = headers(i)
            column.Visible = visibles(i)
            column.Width = 250
            column.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            column.CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            クライアントForm.view食種.Columns.Add(column)
        Next
        クライアントForm.view食種.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        クライアントForm.view食種.AutoResizeRows(DataGridViewAutoSizeRowsMode.DisplayedCells)
    End Sub

    ''' <summary>
    ''' Item 0 carries an empty key, which select食種一覧 treats as no filter; items 1 to 3 carry keys
    ''' "0" to "2", so combo index i+1 selects section i.
    ''' </summary>
    Private Sub select区分リスト()
        With クライアントForm.cbx区分
            .Items.Clear()
            .ValueMember = "key"
            .DisplayMember = "value"
            Dim data As DictionaryEntry
            data = New DictionaryEntry("", " (全て)")
            .Items.Add(data)
            For Each k As Integer In Me.sectionList.Keys
                data = New DictionaryEntry(k.ToString, Me.sectionList(k))
                .Items.Add(data)
            Next
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub クライアントForm_Shown(sender As Object, e As EventArgs)
        クライアントForm.view食種.CurrentCell = Nothing
        oldRowIndex = -1
    End Sub

    Private Sub クライアントForm_cbx区分_Changed(sender As Object, e As EventArgs)
        ' Reselecting the same index does nothing, so the restore in the failure path below cannot
        ' loop.
        If クライアントForm.cbx区分.SelectedIndex = Me.old区分Index Then
        Else
            If クライアントForm.btn保存.Enabled = True Then
                hendlerControl区分(False)
                Me.is保存成功 = False
                Dim chk As Boolean = False
                MyBase.Click_保存ボタン(Nothing, Nothing)
                IsUpdate = False
                Select Case mClick保存ボタン_ステータス
                    Case en.保存ボタン_ステータス.保存完了 : Save食種(True) : chk = Not is保存成功
                    Case en.保存ボタン_ステータス.項目未入力 : chk = True
                    Case en.保存ボタン_ステータス.保存キャンセル
                    Case Else : chk = True
                End Select
                ' On failure the combo goes back to the old index while handlers are still
                ' detached, so no reload happens.
                If chk Then
                    クライアントForm.cbx区分.SelectedIndex = Me.old区分Index
                    hendlerControl区分(True)
                    Exit Sub
                End If
                hendlerControl区分(True)
            End If
            ' The list is reloaded with the new filter and the editor cleared, whether there were
            ' no pending edits or the prompted save succeeded.
            Me.old区分Index = クライアントForm.cbx区分.SelectedIndex
            Me.select食種一覧(CType(クライアントForm.cbx区分.SelectedItem, DictionaryEntry).Key.ToString)
            New食種(False)
        End If
    End Sub

    Private Sub クライアントForm_view食種一覧_KeyDown(sender As Object, e As KeyEventArgs)
        ' Arrow keys are swallowed so the loaded row changes only through CellClick, where the
        ' unsaved-edit check runs.
        If e.KeyData = Keys.Up OrElse e.KeyData = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub クライアントForm_view食種一覧Click(sender As Object, e As DataGridViewCellEventArgs)
        ' Clicking the row already loaded is ignored, keeping any edits in progress.
        If e.RowIndex = oldRowIndex Then

        Else
            If クライアントForm.btn保存.Enabled = True Then
                hendlerControl区分(False)
                Me.is保存成功 = False
                Dim chk As Boolean = False
                MyBase.Click_保存ボタン(Nothing, Nothing)
                IsUpdate = False
                Select Case mClick保存ボタン_ステータス
                    Case en.保存ボタン_ステータス.保存完了 : Save食種(True) : chk = Not is保存成功
                    Case en.保存ボタン_ステータス.項目未入力 : chk = True
                    Case en.保存ボタン_ステータス.保存キャンセル
                    Case Else : chk = True
                End Select
                ' Save failed or was refused: the previous row is reselected, or with none loaded
                ' the clicked row is deselected, and the editor keeps its edits.
                If chk Then
                    If oldRowIndex >= 0 Then
                        クライアントForm.view食種.Rows(oldRowIndex).Selected = True
                    Else
                        クライアントForm.view食種.Rows(e.RowIndex).Selected = False
                    End If
                    hendlerControl区分(True)
                    Exit Sub
                ElseIf is保存成功 AndAlso oldRowIndex < 0 Then
                    ' A saved new entry reloads the list, and the clicked row is found again by its key.
                    Dim clickedKey As String = If(e.RowIndex < 0, "", クライアントForm.view食種("更新キー", e.RowIndex).Value.ToString)
                    Me.select食種一覧(CType(クライアントForm.cbx区分.SelectedItem, DictionaryEntry).Key.ToString)
                    Dim newIndex As Integer = -1
                    For Each r As DataGridViewRow In クライアントForm.view食種.Rows
                        ' Keeps the last matching row if more than one has the same key.
                        If Not r.IsNewRow AndAlso r.Cells("更新キー").Value.ToString = clickedKey Then newIndex = r.Index
                    Next
                    hendlerControl区分(True)
                    If newIndex < 0 Then
                        New食種(False)
                    Else
                        クライアントForm.view食種.CurrentCell = クライアントForm.view食種("名称", newIndex)
                        クライアントForm_view食種一覧Click(sender, New DataGridViewCellEventArgs(e.ColumnIndex, newIndex))
                    End If
                    Exit Sub
                ElseIf is保存成功 AndAlso mData.更新キー <> "" AndAlso oldRowIndex >= 0 Then
                    With クライアントForm
                        .view食種.Item("名称", oldRowIndex).Value = mData.名称
                        .view食種.Item("区分", oldRowIndex).Value = sectionList(mData.区分)
                        .view食種.Item("無効", oldRowIndex).Value = mData.無効
                        .view食種.Item("無効理由", oldRowIndex).Value = mData.無効理由
                        .view食種.Refresh()

                    End With

                End If
                hendlerControl区分(True)
            End If
            ' A row index of -1 comes from a header click and clears the editor.
            If e.RowIndex < 0 Then
                New食種(False)
            Else
                Dim table As DataGridView = DirectCast(sender, DataGridView)
                mData.更新キー = table("更新キー", e.RowIndex).Value.ToString
                ' Assumes the hidden PK cell holds an integer string; Integer.Parse throws
                ' otherwise.
                mData.PK_食種 = Integer.Parse(table("PK_食種", e.RowIndex).Value.ToString)
                mData.名称 = table("名称", e.RowIndex).Value.ToString
                mData.区分 = getSectionListKey(table("区分", e.RowIndex).Value.ToString)
                mData.無効 = table("無効", e.RowIndex).Value.ToString
                mData.無効理由 = table("無効理由", e.RowIndex).Value.ToString
                With クライアントForm
                    .txt食種名.Text = mData.名称
                    setSectionObject(mData.区分)
                    ' An empty 無効 value loads as the checkbox checked with its reason editable;
                    ' Save食種 writes the same mapping back, "" when checked and "1" when not.
                    If mData.無効 = "" Then
                        .chk無効.Checked = True
                        .txt無効.Text = mData.無効理由
                        .txt無効.Enabled = True
                    Else
                        .chk無効.Checked = False
                        .txt無効.Text = ""
                        .txt無効.Enabled = False

                    End If
                    .chk無効.Enabled = True
                    .rbt食事区分.Enabled = True
                    .rbt主食形態.Enabled = True
                    .rbt副食形態.Enabled = True
                    .txt食種名.Enabled = True
                End With
                oldRowIndex = e.RowIndex
                ' Filling the controls above fired the change handlers and enabled Save, so this
                ' call disables it again while keeping New and Delete available.
                btnStateChanging(True, False, True)

            End If
        End If
    End Sub

    Private Sub view食種一覧_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
        ' Only errors that carry an exception are shown; the grid's own dialog is not suppressed.
        If Not e.Exception Is Nothing Then
            MsgBox("食種一覧の表示中にエラーが発生しました - " & e.Exception.Message)
        End If
    End Sub

    Private Sub view食種一覧_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Runs for each cell, so every cell of a row whose 無効 value is empty is drawn in red.
        If クライアントForm.view食種(Me.colIndex無効, e.RowIndex).Value.ToString = "" Then
            e.CellStyle.ForeColor = Color.Red
        End If
    End Sub

    Private Sub クライアントForm_食種_Changed(ByVal sender As Object, ByVal e As EventArgs)
        ' Any edit enables Save and leaves New and Delete as they are.
        btnStateChanging(クライアントForm.btn新規.Enabled, True, クライアントForm.btn削除.Enabled)
    End Sub

    Private Sub クライアントForm_chk無効_changed(sender As Object, e As EventArgs)
        ' Unchecking clears the reason, so Save never stores a reason with 無効 set to "1".
        If CType(sender, CheckBox).Checked Then
            クライアントForm.txt無効.Enabled = True
        Else
            クライアントForm.txt無効.Text = ""
            クライアントForm.txt無効.Enabled = False
        End If
        btnStateChanging(クライアントForm.btn新規.Enabled, True, クライアントForm.btn削除.Enabled)
    End Sub

    Private Sub クライアントForm_btn保存Click(sender As Object, e As EventArgs)
        Save食種()
    End Sub

    Private Sub クライアントForm_btn削除Click(sender As Object, e As EventArgs)
        Delete食種()
    End Sub


#End Region
#Region "IKensaku_Kakutyou"

    ''' <summary>
    ''' 一覧にデータを表示する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub select食種一覧(section As String)

        ' A new DataTable is built on each call and bound in place of the old one, which
        ' invalidates earlier row indices.
        Dim table As New DataTable
        For i As Integer = 0 To dataNames.Length - 1
            table.Columns.Add(dataNames(i))
        Next

        Dim whereTxt As String = ""
        ' The section key is appended to the SQL as is; it comes from the combo, "" for all or "0"
        ' to "2".
        If section <> "" Then
            whereTxt &= " [区分] = " & section
        End If
        Dim ds区分リスト As List(Of cデータ_登録_食種) = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_食種)(cデータ_登録_食種.TBL_NAME, whereTxt, "[区分] ASC, [PK_食種] ASC", "")
        Dim row As DataRow
        For i As Integer = 0 To ds区分リスト.Count - 1
            row = table.NewRow
            With ds区分リスト.Item(i)
                row.Item(dataNames(0)) = .更新キー
                row.Item(dataNames(1)) = .PK_食種
                ' Every stored 区分 must be a sectionList key (0 to 2), or the dictionary lookup
                ' throws.
                row.Item(dataNames(2)) = sectionList(.区分)
                row.Item(dataNames(3)) = .名称
                row.Item(dataNames(4)) = .無効
                row.Item(dataNames(5)) = .無効理由
            End With
            table.Rows.Add(row)
        Next
        クライアントForm.view食種.DataSource = table
    End Sub

    Private Sub Save食種(Optional isDialogSave As Boolean = False)
        ' A validation failure returns before is保存成功 is set and leaves Save enabled.
        If Not check食種情報() Then
            Exit Sub
        End If

        Dim chk As Boolean = False
        Dim isNew As Boolean
        クライアントForm.btn保存.Enabled = False
        With クライアントForm
            mData.名称 = .txt食種名.Text
            If .rbt食事区分.Checked = True Then
                mData.区分 = getSectionListKey("食事区分")
            ElseIf .rbt主食形態.Checked = True Then
                mData.区分 = getSectionListKey("主食形態")
            ElseIf .rbt副食形態.Checked = True Then
                mData.区分 = getSectionListKey("副食形態")
            End If


            If .chk無効.Checked = True Then
                mData.無効 = ""
                mData.無効理由 = .txt無効.Text
            Else
                mData.無効 = "1"
                mData.無効理由 = ""
            End If
        End With

        Dim fcAdo As cAdo = Nothing
        ' An empty key marks a new record, whether from New, a copy, or a cleared editor.
        If mData.更新キー = "" Then
            isNew = True
        End If
        Try
            fcAdo = mLock.LockDB(en.LOCK_TYPE.Elnero)

            If isNew Then
                ' The PK is the current maximum plus one, read under the lock: a maximum of 7
                ' gives 8, and an empty table gives 0 + 1 = 1.
                mData.PK_食種 = GetMaxPK() + 1
                fcAdo.GetRs_Update(cデータ_登録_食種.TBL_NAME, SQL_検索_更新キー("", False))
            Else
                fcAdo.GetRs_Update(cデータ_登録_食種.TBL_NAME, $"[更新キー] = '{mData.更新キー}'")
            End If

            mData.SaveData_Ado(fcAdo, isNew)

            chk = True

        Catch ex As Exception
            MsgBox("保存に失敗しました - " & ex.Message)
        Finally
            ' On success the lock is released; on any exception it is cancelled instead, so the
            ' lock is released either way.
            If chk Then
                mLock.UnLockDB(fcAdo, "", Date.MinValue)
                ' The prompted-save paths pass True and handle the grid themselves; the direct
                ' button path resets the filter to all, reloads and clears the editor.
                If Not isDialogSave Then
                    クライアントForm.cbx区分.SelectedIndex = 0
                    Me.select食種一覧(CType(クライアントForm.cbx区分.SelectedItem, DictionaryEntry).Key.ToString)
                    New食種(False)
                End If
            Else
                FCLib.mLock.CancelLockDB(fcAdo)
                クライアントForm.btn保存.Enabled = True
            End If
            ' Read by callers after this returns, to decide whether their pending move may go on.
            is保存成功 = chk
        End Try
    End Sub

    ''' <summary>
    ''' Reads through the sequence connection, not the locked one; with no row it falls through and
    ''' returns 0.
    ''' </summary>
    Private Function GetMaxPK() As Integer
        Dim sql As String = String.Format("Select Max([PK_食種]) as [最大Key] From [{0}]", cデータ_登録_食種.TBL_NAME)
        Dim fcAdo As FCLib.cAdo = FCLib.fc.AdoObj_Seq
        fcAdo.GetRs(sql)
        If Not fcAdo.EOF Then
            Return Null2Int(fcAdo.GetInt("最大Key"))
        End If
    End Function

    ''' <summary>
    ''' Any fee record that names this PK in any of its three meal-type FK columns counts as a use.
    ''' </summary>
    Private Function isUsedCode(code As Integer) As Boolean
        Dim where As String = ""
        where = " ([FK食種_食事区分] = " & code.ToString
        where &= " OR [FK食種_主食形態] = " & code.ToString
        where &= " OR [FK食種_副食形態] = " & code.ToString & ")"
        Dim dsMax As List(Of cデータ_登録_食事課金) = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_食事課金)(cデータ_登録_食事課金.TBL_NAME, where, "", "")
        If dsMax.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    Private Sub Delete食種()
        Dim chk As Boolean = False
        ' The usage check runs before confirmation, so a record still in use never reaches the
        ' prompt.
        If isUsedCode(mData.PK_食種) Then
            MsgBox("当該食種は現在使用されているので削除出来ません。")
            Return
        End If
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If
        Dim ado As cAdo = Nothing
        Try
            ado = mLock.LockDB(en.LOCK_TYPE.Elnero)
            ' Deletes every row matching the loaded key, and the lock is held for the whole loop.
            For Each item As cAdo In New SelectUpdate(cデータ_登録_食種.TBL_NAME, $"[更新キー] = '{mData.更新キー}'", Nothing)
                item.Delete()
                item.Update()
            Next
            chk = True
        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
        Finally
            ' Mirrors Save食種: on success it unlocks, resets the filter and clears the editor; on
            ' failure it cancels the lock and leaves the record loaded.
            If chk Then
                mLock.UnLockDB(ado, "", Date.MinValue)
                クライアントForm.cbx区分.SelectedIndex = 0
                Me.select食種一覧(CType(クライアントForm.cbx区分.SelectedItem, DictionaryEntry).Key.ToString)
                New食種(False)
            Else
                FCLib.mLock.CancelLockDB(ado)
            End If
        End Try
    End Sub

#End Region

End Class
