' Edits and saves the display settings for the daily meal schedule: which floors or units to
' extract, the admission category, a kana name filter, the sort order and which columns to show. A
' caller fills DlgData.Column_NameList, may call SetDefaultValue to seed DlgData with fixed
' defaults or with the values saved in PropIni, and then shows the dialog. Its Load handler
' rebuilds the controls and copies DlgData into them. The mode combo drives the search checklist,
' refilling it from the room master with a floor or unit query whenever its value changes. OK
' copies the controls back into DlgData and writes them to PropIni, and DialogData.ToString
' renders the result as a one-line summary.
Imports System.Text
Imports FCLib
Imports en = FCLib.fcIR.WS.データセット.IR_TBテーブル.en

Public Class dlg日常業務_食事予定_設定_表示設定

    ''' <summary>
    ''' 抽出モード */
    ''' </summary>
    ''' <remarks></remarks>
    Enum EnumSearchMode
        フロア
        ユニット
    End Enum

    ''' <summary>
    ''' 表示項目の食事時間 */
    ''' </summary>
    ''' <remarks></remarks>
    Enum EnumColumnSyokujiJikan
        朝食
        昼食
        夕食
    End Enum

    ''' <summary>
    ''' チェックボックスの初期状態 */
    ''' </summary>
    ''' <remarks></remarks>
    Const ALL_CHECK_DEFAULT_VALUE As Boolean = False

    ''' <summary>
    ''' 入所区分【指定なし】の表示文言 */
    ''' </summary>
    ''' <remarks></remarks>
    Const 入所区分_指定なし_表示文言 = "（すべて）"

    ''' <summary>
    ''' プロパティ */
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DlgData As New DialogData

    ''' <summary>
    ''' ダイアログデータ */
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DialogData

        ''' <summary>
        ''' 抽出情報：モード */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Search_Mode As EnumSearchMode

        ''' <summary>
        ''' 抽出情報：チェックリスト */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Search_CheckedList As New List(Of String)

        ''' <summary>
        ''' 抽出情報：入所区分 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Search_NyusyoKbn As en.入所区分

        ''' <summary>
        ''' 抽出情報：利用者氏名カナ */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Search_RiyosyaShimeiKana As String

        ''' <summary>
        ''' 表示順：利用者氏名カナ */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Sort_RiyosyaShimeiKana As Boolean

        ''' <summary>
        ''' 表示順：部屋 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Sort_Room As Boolean

        ''' <summary>
        ''' リストに表示する項目名 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Column_NameList As New List(Of String)

        ''' <summary>
        ''' チェックされている項目名 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Column_CheckedList As New List(Of String)

        ''' <summary>
        ''' 表示項目の食事時間 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Property Column_SyokujiJikan As EnumColumnSyokujiJikan

        ''' <summary>
        ''' コンストラクタ */
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' New instances start with no admission category filter, so the combo and the summary
            ' show （すべて） until another value is set.
            Search_NyusyoKbn = en.入所区分.指定なし
        End Sub

        ''' <summary>
        ''' 文字列表現 */
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            Dim sb As New StringBuilder
            Select Case Search_Mode
                Case EnumSearchMode.フロア, EnumSearchMode.ユニット
                    sb.AppendFormat("{0}：{1}　", Search_Mode.ToString, String.Join("，", Search_CheckedList))

            End Select

            '入所区分を表示
            sb.AppendFormat("{0}区分：", fc_.Get入所Or入居)
            ' Only the three listed categories produce text; any other value leaves the part after
            ' 区分： empty.
            Select Case Search_NyusyoKbn
                Case en.入所区分.入所, en.入所区分.ショート
                    sb.AppendFormat(en.Get入所区分Text(Search_NyusyoKbn))
                Case en.入所区分.指定なし
                    sb.AppendFormat(入所区分_指定なし_表示文言)
            End Select
            sb.AppendFormat("　")
            sb.AppendFormat("利用者氏名（カナ）：{0}", Search_RiyosyaShimeiKana)

            '表示順
            Dim sortList As New List(Of String)
            ' The sort summary starts with the mode name for either mode value, then adds at most
            ' one person order.
            Select Case Search_Mode
                Case EnumSearchMode.ユニット
                    sortList.Add(EnumSearchMode.ユニット.ToString)

                Case EnumSearchMode.フロア
                    sortList.Add(EnumSearchMode.フロア.ToString)

            End Select
            ' Kana order takes precedence over room order when both flags are set, the same
            ' precedence SaveSettings uses.
            If Sort_RiyosyaShimeiKana Then
                sortList.Add("利用者名五十音")

            ElseIf Sort_Room Then
                sortList.Add("部屋")

            End If
            If sortList.Count > 0 Then
                sb.AppendFormat("　　表示順：")
                sb.AppendFormat(String.Join("，", sortList.ToArray))
            End If

            '戻り値
            ToString = sb.ToString

        End Function

    End Class

    ''' <summary>
    ''' デフォルト値の設定 */
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetDefaultValue()
        ' The controls must be bound before either branch runs, since the defaults are set on them
        ' and LoadSettings compares the saved sort text with the radio button captions.
        Me.InitializeControl()
        ' A blank saved mode is taken to mean that no settings have been saved yet.
        If String.IsNullOrWhiteSpace(PropIni.日常業務_食事予定_抽出モード) Then
            '初期値設定
            ' The value lists give their values as Integer (a DataTable's enum column does on Mono), so they are chosen by Integer.
            cmbSearch_Mode.SelectedValue = CInt(EnumSearchMode.ユニット)
            ' Checking the all-check boxes raises their CheckedChanged handlers, which tick every
            ' loaded item, so the defaults select all units and all columns.
            chkSearch_AllCheck.Checked = True
            rdoSort_Room.Checked = True
            chkColumn_AllCheck.Checked = True

            ' The defaults are captured into DlgData so that the Load handler can restore them
            ' into the rebuilt controls.
            Me.SetControlToProperty()
        Else
            ' LoadSettings fills only DlgData; the controls receive these values later, in the
            ' Load handler.
            Me.LoadSettings()

        End If
    End Sub

