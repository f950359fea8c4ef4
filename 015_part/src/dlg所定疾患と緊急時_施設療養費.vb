Imports System.Windows.Forms
Imports FCLib

''' <summary>
''' A modal dialog that edits one month's 所定疾患療養費 and 緊急時治療管理 charges plus a free-text 摘要 memo,
''' working on a data object the caller places in the public fields before showing it. Load binds
''' the form to that object through s_InitForm, builds the combos, copies the data to the screen and
''' only then attaches the change handlers, so the first display does not count as an edit. Any
''' later change enables OK, and OK_Button.Enabled doubles as the dirty flag for Cancel. OK reads
''' the screen back, rejects overlapping periods and memos over 20 combined lines, then returns OK.
''' Delete returns OK with one of three public flags for the caller to act on, and closing detaches
''' the handlers from the shared data object.
''' </summary>
Public Class dlg所定疾患と緊急時_施設療養費
    '-----------------------------------------------
    'フォームの項目にはそれぞれに下記のようなタグが付けれらている
    'Tag="所定疾患療養費_病名=MyHistoryCombo4;10"  ※但し「=MyHistoryCombo4」は省略可能
    '「=」以降はコントロール名なので省略できるが、あっても問題なし
    '「；10」で項目長を指定でき、この場合は、10以下の項目は文字幅を入力不能として制限される
    '指定内容は、フォーム表作成で使用するのでこのタグの名称及びルールは共通事項とする
    Public 対象年月 As Integer
    Public 公費リスト As List(Of c請求_公費情報)
    ''' <summary>
    ''' When False, or in the 介護医療院版 build, the 所定疾患療養費 tab (TabPage2) is removed and deletion
    ''' always reports both charges.
    ''' </summary>
    Public Is入所スケジュールあり As Boolean
    ''' <summary>
    ''' Read only in initControls, together with Is緊急時治療管理あり, to choose which tab opens first.
    ''' </summary>
    Public Is所定疾患療養費あり As Boolean
    Public Is緊急時治療管理あり As Boolean
    Public データ_所定疾患か緊急時_施設療養費 As cデータ_所定疾患と緊急時_施設療養費
    ''' <summary>
    ''' Its memo lines count toward the 20-line limit shared with this dialog's 摘要.
    ''' </summary>
    Public 特定治療_リスト As List(Of cデータ_特定治療)
    ''' <summary>
    ''' Copied onto the data object on each OK press, after the screen has been read.
    ''' </summary>
    Public 提供票データ_リスト As List(Of cV4_提供票_月間DB_データ)

    ''' <summary>
    ''' Output flags for the caller after a delete. btn削除 clears all three first, so a cancelled
    ''' earlier attempt leaves nothing set.
    ''' </summary>
    Public Is両方の施設療養費を削除 As Boolean
    Public Is所定疾患療養費を削除 As Boolean
    Public Is緊急時治療管理を削除 As Boolean

    Private Property IsUpdate As Boolean
    ''' <summary>
    ''' Set to 20 in initControls. The same value is hard-coded as the combined limit in
    ''' OK_Button_Click.
    ''' </summary>
    Private m摘要_最大行数 As Integer

    Private mKeyDownイベント発生時の範囲選択の文字列 As String
    ''' <summary>
    ''' Shared, so all open instances of this dialog use a single flag.
    ''' </summary>
    Private Shared mIs文字削除中 As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '日付などの変換不立届けをチェック
        Call データ_所定疾患か緊急時_施設療養費.s_Screen2Data(Of cデータ_所定疾患と緊急時_施設療養費)(データ_所定疾患か緊急時_施設療養費)
        データ_所定疾患か緊急時_施設療養費.提供票データ_リスト = 提供票データ_リスト

        ' IsDataOK is the result of the screen-to-data conversion, such as a date that could not
        ' be parsed. The dialog stays open so the user can correct it.
        If データ_所定疾患か緊急時_施設療養費.IsDataOK = False Then
            Exit Sub
        End If

        Const C_SAFET = "「所定疾患療養費」と「緊急時治療管理」の期間が重複しています。"
        ' The overlap check runs only when both charges have a start day. If either is 0, control
        ' reaches OK directly.
        If 0 < データ_所定疾患か緊急時_施設療養費.所定疾患療養費_算定開始日 AndAlso 0 < データ_所定疾患か緊急時_施設療養費.緊急時治療管理_算定開始日 Then
            '重複チェック
            Dim EndDay As Integer

            ' 算出用一時
            Dim monthLastDay As Integer
            ' The month's last day, in the same integer form as the start days, caps each period
            ' so it never runs past the target month.
            monthLastDay = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(対象年月))

            Dim 所定疾患療養費_算定開始日 = データ_所定疾患か緊急時_施設療養費.所定疾患療養費_算定開始日
            ' Inclusive end, so a start of 5 with 7 days ends at 5 + 7 - 1 = 11.
            EndDay = System.Math.Min(monthLastDay, 所定疾患療養費_算定開始日 + データ_所定疾患か緊急時_施設療養費.所定疾患療養費_算定日数 - 1)

            Dim 緊急時治療管理_算定開始日 = データ_所定疾患か緊急時_施設療養費.緊急時治療管理_算定開始日
            Dim EndDay2 = (System.Math.Min(monthLastDay, 緊急時治療管理_算定開始日 + データ_所定疾患か緊急時_施設療養費.緊急時治療管理_算定日数 - 1))

            ' The four tests cover the emergency start inside the 所定疾患 period, the emergency end
            ' inside it, and the reverse two cases. For example, 5..11 and 10..14 overlap on the
            ' first test, while 5..11 and 12..14 fail all four and jump to OK.
            If 所定疾患療養費_算定開始日 <= 緊急時治療管理_算定開始日 AndAlso 緊急時治療管理_算定開始日 <= EndDay Then
                GoTo EndCheck
            ElseIf 所定疾患療養費_算定開始日 <= EndDay2 AndAlso EndDay2 <= EndDay Then
                GoTo EndCheck
            ElseIf 緊急時治療管理_算定開始日 <= 所定疾患療養費_算定開始日 AndAlso 所定疾患療養費_算定開始日 <= EndDay2 Then
                GoTo EndCheck
            ElseIf 緊急時治療管理_算定開始日 <= EndDay AndAlso EndDay <= EndDay2 Then
                GoTo EndCheck
            Else
                GoTo OK
            End If

