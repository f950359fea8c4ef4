' Runs the login-user settings screen for one staff row of M_登録情報_職員. The constructor rearranges
' and retags the form's service permission checkboxes and labels according to the edition flag
' that is set, then wraps the form's controls in a cデータ_ユーザログイン item list. クライアントForm_Myプログラム開始
' loads the row for the selected staff key, paints it through InvokeData2Screen and sets enable
' states. Saving runs the base save and then rewrites the per-office billing permission rows from
' the grid; a successful save reloads the staff cache and list. Every load, save and panel call
' works on mFirstCare_共通情報.Selected職員Key.
Imports System.Runtime.CompilerServices
Imports FCLib

Public Class c登録_ユーザログイン
    Inherits c画面_基本
#Region "フィールド変数"
    ''' <summary>
    ''' Declared WithEvents and also wired by hand in AddHandler_Sub; it is set to Nothing by
    ''' クライアントForm_Nothing, which the VisibleChanged handler checks for.
    ''' </summary>
    Private WithEvents クライアントForm As f維持管理_ログインユーザー設定画面
    Public Const DB_TBL_NAME As String = "M_登録情報_職員"
    '
    Private mFindStr As String = "[職員コード] = '{0}'"
    ''' <summary>
    ''' mKey1 to mKey4 and mOrderStr keep the last non-empty arguments passed to InvokeLoadData.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""
    '
    Private mData As cデータ_ユーザログイン
#End Region

