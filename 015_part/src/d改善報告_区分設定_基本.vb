' A shared settings dialog for one lookup table, whose table, key and column names and
' cache-reload action are passed in by the derived constructor. The constructor builds the layout,
' fills the list through 一覧表示 and puts the form into the new-row state with 新規. Clicking a row
' copies its cached values from mRows into the fields. Save and delete each run one callback
' inside LockありのDB更新, then 再表示 reloads the cache, the list and the empty form. btn保存.Enabled
' doubles as the unsaved-edits flag: 保存確認 checks it before a row change, a new row, or closing.
Imports FCLib

''' <summary>
''' 改善報告の区分設定（統計項目・処理状態・発生場所）に共通のダイアログ：一覧から選んだ行か新規の行の名称・説明
''' （処理状態は色も）を保存・削除し、そのたびに m改善報告 のキャッシュを読み直す。MyButton1～4 で閉じると Dlg設定 が
''' 次に開く設定（1 フォロー項目、2 統計項目、3 処理状態、4 発生場所）を示し、そのほかの閉じ方では 0。
''' </summary>
Public MustInherit Class d改善報告_区分設定_基本
    Inherits Form

    ''' <summary>
    ''' Set to 1–4 by a MyButton just before its Close, and put back to 0 by FormClosing when the
    ''' close is cancelled, so the caller never reads a number from an aborted close.
    ''' </summary>
    Public Dlg設定 As Integer
    ''' <summary>
    ''' Table and column names come from the derived class; an empty m色 means no color column, so
    ''' btn色 is hidden, the cached color is "", no ■ item is drawn and no color is written.
    ''' </summary>
    Private ReadOnly mTbl, mPK, m名称, m説明, m色 As String
    Private ReadOnly mReload As Action
    ''' <summary>The 更新キー of the row being edited; Nothing for a new row.</summary>
    Private m更新キー As String
    ''' <summary>
    ''' Keyed by 更新キー with {名称, 説明, 色 as ARGB integer text}; rebuilt by each 一覧表示, and a row click
    ''' reads from here instead of the database.
    ''' </summary>
    Private ReadOnly mRows As New Dictionary(Of String, String())

    ''' <summary>
    ''' Each item's 内部キー holds the row's 更新キー, which links the list to mRows.
    ''' </summary>
    Friend WithEvents lst一覧 As New MyGradSelectList
    Friend WithEvents txt名称 As New TextBox
    Friend WithEvents txt説明 As New TextBox
    ''' <summary>
    ''' Its BackColor is the color value being edited; Black is what 新規 gives a new row.
    ''' </summary>
    Friend WithEvents btn色 As New Button With {.Text = "色", .BackColor = Color.Black}
    Friend WithEvents btn新規 As New Button With {.Text = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除"}
    Friend WithEvents btn閉じる As New Button With {.Text = "閉じる"}

    Protected Sub New(title As String, tbl As String, pk As String, 名称 As String, 説明 As String, 色 As String, reload As Action)
        Text = title : mTbl = tbl : mPK = pk : m名称 = 名称 : m説明 = 説明 : m色 = 色 : mReload = reload
        ClientSize = New Size(480, 420)
        lst一覧.SetBounds(8, 8, 464, 240)
        txt名称.SetBounds(8, 254, 300, 20)
        txt説明.SetBounds(8, 278, 464, 20)
        btn色.SetBounds(316, 254, 60, 20)
        ' The color button shows only when a color column name was given.
        btn色.Visible = 色 <> ""
        Controls.AddRange(New Control() {lst一覧, txt名称, txt説明, btn色})
        Dim x As Integer = 8
        ' The four buttons sit 86 apart: left edges 8, 94, 180, 266.
        For Each b As Button In New Button() {btn新規, btn保存, btn削除, btn閉じる}
            b.SetBounds(x, 306, 80, 24) : x += 86
            Controls.Add(b)
        Next
        Dim names() As String = {"フォロー項目", "統計項目", "処理状態", "発生場所"}
        For i As Integer = 0 To 3
            ' n is declared inside the body, so each handler keeps its own 1–4 instead of sharing
            ' the loop counter.
            Dim n As Integer = i + 1
            Dim mb As New MyButton With {.Text = names(i), .Name = "MyButton" & n}
            ' Left edges are 8 + i × 116: 8, 124, 240, 356.
            mb.SetBounds(8 + i * 116, 340, 110, 28)
            AddHandler mb._MyClick, Sub()
                                        ' Set before Close so FormClosing can reset it to 0 if the
                                        ' save prompt is cancelled.
                                        Dlg設定 = n
                                        Close()
                                    End Sub
            Controls.Add(mb)
        Next
        ' Any typing enables 保存, and that enabled state is what 保存確認 treats as unsaved edits.
        AddHandler txt名称.TextChanged, AddressOf Event_値変更
        AddHandler txt説明.TextChanged, AddressOf Event_値変更
        一覧表示()
        新規()
    End Sub

    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears mRows and the list first, so a reload after save or delete leaves no stale rows; a
    ''' repeated 更新キー would overwrite the mRows entry but add a second list item.
    ''' </summary>
    Private Sub 一覧表示()
        mRows.Clear()
        lst一覧.ListClear()
        For Each v In New SelectAll(mTbl, "", "[" & m名称 & "]")
            ' The color is read only when there is a color column; otherwise the third slot is "".
            Dim r() As String = {v.GetString(m名称), v.GetString(m説明), If(m色 = "", "", v.GetString(m色))}
            mRows(v.GetString("更新キー")) = r
            Dim cd As New cComboData("", v.GetString("更新キー"))
            ' The stored ARGB text is turned back into a color, e.g. "-65536" gives opaque red.
            If m色 <> "" Then cd._MyAddItem("■", True, Color.FromArgb(CInt(r(2))), 10)
            cd._MyAddItem(r(0), True, Color.Black, 30)
            cd._MyAddItem(r(1), True, Color.Black, 230)
            lst一覧.ListAdd(cd)
        Next
        lst一覧.Refresh()
    End Sub

    ''' <summary>
    ''' m更新キー = Nothing is what makes 保存 append a new row instead of updating one.
    ''' </summary>
    Private Sub 新規()
        m更新キー = Nothing
        lst一覧.ListIndex = -1
        ' Clearing the text boxes fires TextChanged and enables 保存, so the disabling below must
        ' come after it.
        txt名称.Text = "" : txt説明.Text = "" : btn色.BackColor = Color.Black
        btn保存.Enabled = False : btn削除.Enabled = False
    End Sub

    Private Sub lst一覧__MyListClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles lst一覧._MyListClicking
        ' True keeps the current selection: the user chose Cancel, or chose Yes and the save
        ' failed.
        isCancel = 保存確認()
    End Sub

    Private Sub lst一覧__MyListClick(Index As Integer, ByRef obj As cComboData) Handles lst一覧._MyListClick
        ' 内部キー is the 更新キー that 一覧表示 stored, so the mRows lookup finds the same row.
        m更新キー = obj.内部キー
        Dim r() As String = mRows(m更新キー)
        txt名称.Text = r(0) : txt説明.Text = r(1)
        ' Without a color column r(2) is "" and is not parsed.
        If m色 <> "" Then btn色.BackColor = Color.FromArgb(CInt(r(2)))
        ' Filling the fields fired the change handler; the row is unchanged yet.
        btn保存.Enabled = False : btn削除.Enabled = True
    End Sub

    Private Sub btn色_Click(sender As Object, e As EventArgs) Handles btn色.Click
        ' Starts the dialog at the current color; Cancel leaves both the color and the edit flag
        ' unchanged.
        Using dlg As New ColorDialog With {.Color = btn色.BackColor}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            btn色.BackColor = dlg.Color
            ' OK marks the row as edited even when the same color is chosen again.
            btn保存.Enabled = True
        End Using
    End Sub

    Private Sub btn新規_Click(sender As Object, e As EventArgs) Handles btn新規.Click
        ' After a successful Yes, 保存 has already reset the form via 再表示, and 新規 runs again with
        ' the same result.
        If Not 保存確認() Then 新規()
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        保存()
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        Close()
    End Sub

    ''' <summary>Unsaved edits are offered for saving; True cancels the pending action.</summary>
    Private Function 保存確認() As Boolean
        ' With no unsaved edits there is no prompt and the pending action goes ahead.
        If Not btn保存.Enabled Then Return False
        ' Yes cancels only if the save fails, No discards the edits, and Cancel or dismissing the
        ' box falls through to True.
        Select Case MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes : Return Not 保存()
            Case MsgBoxResult.No : Return False
        End Select
        Return True
    End Function

    Private Sub d改善報告_区分設定_基本_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by any route first offers to save the unsaved edits.
        e.Cancel = 保存確認()
        ' Undoes a Dlg設定 set by a MyButton whose close was just cancelled.
        If e.Cancel Then Dlg設定 = 0
    End Sub

    ''' <summary>A new row gets the next PK (deleted rows counted, so a key is never reused).</summary>
    Private Function 保存() As Boolean
        ' An empty name stops the save with message 6201 and focuses the name box; no database
        ' call is made.
        If txt名称.Text = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名称")
            txt名称.Focus()
            Return False
        End If
        Dim key As String = m更新キー
        ' A False from the callback or from the locked update makes 保存 return False without 再表示,
        ' so the typed values stay on screen.
        If Not fc.AdoObj_Upd.LockありのDB更新(Function(ado As cAdo)
                                                   If key Is Nothing Then
                                                       Dim pk As Integer = Get最大_計画基準番号_改(ado, mTbl, mPK, True)
                                                       ' "1 = 0" matches no row, which opens an updatable
                                                       ' recordset that is empty and used only to Append
                                                       ' the new row.
                                                       ado.GetRs_Update(mTbl, "1 = 0")
                                                       ado.Append()
                                                       ado.SetInt(mPK, pk)
                                                   Else
                                                       ' Fails when no row without a レコード削除情報 value has
                                                       ' this 更新キー.
                                                       If Not 行へ移動(ado, key) Then Return False
                                                   End If
                                                   ado.SetString(m名称, txt名称.Text)
                                                   ado.SetString(m説明, txt説明.Text)
                                                   ' The color is stored as the ARGB integer in text,
                                                   ' e.g. Color.Red gives "-65536".
                                                   If m色 <> "" Then ado.SetString(m色, CStr(btn色.BackColor.ToArgb))
                                                   ado.Update()
                                                   Return True
                                               End Function) Then Return False
        再表示()
        Return True
    End Function

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        ' Works only on a selected row, and answering No leaves everything as it was.
        If m更新キー Is Nothing OrElse MsgBox("削除します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
        Dim key As String = m更新キー
        fc.AdoObj_Upd.LockありのDB更新(Function(ado As cAdo)
                                          If Not 行へ移動(ado, key) Then Return False
                                          ado.Delete()
                                          ado.Update()
                                          Return True
                                      End Function)
        再表示()
    End Sub

    ''' <summary>The row is found by its key here, so no value goes into the SQL text.</summary>
    Private Function 行へ移動(ado As cAdo, key As String) As Boolean
        ' Opens every row whose レコード削除情報 is Null and scans them in order for the key; the result
        ' is False when the scan reaches EOF.
        ado.GetRs_Update(mTbl, "[レコード削除情報] Is Null")
        Do Until ado.EOF OrElse ado.GetString("更新キー") = key
            ado.MoveNext()
        Loop
        Return Not ado.EOF
    End Function

    Private Sub 再表示()
        ' Reloads the derived class's cache before redrawing the list and resetting to a new row.
        mReload()
        一覧表示()
        新規()
    End Sub
End Class
