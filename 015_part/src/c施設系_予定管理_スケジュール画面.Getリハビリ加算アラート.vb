' Builds the rehabilitation add-on alert text and red-background flag for a day cell on the
' facility schedule screen, and connects the client form's controls to this screen's handlers. The
' first Getリハビリ加算アラート overload reduces the care records to two flags for one service code, narrows
' the period for individual rehab, and passes everything to the second overload, which makes the
' decision. The remaining handlers read and update per-screen state: the selected service kind,
' the focused day, and the monthly billing model in m請求計算情報. Billing-model edits set IsUpdate only
' once mIsプログラム開始_終了 is True, so values loaded before then do not count as edits.
Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
	Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Checkboxes whose CheckedChanged is hooked in AddHandler_Sub; the array must be assigned
    ''' before that call, because For Each over Nothing throws a NullReferenceException.
    ''' </summary>
    Private m実施チェックボックス_List As CheckBox()

    ''' <summary>
    ''' Entry point that works from raw care-record kinds. It returns the alert lines joined by
    ''' newlines and reports through 赤背景 whether the cell should be painted red.
    ''' </summary>
    Public Shared Function Getリハビリ加算アラート(is実績モード As Boolean, 対象日 As DateTime, 部屋予約あり As Boolean, 実施あり As Boolean, リハビリ加算List As PairList(Of cデータ_ケア記録用_リハビリ.加算種別, cデータ_ケア記録用_リハビリ), サービスコード As String, リハビリ起算日 As DateTime, リハビリ終了日 As DateTime, ByRef 赤背景 As Boolean) As String

        Dim 記録実施 As Boolean = False
        Dim 記録中止 As Boolean = False
        ' A record counts as 記録実施 for a kind that belongs to the service code, excluding its 中止
        ' kinds. 記録中止 counts only the 中止 kinds. LIFE加算 and 外泊時算定 have no 中止 kind, so 記録中止 stays
        ' False for them. A Nothing list or an unlisted service code leaves both False, which
        ' gives "記録（未作成）".
        If リハビリ加算List IsNot Nothing Then
            記録実施 = リハビリ加算List.Any(Function(kv As KeyValuePair(Of cデータ_ケア記録用_リハビリ.加算種別, cデータ_ケア記録用_リハビリ)) As Boolean
                                        Select Case サービスコード
                                            Case cV4_月間スケジュール22_短期老健.Code個別リハビリ加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.個別リハビリ加算_実施

                                            Case cV4_月間スケジュール22_短期老健.Code口腔リハビリ加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.口腔リハビリ加算_実施

                                            Case cV4_月間スケジュール22_短期老健.Code認知症短期集中リハビリテーション実施加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.認知症短期集中リハビリテーション実施加算_実施

                                            Case cV4_月間スケジュール22_短期老健.CodeLIFE加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.LIFE加算

                                            Case cV4_月間スケジュール22_介護療養型.Code外泊時算定
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.外泊時算定

                                            Case cV4_月間スケジュール22_短期老健.Code生活行為向上リハビリテーション加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.生活行為向上リハビリテーション加算_実施

                                        End Select
                                        Return False
                                    End Function)
            記録中止 = リハビリ加算List.Any(Function(kv As KeyValuePair(Of cデータ_ケア記録用_リハビリ.加算種別, cデータ_ケア記録用_リハビリ)) As Boolean
                                        Select Case サービスコード
                                            Case cV4_月間スケジュール22_短期老健.Code個別リハビリ加算
                                                Return (kv.Key = cデータ_ケア記録用_リハビリ.加算種別.個別リハビリ加算_中止_体長不良 OrElse kv.Key = cデータ_ケア記録用_リハビリ.加算種別.個別リハビリ加算_中止_発熱 OrElse kv.Key = cデータ_ケア記録用_リハビリ.加算種別.個別リハビリ加算_中止_その他)

                                            Case cV4_月間スケジュール22_短期老健.Code口腔リハビリ加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.口腔リハビリ加算_中止

                                            Case cV4_月間スケジュール22_短期老健.Code認知症短期集中リハビリテーション実施加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.認知症短期集中リハビリテーション実施加算_中止

                                            Case cV4_月間スケジュール22_短期老健.Code生活行為向上リハビリテーション加算
                                                Return kv.Key = cデータ_ケア記録用_リハビリ.加算種別.生活行為向上リハビリテーション加算_中止

                                        End Select
                                        Return False
                                    End Function)
        End If
        ' For individual rehab, the period comes only from the room reservation. With a
        ' reservation, start and end both become the target day, so the inclusive range test in
        ' the other overload passes for exactly that day. Without one, both become MinValue and
        ' the day falls outside. These are ByVal parameters, so the caller's dates are untouched.
        If サービスコード = cV4_月間スケジュール22_短期老健.Code個別リハビリ加算 Then
            If 部屋予約あり Then
                リハビリ起算日 = 対象日
                リハビリ終了日 = 対象日
            Else
                リハビリ起算日 = DateTime.MinValue
                リハビリ終了日 = DateTime.MinValue
            End If
        End If

        ' Hands the derived flags and dates to the overload that decides the message and colour.
        Return Getリハビリ加算アラート(is実績モード, 対象日, 部屋予約あり, 実施あり, 記録実施, 記録中止, リハビリ起算日, リハビリ終了日, 赤背景)

    End Function

    ''' <summary>
    ''' Decides the alert from precomputed flags. 赤背景 is reset first, so callers get False unless a
    ''' rule below sets it.
    ''' </summary>
    Public Shared Function Getリハビリ加算アラート(is実績モード As Boolean, 対象日 As DateTime, 部屋予約あり As Boolean, 実施あり As Boolean, 記録実施 As Boolean, 記録中止 As Boolean, リハビリ起算日 As DateTime, リハビリ終了日 As DateTime, ByRef 赤背景 As Boolean) As String

        赤背景 = False
        Dim messageList As New List(Of String)

        ' The first line always describes the record state. When both flags are True, 記録実施 wins,
        ' so "記録（算定）" is shown.
        If 記録実施 Then
            messageList.Add("記録（算定）")
        ElseIf 記録中止 Then
            messageList.Add("記録（中止）")
        Else
            messageList.Add("記録（未作成）")
        End If

        ' Case True means in period: a room is reserved and 起算日 <= 対象日 <= 終了日, both ends
        ' inclusive. Example: 起算日 4/1, 終了日 6/30, 対象日 6/30 with a reservation gives True; 7/1 gives
        ' Case Else.
        Select Case 部屋予約あり AndAlso DateTime.Compare(リハビリ起算日, 対象日) <= 0 AndAlso DateTime.Compare(対象日, リハビリ終了日) <= 0
            Case True
                ' In period and scheduled as performed: red only when no performed record exists.
                ' No hint line is added.
                If 実施あり Then
                    If 記録実施 = False Then
                        赤背景 = True
                    End If
                Else
                    ' In period but not scheduled: red with the "実施で「1」" hint when a performed
                    ' record exists, or when there is neither a performed nor a cancelled record.
                    ' A cancellation record alone leaves the cell unmarked.
                    If 記録実施 Then
                        ' リハビリ関連加算が算定中だが実施しない予定
                        赤背景 = True
                        messageList.Add("実施で「1」")
                    ElseIf 記録中止 = False Then
                        '当日の予定が「無し」だが、リハビリ関連加算が算定中
                        赤背景 = True
                        messageList.Add("実施で「1」")
                    End If
                End If
            Case Else
                ' Outside the period, a performed schedule is always red. The extra message line
                ' appears only when a performed record also exists.
                If 実施あり Then
                    ' リハビリ関連加算の対象日ではないが、スケジュールの記録が実施
                    赤背景 = True
                    If 記録実施 Then
                        ' The period text uses Japanese-era dates and is chosen only when a room
                        ' is reserved and 起算日 is not a null date. For individual rehab, a
                        ' reservation always puts the day in period, so that code only ever
                        ' reaches "部屋情報で未算定" here.
                        messageList.Add(If(部屋予約あり AndAlso mAdo.isNullDate(リハビリ起算日) = False, "リハビリ関連加算の算定期間外 (期間：" & fc.d日付関係.和暦YMD(リハビリ起算日, False) & "～" & fc.d日付関係.和暦YMD(リハビリ終了日, False) & "の3ヶ月間)", "部屋情報で未算定"))
                    End If
                Else
                    ' リハビリ関連加算の対象日ではない
                    If 記録実施 Then
                        赤背景 = True
                    End If
                End If
        End Select

        ' There is always at least one line, the record state, so the result is never empty.
        Return String.Join(Environment.NewLine, messageList.ToArray)

    End Function

    Private Function calc請求可能な実回数(sd As cV4_請求_基本, kaisiBi As DateTime, syuryoBi As DateTime) As Integer
        Return 0
    End Function

