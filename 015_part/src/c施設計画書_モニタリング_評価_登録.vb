' Records a monitoring or evaluation entry against a facility care plan, using a plan picker
' followed by an entry form. The constructor loads every plan-1 record for the selected user,
' newest plan number first, along with each record's plan-2 goal rows, and keeps these in step
' with the picker's combo items. For a new entry with no plan passed in, show opens the picker.
' Clicking a goal row then sets mData_計画1 and mData_計画2, builds the entry form and opens it
' modally. Otherwise the constructor builds the entry form at once and show opens it directly;
' saving, closing and deleting write through mData and set dResult.
Imports System.Windows.Forms
Imports FCLib
Imports FCLib.fc

Public Class c施設計画書_モニタリング_評価_登録
    Dim クライアントForm_対象選択 As d施設計画書_モニタリング_評価_対象選択
    Dim クライアントForm_登録 As d施設計画書_モニタリング_評価_登録
    Dim list計画書1() As cデータ_施設計画書_計画書1
    ''' <summary>
    ''' Holds one array per plan-1 record, in the same order as list計画書1 and the combo items, so a
    ''' single combo SelectedIndex indexes all three.
    ''' </summary>
    Dim listOf計画書2Array As List(Of cデータ_施設計画書_計画書2_行())
    ''' <summary>
    ''' Holds the plan-2 rows of the plan currently chosen in the combo; their order matches the
    ''' grid rows built from dt.
    ''' </summary>
    Dim selected計画書2Array() As cデータ_施設計画書_計画書2_行
    Dim dt As DataTable
    Public mData As cデータ_施設計画書_モニタリング評価
    Dim mData_計画1 As cデータ_施設計画書_計画書1
    Dim mData_計画2 As cデータ_施設計画書_計画書2_行
    Dim Is新規 As Boolean
    Dim m設定画面ID As en.設定画面ID

    Dim 呼び出しForm As Form
    Public dResult As DialogResult
    ''' <summary>
    ''' When False, the record-type radio group is hidden and SaveData treats a new entry as an
    ''' evaluation record.
    ''' </summary>
    Dim is実施記録選択有 As Boolean = True
    Public Sub New(ByVal _mData As cデータ_施設計画書_モニタリング評価, ByVal _Is新規 As Boolean _
                   , ByVal _設定画面ID As en.設定画面ID _
                   , ByVal _呼び出しForm As Form _
                   , Optional ByVal _mData_計画1 As cデータ_施設計画書_計画書1 = Nothing _
                   , Optional ByVal _mData_計画2 As cデータ_施設計画書_計画書2_行 = Nothing _
                   , Optional ByVal _is実施記録選択有 As Boolean = True)
        mData = _mData
        Is新規 = _Is新規
        m設定画面ID = _設定画面ID
        呼び出しForm = _呼び出しForm
        is実施記録選択有 = _is実施記録選択有
        ' When mData is given and no plan is passed, the plan links are read from the record
        ' itself. Otherwise the passed values are used as they stand, even if one of them is
        ' Nothing.
        If mData IsNot Nothing And _mData_計画1 Is Nothing And _mData_計画2 Is Nothing Then
            mData_計画1 = mData.Get計画書1()
            mData_計画2 = mData.Get計画書2()
        Else
            mData_計画1 = _mData_計画1
            mData_計画2 = _mData_計画2
        End If

        ' Two columns, long-term and short-term goal, are refilled for the chosen plan in
        ' Event_SelectedIndexChanged and bound to the picker grid.
        dt = New DataTable()
        dt.Columns.Add(New DataColumn("長期目標"))
        dt.Columns.Add(New DataColumn("短期目標"))

        クライアントForm_対象選択 = New d施設計画書_モニタリング_評価_対象選択
        With クライアントForm_対象選択
            AddHandler .cmb計画作成日.SelectedIndexChanged, AddressOf Me.Event_SelectedIndexChanged
            AddHandler .dgv.CellClick, AddressOf Me.Event_CellClicked
            AddHandler .btnキャンセル.Click, AddressOf btnキャンセル_Click
        End With

        listOf計画書2Array = New List(Of cデータ_施設計画書_計画書2_行())

        ' Single quotes in the user key are doubled to keep the filter literal valid. The
        ' descending sort puts the newest plan at combo index 0.
        list計画書1 = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(mAdo.TBL_KEIKAKUSYO_1 _
                                                                            , String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")) _
                                                                            , "[計画書番号] desc" _
                                                                            , "" _
                                                                        )

        Dim strMark As String
        For Each item As cデータ_施設計画書_計画書1 In list計画書1

            ' Short-stay plans get the "短:" prefix; the others get a full-width space plus a space
            ' so the labels line up. For example, plan 3 of a short-stay plan reads "短:03 "
            ' followed by the Japanese-era date.
            If item.Is短期入所療養介護計画 Then
                strMark = "短:"
            Else
                strMark = "　 "
            End If

            クライアントForm_対象選択.cmb計画作成日.Items.Add(New cComboData(strMark & Format(item.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(item.S計画変更日, False), item.更新キー))

            ' Loads each plan's goal rows now, with one query per plan, ordered by 計画書2番号, so
            ' later combo changes need no further database access.
            Dim list計画書2() As cデータ_施設計画書_計画書2_行 = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書2_行)(mAdo.TBL_KEIKAKUSYO_2 _
                                                                            , String.Format("[FK_利用者] = '{0}' AND [FK_計画_基準] = {1} ", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), item.FK_計画_基準) _
                                                                            , "[計画書2番号]" _
                                                                            , "")
            listOf計画書2Array.Add(list計画書2)
        Next
        ' Setting SelectedIndex to 0 raises Event_SelectedIndexChanged, which fills the grid for
        ' the newest plan. With no plans at all, nothing can be chosen, so both controls are
        ' disabled.
        If クライアントForm_対象選択.cmb計画作成日.Items.Count > 0 Then
            クライアントForm_対象選択.cmb計画作成日.SelectedIndex = 0
        Else
            クライアントForm_対象選択.cmb計画作成日.Enabled = False
            クライアントForm_対象選択.dgv.Enabled = False
        End If


        ' The empty first branch lets a new entry with at least one plan fall through to init登録画面.
        ' A new entry with no plan exits here and builds the form later in Event_CellClicked.
        ' Existing entries always fall through.
        If Is新規 AndAlso (Not mData_計画1 Is Nothing Or Not mData_計画2 Is Nothing) Then
        ElseIf Is新規 AndAlso mData_計画1 Is Nothing AndAlso mData_計画2 Is Nothing Then
            Exit Sub
        End If

        init登録画面()
    End Sub

    ''' <summary>
    ''' Creates a fresh entry form on each call, wires its handlers, fills it from mData or from
    ''' defaults, and applies permissions. Event_CellClicked relies on this to build the form after
    ''' a plan is picked.
    ''' </summary>
    Private Sub init登録画面()
        クライアントForm_登録 = New d施設計画書_モニタリング_評価_登録

        With クライアントForm_登録
            .MyCombo職員情報1._InitCombo(Nothing)
            .txt所見.ContextMenuStrip = New cMyContextMenu("T_サービス計画_施設サービス計画_モニタリング評価", "所見", "", "", Nothing, Nothing)
            ' The combos are filled before any handler is attached, so filling them does not count
            ' as an edit.
            makeモニタリングCombo(.cmb本人満足度)
            makeモニタリングCombo(.cmb家族満足度)
            makeモニタリングCombo(.cmb達成度)

            ' The radio captions are the enum names, so the stored 記録区分 string is compared with,
            ' and saved from, the button Text directly.
            .rb実施記録.Text = en.モニタリング記録区分.実施記録.ToString
            .rb評価記録.Text = en.モニタリング記録区分.評価記録.ToString

            AddHandler .btn保存.Click, AddressOf btn保存_Click
            AddHandler .btn閉じる.Click, AddressOf btn閉じる_Click
            AddHandler .btn削除.Click, AddressOf btn削除_Click
            AddHandler .date評価日付._MyTextChanged, AddressOf Event_値変更
            AddHandler .MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更
            AddHandler .rb実施記録.CheckedChanged, AddressOf Event_値変更
            AddHandler .rb実施記録.CheckedChanged, AddressOf Event_記録区分
            AddHandler .rb評価記録.CheckedChanged, AddressOf Event_値変更
            AddHandler .rb評価記録.CheckedChanged, AddressOf Event_記録区分
            AddHandler .cmb本人満足度.SelectedIndexChanged, AddressOf Event_値変更
            AddHandler .cmb家族満足度.SelectedIndexChanged, AddressOf Event_値変更
            AddHandler .cmb達成度.SelectedIndexChanged, AddressOf Event_値変更
            AddHandler .rb継続.CheckedChanged, AddressOf Event_値変更
            AddHandler .rb終了.CheckedChanged, AddressOf Event_値変更
            AddHandler .txt所見.TextChanged, AddressOf Event_値変更

            If mData_計画2 IsNot Nothing Then
                .lbl長期目標.Text = fc.s文字関係.DecodeChar(mData_計画2.長期目標, True)
                .lbl短期目標.Text = fc.s文字関係.DecodeChar(mData_計画2.短期目標, True)
            Else
                .lbl長期目標.Enabled = False
                .lbl短期目標.Enabled = False
            End If

            Dim strMark As String
            If mData_計画1 IsNot Nothing Then
                If mData_計画1.Is短期入所療養介護計画 Then
                    strMark = "短:"
                Else
                    strMark = "　 "
                End If

                .lbl計画書番号日付.Text = strMark & Format(mData_計画1.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(mData_計画1.S計画変更日, False)
            End If


            If Is新規 Then
                ' A new entry always starts from a new record, replacing whatever was passed to
                ' the constructor.
                mData = New cデータ_施設計画書_モニタリング評価

                .date評価日付._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
                .MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
                .rb実施記録.Checked = True
                ' When record-type selection is hidden, the evaluation button is checked as well,
                ' so the evaluation panels show.
                .rb評価記録.Checked = Not is実施記録選択有
                .rb継続.Checked = True
                ' The last item is "未設定", so new entries default to not set.
                .cmb本人満足度.SelectedIndex = .cmb本人満足度.Items.Count - 1
                .cmb家族満足度.SelectedIndex = .cmb家族満足度.Items.Count - 1
                .cmb達成度.SelectedIndex = .cmb達成度.Items.Count - 1
                .txt所見.Text = ""
            Else
                ' The buttons are chosen by comparing the stored string with each button's
                ' caption.
                .rb実施記録.Checked = (mData.記録区分 = .rb実施記録.Text)
                .rb評価記録.Checked = (mData.記録区分 = .rb評価記録.Text)

                .date評価日付._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(mData.評価日付))
                .MyCombo職員情報1._Selected職員Key = mData.評価者

                ' Implementation records were saved with no evaluation fields, so those controls
                ' are reset to their defaults instead of being loaded.
                If .rb実施記録.Checked = True Then
                    .rb継続.Checked = True
                    .cmb本人満足度.SelectedIndex = .cmb本人満足度.Items.Count - 1
                    .cmb家族満足度.SelectedIndex = .cmb家族満足度.Items.Count - 1
                    .cmb達成度.SelectedIndex = .cmb達成度.Items.Count - 1
                Else
                    setモニタリングComboData(.cmb本人満足度, mData.本人満足度)
                    setモニタリングComboData(.cmb家族満足度, mData.家族満足度)
                    setモニタリングComboData(.cmb達成度, mData.達成度)

                    .rb継続.Checked = (mData.継続 = .rb継続.Text)
                    .rb終了.Checked = (mData.継続 = .rb終了.Text)
                End If

                .txt所見.Text = fc.s文字関係.DecodeChar(mData.所見, True)
            End If

            .lbl評価日付タイトル.Text = IIf(.rb実施記録.Checked, "実施日付", "評価日付").ToString
            .lbl評価者名タイトル.Text = IIf(.rb実施記録.Checked, "実施者名", "評価者名").ToString

            ' The assignments above fire Event_値変更, so Save is disabled afterwards; it turns on
            ' again only when the user edits something.
            .btn保存.Enabled = False
            ' Delete is offered only on an existing record, and only to its evaluator or to
            ' "admin".
            .btn削除.Enabled = (PropRes.LoginUserId = mData.評価者 Or PropRes.LoginUserId = "admin") And Not Is新規

            Dim isOKの職員 As Boolean = False
            If Is新規 OrElse PropRes.LoginUserId = mData.評価者 OrElse PropRes.LoginUserId = "admin" Then
                isOKの職員 = True
            End If

            .grb区分.Enabled = isOKの職員
            .grb日時評価者.Enabled = isOKの職員
            .txt所見.Enabled = isOKの職員

            ' Only "admin" may change the evaluator, even on a new entry.
            .MyCombo職員情報1.Enabled = PropRes.LoginUserId = "admin"

            If is実施記録選択有 Then
                .pnl評価専用.Enabled = (isOKの職員 AndAlso .rb評価記録.Checked)
                .pnl評価専用.Visible = (isOKの職員 AndAlso .rb評価記録.Checked)
                .pnl継続.Enabled = (isOKの職員 AndAlso .rb評価記録.Checked)
                .pnl継続.Visible = (isOKの職員 AndAlso .rb評価記録.Checked)
            Else
                .grb区分.Visible = False
                .grb区分.Enabled = False
                .pnl評価専用.Enabled = .rb評価記録.Checked
                .pnl評価専用.Visible = .rb評価記録.Checked
                .pnl継続.Enabled = .rb評価記録.Checked
                .pnl継続.Visible = .rb評価記録.Checked
                .grb日時評価者.Location = New Point(.grb日時評価者.Location.X, 15)
                .GroupBox1.Location = New Point(.GroupBox1.Location.X, 100)

            End If

        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the goal grid for the chosen plan and disables the grid when that plan has no rows.
    ''' </summary>
    Private Sub Event_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        dt.Rows.Clear()

        selected計画書2Array = listOf計画書2Array(クライアントForm_対象選択.cmb計画作成日.SelectedIndex)
        For Each item As cデータ_施設計画書_計画書2_行 In selected計画書2Array
            Dim dr As DataRow = dt.NewRow
            dr(0) = fc.s文字関係.DecodeChar(item.長期目標, True)
            dr(1) = fc.s文字関係.DecodeChar(item.短期目標, True)

            dt.Rows.Add(dr)
        Next
        クライアントForm_対象選択.dgv.DataSource = dt
        クライアントForm_対象選択.dgv.Enabled = dt.Rows.Count > 0
    End Sub
    Private Sub Event_CellClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' A click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        mData_計画1 = list計画書1(クライアントForm_対象選択.cmb計画作成日.SelectedIndex)
        ' The grid row index maps straight to selected計画書2Array because dt was built from it in
        ' the same order.
        mData_計画2 = selected計画書2Array(クライアントForm_対象選択.dgv.CurrentCell.RowIndex)

        クライアントForm_対象選択.Close()
        クライアントForm_対象選択.Hide()

        ' The entry form exists only from this point for a picker-started entry. ShowDialog blocks
        ' inside this handler until the form closes.
        init登録画面()

        クライアントForm_登録.ShowDialog(呼び出しForm)

    End Sub
    ''' <summary>
    ''' Uses the same test as the constructor's early exit. In that case the entry form has not been
    ''' built yet, so the picker is shown instead.
    ''' </summary>
    Public Sub show()
        If Is新規 AndAlso mData_計画1 Is Nothing AndAlso mData_計画2 Is Nothing Then
            クライアントForm_対象選択.ShowDialog(呼び出しForm)
        Else
            クライアントForm_登録.ShowDialog(呼び出しForm)
        End If
    End Sub
    ''' <summary>
    ''' Fills six items, best to worst, then "未設定". The internal key is the mark string stored in
    ''' the record.
    ''' </summary>
    Public Shared Sub makeモニタリングCombo(ByRef combo As ComboBox)
        combo.Items.Clear()
        combo.Items.Add(New cComboData("＋＋＋＋＋：満足", "＋＋＋＋＋"))
        combo.Items.Add(New cComboData("＋＋＋＋・：やや満足", "＋＋＋＋・"))
        combo.Items.Add(New cComboData("＋＋＋・・：どちらでもない", "＋＋＋・・"))
        combo.Items.Add(New cComboData("＋＋・・・：やや不満", "＋＋・・・"))
        combo.Items.Add(New cComboData("＋・・・・：不満", "＋・・・・"))
        combo.Items.Add(New cComboData("未設定", "未設定"))

    End Sub

    ''' <summary>
    ''' Selects the item whose internal key equals the stored value; when nothing matches, the
    ''' selection is left unchanged.
    ''' </summary>
    Public Shared Sub setモニタリングComboData(ByRef combo As ComboBox, ByVal 満足度 As String)
        For Each item As cComboData In combo.Items
            If item.内部キー = 満足度 Then
                combo.SelectedItem = item
            End If
        Next

    End Sub

    ''' <summary>
    ''' Save being enabled doubles as the unsaved-changes flag that btn閉じる_Click checks.
    ''' </summary>
    Private Sub Event_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm_登録.btn保存.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the evaluation-only panels just while the evaluation button is checked, and swaps the
    ''' captions between implementation and evaluation wording.
    ''' </summary>
    Private Sub Event_記録区分(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm_登録
            .pnl評価専用.Enabled = .rb評価記録.Checked
            .pnl評価専用.Visible = .pnl評価専用.Enabled
            .pnl継続.Enabled = .pnl評価専用.Enabled
            .pnl継続.Visible = .pnl評価専用.Enabled

            .lbl評価日付タイトル.Text = IIf(.rb実施記録.Checked, "実施日付", "評価日付").ToString
            .lbl評価者名タイトル.Text = IIf(.rb実施記録.Checked, "実施者名", "評価者名").ToString
        End With
    End Sub

    ''' <summary>
    ''' Shows a message for the first missing field, checking date, then evaluator, then comment,
    ''' and returns True. When all are present it returns the Function default, False.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean
        With クライアントForm_登録
            If Not IsDate(.date評価日付._My日付) OrElse mAdo.isNullDate(.date評価日付._My日付) Then
                MsgBox(IIf(.rb実施記録.Checked, "実施日付", "評価日付").ToString & "を入力して下さい。")
                Return True
            ElseIf "" = .MyCombo職員情報1._Selected職員Key Then
                MsgBox(IIf(.rb実施記録.Checked, "実施者名", "評価者名").ToString & "を選択してください。")
                Return True
            ElseIf "" = .txt所見.Text Then
                MsgBox("所見を入力して下さい。")
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' Copies the form into mData and persists it. Plan, user and record-type links are set only
    ''' for new records; existing ones keep theirs, apart from the record type recomputed below.
    ''' </summary>
    Private Sub SaveData()
        Dim f登録画面 As d施設計画書_モニタリング_評価_登録 = クライアントForm_登録

        mData.設定画面ID = m設定画面ID
        mData.評価者 = f登録画面.MyCombo職員情報1._Selected職員Key
        mData.評価者名 = mCashManager.Get職員情報(f登録画面.MyCombo職員情報1._Selected職員Key).氏名
        mData.評価日付 = f登録画面.date評価日付._My日付

        If Is新規 Then
            If Not mData_計画1 Is Nothing Then mData.FK_計画_基準 = mData_計画1.FK_計画_基準
            If Not mData_計画2 Is Nothing Then mData.FK_計画書2 = mData_計画2.PK_計画書2
            If Not mData_計画2 Is Nothing Then mData.計画書2番号 = mData_計画2.計画書2番号

            mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            mData.利用者名 = mCashManager.Get利用者情報(Me.mData.FK_利用者).simei

            ' When the type selection is hidden, new entries are always saved as evaluation
            ' records.
            mData.記録区分 = IIf(is実施記録選択有 AndAlso f登録画面.rb実施記録.Checked, f登録画面.rb実施記録.Text, f登録画面.rb評価記録.Text).ToString

            ' Only evaluation records store the satisfaction, achievement and continue/end values;
            ' implementation records clear them to Nothing.
            If (is実施記録選択有 AndAlso f登録画面.rb評価記録.Checked) OrElse Not is実施記録選択有 Then
                mData.本人満足度 = CType(f登録画面.cmb本人満足度.SelectedItem, cComboData).内部キー
                mData.家族満足度 = CType(f登録画面.cmb家族満足度.SelectedItem, cComboData).内部キー
                mData.達成度 = CType(f登録画面.cmb達成度.SelectedItem, cComboData).内部キー
                mData.継続 = IIf(f登録画面.rb継続.Checked, f登録画面.rb継続.Text, f登録画面.rb終了.Text).ToString
            Else
                mData.本人満足度 = Nothing
                mData.家族満足度 = Nothing
                mData.達成度 = Nothing
                mData.継続 = Nothing
            End If

        Else
            ' For an existing record with the type selection hidden, the stored type is kept, and
            ' that type then decides the field handling below.
            If (is実施記録選択有 AndAlso f登録画面.rb実施記録.Checked) OrElse (is実施記録選択有 = False AndAlso mData.記録区分 = en.モニタリング記録区分.実施記録.ToString) Then
                mData.記録区分 = en.モニタリング記録区分.実施記録.ToString
            Else
                mData.記録区分 = en.モニタリング記録区分.評価記録.ToString
            End If
            If (is実施記録選択有 AndAlso f登録画面.rb評価記録.Checked) OrElse (is実施記録選択有 = False AndAlso mData.記録区分 = en.モニタリング記録区分.評価記録.ToString) Then
                mData.本人満足度 = CType(f登録画面.cmb本人満足度.SelectedItem, cComboData).内部キー
                mData.家族満足度 = CType(f登録画面.cmb家族満足度.SelectedItem, cComboData).内部キー
                mData.達成度 = CType(f登録画面.cmb達成度.SelectedItem, cComboData).内部キー
                mData.継続 = IIf(f登録画面.rb継続.Checked, f登録画面.rb継続.Text, f登録画面.rb終了.Text).ToString
            Else
                mData.本人満足度 = Nothing
                mData.家族満足度 = Nothing
                mData.達成度 = Nothing
                mData.継続 = Nothing
            End If
        End If

        ' Encoded here to mirror the DecodeChar applied when the comment is loaded.
        mData.所見 = fc.s文字関係.EncodeChar(f登録画面.txt所見.Text, True)

        mData.SaveData(Is新規, "", "")
    End Sub

    ''' <summary>
    ''' Validates first; the form closes with OK only after a save.
    ''' </summary>
    Private Sub btn保存_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Is必須項目未入力() Then
            Exit Sub
        End If

        SaveData()

        dResult = DialogResult.OK

        クライアントForm_登録.Close()
    End Sub

    ''' <summary>
    ''' If there are unsaved changes, Yes validates and saves, No discards and returns Cancel, and
    ''' Cancel leaves the form open.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f登録画面 As d施設計画書_モニタリング_評価_登録 = クライアントForm_登録

        If f登録画面.btn保存.Enabled = True Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() Then
                        Exit Sub
                    End If

                    SaveData()

                    dResult = DialogResult.OK

                    f登録画面.Close()
                Case MsgBoxResult.No
                    dResult = DialogResult.Cancel

                    f登録画面.Close()
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        Else
            dResult = DialogResult.Cancel

            f登録画面.Close()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation the record is deleted and OK is returned, the same as after a save.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        mData.DeleteData("", "")

        dResult = DialogResult.OK

        クライアントForm_登録.Close()
    End Sub

    ''' <summary>
    ''' Closes the picker without building the entry form, and leaves dResult unchanged.
    ''' </summary>
    Private Sub btnキャンセル_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm_対象選択.Close()
    End Sub
End Class
