''' <summary>
''' A modal dialog for editing one user's specific-treatment (特定治療) records for one billing month.
''' On load it either reads the records from the table keyed by FK_利用者 and 対象年月, or sorts the list
''' the caller passed in. It then gives the form, the list control and evIsDataOK to mデータ_特定治療,
''' which raises events back here to build list rows, fetch a row by index, handle new, confirm,
''' delete and clear clicks, and react to value changes and to data being shown. evIsDataOK checks
''' an edited record against the per-day service-code table and against a 20-line remark limit
''' shared with the facility-care list. Confirm and delete rebuild the totals and mark the data
''' changed; 特定治療_リスト carries the result back to the caller.
''' </summary>
Public Class dlg特定治療

    '特定治療リストの一行の幅は、リストボックスの幅に合わせる。

    Private mデータ_特定治療 As New cデータ_特定治療

    Public FK_利用者 As String                                                          '入力 利用者ID
    Public 対象年月 As Integer                                                          '入力 対象となる請求年月
    Public 公費リスト As List(Of c請求_公費情報)                                         '入力 利用者が持つ公費の一覧(電算上限付き)
    Public 提供票データ_リスト As List(Of cV4_提供票_月間DB_データ)           '入力 該当月の日付ごとのサービスの種類(単位数足し前のデータ) 他科受診時費用への対応
    Public 所定疾患と緊急時_施設療養費_リスト As List(Of cデータ_所定疾患と緊急時_施設療養費)     '入力 摘要の合計行数を知るために必要
    ''' <summary>
    ''' If this is Nothing when the form loads, it is filled from the database. Otherwise the
    ''' caller's list is sorted and the sorted list replaces it.
    ''' </summary>
    Public 特定治療_リスト As List(Of cデータ_特定治療)                                 '出力 給管費の特定治療データ(単位数足し前のデータ)
    ''' <summary>
    ''' Indexed by day of month, so it must hold an entry at every 算定日 that is used. Besides "0", an
    ''' empty string also counts as no schedule, and "-1" marks an away or other-department day that
    ''' evIsDataOK treats specially.
    ''' </summary>
    Public サービス種類別_入所日リスト() As String                                     '入力 日にちをIndexに各日にちのサービス種類を表すコード表。利用日でない場合、"0"

    ''' <summary>
    ''' Set only by confirm and delete. It decides whether Cancel asks before discarding changes and
    ''' what the OK button is restored to.
    ''' </summary>
    Private mデータ更新あり As Boolean
    ''' <summary>
    ''' Set to 20 in s_initControls and used by the remark textbox limits. The combined remark check
    ''' in evIsDataOK uses its own literal 20.
    ''' </summary>
    Private m摘要_最大行数 As Integer

    '摘要行数制限用***
    Private mKeyDownイベント発生時の範囲選択の文字列 As String
    ''' <summary>
    ''' Shared, so all open instances of this dialog use one flag. It is handed to the TextChanged
    ''' line-limit helper together with the selected-text field.
    ''' </summary>
    Private Shared mIs文字削除中 As Boolean
    '***摘要行数制限用

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' No prompt here; the caller reads the edited 特定治療_リスト.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The prompt appears only after a confirm or delete has set the change flag. With no
        ' changes, Cancel closes at once.
        If mデータ更新あり = True Then
            If MsgBox("変更されています。それでもキャンセルしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Critical) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on every close path, so the handlers attached in Load are always detached and
    ''' s_CloseForm is always called.
    ''' </summary>
    Private Sub dlg特定治療の設定_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        mデータ_特定治療.s_CloseForm()
        addOrRemoveHandler_Sub(isRemove:=True)
    End Sub
    ''' <summary>
    ''' The add and remove branches must list the same event/handler pairs. A pair added but not
    ''' removed stays attached to mデータ_特定治療 after the form closes.
    ''' </summary>
    Private Sub addOrRemoveHandler_Sub(ByVal isRemove As Boolean)
        If isRemove Then
            RemoveHandler mデータ_特定治療.evRequest特定治療_一行データ, AddressOf evRequest特定治療データ_一行編集
            RemoveHandler mデータ_特定治療.evGet特定治療データBy行Index, AddressOf evGet特定治療データBy行Index
            RemoveHandler mデータ_特定治療.Ev_Click新規ボタン, AddressOf evClick新規ボタン
            RemoveHandler mデータ_特定治療.Ev_Click確定ボタン, AddressOf evClick確定ボタン
            RemoveHandler mデータ_特定治療.Ev_Click削除ボタン, AddressOf evClick削除ボタン
            RemoveHandler mデータ_特定治療.Ev_Clickクリアボタン, AddressOf evClickクリアボタン
            RemoveHandler mデータ_特定治療.Ev_ValueChanged, AddressOf evValueChanged
            RemoveHandler mデータ_特定治療.Ev_Data2Screenの直後, AddressOf evData2Screenの直後
        Else
            AddHandler mデータ_特定治療.evRequest特定治療_一行データ, AddressOf evRequest特定治療データ_一行編集
            AddHandler mデータ_特定治療.evGet特定治療データBy行Index, AddressOf evGet特定治療データBy行Index
            AddHandler mデータ_特定治療.Ev_Click新規ボタン, AddressOf evClick新規ボタン
            AddHandler mデータ_特定治療.Ev_Click確定ボタン, AddressOf evClick確定ボタン
            AddHandler mデータ_特定治療.Ev_Click削除ボタン, AddressOf evClick削除ボタン
            AddHandler mデータ_特定治療.Ev_Clickクリアボタン, AddressOf evClickクリアボタン
            AddHandler mデータ_特定治療.Ev_ValueChanged, AddressOf evValueChanged
            AddHandler mデータ_特定治療.Ev_Data2Screenの直後, AddressOf evData2Screenの直後
        End If
    End Sub
    Private Sub dlg特定治療の設定_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ""
        ' Handlers are attached before s_InitForm and the list setup, so any event those calls
        ' raise already reaches this form.
        addOrRemoveHandler_Sub(isRemove:=False)

        If 特定治療_リスト Is Nothing Then
            create利用者データ(FK_利用者, 対象年月)
        Else
            '並べ替え
            特定治療_リスト = mデータ_特定治療.f_Sortリスト(特定治療_リスト)
        End If

        ' Puts an XX placeholder in the label, which s_initControls replaces with a line count. In
        ' other builds the label keeps its designer text, and the Replace changes it only if that
        ' text also contains XX.
        If FCLib.fc.Is介護医療院版 Then
            lbl摘要情報.Text = "(緊急時治療管理でXX行)"
        End If
        mデータ_特定治療.s_InitForm(Me, cデータ_特定治療._TBL名, 対象年月, AddressOf evIsDataOK)
        s_initControls()
        mデータ_特定治療.s_Init一覧リスト_コントロール(Of cデータ_特定治療)(lst特定治療情報, 特定治療_リスト)
        show合計単位数など()
        btn新規.Enabled = True
        ' OK stays disabled until a new, confirm or delete action enables it.
        OK_Button.Enabled = False
    End Sub
    Private Sub s_initControls()
        '特定治療項目CBOの設定読込み
        Dim wList_cd_combo As List(Of FCLib.cComboData) = cデータ_特定治療.f_Make特定治療コンボ_リスト()
        With cmb特定治療.Items
            For Each wdata As FCLib.cComboData In wList_cd_combo
                .Add(wdata)
            Next
        End With

        ' The date picker defaults to the first day of the month given by 対象年月.
        date算定日._Myデフォルト年月 = FCLib.fc.d日付関係.西暦YM_Int2Date月初(対象年月)
        num算定回数.TextBox1.MaxLength = 5
        lst特定治療情報.Refresh()

        '摘要初期化****************************************************
        AddHandler TextBox1.LostFocus, AddressOf evTextBox_フォーカスを失うとき
        m摘要_最大行数 = 20
        ' Allows 20 lines of 64 characters plus 2 characters per line for line breaks: 64×20 +
        ' 20×2 = 1320.
        TextBox1.MaxLength = 64 * m摘要_最大行数 + (m摘要_最大行数 * 2)
        c画面_基本.s_Init複数行テキストボックス_データ初期設定(TextBox1, m摘要_最大行数, TextBox1.Text)
        AddHandler TextBox1.TextChanged, AddressOf evTextBox_値変更
        AddHandler TextBox1.KeyDown, AddressOf evTextBox_KeyDown_最大行数

        '摘要情報表示***************************************/
        Dim w摘要行数 As Integer
        '施設療養費と緊急時治療管理に関する行数も加味する必要がある。
        w摘要行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
            所定疾患と緊急時_施設療養費_リスト, Nothing)
        ' Only the facility-care list is counted here, so the label shows the remark lines already
        ' used before any specific-treatment remark is added.
        lbl摘要情報.Text = Replace(lbl摘要情報.Text, "XX", CStr(w摘要行数))
        '***摘要情報表示/
    End Sub

    Private Sub evTextBox_値変更(
                sender As Object, e As System.EventArgs)
        ' This handler and the KeyDown handler together keep the remark textbox within m摘要_最大行数
        ' lines.
        c画面_基本.f_TextChanged_テキストボックス_行数制限(
            sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列,
            m摘要_最大行数)
    End Sub
    Private Sub evTextBox_KeyDown_最大行数(
            sender As Object, e As System.Windows.Forms.KeyEventArgs)
        c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, m摘要_最大行数)
    End Sub
    ''' <summary>
    ''' Searches the table with column/value pairs, passing the month as a string, then sorts the
    ''' result the same way the Load path sorts a passed-in list.
    ''' </summary>
    Private Sub create利用者データ(ByVal iFK_利用者 As String, ByVal i対象年月 As Integer)
        '利用者IDと対象年月をキーとして、利用者データを検索する。

        Me.特定治療_リスト = mデータ_特定治療.f_Loadリスト(Of cデータ_特定治療)(cデータ_特定治療._TBL名,
                                                        New String() {"FK_利用者", iFK_利用者, "対象年月", CStr(i対象年月)}, Nothing)

        '並べ替え
        特定治療_リスト = mデータ_特定治療.f_Sortリスト(特定治療_リスト)

    End Sub

    ''' <summary>
    ''' Recalculates the billing with f_Calc請求計算, passing -1. Points are summed from the detail rows
    ''' only. Public-expense points and the user's charge come from the total record returned for
    ''' service type "-1".
    ''' </summary>
    Private Sub show合計単位数など()
        '保険者種類と変わるため、計算しなおし

        Dim w As cデータ_共通_特別療養費と特定治療
        Dim wList As List(Of cデータ_共通_特別療養費と特定治療)
        Dim w単位数または点数 As Integer
        Dim wdata As cデータ_特定治療 = New cデータ_特定治療
        wList = cデータ_共通_特別療養費と特定治療.f_Calc請求計算(Of cデータ_特定治療, cV4_提供票_月間DB_データ)(
            対象年月, 提供票データ_リスト, 公費リスト, 特定治療_リスト, -1)

        ' If the calculation returns no rows, or the total is not a cデータ_特定治療, wdata stays a new
        ' empty record and the labels show its values.
        If (0 < wList.Count) Then
            wdata = TryCast(cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計("-1", wList), cデータ_特定治療)
            If wdata Is Nothing Then
                wdata = New cデータ_特定治療
            End If
        End If

        w単位数または点数 = 0

        ' Total rows are skipped so that no amount is counted twice. For example, detail rows of
        ' 300 and 150 plus a total row of 450 give 450.
        For Each w In wList
            If w._pIs合計行 Then
                '合計行なので取り込まない。
            Else
                w単位数または点数 += w._p明細_点数X回数
            End If
        Next

        ' Each Left offset aligns the text with its column header label.
        lbl合計_単位数回数.Left = Label67.Left + 2 - 17  '右寄せなので17は見た目を調整するため
        ' For example, 1234 is formatted as "1,234", fitted to 6 half-width characters, and
        ' followed by " 点".
        lbl合計_単位数回数.Text = FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Format(w単位数または点数, "#,##0"), 6,
            False) + Space(1) + "点"

        lbl合計_単位数回数_公費分.Left = Label1.Left + 2
        lbl合計_単位数回数_公費分.Text = FCLib.fc.s文字関係.To文字列_半角文字数桁固定(
                                            Format(wdata._p合計_公費1_単位数X回数 + wdata._p合計_公費2_単位数X回数, "#,##0"), 7,
                                            False) + Space(1) + "点"

        lbl利用者負担額.Text = Format(wdata._p合計_利用者負担額, "#,##0") + "円"

        Label6.Text = mデータ_特定治療.f_Make表示用_公費情報(公費リスト)

        Dim w摘要行数 As Integer
        Dim wStr As String
        w摘要行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                        Nothing, Me.特定治療_リスト)
        wStr = FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Format(w摘要行数, "#0"), 2, False) + Space(1) + "行"
        lbl合計_摘要行数.Text = wStr

        ' Counts the rows held by the list control, not the elements of 特定治療_リスト.
        lbl合計件数.Text = "全" & Space(1) & CStr(lst特定治療情報.List.Count) & Space(1) & "件"

    End Sub

    ''' <summary>
    ''' Called through mデータ_特定治療's event for each row it displays. The built row is returned through
    ''' the ByRef argument.
    ''' </summary>
    Private Sub evRequest特定治療データ_一行編集(ByRef cd As FCLib.cComboData,
                            ByVal data As cデータ_特定治療)

        cd = f_makeリストの一行(data)

    End Sub

    ''' <summary>
    ''' Builds one display row keyed by 更新キー. Its columns, placed at the header labels' Left
    ''' positions, are day, treatment name, points × times, public-expense points and the record's
    ''' remark line count.
    ''' </summary>
    Private Function f_makeリストの一行(ByVal wデータ As cデータ_特定治療) As FCLib.cComboData
        Dim cd As FCLib.cComboData
        Dim wx As Integer
        Dim w算定日 As Integer
        Dim wColor As System.Drawing.Color
        Dim w摘要行数 As Integer

        With wデータ
            ' A null 算定日 becomes 0, so the day table is read at index 0.
            w算定日 = FCLib.mAdo.Null2Int(.算定日)
            cd = New FCLib.cComboData("", .更新キー)
            wColor = Color.Black

            wx = Label11.Left
            cd._MyAddItem(Format(w算定日, "00") + "日", False, wColor, wx)

            wx = Label61.Left
            cd._MyAddItem(cデータ_特定治療.Find特定治療(.特定治療_番号), False, wColor, wx)

            wx = Label67.Left - 16   '見た目を調整
            cd._MyAddItem(FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Format(._p明細_点数X回数, "##,##0"), 6, False),
                        False, wColor, wx)

            wx = Label1.Left
            ' The public-expense column shows 0 when the day has no schedule ("0" or "") or has a
            ' 30日超 service code. Otherwise it shows 明細_公費1_点数X回数; for example, a day coded "0"
            ' shows 0 whatever the record holds.
            cd._MyAddItem(FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Format(
                CInt(IIf("0" = サービス種類別_入所日リスト(w算定日) OrElse
                   "" = サービス種類別_入所日リスト(w算定日) OrElse
                   特別療養費と特定治療.Is療養費_30日超サービス種類コード(
                                サービス種類別_入所日リスト(w算定日)), 0, ._p明細_公費1_点数X回数)),
                        "##,##0"), 7, False),
                        False, wColor, wx)


            '摘要行数
            w摘要行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                Nothing,
                New List(Of cデータ_特定治療)({wデータ})
                )
            ' The line count covers this record alone, without the facility-care remarks.
            wx = lbl摘要行数.Left
            cd._MyAddItem(FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Format(w摘要行数, "#0"), 5, False),
                        False, wColor, wx)

            Return cd
        End With
    End Function

    ''' <summary>
    ''' Returns the list element itself, so edits change it in place. It is marked as being edited
    ''' and its values are saved, so evIsDataOK can restore fields from the _pバックアップ_ properties.
    ''' </summary>
    Private Sub evGet特定治療データBy行Index(Index As Integer, ByRef o特定治療データ As cデータ_特定治療)
        o特定治療データ = 特定治療_リスト(Index)
        mデータ_特定治療.s_Set画面編集中_データ(o特定治療データ)
        o特定治療データ.s_バックアップ_データ()
    End Sub

    ''' <summary>
    ''' Runs the checks in order: treatment selected, day set, day scheduled, away or
    ''' other-department day, 30-day notice, points, remark, combined remark lines. On a failure it
    ''' restores only the failing field from its backup and sets IsDataOK to False.
    ''' </summary>
    Private Sub evIsDataOK(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
      CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        If 0 = TryCast(w.共通のデータ_インスタンス, cデータ_特定治療).特定治療_番号 Then
            '項目名を選択してください。
            MsgBox("特定治療項目を選択してください。")
            With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                .特定治療_番号 = ._pバックアップ_特定治療_番号
            End With
            w.IsDataOK = False
        Else
            Dim i As Integer
            ' A null day becomes 0, which the next check rejects.
            i = FCLib.mAdo.Null2Int(w.共通のデータ_インスタンス.算定日)

            If 0 = i Then
                '算定日を選択してください
                MsgBox("算定日を選択してください。")
                With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                    .算定日 = ._pバックアップ_算定日
                End With

                w.IsDataOK = False

            ElseIf "0" = サービス種類別_入所日リスト(i) OrElse
                   "" = サービス種類別_入所日リスト(i) Then
                'スケジュールがないので、登録できません。
                MsgBox("指定の算定日には、スケジュールがありません。")
                With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                    .算定日 = ._pバックアップ_算定日
                End With
                w.IsDataOK = False

            Else
                ' A "-1" day is away or other-department. Answering Yes keeps IsDataOK unchanged
                ' and continues with the later checks.
                If "-1" = サービス種類別_入所日リスト(i) Then
                    '無効データ属性の場合、登録せずキャンセルする。
                    'なしではない。外泊中の印は"-1"であり、
                    '他科受診中の場合それに加えて、lstのPrefix1に"@"が戻ってきている。クリア時に0に戻す必要があるのはその場合のみ。
                    Dim w外泊か他科受診か As Boolean
                    w外泊か他科受診か = False

                    ' Only the 介護医療院 build looks at the provision data, and only to choose which
                    ' reason the message shows.
                    If FCLib.fc.Is介護医療院版 Then
                        Dim prov As cV4_提供票_月間DB_データ
                        For Each prov In 提供票データ_リスト
                            If prov.Is他科受診時費用_対象日に算定(FCLib.en.プランまたは実績.実績, i) Then
                                w外泊か他科受診か = True
                                Exit For
                            End If
                        Next
                    End If

                    Dim s理由 As String
                    s理由 = ""
                    If w外泊か他科受診か Then
                        s理由 = "日は「他科受診」を行っているため算定しません。"
                    Else
                        s理由 = "日は「外泊中」なので算定しません。"
                    End If

                    If MsgBoxResult.No = MsgBox("" & CStr(i) & s理由 & vbCr & vbCr &
                                                "登録のみ行いますか？", MsgBoxStyle.YesNo) Then
                        With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                            .算定日 = ._pバックアップ_算定日
                        End With
                        w.IsDataOK = False
                        Exit Sub
                    End If
                ElseIf 特別療養費と特定治療.Is療養費_30日超サービス種類コード(サービス種類別_入所日リスト(i)) Then
                    ' This is a notice only; validation carries on.
                    MsgBox("" & CStr(i) & "日は「30日超スケジュール」なので全額自費となります。")
                End If

                ' A point value of zero is rejected and the previous points are restored.
                If 0 = w.共通のデータ_インスタンス.単位数または点数 Then

                    MsgBox("点数を入力してください。")
                    With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                        .単位数または点数 = ._pバックアップ_単位数または点数
                    End With

                    w.IsDataOK = False
                Else
                    If "" = w.共通のデータ_インスタンス.摘要 Then

                        MsgBox("摘要を入力してください。")
                        ' Holding Shift while confirming lets an empty remark through. Without
                        ' Shift the old remark is restored and the record is rejected.
                        If My.Computer.Keyboard.ShiftKeyDown Then

                        Else
                            With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                                .摘要 = ._pバックアップ_摘要
                            End With

                            w.IsDataOK = False
                            Exit Sub
                        End If
                    End If

                    '****摘要の行数をチェックする。摘要はこの時点で変わってないのはチェック済みのはず
                    Dim w全テーブルのリストを作る As List(Of cデータ_特定治療)
                    Dim wData As cデータ_特定治療
                    Dim w入力中のデータは含まれている As Boolean
                    ' Builds the full set to count: each stored record, with the edited instance
                    ' replacing its match by Equals, and the edited instance appended if it is
                    ' new.
                    w全テーブルのリストを作る = New List(Of cデータ_特定治療)
                    w入力中のデータは含まれている = False
                    For Each wData In 特定治療_リスト
                        If w.共通のデータ_インスタンス.Equals(wData) Then
                            '持っているリストと同じものだったら、入力中のデータに入れ替える
                            w全テーブルのリストを作る.Add(CType(w.共通のデータ_インスタンス,
                                                         cデータ_特定治療))
                            Dim w背景摘要 As String
                            w背景摘要 = FCLib.fc.s文字関係.EncodeChar(w.共通のデータ_インスタンス.摘要, True)
                            w背景摘要 = Replace(w背景摘要, "&l_", "")
                            w背景摘要 = Replace(w背景摘要, "&r_", "")
                            w背景摘要 = FCLib.fc.s文字関係.DecodeChar(w背景摘要, True)
                            w.共通のデータ_インスタンス.摘要 = w背景摘要

                            w入力中のデータは含まれている = True
                        Else
                            w全テーブルのリストを作る.Add(wData)
                        End If

                    Next
                    If w入力中のデータは含まれている Then
                    Else
                        'あたらしい行だった場合、、追加する
                        w全テーブルのリストを作る.Add(CType(w.共通のデータ_インスタンス, cデータ_特定治療))
                    End If


                    ' The &l_ and &r_ markers are removed from every remark, through encode,
                    ' replace and decode, before the lines are counted.
                    For Each wData In w全テーブルのリストを作る


                        'NULL文字を避ける
                        Dim s背景摘要 As String
                        s背景摘要 = wData.摘要
                        s背景摘要 = FCLib.fc.s文字関係.EncodeChar(s背景摘要, True)
                        s背景摘要 = Replace(s背景摘要, "&l_", "")
                        s背景摘要 = Replace(s背景摘要, "&r_", "")
                        s背景摘要 = FCLib.fc.s文字関係.DecodeChar(s背景摘要, True)
                        wData.摘要 = s背景摘要

                    Next

                    Dim w摘要行数 As Integer
                    '施設療養費と緊急時治療管理に関する行数も加味する必要がある。
                    w摘要行数 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                        所定疾患と緊急時_施設療養費_リスト,
                        w全テーブルのリストを作る
                        )
                    ' The limit covers facility-care and treatment remarks together. For example,
                    ' 5 facility lines plus 16 treatment lines make 21, which is over 20.
                    If 20 < w摘要行数 Then
                        ' When the facility list adds no lines, the message shows only the total.
                        ' Otherwise it shows the edited record's lines, the treatment lines and
                        ' the combined total.
                        If 0 = cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                            所定疾患と緊急時_施設療養費_リスト, Nothing) Then
                            MsgBox("摘要の行数は" & String.Format("２０行以内です。(全 {0} 行) ", w摘要行数),
                                        MsgBoxStyle.Exclamation)
                        Else
                            Dim w文字列1 As String
                            Dim w文字列2 As String
                            w文字列1 = "摘要の行数は所定疾患・緊急時治療管理の摘要と合わせて" & vbCr
                            w文字列2 = "２０行以内です。" & "(現在の摘要 {0} 行(特定治療内では {1} 行)を加え、全 {2} 行) "
                            MsgBox(w文字列1 + String.Format(w文字列2,
                                        cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                                                                Nothing,
                                                                New List(Of cデータ_特定治療)(
                                                                    {CType(w.共通のデータ_インスタンス, cデータ_特定治療)})),
                                        cデータ_共通_特別療養費と特定治療.f_Count合成後の行数_摘要行(
                                                                Nothing,
                                                                w全テーブルのリストを作る
                                                                ),
                                        w摘要行数
                                                ),
                                    MsgBoxStyle.Exclamation)
                        End If
                        ' Remarks are encoded again on both paths, so every record leaves this
                        ' check in encoded form.
                        For Each wData In w全テーブルのリストを作る
                            wData.摘要 = FCLib.fc.s文字関係.EncodeChar(wData.摘要, True)
                        Next
                        ' Shift also lets a remark over the line limit through; otherwise the old
                        ' remark is restored and the record is rejected.
                        If My.Computer.Keyboard.ShiftKeyDown Then

                        Else
                            With CType(w.共通のデータ_インスタンス, cデータ_特定治療)
                                .摘要 = ._pバックアップ_摘要
                            End With
                            w.IsDataOK = False
                            Exit Sub
                        End If
                    Else
                        ' Within the limit, the remarks are encoded again here.
                        For Each wData In w全テーブルのリストを作る
                            wData.摘要 = FCLib.fc.s文字関係.EncodeChar(wData.摘要, True)
                        Next
                    End If

                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' The clear event needs no work on this form.
    ''' </summary>
    Private Sub evClickクリアボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' A new record gets a fresh GUID as its update key, plus this dialog's user and month. OK is
    ''' enabled right away, before the record is confirmed.
    ''' </summary>
    Private Sub evClick新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
            CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        w.共通のデータ_インスタンス = New cデータ_特定治療
        w.共通のデータ_インスタンス.更新キー = System.Guid.NewGuid().ToString
        w.共通のデータ_インスタンス.FK_利用者 = FK_利用者
        w.共通のデータ_インスタンス.対象年月 = 対象年月

        OK_Button.Enabled = True

    End Sub

    ''' <summary>
    ''' An index of -1 means a new record, which is appended with 回数 1. An existing record was
    ''' already edited in place through evGet特定治療データBy行Index.
    ''' </summary>
    Private Sub evClick確定ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
          CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)


        With CType(w.共通のデータ_インスタンス, cデータ_特定治療)

            If -1 = w.Indexデータ_リスト Then
                .回数 = 1                                        '現在は履歴保持しないので、必ず1をいれる

                特定治療_リスト.Add(CType(w.共通のデータ_インスタンス, cデータ_特定治療))

            End If

            '並べ替え
            特定治療_リスト = mデータ_特定治療.f_Sortリスト(特定治療_リスト)

            ' Sets the public-expense units before the list is rebuilt and the totals are shown.
            .s_Set明細データ_公費対象単位数(公費リスト)

            mデータ_特定治療.s_Init一覧リスト_コントロール(Of cデータ_特定治療)(lst特定治療情報, 特定治療_リスト)

            show合計単位数など()

            mデータ更新あり = True
            OK_Button.Enabled = mデータ更新あり

        End With
    End Sub

    ''' <summary>
    ''' The index is used directly on 特定治療_リスト, which relies on the list control showing the same
    ''' sorted order. With no row selected, IsCancel tells the caller to stop.
    ''' </summary>
    Private Sub evClick削除ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
                        CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        If -1 = w.Indexデータ_リスト Then
            '選択されていない
            MsgBox("行を選択してください。")
            w.IsCancel = True
        Else
            特定治療_リスト.RemoveAt(w.Indexデータ_リスト)
            show合計単位数など()
            mデータ更新あり = True
            OK_Button.Enabled = mデータ更新あり
        End If

    End Sub

    Private Sub evValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
                            CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)
        ' Any change disables OK until evData2Screenの直後 or a confirm enables it again.
        OK_Button.Enabled = False

        '他の項目は内容が変わった場合に非表示となるためその制御は共通で行う。
        'ただし、コンボボックスの場合はタイミングが難しいための制御をここでいれる。
        If sender.Equals(cmb特定治療) Then
            Me.SelectNextControl(CType(sender, ComboBox), True, True, True, True)
        End If
    End Sub


    Private Sub evTextBox_フォーカスを失うとき(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The remark is converted to full-width characters whenever the textbox loses focus.
        With CType(sender, TextBox)
            .Text = cデータ_共通_特別療養費と特定治療.f_ConvertAll全角文字(.Text)
        End With
    End Sub

    Private Sub evData2Screenの直後(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs =
                            CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)
        ' After data is shown, OK again follows the change flag.
        OK_Button.Enabled = mデータ更新あり

    End Sub
End Class
