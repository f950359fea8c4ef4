' Edits the follow-up item settings kept in table T_日常業務_改善報告_フォロー_設定. LoadData reads the rows in
' sort order into mViewList, Data2List draws them into lstSelect情報, and clicking a row copies it
' into the input panel and stores its key in selCd. Saving goes through updateProc, which updates
' the selected row or, when selCd is Nothing, appends a new one; the form then reloads and
' redraws. Any edit enables btn保存, and 保存確認 uses that flag to offer a save before a list click, a
' navigation button or closing goes ahead. The up and down buttons swap neighbouring entries and
' write both rows straight away.
Imports FCLib

Public Class d改善報告_フォロー項目設定

    ''' <summary>
    ''' In-memory rows in sort order; list indexes match lstSelect情報 rows because Data2List adds one
    ''' row per entry in the same order.
    ''' </summary>
    Public mViewList As New List(Of cデータ_改善報告_フォロー設定)
    Dim chks() As CheckBox
    ''' <summary>
    ''' Stays True when the window or btn閉じる closes the form; the navigation buttons clear it
    ''' because their _MyClicking handler has already asked about saving.
    ''' </summary>
    Private IsFormClosing As Boolean = True
    ''' <summary>
    ''' Both maximums are filled by SaveData just before updateProc runs, and only the insert branch
    ''' reads them.
    ''' </summary>
    Private MaxコメントKey As Integer
    Private Maxソート番号 As Integer
    ''' <summary>
    ''' Set by updateProc so that btn保存_Click knows whether the save created a row.
    ''' </summary>
    Private Is新規 As Boolean = False

    ''' <summary>
    ''' Nothing means the panel holds a new, unsaved item.
    ''' </summary>
    Private selCd As cComboData = Nothing

    Private Sub d改善報告_統計項目設定_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsFormClosing Then
            ' True keeps the form open; 保存確認 returns it when the user cancels or validation fails.
            e.Cancel = 保存確認()
            Dlg設定 = 0
        End If
    End Sub

    Private Sub MyButton1__MyClick(sender As Object, e As EventArgs) Handles MyButton1._MyClick
        IsFormClosing = False
        ' Dlg設定 records which navigation button (1 to 4) closed the dialog; FormClosing sets 0 for
        ' other closes.
        Dlg設定 = 1
        Me.Close()
    End Sub

    Private Sub MyButton2__MyClick(sender As Object, e As EventArgs) Handles MyButton2._MyClick
        IsFormClosing = False
        Dlg設定 = 2
        Me.Close()
    End Sub

    Private Sub MyButton3__MyClick(sender As Object, e As EventArgs) Handles MyButton3._MyClick
        IsFormClosing = False
        Dlg設定 = 3
        Me.Close()
    End Sub

    Private Sub MyButton4__MyClick(sender As Object, e As EventArgs) Handles MyButton4._MyClick
        IsFormClosing = False
        Dlg設定 = 4
        Me.Close()
    End Sub


    Private Sub MyButton__MyClicking(sender As MyButton, ByRef isCancel As Boolean) Handles MyButton4._MyClicking, MyButton3._MyClicking, MyButton2._MyClicking, MyButton1._MyClicking
        ' Runs before each button's _MyClick, so IsFormClosing is cleared only after the save
        ' question has been answered.
        isCancel = 保存確認()
    End Sub

    ''' <summary>
    ''' Returns True to stop the pending action. The question appears only while btn保存 is enabled,
    ''' meaning there are unsaved edits. When it is disabled, no Return runs and the function yields
    ''' False, so the action proceeds. On Yes, a failed check returns True so the user can correct
    ''' the input; otherwise it saves, reloads and redraws.
    ''' </summary>
    Private Function 保存確認() As Boolean
        If btn保存.Enabled Then
            Select Case MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Not Bool保存確認() Then Return True
                    SaveData()
                    LoadData()
                    Data2List()
                    Return False
                Case MsgBoxResult.No
                    Return False
                Case MsgBoxResult.Cancel
                    Return True
            End Select
        End If
    End Function

    Private Sub d改善報告_フォロー項目設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Grouped so that Clear and the change handler can treat all category boxes together.
        chks = New CheckBox() {chk共通, chk事故, chkヒヤリハット, chkヒヤリハット, chk予防, chk苦情, chk提案}
        For Each chk In chks
            AddHandler chk.CheckedChanged, AddressOf Event_値変更
        Next
        AddHandler txt項目名.TextChanged, AddressOf Event_値変更
        AddHandler txt項目説明.TextChanged, AddressOf Event_値変更
        AddHandler txt内容初期値.TextChanged, AddressOf Event_値変更
        AddHandler rb写真一枚.CheckedChanged, AddressOf Event_値変更
        AddHandler rb写真複数枚.CheckedChanged, AddressOf Event_値変更
        AddHandler rb添付不可.CheckedChanged, AddressOf Event_値変更

        Myプログラム開始()
    End Sub

    Private Sub Myプログラム開始()

        Clear()
        LoadData()
        Data2List()
        Me.pnl入力欄.Enabled = False
        btn新規作成.Enabled = True
        ' Clear and the list reload above fire the change handlers added in Load, so the save
        ' button is turned off after them.
        btn保存.Enabled = False
        btn削除.Enabled = False
        btn上.Enabled = False
        btn下.Enabled = False
        ' These three categories are still loaded and saved, but Bool保存確認 accepts only the three
        ' visible ones.
        chk苦情.Visible = False
        chk提案.Visible = False
        chk予防.Visible = False


    End Sub


    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True
    End Sub

    Private Sub Clear()
        For Each chk As CheckBox In chks
            chk.Checked = False
        Next
        txt項目説明.Text = ""
        txt項目名.Text = ""
        txt内容初期値.Text = ""
        ' One photo is the default for a fresh item.
        rb写真一枚.Checked = True

    End Sub

    ''' <summary>
    ''' Replaces mViewList with a new list read through the update connection and ordered by
    ''' [ソート番号].
    ''' </summary>
    Private Sub LoadData()
        Dim Adoobj As cAdo = fc.AdoObj_Upd
        mViewList = New List(Of cデータ_改善報告_フォロー設定)
        For Each v In New SelectAll("T_日常業務_改善報告_フォロー_設定", "", "[ソート番号]", Adoobj)
            Dim FollowData As New cデータ_改善報告_フォロー設定
            FollowData.LoadData(v)
            mViewList.Add(FollowData)
        Next

    End Sub


    Private Sub lstSelect情報__MyListClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData) Handles lstSelect情報._MyListClicking
        isCancel = 保存確認()

    End Sub
    Private Sub lstSelect情報__MyListClick(Index As Integer, ByRef obj As cComboData) Handles lstSelect情報._MyListClick
        ' Finds the entry by key; a 写真設定 value other than one or several shows as no attachment.
        For Each FollowData In mViewList
            If FollowData.更新キー = obj.内部キー Then
                m改善報告.chkData2Screen(chk共通, FollowData.Is初期値)
                m改善報告.chkData2Screen(chk事故, FollowData.Is事故)
                m改善報告.chkData2Screen(chkヒヤリハット, FollowData.Isヒヤリハット)
                m改善報告.chkData2Screen(chk苦情, FollowData.Is苦情)
                m改善報告.chkData2Screen(chk予防, FollowData.Is予防)
                m改善報告.chkData2Screen(chk提案, FollowData.Is提案)
                txt項目名.Text = FollowData.項目名
                txt項目説明.Text = FollowData.説明
                txt内容初期値.Text = FollowData.内容初期値
                Select Case FollowData.写真設定
                    Case m改善報告.m改善報告_写真設定_一枚
                        rb写真一枚.Checked = True
                    Case m改善報告.m改善報告_写真設定_複数
                        rb写真複数枚.Checked = True
                    Case Else
                        rb添付不可.Checked = True
                End Select
                Exit For
            End If
        Next
        ' Loading the fields fires Event_値変更, so btn保存 is switched back off below.
        selCd = lstSelect情報.List(Index)
        pnl入力欄.Enabled = True
        btn新規作成.Enabled = True
        btn保存.Enabled = False
        btn削除.Enabled = True
        btn上.Enabled = True
        btn下.Enabled = True
        ' With three items, clicking index 2 disables down, and clicking the first row disables
        ' up.
        If Index = lstSelect情報._My行頭Index Then btn上.Enabled = False
        If Index = mViewList.Count - 1 Then btn下.Enabled = False
    End Sub


    Private Sub btn新規作成_Click(sender As Object, e As EventArgs) Handles btn新規作成.Click
        Clear()
        pnl入力欄.Enabled = True
        btn新規作成.Enabled = False
        btn保存.Enabled = True
        btn上.Enabled = False
        btn下.Enabled = False
        ' Clearing selCd makes the next save take updateProc's insert branch.
        lstSelect情報.ListIndex = -1
        selCd = Nothing
    End Sub

    ''' <summary>
    ''' Needs an item name and at least one of 共通, 事故 or ヒヤリハット; otherwise it shows message 6201
    ''' with the field name and returns False.
    ''' </summary>
    Public Function Bool保存確認() As Boolean
        If txt項目名.Text = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "項目名")
            txt項目名.Focus()
            Return False
        End If
        If (chk共通.Checked = False And chk事故.Checked = False And chkヒヤリハット.Checked = False) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "区分")
            Return False
        End If
        Return True

    End Function

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Bool保存確認() = False Then
        Else
            SaveData()
            LoadData()
            Data2List()
            ' A new item leaves the panel cleared and disabled; an updated item stays open for
            ' more editing.
            If Is新規 Then
                Me.Clear()
                Me.pnl入力欄.Enabled = False
                btn新規作成.Enabled = True
                btn保存.Enabled = False
            Else
                Me.pnl入力欄.Enabled = True
                btn新規作成.Enabled = True
                btn保存.Enabled = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Reads both maximums on the sequence connection, then runs updateProc through LockありのDB更新;
    ''' only on success is the shared cache in m改善報告 reloaded.
    ''' </summary>
    Private Sub SaveData()
        Dim AdoObj As cAdo = fc.AdoObj_Seq
        MaxコメントKey = Get最大_計画基準番号_改(AdoObj, "T_日常業務_改善報告_フォロー_設定", "PK_フォロー設定Key", True, "")
        Maxソート番号 = Get最大_計画基準番号_改(AdoObj, "T_日常業務_改善報告_フォロー_設定", "ソート番号", True, "")

        Dim Ans As Boolean = fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc)
        If Ans = True Then
            m改善報告.改善報告_フォロー設定ReloadCashData()
        End If
    End Sub


    ''' <summary>
    ''' The update branch finds the table row by 更新キー, escaping quotes, and copies the screen into
    ''' the matching mViewList entry before writing it. Always returns True.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        Is新規 = False
        If selCd IsNot Nothing Then
            Dim FollowData As New cデータ_改善報告_フォロー設定
            For Each ListData As cデータ_改善報告_フォロー設定 In mViewList
                If ListData.更新キー = selCd.内部キー Then
                    FollowData = ListData
                End If
            Next
            For Each v In New SelectUpdate("T_日常業務_改善報告_フォロー_設定", $"[更新キー] = '{Replace(selCd.内部キー, "'", "''")}'", adoObj)
                FollowData.Is初期値 = m改善報告.chkScreen2Data(chk共通)
                FollowData.Is事故 = m改善報告.chkScreen2Data(chk事故)
                FollowData.Isヒヤリハット = m改善報告.chkScreen2Data(chkヒヤリハット)
                FollowData.Is事故 = m改善報告.chkScreen2Data(chk事故)
                FollowData.Is苦情 = m改善報告.chkScreen2Data(chk苦情)
                FollowData.Is提案 = m改善報告.chkScreen2Data(chk提案)
                FollowData.Is予防 = m改善報告.chkScreen2Data(chk予防)
                FollowData.項目名 = txt項目名.Text
                FollowData.説明 = txt項目説明.Text
                FollowData.内容初期値 = txt内容初期値.Text
                If rb写真一枚.Checked = True Then
                    FollowData.写真設定 = m改善報告.m改善報告_写真設定_一枚
                ElseIf rb写真複数枚.Checked = True Then
                    FollowData.写真設定 = m改善報告.m改善報告_写真設定_複数
                ElseIf rb添付不可.Checked = True Then
                    FollowData.写真設定 = m改善報告.m改善報告_写真設定_なし
                End If
                FollowData.SaveData(v)
                v.Update()
            Next

        Else
            Is新規 = True
            ' Opens an updatable rowset on the table through adoObj, and the new row is appended
            ' to it below.
            adoObj.GetRs_Update("T_日常業務_改善報告_フォロー_設定", mV4_Ado.SQL_検索_更新キー("", False))

            Dim FollowData As New cデータ_改善報告_フォロー設定
            ' The GUID becomes the key that list rows and selCd use to find this item later.
            FollowData.更新キー = Guid.NewGuid.ToString

            FollowData.PK_フォロー設定Key = MaxコメントKey
            ' Appends the item at the end, after the largest stored sort number.
            FollowData.ソート番号 = Maxソート番号
            FollowData.Is初期値 = m改善報告.chkScreen2Data(chk共通)
            FollowData.Is事故 = m改善報告.chkScreen2Data(chk事故)
            FollowData.Isヒヤリハット = m改善報告.chkScreen2Data(chkヒヤリハット)
            FollowData.Is事故 = m改善報告.chkScreen2Data(chk事故)
            FollowData.Is苦情 = m改善報告.chkScreen2Data(chk苦情)
            FollowData.Is提案 = m改善報告.chkScreen2Data(chk提案)
            FollowData.Is予防 = m改善報告.chkScreen2Data(chk予防)
            FollowData.項目名 = txt項目名.Text
            FollowData.説明 = txt項目説明.Text
            FollowData.内容初期値 = txt内容初期値.Text
            If rb写真一枚.Checked = True Then
                FollowData.写真設定 = m改善報告.m改善報告_写真設定_一枚
            ElseIf rb写真複数枚.Checked = True Then
                FollowData.写真設定 = m改善報告.m改善報告_写真設定_複数
            ElseIf rb添付不可.Checked = True Then
                FollowData.写真設定 = m改善報告.m改善報告_写真設定_なし
            End If

            adoObj.Append()
            FollowData.SaveData(adoObj)
            adoObj.Update()

        End If

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the list and renumbers ソート番号 from 1 in memory only. Columns start at 10 (name), 210
    ''' (categories) and 370 (description).
    ''' </summary>
    Private Sub Data2List()

        lstSelect情報.ListClear()

        Dim OutNumber As Integer = 1
        For Each FollowData As cデータ_改善報告_フォロー設定 In mViewList
            FollowData.ソート番号 = OutNumber
            OutNumber = OutNumber + 1
            Dim ItemWidth As Integer = 10
            Dim w As New cComboData("", FollowData.更新キー)
            Dim Key As String = ""
            w._MyAddItem(FollowData.項目名, True, Color.Black, ItemWidth)
            Dim item As String = ""
            ' Each unset category is padded with spaces so that the columns line up; an item with
            ' only 事故 gives four spaces, "事故・", then six spaces.
            If FollowData.Is初期値 <> "" Then
                item = item & "共　"
            Else
                item = item & Space(4)
            End If
            If FollowData.Is事故 <> "" Then
                item = item & "事故・"
            Else
                item = item & Space(4) & "・"
            End If
            If FollowData.Isヒヤリハット <> "" Then
                item = item & "ヒヤリ"
            Else
                item = item & Space(6)
            End If
            ItemWidth = ItemWidth + 200
            w._MyAddItem(item, True, Color.Black, ItemWidth)
            ItemWidth = ItemWidth + 160
            w._MyAddItem(FollowData.説明, True, Color.Black, ItemWidth)

            lstSelect情報.ListAdd(w)

        Next

        lstSelect情報.Refresh()
        lbl登録グループ件数.Text = mViewList.Count & " 件"

    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        If MsgBox("削除します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
        Else
            If selCd IsNot Nothing Then
                For Each FollowData As cデータ_改善報告_フォロー設定 In mViewList
                    ' Deletes the table row whose 更新キー matches selCd; adoObj is Nothing here.
                    For Each v In New SelectUpdate("T_日常業務_改善報告_フォロー_設定", $"[更新キー] = '{Replace(selCd.内部キー, "'", "''")}'", Nothing)
                        v.Delete()
                        v.Update()
                    Next
                Next
            End If
            m改善報告.改善報告_フォロー設定ReloadCashData()
            ' Reloads the data and resets the panel and buttons.
            Myプログラム開始()
        End If




    End Sub

    ''' <summary>
    ''' 共通 excludes the specific categories: checking it clears them, and checking any of them
    ''' clears 共通 (next handler).
    ''' </summary>
    Private Sub chk保存時_CheckedChanged(sender As Object, e As EventArgs) Handles chk共通.CheckedChanged
        If chk共通.Checked Then
            Dim chks() As CheckBox = New CheckBox() {chk事故, chkヒヤリハット, chk苦情, chk予防, chk提案}
            For Each chk In chks
                chk.Checked = False
            Next
        End If

    End Sub

    Private Sub chk事故_CheckedChanged(sender As Object, e As EventArgs) Handles chk事故.CheckedChanged, chkヒヤリハット.CheckedChanged, chk苦情.CheckedChanged, chk予防.CheckedChanged, chk提案.CheckedChanged
        Dim chk As CheckBox = sender

        If chk.Checked = True Then
            chk共通.Checked = False
        End If

    End Sub

    Private Sub btn上_Click(sender As Object, e As EventArgs) Handles btn上.Click
        If selCd IsNot Nothing Then
            Dim SelIndex As Integer
            For i = 0 To mViewList.Count - 1
                If selCd.内部キー = mViewList(i).更新キー Then
                    SelIndex = i
                    Exit For
                End If
            Next

            ' Swaps the selected entry with the one above it, then rewrites both rows. With A=1
            ' and B=2, selecting B gives B,A; B becomes 2−1=1 and A becomes 1+1=2.
            Me.mViewList.Reverse(SelIndex - 1, 2)

            For i = SelIndex - 1 To SelIndex
                For Each v In New SelectUpdate("T_日常業務_改善報告_フォロー_設定", $"[更新キー] = '{Replace(mViewList(i).更新キー, "'", "''")}'", Nothing)

                    If i = SelIndex - 1 Then
                        mViewList(i).ソート番号 = mViewList(i).ソート番号 - 1
                    ElseIf i = SelIndex Then
                        mViewList(i).ソート番号 = mViewList(i).ソート番号 + 1
                    End If
                    mViewList(i).SaveData(v)
                    v.Update()
                Next
            Next

            m改善報告.改善報告_フォロー設定ReloadCashData()
            Data2List()
            ' Reselects the moved item at its new position.
            lstSelect情報.ListIndex = SelIndex - 1
        End If
    End Sub

    Private Sub btn下_Click(sender As Object, e As EventArgs) Handles btn下.Click
        If selCd IsNot Nothing Then
            Dim SelIndex As Integer
            For i As Integer = 0 To mViewList.Count - 1
                If selCd.内部キー = mViewList(i).更新キー Then
                    SelIndex = i
                    Exit For
                End If
            Next
            ' Swaps the selected entry with the one below. With A=1 and B=2, selecting A gives
            ' B,A; B becomes 1 and A becomes 2.
            mViewList.Reverse(SelIndex, 2)
            For i As Integer = SelIndex To SelIndex + 1
                For Each v In New SelectUpdate("T_日常業務_改善報告_フォロー_設定", $"[更新キー] = '{Replace(mViewList(i).更新キー, "'", "''")}'", Nothing)
                    If i = SelIndex Then
                        mViewList(i).ソート番号 = mViewList(i).ソート番号 - 1
                    ElseIf i = SelIndex + 1 Then
                        mViewList(i).ソート番号 = mViewList(i).ソート番号 + 1
                    End If
                    mViewList(i).SaveData(v)
                    v.Update()
                Next
            Next
            m改善報告.改善報告_フォロー設定ReloadCashData()
            Data2List()
            lstSelect情報.ListIndex = SelIndex + 1
        End If
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        ' This goes through FormClosing with IsFormClosing still True, so the save question
        ' applies.
        Me.Close()
    End Sub
End Class
