' Keeps the staff groups that notes can be sent to, where a group is stored as one row per member,
' each repeating the group's name, kana, comment and 有効フラグ. The constructor fills the staff
' checklist and the group list, then opens a blank group. Picking a group rebuilds the form from
' its rows, and mグループ名 remembers which name was loaded. Saving and deleting run inside Locked: the
' rows under mグループ名 are deleted, and a save then appends one new row per checked member, so
' renaming a group replaces its old rows. After success, the list is rebuilt and the form goes
' blank again.
Imports FCLib

''' <summary>
''' 職員グループ (その他情報): the staff groups that the care-record dialogs send their notes to (送信先の職員グループ,
''' cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト). A group is one row of T_日常業務_簡易メールグループ a member,
''' each with the group's name, kana, comment and 有効フラグ; saving a group writes its members' rows anew.
''' </summary>
Public Class c登録_職員グループ画面
    Inherits c画面_簡易(Of f登録_職員グループ画面)

    Private Const TBL_NAME As String = "T_日常業務_簡易メールグループ"
    ''' <summary>The name of the group shown as it was loaded ("" for a new one): its rows are the ones a save replaces.</summary>
    Private mグループ名 As String = ""

    Public Sub New()
        MyBase.New(en.XXリスト表示.職員情報リスト)
        With クライアントForm
            ' The staff checklist is filled once here, and Showグループ later reads each item as a
            ' cComboData whose 内部キー is the 職員コード.
            .chklst職員.Items.AddRange(mCashManager.Get職員_氏名リスト(False))
            AddHandler .lstグループ.SelectedIndexChanged, AddressOf Showグループ
            AddHandler .btn新規.Click, Sub() Newグループ()
            AddHandler .btn保存.Click, Sub() Saveグループ()
            AddHandler .btn削除.Click, Sub() Deleteグループ()
        End With
        ' The list is built before the form is blanked, so the screen opens with no group loaded
        ' and mグループ名 empty.
        Listグループ()
        Newグループ()
    End Sub

    ''' <summary>
    ''' Reads the whole table, ordered by group name, on every call, so the list and the loaded
    ''' members always come from the current rows.
    ''' </summary>
    Private Shared Function Rows() As List(Of cデータ_連絡メール_グループ)
        Return cデータ_基本.MakeリストOf基本データ(Of cデータ_連絡メール_グループ)(TBL_NAME, "", "[グループ名]", "")
    End Function

    Private Sub Listグループ()
        With クライアントForm.lstグループ
            .Items.Clear()
            ' With one row per member, a group's name repeats, so Distinct leaves each name once,
            ' still in name order.
            For Each name As String In Rows().Select(Function(r) r.グループ名).Distinct
                .Items.Add(name)
            Next
        End With
    End Sub

    Private Sub Newグループ()
        mグループ名 = ""
        With クライアントForm
            .txtグループ名.Text = ""
            .txtグループ名_カナ.Text = ""
            .txtコメント.Text = ""
            .chk有効.Checked = True
            For i As Integer = 0 To .chklst職員.Items.Count - 1
                .chklst職員.SetItemChecked(i, False)
            Next
        End With
    End Sub

    Private Sub Showグループ(sender As Object, e As EventArgs)
        ' Clearing the list in Listグループ can raise this event with no selection, which returns
        ' here.
        If クライアントForm.lstグループ.SelectedIndex < 0 Then Return
        Dim members = Rows().Where(Function(r) r.グループ名 = CStr(クライアントForm.lstグループ.SelectedItem)).ToList
        ' If the group's rows are gone since the list was built, nothing is loaded and the form
        ' stays as it was.
        If members.Count = 0 Then Return
        ' Name, kana, comment and the flag are taken from the first member row, since every row of
        ' a group holds them alike.
        mグループ名 = members(0).グループ名
        With クライアントForm
            .txtグループ名.Text = mグループ名
            .txtグループ名_カナ.Text = members(0).グループ名_カナ
            .txtコメント.Text = members(0).コメント
            .chk有効.Checked = members(0).有効フラグ
            For i As Integer = 0 To .chklst職員.Items.Count - 1
                Dim code As String = CType(.chklst職員.Items(i), cComboData).内部キー
                ' A staff member is ticked when any row of the group carries their 職員コード.
                .chklst職員.SetItemChecked(i, members.Any(Function(r) r.職員コード = code))
            Next
        End With
    End Sub

    Private Sub Saveグループ()
        Dim err As New List(Of String)
        With クライアントForm
            ' The name is trimmed before checking, so a name of only spaces is rejected, as it is
            ' when stored.
            If .txtグループ名.Text.Trim = "" Then err.Add("グループ名は必須項目です。")
            If .chklst職員.CheckedItems.Count = 0 Then err.Add("グループの職員を選択してください。")
        End With
        If err.Count > 0 Then
            MsgBox(String.Join(vbCrLf, err))
            Return
        End If

        Dim isOK As Boolean = Locked("保存", Sub(ado)
                                              ' For a new group mグループ名 is "", so Delete removes
                                              ' nothing and only the appends below run.
                                              Delete(ado, mグループ名)
                                              ado.GetRs_Update(TBL_NAME, mV4_Ado.SQL_検索_更新キー("", False))
                                              With クライアントForm
                                                  For Each member As cComboData In .chklst職員.CheckedItems
                                                      Dim row As New cデータ_連絡メール_グループ With {
                                                          .有効フラグ = クライアントForm.chk有効.Checked, .グループ名 = クライアントForm.txtグループ名.Text.Trim,
                                                          .グループ名_カナ = クライアントForm.txtグループ名_カナ.Text, .コメント = クライアントForm.txtコメント.Text,
                                                          .職員コード = member.内部キー, .職員名 = mCashManager.Get職員情報(member.内部キー).氏名}
                                                      ado.Append()
                                                      row.SaveData_Ado(ado, True)
                                                  Next
                                              End With
                                          End Sub)
        ' Only a save that went through reloads the list and clears the form. On failure the
        ' entries stay on screen.
        If isOK Then
            Listグループ()
            Newグループ()
        End If
    End Sub

    Private Sub Deleteグループ()
        ' With no group loaded there is nothing to delete, so no question is asked.
        If mグループ名 = "" OrElse MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
        Locked("削除", Sub(ado) Delete(ado, mグループ名))
        Listグループ()
        Newグループ()
    End Sub

    ''' <summary>Runs the work under the database lock: released when it ends, cancelled (and told) when it fails.</summary>
    Private Shared Function Locked(what As String, work As Action(Of cAdo)) As Boolean
        Dim ado As cAdo = Nothing
        Dim isOK As Boolean = False
        Try
            ado = mLock.LockDB(en.LOCK_TYPE.データベース)
            work(ado)
            isOK = True
        Catch ex As Exception
            MsgBox(what & "に失敗しました - " & ex.Message)
        Finally
            ' A completed piece of work releases the lock. A failure cancels it, after the message
            ' in the Catch has been shown.
            If isOK Then mLock.UnLockDB(ado, "", Date.MinValue) Else mLock.CancelLockDB(ado)
        End Try
        Return isOK
    End Function

    ''' <summary>Deletes the rows of the group by its name (none for "").</summary>
    Private Shared Sub Delete(ado As cAdo, グループ名 As String)
        If グループ名 = "" Then Return
        ' Every row of the table is read, and the name is compared in code. Each matching row is
        ' deleted and updated by itself.
        For Each r As cAdo In New SelectUpdate(TBL_NAME, "", ado)
            If r.GetString("グループ名") = グループ名 Then
                r.Delete()
                r.Update()
            End If
        Next
    End Sub
End Class

''' <summary>
''' The staff group screen: the groups (lstグループ), and the chosen one's name, kana, comment, 有効 and members (chklst職員).
''' </summary>
Public Class f登録_職員グループ画面
    Inherits Form

    Friend lstグループ As New ListBox With {.Location = New Point(12, 12), .Size = New Size(260, 560)}
    Friend txtグループ名 As New TextBox With {.Location = New Point(400, 12), .Size = New Size(300, 20)}
    Friend txtグループ名_カナ As New TextBox With {.Location = New Point(400, 40), .Size = New Size(300, 20)}
    Friend txtコメント As New TextBox With {.Location = New Point(400, 68), .Size = New Size(300, 20)}
    Friend chk有効 As New CheckBox With {.Text = "有効", .Location = New Point(400, 96), .AutoSize = True}
    Friend chklst職員 As New CheckedListBox With {.Location = New Point(400, 124), .Size = New Size(300, 400), .CheckOnClick = True}
    Friend btn新規 As New Button With {.Text = "新規", .Location = New Point(460, 540), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Text = "保存", .Location = New Point(542, 540), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Text = "削除", .Location = New Point(624, 540), .Size = New Size(76, 28)}
    ' The sheet's pages (その他情報), as the designer's page forms of this sheet hold them.
    Friend My登録情報_その他情報PageButton1 As New My登録情報_その他情報PageButton With {.Location = New Point(12, 590), .Size = New Size(548, 36)}

    Public Sub New()
        ' Fixed positions: the group list on the left, the labelled fields and the staff checklist
        ' on the right, and the page buttons along the bottom.
        Controls.AddRange(New Control() {My登録情報_その他情報PageButton1, lstグループ,
            New Label With {.Text = "グループ名", .Location = New Point(290, 14), .AutoSize = True}, txtグループ名,
            New Label With {.Text = "グループ名カナ", .Location = New Point(290, 42), .AutoSize = True}, txtグループ名_カナ,
            New Label With {.Text = "コメント", .Location = New Point(290, 70), .AutoSize = True}, txtコメント, chk有効,
            New Label With {.Text = "職員", .Location = New Point(290, 126), .AutoSize = True}, chklst職員, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "職員グループ"
    End Sub
End Class