#Region "コンストラクタ等（初期処理）"
    ''' <summary>
    ''' Order matters here: layout and Tag changes come first, then handlers, then registration with
    ''' Run, and CreateControlList last. Because ItemList追加直前 reads ctl.Tag, the item list picks up
    ''' the Tag values rewritten below.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f維持管理_ログインユーザー設定画面
        クライアントForm.CheckBox36.Visible = PropIni.IsDebug_日常業務_TOP画面は予定表
        If Is生活介護版 Then
            クライアントForm.CheckBox28.Text = Replace(クライアントForm.CheckBox28.Text, "入所", "入居")
        End If
        初期処理前_コントロール非表示()

        ' サービス種類別
        With クライアントForm
            ' This relabelling and the hidden checkboxes below apply to every edition, before any
            ' edition-specific layout.
            .CheckBox8.Text = Replace(.CheckBox8.Text, "アセスメント", "施設利用管理")
            .CheckBox10.Visible = False
            .CheckBox11.Top = .CheckBox10.Top
            .CheckBox2.Visible = False
            .CheckBox3.Visible = False
            .CheckBox6.Visible = False
            .CheckBox27.Visible = False
            .chkお薬手帳.Visible = K_管理情報Provider.Isお薬手帳利用()
        End With

        '
        If Is生活介護版 Then
            クライアントForm.grp担当する介護サービス.Visible = False

            ' Flags indexed from 0 to 100 and filled by Get新認証番号. The code comments tie indexes 32
            ' and 37 to 認知症対応型GH and indexes 33 and 35 to 特定施設, which is why these are forced on
            ' for those licences.
            Dim isKani(100) As Boolean
            '
            Call 施設版.m認証.Get新認証番号(isKani)
            If 施設版.m認証.Is認証_生活介護版_GH Then
                '認知症対応型GH
                isKani(32) = True
                isKani(37) = True
            ElseIf 施設版.m認証.Is認証_生活介護版_特定施設 Then
                '特定施設
                isKani(33) = True
                isKani(35) = True
            End If
            '
            'サービス種類毎の機能別権限グループボックス内の生活介護コントロール
            For Each ctl As Control In クライアントForm.grpサービス種類毎の機能利用権限.Controls
                If TypeOf ctl Is CheckBox Then
                    ' CheckBox1 becomes the main GH or 特定施設 permission. Its Tag is replaced so the
                    ' item list binds it to that column instead of its designer column.
                    If ctl.Equals(クライアントForm.CheckBox1) Then
                        With TryCast(ctl, CheckBox)
                            ' The GH test comes first. When both GH and 特定施設 flags are set, the GH
                            ' text and Tag win.
                            If isKani(32) OrElse
                                isKani(37) Then
                                '認知GH
                                .Text = "認知症対応型GH"
                                .Tag = "権限_認知GH,varchar,1"
                            ElseIf isKani(fc_.特定施設版_サービス種類) OrElse
                                isKani(35) Then
                                '特定施設
                                .Text = "特定施設"
                                If 施設版.m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                    ' For a community-based 特定施設 licence, "地域" is prefixed to the
                                    ' text already set, so the text reads "地域特定施設".
                                    .Text = "地域" & .Text
                                End If
                                .Tag = "権限_特定施設,varchar,1"
                            End If
                        End With
                    ElseIf ctl.Equals(クライアントForm.CheckBox22) Then
                        With クライアントForm.CheckBox22
                            ' CheckBox22 is placed 25 px to the right of CheckBox1 on the same
                            ' row. For example, Left 10 and Width 100 give Left 135.
                            .Left = クライアントForm.CheckBox1.Left + クライアントForm.CheckBox1.Width + 25
                            .Top = クライアントForm.CheckBox1.Top
                            .Visible = True
                            '
                            If isKani(32) OrElse
                                isKani(37) Then
                                '認知GH短期
                                .Text = "認知症対応型GH(短期利用)"
                                .Tag = "権限_短期認知GH,varchar,1"
                            ElseIf isKani(fc_.特定施設版_サービス種類) OrElse
                                isKani(35) Then
                                '特定施設
                                .Text = "特定施設(短期利用)"
                                If 施設版.m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                    .Text = "地域" & .Text
                                End If
                                .Tag = "権限_短期特定,varchar,1"
                            End If
                        End With
                    Else
                        ' Every other checkbox in this group is hidden, so only the two retagged
                        ' boxes remain in this edition.
                        ctl.Visible = False
                    End If
                End If
            Next
            '
            '介護サービス一覧
            For Each ctl As Control In クライアントForm.grp担当する介護サービス.Controls
                If TypeOf ctl Is Label Then
                    If ctl.Equals(クライアントForm.lblサービス43) Then
                        With TryCast(ctl, Label)
                            If isKani(32) OrElse
                                isKani(37) Then
                                .Text = "認知症対応型GH"
                            ElseIf isKani(fc_.特定施設版_サービス種類) OrElse
                                isKani(35) Then
                                .Text = "特定施設"
                                If 施設版.m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                    .Text = "地域" & .Text
                                End If
                            End If
                        End With
                    ElseIf ctl.Equals(クライアントForm.lblサービス17) Then
                        With クライアントForm.lblサービス17
                            .Top = クライアントForm.lblサービス43.Top + 20
                            .Left = クライアントForm.lblサービス43.Left
                            .Visible = True

                            ' Any case other than the GH flags falls to the 特定施設 short-stay text,
                            ' even when no 特定施設 flag was set.
                            If isKani(32) OrElse
                                isKani(37) Then
                                '認知GH短期
                                .Text = "認知症GH(短期利用)"
                            Else
                                .Text = "特定施設(短期利用)"
                                If 施設版.m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                    .Text = "地域" & .Text
                                End If
                            End If
                        End With
                    Else
                        ctl.Visible = False
                    End If
                End If
            Next
        ElseIf Is老健版 Then
            'サービス利用権限グループボックス内の生活介護コントロール
            For Each ctl As Control In クライアントForm.grpサービス種類毎の機能利用権限.Controls
                If TypeOf ctl Is CheckBox Then
                    ' All permission checkboxes are hidden first. Only the three placed below are
                    ' made visible again.
                    CType(ctl, CheckBox).Visible = False
                End If
            Next

            Dim check As CheckBox = クライアントForm.CheckBox1
            Dim temp As CheckBox
            ' CheckBox21 takes CheckBox1's position. CheckBox22 is then laid out relative to
            ' CheckBox21, 25 px past its right edge.
            temp = クライアントForm.CheckBox21
            temp.Left = check.Left
            temp.Top = check.Top
            temp.Visible = True
            '
            check = クライアントForm.CheckBox21
            temp = クライアントForm.CheckBox22
            temp.Left = check.Left + check.Width + 25
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "短期老健"
            temp.Tag = "権限_短期老健,varchar,1"
            '
            temp = クライアントForm.CheckBox25
            ' CheckBox25 is offset a fixed 180 px from CheckBox21's Left rather than from its
            ' right edge.
            temp.Left = check.Left + 180
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "保健施設"
            temp.Tag = "権限_保健施設,varchar,1"

            '介護サービス一覧
            For Each ctl As Control In クライアントForm.grp担当する介護サービス.Controls
                If TypeOf ctl Is Label Then
                    CType(ctl, Label).Visible = False
                End If
            Next

            Dim ctl1 As Label = クライアントForm.lblサービス43
            Dim temp1 As Label
            '
            temp1 = クライアントForm.lblサービス16
            ' Labels are stacked under lblサービス43's position, 20 px apart: Top, Top+20, Top+40.
            temp1.Top = ctl1.Top
            temp1.Left = ctl1.Left
            temp1.Visible = True
            '
            temp1 = クライアントForm.lblサービス17
            temp1.Top = ctl1.Top + 20
            temp1.Left = ctl1.Left
            temp1.Visible = True
            temp1.Text = "短期老健"
            '
            temp1 = クライアントForm.lblサービス31
            temp1.Top = ctl1.Top + 20 + 20
            temp1.Left = ctl1.Left
            temp1.Visible = True
            temp1.Text = "保健施設"
        ElseIf Is特養版 Then
            'サービス利用権限グループボックス内の生活介護コントロール
            For Each ctl As Control In クライアントForm.grpサービス種類毎の機能利用権限.Controls
                If TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Visible = False
                End If
            Next

            Dim check As CheckBox = クライアントForm.CheckBox1
            Dim temp As CheckBox
            temp = クライアントForm.CheckBox20
            temp.Left = check.Left
            temp.Top = check.Top
            temp.Visible = True
            '
            check = クライアントForm.CheckBox20
            temp = クライアントForm.CheckBox22
            temp.Left = check.Left + check.Width + 25
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "短期生活"
            temp.Tag = "権限_短期生活,varchar,1"
            '
            temp = クライアントForm.CheckBox25
            temp.Left = check.Left + 180
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "福祉施設"
            ' The same checkbox binds to a different permission column, depending on an ini debug
            ' flag.
            If PropIni.IsDebug_小規模特養_認証済み Then
                temp.Tag = "権限_小規模特養,varchar,1"
            Else
                temp.Tag = "権限_福祉施設,varchar,1"
            End If

            '介護サービス一覧
            For Each ctl As Control In クライアントForm.grp担当する介護サービス.Controls
                If TypeOf ctl Is Label Then
                    CType(ctl, Label).Visible = False
                End If
            Next

            Dim ctl1 As Label = クライアントForm.lblサービス43
            Dim temp1 As Label
            '
            temp1 = クライアントForm.lblサービス15
            temp1.Top = ctl1.Top
            temp1.Left = ctl1.Left
            temp1.Visible = True
            '
            temp1 = クライアントForm.lblサービス17
            temp1.Top = ctl1.Top + 20
            temp1.Left = ctl1.Left
            temp1.Visible = True
            temp1.Text = "短期生活"
            '
            temp1 = クライアントForm.lblサービス31
            temp1.Top = ctl1.Top + 20 + 20
            temp1.Left = ctl1.Left
            temp1.Visible = True
            temp1.Text = "福祉施設"
        ElseIf Is介護医療院版 Then
            'サービス利用権限グループボックス内の生活介護コントロール
            For Each ctl As Control In クライアントForm.grpサービス種類毎の機能利用権限.Controls
                If TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Visible = False
                End If
            Next

            Dim check As CheckBox = クライアントForm.CheckBox1
            Dim temp As CheckBox
            ' In this edition CheckBox22 is placed next to CheckBox1 directly. CheckBox25 follows
            ' 25 px past CheckBox22's right edge.
            temp = クライアントForm.CheckBox22
            temp.Left = check.Left + check.Width + 25
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "短期医療院"
            temp.Tag = "権限_短期医療院,varchar,1"
            '
            check = クライアントForm.CheckBox22
            temp = クライアントForm.CheckBox25
            temp.Left = check.Left + check.Width + 25
            temp.Top = check.Top
            temp.Visible = True
            temp.Text = "介護医療院"
            temp.Tag = "権限_介護医療院,varchar,1"

            '介護サービス一覧
            For Each ctl As Control In クライアントForm.grp担当する介護サービス.Controls
                If TypeOf ctl Is Label Then
                    CType(ctl, Label).Visible = False
                End If
            Next

            Dim ctl1 As Label = クライアントForm.lblサービス43
            With クライアントForm.lblサービス17
                .Top = ctl1.Top
                .Left = ctl1.Left
                .Visible = True
                .Text = "短期医療院"
            End With

            With クライアントForm.lblサービス31
                .Top = ctl1.Top + 20
                .Left = ctl1.Left
                .Visible = True
                .Text = "介護医療院"
            End With
        End If

        ' Handlers are attached only after the edition-specific Tags and texts are final.
        Call AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' コントロールリストを作成
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()
        ' Item list and table name together form the data object that the overridden base methods
        ' save and load.
        mData = New cデータ_ユーザログイン(itemList, DB_TBL_NAME)
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' findStr is omitted, so the stored template is reused with the selected staff key as {0}.
        InvokeLoadData(, mFirstCare_共通情報.Selected職員Key)
        Me.InvokeData2Screen()
        bcShow利用者パネル(mFirstCare_共通情報.Selected職員Key)

        ' All controls are shown, then CheckBox20 and CheckBox21 are hidden again on every program
        ' start, including in the editions that positioned them in the constructor.
        Me.初期処理前_コントロール全表示(Nothing)
        クライアントForm.CheckBox20.Visible = False
        クライアントForm.CheckBox21.Visible = False
        ' Editing is enabled only when a staff key is selected. Button1 is excluded so that
        ' s_setEnabled削除ボタン alone decides its state.
        Me.初期状態_コントロール全有効化(mFirstCare_共通情報.Selected職員Key <> "", New Control() {クライアントForm.Button1})
        '
        Call Notifyカテゴリ別共通リスト_Refresh()
        クライアントForm_chkユーザ権限Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' After the base pass, the tab container itself stays enabled so tabs can still be switched.
    ''' Each page except Tab利用状況 follows isEnable, and Tab利用状況 keeps whatever state it already had.
    ''' </summary>
    Public Overrides Sub 初期状態_コントロール全有効化(isEnable As Boolean, Optional i無視するコントロールリスト() As Control = Nothing)
        MyBase.初期状態_コントロール全有効化(isEnable, i無視するコントロールリスト)
        Me.クライアントForm.TabMain.Enabled = True
        For Each ctl As System.Windows.Forms.Control In Me.クライアントForm.TabMain.Controls
            If ctl Is Me.クライアントForm.Tab利用状況 Then
                ' 利用状況タブは一切操作不可にすべきなので、そのままにしておく
            Else
                ctl.Enabled = isEnable
            End If
        Next
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
#End Region

