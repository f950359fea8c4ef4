' Drives the facility schedule screen for one selected user: it enables or disables the screen's
' controls, marks the selected month's plan as provisional when an edit starts, and rebuilds, lays
' out and paints the month view. disp利用者_プラン情報 loads the user's data, builds the month combo, runs
' the billing calculation and then calls dispViewMain, which reads the results from m請求計算情報.
' dispViewMain runs only while mIsNeedRefreshView is set, and it clears that flag on entry.
' mView表示形式 is the state shared by every layout routine and both paint handlers, and most of them
' position controls only in the _99 single-sheet print format. Both provision views receive the
' same data, and the 提供票1行表示 checkbox decides which one is visible.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり



#Region "初期化"

    ''' <summary>
    ''' Always resets IsUpdate to False, which turns off the save button through the property
    ''' setter. Printing also needs a selected user. The limit buttons and 実施 checkboxes are hidden,
    ''' and the checkboxes unchecked, whatever isEnabled is.
    ''' </summary>
    Private Sub enabledControls(ByVal isEnabled As Boolean)
        With クライアントForm
            .cmb対象年月.Enabled = isEnabled
            IsUpdate = False
            .btn印刷.Enabled = (isEnabled = True AndAlso mSelected利用者Key <> "")
            .btn状態_確定.Enabled = isEnabled
            .btn状態_暫定.Enabled = isEnabled
            .btnプランの一括削除.Enabled = isEnabled

            .baseサービス種類.Enabled = isEnabled
            .base事業所別_単位数.Enabled = isEnabled


            For Each Obj As MyButton In Me.m制限給付ボタン_List
                Obj.Visible = False
            Next
            For Each Obj As System.Windows.Forms.CheckBox In Me.m実施チェックボックス_List
                Obj.Visible = False
                Obj.Checked = False
            Next

            .btn外泊情報を反映.Enabled = isEnabled
            .btn食事情報を反映.Enabled = isEnabled

            ' These optional controls can be Nothing, so each one is checked before it is enabled.
            If Me.objCmb外泊日数指定 IsNot Nothing Then Me.objCmb外泊日数指定.Enabled = isEnabled
            If Me.objChk請求対象外 IsNot Nothing Then Me.objChk請求対象外.Enabled = isEnabled
            If Me.objBtnターミナルケア加算算定 IsNot Nothing Then Me.objBtnターミナルケア加算算定.Enabled = isEnabled
            If Me.objBtn所定疾患療養費算定 IsNot Nothing Then Me.objBtn所定疾患療養費算定.Enabled = isEnabled
            If Me.objBtn特別療養費 IsNot Nothing Then Me.objBtn特別療養費.Enabled = isEnabled

        End With
    End Sub

#Region " プロパティ "

    ''' <summary>
    ''' Setting True while in plan mode rewrites the selected month's state to 暫定 and refreshes the
    ''' combo row and state buttons. The save button follows the value in every case.
    ''' </summary>
    Public Overrides Property IsUpdate() As Boolean
        Get
            Return MyBase.IsUpdate
        End Get
        Set(ByVal Value As Boolean)
            MyBase.IsUpdate = Value

            With クライアントForm

                If Value = True Then

                    With クライアントForm.cmb対象年月
                        Dim objSelected_Cmb対象年月 As cComboData = .SelectedItem
                        ' With no month selected, only the save button is updated below.
                        If objSelected_Cmb対象年月 Is Nothing = False Then
                            ' Looks up the month's billing record by the combo item's internal
                            ' key.
                            Dim obj請求_月単位 As cV4_請求_月単位情報 = cV4_請求_月単位情報.Find(mCmb対象年月リスト, objSelected_Cmb対象年月.内部キー)

                            If obj請求_月単位 Is Nothing = False Then
                                With obj請求_月単位
                                    If Me.Isプラン = True Then
                                        .状態 = "暫定"  'プラン状態→暫定にする
                                        ' The combo row is rebuilt from the changed record so it
                                        ' shows the new state. mOldSelected_Cmb対象年月 is set to the
                                        ' same object so it matches the item that replaces the
                                        ' selected one.
                                        objSelected_Cmb対象年月 = .MakeCombo行情報
                                        Me.mOldSelected_Cmb対象年月 = objSelected_Cmb対象年月
                                    End If
                                End With

                                ' The combo handlers are removed while the selected item is
                                ' replaced, so that replacement does not run them.
                                RemoveHanlder_cmb対象年月()
                                .Items(クライアントForm.cmb対象年月.SelectedIndex) = objSelected_Cmb対象年月
                                AddHandler_cmb対象年月()

                                dispボタン_プラン状態()

                            End If
                        End If
                    End With
                End If

                .btn保存.Enabled = Value
            End With
        End Set
    End Property
#End Region '/プロパティ

    ''' <summary>
    ''' Order matters: the user's list and month combo are built first, and the billing calculation
    ''' is initialised and run before dispViewMain, which reads m請求計算情報.
    ''' </summary>
    Private Sub disp利用者_プラン情報()
        ' Filters by the selected user's key; the remaining format arguments are empty.
        Me.InvokeMakeList("[FK_利用者] = '{0}'", mSelected利用者Key, "", "", "", "")
        Me.make対象年月Combo()
        Me.dispボタン_プラン状態()

        Me.calcInit請求計算(False)
        Me.calc請求計算()
        Me.dispViewMain()
        Me.initボタン()

    End Sub

    Private Sub dispViewMain()
        If Me.mIsNeedRefreshView = False Then
            'プロセスを抜ける。
            Return
        End If

        ' The flag is cleared on entry, so later calls return at once until something sets it
        ' again.
        Me.mIsNeedRefreshView = False   'No Refresh

        c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.なし

        With クライアントForm
            Dim 予定日の共通な色 As System.Drawing.Color = System.Drawing.Color.FromArgb(160, 160, 160)
            Dim 予定実績の共通な色 As System.Drawing.Color = System.Drawing.Color.Black

            ' Uses the plan month record unless the screen shows actuals; the record is read only
            ' for the 特定施設 medical-linkage check below.
            Dim obj = Me.m請求計算情報.DB月単位情報_プラン
            If Me.Is実績 = True Then
                obj = Me.m請求計算情報.DB月単位情報_実績
            End If
            ' The terminal-care button text is black when an addition is registered, or, under the
            ' 特定施設 licence, when the medical-linkage value is non-empty. Otherwise it is gray.
            If Me.is加算情報の登録ダイアログの加算あり = True Then
                Me.objBtnターミナルケア加算算定.ForeColor = 予定実績の共通な色
            Else
                Me.objBtnターミナルケア加算算定.ForeColor = 予定日の共通な色

                If m認証.Is認証_生活介護版_特定施設 = True Then
                    If obj.特定施設_医療機関連携 <> "" Then
                        Me.objBtnターミナルケア加算算定.ForeColor = 予定実績の共通な色
                    End If
                End If
            End If

            ' The special treatment button is gray only when all three fee lists are empty.
            If Me.m請求計算情報.DB特別療養費_リスト.Count = 0 _
                        AndAlso Me.m請求計算情報.DB特定治療_リスト.Count = 0 _
                        AndAlso Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count = 0 Then
                Me.objBtn特別療養費.ForeColor = 予定日の共通な色
            Else
                Me.objBtn特別療養費.ForeColor = 予定実績の共通な色
            End If

            ' The base view is hidden while it is rearranged and shown again once it is filled.
            .baseビュー.Visible = False

            .lst事業所別_単位数.ListIndex = -1

        End With

        Me.layout単位数情報_負担額情報グループ() 'V45資料差込(レイアウト調整) 

        With クライアントForm
            ' The one-row view sits just under the date gauge with its scroll reset. The facility
            ' view copies its bounds so both occupy the same place, and the checkbox decides which
            ' one shows.
            With .Myビュー_提供票_1行表示1
                .Visible = Me.objChk提供票1行表示.Checked
                .Left = 0
                .Top = クライアントForm.pic曜日_日付ゲージ.Height
                .scrl提供票.Value = .scrl提供票.Minimum
                .BringToFront()
            End With

            クライアントForm.Myビュー_施設系_提供票1.Visible = Not Me.objChk提供票1行表示.Checked    '★ビュー表示
            クライアントForm.Myビュー_施設系_提供票1.Left = .Myビュー_提供票_1行表示1.Left
            クライアントForm.Myビュー_施設系_提供票1.Top = .Myビュー_提供票_1行表示1.Top
            クライアントForm.Myビュー_施設系_提供票1.Width = .Myビュー_提供票_1行表示1.Width
            クライアントForm.Myビュー_施設系_提供票1.Height = .Myビュー_提供票_1行表示1.Height
            クライアントForm.Myビュー_施設系_提供票1.scrl提供票.Value = .Myビュー_提供票_1行表示1.scrl提供票.Minimum
            クライアントForm.Myビュー_施設系_提供票1.BringToFront()

            クライアントForm.baseプラン状態.BringToFront()
        End With

        With クライアントForm
            ' Only the single-sheet print format sizes and fills the base view; other formats
            ' leave it as it is but still make it visible.
            Select Case Me.mView表示形式
                Case FCLib.en.View表示形式._99_施設系1枚印刷用

                    .baseビュー.Left = 32
                    .baseビュー.Width = 934
                    .baseビュー.Height = 304

                    Me.dispView提供票(Me.m請求計算情報.提供票_画面または印刷用_リスト)

                    Me.show事業所別単位数リスト()


            End Select


            クライアントForm.baseビュー.Visible = True

            クライアントForm.baseビュー.Refresh()
            .baseビュー.Focus()

            .cmb対象年月.Visible = True

            If Me.Isプラン = True Then
                ' The add-on service label shows when the active record's limit amount is above
                ' zero.
                .lbl上乗せサービス_設定中.Visible = Me.m請求計算情報.DB月単位情報_プラン.区分支給限度基準額 > 0
            Else
                .lbl上乗せサービス_設定中.Visible = Me.m請求計算情報.DB月単位情報_実績.区分支給限度基準額 > 0
            End If
        End With

        Me.layout曜日_日付ゲージ()  'V45資料差込(レイアウト調整) 

        Me.layout計画書の活動状況または回数()  'V45資料差込(レイアウト調整) 

        Me.layout青い線()

        ' Stops at the first item with an error code, so a refresh shows at most one message box.
        Dim objリスト = Me.m請求計算情報.提供票_月間スケジュールリスト
        If objリスト IsNot Nothing Then
            Dim Msg As String
            For Each Item As cV4_請求_基本 In objリスト
                If Item.エラーコード <> en.請求_基本_エラーコード.エラー_なし Then
                    Msg = "スケジュールのエラーが見つかりました - " & Item.エラーコード.ToString
                    Msg = Msg & vbCr & Item.Edit_エラーメッセージ
                    MsgBox(Msg)
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Both lines are 1 pixel thick. The horizontal line's top is base top + 2 + gauge height − 1;
    ''' for example, base top 100 and gauge 34 give 135. Its left and width depend on the view
    ''' format.
    ''' </summary>
    Private Sub layout青い線()

        With Me.pic月間ビュー_青い横線_上段
            .Width = 1
            .BringToFront()
            .Left = クライアントForm.baseビュー.Left + 2
            .Top = 2 + クライアントForm.baseビュー.Top + クライアントForm.pic曜日_日付ゲージ.Height - 1

            If Me.mView表示形式 = FCLib.en.View表示形式._01_日付方向 Then
                .Left = 248
                .Width = 716
            ElseIf Me.mView表示形式 = FCLib.en.View表示形式._02_時間方向 Then
                .Left = 248
                .Width = 100
            ElseIf Me.mView表示形式 = FCLib.en.View表示形式._03_複数日表示 Then
                .Left = 248
                .Width = 716
            ElseIf Me.mView表示形式 = FCLib.en.View表示形式._99_施設系1枚印刷用 Then
                .Left = 34
                .Width = 930
            Else
                .Width = 100
            End If

            .Height = 1
            .Refresh()
        End With

        With Me.pic月間ビュー_青い縦線
            .Height = 1
            .BringToFront()
            .Left = 2 + クライアントForm.baseビュー.Left + 10
            .Top = クライアントForm.baseビュー.Top
            .Width = 1
            ' Only in the print format does the vertical line span the full base view height,
            ' fixed at x 918. In other formats it stays 1×1 near the base view's left edge.
            If Me.mView表示形式 = FCLib.en.View表示形式._99_施設系1枚印刷用 Then
                .Height = クライアントForm.baseビュー.Height
                .Left = 918
                .Top += 0
            End If
            .Visible = True

        End With
    End Sub

    ''' <summary>
    ''' A 651-pixel width fits 31 days at the 21-pixel day width used by disp曜日_日付ゲージ (31 × 21 =
    ''' 651).
    ''' </summary>
    Private Sub layout曜日_日付ゲージ()
        With クライアントForm.pic曜日_日付ゲージ

            Select Case mView表示形式
                Case FCLib.en.View表示形式._99_施設系1枚印刷用

                    .Left = 232
                    .Height = 34
                    .Width = 651

            End Select
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' The panel is hidden only in the time-direction format. In the multi-day and print formats it
    ''' sits just right of the gauge; in print that is 232 + 651 = 883.
    ''' </summary>
    Private Sub layout計画書の活動状況または回数()
        With クライアントForm.pic計画活動_提供回数
            .Visible = (mView表示形式 <> FCLib.en.View表示形式._02_時間方向)
            Select Case mView表示形式


                Case FCLib.en.View表示形式._03_複数日表示, FCLib.en.View表示形式._99_施設系1枚印刷用

                    .Top = クライアントForm.pic曜日_日付ゲージ.Top
                    .Left = クライアントForm.pic曜日_日付ゲージ.Left + クライアントForm.pic曜日_日付ゲージ.Width
                    .Height = 34
                    .Width = 48

                    With クライアントForm.lst週間活動_提供回数
                        .Left = クライアントForm.pic計画活動_提供回数.Left
                        .Width = クライアントForm.pic計画活動_提供回数.Width
                        ' The list below takes the rest of the base view height; in the print
                        ' format that is 304 − 34 = 270.
                        .Height = クライアントForm.baseビュー.Height - クライアントForm.pic計画活動_提供回数.Height
                        With .VScrollBar1
                            .SmallChange = 1
                            .LargeChange = 16
                            .Minimum = 0
                            .Maximum = 23
                        End With
                        クライアントForm.lst週間活動_提供回数.SetVScroll_TopIndex(7)
                    End With

            End Select
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Paint handler that does nothing in design mode. It draws two gradient bands (rows 0–18 and
    ''' 18–34) with a separator line, then a gray and white border on the left and a gray line on
    ''' the right edge.
    ''' </summary>
    Private Sub disp計画活動_提供回数タイトル(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        If fc._Isデザインモード Then Exit Sub
        With クライアントForm
            Dim g As Graphics = e.Graphics
            Dim 背景グラデ1_開始色 As Color = Nothing
            Dim 背景グラデ1_最終色 As Color = Nothing
            Dim 表示倍率 As Double = 1
            With .pic計画活動_提供回数
                Dim X1 As Integer = 0
                Dim W As Integer = .Width
                Dim Y1 As Integer = 0
                Dim H As Integer = 18

                背景グラデ1_開始色 = Color.FromArgb(230, 234, 237)
                背景グラデ1_最終色 = Color.FromArgb(212, 216, 220)
                fc.gグラフィック関係.draw四角形_グラデーション(g, X1, Y1, X1 + W - 1, H, 背景グラデ1_最終色, 背景グラデ1_開始色)
                Y1 = Y1 + 17 : fc.gグラフィック関係.draw直線(g, X1, Y1, X1 + W - 1, Y1 + H - 0, Color.FromArgb(228, 230, 233), 1)
                Y1 = Y1 + 1

                H = 16
                背景グラデ1_開始色 = Color.FromArgb(231, 235, 238)
                背景グラデ1_最終色 = Color.FromArgb(215, 219, 223)
                fc.gグラフィック関係.draw四角形_グラデーション(g, X1, Y1, X1 + W - 1, Y1 + H, 背景グラデ1_最終色, 背景グラデ1_開始色)

                Y1 = クライアントForm.pic曜日_日付ゲージ.Height - 1
                fc.gグラフィック関係.draw直線(g, X1 + 0, 0, X1 + 0, Y1, Color.FromArgb(168, 168, 168), 1)
                fc.gグラフィック関係.draw直線(g, X1 + 1, 0, X1 + 1, Y1, Color.White, 1)
                fc.gグラフィック関係.draw直線(g, X1 + W - 1, 0, X1 + W - 1, Y1, Color.FromArgb(168, 168, 168), 1)
            End With
        End With
    End Sub

    ''' <summary>
    ''' Paint handler for the day header. The month comes from the shared base year-month, replaced
    ''' by the selected combo month when there is one.
    ''' </summary>
    Private Sub disp曜日_日付ゲージ(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        If fc._Isデザインモード Then Exit Sub
        Dim g As Graphics = e.Graphics
        Dim 月初 As Date
        Dim 文字列 As String = ""

        '日付ゲージ用変数-------->
        Dim DayCount As Integer
        Dim mDay_Start As Integer
        Dim mDay_End As Integer
        '-----------------------<

        月初 = fc.d日付関係.月初(mFirstCare_共通情報.Selected基準年月)
        If Me.propSelected_Cmb対象年月 IsNot Nothing = True Then
            月初 = Me.propSelected_対象年月_年月日
        End If
        ' DayCount is the day number of the month's last day; for April that is 30.
        DayCount = fc.d日付関係.日付D_Int(fc.d日付関係.月末(月初))
        Dim fnt_week As New Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        With クライアントForm
            Dim 背景グラデ1_開始色 As Color = Nothing
            Dim 背景グラデ1_最終色 As Color = Nothing
            Dim 表示倍率 As Double = 1
            Dim X1 As Integer = 0
            Dim W As Integer = 100
            Dim Y1 As Integer = 0
            Dim H As Integer = 18

            背景グラデ1_開始色 = Color.FromArgb(230, 234, 237)
            背景グラデ1_最終色 = Color.FromArgb(212, 216, 220)
            fc.gグラフィック関係.draw四角形_グラデーション(g, X1, Y1, .pic曜日_日付ゲージ.Width, H, 背景グラデ1_最終色, 背景グラデ1_開始色)
            Y1 = Y1 + 17 : fc.gグラフィック関係.draw直線(g, X1, Y1, .pic曜日_日付ゲージ.Width, Y1 + H - 0, Color.FromArgb(228, 230, 233), 1)
            Y1 = Y1 + 1

            H = 16
            背景グラデ1_開始色 = Color.FromArgb(231, 235, 238)
            背景グラデ1_最終色 = Color.FromArgb(215, 219, 223)
            fc.gグラフィック関係.draw四角形_グラデーション(g, X1, Y1, .pic曜日_日付ゲージ.Width, Y1 + H, 背景グラデ1_最終色, 背景グラデ1_開始色)

            Y1 = .pic曜日_日付ゲージ.Height - 1
            fc.gグラフィック関係.draw直線(g, X1 + 0, 0, X1 + 0, Y1, Color.White, 1)

            Select Case mView表示形式
                Case FCLib.en.View表示形式._99_施設系1枚印刷用

                    ' In the print format each day is a 21-pixel column. Day i starts at (i − 1) ×
                    ' 21, so day 3 starts at 42; the date is drawn on the upper row and the
                    ' weekday character below it.
                    mDay_Start = 0
                    Dim 一日の幅 As Integer = 21
                    For i As Integer = 1 To DayCount
                        ' w1 runs 1–7 from Sunday, matching its use as a position in "日月火水木金土".
                        Dim w1 As Integer = fc.d日付関係.曜日_Index(DateSerial(Year(月初), Month(月初), i), True)
                        Dim 表示文字 As String = i
                        Dim 文字列の大きさ As SizeF = fc.gグラフィック関係.calc文字列_高さと幅(g, 表示文字, fnt_week)
                        Dim 座席の色 As System.Drawing.Color = System.Drawing.Color.White

                        ' The focused day gets a white fill before its text is drawn.
                        If Me.mフォーカス日付 = i Then
                            fc.gグラフィック関係.draw四角形_塗りつぶし(g, mDay_Start + 2, 1, mDay_Start + 一日の幅, 34, 座席の色, 座席の色, 1)
                        End If


                        Dim IsHoliday As Boolean = mCashManager.Holiday.IsHoliday(DateSerial(Year(月初), Month(月初), i))
                        座席の色 = Color.Black
                        ' Sunday is tested first, so a holiday that falls on a Sunday turns red
                        ' but gets no holiday box.
                        If w1 = 1 Then
                            座席の色 = System.Drawing.Color.FromArgb(195, 64, 64)
                        ElseIf IsHoliday = True Then
                            座席の色 = System.Drawing.Color.FromArgb(195, 64, 64)
                            fc.gグラフィック関係.draw四角形(g, mDay_Start + 2, 2, mDay_Start + 一日の幅 - 2, 16, 座席の色, 1)
                        ElseIf w1 = 7 Then
                            座席の色 = System.Drawing.Color.Blue
                        End If
                        ' Centres the text: start + (21 − text width) / 2.
                        fc.gグラフィック関係.draw文字列(g, mDay_Start + CInt((一日の幅 - 文字列の大きさ.Width) / 2), 00 + 4, 表示文字, 座席の色)
                        fc.gグラフィック関係.draw直線(g, mDay_Start + 一日の幅, 00 + 4, mDay_Start + 一日の幅, 16 - 1, Color.FromArgb(168, 168, 168), 1)
                        fc.gグラフィック関係.draw直線(g, mDay_Start + 一日の幅 + 1, 00 + 4, mDay_Start + 一日の幅 + 1, 16 - 1, Color.White, 1)

                        表示文字 = Mid$("日月火水木金土", w1, 1)
                        文字列の大きさ = fc.gグラフィック関係.calc文字列_高さと幅(g, 表示文字, fnt_week)
                        fc.gグラフィック関係.draw文字列(g, mDay_Start + CInt((一日の幅 - 文字列の大きさ.Width) / 2), 20 + 0, 表示文字, 座席の色)

                        ' Marks the care-level change day with a colored vertical line below the
                        ' date row.
                        If i = Myビュー_施設系_提供票._My要介護度変更日 Then
                            fc.gグラフィック関係.draw直線(g, mDay_Start + 1, 18, mDay_Start + 1, 18 + 42, Myビュー_施設系_提供票._My要介護度変更日_色, 1)
                        End If
                        mDay_Start = mDay_Start + 一日の幅
                    Next
            End Select
        End With

        ' The font is created on every paint, so it is disposed here.
        fnt_week.Dispose()

    End Sub
    ''' <summary>
    ''' Only the print format moves these groups. The unit group goes to top 486, and the burden
    ''' group takes the same top and aligns left with the per-office unit panel.
    ''' </summary>
    Private Sub layout単位数情報_負担額情報グループ()
        With クライアントForm
            Select Case mView表示形式
                Case FCLib.en.View表示形式._99_施設系1枚印刷用
                    .grp単位数情報.Top = 331 + 155
                    .grp負担額情報.Top = .grp単位数情報.Top
                    .grp負担額情報.Left = .base事業所別_単位数.Left
            End Select
        End With
    End Sub
    Private Sub showビュー表示後のコントロール()

        With クライアントForm
            Dim flg訪問系のサービス種類あり As Boolean = False
            For Each obj As cV4_提供票_画面や印刷など In .Myビュー_提供票_1行表示1.利用提供票_予定と実績マージ済み_リスト
                Select Case obj.intサービス種類
                    Case 21, 24
                    Case 22
                    Case 25
                    Case fc.特養版_サービス種類
                    Case 52
                    Case Else
                        Select Case obj.strサービス種類
                            Case "2A", "2B", "55" '施設系の時は変わる
                            Case Else
                                Continue For
                        End Select
                End Select
                flg訪問系のサービス種類あり = True
                Exit For
            Next
        End With


        With クライアントForm
            ' These controls are hidden, and the combos and terminal-care button are enabled only
            ' when a user key is selected.
            Me.objLbl居住種類の理由.Visible = False
            Me.objCmb居住種類の理由.Visible = False
            Me.objCmb居住種類の理由.Enabled = (mSelected利用者Key <> "")
            Me.objCmb外泊日数指定.Enabled = (mSelected利用者Key <> "")
            Me.objBtnターミナルケア加算算定.Enabled = (Me.mSelected利用者Key <> "")
        End With
    End Sub

    ''' <summary>
    ''' Pushes the month start, the merged plan-and-actual list and the expired-insurance flag into
    ''' the one-row view. The facility view then copies them so both views show the same data.
    ''' </summary>
    Private Sub dispView提供票(ByRef i請求計算後の提供票リスト As List(Of cV4_提供票_画面や印刷など))

        With クライアントForm
            With .Myビュー_提供票_1行表示1
                .Visible = Me.objChk提供票1行表示.Checked

                ._My当月 = Me.m請求計算情報.請求年月_月初
                .利用提供票_予定と実績マージ済み_リスト = i請求計算後の提供票リスト
                ._Myエラー月表示 = Me.m請求計算情報.Is保険証期限切れ

                .Refresh()
            End With

            クライアントForm.Myビュー_施設系_提供票1.Visible = Not Me.objChk提供票1行表示.Checked    '★ビュー表示
            クライアントForm.Myビュー_施設系_提供票1.Width = .Myビュー_提供票_1行表示1.Width
            クライアントForm.Myビュー_施設系_提供票1.Height = .Myビュー_提供票_1行表示1.Height
            クライアントForm.Myビュー_施設系_提供票1._My当月 = .Myビュー_提供票_1行表示1._My当月
            クライアントForm.Myビュー_施設系_提供票1.利用提供票_予定と実績マージ済み_リスト = .Myビュー_提供票_1行表示1.利用提供票_予定と実績マージ済み_リスト
            クライアントForm.Myビュー_施設系_提供票1._Myエラー月表示 = .Myビュー_提供票_1行表示1._Myエラー月表示
            クライアントForm.Myビュー_施設系_提供票1.Refresh()     '★ビュー表示

        End With

        ' Runs after both views are filled, to set the controls that depend on the selected user.
        Me.showビュー表示後のコントロール()

    End Sub

#End Region


End Class
