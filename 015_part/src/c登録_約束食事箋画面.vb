' Runs the maintenance screen for meal prescription ("約束食事箋") records, wrapping a fV4_登録_約束食事箋
' form around a single cデータ_約束食事箋 object. InvokeMakeList queries all rows into mViewList, and
' List2MySelectList renders them through editLine into the list control. Clicking a row loads that
' record by its 更新キー and pushes it onto the screen. After a save, delete, clear or resident
' change, クライアントForm_Myプログラム開始 resets the screen and rebuilds the list. mIs画面切替え直前 is set only
' while the pending data is being saved during a switch, so that the save-success hook does not
' reset the screen partway through.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports FCLib


Public Class c登録_約束食事箋画面
    Inherits c画面_基本_XXリストなし

    Private WithEvents クライアントForm As fV4_登録_約束食事箋

    Public DB_TBL_NAME As String = cデータ_約束食事箋._TBL名()

    ''' <summary>
    ''' Filter template and its four format arguments are sticky: the Invoke methods overwrite them
    ''' only with non-empty arguments, so a later call without arguments reuses the last filter.
    ''' </summary>
    Dim mFindStr As String = ""
    Dim mKey1 As String = ""
    Dim mKey2 As String = ""
    Dim mKey3 As String = ""
    Dim mKey4 As String = ""
    Dim mOrderStr As String = ""

    ''' <summary>
    ''' The one data object bound to the screen controls; loads, saves and the list-row refresh
    ''' after a save all go through it.
    ''' </summary>
    Dim mData As cデータ_約束食事箋

    Private mViewList() As cデータ_約束食事箋

    ''' <summary>
    ''' Column offsets inside each list row. s_init約束食事箋 adds the list's Left to the same values to
    ''' place the header labels, so headers and columns stay aligned.
    ''' </summary>
    Dim m約束食事箋_見出し_約束食事箋名_Left As Integer = 8
    Dim m約束食事箋_見出し_摂食方法_Left As Integer = 270
    Dim m約束食事箋_見出し_療養食加算_Left As Integer = 420
    Dim m約束食事箋_見出し_療養食法的根拠_Left As Integer = 502

    Private mLblサービス種類リスト() As Label
    ''' <summary>
    ''' True only while the base class saves the current screen before moving to another row or
    ''' resident; bc保存成功 checks it.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Last resident key handled, so a click on the same resident does not reset the screen again.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""

    Public Sub New()
        クライアントForm = New fV4_登録_約束食事箋

        Me.初期処理前_コントロール非表示()

        Call AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True


        Dim itemList As List(Of cItemData)
        itemList = MyBase.CreateControlList
        ' mData is built over the control item list from the base class, and InvokeEnabledControls
        ' later enables controls through that same list.
        mData = New cデータ_約束食事箋(itemList, DB_TBL_NAME)

        Call s_init約束食事箋()

    End Sub

    ''' <summary>
    ''' 各ComboButtonの初期化 
    ''' ※ Mainテーブルに出力しないカラムのみ手動で行う 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_init約束食事箋()
        With クライアントForm
            '見出し（仮で非表示）
            .Label116.Visible = False
            .Label315.Visible = False
            .Label117.Visible = False
            .Label235.Visible = False

            .Label297.Visible = False
            .Label318.Visible = False
            .Label295.Visible = False
            .Label233.Visible = False

            .Label298.Visible = False
            .Label319.Visible = False
            .Label300.Visible = False
            .Label299.Visible = False
            .Label320.Visible = False

            '見出し位置調整
            .Label115.Left = m約束食事箋_見出し_約束食事箋名_Left + .lst約束食事箋.Left
            ' For example, with lst約束食事箋.Left = 12 the 摂食方法 header lands at 282, directly above
            ' that column in every row.
            .Label301.Left = m約束食事箋_見出し_摂食方法_Left + .lst約束食事箋.Left
            .Label234.Left = m約束食事箋_見出し_療養食加算_Left + .lst約束食事箋.Left
            .Label76.Left = m約束食事箋_見出し_療養食法的根拠_Left + .lst約束食事箋.Left

            '摂食方法コンボボックスをセット
            .ComboBox151.Items.Add(New cComboData("経口摂取", "1.経口摂取"))
            .ComboBox151.Items.Add(New cComboData("経管栄養他", "2.経管栄養他"))

            'コンボボックスをセット
            Dim c As cComboData
            ' The four meal-amount combos are filled from the shared lists in cデータ_食事摂取.
            ' InvokeData2Screen may later insert extra items at the top of the 汁物 and お茶類 combos.
            For Each c In cデータ_食事摂取.ComboData_食事_主食
                .cmbBtn主食.Items.Add(c)
            Next c
            Dim c2 As cComboData
            For Each c2 In cデータ_食事摂取.ComboData_食事_副食
                .MyComboButton1.Items.Add(c2)
            Next c2
            Dim c3 As cComboData
            For Each c3 In cデータ_食事摂取.ComboData_食事_汁物
                .MyComboButton2.Items.Add(c3)
            Next c3
            Dim c4 As cComboData
            For Each c4 In cデータ_食事摂取.ComboData_食事_お茶類
                .MyComboButton3.Items.Add(c4)
            Next c4

            'ラジオボタン動作処理追加
            AddHandler .radio算定する.CheckedChanged, New System.EventHandler(AddressOf s_ev療養食加算ラジオボタンClick)
            ' Both radios share one handler. A switch raises CheckedChanged twice, once for each
            ' radio, and the handler reads the current Checked states, so both calls agree.
            AddHandler .radio算定しない.CheckedChanged, New System.EventHandler(AddressOf s_ev療養食加算ラジオボタンClick)

            'コンボボックスADDリスナー追加
            AddHandler .ComboBox151.SelectedIndexChanged, New System.EventHandler(AddressOf s_ev摂食方法ComboClick)

        End With
    End Sub

    ''' <summary>
    ''' Resets the screen to its start state: clears data, deselects the list, clears the filter,
    ''' and rebuilds the list newest 約束食事箋番号 first. The list area is enabled only when at least one
    ''' row exists.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        MyBase.InvokeClearData()

        クライアントForm.lst約束食事箋.ListIndex = -1
        Call Me.InvokeEnabledControls(mData.ItemList, True)

        ' This reset is needed because InvokeLoadData leaves the single-row [更新キー] filter in
        ' mFindStr. Without it, the rebuilt list would shrink to the last loaded record.
        mFindStr = ""
        mKey1 = ""
        mKey2 = ""
        mKey3 = ""
        mKey4 = ""

        '一覧更新
        Call InvokeMakeList(orderStr:="[約束食事箋番号] Desc")

        ' 一覧表示後、一覧編集、その他情報のみロックをかける
        Call 初期処理前_コントロール全表示(Nothing)
        Call MyBase.初期状態_コントロール全有効化(False,
           New Control() {クライアントForm.My登録情報_その他情報PageButton1})

        クライアントForm.lst約束食事箋.Parent.Enabled = クライアントForm.lst約束食事箋.List.Count > 0

        Call Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return True
        End Get
    End Property
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする As Boolean
        Get
            ' Copying into a new record is offered only while a list row is selected.
            Return 0 <= クライアントForm.lst約束食事箋.ListIndex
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
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            Return .f_IsDataOK(isNew, True)
        End With
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form reference can be set to Nothing by クライアントForm_Nothing, and a visibility event
        ' may still arrive afterwards.
        If クライアントForm Is Nothing Then Exit Sub

        If クライアントForm.Visible Then

            Call カテゴリ別共通リスト_通常表示()

        Else

            Call カテゴリ別共通リスト_非表示()

        End If
    End Sub

    Private Sub クライアントForm_lst約束食事箋Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As FCLib.cComboData)
        With クライアントForm

            ' The flag is raised around the base save so that bc保存成功 does not rebuild the list
            ' while the user is moving to another row.
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel) '直前の画面にデータ登録
            mIs画面切替え直前 = False

            '新規作成、修正の後は、移動要求時にデータの更新があったかの確認
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.以降保存済み AndAlso 0 <= .lst約束食事箋.ListIndex Then
                ' After a save, the current row's cache entry and display line are replaced from
                ' mData. This lets the list show the edited values without a re-query.
                mViewList(.lst約束食事箋.ListIndex) = mData
                .lst約束食事箋.List(.lst約束食事箋.ListIndex) = editLine(mData)
            End If

            .lst約束食事箋.Refresh()

        End With
    End Sub
    Private Sub クライアントForm_lst約束食事箋Click(ByVal Index As Integer, ByRef obj As FCLib.cComboData)
        With クライアントForm

            ' Single quotes in the key are doubled for the SQL literal, e.g. a'b becomes a''b.
            InvokeLoadData("[更新キー] = '{0}'", Replace(obj.内部キー, "'", "''"))

            InvokeData2Screen()
            Call MyBase.初期状態_コントロール全有効化(True, Nothing)

        End With
    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            ' After copying, the selection and the loaded flag are cleared, so the screen no
            ' longer points at the source row.
            .lst約束食事箋.ListIndex = -1
            mData.IsLoad = False
        End With
    End Sub

    ''' <summary>
    ''' イベント ハンドラ追加サブ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.lst約束食事箋._MyListClicking, AddressOf クライアントForm_lst約束食事箋Clicking
        AddHandler クライアントForm.lst約束食事箋._MyListClick, AddressOf クライアントForm_lst約束食事箋Click
    End Sub

    Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim strTag As String = CType(combo.Tag, String)
    End Sub

    Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Only non-empty arguments replace the stored values. The order parameter itself, not
        ' mOrderStr, is passed to MakeList.
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        Dim filedStr As String = ""
        Dim groupStr As String = ""
        Dim havingStr As String = ""
        Dim orderByStr As String = "" 'OrderStrをそのまま渡すと、集計項目にない場合エラーが発生する。

        ' The filter template is formatted with the stored keys. An empty orderByStr avoids the
        ' error described on its declaration.
        mViewList = cデータ_基本.MakeList(Of cデータ_約束食事箋)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, orderByStr)
        Call List2MySelectList()

    End Sub

    Private Function editLine(ByVal data As cデータ_約束食事箋) As cComboData

        With data
            ' Builds one row whose internal key is 更新キー, which the click handler reads back.
            ' Inactive records (有効フラグ False) are drawn in DarkRed. The name is cut to 40
            ' half-width characters. Mid(...,3) drops the first two characters, so "1.経口摂取" shows
            ' as "経口摂取". 療養食算定有無 = 2 shows "あり" and anything else shows "----".
            editLine = New cComboData("", .更新キー)
            Dim c As Color = System.Drawing.Color.Black
            If .有効フラグ = False Then c = System.Drawing.Color.DarkRed

            'VB6     0   約束食事箋名
            'VB.NET  0   約束食事箋名
            editLine._MyAddItem(fc.s文字関係.Mid_半角文字数指定(.約束食事箋名称, 40, False), True, c, m約束食事箋_見出し_約束食事箋名_Left)

            'VB6     1   摂食方法
            'VB6     0   摂食方法
            editLine._MyAddItem(Mid(.摂食方法, 3), True, c, m約束食事箋_見出し_摂食方法_Left)

            'VB6     2   療養食算定
            'VB6     0   療養食算定
            editLine._MyAddItem(CStr(IIf(fc.ToInt(.療養食算定有無, False) = 2, " 　あり", " 　----")), True, c, m約束食事箋_見出し_療養食加算_Left)

            'VB6     5   算定法的根拠
            'VB.NET  5   算定法的根拠
            editLine._MyAddItem(.算定法的根拠種別, True, c, m約束食事箋_見出し_療養食法的根拠_Left)
        End With

        Return editLine

    End Function

    Private Sub List2MySelectList()
        Dim strGroup As String = ""
        Dim idx As Integer

        With クライアントForm.lst約束食事箋
            Call .ListClear()
            ' Rows follow mViewList order, so list index i always matches mViewList(i). The
            ' Clicking handler relies on this.
            For idx = 0 To mViewList.Length - 1
                Call .ListAdd(editLine(mViewList(idx)))
            Next

            .Refresh()
        End With
        クライアントForm.lbl約束食事箋_件数.Text = "全 " & Format(mViewList.Length, "##0") & " 件"

    End Sub

    Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        ' The keys passed in this call, not the stored ones, fill the template.
        mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")
    End Sub
    Overrides Sub InvokeData2Screen()

        With クライアントForm
            Dim flg As Boolean = False

            'comboに同じ情報がある場合、追加しない(このscriptは他の画面にコピーして下さい。)
            Dim str完食_汁物初期値 As String = FCLib.mAdo.Null2Int(mData.完食_汁物初期値)
            ' If the record's stored 汁物 initial value is not among the combo items, it is inserted
            ' at index 0. Its text is the value plus the combo's unit and its key is the value, so
            ' the base class can select it. Items inserted here stay for later loads, which then
            ' find them.
            For Each cmbData As cComboData In .MyComboButton2.Items
                If str完食_汁物初期値 = cmbData.内部キー Then
                    flg = True    '同じ情報がある場合これは追加しない
                    Exit For
                End If
            Next
            '該当情報がない場合追加
            If flg = False Then
                Dim combo汁物 As New cComboData(str完食_汁物初期値 & .MyComboButton2.直接値入力_単位, str完食_汁物初期値)
                .MyComboButton2.Items.Insert(0, combo汁物)
            End If

            'comboに同じ情報がある場合、追加しない
            flg = False
            Dim str完食_お茶類初期値 As String = FCLib.mAdo.Null2Int(mData.完食_お茶類初期値)
            For Each cmbData As cComboData In .MyComboButton3.Items
                If str完食_お茶類初期値 = cmbData.内部キー Then
                    flg = True    '同じ情報がある場合、これは追加しない
                    Exit For
                End If
            Next
            '該当情報がない場合追加
            If flg = False Then
                Dim combo汁物 As New cComboData(str完食_お茶類初期値 & .MyComboButton3.直接値入力_単位, str完食_お茶類初期値)
                .MyComboButton3.Items.Insert(0, combo汁物)
            End If
        End With

        ' The base call comes after the item insertions so the selection can match the new items.
        Call MyBase.InvokeData2Screen()
        With クライアントForm
        End With
    End Sub

    Public Overrides Sub bc保存成功()
        With mData
            ' A normal save resets the screen. During a row or resident switch the reset is
            ' skipped, and the new selection's own handling takes over.
            If mIs画面切替え直前 = False Then
                Call クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        With mData
            With FCLib.fc.AdoObj_Seq
            End With
        End With

        '確認しない
        Return True
    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean

        If MyBase.InvokeScreen2Data = False Then
            Return False

        Else
            Return True

        End If
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)
        If ret Then

        End If
        Return ret
    End Function

    Public Overrides Function InvokeDeleteData() As Boolean

        Dim ret As Boolean = MyBase.InvokeDeleteData

        If ret Then
            ' On a successful delete the screen is reset, so the deleted row disappears from the
            ' list.
            Call クライアントForm_Myプログラム開始()
        End If

        Return ret

    End Function

    ''' <summary>
    ''' No recursion occurs, because クライアントForm_Myプログラム開始 calls MyBase.InvokeClearData rather than
    ''' this override.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        クライアントForm_Myプログラム開始()

        Return True
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

        Call MyBase.bcカテゴリ別共通リスト_Refresh()

        Call Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        ' Raises the same switch flag as the row-Clicking handler, this time for a switch through
        ' the shared resident list.
        mIs画面切替え直前 = True
        Call MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

    End Sub

    Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)

        ' An empty key is ignored. For a repeated key, e.g. clicking resident A twice, only the
        ' first click resets the screen.
        If PK_Riyosya = "" Then
            Exit Sub
        End If

        If mOld_PK_Riyosya <> PK_Riyosya Then
            mOld_PK_Riyosya = PK_Riyosya
            Call クライアントForm_Myプログラム開始()
        End If

    End Sub

    'ラジオボタンON-OFF
    Private Sub s_ev療養食加算ラジオボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Choosing 算定しない disables the legal-basis field and blanks it, so no basis is kept for a
        ' record without the addition.
        If クライアントForm.radio算定する.Checked Then
            クライアントForm.hist算定法的根拠種別.Enabled = True

        ElseIf クライアントForm.radio算定しない.Checked Then
            クライアントForm.hist算定法的根拠種別.Enabled = False
            クライアントForm.hist算定法的根拠種別._Myデータ取得または設定 = ""

        End If
    End Sub

    ''' <summary>
    ''' 摂食方法を経管栄養にしたら自動的に全部✖️のセット機能
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub s_ev摂食方法ComboClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm.ComboBox151.SelectedItem Is Nothing Then Exit Sub

        ' Key 1 and key 2 both enable the 主食 parent button, since the combo itself is hidden. Only
        ' key 2 goes on to offer the default values.
        If 1 = fc.ToInt(CType(クライアントForm.ComboBox151.SelectedItem, FCLib.cComboData).内部キー, False) Then
            クライアントForm.cmbBtn主食.Parent.Enabled = True 'コンボが非表示状態なので、親のボタンのEnabledを制御

        ElseIf 2 = fc.ToInt(CType(クライアントForm.ComboBox151.SelectedItem, FCLib.cComboData).内部キー, False) Then
            クライアントForm.cmbBtn主食.Parent.Enabled = True 'コンボが非表示状態なので、親のボタンのEnabledを制御

            ' Answering Yes sets 主食 to its first item and the other three combos to their last
            ' item, or to -1 when a combo is empty. For example, 汁物 with 4 items gets index 3. An
            ' item inserted at index 0 by InvokeData2Screen does not change which item is last.
            If MsgBox("完食時値にデフォルト値を設定しますか？" & vbCr & "主食初期値は「○」、他の項目は「×」をセットします。", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            '初期値は主食を○や、残りの食事すべてを×にする機能追加
            '主食 2だけある時
            If 0 < クライアントForm.cmbBtn主食.Items.Count Then クライアントForm.cmbBtn主食.SelectedIndex = 0 Else クライアントForm.cmbBtn主食.SelectedIndex = -1
            '副食14件の時、13番目の項目選択(コメントの1行上)
            If 0 < クライアントForm.MyComboButton1.Items.Count Then クライアントForm.MyComboButton1.SelectedIndex = クライアントForm.MyComboButton1.Items.Count - 1 Else クライアントForm.MyComboButton1.SelectedIndex = -1
            '汁物4件の時...
            If 0 < クライアントForm.MyComboButton2.Items.Count Then クライアントForm.MyComboButton2.SelectedIndex = クライアントForm.MyComboButton2.Items.Count - 1 Else クライアントForm.MyComboButton2.SelectedIndex = -1
            'お茶類8件の時...
            If 0 < クライアントForm.MyComboButton3.Items.Count Then クライアントForm.MyComboButton3.SelectedIndex = クライアントForm.MyComboButton3.Items.Count - 1 Else クライアントForm.MyComboButton3.SelectedIndex = -1

        End If
    End Sub

End Class