#Region "基本データプロパティ"
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
#End Region

#Region "クライアントフォームプロパティ"
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function
#End Region

    '■画面の項目情報集合のチェック(保存時・更新データチェックに使用する)
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        ' In the 老健, 特養 and 介護医療院 editions, either CheckBox22 or CheckBox25 must be ticked, unless
        ' chkAdmin is ticked. Despite its name, notCheck is True when a box is ticked.
        With Me.mData
            If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
                Dim ctls() As CheckBox = New CheckBox() {クライアントForm.CheckBox22, クライアントForm.CheckBox25}
                Dim notCheck As Boolean = False
                For Each check As CheckBox In ctls
                    If check.Checked Then
                        notCheck = True
                        Exit For
                    End If
                Next
                If notCheck = False Then
                    If クライアントForm.chkAdmin.Checked Then

                    Else
                        MsgBox("サービス種類のいずれかを選択してください")
                        Return False
                    End If
                End If
            End If

            ' The password-change date is stamped only when the password text changed after the
            ' last screen fill.
            If mIsUpdateパスワード Then .パスワード変更日 = d日付関係.当日(False)
        End With
        Return True
    End Function

#Region "最小化したことの対処=実務からすると、後からしょっちゅう呼ばれたいはず。但し登録票を開いている場合を除く"
    ''' <summary>
    ''' Attached to VisibleChanged: the category list is shown while the form is visible and hidden
    ''' otherwise. It returns early once the form has been released.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If Me.クライアントForm Is Nothing Then
            Exit Sub
        ElseIf Me.クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf Me.クライアントForm_最小化
        AddHandler クライアントForm.btn選択行のPCを削除._MyClick, AddressOf Me.クライアントForm_btn選択行のPCを削除Click
        AddHandler クライアントForm.chkAdmin.CheckedChanged, AddressOf Me.クライアントForm_AdminClick
        'CheckBox22,CheckBox25
        If Is老健版 OrElse Is特養版 OrElse Is介護医療院版 Then
            AddHandler クライアントForm.CheckBox22.CheckedChanged, AddressOf Me.クライアントForm_chkユーザ権限Click
            AddHandler クライアントForm.CheckBox25.CheckedChanged, AddressOf Me.クライアントForm_chkユーザ権限Click
        End If
        AddHandler クライアントForm.Button1.Click, AddressOf Me.クライアントForm_削除ボタンClick
        '請求処理機能
        AddHandler クライアントForm.dgv事業所請求権限.CurrentCellDirtyStateChanged, AddressOf クライアントForm_dgv事業所請求権限CurrentCellDirtyStateChanged
        AddHandler クライアントForm.dgv事業所請求権限.CellValueChanged, AddressOf クライアントForm_dgv事業所請求権限CellValueChanged
    End Sub
#End Region

    ''' <summary>
    ''' Deletes every M_ログインユーザー情報 row whose ログイン名 equals the selected entry's 内部キー, with quotes
    ''' doubled. The list is updated only when ListIndex lies within 0 to Count-1.
    ''' </summary>
    Private Sub クライアントForm_btn選択行のPCを削除Click(sender As Object, e As System.EventArgs)
        With Me.クライアントForm
            If 0 < .MyGradSelectList1.List.Count Then
                If .MyGradSelectList1.ListIndex >= 0 Then
                    If .MyGradSelectList1.ListIndex <= .MyGradSelectList1.List.Count - 1 Then
                        Dim noStr As String
                        noStr = .MyGradSelectList1.List(.MyGradSelectList1.ListIndex).内部キー
                        Dim dbobj = fc.AdoObj_Upd
                        With dbobj
                            Call .GetRs_Update("M_ログインユーザー情報", "[ログイン名] = '" & Replace(noStr, "'", "''") & "'")
                            Do Until .EOF
                                Call .Delete()
                                Call .Update()
                                Call .MoveNext()
                            Loop
                        End With

                        ' ListDel()は画面との動的な整合性を返答させるわけではない
                        Call .MyGradSelectList1.ListDel(.MyGradSelectList1.ListIndex)
                        .MyGradSelectList1.Refresh()
                        .lblログイン数.Text = .MyGradSelectList1.List.Count & " 名"
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Checkboxes and labels are paired by array index: CheckBox20 with lblサービス15, CheckBox21 with
    ''' 16, CheckBox22 with 17, and CheckBox25 with 31. A ticked box turns its label blue, an
    ''' unticked one silver.
    ''' </summary>
    Private Sub クライアントForm_chkユーザ権限Click(sender As Object, e As System.EventArgs)
        With Me.クライアントForm
            Dim ctls() As Label = New Label() {.lblサービス15, .lblサービス16, .lblサービス17, .lblサービス31}
            Dim checks() As CheckBox = New CheckBox() {.CheckBox20, .CheckBox21, .CheckBox22, .CheckBox25}
            Dim i As Integer
            For i = 0 To checks.Length - 1
                If checks(i).Checked Then
                    ctls(i).ForeColor = Color.Blue
                Else
                    ctls(i).ForeColor = Color.Silver
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Colours each label blue if the cached staff data has a non-empty GetTantoService value for
    ''' the id at the same index, silver otherwise. lblサービス17 and lblサービス31 appear twice, so their
    ''' final colour comes from the later ids, 21 and the 特養版 constant.
    ''' </summary>
    Private Sub show担当する介護サービス()
        With Me.クライアントForm

            Dim log As cデータ_ログイン = mCashManager.Get職員情報(mFirstCare_共通情報.Selected職員Key)
            Dim ctls() As System.Windows.Forms.Label = New System.Windows.Forms.Label() {.lblサービス43, .lblサービス11, .lblサービス12, .lblサービス13, .lblサービス14, .lblサービス15,
                        .lblサービス16, .lblサービス17, .lblサービス71, .lblサービス72, .lblサービス73, .lblサービス31, .lblサービス17, .lblサービス31}
            Dim sid() As Integer = New Integer() {43, 11, 12, 13, 14, 15,
                        16, 17, 71, 72, 73, 31, 21, FCLib.fc.特養版_サービス種類}
            Dim i As Integer
            For i = 0 To sid.Length - 1
                If "" <> log.GetTantoService(sid(i)) Then
                    ctls(i).ForeColor = Color.Blue
                Else
                    ctls(i).ForeColor = Color.Silver
                End If
            Next
        End With
    End Sub

    Private Sub setEvent()
        Dim itm As cItemData
        For Each itm In mData.ItemList
            With itm
                If "職員区分43" = .DB_項目名 Then

                End If
                If "職員区分11" = .DB_項目名 Then

                End If
            End With
        Next

    End Sub

    Private Sub クライアントForm_AdminClick(sender As Object, e As System.EventArgs)
        '「機能毎の利用権限」と「請求処理機能」の変更=この項目を変更するとチェックを外す等の作業が必要
        set有効無効_Admin権限による他の権限()
    End Sub
    ''' <summary>
    ''' When chkAdmin is ticked, every checkbox in the two permission groups is disabled, the 請求
    ''' column becomes read-only and grey, and the diary group is disabled. Unticking it reverses
    ''' all of these.
    ''' </summary>
    Private Sub set有効無効_Admin権限による他の権限()
        With Me.クライアントForm
            Dim ctls As IEnumerable(Of Control) = New GroupBox() {.grp機能毎の利用権限, .grp請求処理機能}.SelectMany(Function(grp) grp.Controls.Cast(Of Control))
            For Each ctl As Control In ctls
                If TypeOf ctl Is CheckBox Then
                    ctl.Enabled = Not .chkAdmin.Checked
                End If
            Next

            .col請求処理請求.ReadOnly = .chkAdmin.Checked
            .col請求処理請求.DefaultCellStyle.BackColor = If(.chkAdmin.Checked, Color.LightGray, SystemColors.Window)
            .col請求処理請求.DefaultCellStyle.SelectionBackColor = If(.chkAdmin.Checked, Color.LightGray, SystemColors.Window)
            .grp日誌の閲覧.Enabled = Not .chkAdmin.Checked

            ' Set last, so chkMCS連携 stays enabled whatever the Admin state or the loop above did.
            .chkMCS連携.Enabled = True
        End With

    End Sub

