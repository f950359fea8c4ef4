' Handles the schedule screen's monthly status buttons and its per-office unit list. A Clicking
' handler checks and confirms a status change. The Click handler then saves it, refreshes the
' target-month combo entry and, on 確定, recomputes billing. Owner-drawn rows of the office list
' show unit totals and set the text and visibility of the restriction button and check box beside
' each row. The check boxes write 提供実施フラグ or 実績回収フラグ into the unit-management rows, which the 確定
' check later reads, and the restriction dialog writes limits back and triggers recalculation.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

#Region "プロパティ"


#Region "事業所別 単位数"

#End Region

#End Region

#Region "クライアントForm Events"
    ''' <summary>
    ''' Runs before the status button's Click, and setting isCancel to True stops the change.
    ''' mプランの確定方法 is reset first, so every refused path leaves it Nothing and only paths that let
    ''' the click go ahead set it again.
    ''' </summary>
    Private Sub クライアントForm_btnプラン状態_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        mプランの確定方法 = Nothing
        Dim cancel As Boolean = False

        '操作可 ? 
        If Me.クライアントForm.cmb対象年月.SelectedIndex < 0 Then
            ' With no target month selected there is no month record to change, so the click is
            ' refused.
            isCancel = True
            Return
        End If

        Dim updateUserPC As String = ""
        Dim updateTime As DateTime
        ' If another PC has already saved this data, message 1811 names that PC and the save time
        ' in Japanese-era format, and the change is refused.
        If (Is他のユーザにすでに更新されているかのチェック(updateUserPC, updateTime)) Then
            PropMsg.Show("1811", MsgBoxStyle.OkOnly _
                     , String.Format("更新したPC[ {0} ], 更新時間：{1}", updateUserPC, fc.d日付関係.和暦YMDHM(updateTime)) _
                     )
            isCancel = True
            Return
        End If

        ' The button's own text carries the target state, 暫定 or 確定. The month record is looked up
        ' by the selected combo entry's internal key.
        Dim state As String = sender._My文字列
        Dim rc_clicked As cV4_請求_月単位情報 = Nothing
        If ("暫定" = state) Then
            rc_clicked = cV4_請求_月単位情報.Find(Me.mCmb対象年月リスト, propSelected_Cmb対象年月.内部キー)
            ' Clicking 暫定 on a month that is already 暫定 is refused without a message.
            If ("暫定" = rc_clicked.状態) Then
                'すでに暫定.また、遷移を行わない月は押せない
                isCancel = True
                Return
            End If

        ElseIf ("確定" = state) Then
            rc_clicked = cV4_請求_月単位情報.Find(Me.mCmb対象年月リスト, propSelected_Cmb対象年月.内部キー)
            '１行でも　すでに提供済になっているか？
            '　　提供実施チェックがついていてそれを解除しようとすると OK/キャンセル ?
            For Each rcV4 As cV4_単位数管理DB_データ In Me.m請求計算情報.DB単位数管理実績_リスト
                ' Scans the actual-results rows. The first row with a non-empty 提供実施フラグ raises
                ' message 3583: Yes accepts the click at once with 実績は変更せず and skips the state
                ' checks and confirmation below, while No cancels. So at most one prompt appears,
                ' however many rows are flagged.
                With rcV4
                    If ("" <> .提供実施フラグ) Then
                        If (PropMsg.Show("3583", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes) Then
                            Me.mプランの確定方法 = en.プランの確定方法.実績は変更せず
                            Return

                        Else
                            isCancel = True
                            Return

                        End If
                    End If
                End With
            Next

            ' When no row is flagged, a month that is already 確定 is refused silently, and a month
            ' still in 試算 is refused with message 7301.
            If ("確定" = rc_clicked.状態) Then
                'すでに確定
                isCancel = True
                Return

            ElseIf ("試算" = rc_clicked.状態) Then
                'まだ試算
                PropMsg.Show("7301", MsgBoxStyle.OkOnly, "")
                isCancel = True
                Return
            End If

        End If

        Dim title As String = "プラン"
        ' The prompt names 実績 in actual mode and プラン otherwise, for example "実績状態を『確定』にしますか？".
        ' Answering No cancels the click.
        If (Me.Is実績) Then title = "実績"

        If (MsgBox(String.Format(title & "状態を『{0}』にしますか？", state), MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
            isCancel = True
            Return
        End If


        '「確定」する?
        If ("確定" = state) Then
            ' Before 確定, this checks how non-insurance standalone services fit the long-term care
            ' schedule for the current mode. A non-empty result is shown, and the click is
            ' cancelled unless Shift is held down when the message closes, which lets the user go
            ' on anyway.
            Dim strエラーメッセージ As String = f_isOK_保険外単独サービスと介護保険スケジュールの算定(Me.予定または実績モード, Me.m請求計算情報.DB提供票_月間_リスト)
            If ("" <> strエラーメッセージ) Then
                MsgBox(strエラーメッセージ, MsgBoxStyle.Exclamation)
                If (Not My.Computer.Keyboard.ShiftKeyDown) Then
                    isCancel = True
                    Return
                End If
            End If
        End If

        ' Every click that gets this far goes ahead with the method 実績は変更せず.
        Me.mプランの確定方法 = en.プランの確定方法.実績は変更せず

        If (1 = 1) Then Return

        '「確定」する?
        If ("確定" = state) Then
            Me.mプランの確定方法 = Nothing
            If (Me.Isプラン) Then
                Dim obj As New dlgプランの確定
                With obj
                    Dim y固定部 As Integer = obj.radio確定_再作成.Top
                    Dim delta_y As Integer = (y固定部 - obj.radio確定_変更があるスケジュールのみ更新.Top)
                    For Each ctl As Control In obj.GroupBox1.Controls
                        If (ctl.Top < y固定部) Then
                            ctl.Visible = False

                        Else
                            ctl.Top -= delta_y

                        End If
                    Next
                    obj.GroupBox1.Height -= delta_y

                    For Each ctl As Control In obj.Controls
                        If Not obj.GroupBox1.Equals(ctl) Then
                            ctl.Top -= delta_y

                        End If
                    Next
                    obj.Height -= delta_y
                    obj.OK_Button.Top = obj.Panel1.Top + 10
                    obj.Cancel_Button.Top = obj.OK_Button.Top

                    .プランの確定方法 = "3"
                    If (obj.ShowDialog() = DialogResult.OK) Then
                        If (.radio確定_変更があるスケジュールのみ更新.Checked) Then
                            Me.mプランの確定方法 = en.プランの確定方法.変更があるスケジュールのみ更新

                        ElseIf (.radio確定_実績は変更せず.Checked) Then
                            Me.mプランの確定方法 = en.プランの確定方法.実績は変更せず

                        ElseIf (.radio確定_再作成.Checked) Then
                            Me.mプランの確定方法 = en.プランの確定方法.再作成

                        End If

                    Else
                        'キャンセル
                        MsgBox("『確定』は、取り消されました。")
                        isCancel = True
                        Return
                    End If

                    If (Me.予定または実績モード = en.プランまたは実績.実績 _
                        AndAlso Me.mプランの確定方法 = en.プランの確定方法.再作成) Then
                        If (Me.m請求計算情報.DB月単位情報_実績 IsNot Nothing) Then
                            If (Not FCLib.mAdo.isNullDate(Me.m請求計算情報.DB月単位情報_実績.ターミナルケア加算_死亡日)) Then
                                If (MsgBox("『確定』すると実績の" & IIf(fc.Is老健版, "ターミナルケア", "看取り介護") & "加算がクリアされます。続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
                                    Me.mプランの確定方法 = Nothing
                                    MsgBox("『確定』は、取り消されました。")
                                    isCancel = True
                                    Return
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the state change that the Clicking handler allowed. The combo's change handler is
    ''' detached for the whole update and re-attached at the end, whether or not saving succeeded.
    ''' This way, replacing and reselecting the combo item does not run month-change handling.
    ''' </summary>
    Private Sub クライアントForm_btnプラン状態_Click(sender As Object, e As EventArgs)

        Dim sender_myButton As MyButton = sender
        Dim cmb As cComboData = TryCast(Me.クライアントForm.cmb対象年月.SelectedItem, cComboData)

        ' Asserts and leaves if the click arrives while no target month is selected.
        If (cmb Is Nothing) Then
            FCLib.fc._Assert(cmb IsNot Nothing, "cmb対象年月 が未選択なのに、プラン状態がクリックされた")
            Exit Sub
        End If

        Dim rc_clicked As cV4_請求_月単位情報 = cV4_請求_月単位情報.Find(Me.mCmb対象年月リスト, cmb.内部キー)
        If (rc_clicked Is Nothing) Then
            FCLib.fc._Assert(rc_clicked IsNot Nothing, "XXメイン データがList内に存在しない - " & cmb.表示テキスト情報(0).表示テキスト)
            Exit Sub
        End If


        RemoveHanlder_cmb対象年月()

        Me.mプラン状態の遷移 = Nothing

        ' The record takes the new state before InvokeSaveData is called, so the save writes the
        ' state.
        rc_clicked.状態 = sender_myButton._My文字列     '遷移後の状態になる

        Dim is更新フラグを外す As Boolean = False
        Dim is更新成功 As Boolean = False

        is更新成功 = InvokeSaveData(False)

        ' A 確定 marks the transition as 次月生成. Below, this drives clearing the update flag and, in
        ' plan mode, recalculation.
        If ("確定" = rc_clicked.状態) Then
            Me.mプラン状態の遷移 = en.プラン状態の遷移.月単位_次月生成
        End If

        If (is更新成功) Then
            cmb = rc_clicked.MakeCombo行情報

            ' Finds the combo item whose internal key equals the record's 更新キー and replaces it at
            ' the same index with a freshly built entry, so its text shows the new state. The
            ' combo is hidden during the swap, and the new item is reselected.
            For i As Integer = 0 To Me.クライアントForm.cmb対象年月.Items.Count - 1
                cmb = Me.クライアントForm.cmb対象年月.Items(i)
                If (cmb.内部キー = rc_clicked.更新キー) Then
                    With Me.クライアントForm.cmb対象年月
                        .Visible = False
                        .Items.Remove(cmb)

                        cmb = rc_clicked.MakeCombo行情報
                        .Items.Insert(i, cmb)
                        .SelectedItem = cmb
                        .Visible = True

                        If (is更新成功 AndAlso (Me.mプラン状態の遷移 = en.プラン状態の遷移.月単位_次月生成)) Then
                            '「確定」により次月情報生成
                            is更新フラグを外す = True
                        End If

                        Exit For
                    End With
                End If
            Next

            ' 状態 ボタンの状態更新
            dispボタン_プラン状態()

            ' is更新フラグを外す can only become True on a 確定. In effect, IsUpdate is cleared when the
            ' button's state is 確定 and set otherwise, so a switch to 暫定 still counts as an update.
            If ((is更新フラグを外す) OrElse ("確定" = sender_myButton._My文字列)) Then
                Me.IsUpdate = False
            Else
                Me.IsUpdate = True
            End If

            ' In plan mode, the plan month record takes the new state. On 確定 it also gets the
            ' last-confirmed timestamp, and billing is reinitialised, recalculated and redrawn. In
            ' actual mode only the actual month record's state changes.
            If (Me.Isプラン) Then
                Me.m請求計算情報.DB月単位情報_プラン.状態 = sender_myButton._My文字列
                If (Me.mプラン状態の遷移 = en.プラン状態の遷移.月単位_次月生成) Then
                    '「確定」により次月情報生成
                    Me.m請求計算情報.DB月単位情報_プラン.最終確定日時 = fc.d日付関係.当日(False)
                    Me.calcInit請求計算(False)              '0:請求初期化

                    Me.calc請求計算()  '  仮有効期間(月間届出)付き
                    Me.dispViewMain()
                    Me.initボタン()
                End If

            Else        '実績
                Me.m請求計算情報.DB月単位情報_実績.状態 = sender_myButton._My文字列

            End If

            Dim title As String = "プラン"

            If (Me.Is実績) Then
                title = "実績"
                ' In actual mode, the 請求対象外 label is shown only while the state is 暫定.
                Me.クライアントForm.lbl請求対象外.Visible = ("暫定" = sender_myButton._My文字列)
            End If

            Me.mプラン状態の遷移 = Nothing
        End If

        Me.AddHandler_cmb対象年月()
    End Sub
    Private Sub クライアントForm_事業所別単位数リストPainted(sender As MyButton _
                                                            , g As Graphics, Status As en.ボタン_表示状態, g3dList As Microsoft.VisualBasic.Collection)


    End Sub

    ''' <summary>
    ''' Draws one row of the per-office unit list itself. While drawing, it also updates the
    ''' restriction button and check box that sit beside that row.
    ''' </summary>
    Private Sub クライアントForm_事業所別単位数リストPainting(sender As MyButton _
                                                        , g As Graphics, Status As en.ボタン_表示状態 _
                                                        , ByRef cd As FCLib.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)

        IsNoDisp = True

        Dim c As Color
        Dim X As Integer
        Dim Y As Integer

        Dim cd_txt As FCLib.cComboData = cd

        Dim c_sel_Bk1 As Color = System.Drawing.Color.FromArgb(236, 240, 244)
        Dim c_sel_Bk2 As Color = System.Drawing.Color.FromArgb(247, 249, 252)
        Dim c_sel_line1 As Color = System.Drawing.Color.FromArgb(235, 235, 235)
        Dim c_sel_line2 As Color = System.Drawing.Color.FromArgb(203, 203, 203)

        Dim c_Back_down As Color = System.Drawing.Color.FromArgb(192, 192, 192)
        Dim c_Back_over As Color = System.Drawing.Color.FromArgb(225, 241, 253)

        ' Status 1 fills with the flat c_Back_down grey, 2 with the flat c_Back_over blue, and 3
        ' with the flat first selection colour. Status 0 keeps the two-tone gradient.
        Select Case (Status)
            Case 0
            Case 1
                c_sel_Bk1 = c_Back_down
                c_sel_Bk2 = c_sel_Bk1

            Case 2
                c_sel_Bk1 = c_Back_over
                c_sel_Bk2 = c_sel_Bk1

            Case 3
                c_sel_Bk1 = c_sel_Bk1
                c_sel_Bk2 = c_sel_Bk1

        End Select

        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 1, sender.Width, sender.Height - 1, c_sel_Bk1, c_sel_Bk2)
        fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, c_sel_line2, 1)
        fc.gグラフィック関係.draw直線(g, 0, 0, sender.Width, 0, c_sel_line1, 1)

        Y = 0
        X = 0
        c = System.Drawing.Color.Black
        ' A row with an empty internal key gets only the background and border lines.
        If (cd_txt.内部キー <> "") Then
            Dim dataIndex As Integer
            ' The control's name ends in its 1-based position, so "MyButton3" gives dataIndex 2.
            ' That index picks the matching restriction button and check box, while the data row
            ' itself is picked by the internal key.
            dataIndex = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False) - 1


            Dim row事業所別 As c表示用_事業所別単位数 = Me.m事業所別_表示用単位数リスト(fc.ToInt(cd_txt.内部キー, False))
            With row事業所別
                ' An out-of-range index skips the side controls, but the row text is still drawn
                ' below.
                If ((0 <= dataIndex) And (dataIndex < Me.m制限給付ボタン_List.Length)) Then
                    Me.m制限給付ボタン_List(dataIndex)._My文字列 = ""
                    ' The button text is cleared first, so a null 給付管理 value leaves it empty.
                    ' Otherwise the value gets thousands separators and is fixed to 5 half-width
                    ' characters.
                    If (Not mAdo.isNullInt(.単位数_給付管理)) Then
                        Me.m制限給付ボタン_List(dataIndex)._My文字列 = fc.s文字関係.To文字列_半角文字数桁固定(Format(.単位数_給付管理, "##,###"), 5, True)
                    End If

                    Dim v As Boolean = True
                    ' The restriction button is hidden for service types 31, 32, 34, 35, 37, 52
                    ' and 55 and for the 特定施設版 and 特養版 codes, and shown for all others.
                    Select Case (.サービス種類)
                        Case "32", "37"
                            v = False

                        Case fc_.特定施設版_サービス種類.ToString(), "35"
                            v = False
                        Case Else

                    End Select
                    '-----------------------------------
                    Select Case (.サービス種類)
                        Case "31", "34"
                            v = False

                    End Select

                    '-----------------------------------
                    Select Case (.サービス種類)
                        Case fc.特養版_サービス種類.ToString(), "52"
                            v = False

                        Case "55"
                            v = False

                    End Select
                    '-----------------------------------
                    Me.m制限給付ボタン_List(dataIndex)._My文字表示位置 = en.文字列表示位置.Middle右寄位置
                    Me.m制限給付ボタン_List(dataIndex).Visible = v
                    Me.m制限給付ボタン_List(dataIndex).Refresh()

                    'チェックボックス
                    With Me.m実施チェックボックス_List(dataIndex)
                        ' The box is hidden while its Checked value is loaded. The CheckedChanged
                        ' handler ignores hidden boxes, so loading writes no flags back into the
                        ' unit-management rows. Afterwards the box is shown only in actual mode.
                        .Visible = False
                        If (fc.Is居宅支援モード) Then
                            .Checked = row事業所別.実施チェック
                        Else
                            .Checked = row事業所別.サービス提供_実績確認
                        End If

                        .Visible = Is実績
                        .BringToFront()
                    End With

                End If

                '-------------------------------------------------
                Select Case Status

                    Case 0, 1, 2, 3

                        ' Layout: a 10×10 swatch in the service type's colour at x 2, the short
                        ' service name at 14, the office number at 100, the office name cut to 38
                        ' half-width characters at 190, and the figures from 430.
                        Y = 2
                        c = PropIni_.SS_FaceColor(row事業所別.サービス種類, CType(255, FCLib.en.定義_透明度))
                        X = 2
                        fc.gグラフィック関係.draw四角形_塗りつぶし(g, X, Y, X + 10, Y + 10, c, c, 1)

                        c = System.Drawing.Color.Black
                        X = 14
                        fc.gグラフィック関係.draw文字列(g, X, Y, row事業所別.短縮_サービス種類名, c)

                        X = 100
                        fc.gグラフィック関係.draw文字列(g, X, Y, row事業所別.事業所番号, c)

                        X = 190

                        Dim s事業所1 As String = fc.s文字関係.Mid_半角文字数指定(row事業所別.事業所名, 38 _
                                                                            , False _
                                                                            )
                        fc.gグラフィック関係.draw文字列(g, X, Y, s事業所1, c)


                        X = 430
                        ' The six-space defaults keep the columns aligned when 給付管理 is null.
                        Dim s当月 As String = "      "
                        Dim s予定 As String = "      "
                        Dim s予定_当月の関係 As String = " "

                        If (Not mAdo.isNullInt(row事業所別.単位数_給付管理)) Then
                            If (Me.予定または実績モード = FCLib.en.プランまたは実績.プラン) Then
                                ' The format {0,6:##,##0} right-aligns to six characters, so 980
                                ' becomes "   980" and 1500 becomes " 1,500".
                                s予定 = String.Format("{0,6:##,##0}", row事業所別.単位数_予定分または実績分)

                                ' The 当月 column sums 単位数_当月利用分 over plan rows with the same
                                ' service type and office, and the symbol compares that sum with
                                ' the planned units. For example, 1,200 against 1,500 shows "1,200
                                ' < 1,500".
                                Dim v当月 As Integer = 0
                                For Each rcV In Me.m請求計算情報.DB単位数管理プラン_リスト
                                    If (row事業所別.サービス種類 = rcV.strサービス種類) Then
                                        If (row事業所別.FK_事業所番号 = rcV.FK_事業所) Then
                                            v当月 += rcV.単位数_当月利用分
                                        End If
                                    End If
                                Next
                                s当月 = String.Format("{0,6:##,##0}", v当月)
                                If (v当月 < row事業所別.単位数_予定分または実績分) Then
                                    s予定_当月の関係 = "<"

                                ElseIf (v当月 = row事業所別.単位数_予定分または実績分) Then
                                    s予定_当月の関係 = "="

                                ElseIf (v当月 > row事業所別.単位数_予定分または実績分) Then
                                    s予定_当月の関係 = ">"

                                End If

                            Else
                                ' In actual mode, the first column holds the actual units, and the
                                ' planned column and the symbol stay blank.
                                s当月 = String.Format("{0,6:##,##0}", row事業所別.単位数_予定分または実績分)

                            End If
                        End If
                        If (Me.Is実績) Then

                        End If

                        ' The remaining columns show 国保請求, 給付管理 and 超過分 units in the same six-wide
                        ' format.
                        fc.gグラフィック関係.draw文字列(g, X, Y _
                                                  , String.Format("{0} {1} {2}    {3,6:##,##0}   {4,6:##,##0}   {5,6:##,##0}" _
                                                                  , s当月, s予定_当月の関係, s予定 _
                                                                  , row事業所別.単位数_国保請求 _
                                                                  , row事業所別.単位数_給付管理 _
                                                                  , row事業所別.単位数_超過分) _
                                                  , c)


                End Select

            End With

        End If

    End Sub

    ''' <summary>
    ''' Writes a check box change into the unit-management row for its office line. The box's
    ''' position plus the list's top visible row gives the row: with the top at 4 and the third box
    ''' (index 2), that is row 6. Hidden boxes are ignored, which keeps loading during painting from
    ''' writing flags.
    ''' </summary>
    Private Sub クライアントForm_chk実施チェック_CheckedChanged(sender As Object, e As EventArgs)
        Dim chk As System.Windows.Forms.CheckBox = sender
        If (Not chk.Visible) Then Exit Sub

        Dim index As Integer
        For index = 0 To Me.m実施チェックボックス_List.Length - 1
            If (chk.Equals(Me.m実施チェックボックス_List(index))) Then
                Dim i事業所別index_top As Integer = Me.クライアントForm.lst事業所別_単位数._My行頭Index
                Dim i As Integer = i事業所別index_top + index

                If (0 <= i) And (i < Me.m事業所別_表示用単位数リスト.Length) Then
                    Dim rcV4_月単位情報 As cV4_請求_月単位情報 = Me.m請求計算情報.DB月単位情報_プラン
                    Dim rcV4管理DB_LIsts As List(Of cV4_単位数管理DB_データ) = Me.m請求計算情報.DB単位数管理プラン_リスト
                    If (Is実績) Then
                        rcV4管理DB_LIsts = Me.m請求計算情報.DB単位数管理実績_リスト
                        rcV4_月単位情報 = Me.m請求計算情報.DB月単位情報_実績
                    End If

                    ' Only the first row matching both office and service type is updated. In 居宅支援
                    ' mode it records 実施チェック and 実績回収フラグ, otherwise サービス提供_実績確認 and 提供実施フラグ, as
                    ' "1" when checked and empty when not. A non-empty 提供実施フラグ in the actual list
                    ' is what the 確定 check asks about.
                    For Each rcV4管理DB As cV4_単位数管理DB_データ In rcV4管理DB_LIsts
                        With rcV4管理DB
                            'あった => InvokeSaveData 計算します
                            If (.FK_事業所 = Me.m事業所別_表示用単位数リスト(i).FK_事業所番号) _
                                AndAlso (.strサービス種類 = Me.m事業所別_表示用単位数リスト(i).サービス種類) _
                                Then
                                If (fc.Is居宅支援モード) Then
                                    Me.m事業所別_表示用単位数リスト(i).実施チェック = chk.Checked
                                    .実績回収フラグ = VB.IIf(chk.Checked = True, "1", "")
                                Else
                                    Me.m事業所別_表示用単位数リスト(i).サービス提供_実績確認 = chk.Checked
                                    .提供実施フラグ = VB.IIf(chk.Checked = True, "1", "")
                                End If
                                Me.IsUpdate = True

                                Exit For

                            End If

                        End With
                    Next
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the restriction-value dialog for the office line beside the clicked button and applies
    ''' the result. The row is the list's top row plus the number after "btn制限給付", minus 1: with the
    ''' top at 4, "btn制限給付2" gives row 5.
    ''' </summary>
    Private Sub クライアントForm_btn制限給付_ボタン_Click(sender As Object, e As EventArgs)
        Dim ctl As MyButton = sender
        Dim i事業所別index_top As Integer = Me.クライアントForm.lst事業所別_単位数._My行頭Index
        Dim i As Integer
        Dim boolUpdate As Boolean = False

        i = i事業所別index_top + fc.ToInt(Mid(ctl.Name, Len("btn制限給付") + 1), False) - 1
        If (0 <= i) And (i < Me.m事業所別_表示用単位数リスト.Length) Then
            Dim rcV4_月単位情報 As cV4_請求_月単位情報 = Me.m請求計算情報.DB月単位情報_プラン
            Dim rcV4管理DB_LIsts As List(Of cV4_単位数管理DB_データ) = Me.m請求計算情報.DB単位数管理プラン_リスト
            If (Me.Is実績) Then
                rcV4_月単位情報 = Me.m請求計算情報.DB月単位情報_実績
                rcV4管理DB_LIsts = Me.m請求計算情報.DB単位数管理実績_リスト
            End If

            '表示用 事業所別 単位数 頭の情報をもとに単位数管理DB_Dataに書き込み
            For Each rcV4管理DB As cV4_単位数管理DB_データ In rcV4管理DB_LIsts
                With rcV4管理DB
                    If (.FK_事業所 = Me.m事業所別_表示用単位数リスト(i).FK_事業所番号) _
                            AndAlso (.strサービス種類 = Me.m事業所別_表示用単位数リスト(i).サービス種類) _
                            Then

                        '見つかった!!
                        Using f_dlg As New dlg制限給付値の設定
                        With f_dlg
                            ' The dialog is pre-filled with this month's usage, the self-pay units
                            ' and this service type's limit, taken from the current mode's month
                            ' record.
                            .Dlg制限給付値_当月単位数 = rcV4管理DB.単位数_当月利用分
                            .Dlg制限給付値_自費分単位数 = rcV4管理DB.単位数_自費分
                            .Dlg制限給付値_制限給付単位数 = rcV4_月単位情報.get_サービス種類別_制限給付値(rcV4管理DB.strサービス種類)


                            '限度対象外スケジュール はいつでも有
                            If ("2" = Mid(rcV4管理DB.サービス種類, 1, 1)) _
                                OrElse (38 = fc.ToInt(rcV4管理DB.サービス種類, False)) _
                                OrElse (39 = fc.ToInt(rcV4管理DB.サービス種類, False)) Then
                                .Dlg限度額基準外_単位数 = rcV4管理DB.単位数_限度対象外 + rcV4管理DB.単位数_限度対象外_超過分
                            End If

                            .Dlg区分支給限度 = Me.m請求計算情報.get請求計算用_区分支給限度額(予定または実績モード)
                            .ShowDialog(Run.メインフレームForm)
                            ' Cancel returns from the whole method, so nothing is written and
                            ' nothing is recalculated.
                            If (.DialogResult = DialogResult.Cancel) Then
                                Return
                            End If
                            ' On OK, the limit is stored on the month record for this service type
                            ' and as the row's 支給限度内単位数, and the self-pay value goes into 自費分.
                            rcV4_月単位情報.set_サービス種類別_制限給付値(rcV4管理DB.strサービス種類, .Dlg制限給付値_制限給付単位数)
                            rcV4管理DB.単位数_自費分 = .Dlg制限給付値_自費分単位数
                            rcV4管理DB.単位数_支給限度内単位数 = .Dlg制限給付値_制限給付単位数
                        End With
                        End Using
                        Dim txt As String = ""
                        Dim row事業所別 As c表示用_事業所別単位数 = c表示用_事業所別単位数.Find(Me.m事業所別_表示用単位数リスト, rcV4管理DB.FK_事業所, rcV4管理DB.strサービス種類)
                        If (row事業所別 IsNot Nothing) Then
                            boolUpdate = True

                            ' The display row mirrors the stored values: 給付管理 from the limit and
                            ' 超過分 from 自費分. The button text is left empty when there is no display
                            ' row or the limit is null.
                            row事業所別.単位数_給付管理 = rcV4_月単位情報.get_サービス種類別_制限給付値(rcV4管理DB.strサービス種類)
                            row事業所別.単位数_超過分 = rcV4管理DB.単位数_自費分
                            If (Not mAdo.isNullInt(row事業所別.単位数_給付管理)) Then
                                txt = Format(row事業所別.単位数_給付管理, "##,###")
                            End If
                        Else
                            txt = ""
                        End If

                        ctl._My文字列 = txt
                        ctl.Refresh()

                        Exit For
                    End If
                End With
            Next
        End If

        ' Marks the current mode as needing billing recalculation, then recalculates, redraws the
        ' provision table and flags the screen as updated.
        If (boolUpdate) Then
            If (Me.Isプラン) Then
                Me.mIsNeed請求計算_予定 = True

            Else
                Me.mIsNeed請求計算_実績 = True

            End If
            Me.calc請求計算()
            Me.dispView提供票(Me.m請求計算情報.提供票_画面または印刷用_リスト)
            Me.IsUpdate = True

        End If

    End Sub

#End Region

#Region "画面"

    ''' <summary>
    ''' Returns True whatever record is passed in.
    ''' </summary>
    Private Function is月単位_日割スケジュールチェック(clickObj As cV4_請求_基本) As Boolean
        Return (True)      '認知症対応型共同生活介護版 - HS はチェックなし
    End Function

    '-----------------------
    Private Function f_warning生活介護版_看取り介護加算と関連する加算算定不可(i予定または実績 As en.プランまたは実績, i利用者請求情報 As cV4_請求_利用者情報, i日付 As Integer) As Boolean
        ' No warning is given unless the month has both a start and an end date for the ターミナルケア加算
        ' period in the given mode.
        If (mAdo.isNullDate(i利用者請求情報.get_月単位_ターミナルケア加算_開始日(i予定または実績))) Then
        ElseIf (mAdo.isNullDate(i利用者請求情報.get_月単位_ターミナルケア加算_終了日(i予定または実績))) Then

        Else
            ' Builds the date for day i日付 of the billing month. If it lies within the period (for
            ' example period 10th–20th, day 15), a message names the addition that must be counted
            ' that day, and the function returns True. That addition is 医療連携加算 under GH
            ' authorisation and 夜間看護体制加算 otherwise.
            Dim d日付 As Date = fc.d日付関係.西暦YMD_Date日指定(i利用者請求情報.請求年月_月初, i日付)
            If (fc.d日付関係.Is期間の中に完全に含まれる(i利用者請求情報.get_月単位_ターミナルケア加算_開始日(i予定または実績), i利用者請求情報.get_月単位_ターミナルケア加算_終了日(i予定または実績) _
                                                    , d日付, d日付 _
                                                    )) Then
                Dim s As String = "夜間看護体制加算"
                If (m認証.Is認証_生活介護版_GH) Then
                    s = "医療連携加算"
                End If
                MsgBox(String.Format("看取り介護加算は{0}日の『{1}』が算定されていなければいけません。 ", i日付, s) _
                       , MsgBoxStyle.Information)

                Return True

            End If
        End If

        Return (False)

    End Function


    '--------------------------------------------------------
#End Region


End Class
