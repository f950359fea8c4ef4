' Base for every client screen: it binds the tagged controls of a derived form to a list of items,
' watches their change events to keep a dirty flag, and runs the shared New, Save, Delete, Print,
' Clear and close flows. A derived screen supplies the form and a data object; CreateControlList
' walks the form, and each edit then sets IsUpdate, which enables Save and disables New through
' the SetForm*ボタン setters. Save, New, Clear and a change of the shared list selection all go
' through Click_保存ボタン and データ保存確認, which leave their outcome in mClick保存ボタン_ステータス for the caller
' to read. While InvokeData2Screen fills the controls, a flag makes the button setters do nothing,
' and the dirty flag is reset afterwards. Shared helpers also keep multiline TextBoxes within a
' line limit written as L<n> in their Tag.
Imports FCLib

''' <summary>
''' 各画面の親となるクラス
''' </summary>
''' <remarks>
''' </remarks>
Public MustInherit Class c画面_基本

    ''' <summary>
    ''' Items registered by the parameterless CreateControlList. Nothing here clears it, so calling
    ''' that method again appends the same controls again and hooks their events a second time;
    ''' RemoveControl_List is the only place that removes an item.
    ''' </summary>
    Private mItemList As New List(Of cItemData)
    ''' <summary>
    ''' True only while InvokeData2Screen runs Data2Screen. Every SetForm*ボタン setter returns at once
    ''' while it is set, so change events raised by filling the controls cannot flip the buttons.
    ''' </summary>
    Private mIsData2Screen時の表示抑制 As Boolean

    ''' <summary>
    ''' Filled by AddControl_List when a plain Button carries the Tag 新規, 保存, 削除, 印刷 or クリア. A
    ''' MyButton with those tags gets the click handler but is not stored, so the setters leave it
    ''' alone. Nothing means the screen has no such button, and the matching setter does nothing.
    ''' </summary>
    Public mBtn新規 As Button = Nothing
    Public mBtn保存 As Button = Nothing
    Public mBtn削除 As Button = Nothing
    Public mBtn印刷 As Button = Nothing
    Public mBtnクリア As Button = Nothing

    ''' <summary>
    ''' True only for the span of 画面遷移_直前確認, so overrides reached from the save flow can tell a
    ''' screen switch from an ordinary save.
    ''' </summary>
    Public Is他の画面へ移ろうとしているとき As Boolean

    ''' <summary>
    ''' Dirty flag behind IsUpdate. Some methods write the field directly to clear it without
    ''' running the property setter's button changes.
    ''' </summary>
    Private mIsUpdate As Boolean
    ''' <summary>
    ''' Win32 edit-control messages sent through SendMessage; the line-limit helpers use only the
    ''' line-count message.
    ''' </summary>
    Private Const EM_GETLINECOUNT As Integer = &HBA
    Private Const EM_REPLACESEL As Integer = &HC2
    ''' <summary>
    ''' Shared by every screen and by the shared helpers. It is true while a line-limit trim or
    ''' s_Init複数行テキストボックス_データ初期設定 rewrites a TextBox, so the TextChanged raised by those rewrites
    ''' does not start another trim.
    ''' </summary>
    Private Shared mIs文字削除中 As Boolean
    ''' <summary>
    ''' Set by each save call. It is True when the save came from a real click (event args present),
    ''' which makes the generic prompt in データ保存確認 offer Yes/No only and read No as Cancel. It is
    ''' False when code calls the save with Nothing.
    ''' </summary>
    Private mIsキャンセルボタン不要 As Boolean
    ''' <summary>
    ''' Outcome of the last save flow. Click_新規ボタン, Click_クリアボタン and カテゴリ別共通リスト_Clicking call
    ''' Click_保存ボタン and read this afterwards to decide whether to go on.
    ''' </summary>
    Public mClick保存ボタン_ステータス As FCLib.en.保存ボタン_ステータス
    ''' <summary>
    ''' Set by Click_新規ボタン: 未定 while the new-record dialog is open, 破棄 when it is cancelled, and
    ''' 正常終了 when it closes with OK.
    ''' </summary>
    Public m新規作成ダイアログ_Closeステータス As FCLib.en.保存ボタン_ステータス
    ''' <summary>
    ''' MyYubin controls with a non-empty Tag, collected by AddControl_List and reset by
    ''' initialize郵便番号住所取得可能フラグ.
    ''' </summary>
    Private mYubinControlList As New List(Of MyYubin)

    Public MustOverride Sub クライアントForm_Myプログラム開始()
    ''' <summary>
    ''' The form every control walk in this class starts from. It must return a live form before
    ''' CreateControlList or the show and enable helpers are called.
    ''' </summary>
    Public MustOverride Function Getフォーム_クライアント() As System.Windows.Forms.Form
    ''' <summary>
    ''' Data object driven by the Invoke* methods. An empty 更新キー marks a record never stored, which
    ''' makes a save register it as new and keeps Delete and Print disabled.
    ''' </summary>
    Public MustOverride Function Getデータ_基本() As cデータ_基本
    Public MustOverride Sub クライアントForm_Nothing()

    Public MustOverride Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

    ''' <summary>
    ''' メッセージを送信
    ''' </summary>
    ''' <param name="hWnd">コントロールのハンドル</param>
    ''' <param name="Msg">メッセージ</param>
    ''' <param name="wParam">パラメータ</param>
    ''' <param name="lParam">パラメータ</param>
    ''' <returns>メッセージ依存の値</returns>
    ''' <remarks></remarks>
    <Runtime.InteropServices.DllImport("User32.Dll")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Screen-level validation called by the save flow with isNew true when 更新キー is empty.
    ''' Returning False stops the save with status 保存ボタン_入力エラー.
    ''' </summary>
    Public MustOverride Function IsDataOK(isNew As Boolean) As Boolean

    Public Overridable ReadOnly Property 画面_背景Picture() As PictureBox
        Get
            ' The base has no background picture; derived screens may return one.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property IsData2Screen処理中() As Boolean
        Get
            Return mIsData2Screen時の表示抑制
        End Get
    End Property

    ''' <summary>
    ''' Setting True enables Save and disables New; setting False does the reverse. Both go through
    ''' the SetForm*ボタン setters, so neither changes the buttons while Data2Screen is running.
    ''' </summary>
    Public Overridable Property IsUpdate() As Boolean
        Get
            Return mIsUpdate
        End Get
        Set(value As Boolean)
            mIsUpdate = value
            If Not value Then
                SetForm保存ボタン(False)
                SetForm新規ボタン(True)
            Else
                SetForm保存ボタン(True)
                SetForm新規ボタン(False)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Hides only the form's direct children; nested controls keep their own setting but disappear
    ''' with their parent.
    ''' </summary>
    Public Sub 初期処理前_コントロール非表示()
        Dim formx As System.Windows.Forms.Form = Getフォーム_クライアント()
        For Each ctl As Control In formx.Controls
            ctl.Visible = False
        Next
    End Sub

    ''' <summary>The form that names the controls to keep hidden one by one.</summary>
    Public Sub 初期処理前_コントロール全表示(ParamArray i非表示継続コントロール() As Control)
        初期処理前_コントロール全表示(DirectCast(i非表示継続コントロール, IList(Of Control)))
    End Sub
    ''' <summary>
    ''' Makes the form's direct children visible again after 初期処理前_コントロール非表示. Controls in the list
    ''' are left untouched and so stay hidden, and any control whose Name starts with Iconサービス種類 is
    ''' hidden. Each shown control is repainted at once, and an empty or Nothing list keeps nothing
    ''' back.
    ''' </summary>
    Public Sub 初期処理前_コントロール全表示(Optional i非表示継続コントロールリスト As IList(Of Control) = Nothing)
        Dim formx As System.Windows.Forms.Form = Getフォーム_クライアント()
        Dim wName As String = "Iconサービス種類"
        For Each ctl As Control In formx.Controls
            Dim is非表示継続 As Boolean = False
            If i非表示継続コントロールリスト IsNot Nothing Then
                For Each wCtl As Control In i非表示継続コントロールリスト
                    If wCtl.Equals(ctl) Then
                        is非表示継続 = True
                        Exit For
                    End If
                Next
            End If
            If Not is非表示継続 Then
                ' Prefix test: Mid takes the first Len(wName) characters, so a control named
                ' Iconサービス種類2 is hidden while one named xIconサービス種類 is shown. A Name shorter than
                ' the prefix never matches.
                ctl.Visible = Not (Mid(ctl.Name, 1, Len(wName)) = wName)
                ctl.Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enables or disables the visible direct children of the form, skipping those in the ignore
    ''' list. Tag 新規 stays enabled and Tag 保存 is always disabled. The tab sheet and tab controls
    ''' found by name stay enabled without tab stops, and every other control follows isEnable. When
    ''' disabling, focus goes to the New button.
    ''' </summary>
    Public Overridable Sub 初期状態_コントロール全有効化(isEnable As Boolean, Optional i無視するコントロールリスト As Control() = Nothing)
        Dim formx As System.Windows.Forms.Form = Getフォーム_クライアント()
        For Each ctl As Control In formx.Controls
            If i無視するコントロールリスト IsNot Nothing Then
                Dim is無視 As Boolean = False
                For Each wCtl As Control In i無視するコントロールリスト
                    If wCtl.Equals(ctl) Then
                        is無視 = True
                        Exit For
                    End If
                Next
                If is無視 Then Continue For
            End If
            ' Hidden controls keep whatever enabled state they had.
            If ctl.Visible Then
                If "新規" = CStr(ctl.Tag) Then
                    ctl.Enabled = True
                    If Not isEnable Then ctl.Focus()
                ElseIf "保存" = CStr(ctl.Tag) Then
                    ctl.Enabled = False
                ElseIf InStr(ctl.Name, "MyTabSheet") > 0 Then
                    ctl.TabStop = False
                    ctl.Enabled = True
                ElseIf InStr(ctl.Name, "Myタブ_Side") > 0 OrElse InStr(ctl.Name, "Myタブ_リスト選択") > 0 Then
                    ctl.TabStop = False
                    ctl.Enabled = True
                Else
                    ctl.Enabled = isEnable
                    If "PictureBox1" = ctl.Name Then ctl.TabStop = False
                End If
            End If
        Next
        If isEnable Then
            formx.Cursor = Cursors.Default
        Else
            formx.Cursor = Cursors.Default
        End If
    End Sub

#Region "コントロールリスト作成"

    ''' <summary>
    ''' Records the client size and sets the form to 1×1 before walking it. Every control with a
    ''' non-empty Tag is then registered into mItemList, and that same list is returned.
    ''' </summary>
    Public Overridable Function CreateControlList() As List(Of cItemData)
        Dim wCtls As ArrayList
        Dim formx As System.Windows.Forms.Form = Getフォーム_クライアント()
        ' Run.クライアントForm_初期ClientSize is taken before width and height become 1, so it holds the
        ' size the form had on entry. The Manual start position stops Windows from choosing a
        ' position for the form.
        InitializeFormSizeLocation(formx)
        wCtls = mComSub.GetChildControlsList(formx, True)

        For Each ctl As Control In wCtls
            ' The Tag is turned into a string before dispatch; AddControl_List registers a control
            ' only when this string is not empty.
            Dim ctlTag As String = FCLib.fc.s文字関係.Null2String(ctl.Tag)
            AddControl_List(ctl, ctlTag, mItemList)
        Next
        Return mItemList
    End Function

    Protected Sub InitializeFormSizeLocation(ByVal formx As System.Windows.Forms.Form)
        With formx
            Run.クライアントForm_初期ClientSize = .ClientSize
            .StartPosition = Windows.Forms.FormStartPosition.Manual
            .Width = 1
            .Height = 1
        End With
    End Sub

    ''' <summary>
    ''' Builds a separate list for one TabPage and leaves mItemList alone. It still hooks the change
    ''' events, stores tagged buttons and adds MyYubin controls to the screen's fields, so edits on
    ''' that page also mark the screen dirty.
    ''' </summary>
    Public Overridable Function CreateControlList(tabControls As TabPage) As List(Of cItemData)
        Dim XXXF As New List(Of cItemData)
        Dim wCtls As ArrayList = mComSub.GetChildControlsList(tabControls, True)

        For Each ctl As Control In wCtls
            Dim ctlTag As String = FCLib.fc.s文字関係.Null2String(ctl.Tag)
            AddControl_List(ctl, ctlTag, XXXF)
        Next
        Return XXXF

    End Function

    ''' <summary>
    ''' Dispatches on control type, and the first matching TypeOf branch wins, so a type deriving
    ''' from one tested earlier is handled by the earlier branch. Controls with an empty Tag get
    ''' neither an item nor handlers. Buttons are stored and wired by Tag but never become items.
    ''' </summary>
    Protected Sub AddControl_List(ByVal ctl As Control, ByVal ctlTag As String, ByRef itemList As List(Of cItemData))
        Dim ctlItem As cItemData = Nothing

        If TypeOf ctl Is TextBox Then
            With DirectCast(ctl, TextBox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    With ctlItem
                        Dim w As String() = Split(ctlTag, ",")
                        ReDim Preserve w(10)
                        .画面_コントロール = ctl
                    End With
                    ' A TextBox gets four handlers: the dirty flag, IME on at focus, the
                    ' Tag-driven line trim on TextChanged, and the KeyDown check that refuses an
                    ' Enter past the limit and remembers a selected character.
                    AddHandler ctl.TextChanged, AddressOf Me.Event_値変更
                    AddHandler ctl.GotFocus, AddressOf Event_TexBoxGotFocus_ImeOn
                    AddHandler ctl.TextChanged, AddressOf Event_TextBox_値変更
                    AddHandler ctl.KeyDown, AddressOf Event_TextBox_文字入力
                End If
            End With

        ElseIf TypeOf ctl Is MyNumeric Then
            With DirectCast(ctl, MyNumeric)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .TextBox1.TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is MaskedTextBox Then
            With DirectCast(ctl, MaskedTextBox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is TransTextbox Then
            With DirectCast(ctl, TransTextbox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is MyToggleList Then
            With DirectCast(ctl, MyToggleList)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler ._MyChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is My家族図_画面用 Then
            With DirectCast(ctl, My家族図_画面用)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler ._MyChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is MyCombo職員情報 Then
            With DirectCast(ctl, MyCombo職員情報)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    ' The staff combo is forced to DropDownList, so only SelectedIndexChanged can
                    ' signal an edit. It is then filled through its own _InitCombo.
                    .DropDownStyle = ComboBoxStyle.DropDownList
                    AddHandler .SelectedIndexChanged, AddressOf Me.Event_値変更
                    ._InitCombo(Nothing)
                End If
            End With

        ElseIf TypeOf ctl Is ComboBox Then
            With DirectCast(ctl, ComboBox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    ' A DropDownList combo changes only by selection, while an editable one also
                    ' changes by typing, so the event watched follows the style. bcInitCombo is
                    ' the screen's hook to fill the list.
                    If (CType(ctl, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList) Then
                        AddHandler .SelectedIndexChanged, AddressOf Me.Event_値変更
                    Else
                        AddHandler ctl.TextChanged, AddressOf Me.Event_値変更
                    End If
                    bcInitCombo(CType(ctl, System.Windows.Forms.ComboBox))
                End If
            End With

        ElseIf TypeOf ctl Is MyComboButton Then
            With DirectCast(ctl, MyComboButton)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .SelectedIndexChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is Label Then
            With DirectCast(ctl, Label)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                End If
            End With

        ElseIf TypeOf ctl Is MyHistoryCombo Then
            With DirectCast(ctl, MyHistoryCombo)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler ._MySelectedValueChanged, AddressOf Me.Event_値変更
                    AddHandler ._MyTextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is MySentakuCombo Then
            With DirectCast(ctl, MySentakuCombo)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler ._MySelectedValueChanged, AddressOf Me.Event_値変更
                    AddHandler ._MyTextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is CheckBox Then
            With DirectCast(ctl, CheckBox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl

                    AddHandler .CheckedChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is RadioButton Then
            With DirectCast(ctl, RadioButton)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl

                    AddHandler .CheckedChanged, AddressOf Me.Event_値変更
                    ' The extra Click handler lets Shift+click uncheck a radio button that is
                    ' already checked.
                    AddHandler ctl.Click, AddressOf Me.Event_ラジオボタンのチェッククリア
                End If
            End With

        ElseIf TypeOf ctl Is MyDate Then
            With DirectCast(ctl, MyDate)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl

                    ' MyDate controls get a fixed width of 126. Their inner TextBox goes through
                    ' Event_値変更_MyDate, so a change made while the control reports NotChanging
                    ' does not mark the screen dirty.
                    .Width = 126
                    AddHandler CType(ctl, MyDate).TextBox1.TextChanged, AddressOf Me.Event_値変更_MyDate
                End If
            End With

        ElseIf TypeOf ctl Is MyTime Then
            With DirectCast(ctl, MyTime)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl

                    AddHandler .TextBox1.TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is MyCalendar Then
            With DirectCast(ctl, MyCalendar)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl

                    AddHandler ._MyClick, AddressOf Me.Event_値変更_MyCalendar
                End If
            End With

        ElseIf TypeOf ctl Is MyYubin Then
            With DirectCast(ctl, MyYubin)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .TextBox1.TextChanged, AddressOf Me.Event_値変更
                    ' Kept so initialize郵便番号住所取得可能フラグ can reach every registered postcode control
                    ' later.
                    Me.mYubinControlList.Add(ctl)
                End If
            End With

        ElseIf TypeOf ctl Is MyTel Then
            With CType(ctl, MyTel)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler .TextBox1.TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is RichTextBox Then
            With DirectCast(ctl, RichTextBox)
                If ctlTag = "" Then
                Else
                    ctlItem = New cItemData
                    ctlItem.画面_コントロール = ctl
                    AddHandler ctl.TextChanged, AddressOf Me.Event_値変更
                End If
            End With

        ElseIf TypeOf ctl Is Windows.Forms.Button Then
            ' Plain Buttons are matched by Tag and stored for the SetForm*ボタン setters; each starts
            ' disabled until a setter enables it. A Button with any other Tag is left alone.
            With DirectCast(ctl, Button)
                If ctlTag = "新規" Then
                    mBtn新規 = ctl
                    AddHandler ctl.Click, AddressOf Me.Click_新規ボタン
                    .Enabled = False
                ElseIf ctlTag = "保存" Then
                    mBtn保存 = ctl
                    AddHandler ctl.Click, AddressOf Me.Click_保存ボタン
                    .Enabled = False
                ElseIf ctlTag = "削除" Then
                    mBtn削除 = ctl
                    AddHandler ctl.Click, AddressOf Me.Click_削除ボタン
                    .Enabled = False
                ElseIf ctlTag = "印刷" Then
                    mBtn印刷 = ctl
                    AddHandler ctl.Click, AddressOf Me.Click_印刷ボタン
                    .Enabled = False
                ElseIf ctlTag = "クリア" Then
                    mBtnクリア = ctl
                    AddHandler ctl.Click, AddressOf Me.Click_クリアボタン
                    .Enabled = False
                End If
            End With

        ElseIf TypeOf ctl Is MyButton Then
            ' MyButton raises its own _MyClick, so that event is wired instead of Click. The
            ' button is not stored in the mBtn fields, so the setters never change its state.
            With DirectCast(ctl, MyButton)
                If ctlTag = "新規" Then
                    AddHandler ._MyClick, AddressOf Me.Click_新規ボタン
                    .Enabled = False
                ElseIf ctlTag = "保存" Then
                    AddHandler ._MyClick, AddressOf Me.Click_保存ボタン
                    .Enabled = False
                ElseIf ctlTag = "削除" Then
                    AddHandler ._MyClick, AddressOf Me.Click_削除ボタン
                    .Enabled = False
                ElseIf ctlTag = "印刷" Then
                    AddHandler ._MyClick, AddressOf Me.Click_印刷ボタン
                    .Enabled = False
                ElseIf ctlTag = "クリア" Then
                    AddHandler ._MyClick, AddressOf Me.Click_クリアボタン
                    .Enabled = False
                End If
            End With

        End If

        ' Only controls that got an item reach this point, and their Tag is already non-empty.
        ' ItemList追加直前 runs before the item is added, so a screen can adjust the control first.
        If ctlItem IsNot Nothing Then
            If ctlTag <> "" Then
                With ctlItem
                End With
                ItemList追加直前(ctl, ctlTag)
                cItemData.Add(itemList, ctl, ctlTag, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty hook, called for each control just before it enters an item list.
    ''' </summary>
    Public Overridable Sub ItemList追加直前(ctl As Control, tag As String)

    End Sub

    ''' <summary>
    ''' 選択リストの下部（フッダー）があるタブをクライアントから設定してもらう
    ''' </summary>
    ''' <returns>選択タブCtrl return Nothing when 画面ごとに抑制</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overridable Function Get選択リスト_タブ_クライアント() As MyTabButton
        ' Nothing means the screen has no footer tab, and カテゴリ別共通リスト_Notify非表示 then does nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Matches by control Name rather than by reference and removes only the first match. Two
    ''' controls sharing a Name are not both removed.
    ''' </summary>
    Private Sub RemoveControl_List(ByVal removeCtl As Control)
        For i As Integer = 0 To mItemList.Count - 1
            If mItemList(i).画面_コントロール.Name = removeCtl.Name Then
                mItemList.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub
#End Region

#Region "個別の値の更新"
    ''' <summary>
    ''' The Nothing list is never touched, because a Button never creates an item; the call only
    ''' stores the button and wires its click.
    ''' </summary>
    Private Sub AddButton(ctl As Windows.Forms.Button, tagStr As String)
        AddControl_List(ctl, tagStr, Nothing)
    End Sub
    Public Overridable Sub bcInitCombo(combo As ComboBox)

    End Sub

    ''' <summary>
    ''' Event_値変更 is reached only when the enclosing MyDate, found with GetParent, does not report
    ''' NotChanging.
    ''' </summary>
    Private Sub Event_値変更_MyDate(sender As System.Object, e As System.EventArgs)
        Dim ctMyDate As MyDate
        ctMyDate = GetParent(Of MyDate)(DirectCast(sender, TextBox))
        If ctMyDate.NotChanging Then Exit Sub
        Event_値変更(sender, e)
    End Sub

    ''' <summary>
    ''' Central change handler for every registered control, and edits on hidden controls are
    ''' ignored. Setting IsUpdate enables Save and disables New, and Clear is enabled too. During
    ''' InvokeData2Screen the setters do nothing and mIsUpdate is reset afterwards, so loading data
    ''' leaves the screen clean.
    ''' </summary>
    Public Overridable Sub Event_値変更(sender As System.Object, e As System.EventArgs)
        If CType(sender, System.Windows.Forms.Control).Visible Then
            Me.IsUpdate = True
            SetFormクリアボタン(True)
        End If
    End Sub

    ''' <summary>
    ''' Calendar clicks count as edits; the click date and the day list are not used here.
    ''' </summary>
    Public Overridable Sub Event_値変更_MyCalendar(ByVal sender As MyCalendar,
                           ByVal clickDate As System.DateTime, ByVal dayList As Boolean())
        Event_値変更(sender, New System.EventArgs)
    End Sub

#End Region

#Region "ラジオボタン処理"
    ''' <summary>
    ''' Unchecks every radio button in the panel and makes the one with TabIndex 0 a tab stop, so
    ''' Tab can still reach an empty group.
    ''' </summary>
    Private Sub SetTabStop(ByRef pnl As Panel)
        For Each ctl As Control In pnl.Controls
            If TypeOf ctl Is RadioButton Then
                With CType(ctl, RadioButton)
                    .Checked = False
                    If .TabIndex = 0 Then .TabStop = True
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Keeps one tab stop per radio group inside a Panel. Once a button is checked, the others lose
    ''' their tab stop. When a button is unchecked and none in the panel is checked, the TabIndex 0
    ''' button becomes the stop again. Radio buttons whose parent is not a Panel are not touched.
    ''' </summary>
    Protected Sub RadioButtonTabStopSet(ByRef sender As Object)
        If TypeOf (sender) Is RadioButton Then
            Dim thisRadioButton As RadioButton = DirectCast(sender, RadioButton)
            Dim p As Control = thisRadioButton.Parent
            If thisRadioButton.Checked AndAlso TypeOf p Is Panel Then
                For Each ctl As Control In p.Controls
                    If TypeOf ctl Is RadioButton Then
                        If Not ctl.Equals(thisRadioButton) Then
                            CType(ctl, RadioButton).TabStop = False
                        End If
                    End If
                Next
            Else
                If Not thisRadioButton.Checked AndAlso TypeOf p Is Panel Then
                    Dim wHitCtl As Boolean = False
                    For Each ctl As Control In p.Controls
                        If TypeOf ctl Is RadioButton Then
                            If CType(ctl, RadioButton).Checked Then
                                wHitCtl = True
                                Exit For
                            End If
                        End If
                    Next
                    If Not wHitCtl Then
                        SetTabStop(CType(p, Panel))
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' With Shift held, clicking an already checked radio button unchecks it, which a plain radio
    ''' group cannot do. The CheckedChanged handler then marks the screen dirty.
    ''' </summary>
    Protected Sub Event_ラジオボタンのチェッククリア(sender As Object, e As EventArgs)
        If IsData2Screen処理中 Then
        End If

        Dim ctl As RadioButton = sender
        If ctl.Checked Then
            If My.Computer.Keyboard.ShiftKeyDown Then ctl.Checked = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' コントロールの親に領域内でたどりついたかを返す
    ''' </summary>
    ''' <typeparam name="ParentType"></typeparam>
    ''' <param name="ctl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetParent(Of ParentType As Control)(ByVal ctl As Control) As ParentType
        ' The walk starts from the parent, so the control itself is never returned even when it is
        ' of the type. The result is Nothing when no ancestor matches.
        Dim p As Control = ctl.Parent
        While p IsNot Nothing
            If TypeOf p Is ParentType Then
                Return p
            End If
            p = p.Parent
        End While
        Return Nothing
    End Function

    ''' <summary>
    ''' Passes the shared in-progress flag and the character remembered by the last KeyDown, so the
    ''' trim can type that character back after removing the overflow.
    ''' </summary>
    Private Sub Event_TextBox_値変更(sender As System.Object, e As System.EventArgs)
        f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mSelChar, 0)
    End Sub

    ''' <summary>
    ''' テキストボックスが行数制限を超えた場合、削除する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <param name="ioIs文字削除中"></param>
    ''' <param name="ioKeyDownイベント発生時の範囲選択の文字列"></param>
    ''' <returns></returns>
    ''' <remarks>テキストボックスのTextChangedイベント時に呼ばれる</remarks>
    Public Overloads Shared Function f_TextChanged_テキストボックス_行数制限(ByVal sender As System.Object, e As System.EventArgs, ByRef ioIs文字削除中 As Boolean, ByRef ioKeyDownイベント発生時の範囲選択の文字列 As String, Optional i最大行数 As Integer = 0) As Boolean

        ' Returns False when no limit applies (not a TextBox, single line, or no L entry in the
        ' Tag) and True otherwise, even when nothing was trimmed.
        If (TypeOf sender Is TextBox) = False Then Return False
        Dim tbox As TextBox = sender

        '改行の可否判断
        If tbox.Multiline = False Then Return False

        ' A zero limit means the limit is read from the Tag. The last comma-separated entry must
        ' start with L in either case, and the rest is the line count. For Tag "name,x,L3" the
        ' last entry is L3, so the limit is 3; "name,3" has no limit.
        Dim w最大行数 As Integer = i最大行数
        If 0 = w最大行数 Then
            If tbox.Tag Is Nothing Then
                Return False
            ElseIf "" = CStr(tbox.Tag) Then
                Return False
            End If

            Dim wTagList() As String = Split(tbox.Tag, ",")
            If "L" <> UCase(Mid(wTagList(wTagList.Length - 1), 1, 1)) Then
                Return False
            End If
            w最大行数 = FCLib.fc.ToInt(Mid(wTagList(wTagList.Length - 1), 2), False)
        End If
        '最大行数を超えた場合、行末を削除
        If 0 < w最大行数 Then
            ' EM_GETLINECOUNT counts the lines the edit control displays, so wrapped lines count
            ' as well as line breaks.
            Dim i改行行数 As Integer = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
            If w最大行数 < i改行行数 Then
                '行数を超えた場合には削除する
                If ioIs文字削除中 = False Then
                    ioIs文字削除中 = True
                    Dim bf As Boolean = tbox.Focused
                    Dim bf2 As Boolean = tbox.Visible
                    ' The box is hidden while characters are removed and then given its earlier
                    ' visibility again. Focus is restored only if it had focus and is visible.
                    tbox.Visible = False
                    Do Until w最大行数 >= i改行行数
                        '開始位置が0以降確保する
                        tbox.SelectionStart = Math.Max(0, tbox.SelectionStart - 1)
                        tbox.SelectionLength = 1
                        If ("" & Chr(13)) = Mid(tbox.Text, tbox.SelectionStart + 1, 1) AndAlso
                        ("" & Chr(10)) = Mid(tbox.Text, tbox.SelectionStart + 1 + 1, 1) Then

                            tbox.SelectionLength = 2
                        End If
                        tbox.SelectedText = ""
                        i改行行数 = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
                        'テキストが掛け替って見える現象を消すための仮処置
                        '仕方がないのだが、一瞬テキストが変わるのが見えてしまう。
                        '文字を削除してもすぐ戻ってしまうため、消しても追加してもテキストは
                        '変更されてしまう。つまり、一度文字を削除後、テキストを再設定して
                        'テキストボックスのカーソルを表示させないようにしてみたが完全に解消されていない
                        ' 2015/10/19
                        If w最大行数 < i改行行数 Then
                            ' Text is reset while still over the limit, keeping the caret where it
                            ' was.
                            Dim カーソル位置 As Integer = tbox.SelectionStart
                            Dim text As String = tbox.Text
                            tbox.Text = ""
                            tbox.Text = text
                            tbox.SelectionStart = カーソル位置
                        End If
                        'ＫｅｙＤ？事物で最大行数を超える場合、セットされる文字があるがそれを流し込む
                        If ioKeyDownイベント発生時の範囲選択の文字列 IsNot Nothing Then
                            If "" <> ioKeyDownイベント発生時の範囲選択の文字列 Then
                                tbox.SelectedText = ioKeyDownイベント発生時の範囲選択の文字列
                                ioKeyDownイベント発生時の範囲選択の文字列 = ""
                            End If
                        End If
                        i改行行数 = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
                    Loop
                    tbox.Visible = bf2
                    If tbox.Visible Then
                        If bf Then tbox.Focus()
                    End If
                    ioIs文字削除中 = False
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' 複数行テキストボックスに初期データを表示する場合の行数制御を行う
    ''' </summary>
    ''' <param name="tbox"></param>
    ''' <param name="i最大_行数"></param>
    ''' <param name="i値"></param>
    ''' <remarks></remarks>
    Public Shared Sub s_Init複数行テキストボックス_データ初期設定(tbox As TextBox, i最大_行数 As Integer, i値 As String)
        ' The shared flag is set first, so the TextChanged raised by the assignment does not start
        ' a trim through Event_TextBox_値変更; the loop below trims instead.
        mIs文字削除中 = True
        tbox.Text = i値
        If 0 = i最大_行数 Then
            mIs文字削除中 = False
        Else
            ' Drops the last character until the line count is within the limit, so the text keeps
            ' its start and loses its end. A limit of zero loads the text unchanged.
            Do
                Dim i改行行数 As Integer = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)
                If i改行行数 <= i最大_行数 Then Exit Do
                tbox.Text = Mid(tbox.Text, 1, Len(tbox.Text) - 1)
            Loop
            mIs文字削除中 = False
        End If
    End Sub
    ''' <summary>
    ''' Set by each KeyDown of a registered TextBox and read by the next TextChanged.
    ''' </summary>
    Private mSelChar As String
    Private Sub Event_TextBox_文字入力(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        mSelChar = f_KeyDown_テキストボックス_最大行数(sender, e, 0)
    End Sub

    ''' <summary>
    ''' 最大行数の制限を超えたキー入力か判定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <param name="i最大行数">値がゼロの場合、Tagの"L"から最大行数を推定する</param>
    ''' <returns>範囲選択をしていた文字列、超えていない場合""</returns>
    ''' <remarks></remarks>
    Public Shared Function f_KeyDown_テキストボックス_最大行数(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs, Optional i最大行数 As Integer = 0) As String
        ' Runs for every key, not only Enter.
        Dim ret選択中の文字 As String = "" '範囲選択していた文字

        'テキストボックスでない場合、処理を抜ける
        If (TypeOf sender Is System.Windows.Forms.TextBox) = False Then Return ret選択中の文字

        Dim tbox As TextBox = sender

        Dim w最大行数 As Integer = i最大行数

        'マルチラインでない場合、処理を抜ける
        If tbox.Multiline = False Then Return ret選択中の文字

        ' Same Tag rule as the TextChanged helper: a last entry L<n> gives the limit.
        If 0 = w最大行数 Then
            'Tagを持っていない場合、処理を抜ける
            If tbox.Tag Is Nothing Then Return ret選択中の文字
            If "" = CStr(tbox.Tag) Then Return ret選択中の文字

            Dim wTagList() As String = Split(tbox.Tag, ",")
            If "L" <> UCase(Mid(wTagList(wTagList.Length - 1), 1, 1)) Then Return ret選択中の文字
            w最大行数 = FCLib.fc.ToInt(Mid(wTagList(wTagList.Length - 1), 2), False)
        End If

        '最大行数の確認
        If 0 < w最大行数 Then
            Dim i改行行数 As Integer = SendMessage(tbox.Handle, EM_GETLINECOUNT, 0, 0)

            ' Enter adds a line only when the selection holds no CR; with a line break selected,
            ' it replaces one. Example: with a limit of 3 and 3 lines now, Enter with nothing
            ' selected would make 4, so the key is suppressed with a beep.
            If Windows.Forms.Keys.Enter = e.KeyCode Then
                If 0 = InStr(tbox.SelectedText, "" & Chr(13)) Then
                    i改行行数 += 1
                    If w最大行数 < i改行行数 Then
                        Beep()
                        e.SuppressKeyPress = True
                    End If
                End If
            End If
            ' When exactly one single-byte Shift-JIS character is selected, it is returned, so the
            ' TextChanged trim can type it back if the new key pushes the text over the limit. A
            ' double-byte character counts 2 bytes and is not returned.
            If 1 = tbox.SelectionLength Then
                If 1 = System.Text.Encoding.GetEncoding("Shift-JIS").GetByteCount(tbox.SelectedText) Then
                    ret選択中の文字 = tbox.SelectedText
                End If
            End If
        End If

        Return ret選択中の文字
    End Function

    ''' <summary>
    ''' Turns the IME on at focus unless the box is set to Disable or KatakanaHalf; those two modes
    ''' are kept.
    ''' </summary>
    Public Overridable Sub Event_TexBoxGotFocus_ImeOn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With DirectCast(sender, System.Windows.Forms.TextBox)
            If Not .ImeMode = ImeMode.Disable AndAlso
                Not .ImeMode = ImeMode.KatakanaHalf Then
                .ImeMode = Windows.Forms.ImeMode.On
            End If
        End With
    End Sub

#Region "利用者一覧パネル関係"
    Public Overridable Sub bcShow利用者パネル(PK_Key As String)
    End Sub
#End Region

    ''' <summary>
    ''' (クライアント定義)現在の権限設定で新規作成する権限があるか？
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            ' False makes Click_新規ボタン stop without a message and set status 破棄.
            Return True
        End Get
    End Property

    ''' <summary>
    ''' データを複写して新規作成する機能があるクライアントならtrue
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' False skips the new-record dialog, so New always clears the screen.
            Return True
        End Get
    End Property
    ''' <summary>
    ''' 新規作成ダイアログをFORM開始時にデフォルトで複写にしておく場合は true
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' True opens the dialog with copy (RadioButton2) checked. False checks blank
            ' (RadioButton1) and disables the copy choice.
            Return True
        End Get
    End Property
    ''' <summary>
    ''' 新規作成がオーバーライドされているとき、複写後の更新キーや項目のデフォルト処理をする
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub 新規作成のデータ複写後の処理()

    End Sub


    ''' <summary>
    ''' 新規ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Click_新規ボタン(sender As System.Object, e As System.EventArgs)
        ' Permission is checked first; a refusal sets 破棄, so a caller reading the status treats
        ' New as abandoned.
        If Not PropRes_.Is権限_保存または新規_可否確認 Then
            MsgBox("現在のログインユーザーでは、新規作成の権限がありません。")
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
            Exit Sub
        End If

        If Me.Is新規作成の許可あり = False Then
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
            Exit Sub
        End If

        mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.未定
        ' With unsaved edits, the save flow runs first. New goes on only when that flow ends
        ' as 保存終了; Cancel, an input error or a request to save again stops here.
        If Me.IsUpdate Then
            ' Called with Nothing, so the save asks Yes/No/Cancel. Answering No also ends as 保存終了,
            ' so New then goes on and the edits are dropped.
            Click_保存ボタン(Nothing, Nothing)
            If (mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了) = False Then
                Exit Sub
            End If
        End If


        ' Stays True unless the dialog, or an f_Show新規作成ダイアログ override, asks to copy the current
        ' data.
        Dim isNeedClear As Boolean = True
        If Me.Is新規作成時の複写あり Then
            m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.未定
            Dim isDialogCancel As Boolean = False
            ' An override returning True has handled the dialog itself and set isNeedClear and
            ' isDialogCancel; False falls back to d新規作成.
            If f_Show新規作成ダイアログ(isNeedClear, isDialogCancel) Then
                If isDialogCancel Then
                    m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.破棄
                    Exit Sub
                End If
            Else
                Dim form As New d新規作成
                If Is新規作成時のダイアログで複写を有効にする Then
                    form.RadioButton2.Checked = True
                Else
                    form.RadioButton1.Checked = True
                    form.RadioButton2.Enabled = False
                End If
                If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If form.RadioButton2.Checked Then
                        isNeedClear = False
                    End If
                Else
                    m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.破棄
                    Exit Sub
                End If
            End If
            ' The dialog closed with OK: the sheets that go on after the base's new (and read this) go on.
            m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.正常終了
        End If

        ' Blank new record: the screen is cleared and redrawn and all controls are enabled. New,
        ' Save and Delete are then disabled after InvokeClearData and InvokeData2Screen have set
        ' them, so these last calls decide the final state.
        If isNeedClear = True Then
            InvokeClearData()
            InvokeData2Screen()

            初期状態_コントロール全有効化(True)
            SetForm新規ボタン(False)
            SetForm保存ボタン(False)
            SetForm削除ボタン(False)
        Else
            ' Copy: emptying 更新キー makes the next save treat the shown data as a new record.
            ' IsUpdate True enables Save so the copy can be stored.
            Getデータ_基本.更新キー = ""
            新規作成のデータ複写後の処理()
            SetForm新規ボタン(False)

            Me.IsUpdate = True       'Add 2009/01/26
        End If
    End Sub

    ''' <summary>
    ''' 新規作成ダイアログで新規作成した場合に呼ばれる
    ''' </summary>
    ''' <returns>処理した場合 true</returns>
    ''' <remarks></remarks>
    Public Overridable Function f_Show新規作成ダイアログ(ByRef isNeedClear As Boolean, ByRef isCancel As Boolean) As Boolean
        ' The base handles nothing and returns False, so the standard dialog is shown.
        Return False
    End Function

    ''' <summary>
    ''' 保存ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Click_保存ボタン(sender As System.Object, e As System.EventArgs)
        mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了

        ' Real clicks pass event args. Callers that save before moving on pass Nothing for both
        ' arguments, which also makes sender Nothing below.
        mIsキャンセルボタン不要 = (e IsNot Nothing)

        If Not PropRes_.Is権限_保存または新規_可否確認 Then
            MsgBox("現在のログインユーザーでは、保存の権限がありません。")
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
            Exit Sub
        End If

        Dim errMsg As String = "変更"
        Dim isCancel As Boolean
        Dim isNew As Boolean
        Dim IsOK As Boolean = True
        Dim is確認メッセージなし As Boolean

        ' The screen is copied into the data object first; a failure stops with 入力エラー before any
        ' prompt.
        IsOK = InvokeScreen2Data()
        If Not IsOK Then
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存ボタン_入力エラー
            Exit Sub
        End If


        '以下項目で更新時にデータを読み込む必要がある
        If Run.MinorNo = en.タブシート_番号.請求_売掛入金管理 _
                OrElse Run.MajorNo = en.タブボタン_番号.月間スケジュール _
                OrElse Run.MajorNo = en.タブボタン_番号.スケジュール実績 Then
            '何もしない。　リスト更新せず通す
        ElseIf Run.MajorNo = en.タブボタン_番号.施設予定管理 _
            AndAlso Run.MinorNo = en.タブシート_番号.施設予定管理_月間個人予定 Then
            '何もしない	リスト更新せず通す
        ElseIf Run.MajorNo = en.タブボタン_番号.施設実績管理 _
            AndAlso Run.MinorNo = en.タブシート_番号.施設実績管理_月間個人予定 Then
            '何もしない	リスト更新せず通す
        Else
            ' Screens in this branch skip the question, IsDataOK and the new-or-change decision,
            ' and go straight to データ保存確認 with "保存". The ini setting silences its prompt only for
            ' real clicks.
            isCancel = False
            is確認メッセージなし = False
            If PropIni.Is保存確認メッセージなし AndAlso sender IsNot Nothing Then is確認メッセージなし = True
            IsOK = データ保存確認(isCancel, "保存", is確認メッセージなし)
            If isCancel Then
                mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
            Else
                If IsOK Then
                    mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了
                    bc保存成功()
                Else
                    mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存ボタン_入力エラー
                End If
            End If
            Exit Sub
        End If

        ' An empty 更新キー marks a record never stored, which is registered (登録) rather than changed
        ' (変更).
        Dim w更新キー As String = Getデータ_基本.更新キー
        isNew = (w更新キー = "")
        If isNew = True Then errMsg = "登録"


        ' Only code-initiated saves (from New, Clear or a list switch) ask here. Cancel gives 破棄,
        ' so the caller stays. No gives 保存終了 with nothing written, so the caller goes on and the
        ' edits are lost.
        If sender Is Nothing Then
            Dim msg As String = "新規にデータを作成しますか？"
            If "変更" = errMsg Then msg = "現在のデータを保存しますか？"
            If Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報 AndAlso Run.PageNo = 6 Then
                'ケア情報のカレンダー着色設定の場合、右クリックでメニュー表示のため
            ElseIf Run.MinorNo = en.タブシート_番号.施設日常業務_食事予定 Then
                'マッピング画面ではデータで保存している
                msg = "編集中のデータを保存しますか？"
            End If
            Select Case MsgBox(msg, MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Cancel
                    mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
                    Exit Sub
                Case MsgBoxResult.No
                    mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了
                    Exit Sub
            End Select
        End If


        '以下項目に関しては保存ボタン使用不可 → MsgBoxにて知らせる必要なし
        If Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報 AndAlso (Run.PageNo = 5 OrElse Run.PageNo = 6) Then
        ElseIf Run.MinorNo = en.タブシート_番号.施設日常業務_ケア情報 Then
        ElseIf Run.MinorNo = en.タブシート_番号.施設日常業務_食事予定 Then
            'マッピング画面ではデータで保存している
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了
            Exit Sub
        Else
            ' Other sheets validate here. The two sheets above skip validation and go on to the
            ' confirm step.
            IsOK = IsDataOK(isNew)
            If Not IsOK Then
                mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存ボタン_入力エラー
                Exit Sub  '入力エラー
            End If
        End If

        ' Decides whether データ保存確認 asks. Code-initiated saves have already asked above, the ini
        ' setting silences all prompts, and unit tests never ask. A new record from a real click
        ' always asks, with errMsg 登録. Example: a click on a record with 更新キー "" shows "登録しますか？"
        ' with Yes/No.
        is確認メッセージなし = (sender Is Nothing)
        If PropIni.Is保存確認メッセージなし Then is確認メッセージなし = True
        If isNew AndAlso sender IsNot Nothing Then
            is確認メッセージなし = False
            errMsg = "登録"
        End If
        If FCLib.fc.IsUnitTesting Then is確認メッセージなし = True
        isCancel = False
        IsOK = データ保存確認(isCancel, errMsg, is確認メッセージなし)
        ' Declining at the confirm step gives 再度_初めにもどり保存する rather than 破棄. カテゴリ別共通リスト_Clicking
        ' lets the switch go on with that status, while Click_新規ボタン and Click_クリアボタン stop.
        If isCancel Then
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.再度_初めにもどり保存する
        Else
            If IsOK Then
                mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了
                ' The dirty flag is cleared through the property, so Save is disabled and New
                ' enabled.
                Me.IsUpdate = False

                'スケジュールの場合、ここで確実にスケジュールは登録ができているため、更新直後処理をすることで
                'つじつま合わせを行う。項目や求めるつじつま合わせは各クライアントの処理のため、ここで仮想関数で吸収する
                bc保存成功()
            Else
                mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存ボタン_入力エラー
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returning False makes データ保存確認 write nothing for cmd "保存", even after IsDataOK passes.
    ''' </summary>
    Public Overridable Function bc保存時に二重登録の可否確認() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Called after each save the flow reports as successful, on both the direct 保存 path and the
    ''' confirmed path.
    ''' </summary>
    Public Overridable Sub bc保存成功()

    End Sub
    ''' <summary>
    ''' Deletion is confirmed and done inside データ保存確認 with "削除"; the status field is set only on a
    ''' permission refusal.
    ''' </summary>
    Public Overridable Sub Click_削除ボタン(sender As System.Object, e As System.EventArgs)
        Dim isCancel As Boolean = False
        If Not PropRes_.Is権限_保存または新規_可否確認 Then
            MsgBox("現在のログインユーザーでは、削除の権限がありません。")
            mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄
        Else
            データ保存確認(isCancel, "削除")
        End If
    End Sub

    Public Overridable Sub Click_印刷ボタン(sender As System.Object, e As System.EventArgs)
        Dim isCancel As Boolean = False
        ' Screen data is copied first; if that fails, nothing is printed.
        If Not InvokeScreen2Data() Then Exit Sub
        データ保存確認(isCancel, "印刷")
    End Sub
    ''' <summary>
    ''' With edits pending, the save flow runs first. The screen is cleared only when that flow ends
    ''' as 保存終了 (saved, or No answered) or 未定, so Cancel, an input error or a declined confirm keep
    ''' the edits.
    ''' </summary>
    Public Overridable Sub Click_クリアボタン(sender As System.Object, e As System.EventArgs)
        mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.未定
        If Me.IsUpdate Then
            'Uodate中にデータをクリアするか否か
            Click_保存ボタン(Nothing, Nothing)
            If (mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存終了 OrElse mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.未定) = False Then
            Else
                InvokeClearData()
            End If
        Else
            InvokeClearData()
        End If
    End Sub

    ''' <summary>
    ''' Each of the five setters returns early during Data2Screen and when the screen has no such
    ''' Button.
    ''' </summary>
    Public Overridable Sub SetForm新規ボタン(isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If mBtn新規 Is Nothing Then Exit Sub
        mBtn新規.Enabled = isEnabled
    End Sub
    Public Overridable Sub SetForm保存ボタン(isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If mBtn保存 Is Nothing Then Exit Sub
        mBtn保存.Enabled = isEnabled
    End Sub
    ''' <summary>
    ''' 削除ボタンの有効化設定
    ''' </summary>
    ''' <param name="isEnabled"></param>
    ''' <remarks></remarks>
    Public Overridable Sub SetForm削除ボタン(isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If mBtn削除 Is Nothing Then Exit Sub
        ' A record without 更新キー has nothing stored, so Delete stays disabled whatever is asked;
        ' Print follows the same rule.
        If Getデータ_基本.更新キー = "" Then
            isEnabled = False
        End If
        mBtn削除.Enabled = isEnabled
    End Sub
    ''' <summary>
    ''' 印刷ボタンの有効化設定
    ''' </summary>
    ''' <param name="isEnabled"></param>
    ''' <remarks></remarks>
    Public Overridable Sub SetForm印刷ボタン(isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If mBtn印刷 Is Nothing Then Exit Sub
        If Getデータ_基本.更新キー = "" Then
            isEnabled = False
        End If
        mBtn印刷.Enabled = isEnabled
    End Sub
    Public Overridable Sub SetFormクリアボタン(isEnabled As Boolean)
        If mIsData2Screen時の表示抑制 Then Return
        If mBtnクリア Is Nothing Then Exit Sub
        ' Clear is refused only when the record is unsaved and unedited. Example: key "" with
        ' mIsUpdate False gives disabled, while key "" with mIsUpdate True follows isEnabled.
        If Getデータ_基本.更新キー = "" _
                And mIsUpdate = False Then
            isEnabled = False
        End If
        mBtnクリア.Enabled = isEnabled
    End Sub

    ''' <summary>
    ''' Fromが閉じられた時に発生する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Only a close asked by the user is checked; other close reasons pass without a prompt.
        ' With edits pending, データ保存確認 shows d終了時の確認, and OK there cancels the close. Without edits
        ' it asks Yes/No, and No cancels.
        If e.CloseReason = CloseReason.UserClosing Then
            Const mode As String = "終了"
            Dim isCancel As Boolean = False
            データ保存確認(isCancel, mode)
            e.Cancel = isCancel
        End If
    End Sub

    Public Overridable Sub FormClose(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Runs the same check as a user close with fresh args, and closes the client form only
        ' when that check did not cancel.
        Dim w As New FormClosingEventArgs(CloseReason.UserClosing, False)
        FormClosing(sender, w)
        If w.Cancel Then Exit Sub
        Getフォーム_クライアント().Close()
    End Sub

    ''' <summary>
    ''' 現在の全体ロック状況で保存、削除ができるか
    ''' </summary>
    ''' <param name="oPC_Name">更新したPC名を返す</param>
    ''' <param name="oUpdateTime">更新日時を返す</param>
    ''' <returns>他のユーザにすでに更新されている:TRUE</returns>
    ''' <remarks></remarks>
    Public Overridable Function Is他のユーザにすでに更新されているかのチェック(ByRef oPC_Name As String, ByRef oUpdateTime As Date) As Boolean
        ' The base reports no conflict, so the check in データ保存確認 never stops an action unless a
        ' screen overrides this.
        Return False
    End Function
    ''' <summary>
    ''' 新規以外で更新があればメッセージを表示してSQL文を実行する
    ''' </summary>
    ''' <returns>キャンセルの場合 Nothing</returns>
    ''' <remarks></remarks>
    Public Overridable Function データ保存確認(ByRef isCancel As Boolean, ByVal cmd As String, Optional ByVal is確認メッセージなし As Boolean = False) As Boolean
        ' Central confirm-and-act step. isCancel is only ever set to True here, so callers pass it
        ' in False. It returns True for a finished action and also for No or Cancel, and False
        ' when nothing applied or the action failed.
        Dim fl As Boolean = False
        Dim format As MsgBoxStyle
        format = MsgBoxStyle.YesNoCancel
        ' Real clicks, marked by mIsキャンセルボタン不要, get a two-button prompt.
        If mIsキャンセルボタン不要 Then format = MsgBoxStyle.YesNo
        ' Print bypasses every prompt and the dirty check.
        If cmd = "印刷" Then
            fl = InvokePrintData()
            Return fl
        Else
            ' With no pending edits, only 削除, クリア and 保存 reach a prompt; 変更, 登録 and 終了 fall to the
            ' last branch.
            If mIsUpdate Or cmd = "削除" _
                    Or cmd = "クリア" Or cmd = "保存" Then
                Dim m As MsgBoxResult
                m = MsgBoxResult.Yes
                ' For 終了, OK in d終了時の確認 means stay, so the close is cancelled. Either way the
                ' method returns True without saving.
                If cmd = "終了" Then
                    Dim w As New d終了時の確認
                    Beep()
                    If w.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        isCancel = True
                    End If
                    Return True
                Else
                    If cmd = "クリア" Then
                        m = MsgBox(String.Format("新規作成のために画面をクリアしますか？", cmd), MsgBoxStyle.YesNo)
                    Else
                        If cmd = "印刷" Then
                        Else
                            ' When prompts are silenced, m stays Yes and the action runs without
                            ' asking.
                            If (is確認メッセージなし = False) Then
                                ' 変更 uses the d保存確認 dialog over the main frame, and 削除 always asks
                                ' Yes/No. Anything else (登録, 保存) asks "<cmd>しますか？" with
                                ' Yes/No/Cancel, or with Yes/No for a real click, where No is
                                ' turned into Cancel.
                                If cmd = "変更" Or cmd = "印刷" Then
                                    Dim w As New d保存確認
                                    If w.ShowDialog(Run.メインフレームForm) = Windows.Forms.DialogResult.Yes Then
                                        m = MsgBoxResult.Yes
                                    Else
                                        m = MsgBoxResult.No
                                    End If
                                ElseIf cmd = "削除" Then
                                    m = MsgBox(String.Format("{0}しますか？", cmd), MsgBoxStyle.YesNo)
                                Else
                                    m = MsgBox(String.Format("{0}しますか？", cmd), format)
                                    If mIsキャンセルボタン不要 Then
                                        If m = MsgBoxResult.No Then
                                            m = MsgBoxResult.Cancel
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' Cancel returns True with isCancel set; No returns True with nothing done.
                ' Example: a real click on a new record answered No has had No turned into Cancel
                ' above, so isCancel is True and the save flow reports 再度_初めにもどり保存する.
                If m = MsgBoxResult.Cancel OrElse
                        (mIsキャンセルボタン不要 AndAlso m = MsgBoxResult.No) Then
                    isCancel = True
                    Return True
                ElseIf m = MsgBoxResult.No Then
                    Return True
                ElseIf m = MsgBoxResult.Yes Then
                    '印刷のとき、職員が他の人に変わっていてもかまわない
                    If cmd <> "印刷" Then
                        Dim os1 As String = ""
                        Dim os2 As Date = Nothing
                        ' Before writing, the screen may report that another PC updated the data.
                        ' The user is shown which PC and when, and the action is cancelled.
                        If Is他のユーザにすでに更新されているかのチェック(os1, os2) Then
                            PropMsg.Show("1812", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", os1, FCLib.fc.d日付関係.和暦YMDHM(os2)))
                            isCancel = True
                            Return True
                        End If
                    End If
                    If cmd = "削除" Then
                        fl = InvokeDeleteData()
                    ElseIf cmd = "クリア" Then
                        fl = InvokeClearData
                        Return fl
                    ElseIf cmd = "保存" AndAlso Not (Run.MinorNo = en.タブシート_番号.各種登録情報_その他情報 AndAlso Run.PageNo = 5) _
                            AndAlso Run.MinorNo <> en.タブシート_番号.施設日常業務_ケア情報 _
                            AndAlso Not (IsDataOK(Getデータ_基本() Is Nothing OrElse Getデータ_基本.更新キー = "") AndAlso bc保存時に二重登録の可否確認()) Then
                        ' The sheet's own check (a record without 更新キー is new; 食種 and ケア情報, which check and save in
                        ' their own code, are left out: 食種's IsDataOK is empty) has shown what is wrong, or the user declined
                        ' to register a double: nothing is written.
                        Return False
                    Else
                        ' 変更 and 登録 save here, and the isNew flag is true only for 登録. A 保存 that
                        ' passed its checks also lands here and is saved as not new.
                        fl = InvokeSaveData(cmd = "登録")
                    End If
                    ' After a save the screen stays as it is; after a delete it is cleared.
                    If fl Then
                        If cmd = "クリア" Or cmd = "削除" Then
                            InvokeClearData()
                        Else
                            '保存後も変更中にもどる
                        End If
                    End If
                    Return fl
                End If
            Else
                ' Without edits, closing still asks Yes/No, and No cancels the close.
                If cmd = "終了" Then
                    If MsgBox(String.Format("{0}しますか？", cmd), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        isCancel = True
                    End If
                End If
            End If
            Return False
        End If
    End Function

    ''新規ONで画面をClear
    ''データElement数分の表示をする
    Public Overridable Sub InvokeData2Screen()
        ' The flag is raised around Data2Screen, so change events it triggers set mIsUpdate
        ' without touching buttons. The field is then reset directly and the buttons set
        ' afterwards: New on, Save off, and Delete and Clear on only for a stored record.
        mIsData2Screen時の表示抑制 = True

        If Getデータ_基本() IsNot Nothing Then
            Getデータ_基本.Data2Screen()
        End If
        mIsData2Screen時の表示抑制 = False
        Me.mIsUpdate = False
        SetForm新規ボタン(True)
        SetForm保存ボタン(False)
        SetForm削除ボタン(True)            '2014/06/02 新規直後は削除は使えない」データの状態が有るものは使用可能
        SetFormクリアボタン(True)            '2014/06/02 新規直後は削除は使えない
    End Sub
    ''          初期条件を入れる
    Public Overridable Function InvokeScreen2Data() As Boolean
        ' With no data object there is nothing to read, and the screen counts as valid.
        If Getデータ_基本() Is Nothing Then Return True
        Dim fl As Boolean
        fl = Getデータ_基本.Screen2Data()
        Return fl
    End Function
    ''          値を取得し各項目に代入する
    Public Overridable Sub InvokeMakeList(Optional ByVal findStr As String = "",
                               Optional ByVal key1 As String = "",
                               Optional ByVal key2 As String = "",
                               Optional ByVal key3 As String = "",
                               Optional ByVal key4 As String = "",
                               Optional ByVal orderStr As String = "")

    End Sub

    ''          値を取得し各項目に代入する
    Public Overridable Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' Debug output only.
        System.Diagnostics.Debug.Print("Invoked SaveData(" & isNew & ")")
        ' On failure no button changes and the dirty flag stays as it was.
        If Getデータ_基本.SaveData(isNew, "", "") = False Then
            Return False
        End If
        ' On success the list is refreshed, New and Save are disabled, and Delete and Clear are
        ' enabled as far as their setters allow. mIsUpdate is not changed here; Click_保存ボタン clears
        ' it.
        bcカテゴリ別共通リスト_Refresh()
        SetForm新規ボタン(False)
        SetForm保存ボタン(False)
        SetForm削除ボタン(True)
        SetFormクリアボタン(True)
        Return True
    End Function
    ''          値を取得し各項目に代入する
    Public Overridable Function InvokeDeleteData() As Boolean
        ' On success the list is refreshed and New is enabled with Save and Delete disabled.
        ' データ保存確認 then calls InvokeClearData, which sets the final button state.
        If Getデータ_基本.DeleteData("", "") = False Then
            Return False
        End If
        bcカテゴリ別共通リスト_Refresh()

        SetForm新規ボタン(True)   '2008/09/12
        SetForm保存ボタン(False)   '2008/08/19 2008/09/12
        SetForm削除ボタン(False)    '2008/08/19 2008/09/12
        SetFormクリアボタン(True)
        Return True
    End Function
    Public Overridable Function InvokePrintData() As Boolean
        Dim wIsUpdate As Boolean = Me.mIsUpdate
        Getデータ_基本.PrintData("", "")
        ' After printing, the data is shown again and the dirty flag is restored to its value
        ' before printing. All four buttons are then disabled.
        Getデータ_基本.Data2Screen()
        Me.mIsUpdate = wIsUpdate
        SetForm新規ボタン(False)
        SetForm保存ボタン(False)
        SetForm削除ボタン(False)
        SetFormクリアボタン(False)
        Return True
    End Function
    Public Overridable Function InvokeClearData() As Boolean
        ' ClearData and Data2Screen run without the suppress flag, so change events raised while
        ' redrawing may flip buttons. The field reset and setter calls after them fix the final
        ' state: New on, and Save, Delete and Clear off.
        Getデータ_基本.ClearData()
        Getデータ_基本.Data2Screen()
        Me.mIsUpdate = False
        SetForm新規ボタン(True)  '新規ボタンEnable
        SetForm保存ボタン(False)
        SetForm削除ボタン(False)    '2008/08/19
        SetFormクリアボタン(False)
        Return True
    End Function
    Public Overridable Sub InvokeClearView(ListView1 As ListView)
        ListView1.Items.Clear()
    End Sub
    Public Overridable Sub InvokeClearView(MySelectList As MyGradSelectList)
        MySelectList.ListClear()
    End Sub
    Public Overridable Sub InvokeClearCombo(ComboBox1 As ComboBox)
        ComboBox1.Items.Clear()
    End Sub
    Public Overridable Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        ' Only items that hold a control are touched, so a whole item list is locked or unlocked
        ' at once.
        For Each item As cItemData In itemList
            With item
                If .画面_コントロール IsNot Nothing Then
                    .画面_コントロール.Enabled = isEnabled
                End If
            End With
        Next
    End Sub
    Public Overridable Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As c請求_基本)
    End Sub
    Public Overridable Sub サービス種類吹き出し_Closed(ByRef iスケジュールデータ_基本 As List(Of c週間DB_計画書))
    End Sub
    Public Overridable Sub 利用者一覧リスト付き_ダイアログ_Closed()
    End Sub
    Public Overridable Function 短期系スケジュール_期間重複スケジュール削除確認(kaisiBi As Date, syuryoBi As Date) As Boolean
        Return False
    End Function
    Public Overridable Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        ' The base gives an empty error list and reports no problem.
        errItems = New List(Of String)
        Return True
    End Function
    ''' <summary>
    ''' カテゴリ別リストがCLickされた時呼ばれる
    ''' </summary>
    ''' <param name="PK_Key"></param>
    Public Overridable Sub カテゴリ別共通リスト_Click(PK_Key As String)
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Debug.Print("c画面_基本：カテゴリ別共通リスト_Clicking Called...")
        ' Before the list selection changes, pending edits go through the save flow. Only 破棄
        ' (Cancel or no permission) and 入力エラー cancel the switch; 保存終了 and 再度_初めにもどり保存する let it go
        ' on.
        If mIsUpdate Then
            Click_保存ボタン(Nothing, Nothing)
            If mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.破棄 Then
                isCancel = True
            ElseIf mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.保存ボタン_入力エラー Then
                isCancel = True
            End If
        End If
    End Sub

    Public Sub 画面遷移_直前確認(ByRef isCancel As Boolean)
        ' The flag is up only while the check runs and is lowered whatever the result.
        Is他の画面へ移ろうとしているとき = True
        カテゴリ別共通リスト_Clicking(isCancel)
        ' After an allowed switch, the user list's 無効 option, and its 日付順 option when shown, are
        ' unchecked, and their click handlers are called directly with the checkbox as sender.
        If isCancel = False Then
            Run.利用者リストForm.chk無効.Checked = False
            m利用者リスト.利用者リストForm_無効_Click(Run.利用者リストForm.chk無効, Nothing)
            If Run.利用者リストForm.chk日付順.Visible Then
                Run.利用者リストForm.chk日付順.Checked = False
                m利用者リスト.利用者リストForm_作成日順_Click(Run.利用者リストForm.chk日付順, Nothing)
            End If
        End If
        Is他の画面へ移ろうとしているとき = False
    End Sub
    Public Overridable Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_Notify非表示()
        ' Shows the screen's footer tab button; a screen that returns Nothing has none, and
        ' nothing happens.
        Dim wCtl As MyTabButton = Me.Get選択リスト_タブ_クライアント
        If wCtl Is Nothing Then Exit Sub  'クライアントにある選択タブボタンを押さないとダメ
        wCtl.Visible = True
        wCtl.Refresh()
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_非表示()
        Run.メインフレームForm_最小または最大化(False)
    End Sub
    Public Overridable Sub カテゴリ別共通リスト_通常表示()
        Run.メインフレームForm_最小または最大化(True)
    End Sub

    ''' <summary>
    ''' Notifyを受けたクラスが、メインフォームの値を変更したいときに呼ぶ
    ''' </summary>
    ''' <remarks>基本的には呼ばれないためoverrideできるように定義した
    ''' </remarks>
    Public Sub Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overridable Sub Notifyカテゴリ別共通リスト_非選択状態()
        ' Forwards to the Run module, which reaches the client class.
        Run.クライアントClass_Invokeカテゴリ別共通リスト_非選択状態()
    End Sub

    Public Sub New()
        ' The override of IsNew時RefreshRiyosyaListが必要 is called from this base constructor, so it
        ' runs before the derived class's own field initialisers and constructor body.
        If IsNew時RefreshRiyosyaListが必要() Then
            m利用者リスト.RefreshRiyosyaList()
        End If
    End Sub
    ''' <summary>
    ''' 利用者リストForm.RefreshRiyosyaList()をCallするとtrue
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function IsNew時RefreshRiyosyaListが必要() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' 各クライアントクラスれば初期表示処理を指定可能
    ''' (初期レコード数設定も行う)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub クライアントForm_Myフォーム表示直後()
    End Sub

    ''' <summary>
    ''' 郵便番号住所取得処理：許可（郵便番号データベース項目有）に変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub initialize郵便番号住所取得可能フラグ()
        Dim item1 As MyYubin
        ' Sets is郵便番号住所取得可能 to False on every postcode control registered by AddControl_List. Each
        ' MyYubin is assigned to a cMy郵便番号 variable to reach that property.
        For Each item1 In Me.mYubinControlList
            Dim cMy郵便番号 As cMy郵便番号
            cMy郵便番号 = item1
            cMy郵便番号.is郵便番号住所取得可能 = False
        Next
    End Sub

#Region "変更通知イベント(クライアントで郵便番号コントロールがクリックされたことを郵便番号を持つ画面クラスに通知する）"
    ''' <summary>
    ''' Raised only through 画面_基本_CallSwapScreen, which passes on the caller's sender and args
    ''' unchanged.
    ''' </summary>
    Public Event _MySwapScreen As EventHandler
    Public Sub 画面_基本_CallSwapScreen(sender As Object, e As EventArgs)
        RaiseEvent _MySwapScreen(sender, e)
    End Sub
#End Region
    ''' <summary>
    ''' クライアントごとに V3とV4で期間が異なるため別途定義するために追加
    ''' </summary>
    ''' <param name="iスケジュールデータ_基本"></param>
    ''' <remarks></remarks>
    Public Overridable Sub サービス種類吹き出し_Closed_V4(ByRef iスケジュールデータ_基本 As cV4_請求_基本)
    End Sub

End Class
