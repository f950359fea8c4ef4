' Provides a Windows Forms dialog for maintaining the choice values stored under one item name. It
' loads those records into array分類list, lets the user add, edit, delete and reorder them in
' memory, and then writes everything back inside one database lock. After every change, set分類
' rebuilds the grid's DataTable from the list, so grid row i always shows list element i. The text
' box doubles as a prompt: red text means the prompt is showing, and getText then reports an empty
' string. Subclasses can change the table, the record class and the loading query through the
' three overridable members.
Imports FCLib

Public Class dlg初期値情報_選択肢_設定


    ''' <summary>
    ''' Parameterless constructor for the form designer; the public constructor chains to it so the
    ''' controls exist before the fields are set.
    ''' </summary>
    Protected Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' pMaxLength limits the text box and chooses one of three layouts at load time,
    ''' pSelectedUpdateKey picks the row to preselect, and pIsHistoryContain shows or hides the
    ''' history column.
    ''' </summary>
    Public Sub New(ByVal p項目名 As String, ByVal p表示項目名 As String, Optional ByVal pSelectedUpdateKey As String = "", Optional ByVal pMaxLength As Integer = 10, Optional pIsHistoryContain As Boolean = True)
        Me.New

        取得項目名 = p項目名
        表示項目名 = p表示項目名
        selectedUpdateKey = pSelectedUpdateKey
        maxLength = pMaxLength
        isHistoryContain = pIsHistoryContain
    End Sub

    ''' <summary>
    ''' Table used for loading, for the delete filter, for the max-PK query and for saving.
    ''' </summary>
    Protected Overridable Function GetTableName() As String
        Return "M_記録設定_選択項目"
    End Function

    ''' <summary>
    ''' Called only by the 新規 handler; SaveData treats a record as new when its 更新キー is empty and
    ''' gives it a fresh PK.
    ''' </summary>
    Protected Overridable Function Createデータクラス() As IDataItem
        Return New cデータ_記録設定_選択項目
    End Function


    ''' <summary>
    ''' Working list in display order; its index matches the grid row index because set分類 adds one
    ''' row per element in order.
    ''' </summary>
    Protected array分類list As New List(Of IDataItem)
    ''' <summary>
    ''' Removed records that already had an update key; only these need a database delete at save
    ''' time.
    ''' </summary>
    Protected deleted分類list As New List(Of IDataItem)
    Protected 取得項目名 As String
    Protected 表示項目名 As String
    ''' <summary>
    ''' Column 0 holds the decoded value and column 1 holds the history label.
    ''' </summary>
    Protected dt As DataTable

    Protected MSG_入力呼びかけ As String

    Protected selectedUpdateKey As String

    Protected maxLength As Integer
    Protected isHistoryContain As Boolean
    ''' <summary>
    ''' Set to True only when SaveData completes; the save and cancel paths close the form only
    ''' then.
    ''' </summary>
    Private isSaved As Boolean
    Private Sub dlg初期値情報_選択肢_設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = 表示項目名
        Me.btn保存.Enabled = False
        Me.txtBunrui.MaxLength = maxLength
        Me.txtBunrui.ImeMode = ImeMode.Hiragana


        dt = New DataTable
        dt.Columns.Add(New DataColumn("取得項目名"))
        dt.Columns.Add(New DataColumn("履歴"))

        Me.lbBunrui.ColumnHeadersVisible = False
        Me.lbBunrui.RowHeadersVisible = False
        Me.lbBunrui.AllowUserToAddRows = False
        Me.lbBunrui.AllowUserToResizeColumns = False
        Me.lbBunrui.AllowUserToResizeRows = False
        Me.lbBunrui.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.lbBunrui.MultiSelect = False
        Me.lbBunrui.ReadOnly = True

        '表示用リストに割り当て
        Me.lbBunrui.DataSource = dt

        ' maxLength above 20 gives the wide layout, 11 to 20 the standard one, and 10 or less the
        ' short one; the default 10 with history gives a 280-wide grid.
        If maxLength > 20 Then
            'パス系
            Me.txtBunrui.Width = 310
            ' Hiding the history column shrinks the grid by 60, which is the width of column 1.
            Me.lbBunrui.Size = New Size(IIf(isHistoryContain, 390, 330), 260)
            Me.lbBunrui.Columns(0).Width = 310
            Me.lbBunrui.Columns(1).Width = 60
            Me.pnl画面.Width = 600
            Me.btn新規.Location = New Point(460, 30)
            Me.btn編集.Location = New Point(460, 60)
            Me.btn上.Location = New Point(460, 110)
            Me.btn下.Location = New Point(460, 140)
            Me.btn削除.Location = New Point(460, 330)
            Me.btn保存.Location = New Point(420, 420)
            Me.btnキャンセル.Location = New Point(520, 420)
            Me.Size = New Size(640, 500)

        ElseIf maxLength > 10 Then
            '標準
            Me.txtBunrui.Width = 260
            Me.lbBunrui.Size = New Size(IIf(isHistoryContain, 340, 280), 260)
            Me.lbBunrui.Columns(0).Width = 260
            Me.lbBunrui.Columns(1).Width = 60
            Me.pnl画面.Width = 600
            Me.btn新規.Location = New Point(430, 30)
            Me.btn編集.Location = New Point(430, 60)
            Me.btn上.Location = New Point(430, 110)
            Me.btn下.Location = New Point(430, 140)
            Me.btn削除.Location = New Point(430, 330)
            Me.btn保存.Location = New Point(390, 420)
            Me.btnキャンセル.Location = New Point(490, 420)
            Me.Size = New Size(640, 500)
        Else
            '短く
            Me.txtBunrui.Width = 200
            Me.lbBunrui.Size = New Size(IIf(isHistoryContain, 280, 220), 260)
            Me.lbBunrui.Columns(0).Width = 200
            Me.lbBunrui.Columns(1).Width = 60
            Me.pnl画面.Width = 520
            Me.btn新規.Location = New Point(350, 30)
            Me.btn編集.Location = New Point(350, 60)
            Me.btn上.Location = New Point(350, 110)
            Me.btn下.Location = New Point(350, 140)
            Me.btn削除.Location = New Point(350, 330)
            Me.btn保存.Location = New Point(310, 420)
            Me.btnキャンセル.Location = New Point(410, 420)
            Me.Size = New Size(550, 500)
        End If
        Me.lbBunrui.Columns(1).Visible = isHistoryContain

        ' In the designer, stop here so no database load runs.
        If Me.DesignMode() = True Then Exit Sub

        '全件検索
        array分類list = MakeリストOf基本データ()

        'グリッドに一覧を設定
        set分類()

        ''選択処理
        Me.lbBunrui.CurrentCell = Nothing
        MSG_入力呼びかけ = String.Format("ここに{0}を入力してください", 表示項目名)

        Dim isHit As Boolean = False

        ' Preselects the row whose 更新キー matches; setDataFromGrid copies its value into the text
        ' box.
        If selectedUpdateKey <> "" Then
            For i As Integer = 0 To array分類list.Count - 1
                Dim data As IDataItem = array分類list(i)
                If selectedUpdateKey = data.Get更新キー Then
                    isHit = True
                    Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, i)
                    setDataFromGrid()
                    controlButton()
                    Exit For
                End If
            Next
        End If

        ' When nothing matched, the box is cleared; because the box is not focused, setText shows
        ' the prompt, and focus goes to cancel.
        If isHit = False Then
            setText("")
            controlButton()
            Me.btnキャンセル.Select()
        End If


    End Sub

    Private Sub lbBunrei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBunrui.SelectionChanged

        setDataFromGrid()
        controlButton()


    End Sub

    ''' <summary>
    ''' Column 0 already went through DecodeChar in set分類, and it is decoded once more before being
    ''' shown; with no current cell the text box is left as it is.
    ''' </summary>
    Private Sub setDataFromGrid()

        If Me.lbBunrui.CurrentCell Is Nothing Then Exit Sub

        setText(fc.s文字関係.DecodeChar(Me.lbBunrui.Item(0, Me.lbBunrui.CurrentCell.RowIndex).Value.ToString, True))

    End Sub

    Private Sub btn新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn新規.Click

        ' getText returns an empty string while the prompt is showing, so the prompt itself can
        ' never be added.
        If getText.Trim = "" Then Exit Sub
        ' Index -1 excludes no row, so the text is compared against every entry.
        If isDuplicate(getText, -1) Then
            showAlert()
            Exit Sub
        End If

        '新規データ
        Dim data As IDataItem = Createデータクラス()

        data.Set値(getText)
        ' New entries go to the top of the list and, through SaveData's numbering, receive the
        ' highest descending sequence.
        array分類list.Insert(0, data)

        set分類()

        Me.btn保存.Enabled = True

        Me.lbBunrui.CurrentCell = Nothing
        ' Focusing the box first makes setText skip the prompt; moving focus to cancel afterwards
        ' raises Leave, which shows the prompt.
        Me.txtBunrui.Focus()

        setText("")
        controlButton()
        Me.btnキャンセル.Focus()

    End Sub

    Private Sub btn編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn編集.Click

        If getText.Trim = "" Then Exit Sub

        Dim currentIndex As Integer = Me.lbBunrui.CurrentCell.RowIndex

        ' Passing the row's own index lets an edit keep its old value in another form, for example
        ' changing "abc" to "ABC" on the same row.
        If isDuplicate(getText, currentIndex) Then
            showAlert()
            Exit Sub
        End If

        If Me.lbBunrui.CurrentCell.RowIndex > -1 Then
            array分類list(Me.lbBunrui.CurrentCell.RowIndex).Set値(getText)
            set分類()
            ' set分類 clears and refills the table, so the edited row is selected again by index.
            Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, currentIndex)
            Me.btn保存.Enabled = True
            setDataFromGrid()
            controlButton()
        End If


    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        Dim currentIndex As Integer = Me.lbBunrui.CurrentCell.RowIndex

        If Me.lbBunrui.CurrentCell.RowIndex > -1 Then
            ' Records that were never saved have no update key and are simply dropped.
            If array分類list(Me.lbBunrui.CurrentCell.RowIndex).Get更新キー <> "" Then
                deleted分類list.Add(array分類list(Me.lbBunrui.CurrentCell.RowIndex))
            End If
            array分類list.RemoveAt(Me.lbBunrui.CurrentCell.RowIndex)
            set分類()
            If Me.lbBunrui.Rows.Count > 0 Then
                ' Selects the row above the removed one, or row 0 if the first row was removed;
                ' for example, deleting row 3 selects row 2.
                Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, Math.Max(currentIndex - 1, 0))
            End If

            Me.btn保存.Enabled = True
            If Me.lbBunrui.Rows.Count = 0 Then setText("")
            controlButton()

        End If
    End Sub

    Private Sub btn上_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上.Click
        Dim currentIndex As Integer = Me.lbBunrui.CurrentCell.RowIndex

        Dim target As IDataItem = array分類list(currentIndex)

        ' Moving replaces the text box with the moved row's value, so unregistered text is kept
        ' only if the user agrees.
        If isSkipTextBoxText_移動時() = False Then Exit Sub

        array分類list.RemoveAt(currentIndex)
        ' Remove-then-insert one position earlier swaps the element with its predecessor.
        array分類list.Insert(currentIndex - 1, target)

        set分類()

        Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, currentIndex - 1)
        Me.btn保存.Enabled = True
        setDataFromGrid()
        controlButton()

    End Sub

    Private Sub btn下_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下.Click
        Dim currentIndex As Integer = Me.lbBunrui.CurrentCell.RowIndex

        Dim target As IDataItem = array分類list(currentIndex)

        If isSkipTextBoxText_移動時() = False Then Exit Sub

        array分類list.RemoveAt(currentIndex)
        ' Remove-then-insert one position later swaps the element with its successor.
        array分類list.Insert(currentIndex + 1, target)

        set分類()


        Me.lbBunrui.CurrentCell = Me.lbBunrui.Item(0, currentIndex + 1)
        Me.btn保存.Enabled = True
        setDataFromGrid()
        controlButton()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from array分類list and then refreshes the button states.
    ''' </summary>
    Private Sub set分類()
        dt.Clear()
        For Each aBunrui As IDataItem In array分類list
            Dim dr As DataRow = dt.NewRow
            dr(0) = fc.s文字関係.DecodeChar(aBunrui.Get値, True)
            ' A nonzero 履歴情報 shows the 入力履歴 label; zero leaves the cell blank.
            If aBunrui.Get履歴情報 = 0 Then
                dr(1) = ""
            Else
                dr(1) = "入力履歴"
            End If
            dt.Rows.Add(dr)
        Next

        controlButton()
    End Sub

    ''' <summary>
    ''' Recomputes every button's Enabled state from the text box and the current grid cell.
    ''' </summary>
    Private Sub controlButton()

        '新規
        Me.btn新規.Enabled = getText.Trim <> ""

        Dim isSelectOne As Boolean = (Me.lbBunrui.CurrentCell IsNot Nothing)

        Me.btn編集.Enabled = isSelectOne AndAlso getText.Trim <> ""
        Me.btn削除.Enabled = isSelectOne
        ' Up is disabled on the first row and down on the last; with 3 rows and row 2 selected,
        ' only down is disabled.
        Me.btn上.Enabled = isSelectOne AndAlso Me.lbBunrui.CurrentCell.RowIndex > 0
        Me.btn下.Enabled = isSelectOne AndAlso Me.lbBunrui.CurrentCell.RowIndex < Me.lbBunrui.Rows.Count - 1

    End Sub

    Private Sub btn保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn保存.Click
        ' The authority check runs before anything else; unregistered text is checked next, and
        ' the dialog closes only after a successful save.
        If isContainAuthority() = False Then
            showAuthorityError()
            Exit Sub
        End If

        If isSkipTextBoxText_保存時() = False Then Exit Sub

        SaveData()
        If isSaved Then Me.Close()
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        ' Asks only when there are unsaved changes (save enabled) and the user may save. Yes
        ' saves, No closes with Cancel, and Cancel keeps the dialog open.
        If btn保存.Enabled AndAlso Me.isContainAuthority Then
            Dim kakunin As MsgBoxResult = MsgBox("現在のデータを保存しますか？", MsgBoxStyle.YesNoCancel)
            If kakunin = MsgBoxResult.Yes Then
                If isSkipTextBoxText_保存時() Then
                    SaveData()
                    If isSaved Then Me.Close()
                Else
                    Exit Sub
                End If
            ElseIf kakunin = MsgBoxResult.No Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' True for the login id "admin" or for a staff member flagged as admin or master manager; it
    ''' is shared, so callers can test it before opening the dialog.
    ''' </summary>
    Public Shared Function isContainAuthority() As Boolean

        Dim rtn As Boolean = LCase("admin") = PropRes.LoginUserId OrElse _
                        mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin OrElse _
                        mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_マスタ管理

        Return rtn
    End Function

    Private Sub showAuthorityError()
        MsgBox("選択項目・テンプレートを管理する権限がありません。")
    End Sub

    Private Function isSkipTextBoxText_保存時() As Boolean
        ' Returns False only when real, non-duplicate text is in the box and the user declines;
        ' duplicate text already counts as registered, so no question is asked.
        If getText.Trim <> "" AndAlso isDuplicate(getText, -1) = False Then
            'Textに入力があり且つ重複もない場合
            If MsgBox("最後の入力内容が未登録です。" + Environment.NewLine + "このまま保存しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Function isSkipTextBoxText_移動時() As Boolean
        If getText.Trim <> "" AndAlso isDuplicate(getText, -1) = False Then
            'Textに入力があり且つ重複もない場合
            If MsgBox("最後の入力内容が未登録です。" + Environment.NewLine + "このまま上下へ移動しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Applies the pending deletes and then saves every list entry, all between LockDB and
    ''' UnLockDB.
    ''' </summary>
    Private Sub SaveData()
        Dim res As Boolean = False
        isSaved = False

        Dim ado As cAdo = Nothing
        Dim seq As Integer
        Try
            ado = mLock.LockDB()

            '既存データの削除

            For Each aBunrui As IDataItem In deleted分類list

                If aBunrui.Get更新キー <> "" Then
                    ' The quotes in the key are doubled before the key is embedded in the filter.
                    ado.GetRs_Update(GetTableName(), String.Format(" [更新キー] = '{0}' ", Replace(aBunrui.Get更新キー, "'", "''")))
                    aBunrui.DeleteData_Ado(ado)

                End If

            Next
            ' seq counts down from the list size, so each entry gets both an ascending and a
            ' descending position.
            seq = array分類list.Count
            For index As Integer = 0 To array分類list.Count - 1
                Dim data As IDataItem = array分類list(index)
                Dim isNew As Boolean = data.Get更新キー = ""

                data.Set項目名(取得項目名)
                ' For 3 entries, index 0 gets (1,3), index 1 gets (2,2) and index 2 gets (3,1).
                data.Set登録seq番号(array分類list.Count - seq + 1, seq)
                ' The value is encoded just before saving, mirroring the DecodeChar used for
                ' display.
                data.Set値(fc.s文字関係.EncodeChar(data.Get値, True))

                If isNew Then
                    Dim intMaxNo As Integer = 0
                    ' The maximum PK is read again for each new record, and the new record takes
                    ' that maximum plus one.
                    ado.GetRs(String.Format("Select ISNULL(Max([{0}]),0) As [最大番号]  From [{1}] ", data.GetPKColumnName, GetTableName()))
                    If ado.EOF = False Then
                        intMaxNo = ado.GetInt("最大番号")
                        data.SetPK(intMaxNo + 1)
                    Else
                        ' With no result row, the method returns with res still False, so Finally
                        ' cancels the lock.
                        res = False
                        Return
                    End If
                End If
                data.SaveData(isNew, GetTableName, "")

                seq -= 1
            Next

            res = True
            isSaved = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
            Exit Sub
        Finally
            ' The lock is released normally only after a full success; on any early return or
            ' exception it is cancelled.
            If res Then
                mLock.UnLockDB(ado, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(ado)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Typing changes which buttons are usable, since 新規 and 編集 need non-empty text.
    ''' </summary>
    Private Sub txtBunrui_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBunrui.TextChanged
        controlButton()

    End Sub

    Private Sub btnクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setText("")
        controlButton()
    End Sub

    ''' <summary>
    ''' Both sides are lowercased and converted to narrow width before comparing, so "ＡＢＣ" matches
    ''' "abc"; the row at the given index is skipped.
    ''' </summary>
    Private Function isDuplicate(ByVal str As String, ByVal index As Integer) As Boolean

        '事前に正規化
        str = StrConv(LCase(str), VbStrConv.Narrow)

        For i As Integer = 0 To array分類list.Count - 1
            Dim 分類 As IDataItem = array分類list(i)
            ' The stored value is normalised first and then decoded, while the input is compared
            ' without decoding.
            If str = fc.s文字関係.DecodeChar(StrConv(LCase(分類.Get値), VbStrConv.Narrow), True) AndAlso index <> i Then Return True
        Next

        Return False

    End Function

    Private Sub showAlert()
        MsgBox(String.Format("登録済みの{0}です。", 表示項目名))
    End Sub

    Private Sub txtBunrei_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBunrui.Enter
        ' Red text means the prompt is showing; entering the box clears it and switches back to
        ' black for real input.
        If txtBunrui.ForeColor = Color.Red Then
            txtBunrui.Focus()
            ' Not setText(""): on Mono the box is not yet Focused here, so setText would put the prompt back.
            txtBunrui.Text = "" : txtBunrui.ForeColor = Color.Black
        End If

    End Sub


    Private Sub txtBunrei_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBunrui.Leave
        set入力呼びかけ()
    End Sub

    ''' <summary>
    ''' Shows the prompt in red only when the box is empty or contains only spaces.
    ''' </summary>
    Private Sub set入力呼びかけ()
        If txtBunrui.Text.Trim = "" Then
            txtBunrui.Text = MSG_入力呼びかけ
            txtBunrui.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Black marks the content as real input; an empty value also brings back the prompt unless the
    ''' box has focus.
    ''' </summary>
    Private Sub setText(ByVal str As String)
        txtBunrui.Text = str
        txtBunrui.ForeColor = Color.Black

        If str = "" AndAlso txtBunrui.Focused = False Then set入力呼びかけ()
    End Sub

    ''' <summary>
    ''' 入力呼びかけ文字列が断っている状態（入力されている状態）であればその値を返す
    ''' そうでなければ空文字
    ''' </summary>
    Private Function getText() As String
        ' The text color is the only flag telling input apart from the prompt.
        If txtBunrui.ForeColor = Color.Black Then
            Return txtBunrui.Text
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Entering a cell also refreshes the text box and buttons, alongside SelectionChanged.
    ''' </summary>
    Private Sub lbBunrui_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lbBunrui.CellEnter
        setDataFromGrid()
        controlButton()
    End Sub

    ''' <summary>
    ''' Loads only the records whose 項目名 equals 取得項目名, sorted by 登録seq番号 descending, which gives the
    ''' initial display order.
    ''' </summary>
    Protected Overridable Function MakeリストOf基本データ() As List(Of IDataItem)
        Dim resKey As New List(Of IDataItem)

        For Each aRecord As cデータ_記録設定_選択項目 In cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)(GetTableName, String.Format(" [項目名] = '{0}' ", Replace(取得項目名, "'", "''")), "登録seq番号 DESC", "")
            resKey.Add(aRecord)
        Next

        Return resKey
    End Function

    ''' <summary>
    ''' Contract that the dialog needs from a record class; Createデータクラス and MakeリストOf基本データ must
    ''' return implementations of it.
    ''' </summary>
    Public Interface IDataItem

        Function Get項目名() As String
        Sub Set項目名(ByVal value As String)

        Function GetPK() As Integer
        Sub SetPK(ByVal value As Integer)
        Function GetPKColumnName() As String

        ''' <summary>
        ''' Receives the ascending and descending positions that SaveData computes for each entry.
        ''' </summary>
        Sub Set登録seq番号(ByVal 昇順 As Integer, ByVal 降順 As Integer)

        Function Get値() As String
        Sub Set値(ByVal value As String)

        Function Get履歴情報() As Integer
        Sub Set履歴情報(ByVal value As Integer)

        Function Get更新キー() As String
        Sub Set更新キー(ByVal value As String)

        Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

        Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

    End Interface

End Class