#Region "txtパスワードの特別処理"

    Private mIsUpdateパスワード As Boolean

    ''' <summary>
    ''' The first comma-separated part of the Tag is the column name, so "権限_短期老健,varchar,1" gives
    ''' "権限_短期老健". Only a TextBox named パスワード this way gets the change-tracking handler.
    ''' </summary>
    Public Overrides Sub ItemList追加直前(ctl As Control, tag As String)
        Dim dbName As String = CStr(ctl.Tag)
        If InStr(dbName, ",") > 0 Then
            dbName = Mid(dbName, 1, InStr(dbName, ",") - 1)
        End If

        If TypeOf ctl Is TextBox Then
            If dbName <> "パスワード" Then
                Exit Sub
            End If
            AddHandler CType(ctl, TextBox).TextChanged, AddressOf Me.クライアントForm_txtパスワード_Changed
        End If
    End Sub

    ''' <summary>
    ''' Any text change marks the password as edited for IsDataOK.
    ''' </summary>
    Private Sub クライアントForm_txtパスワード_Changed(sedner As Object, e As System.EventArgs)
        mIsUpdateパスワード = True
    End Sub

#End Region

#Region "データロード"
    ''' <summary>
    ''' Empty arguments leave the stored values unchanged. The filter itself is formatted from the
    ''' arguments passed in, with single quotes doubled: key "A'1" gives "[職員コード] = 'A''1'".
    ''' </summary>
    Public Sub InvokeLoadData(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        '
        With Me.mData
            .LoadData("", String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
        End With
    End Sub
#End Region

#Region "データの表示と登録削除ボタンの状態設定"
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen() 'loadフラグを立てる
        ' Cleared after the base call, so a TextChanged raised while the screen is filled does not
        ' count as a password edit.
        mIsUpdateパスワード = False

        Call makeログインユーザ一覧リスト()
        Call List2MySelectList()
        クライアントForm.chk売掛入金管理.Visible = 施設版.m認証.Is売掛金入金管理
        '
        クライアントForm.chk売上データ出力.Text = If(施設版.m認証.IsTMSアップロード, "TMSアップロード", "売上データ出力")

        ' The grid is rebound from the database on every redisplay, which discards any unsaved
        ' ticks in it.
        Fill事業所請求権限一覧()

        ' Adminをつけているものが一人だけ
        Dim isExistAdmin As Boolean = False
        ' Scans all rows holding 権限_Admin. If any row with a different 更新キー has it, chkAdmin is
        ' disabled, so only the current holder, or anyone when there is no holder, can change it.
        With fc.AdoObj_Seq
            .GetRs_SelectAll(DB_TBL_NAME, "[権限_Admin] Is Not Null", "")
            Do While Not .EOF
                If .GetString("更新キー") <> mData.更新キー Then
                    isExistAdmin = True
                End If
                .MoveNext()
            Loop
        End With

        With Me.クライアントForm
            c登録_職員画面.Get職員_担当サービス(Me.mData.職員区分43, .lblサービス43.ForeColor)

            .chkAdmin.Enabled = Not isExistAdmin

            ' An empty diary setting defaults to RadioButton1. IsUpdate is cleared right after, so
            ' this default choice alone does not leave the record flagged.
            If mData.日誌の閲覧 = "" Then
                .RadioButton1.Checked = True
                IsUpdate = False
            End If
        End With
        ' Runs after chkAdmin is loaded, so the dependent controls match the loaded Admin state.
        Call set有効無効_Admin権限による他の権限()
        Call show担当する介護サービス()
        With Me.クライアントForm
            ' Unticked on every redisplay. When クライアントForm_chkユーザ権限Click runs afterwards,
            ' lblサービス15 and lblサービス16 therefore end up silver.
            .CheckBox20.Checked = False
            .CheckBox21.Checked = False

            Call s_setEnabled削除ボタン()
        End With
    End Sub

    Private Sub s_setEnabled削除ボタン()
        With Me.クライアントForm
            ' Enabled only while at least one of CheckBox1, CheckBox22 or CheckBox25 is ticked,
            ' meaning there is a login permission to revoke.
            .Button1.Enabled = .CheckBox1.Checked OrElse .CheckBox22.Checked OrElse .CheckBox25.Checked
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Revokes login by clearing every service permission flag on the data object, saving through
    ''' the overridden InvokeSaveData, which also rewrites billing rows, then redisplaying.
    ''' </summary>
    Private Sub クライアントForm_削除ボタンClick(sender As System.Object, e As System.EventArgs)
        If MsgBox("このユーザをログインできないようにしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        With Me.mData
            .権限_認知GH = False
            .権限_特定施設 = False
            .権限_短期生活 = False
            .権限_短期老健 = False
            .権限_福祉施設 = False
            .権限_保健施設 = False
            .権限_小規模特養 = False
            .権限_短期医療院 = False
            .権限_介護医療院 = False

            If Me.InvokeSaveData(False) Then
                bc保存成功()
            End If
            Me.InvokeData2Screen()
        End With
    End Sub
#Region "ログインユーザ一覧リスト"
    ''' <summary>
    ''' One entry per M_ログインユーザー情報 row, rebuilt in full on every redisplay.
    ''' </summary>
    Private mViewList() As cComboData
    Private Sub makeログインユーザ一覧リスト()
        ' Resets to an empty array. Each row then grows it by one with ReDim Preserve.
        ReDim mViewList(-1)
        Dim dbobj = fc.AdoObj_Seq
        With dbobj
            Call .GetRs_SelectAll("M_ログインユーザー情報", "", "")
            Do Until .EOF
                ReDim Preserve mViewList(UBound(mViewList) + 1)

                Dim loginName As String = .GetString("ログイン名")
                Dim sDate As String = ""
                ' Login and logout times are shown as Japanese-era month/day plus hour:minute, and
                ' left empty when the stored date is null.
                If Not mAdo.isNullDate(.GetDate("ログイン情報")) Then
                    Dim ddate As Date = .GetDate("ログイン情報")
                    sDate = d日付関係.和暦MD(ddate, False) & " " & d日付関係.時間HM(ddate, False)
                End If
                Dim eDate As String = ""
                If Not mAdo.isNullDate(.GetDate("ログアウト情報")) Then
                    Dim ddate As Date = .GetDate("ログアウト情報")
                    eDate = d日付関係.和暦MD(ddate, False) & " " & d日付関係.時間HM(ddate, False)
                End If
                Dim comment As String = .GetString("コメント")

                mViewList(UBound(mViewList)) = New cComboData("  " & comment, loginName, 160, sDate, 292, eDate, 422, loginName)

                Call .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Clears the list and copies mViewList into it; the count label shows the array length
    ''' followed by " 名".
    ''' </summary>
    Private Sub List2MySelectList()

        Dim curStr As String = ""

        With Me.クライアントForm.MyGradSelectList1
            .ListClear()
            Dim i As Integer
            For i = 0 To mViewList.Length - 1
                .ListAdd(mViewList(i))
            Next
            .Refresh()
            Me.クライアントForm.lblログイン数.Text = mViewList.Length & " 名"
        End With
    End Sub
