' Composes a new simple mail and inserts one row per recipient into T_日常業務_簡易メール情報. The recipient
' tree list holds top-level entries that are either one staff member or a group node with staff
' children. Single staff come from カテゴリ別共通リスト_Click, groups come from the group combo, and
' everyone comes from the 全員に送信 check box. The last two filter candidates through
' make登録可能_職員コードリスト. Every edit calls InvokeScreen2Data, which copies the fields into mData,
' flattens the tree into mList送信者 and enables OK only with recipients, a title and a body. On a
' confirmed send, insertProc writes one row per entry under a DB lock, and btnOK_Click_Extra
' stores the title in its history.
Imports FCLib

Public Class cV4_日常業務吹き出し_メール_新規作成
    Inherits c日常業務吹き出し_共通
    Public WithEvents クライアントForm As fV4_吹き出し_連絡メール_新規作成
    Public mData As cデータ_連絡メール
    ''' <summary>
    ''' Blocks InvokeScreen2Data until 初期表示処理; here it is cleared before InvokeData2Screen runs, so
    ''' events raised while the screen is filled do update mData.
    ''' </summary>
    Private mIs初期化中 As Boolean = True
    ''' <summary>
    ''' Guards the 全員に送信 handler. That handler sets Checked itself, which raises CheckedChanged
    ''' again, and this flag makes the nested call return at once. Every exit path of the handler
    ''' clears it.
    ''' </summary>
    Private mIs再入禁止 As Boolean
    ''' <summary>
    ''' Flattened recipients rebuilt by InvokeScreen2Data: 内部キー is a staff code, and the display
    ''' text is the group name, or "" for an individually chosen recipient; insertProc reads both.
    ''' </summary>
    Private mList送信者 As List(Of cComboData)
    ''' <summary>
    ''' Loaded once in the constructor; it feeds the group combo and is used to expand a group name
    ''' into member codes.
    ''' </summary>
    Private m連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)

#Region "コンストラクタ"
    Public Sub New()
        '-----------------------------------------------------------------------------------------
        'クライアントFormの設定
        '-----------------------------------------------------------------------------------------
        クライアントForm = New fV4_吹き出し_連絡メール_新規作成()
        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .histタイトル._Myデータ取得または設定 = ""
            .txt内容.Text = ""
            ' Starts with no recipients; code elsewhere checks Items for Nothing before walking
            ' it.
            .lst送信先.Items = Nothing
            m連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
            cデータ_連絡メール_グループ.MakeメールグループCombo(.cmbグループ選択, m連絡メール_グループ_リスト, "", False)

            ' Group selection is hidden unless the debug setting for the extra info tab is on.
            If Not PropIni.IsDebug_その他情報タブ表示 Then .cmbグループ選択.Parent.Visible = False

        End With
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        Call AddHandler_Sub()
        '-----------------------------------------------------------------------------------------
        'コントロールのEnter,Leave,GotFocusイベントで使用する何かの初期値の設定
        'dfltItemData に格納する情報の編集
        '-----------------------------------------------------------------------------------------
        Dim dfltItemData As List(Of cItemData) = MyBase.CreateControlList()
        mData = New cデータ_連絡メール(dfltItemData, "T_日常業務_簡易メール情報")
        With mData
        End With
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        ' 開放されたことを知る方法がForm_Disposedイベント以外にないらしい
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return Me.クライアントForm.base背景
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl姓名 As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl年月日 As Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間 As Label
        Get
            Return Nothing
        End Get
    End Property
#End Region

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            Call InitContorols()

            Call initList()
        End With

        '-------------------------------------------------------------------------------------------------
        '共通のハンドラ設定

        '初期表示処理()を呼ぶ全てのタイミングで、初期表示処理()を実行。その他必要なら、個別で追加する。
        '-------------------------------------------------------------------------------------------------
        'INSERT_POINTここから
        Call 初期表示処理()
        '個別のプログラム開始処理を記述
        '----------------------------------

        'INSERT_POINTここまで
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk全員に送信.CheckedChanged, AddressOf クライアントForm_chk全員に送信Click
        AddHandler クライアントForm.histタイトル._MyTextChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.txt内容.TextChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton1.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton2.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton3.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton4.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.lst送信先._MyListDoubleClick, AddressOf クライアントForm_lst送信先DoubleClick
        AddHandler クライアントForm.cmbグループ選択.SelectedIndexChanged, AddressOf クライアントForm_cmbグループ選択Click
    End Sub

    ''' <summary>
    ''' Builds the candidate codes: an empty argument takes the whole passed list, a full-width name
    ''' expands to the members of every group with that name, and anything else is one staff code.
    ''' It then drops codes already in the recipient list and codes that are invalid, belong to the
    ''' login user or lack a login setup. Example: group members A, B and the login user, with A
    ''' already listed, gives [B] and sets is自分自身を含む.
    ''' </summary>
    Private Function make登録可能_職員コードリスト(ByVal i職員コードorグループ名 As String, ByVal i全職員リスト As List(Of String), ByRef is自分自身を含む As Boolean) As List(Of String)
        Dim result As List(Of String) = New List(Of String)
        Dim listSyokuinCode As List(Of String) = New List(Of String)
        If "" = i職員コードorグループ名 Then
            listSyokuinCode = i全職員リスト
        Else
            ' A value containing any half-width character changes under vbWide, e.g. "001" widens
            ' to "００１", so it is taken as a staff code; an unchanged value is taken as a group
            ' name.
            If StrConv(i職員コードorグループ名, vbWide) = i職員コードorグループ名 Then
                '職員コードではない場合は、グループ名である
                For Each item In m連絡メール_グループ_リスト
                    If item.グループ名 = i職員コードorグループ名 Then
                        For Each TopLine職員コード In item.職員コード_リスト
                            listSyokuinCode.Add(TopLine職員コード)
                        Next
                    End If
                Next
            Else
                listSyokuinCode.Add(i職員コードorグループ名)
            End If
        End If

        '既選択の人をはずす
        With Me.クライアントForm.lst送信先
            For Each sCode In listSyokuinCode
                Dim isFind As Boolean = False
                If .Items IsNot Nothing Then
                    ' A code counts as already chosen if it matches a child of any group node or a
                    ' top-level entry itself.
                    For Each treeData In .Items
                        For Each childData In treeData.子リスト
                            If sCode = childData.内部キー Then
                                isFind = True
                                Exit For
                            End If
                        Next
                        If sCode = treeData.内部キー Then
                            isFind = True
                        End If
                        If isFind Then
                            Exit For
                        End If
                    Next
                End If
                If Not isFind Then
                    result.Add(sCode)
                End If
            Next
        End With

        '使用不能なコードをはずす
        For i As Integer = result.Count - 1 To 0 Step -1
            Dim r = mCashManager.Get職員情報(result.Item(i))
            If Not r.IsYuko Then
                result.RemoveAt(i)
            Else
                ' The login user is removed but flagged, so the caller can say the remaining staff
                ' were already chosen or were the sender.
                If r.SyokuinCode = PropRes.LoginUserId Then
                    is自分自身を含む = True
                    result.RemoveAt(i)
                Else
                    If Not r.Isユーザログイン設定済み Then
                        result.RemoveAt(i)
                    End If
                End If
            End If
        Next

        Return result
    End Function

    Private Sub クライアントForm_cmbグループ選択Click(sender As Object, e As EventArgs)
        With Me.クライアントForm
            Dim グループ名 As String = CStr(CType(.cmbグループ選択.SelectedItem, cComboData).内部キー)
            '重複してる場合は登録できない
            With .lst送信先
                ' If(...) treats a Nothing list as empty; only a group node with children and the
                ' same key blocks the selection.
                For Each item In If(.Items, New List(Of MyTreeList.TreeView_Data))
                    If 0 < item.子リスト.Count AndAlso グループ名 = item.内部キー Then
                        MsgBox("同一グループが選択済みです")
                        Exit Sub
                    End If
                Next
            End With

            Dim is自分自身を含む As Boolean = False
            '選択できるグループの職員をTreeDataで返す
            Dim codeList = Me.make登録可能_職員コードリスト(グループ名, Nothing, is自分自身を含む)

            ' The message ends in "か、自分自身です" when the login user was among the filtered-out
            ' members, otherwise in "です".
            If 0 = codeList.Count Then
                Dim errMsg As String = "指定のグループ内の職員は、全て選択済み"
                If is自分自身を含む Then
                    errMsg &= "か、自分自身です"
                Else
                    errMsg &= "です"
                End If
                MsgBox(errMsg)
                Exit Sub
            End If

            Dim namae As String = "名"
            Dim nodeColor As Color = Color.Black
            Dim fontSize As Integer = 115
            ' The parent node is keyed and captioned by the group name and gets one child per
            ' remaining code, each with the staff name and code.
            Dim ParentTreeData = New MyTreeList.TreeView_Data(MyTreeList.行_種別_展開行など.展開行, グループ名, namae, nodeColor, fontSize, グループ名)
            ParentTreeData.Is展開あり = False
            For i As Integer = 0 To codeList.Count - 1
                Dim cashSyokuinJoho = mCashManager.Get職員情報(codeList(i))
                ParentTreeData.子リスト.Add(New MyTreeList.TreeView_Data(cashSyokuinJoho.氏名, cashSyokuinJoho.SyokuinCode))
            Next i
            .lst送信先.ItemsAdd(ParentTreeData)
        End With

        Call Me.InvokeScreen2Data()

    End Sub

    ''' <summary>
    ''' Removes the double-clicked entry by key. A top-level single entry is removed directly, a
    ''' group node is removed whole after a Yes (No is the default button), and a child is taken out
    ''' of its group, with the group removed too once it has no children left.
    ''' </summary>
    Private Sub クライアントForm_lst送信先DoubleClick(ByVal Index As Integer, ByRef cd As cComboData)
        Dim deleteData As MyTreeList.TreeView_Data
        With Me.クライアントForm.lst送信先
            '選択アイテムを削除、親を選択した場合は子も含めて削除
            For Each treeData In .Items
                ' Top-level keys are compared before children, so a key equal to a group name goes
                ' down the group branch.
                If cd.内部キー = treeData.内部キー Then
                    If 0 = treeData.子リスト.Count Then
                        '子なし所属：単一削除
                        .ListIndex = -1
                        .Items.Remove(treeData)
                        .Items = .Items
                        Call m職員リスト.UnSelectSyokuinList()
                        Call InvokeScreen2Data()
                        ' Every removal branch returns immediately, so no For Each continues over
                        ' a collection it has just changed.
                        Return
                    Else
                        '子あり所属：グループ全部削除
                        If MsgBox("グループ[ " & treeData.内部キー & " ]を削除しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                            ' Declining only clears the selection; nothing is removed.
                            .ListIndex = -1
                            .Refresh()
                            Return
                        Else
                            For Each deleteData In .Items
                                If cd.内部キー = deleteData.内部キー Then
                                    .ListIndex = -1
                                    .ItemsDel(deleteData)
                                    Call m職員リスト.UnSelectSyokuinList()
                                    Call InvokeScreen2Data()
                                    Return
                                End If
                            Next
                        End If
                    End If
                ElseIf 0 < treeData.子リスト.Count Then
                    For Each deleteData In treeData.子リスト
                        If deleteData.内部キー = cd.内部キー Then
                            .ListIndex = -1
                            treeData.子リスト.Remove(deleteData)
                            If 0 = treeData.子リスト.Count Then
                                .ItemsDel(treeData)
                            End If
                            .Items = .Items
                            Call m職員リスト.UnSelectSyokuinList()
                            Call InvokeScreen2Data()
                            Return
                        End If
                    Next
                End If
            Next
        End With
    End Sub

    Private Sub クライアントForm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Checking adds every staff member from the cache (skipping Nothing entries) that survives
    ''' make登録可能_職員コードリスト as a top-level entry, after a confirmation built from the check box text.
    ''' Unchecking, after confirmation, empties the whole recipient list. Any refusal or empty
    ''' result restores the previous check state.
    ''' </summary>
    Private Sub クライアントForm_chk全員に送信Click(sender As Object, e As EventArgs)
        If mIs再入禁止 Then
            Return
        End If
        mIs再入禁止 = True
        Dim 範囲変更された職員コードリスト = New List(Of String)
        With CType(sender, CheckBox)
            If .Checked Then
                Dim allSyokuinCodeList = New List(Of String)
                For Each syokuin In mCashManager.mSyokuinJoho
                    If syokuin Is Nothing Then
                        Continue For
                    End If
                    allSyokuinCodeList.Add(syokuin.SyokuinCode)
                Next

                Dim is自分自身を含む As Boolean = False
                範囲変更された職員コードリスト = Me.make登録可能_職員コードリスト("", allSyokuinCodeList, is自分自身を含む)

                With Me.クライアントForm.lst送信先
                    If 0 = 範囲変更された職員コードリスト.Count Then
                        ' Resetting Checked raises CheckedChanged again; mIs再入禁止 makes that nested
                        ' call return, so the "delete all" prompt is not shown.
                        CType(sender, CheckBox).Checked = False
                        Dim メッセージ As String = "職員は、全て選択済み"
                        If is自分自身を含む Then
                            メッセージ &= "か、自分自身です"
                        Else
                            メッセージ &= "です"
                        End If
                        MsgBox(メッセージ)
                        mIs再入禁止 = False
                        Exit Sub
                    Else
                        If MsgBox(CType(sender, CheckBox).Text & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            CType(sender, CheckBox).Checked = False
                            mIs再入禁止 = False
                            Exit Sub
                        End If

                        .ListIndex = -1
                        For Each sCode In 範囲変更された職員コードリスト
                            Dim cashSyokuinJoho = mCashManager.Get職員情報(sCode)
                            Dim newData = New MyTreeList.TreeView_Data(cashSyokuinJoho.氏名, sCode)
                            newData.Is展開あり = False
                            .ItemsAdd(newData)
                        Next
                    End If

                End With
            Else
                If MsgBox("全職員を削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    ' Answering No re-checks the box; the nested event is again swallowed by
                    ' mIs再入禁止.
                    .Checked = True
                    mIs再入禁止 = False
                    Exit Sub
                End If

                ' This clears every recipient, including groups and individually added staff, not
                ' only those added by the check box.
                Me.クライアントForm.lst送信先.Items = New List(Of MyTreeList.TreeView_Data)

            End If
        End With
        Call Me.InvokeScreen2Data()
        mIs再入禁止 = False

    End Sub

    ''' <summary>
    ''' Adds the staff member PK_Key as a single top-level entry. It refuses staff without a login
    ''' user setup and anyone already present at top level or inside any group.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        Dim wkTreeData As MyTreeList.TreeView_Data

        With Me.クライアントForm.lst送信先
            Dim sagasiMono = mCashManager.Get職員情報(PK_Key)
            If Not sagasiMono.Isユーザログイン設定済み Then
                MsgBox("維持管理のログインユーザ設定画面で" & vbCr & "登録されているユーザのみ、指定できます。")
                Exit Sub
            End If

            '既選択の人をはずす
            Dim 親Text = ""
            If .Items IsNot Nothing Then
                For Each treeData In .Items
                    Dim is既存 = False
                    If 0 < treeData.子リスト.Count Then
                        親Text = "グループ( " & treeData.内部キー & " )内で" & vbCr
                        For Each childData In treeData.子リスト
                            If childData.内部キー = PK_Key Then
                                is既存 = True
                                Exit For
                            End If
                        Next
                    Else
                        親Text = ""
                        If treeData.内部キー = PK_Key Then
                            is既存 = True
                        End If
                    End If
                    If is既存 Then
                        MsgBox("職員[ " & sagasiMono.氏名 & " ]さんは、" & 親Text & "すでに選択済みです")
                        Exit Sub
                    End If
                Next
            End If

            wkTreeData = New MyTreeList.TreeView_Data(sagasiMono.氏名, sagasiMono.SyokuinCode)
            ' A Nothing item list is replaced by a new list before the entry is appended and the
            ' list is assigned back.
            Dim WkItems As List(Of MyTreeList.TreeView_Data) = .Items
            If WkItems Is Nothing Then
                WkItems = New List(Of MyTreeList.TreeView_Data)
            End If
            WkItems.Add(wkTreeData)
            .Items = WkItems
        End With
        Call Me.InvokeScreen2Data()
    End Sub

    Private Sub initList()

    End Sub

    Public Sub 初期表示処理()
        With Me.クライアントForm
            Call 初期表示_共通()
            mIs初期化中 = False

            ' The title history is keyed by the login user id, so each user sees their own earlier
            ' titles.
            .histタイトル._Myヒストリ項目名 = "連絡メール_タイトル_" & PropRes.LoginUserId
            .histタイトル._Myデータ読込み("")

            '全選択解除
            Call m職員リスト.UnSelectSyokuinList()
            Call Me.InvokeData2Screen()
            ' A mail without 更新キー defaults to RadioButton2, which InvokeScreen2Data maps to black
            ' because it has no branch of its own.
            If "" = Me.mData.更新キー Then
                .RadioButton2.Checked = True
            End If
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIs初期化中 Then
            Return True
        End If

        Call MyBase.InvokeScreen2Data()

        With Me.クライアントForm
            mData.送信者ID = PropRes.LoginUserId
            mData.送信者名 = PropRes.LoginUserName
            mData.タイトル = .histタイトル._Myデータ取得または設定
            mData.同報送信フラグ = .chk全員に送信.Checked
            mData.内容 = .txt内容.Text
            ' Mapping: RadioButton3 blue, RadioButton4 green, RadioButton1 red, anything else
            ' black.
            mData.表示色 = "黒"
            If .RadioButton3.Checked Then
                mData.表示色 = "青"
            ElseIf .RadioButton4.Checked Then
                mData.表示色 = "緑"
            ElseIf .RadioButton1.Checked Then
                mData.表示色 = "赤"
            End If

            'この時点で判定
            mList送信者 = New List(Of cComboData)

            If .lst送信先.Items IsNot Nothing Then
                For Each treeData In .lst送信先.Items
                    If 0 = treeData.子リスト.Count Then
                        Dim wkCD = New cComboData("", treeData.内部キー)
                        mList送信者.Add(wkCD)
                    Else
                        For Each childData In treeData.子リスト
                            Dim wkCD = New cComboData(treeData.内部キー, childData.内部キー)
                            mList送信者.Add(wkCD)

                        Next
                    End If
                Next
            End If

        End With
        ' OK is enabled only with at least one recipient, a non-empty title and a non-empty body.
        Me.画面_OK_ボタン.Enabled = False
        If 0 < mList送信者.Count AndAlso "" <> mData.タイトル AndAlso "" <> mData.内容 Then
            Me.画面_OK_ボタン.Enabled = True
        End If
        Return Me.画面_OK_ボタン.Enabled
    End Function
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As EventArgs)
        If MsgBox("送信しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ' Declining sets the cancel return value and saves nothing.
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.キャンセル_削除など
        Else
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = 0
            Call Me.InvokeSaveData(True)
        End If
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim adoObj As cAdo = fc.AdoObj_Upd
        Call adoObj.LockありのDB更新(AddressOf insertProc)
        Return True
    End Function

    Private Function insertProc(ByVal adoObj As cAdo) As Boolean
        With adoObj
            ' The recordset is filtered on a Null 更新キー and is only used by SaveData_Ado with isNew
            ' True to add rows.
            Call .GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] Is Null")
            ' One timestamp is taken before the loop, so all rows of this send share the same
            ' 送信日時.
            mData.送信日時 = fc.d日付関係.当日(False)
            For Each delta In mList送信者
                Dim targetMono = mCashManager.Get職員情報(delta.内部キー)
                ' Codes the cache cannot resolve give an empty SyokuinCode and produce no row.
                If "" = targetMono.SyokuinCode Then
                    Continue For
                End If

                mData.受信者ID = targetMono.SyokuinCode
                mData.受信者名 = targetMono.氏名
                mData.グループ名 = delta.表示テキスト情報(0).表示テキスト
                ' The same mData is reused for each row; only the recipient id, name and group
                ' name change between rows.
                Call mData.SaveData_Ado(adoObj, True)
            Next

        End With
        Return True
    End Function

    Public Overrides Sub btnOK_Click_Extra()
        ' Stores the sent title into the per-user history after OK.
        Call Me.クライアントForm.histタイトル._Myデータ保存("")
    End Sub

End Class