' Reached from any overlap branch. The message is shown and nothing is saved.
EndCheck:
            Call MsgBox(C_SAFET)
            Exit Sub
        End If

' Normalises the memo so it ends with CRLF, then strips the &l_ and &r_ markers by encoding and
' decoding around the Replace calls.
OK:
        '摘要_データ_文字列を [|r_xxxx] 形式→実文字列 整形
        Dim 摘要_データ_文字列 As String
        Dim l摘要_行数 As Integer

        摘要_データ_文字列 = fc.s文字関係.DecodeChar(データ_所定疾患か緊急時_施設療養費.摘要, True)
        If 2 <= Len(摘要_データ_文字列) Then
            ' Mid from Len-1 returns the last two characters. Memos of length 0 or 1 are left
            ' without a trailing CRLF.
            If "" & vbCrLf <> Mid(摘要_データ_文字列, Len(摘要_データ_文字列) - 1) Then
                摘要_データ_文字列 &= vbCrLf
            End If
        End If

        摘要_データ_文字列 = fc.s文字関係.EncodeChar(摘要_データ_文字列, True)
        摘要_データ_文字列 = Replace(摘要_データ_文字列, "&l_", "")
        摘要_データ_文字列 = Replace(摘要_データ_文字列, "&r_", "")
        摘要_データ_文字列 = fc.s文字関係.DecodeChar(摘要_データ_文字列, True)

        データ_所定疾患か緊急時_施設療養費.摘要 = 摘要_データ_文字列

        ' Counts the lines of this memo combined with all 特定治療 memos.
        l摘要_行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(New List(Of cデータ_所定疾患と緊急時_施設療養費) From {データ_所定疾患か緊急時_施設療養費}, 特定治療_リスト)

        If 20 < l摘要_行数 Then
            ' When the 特定治療 memos add no lines, the limit is this memo's own, and exceeding it
            ' always blocks saving.
            If 0 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(Nothing, 特定治療_リスト) Then
                Call MsgBox("摘要の行数は" & String.Format("２０行以内です。(全 {0} 行)  ", l摘要_行数))
                Exit Sub
            Else
                ' The own-line count is taken again by passing only this record and Nothing for
                ' 特定治療.
                Call MsgBox("摘要の行数は特定治療の摘要と合わせて" & vbCr & String.Format("２０行以内です。(現在の摘要 {0} 行を加え、全 {1} 行)  ", cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(New List(Of cデータ_所定疾患と緊急時_施設療養費) From {データ_所定疾患か緊急時_施設療養費}, Nothing), l摘要_行数))
                ' Holding Shift as the message closes lets the save go ahead despite the combined
                ' count exceeding 20.
                If My.Computer.Keyboard.ShiftKeyDown = False Then
                    Exit Sub
                End If
            End If
        End If


        データ_所定疾患か緊急時_施設療養費.摘要 = fc.s文字関係.EncodeChar(データ_所定疾患か緊急時_施設療養費.摘要, True)

        ' 単位数は計算保留
        データ_所定疾患か緊急時_施設療養費.回数 = Integer.MinValue
        データ_所定疾患か緊急時_施設療養費.単位数または点数 = Integer.MinValue

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' OK stays disabled until evValueChanged fires, so an untouched dialog cancels without
        ' asking.
        If OK_Button.Enabled = True Then
            If MsgBox("変更されています。それでもキャンセルしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If '                                     →No (cancel)
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        Is両方の施設療養費を削除 = False
        Is所定疾患療養費を削除 = False
        Is緊急時治療管理を削除 = False

        Const C_ERR1 As String = "緊急時施設療養費を削除しますか？"

        ' 所定疾患 days count only with a residency schedule, because without one its tab is removed
        ' in initControls.
        Dim is緊急時治療管理_算定日数あり = 0 < データ_所定疾患か緊急時_施設療養費.緊急時治療管理_算定日数
        Dim is所定疾患療養費_算定日数あり As Boolean = False
        If Is入所スケジュールあり Then
            If 0 < データ_所定疾患か緊急時_施設療養費.所定疾患療養費_算定日数 Then
                is所定疾患療養費_算定日数あり = True
            End If
        End If

        ' Only the 緊急時 tab exists here, so one confirmation sets the both-charges flag.
        If Is入所スケジュールあり = False OrElse fc.Is介護医療院版 Then
            If MsgBox(C_ERR1, vbQuestion Or vbYesNo Or vbCritical) = MsgBoxResult.No Then
                Exit Sub
            End If '                                     →No (cancel)
            Is両方の施設療養費を削除 = True
        ElseIf (is緊急時治療管理_算定日数あり) AndAlso Not is所定疾患療養費_算定日数あり Then
            '緊急時のみ存在
            If MsgBox(C_ERR1, vbQuestion Or vbYesNo Or vbCritical) = MsgBoxResult.No Then
                Exit Sub
            End If '                                     →No (cancel)
            Is両方の施設療養費を削除 = True
        ElseIf Not (is緊急時治療管理_算定日数あり) AndAlso (is所定疾患療養費_算定日数あり) Then
            ' 所定疾患のみ存在
            If MsgBox("所定疾患療養費を削除しますか？", vbQuestion Or vbYesNo Or vbCritical) = MsgBoxResult.No Then
                Exit Sub
            End If '                                     →No (cancel)
            ' Even when only 所定疾患療養費 has days, the both-charges flag is the one set.
            Is両方の施設療養費を削除 = True
        Else
            'どちらも存在
            Using dlg選択 As New dlg削除する療養費の選択()
            ' The Else branch is reached when both charges have days, and also when neither does.
            With dlg選択
                Dim result = .ShowDialog(Me)
                If Windows.Forms.DialogResult.Cancel = result Then
                    Exit Sub
                End If
                If .RadioButton3.Checked Then
                    Is両方の施設療養費を削除 = True
                ElseIf .RadioButton1.Checked Then
                    Is所定疾患療養費を削除 = True
                    ' Clears the 所定疾患 tab's controls so that, after the read-back below, the data
                    ' object holds only the 緊急時 side.
                    s_clearコントロール(Me.TabPage2)
                ElseIf .RadioButton2.Checked Then
                    Is緊急時治療管理を削除 = True
                    s_clearコントロール(Me.TabPage1)
                End If
                ' Reads the partly cleared screen back so the caller receives the surviving
                ' charge's data alongside the flag.
                Call データ_所定疾患か緊急時_施設療養費.s_Screen2Data(Of cデータ_所定疾患と緊急時_施設療養費)(データ_所定疾患か緊急時_施設療養費)
            End With
            End Using
        End If
        ' OK here means delete. The caller tells it apart from a save through the three flags.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn所定疾患療養費のクリア_Click(sender As Object, e As EventArgs)
        If MsgBox("所定疾患療養費をクリアしますか？", vbQuestion Or vbYesNo Or vbCritical) = MsgBoxResult.No Then
            Exit Sub
        Else
            ' TabPage2 holds the 所定疾患療養費 controls, the same page initControls removes.
            s_clearコントロール(Me.TabPage2)
        End If
    End Sub
    Private Sub btn緊急時治療管理のクリア_Click(sender As Object, e As EventArgs)
        If MsgBox("緊急時治療管理をクリアしますか？", vbQuestion Or vbYesNo Or vbCritical) = MsgBoxResult.No Then
            Exit Sub
        Else
            s_clearコントロール(Me.TabPage1)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the direct children of the container and does not recurse, so controls nested in
    ''' inner panels keep their values. Each recognised type gets its empty form: blank text, the
    ''' first combo item, or a Nothing date.
    ''' </summary>
    Private Sub s_clearコントロール(iコンテナ As Control)
        Dim myControl As Control
        For Each myControl In iコンテナ.Controls
            If TypeOf myControl Is MyNumeric Then
                CType(myControl, MyNumeric).Text = ""
            ElseIf TypeOf myControl Is ComboBox Then
                CType(myControl, ComboBox).SelectedIndex = 0
            ElseIf TypeOf myControl Is MyHistoryCombo Then
                CType(myControl, MyHistoryCombo)._Myデータ取得または設定 = ""
            ElseIf TypeOf myControl Is MyDate Then
                CType(myControl, MyDate)._My日付 = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every close path, including OK, Cancel, delete and the window's close box, so the
    ''' data object stops raising into a closed form.
    ''' </summary>
    Private Sub dlg所定疾患と緊急時_施設療養費_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        データ_所定疾患か緊急時_施設療養費.s_CloseForm()
        addOrRemoveHandler_Sub(True)
    End Sub

    ''' <summary>
    ''' True detaches and False attaches the value-changed handler and the full-width conversion on
    ''' leaving each history combo and the memo box.
    ''' </summary>
    Private Sub addOrRemoveHandler_Sub(isRemove As Boolean)
        If isRemove Then
            RemoveHandler データ_所定疾患か緊急時_施設療養費.Ev_ValueChanged, AddressOf evValueChanged

            RemoveHandler MyHistoryCombo1.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo2.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo3.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo4.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo5.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo6.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler TextBox1.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき

            RemoveHandler MyHistoryCombo8.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            RemoveHandler MyHistoryCombo7.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき

        Else
            AddHandler データ_所定疾患か緊急時_施設療養費.Ev_ValueChanged, AddressOf evValueChanged

            AddHandler MyHistoryCombo1.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo2.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo3.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo4.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo5.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo6.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler TextBox1.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき

            AddHandler MyHistoryCombo8.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
            AddHandler MyHistoryCombo7.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
        End If
    End Sub

    Private Sub dlg所定疾患と緊急時_施設療養費_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = ""

        ' Registers the form, table name and month with the data object, and evIsDataOK as its
        ' validation callback.
        Call データ_所定疾患か緊急時_施設療養費.s_InitForm(Me, cデータ_所定疾患と緊急時_施設療養費._TBL名, データ_所定疾患か緊急時_施設療養費.対象年月, AddressOf evIsDataOK)
        initControls()
        show初期表示_所定疾患か緊急時_施設療養費()
        ' Attached last, so the s_Data2Screen call just before it does not enable OK.
        addOrRemoveHandler_Sub(False)
    End Sub

    Private Sub initControls()
        ' MyDate1 starts on the first day of the target month.
        MyDate1._My日付 = fc.d日付関係.西暦YM_Int2Date月初(対象年月)

        If Is入所スケジュールあり = False OrElse fc.Is介護医療院版 Then
            Me.TabControl1.Controls.Remove(Me.TabPage2)
            Me.Text = "緊急時治療管理"
            Me.Label24.Visible = False
        Else
            If Is所定疾患療養費あり = False AndAlso Is緊急時治療管理あり = True Then
                Me.TabControl1.SelectedIndex = 1 '緊急時治療管理を表示
            End If
        End If
        データ_所定疾患か緊急時_施設療養費.s_Set画面編集中_データ(データ_所定疾患か緊急時_施設療養費)
        initCombo()

        m摘要_最大行数 = 20
        ' 64 characters per line plus 2 for each CRLF over 20 lines gives 64*20 + 20*2 = 1320.
        Me.TextBox1.MaxLength = 64 * m摘要_最大行数 + m摘要_最大行数 * 2

        Call c画面_基本.s_Init複数行テキストボックス_データ初期設定(Me.TextBox1, m摘要_最大行数, Me.TextBox1.Text)
        AddHandler Me.TextBox1.TextChanged, AddressOf evTextBox_値変更
        AddHandler Me.TextBox1.KeyDown, AddressOf evTextBox_KeyDown_最大行数

        ' Re-enabled only by evValueChanged.
        Me.OK_Button.Enabled = False

        Dim l摘要_行数 As Integer
        l摘要_行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(Nothing, 特定治療_リスト)
        ' The XX placeholder in the label becomes the number of lines already used by 特定治療 memos.
        Me.lbl摘要情報.Text = Replace(Me.lbl摘要情報.Text, "XX", l摘要_行数)

        ' Calendar defaults for MyDate1, MyDate2 and MyDate6 apply only when a residency schedule
        ' exists. MyDate3 to MyDate5 always get them.
        If Is入所スケジュールあり Then
            AddHandler MyDate1._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
            AddHandler MyDate2._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
            AddHandler MyDate6._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
        End If
        AddHandler MyDate3._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
        AddHandler MyDate4._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
        AddHandler MyDate5._MyCalendarButtonClick, AddressOf ev日付_カレンダーボタンクリック
    End Sub

    Private Sub ev日付_カレンダーボタンクリック(入力日付 As Date, ByRef 初期表示日付 As Date, ByRef is始めから日付を選択する As Boolean)
        s_setデフォルト年月(入力日付, 初期表示日付, is始めから日付を選択する)
    End Sub
    Private Sub s_setデフォルト年月(入力日付 As Date, ByRef 初期表示日付 As Date, ByRef is始めから日付を選択する As Boolean)
        ' Only an empty date is redirected to open on the first of the target month. A filled date
        ' keeps the calendar's own behaviour.
        If mAdo.isNullDate(入力日付) Then
            初期表示日付 = fc.d日付関係.西暦YM_Int2Date月初(対象年月)
            is始めから日付を選択する = False
        End If
    End Sub


    Private Sub evTextBox_値変更(sender As Object, e As EventArgs)
        ' Passes the shared deletion flag, the selection captured at KeyDown and the 20-line limit
        ' to the common line-limiting routine.
        c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列, m摘要_最大行数)
    End Sub

    Private Sub evTextBox_KeyDown_最大行数(sender As Object, e As KeyEventArgs)
        c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, m摘要_最大行数)
    End Sub

    ''' <summary>
    ''' Four start-day combos are filled alike, and the two day-count combos get 3 and 7 as their
    ''' second argument.
    ''' </summary>
    Private Sub initCombo()
        データ_所定疾患か緊急時_施設療養費.s_Make算定開始日コンボ(Me.ComboBox2)
        データ_所定疾患か緊急時_施設療養費.s_Make算定開始日コンボ(Me.ComboBox3)
        データ_所定疾患か緊急時_施設療養費.s_Make算定開始日コンボ(Me.ComboBox6)
        データ_所定疾患か緊急時_施設療養費.s_Make算定開始日コンボ(Me.ComboBox5)

        データ_所定疾患か緊急時_施設療養費.s_Make算定日数コンボ(Me.ComboBox4, 3)
        データ_所定疾患か緊急時_施設療養費.s_Make算定日数コンボ(Me.ComboBox1, 7)
    End Sub


    ''' <summary>
    ''' Only TextBox1 and the MyHistoryCombo controls are attached, so any other sender is treated
    ''' as a MyHistoryCombo.
    ''' </summary>
    Private Sub evHistoryComboOrTextBox_フォーカスを失うとき(sender As Object, e As EventArgs)
        If TypeOf sender Is TextBox Then
            Dim 選択中のTextBox = CType(sender, TextBox)
            選択中のTextBox.Text = cデータ_共通_特別療養費と特定治療.f_ConvertAll全角文字(選択中のTextBox.Text)
        Else
            Dim 選択中のHistoryCombo = CType(sender, MyHistoryCombo)
            選択中のHistoryCombo._Myデータ取得または設定 = cデータ_共通_特別療養費と特定治療.f_ConvertAll全角文字(選択中のHistoryCombo._Myデータ取得または設定)
        End If
    End Sub

    Private Sub evIsDataOK(sender As Object, e As EventArgs)
        Dim local_e As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)
        ' Accepts every value unconditionally. Any rejection comes from the data object's own
        ' conversion checks.
        local_e.IsDataOK = True
    End Sub

    Private Sub evValueChanged(sender As Object, e As EventArgs)
        Dim local_e As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        ' Asserts that the event came from the instance this dialog edits.
        If データ_所定疾患か緊急時_施設療養費.Equals(local_e.共通のデータ_インスタンス) Then
            'NOP
        Else
            fc._Assert(False, "所定疾患と緊急時_施設療養費 のインスタンスが同一でない！？ - evValueChanged()")
        End If

        If TypeOf (sender) Is ComboBox Then
            ' Focus moves to the dummy box only for a plain combo, not for the combo inside a
            ' MyHistoryCombo, so typing in a history combo is not interrupted.
            If TypeOf (CType(sender, Control).Parent) Is MyHistoryCombo Then

            Else
                txtダミーフォーカス用.Focus()
            End If
        End If
        Me.IsUpdate = True
        Me.OK_Button.Enabled = True
    End Sub

    Private Sub show初期表示_所定疾患か緊急時_施設療養費()
        Call データ_所定疾患か緊急時_施設療養費.s_Data2Screen(Of cデータ_所定疾患と緊急時_施設療養費)(データ_所定疾患か緊急時_施設療養費)
        ' Reset after the initial copy so loading does not count as an edit.
        Me.IsUpdate = False
    End Sub

End Class