#End Region
#Region "国保連請求権限"
    ''' <summary>
    ''' The grid is hidden while it is rebound. AutoGenerateColumns is off, so only designer-defined
    ''' columns appear for the c国保連請求権限 list.
    ''' </summary>
    Private Sub Fill事業所請求権限一覧()
        Dim dgv = Me.クライアントForm.dgv事業所請求権限
        dgv.Visible = False
        dgv.AutoGenerateColumns = False
        dgv.DataSource = cデータ_ログイン.Get国保連請求権限List(mFirstCare_共通情報.Selected職員Key)
        dgv.Visible = True
    End Sub
    ''' <summary>
    ''' A DataGridView checkbox edit normally stays uncommitted until the cell is left. Committing
    ''' here makes CellValueChanged fire on each click.
    ''' </summary>
    Private Sub クライアントForm_dgv事業所請求権限CurrentCellDirtyStateChanged(sender As Object, e As EventArgs)
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        '現在のセルでコミットしていない変更があればコミットする
        If dgv.IsCurrentCellDirty Then
            dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub クライアントForm_dgv事業所請求権限CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
        ' Forwards grid edits to the base change handler so the screen is marked as changed.
        Call Event_値変更(Me.クライアントForm.dgv事業所請求権限, EventArgs.Empty)
    End Sub