#Region " フォーム・コントロールイベント "

    ''' <summary>
    ''' フォームLoadイベント
    ''' </summary>
    Private Sub dlg日常業務_食事予定_設定_表示設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The controls are rebuilt before DlgData is applied, because SetPropertyToControl looks
        ' values up in the freshly bound combos and lists.
        Me.InitializeControl()
        Me.SetPropertyToControl()
    End Sub

    ''' <summary>
    ''' 抽出モードコンボボックスSelected Value Changed イベント */
    ''' </summary>
    Private Sub cmbSearch_Mode_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbSearch_Mode.SelectedValueChanged
        ' With no selection there is no mode to load, so the list is left as it is.
        If cmbSearch_Mode.SelectedValue Is Nothing Then
            Exit Sub
        End If
        ' SelectedValue comes back as an Integer, as described in SetDefaultValue. DirectCast
        ' unboxes it to the enum, whose underlying type is Integer.
        Select Case DirectCast(cmbSearch_Mode.SelectedValue, EnumSearchMode)
            Case EnumSearchMode.フロア
                Me.SetListBox_FloorData()

            Case EnumSearchMode.ユニット
                Me.SetListBox_UnitData()

        End Select

        ' The refilled list starts unchecked, so the all-check box's current state is applied to
        ' it again.
        Me.SetSearchCheckedListBoxAllChecked(chkSearch_AllCheck.Checked)

    End Sub

    ''' <summary>
    ''' 抽出情報チェックボックスリスト すべてチェックチェックボックスCheckedChangedイベント
    ''' </summary>
    Private Sub chkAllCheck_CheckedChanged(sender As Object, e As EventArgs) Handles chkSearch_AllCheck.CheckedChanged

        ' Ticks or clears every search item at once, overwriting any individual checks.
        Me.SetSearchCheckedListBoxAllChecked(chkSearch_AllCheck.Checked)

    End Sub

    ''' <summary>
    ''' 列表示チェックボックスリスト すべてチェック チェックボックスCheckedChanged イベント
    ''' </summary>
    Private Sub chkColumn_AllCheck_CheckedChanged(sender As Object, e As EventArgs) Handles chkColumn_AllCheck.CheckedChanged

        Me.SetColumnCheckedListBoxAllChecked(chkColumn_AllCheck.Checked)

    End Sub

    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' A non-blank message stops the OK here, leaving DlgData and the saved settings untouched
        ' and the dialog open.
        Dim errMsg As String = Me.ValidateData
        If Not String.IsNullOrWhiteSpace(errMsg) Then
            MsgBox(errMsg)
            'コントロールにフォーカスセットする場合は、Me.KeyPreview = True にすること
            Exit Sub

        End If

        '設定をプロパティに格納
        Me.SetControlToProperty()

        '設定を保存
        Me.SaveSettings()


        ' Setting DialogResult closes a modally shown form and tells the caller that DlgData holds
        ' accepted values.
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