#Region "m画面_基本_利用者リストあり 実装"
    ''' <summary>
    ''' Data object handed out by Getデータ_基本.
    ''' </summary>
    Private mData As cデータ_プラン_メイン
    ''' <summary>
    ''' Focused day as an integer from 日付D_Int, or 0 when nothing is focused. It is set by the focus
    ''' handler before the date gauge is repainted.
    ''' </summary>
    Private mフォーカス日付 As Integer
    Private objChk提供票1行表示 As CheckBox
    ''' <summary>
    ''' Two-character service kind code taken from the clicked button's name. dispボタン_サービス種類
    ''' compares it with each 居宅 code to mark the selected button.
    ''' </summary>
    Private mサービス種類 As String
    ''' <summary>
    ''' Buttons, labels, 居宅 codes and 予防 codes are parallel arrays indexed together in
    ''' dispボタン_サービス種類, so they must have the same length and order.
    ''' </summary>
    Private mサービス種類ボタンList As MyButton()
    Private mサービス種類LabelList As Label()
    Private mサービス種類居宅_List As String()
    Private mサービス種類予防_List As String()
    ''' <summary>
    ''' While False, handlers may change the billing model but do not set IsUpdate.
    ''' </summary>
    Private mIsプログラム開始_終了 As Boolean
    ''' <summary>
    ''' Records whether the month combo's SelectedIndexChanged handler is attached, so add and
    ''' remove each happen at most once.
    ''' </summary>
    Private mIsAdded_cmb対象年月 As Boolean
    '---------------------------------------------------------------------

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Checks out-of-insurance standalone services against the care-insurance schedule for the
    ''' current mode. A non-empty error string is shown, and saving stops unless Shift is held when
    ''' the message box closes.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        Dim errString = f_isOK_保険外単独サービスと介護保険スケジュールの算定(予定または実績モード, m請求計算情報.DB提供票_月間_リスト)
        If "" <> errString Then
            MsgBox(errString, MsgBoxStyle.Exclamation)
            If My.Computer.Keyboard.ShiftKeyDown Then
            Else
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reacts to VisibleChanged: a visible form shows the category list normally and a hidden one
    ''' hides it. A Nothing form is ignored.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Runs before the month selection changes. If the shared clicking logic does not cancel, focus
    ''' events are re-attached and the previously selected month row is reloaded from the database,
    ''' so its combo entry shows the stored state.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)

        Dim frm = クライアントForm

        カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel = False Then
            Call AddHandler_Focusイベント()
        End If

        If isCancel = False AndAlso mOldSelected_Cmb対象年月 IsNot Nothing Then

            Dim e予定または実績 = 予定または実績モード
            ' Plan mode reads the monthly personal schedule table; results mode reads DB_TBL_NAME.
            Dim strTBL_NAME = "T_予定管理_月間個人予定_月単位"
            If Is実績 Then
                strTBL_NAME = DB_TBL_NAME
            End If

            Dim ado As cAdo = fc.AdoObj_Seq
            Dim wh As String
            ' Looks up the row whose update key equals the previous combo item's internal key.
            wh = String.Format("[更新キー] = '{0}'", mOldSelected_Cmb対象年月.内部キー)
            ado.GetRs_SelectAll(strTBL_NAME, wh, "")
            If ado.EOF = False Then
                Dim Item = cV4_請求_月単位情報.Find(mCmb対象年月リスト, mOldSelected_Cmb対象年月.内部キー)
                If Item IsNot Nothing Then
                    Item.LoadData_Ado(ado)
                    Dim cb = Item.MakeCombo行情報()
                    Dim O As Integer
                    For O = 0 To frm.cmb対象年月.Items.Count - 1
                        ' Replaces only the combo entry with the same internal key; the loop stops
                        ' at the first match.
                        If (CType(frm.cmb対象年月.Items.Item(O), cComboData)).内部キー = mOldSelected_Cmb対象年月.内部キー Then
                            frm.cmb対象年月.Visible = False
                            frm.cmb対象年月.Items.Item(O) = cb
                            frm.cmb対象年月.Visible = True
                            Exit For
                        End If
                    Next
                    ' Points mOldSelected_Cmb対象年月 at the new combo item, so later lookups compare
                    ' against the entry now in the list.
                    mOldSelected_Cmb対象年月 = cb
                End If
            End If
        End If


    End Sub

    Private Sub クライアントForm_Setサービス種類_モード(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Btn = CType(sender, MyButton)
        ' Mid is 1-based, so starting at Length-1 takes the last two characters. For example,
        ' "btn種類_2A" gives "2A".
        mサービス種類 = Mid(Btn.Name, Btn.Name.Length - 1)
        dispボタン_サービス種類()
    End Sub

    Private Sub クライアントForm_Focusサービス種類_ボタン(sender As MyButton, isOn As Boolean)
        set座標_開始_btnドラッグ中サービス種類(sender, isOn)
    End Sub

    ''' <summary>
    ''' Redraws every service kind button from the same index in each parallel list. Colours come
    ''' from the 居宅 code.
    ''' </summary>
    Private Sub dispボタン_サービス種類()
        Dim frm = クライアントForm

        Dim O As Integer
        For O = 0 To mサービス種類ボタンList.Length - 1
            Dim Btn = mサービス種類ボタンList(O)
            Dim Btn2 = Btn
            Dim code = mサービス種類居宅_List(O)
            ' A button can be enabled only while a user is selected. In results mode it also needs
            ' a selected month with a non-empty key.
            Dim isEnable = "" <> mSelected利用者Key

            If Is実績 Then
                If propSelected_Cmb対象年月 Is Nothing OrElse propSelected_Cmb対象年月.内部キー = "" Then
                    isEnable = False
                End If
            End If

            Dim face = PropIni_.SS_FaceColor(code, en.定義_透明度.不透明)
            Dim Lcolor = PropIni_.SS_DarkShadowColor(code, en.定義_透明度.不透明)
            Dim Rcolor = PropIni_.SS_BrightShadowColor(code, en.定義_透明度.不透明)

            ' The single-service view disables every button and greys its text, skipping the
            ' office, mode and selection checks below.
            If mView表示形式 = en.View表示形式.単独サービス Then
                Btn2.Enabled = False
                Btn2._My無効_表面色 = face
                Btn2._My無効_左上枠色 = Lcolor
                Btn2._My無効_右下枠色 = Rcolor
                Btn2._My無効_文字色 = Color.FromArgb(160, 160, 160)
            Else
                ' The kind counts as available when authorised offices exist for either its 居宅 or
                ' its 予防 code. Support mode skips that requirement.
                Dim isOK = "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(mサービス種類居宅_List(O)) OrElse "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(mサービス種類予防_List(O))

                isEnable = isEnable AndAlso (fc.Is居宅支援モード OrElse isOK)

                ' In service-provision mode a disabled button is drawn flat white instead of in
                ' its service colour.
                If isEnable = False AndAlso fc.Isサービス提供モード Then
                    face = Color.White
                    Lcolor = Color.White
                    Rcolor = Color.FromArgb(160, 160, 160)
                End If

                Btn2.Enabled = isEnable
                Btn2._My無効_表面色 = face
                Btn2._My無効_左上枠色 = Lcolor
                Btn2._My無効_右下枠色 = Rcolor
                Btn2._My無効_文字色 = Color.FromArgb(160, 160, 160)

                Select Case code
                    ' These kinds are also disabled in the plan-only view. The label beside each
                    ' button is shown exactly when the button ends up enabled.
                    Case "17", "21", "22", "23", "38", "2A"
                        Btn2.Enabled = isEnable AndAlso mView表示形式 <> en.View表示形式.プランのみ
                End Select
                mサービス種類LabelList(O).Visible = Btn2.Enabled

                ' The enabled state uses the shadow colours in the opposite corners from the
                ' disabled state.
                Btn2._My通常_左上枠色 = Rcolor
                Btn2._My通常_右下枠色 = Lcolor
                Btn2._MyIs選択状態 = (code = mサービス種類)
            End If

            Btn2.Refresh()
        Next

    End Sub
#End Region

    ''' <summary>
    ''' Wires both schedule views to the same handlers, so focus, click and wheel behave the same in
    ''' either layout. Each call adds the subscriptions again.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyDelTeikyohyo, AddressOf クライアントForm_Delete提供票スケジュール
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyWheel, AddressOf クライアントForm_Wheel提供票スケジュール
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyClick, AddressOf クライアントForm_Click提供票_見出し
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyDayClick, AddressOf クライアントForm_Click提供票_日付ボタン
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyDayClicking, AddressOf クライアントForm_Click提供票_日付ボタン_クリック直前
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyDelTeikyohyo, AddressOf クライアントForm_Delete提供票スケジュール
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyWheel, AddressOf クライアントForm_Wheel提供票スケジュール
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyClick, AddressOf クライアントForm_Click提供票_見出し
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyDayClick, AddressOf クライアントForm_Click提供票_日付ボタン
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyDayClicking, AddressOf クライアントForm_Click提供票_日付ボタン_クリック直前
        AddHandler クライアントForm.pic曜日_日付ゲージ.Paint, AddressOf disp曜日_日付ゲージ
        AddHandler クライアントForm.pic計画活動_提供回数.Paint, AddressOf disp計画活動_提供回数タイトル


        AddHandler クライアントForm.btn状態_暫定._MyClicking, AddressOf クライアントForm_btnプラン状態_Clicking
        AddHandler クライアントForm.btn状態_確定._MyClicking, AddressOf クライアントForm_btnプラン状態_Clicking

        AddHandler クライアントForm.btn状態_暫定._MyClick, AddressOf クライアントForm_btnプラン状態_Click
        AddHandler クライアントForm.btn状態_確定._MyClick, AddressOf クライアントForm_btnプラン状態_Click

        AddHandler クライアントForm.btn保存.Click, AddressOf クライアントForm_btn保存_Click
        AddHandler クライアントForm.btnプランの一括削除.Click, AddressOf クライアントForm_btnプランのクリア_Click

        AddHandler objChk提供票1行表示.Click, AddressOf クライアントForm_btn提供票表示Click

        AddHandler クライアントForm.btn種類_15._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_15._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_16._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_16._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_21._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_21._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_22._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_22._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_99._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_99._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.btn種類_2A._MyClick, AddressOf クライアントForm_Setサービス種類_モード
        AddHandler クライアントForm.btn種類_2A._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

        AddHandler クライアントForm.lst事業所別_単位数._MyPainting, AddressOf クライアントForm_事業所別単位数リストPainting
        AddHandler クライアントForm.lst事業所別_単位数._MyPainted, AddressOf クライアントForm_事業所別単位数リストPainted

        AddHandler クライアントForm.btn制限給付1._MyClick, AddressOf クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付2._MyClick, AddressOf クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付3._MyClick, AddressOf クライアントForm_btn制限給付_ボタン_Click
        AddHandler クライアントForm.btn制限給付4._MyClick, AddressOf クライアントForm_btn制限給付_ボタン_Click

        ' Every performed checkbox shares one CheckedChanged handler.
        For Each item In m実施チェックボックス_List
            AddHandler item.CheckedChanged, AddressOf クライアントForm_chk実施チェック_CheckedChanged
        Next

        ' With the shared-DB debug setting on a plan screen, the stay-out button is left unwired.
        ' The meal button is always wired to the same handler.
        If (PropIni.IsDebug_DB共有あり) AndAlso Me.Isプラン Then
        Else
            AddHandler クライアントForm.btn外泊情報を反映.Click, AddressOf クライアントForm_btn最新の情報を反映または部屋予約から反映Click
        End If
        AddHandler クライアントForm.btn食事情報を反映.Click, AddressOf クライアントForm_btn最新の情報を反映または部屋予約から反映Click

        AddHandler クライアントForm.btn区分支給限度額変更.Click, AddressOf クライアントForm_btn区分支給限度額変更_Click

    End Sub

    ''' <summary>
    ''' Paired with RemoveHandler_Focusイベント. Adding without a prior removal makes the focus handler
    ''' run twice per event.
    ''' </summary>
    Private Sub AddHandler_Focusイベント()
        AddHandler クライアントForm.Myビュー_提供票_1行表示1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
        AddHandler クライアントForm.Myビュー_施設系_提供票1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
    End Sub

    Private Sub RemoveHandler_Focusイベント()
        RemoveHandler クライアントForm.Myビュー_提供票_1行表示1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
        RemoveHandler クライアントForm.Myビュー_施設系_提供票1._MyFocus, AddressOf クライアントForm_Focus月間スケジュール
    End Sub

    Private Sub クライアントForm_btn提供票表示Click(sender As Object, e As EventArgs)
        ' Forces a full view rebuild so the one-line display checkbox takes effect.
        mIsNeedRefreshView = True
        dispViewMain()
    End Sub

    ''' <summary>
    ''' Stores the focused schedule's start day, or 0 when nothing is focused, then repaints the
    ''' date gauge so it can reflect that day.
    ''' </summary>
    Private Sub クライアントForm_Focus月間スケジュール(ByVal sender As Object, clickObj As c表示用スケジュール_共通)
        Dim frm = クライアントForm
        mフォーカス日付 = 0
        If clickObj IsNot Nothing Then
            With clickObj
                mフォーカス日付 = fc.d日付関係.日付D_Int(.サービス開始日時)
            End With
        Else
            mフォーカス日付 = 0
        End If
        frm.pic曜日_日付ゲージ.Refresh()

    End Sub

    ''' <summary>
    ''' Returns early when the handler is already attached or no form exists, which keeps the
    ''' subscription single.
    ''' </summary>
    Private Sub AddHandler_cmb対象年月()
        If mIsAdded_cmb対象年月 Then Return
        If クライアントForm Is Nothing Then Return
        AddHandler クライアントForm.cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月_Click
        mIsAdded_cmb対象年月 = True
    End Sub

    Private Sub RemoveHanlder_cmb対象年月()
        If mIsAdded_cmb対象年月 = False Then Return
        If クライアントForm Is Nothing Then Return
        RemoveHandler クライアントForm.cmb対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月_Click
        mIsAdded_cmb対象年月 = False
    End Sub

    ''' <summary>
    ''' Writes the not-billed flag into the model for the billing month with status 未設定. It writes
    ''' even during startup, but marks the screen updated only after startup.
    ''' </summary>
    Private Sub クライアントForm_chk請求対象外Click(sender As Object, e As EventArgs)

        Dim cモデル = cV4_請求_月単位情報.Find(mCmb対象年月リスト, m請求計算情報.請求年月_月初, en.プラン_状態.未設定)
        If cモデル Is Nothing Then Return

        cモデル.請求対象外フラグ = CType(sender, CheckBox).Checked
        If mIsプログラム開始_終了 = False Then Return

        IsUpdate = True
    End Sub

    Private Sub show事業所別単位数リスト()
        Dim frm = クライアントForm
        Dim mode = en.プランまたは実績.実績
        If Is実績 = True Then mode = en.プランまたは実績.予定
        Dim is緊急時治療管理加算_PG_加減算初期表示 As Boolean = False
        Dim is事業所別単位数表示 As Boolean = False

        ' The office-unit panel is shown only if at least one monthly record has one of the listed
        ' service kinds. An empty list hides it.
        For Each cデータ In m請求計算情報.DB提供票_月間_リスト
            If 15 = cデータ.intサービス種類 OrElse 65 = cデータ.intサービス種類 OrElse 16 = cデータ.intサービス種類 OrElse 66 = cデータ.intサービス種類 OrElse
               21 = cデータ.intサービス種類 OrElse 24 = cデータ.intサービス種類 OrElse 22 = cデータ.intサービス種類 OrElse 25 = cデータ.intサービス種類 OrElse
               38 = cデータ.intサービス種類 OrElse 39 = cデータ.intサービス種類 OrElse 27 = cデータ.intサービス種類 OrElse 28 = cデータ.intサービス種類 OrElse
               "2A" = cデータ.strサービス種類 OrElse "2B" = cデータ.strサービス種類 Then
                is事業所別単位数表示 = True
            End If
            ' 緊急時対応管理
            If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                Select Case True
                    Case cデータ.Is加減算_緊急時治療管理加算(mode, 0) : is緊急時治療管理加算_PG_加減算初期表示 = True
                End Select
            End If
        Next
        frm.base事業所別_単位数.Visible = is事業所別単位数表示

    End Sub

    ''' <summary>
    ''' Adjusts the calendar's start before it opens. When the initial date is already in the
    ''' billing month, nothing changes; otherwise an empty input opens the calendar at the billing
    ''' month's first day.
    ''' </summary>
    Private Sub クライアントForm_date開始年月日_カレンダーボタンクリック直前(入力日付 As Date, ByRef 初期日付 As Date, ByRef is始めから日付を選択する As Boolean)

        If fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初) = fc.d日付関係.西暦YM_Int(初期日付) Then Return
        If mAdo.isNullDate(入力日付) Then
            is始めから日付を選択する = False
            初期日付 = m請求計算情報.請求年月_月初
        End If
    End Sub

    Private Sub クライアントForm_cmb外泊日数指定Click(sender As Object, e As EventArgs)
        ' Ignores a cleared selection and any change made during startup.
        If CType(sender, ComboBox).SelectedIndex = -1 Then Return
        If mIsプログラム開始_終了 = False Then Return
        Dim cモデル = cV4_請求_月単位情報.Find(mCmb対象年月リスト, m請求計算情報.請求年月_月初, en.プラン_状態.未設定)
        If cモデル Is Nothing Then Return
        ' Integer.MinValue marks "no stay-out days specified". An empty key leaves it that way;
        ' any other key is parsed into the count.
        cモデル.施設系指定_外泊日数 = Integer.MinValue
        Dim sKey = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー
        If "" <> sKey Then cモデル.施設系指定_外泊日数 = fc.ToInt(sKey, False)
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Clears the reason for all nine service kinds in the current mode, then copies the selected
    ''' key onto each kind present in the month's records. Kinds without records keep an empty
    ''' reason.
    ''' </summary>
    Private Sub クライアントForm_cmb居住種類の理由Click(sender As Object, e As EventArgs)

        If CType(sender, ComboBox).SelectedIndex = -1 Then Return
        m請求計算情報.月単位_種類21_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類24_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類22_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類25_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類51_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類52_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類2A_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類2B_摘要理由(予定または実績モード) = ""
        m請求計算情報.月単位_種類55_摘要理由(予定または実績モード) = ""

        ' One flag per kind, so each kind's reason is written only once however many records share
        ' that kind.
        Dim is本体21Set = False
        Dim is本体24Set = False
        Dim is本体22Set = False
        Dim is本体25Set = False
        Dim is本体51Set = False
        Dim is本体52Set = False
        Dim is本体2aSet = False
        Dim is本体2bSet = False
        Dim is本体55Set = False
        For Each cデータ In m請求計算情報.DB提供票_月間_リスト
            If 21 = cデータ.intサービス種類 Then
                If is本体21Set = False Then m請求計算情報.月単位_種類21_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体21Set = True
            ElseIf 24 = cデータ.intサービス種類 Then
                If is本体24Set = False Then m請求計算情報.月単位_種類24_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体24Set = True
            ElseIf 22 = cデータ.intサービス種類 Then
                If is本体22Set = False Then m請求計算情報.月単位_種類22_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体22Set = True
            ElseIf 25 = cデータ.intサービス種類 Then
                If is本体25Set = False Then m請求計算情報.月単位_種類25_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体25Set = True
            ElseIf fc.特養版_サービス種類 = cデータ.intサービス種類 Then
                If is本体51Set = False Then m請求計算情報.月単位_種類51_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体51Set = True
            ElseIf 52 = cデータ.intサービス種類 Then
                If is本体52Set = False Then m請求計算情報.月単位_種類52_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体52Set = True
            ElseIf "2A" = cデータ.strサービス種類 Then
                If is本体2aSet = False Then m請求計算情報.月単位_種類2A_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体2aSet = True
            ElseIf "2B" = cデータ.strサービス種類 Then
                If is本体2bSet = False Then m請求計算情報.月単位_種類2B_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体2bSet = True
            ElseIf "55" = cデータ.strサービス種類 Then
                If is本体55Set = False Then m請求計算情報.月単位_種類55_摘要理由(予定または実績モード) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー : is本体55Set = True
            End If
        Next
        ' The reasons are updated even during startup, but IsUpdate is set only after it.
        If mIsプログラム開始_終了 = False Then Return

        IsUpdate = True
    End Sub

End Class