#End Region

#Region "利用者パネルの処理"

    ''' <summary>
    ''' Fills the name and kana labels from the cached staff data for the given key.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(職員コード As String)
        Dim dData = mCashManager.Get職員情報(職員コード)

        With Me.クライアントForm
            m利用者パネル情報.Set利用者パネル情報_職員(dData, .lbl姓_かな, .lbl名_かな, .lbl姓, .lbl名, Nothing, Nothing)
        End With

    End Sub
#End Region

#Region "オーバーライド: 保存成功"
    ''' <summary>
    ''' Redisplays after the base save so the login list, Admin lock and billing grid reflect the
    ''' saved state.
    ''' </summary>
    Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
        MyBase.Click_保存ボタン(sender, e)
        Call InvokeData2Screen()
    End Sub
    ''' <summary>
    ''' The screen-switch flag only triggers a debug message. The staff cache is always reloaded
    ''' before the staff list is refreshed.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If mIs画面切替え直前 Then
                Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If
        End With
        mCashManager.ReloadCashData(False)
        m職員リスト.RefreshSyokuinList()
    End Sub
#End Region
#Region "保存"
    ''' <summary>
    ''' Billing permissions are written only when the base save succeeds, so a rejected save leaves
    ''' them untouched.
    ''' </summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim ret = MyBase.InvokeSaveData(isNew)
        If ret Then Call Save事業所権限一覧()
        Return ret
    End Function
    ''' <summary>
    ''' Replace-all save: every existing row for the selected staff is deleted, then one row is
    ''' appended per grid row. 請求 and FC伝送 are stored as "1" when true and Nothing otherwise, and a
    ''' single Update commits the batch.
    ''' </summary>
    Private Sub Save事業所権限一覧()

        With fc.AdoObj_Upd
            .GetRs_Update("M_登録情報_職員_請求処理機能", String.Format("[職員コード] = '{0}'", Replace(mFirstCare_共通情報.Selected職員Key, "'", "''")))
            Do Until .EOF
                .PhysicalDelete()
                .MoveNext()
            Loop
            For Each row As DataGridViewRow In Me.クライアントForm.dgv事業所請求権限.Rows
                Dim item As c国保連請求権限 = DirectCast(row.DataBoundItem, c国保連請求権限)
                .Append()
                .SetString("職員コード", mFirstCare_共通情報.Selected職員Key)
                .SetString("事業所番号", item.事業所番号)
                .SetString("請求", If(item.請求, "1", Nothing))
                .SetString("FC伝送", If(item.FC伝送, "1", Nothing))
            Next
            Call .Update()
        End With
    End Sub
#End Region
#Region "カテゴリ別共通リスト"

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Set to True only for the duration of the base Clicking call, so saves triggered inside it
    ''' can tell that a switch is under way.
    ''' </summary>
    Dim mIs画面切替え直前 As Boolean = False
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True 'ロストフォーカスによる保存処理時にフラグを参考にする
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' カテゴリ別共助関連リスト_Click() -> カテゴリ別共通コントロール._Click -> クライアントフォーム_Myコントロール_Click
    ''' </summary>
    ''' <param name="職員コード"></param>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Click(職員コード As String)
        ' An empty code is ignored. Otherwise the shared selected key is replaced and the whole
        ' start sequence runs again for that staff member.
        If 職員コード = "" Then Exit Sub
        mFirstCare_共通情報.Selected職員Key = 職員コード
        Me.クライアントForm_Myプログラム開始()
    End Sub
    ''' <summary>
    ''' Tells the base class to show the staff list in the category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function
#End Region

End Class