#End Region

    ''' <summary>
    ''' 入力コントロール初期化 */
    ''' </summary>
    Private Sub InitializeControl()

        '抽出情報：モード
        Me.BindSearch_Mode()

        '抽出情報：入所区分
        lblNyusyoKbn.Text = String.Format("{0}区分", fc_.Get入所Or入居)
        ' The label uses the same fc_.Get入所Or入居 call as DialogData.ToString, so the dialog and the
        ' summary use the same wording.
        Me.BindSearch_NyusyoKbn()

        '抽出情報：チェックリスト 
        chkSearch_AllCheck.Checked = ALL_CHECK_DEFAULT_VALUE

        '抽出情報：利用者氏名（カナ）のオートコンプリートソース設定 */
        Me.SetRiyosyaShimeiKanaAutoComplete()

        '表示項目のリストボックスバインド */
        Me.BindColumn_List()

        'カーソル位置設定 */
        Me.ActiveControl = Me.txtSearch_RiyosyaShimeiKana

    End Sub

    ''' <summary>
    ''' モードコンボボックスのバインド */
    ''' </summary>
    Private Sub BindSearch_Mode()

        ' Each row pairs an enum value with its name, so the combo shows the enum names, and
        ' SaveSettings and LoadSettings store the mode as that name.
        Dim t As Type = GetType(EnumSearchMode)
        Dim dt As New DataTable
        dt.Columns.Add("Val", t)
        dt.Columns.Add("Disp", GetType(String))
        For Each name As String In [Enum].GetNames(t)
            Dim r As DataRow = dt.NewRow
            r("Val") = [Enum].Parse(t, name)
            r("Disp") = name
            dt.Rows.Add(r)
        Next name
        cmbSearch_Mode.ValueMember = "Val"
        cmbSearch_Mode.DisplayMember = "Disp"
        ' Assigning DataSource rebinds the combo and can raise SelectedValueChanged, which reloads
        ' the search checklist.
        cmbSearch_Mode.DataSource = dt

    End Sub

    ''' <summary>
    ''' 入所区分コンボボックスのバインド */
    ''' </summary>
    Private Sub BindSearch_NyusyoKbn()

        ' Rows are added in the order the dictionary is enumerated: 指定なし first, then 入所 and ショート.
        ' 指定なし shows the fixed （すべて） text instead of a lookup.
        Dim sourceDic As New Dictionary(Of en.入所区分, String)
        sourceDic.Add(en.入所区分.指定なし, 入所区分_指定なし_表示文言)
        sourceDic.Add(en.入所区分.入所, en.Get入所区分Text(en.入所区分.入所))
        sourceDic.Add(en.入所区分.ショート, en.Get入所区分Text(en.入所区分.ショート))

        Dim t As Type = GetType(en.入所区分)
        Dim dt As New DataTable
        dt.Columns.Add("Val", t)
        dt.Columns.Add("Disp", GetType(String))
        For Each kvp In sourceDic
            Dim r As DataRow = dt.NewRow
            ' The value is stored as an Integer, the same form SetPropertyToControl uses when it
            ' selects a value with CInt.
            r("Val") = CInt(kvp.Key)
            r("Disp") = kvp.Value
            dt.Rows.Add(r)
        Next
        cmbSearch_NyusyoKbn.ValueMember = "Val"
        cmbSearch_NyusyoKbn.DisplayMember = "Disp"
        cmbSearch_NyusyoKbn.DataSource = dt

    End Sub

    ''' <summary>
    ''' 利用者氏名（カナ）のオートコンプリートソース設定 */
    ''' </summary>
    Private Sub SetRiyosyaShimeiKanaAutoComplete()

        Dim source As New AutoCompleteStringCollection
        ' Entries that are Nothing are skipped, and each kana is added only once, so people with
        ' the same kana give a single suggestion.
        For Each Riyosya As cCashRiyosya In mCashManager.mRiyosya
            If Riyosya Is Nothing Then Continue For
            If source.Contains(Riyosya.simeiKana) Then Continue For
            source.Add(Riyosya.simeiKana)
        Next
        txtSearch_RiyosyaShimeiKana.AutoCompleteCustomSource = source

    End Sub

    ''' <summary>
    ''' 列表示のリストボックスバインド */
    ''' </summary>
    Private Sub BindColumn_List()

        ' The caller must fill Column_NameList before the dialog initializes. An empty list leaves
        ' the column list empty.
        ' SetDefaultValue and the Load event both initialize, so the list is filled afresh each time.
        chklistColumn_List.Items.Clear()
        For Each 項目名 In DlgData.Column_NameList
            chklistColumn_List.Items.Add(項目名)
        Next

    End Sub

    ''' <summary>
    ''' 入力値検証 */
    ''' </summary>
    ''' <returns>エラーメッセージ 問題ない場合には、空文字</returns>
    ''' <remarks></remarks>
    Private Function ValidateData() As String
        ' An empty string means the input passed; btnOK_Click treats any non-blank result as an
        ' error message to show.
        Dim errMsg As String = String.Empty
        Return errMsg

    End Function

    ''' <summary>
    ''' プロパティに値を設定 */
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlToProperty()

        '抽出情報
        DlgData.Search_Mode = DirectCast(cmbSearch_Mode.SelectedValue, EnumSearchMode)
        ' The lists are cleared before refilling so that repeated calls do not pile up entries.
        ' The stored value is the item's text, for example "東 3階" or a unit name, and that text is
        ' what gets saved and matched later.
        DlgData.Search_CheckedList.Clear()
        For Each item In chklistSearch_List.CheckedItems
            DlgData.Search_CheckedList.Add(item.ToString)
        Next
        DlgData.Search_NyusyoKbn = DirectCast(cmbSearch_NyusyoKbn.SelectedValue, en.入所区分)
        DlgData.Search_RiyosyaShimeiKana = txtSearch_RiyosyaShimeiKana.Text

        '表示順
        DlgData.Sort_RiyosyaShimeiKana = rdoSort_RiyosyaShimeiKana.Checked
        ' Both radio states are copied as they are. With neither checked, both flags are False and
        ' SaveSettings leaves the saved order unchanged.
        DlgData.Sort_Room = rdoSort_Room.Checked

        '表示項目
        DlgData.Column_CheckedList.Clear()
        For Each val As Object In chklistColumn_List.CheckedItems
            DlgData.Column_CheckedList.Add(val.ToString)
        Next

    End Sub

    ''' <summary>
    ''' プロパティの値をコントロールに設定 */
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetPropertyToControl()

        '抽出情報
        cmbSearch_Mode.SelectedValue = CInt(DlgData.Search_Mode)
        ' The mode is selected above, before the checks are restored, because a change of mode
        ' refills chklistSearch_List through SelectedValueChanged and that would discard earlier
        ' checks. Items are only ever checked here, never cleared.
        For i As Integer = 0 To chklistSearch_List.Items.Count - 1
            If DlgData.Search_CheckedList.Contains(chklistSearch_List.Items(i).ToString) Then
                chklistSearch_List.SetItemChecked(i, True)

            End If
        Next
        cmbSearch_NyusyoKbn.SelectedValue = CInt(DlgData.Search_NyusyoKbn)
        txtSearch_RiyosyaShimeiKana.Text = DlgData.Search_RiyosyaShimeiKana

        '表示順
        rdoSort_RiyosyaShimeiKana.Checked = DlgData.Sort_RiyosyaShimeiKana
        rdoSort_Room.Checked = DlgData.Sort_Room

        '表示項目
        For i As Integer = 0 To chklistColumn_List.Items.Count - 1
            ' Columns are matched by text, so a saved column name missing from Column_NameList is
            ' ignored.
            If DlgData.Column_CheckedList.Contains(chklistColumn_List.Items(i).ToString) Then
                chklistColumn_List.SetItemChecked(i, True)
            End If
        Next

    End Sub

    ''' <summary>
    ''' ダイアログOKボタン押下時に設定を保存 */
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveSettings()

        '抽出モード */
        PropIni.日常業務_食事予定_抽出モード = DlgData.Search_Mode.ToString

        '抽出リスト */
        PropIni.日常業務_食事予定_抽出リスト = DlgData.Search_CheckedList

        '表示順 */
        If DlgData.Sort_RiyosyaShimeiKana Then
            ' The order is saved as the radio button's caption, so a changed caption no longer
            ' matches values saved before the change.
            PropIni.日常業務_食事予定_表示順 = rdoSort_RiyosyaShimeiKana.Text

        ElseIf DlgData.Sort_Room Then
            PropIni.日常業務_食事予定_表示順 = rdoSort_Room.Text

        End If

        '表示項目リスト
        PropIni.日常業務_食事予定_表示項目リスト = DlgData.Column_CheckedList

    End Sub

    ''' <summary>
    ''' 前回設定値を読み込んでプロパティにセット */
    ''' </summary>
    Private Sub LoadSettings()

        '抽出モード */
        Dim modeStrings As String = PropIni.日常業務_食事予定_抽出モード
        Dim mode As EnumSearchMode
        ' TryParse accepts the enum names written by SaveSettings; text that does not parse leaves
        ' Search_Mode at its current value.
        If [Enum].TryParse(modeStrings, mode) Then
            DlgData.Search_Mode = mode
        End If

        '抽出リスト */
        DlgData.Search_CheckedList.Clear()
        ' Items are copied into the existing list rather than replacing it, so the
        ' Search_CheckedList object stays the same.
        For Each item In PropIni.日常業務_食事予定_抽出リスト
            DlgData.Search_CheckedList.Add(item)
        Next

        '表示順 */
        DlgData.Sort_RiyosyaShimeiKana = False
        DlgData.Sort_Room = False
        ' Both flags were reset just above, so an unrecognised saved order leaves neither radio
        ' button selected once SetPropertyToControl runs.
        If PropIni.日常業務_食事予定_表示順 = rdoSort_RiyosyaShimeiKana.Text Then
            DlgData.Sort_RiyosyaShimeiKana = True

        ElseIf PropIni.日常業務_食事予定_表示順 = rdoSort_Room.Text Then
            DlgData.Sort_Room = True

        End If

        '表示項目リスト
        DlgData.Column_CheckedList.Clear()
        For Each col In PropIni.日常業務_食事予定_表示項目リスト
            DlgData.Column_CheckedList.Add(col)
        Next

    End Sub

    ''' <summary>
    ''' 抽出情報チェックボックスリストのすべてチェック状態を一括で設定 */
    ''' </summary>
    ''' <param name="checked">すべてチェックされている状態か否か</param>
    ''' <remarks></remarks>
    Private Sub SetSearchCheckedListBoxAllChecked(ByVal [checked] As Boolean)

        ' Loops over whatever items the list holds right now; an empty list does nothing.
        For i As Integer = 0 To chklistSearch_List.Items.Count - 1
            chklistSearch_List.SetItemChecked(i, [checked])

        Next
    End Sub

    ''' <summary>
    ''' 列表示チェックボックスリストのすべてチェック状態を一括で設定 */
    ''' </summary>
    ''' <param name="checked">すべてチェックされている状態か否か</param>
    ''' <remarks></remarks>
    Private Sub SetColumnCheckedListBoxAllChecked(ByVal [checked] As Boolean)

        For i As Integer = 0 To chklistColumn_List.Items.Count - 1
            chklistColumn_List.SetItemChecked(i, [checked])

        Next
    End Sub

    ''' <summary>
    ''' リストボックス（フロア）にデータをバインドする */
    ''' </summary>
    Private Sub SetListBox_FloorData()
        Dim sql As New StringBuilder
        sql.Append("SELECT").AppendLine()
        sql.Append("    [棟名],").AppendLine()
        ' The floor number is the second character of the room code, cast to an integer. Grouping
        ' by building and floor gives one row per floor of each building, and rooms with a
        ' deletion mark are left out. For example, building 東 with code 1305 gives floor 3 and the
        ' item "東 3階".
        sql.Append("    CAST(SUBSTRING([コード], 2, 1) AS INTEGER) AS [フロア]").AppendLine()
        sql.Append("FROM").AppendLine()
        sql.Append("M_登録情報_部屋").AppendLine()
        sql.Append("WHERE").AppendLine()
        sql.Append("    [レコード削除情報] IS NULL ").AppendLine()
        sql.Append("GROUP BY").AppendLine()
        sql.Append("    [棟名],").AppendLine()
        sql.Append("    CAST(SUBSTRING([コード], 2, 1) AS INTEGER)").AppendLine()
        sql.Append("ORDER BY").AppendLine()
        sql.Append("    [棟名],").AppendLine()
        sql.Append("    CAST(SUBSTRING([コード], 2, 1) AS INTEGER)").AppendLine()

        Dim Ado As cAdo = fc.__キャッシュ読込み専用_AdoObj
        Try
            ' If GetRs throws, the Clear below is skipped and the list keeps its previous items;
            ' the error is shown, and Finally still closes Ado.
            Ado.GetRs(sql)

            chklistSearch_List.Items.Clear()

            While Not Ado.EOF
                ' This text is both what the user sees and what is saved and matched as a checked
                ' item.
                Dim フロア名 As String = String.Format("{0} {1}階",
                                                   Ado.GetString("棟名"),
                                                   Ado.GetString("フロア"))
                chklistSearch_List.Items.Add(フロア名)
                Ado.MoveNext()
            End While

        Catch ex As Exception
            MsgBox("フロアデータの取得に失敗しました - " & ex.Message)

        Finally
            Ado.Close()

        End Try

    End Sub

    ''' <summary>
    ''' リストボックス（ユニット）にデータをバインドする */
    ''' </summary>
    Private Sub SetListBox_UnitData()

        Dim sql As New StringBuilder
        sql.Append("SELECT ").AppendLine()
        ' Units are the distinct 備考 values of rooms without a deletion mark, sorted, with one list
        ' item each.
        sql.Append("    [備考] AS [ユニット] ").AppendLine()
        sql.Append("FROM ").AppendLine()
        sql.Append("M_登録情報_部屋").AppendLine()
        sql.Append("WHERE ").AppendLine()
        sql.Append("    [レコード削除情報] IS NULL ").AppendLine()
        sql.Append("GROUP BY ").AppendLine()
        sql.Append("    [備考] ").AppendLine()
        sql.Append("ORDER BY ").AppendLine()
        sql.Append("    [備考] ").AppendLine()

        Dim Ado As cAdo = fc.__キャッシュ読込み専用_AdoObj
        Try
            ' As with floors, a failed query leaves the old items in place, and Ado is closed in
            ' Finally.
            Ado.GetRs(sql)

            chklistSearch_List.Items.Clear()

            While Not Ado.EOF
                chklistSearch_List.Items.Add(Ado.GetString("ユニット"))
                Ado.MoveNext()

            End While

        Catch ex As Exception
            MsgBox("ユニットデータの取得に失敗しました - " & ex.Message)

        Finally
            Ado.Close()

        End Try

    End Sub

End Class
