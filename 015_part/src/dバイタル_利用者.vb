''' <summary>
''' Runs a dialog for entering, editing or deleting one vital-sign record for a service user. The
''' caller sets the shared fields before showing it and reads them back after it closes. Load fills
''' the combos from the shared reference ranges and the current values. OK checks the date,
''' duplicate times, the schedule, blood pressure, temperature and weight, then copies the inputs
''' and the related-registration choices into the shared fields. The shared helpers take controls as
''' parameters instead of using this form's own. DBバイタルから経過記録や注意事項への保存Proc later reads those shared
''' fields to save the related records.
''' </summary>
Public Class dバイタル_利用者
    Public Shared Is新規 As Boolean
    Public Shared Is削除 As Boolean

    ''' <summary>
    ''' Times already recorded for this user. OK rejects a time equal to any entry, and it loops
    ''' over this list, so the list must be set before OK is pressed.
    ''' </summary>
    Public Shared 記録日時リスト As List(Of Date)

    ''' <summary>
    ''' On entry, this is the date and time shown on the form. After OK it holds the date and time
    ''' the user chose.
    ''' </summary>
    Public Shared 記録日時 As Date
    Public Shared 利用者名 As String
    Public Shared 性別と年齢 As String

    '-- 初期値情報
    Public Shared 脈拍, 呼吸, 血圧_高, 血圧_低, 体温, 酸素 As String
    ''' <summary>
    ''' Holds text encoded with EncodeChar. Load decodes it with DecodeChar.
    ''' </summary>
    Public Shared コメント As String
    ''' <summary>
    ''' Holds "integer.digit", or "" when both weight combos are empty.
    ''' </summary>
    Public Shared 体重 As String
    ''' <summary>
    ''' Each reference bound is a string. Load fills each combo from the upper bound down to the
    ''' lower one, so an upper bound below the lower bound leaves that combo with no items.
    ''' </summary>
    Public Shared 脈拍_基準_上限値, 脈拍_基準_下限値 As String
    Public Shared 呼吸_基準_上限値, 呼吸_基準_下限値 As String
    Public Shared 血圧_基準_上限値, 血圧_基準_下限値 As String
    ''' <summary>
    ''' These bounds go through Double.Parse, so they must be numeric strings or Load throws.
    ''' </summary>
    Public Shared 体温_基準_上限値, 体温_基準_下限値 As String
    Public Shared 酸素_基準_上限値, 酸素_基準_下限値 As String
    ''' <summary>
    ''' The lower bound is also used by combo_Focus when it rebuilds the low-pressure list.
    ''' </summary>
    Public Shared 血圧低_基準_上限値, 血圧低_基準_下限値 As String

    '-- 関連情報への登録
    Public Shared Is登録状況反映済み As Boolean
    ''' <summary>
    ''' Both isDataOK_支援経過など and setEnabled関連情報への登録 write these flags.
    ''' </summary>
    Public Shared Is支援経過にも登録, Is注意事項にも登録 As Boolean
    ''' <summary>
    ''' Nothing in this class sets these values. They are passed as they are to the save procedure.
    ''' </summary>
    Public Shared 支援経過など_Date登録日, 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告者, 支援経過など_報告者_氏名 As String
    Public Shared 支援経過など_報告連絡内容 As String

    ''' <summary>
    ''' The save procedure looks up the user by this key and returns False when the key is empty.
    ''' </summary>
    Public Shared FK_利用者 As String '--保存用
    Public Shared Is連絡メールにも通知 As Boolean
    Public Shared 連絡メール_グループ名 As String

    ''' <summary>
    ''' Loaded lazily by the save procedure the first time it runs.
    ''' </summary>
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' Cleared after the dialog closes by either OK or Cancel.
    ''' </summary>
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The reporter must be chosen before anything else is checked.
        If "" = MyCombo職員情報1._Selected職員Key Then MsgBox("報告者を選択してください") : Exit Sub
        If chk連絡メールで通知.Checked Then
            ' Index 0 is treated the same as having no selection.
            If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse cmb連絡メール_グループ.SelectedIndex = 0 Then MsgBox("メールグループを選択してください") : Exit Sub
        End If
        ' Only a valid, non-null date together with a valid time jumps to L_日時OK. Every other case
        ' falls through to the message.
        If Not IsDate(date記録日時._My日付) OrElse FCLib.mAdo.isNullDate(date記録日時._My日付) Then
        ElseIf IsDate(time記録日時.Text) Then
            GoTo L_日時OK
        End If
        MsgBox("記録日時を入力して下さい") : Exit Sub
L_日時OK:
        記録日時 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)

        Dim hit As Boolean = False
        ' The match must be exact, down to the minute, for the time to count as already recorded.
        For Each d記録日時 As Date In 記録日時リスト
            If d記録日時 = 記録日時 Then
                hit = True
                Exit For
            End If
        Next
        If hit Then
            MsgBox("指定の記録日時は、すでに記録済みです")
            Exit Sub
        End If

        '-- スケジュールチェック
        Dim sc_info As cデータ_利用者_スケジュール情報.cスケジュール情報 = 利用者_スケジュール.Find利用者(mFirstCare_共通情報.Selected利用者Key, 記録日時, False, False, True)
        If sc_info Is Nothing OrElse sc_info.Is外泊 Then
            Dim msg As String = ""
            If sc_info Is Nothing Then
                msg = "（スケジュールなし)"
            ElseIf sc_info.Is外泊 Then
                msg = "（外泊中）"
            End If

            If MsgBoxResult.No = MsgBox("利用者は、" & FCLib.fc.d日付関係.和暦YMDHM(記録日時) & " 時点では、" & vbCr & "不在" & msg & "ですが、設定を強行しますか？", MsgBoxStyle.YesNo) Then
                Exit Sub
            End If
        End If

        脈拍 = cmb脈拍.Text
        呼吸 = cmb呼吸.Text
        血圧_高 = cmb血圧_高.Text
        血圧_低 = cmb血圧_低.Text
        体温 = cmb体温.Text
        酸素 = cmb酸素.Text
        コメント = FCLib.fc.s文字関係.EncodeChar(txtコメント.Text, True)
        体重 = cmb体重.Text & "." & cmb体重_小数点第一位.Text : If "." = 体重 Then 体重 = ""
        ' Removes ".0" and then any dot, so a weight of ".0" counts as empty for the check below,
        ' and "65.0" becomes "65".
        Dim 体重チェック As String = Replace(Replace(体重, ".0", ""), ".", "")

        If "" = 体重チェック AndAlso "" = 脈拍 AndAlso "" = 呼吸 AndAlso "" = 血圧_高 AndAlso "" = 血圧_低 AndAlso "" = 体温 AndAlso "" = 酸素 AndAlso "" = コメント Then
            MsgBox("全ての項目が未入力です")
            Exit Sub
        End If

        ' The GoTo jumps into the next branch so both one-sided cases show the same message.
        If "" = 血圧_高 AndAlso "" <> 血圧_低 Then
            GoTo L_NG
        ElseIf "" <> 血圧_高 AndAlso "" = 血圧_低 Then
L_NG:       MsgBox("血圧の一方が未入力です。高／低ともに入力してください")
            Exit Sub
        ElseIf "" <> 血圧_高 AndAlso FCLib.fc.ToInt(血圧_高, False) <= FCLib.fc.ToInt(血圧_低, False) Then
            MsgBox("血圧の高／低が逆か、同じです")
            Exit Sub
        End If

        If "" = 体温 Then
            'No処理
        ElseIf 0 = FCLib.fc.ToInt(体温, False) OrElse 体温.EndsWith(".") Then
            MsgBox("体温の値が、不正です")
            Exit Sub
        End If

        ' Catches a decimal digit with no integer part, for example ".5".
        If "" = cmb体重.Text AndAlso "" <> cmb体重_小数点第一位.Text Then
            MsgBox("体重の値が、不正です")
            Exit Sub
        End If

        ' Also runs before delete, so the reporter and content rules apply on both paths.
        If Not isDataOK_支援経過など() Then
            Exit Sub
        End If

        ' The shared fields are already filled at this point, so the caller can read them once the
        ' dialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Always sets the category and the reporter. The related-registration flags change only when a
    ''' checkbox is ticked. The content text is required if any of the three checkboxes is on.
    ''' </summary>
    Private Function isDataOK_支援経過など() As Boolean
        支援経過など_分類 = "バイタル記録"
        支援経過など_報告者 = MyCombo職員情報1._Selected職員Key
        支援経過など_報告者_氏名 = "" : If "" <> 支援経過など_報告者 Then 支援経過など_報告者_氏名 = mCashManager.Get職員情報(支援経過など_報告者).氏名

        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked Then
            If "" = Replace(txt内容.Text, vbCrLf, "") Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                txt内容.Focus() : Return False
            End If
            ' Once this is true, a later Load restores the 注意事項 checkbox from the shared flag.
            Is登録状況反映済み = True
            Is支援経過にも登録 = chk経過記録にも反映.Checked
            Is注意事項にも登録 = chk注意事項にも反映.Checked

            支援経過など_報告連絡内容 = txt内容.Text
        End If

        ' Reset first so a mail choice from an earlier call does not carry over when the box is
        ' now unchecked.
        Is連絡メールにも通知 = False
        連絡メール_グループ名 = ""
        If chk連絡メールで通知.Checked Then
            If "" = Replace(txt内容.Text, vbCrLf, "") Then
                MsgBox("【関連情報への登録】の「内容」が未入力です")
                txt内容.Focus() : Return False
            End If

            支援経過など_報告連絡内容 = txt内容.Text
            ' The group name comes from the selected item's 内部キー, and DirectCast needs that item
            ' to be a cComboData.
            Is連絡メールにも通知 = chk連絡メールで通知.Checked
            連絡メール_グループ名 = DirectCast(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー

        End If

        Return True
    End Function

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves the shared value fields as they were.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Reads the shared fields, so the caller must set them before the form is shown.
    ''' </summary>
    Private Sub Dlgバイタル管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl記録日時.Text = FCLib.fc.d日付関係.和暦YMD(記録日時, False)
        lbl記録日時.Text &= FCLib.fc.d日付関係.曜日_カッコつき1文字(記録日時)
        lbl利用者名.Text = 利用者名
        lbl性別と年齢.Text = 性別と年齢
        ' The date control gets only the date part, and the time box gets HH:MM.
        Me.date記録日時._My日付 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(記録日時))
        Me.time記録日時.Text = FCLib.fc.d日付関係.時間HM(記録日時, False)

        '-- コンボの設定
        cmb脈拍.Text = 脈拍 : cmb脈拍.DropDownHeight = 152
        ' Every vital combo copies the pulse combo's drop-down height.
        cmb呼吸.Text = 呼吸 : cmb呼吸.DropDownHeight = cmb脈拍.DropDownHeight
        cmb血圧_高.Text = 血圧_高 : cmb血圧_高.DropDownHeight = cmb脈拍.DropDownHeight
        cmb血圧_低.Text = 血圧_低 : cmb血圧_低.DropDownHeight = cmb脈拍.DropDownHeight
        cmb体温.Text = 体温 : cmb体温.DropDownHeight = cmb脈拍.DropDownHeight
        cmb酸素.Text = 酸素 : cmb酸素.DropDownHeight = cmb脈拍.DropDownHeight
        txtコメント.Text = FCLib.fc.s文字関係.DecodeChar(コメント, True)

        '-- 体重
        Dim t体重 As String = 体重
        Dim t体重_小数点第一位 As String = ""
        ' Splits the stored weight into two parts. "65.5" gives "65" and "5", "65." gives "65" and
        ' "0", and "65" with no dot also gives "65" and "0".
        If InStr(t体重, ".") > 0 Then
            t体重 = Mid(t体重, 1, InStr(t体重, ".") - 1)
            t体重 = FCLib.fc.ToInt(t体重, False)
            t体重_小数点第一位 = Mid(体重, InStr(体重, ".") + 1)
            If "" = t体重_小数点第一位 Then t体重_小数点第一位 = "0"
        Else
            t体重_小数点第一位 = "0"
        End If

        ' Weight choices run from 110 down to 30, which is 81 items.
        For i As Integer = 110 To 30 Step -1
            cmb体重.Items.Add(CStr(i))
        Next
        cmb体重.Text = t体重
        For i As Integer = 0 To 9
            cmb体重_小数点第一位.Items.Add(CStr(i))
        Next
        ' The decimal is filled only when an integer part exists. Otherwise an empty weight would
        ' become ".0" and be rejected at OK.
        If "" <> t体重 Then
            cmb体重_小数点第一位.Text = t体重_小数点第一位
        End If

        ' The list is built in descending order. For example, upper 100 and lower 50 give 51
        ' items, from 100 down to 50.
        For i As Integer = FCLib.fc.ToInt(脈拍_基準_上限値, False) To FCLib.fc.ToInt(脈拍_基準_下限値, False) Step -1
            cmb脈拍.Items.Add(CStr(i))
        Next

        For i As Integer = FCLib.fc.ToInt(呼吸_基準_上限値, False) To FCLib.fc.ToInt(呼吸_基準_下限値, False) Step -1
            cmb呼吸.Items.Add(CStr(i))
        Next

        For i As Integer = FCLib.fc.ToInt(血圧_基準_上限値, False) To FCLib.fc.ToInt(血圧_基準_下限値, False) Step -1
            cmb血圧_高.Items.Add(CStr(i))
        Next

        For i As Integer = FCLib.fc.ToInt(血圧低_基準_上限値, False) To FCLib.fc.ToInt(血圧低_基準_下限値, False) Step -1
            cmb血圧_低.Items.Add(CStr(i))
        Next

        ' Works in tenths of a degree. Bounds of 37.5 and 35.0 give i from 375 to 350, which is 26
        ' items, "37.5" down to "35.0".
        For i As Integer = CInt(Double.Parse(体温_基準_上限値) * 10) To CInt(Double.Parse(体温_基準_下限値) * 10) Step -1
            Dim dbl As Double = i / 10
            cmb体温.Items.Add(Format(dbl, "00.0"))
        Next

        For i As Integer = FCLib.fc.ToInt(酸素_基準_上限値, False) To FCLib.fc.ToInt(酸素_基準_下限値, False) Step -1
            cmb酸素.Items.Add(CStr(i))
        Next

        ' All eight combos share the same key filter.
        For Each cmb As ComboBox In New ComboBox() {cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, cmb体重, cmb体重_小数点第一位}
            AddHandler cmb.KeyDown, AddressOf combo_ValueChanged
        Next
        ' The low-pressure list is rebuilt every time that combo gets focus.
        AddHandler cmb血圧_低.GotFocus, AddressOf combo_Focus

        ' The progress-record checkbox always starts from the settings value, not from the shared
        ' flag.
        chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.バイタル画面_経過記録へ反映しない
        chk連絡メールで通知.Checked = Is連絡メールにも通知
        If Not Is登録状況反映済み Then
        Else
            chk注意事項にも反映.Checked = Is注意事項にも登録
        End If
        ' Handlers are attached only after the initial Checked values are set, so setup does not
        ' fire them. The one call below applies the starting state.
        AddHandler chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)

        '-- 報告者
        MyCombo職員情報1._InitCombo(Nothing)
        ' When no reporter has been stored, the reporter defaults to the logged-in user.
        If "" = 支援経過など_報告者 Then
            MyCombo職員情報1._Selected職員Key = FCLib.PropRes.LoginUserId
        Else
            MyCombo職員情報1._Selected職員Key = 支援経過など_報告者
        End If
        txt内容.Text = 支援経過など_報告連絡内容

        ' Builds the mail-group combo and passes it the current 連絡メール_グループ名.
        Dim grpList As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, grpList, 連絡メール_グループ名, True)

        ' Hides the whole container of the mail checkbox unless the debug flag is set.
        If Not FCLib.PropIni.IsDebug_その他情報タブ表示 Then
            chk連絡メールで通知.Parent.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, arrow keys, Backspace and Delete. A dot is allowed in the temperature combo
    ''' only if it has no dot yet. In the weight combo a dot moves focus to the decimal combo. Every
    ''' other key is suppressed.
    ''' </summary>
    Private Sub combo_ValueChanged(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right, Keys.Back, Keys.Delete : Return
            Case Keys.D0 To Keys.D9 : Return
            Case Keys.NumPad0 To Keys.NumPad9 : Return

            Case Keys.Decimal, Keys.OemPeriod
                If sender.Equals(cmb体温) AndAlso cmb体温.Text.Contains(".") = False Then Return
                If sender.Equals(cmb体重) Then
                    Me.cmb体重_小数点第一位.Focus()
                End If
            Case Else
        End Select

        ' Also reached by a dot typed in weight, or anywhere except a first dot in temperature, so
        ' that dot never shows in the text.
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Signals deletion through Is削除 with the DialogResult set to OK, the same result as a save, so
    ''' the caller has to check Is削除.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        If Not isDataOK_支援経過など() Then Exit Sub

        If MsgBoxResult.No = MsgBox("削除しますか？", MsgBoxStyle.YesNo) Then
        Else
            Is削除 = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Restricts the low values to start one below the high value. For example, high 120 with a
    ''' lower bound of 40 gives 119 down to 40. If high is empty, the list stays as it is.
    ''' </summary>
    Private Sub combo_Focus(sender As Object, e As EventArgs)
        If "" = cmb血圧_高.Text Then
        Else
            cmb血圧_低.Items.Clear()
            For i As Integer = (FCLib.fc.ToInt(cmb血圧_高.Text, False) - 1) To FCLib.fc.ToInt(血圧低_基準_下限値, False) Step -1
                cmb血圧_低.Items.Add(CStr(i))
            Next
        End If
    End Sub

    Private Sub btnバイタル入力内容複写_Click(sender As Object, e As EventArgs) Handles btnバイタル入力内容複写.Click
        バイタル入力内容複写(cmb体重, cmb体重_小数点第一位, cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, txtコメント, txt内容)
    End Sub

    ''' <summary>
    ''' The admin name check ignores case. Clearing Checked fires this handler again, and that
    ''' second run updates the enabled state.
    ''' </summary>
    Private Sub chk経過記録にも反映_CheckedChanged(sender As Object, e As EventArgs)
        If sender.Equals(chk連絡メールで通知) AndAlso chk連絡メールで通知.Checked AndAlso LCase("admin") = LCase(FCLib.PropRes.LoginUserId) Then
            MsgBox("ユーザー（Admin）では、連絡メールを送信できません") : chk連絡メールで通知.Checked = False : Exit Sub
        End If
        setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)
    End Sub
    ''' <summary>
    ''' Enabled is true when any of the three boxes is checked, because the GoTo skips enabled =
    ''' True only when none is. It also writes the shared flags, and it toggles every Button and
    ''' TextBox in the first checkbox's parent container.
    ''' </summary>
    Public Shared Sub setEnabled関連情報への登録(chk経過記録にも反映 As CheckBox, chk注意事項にも反映 As CheckBox, chk連絡メールで通知 As CheckBox)
        Dim enabled As Boolean = False
        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked Then
        ElseIf chk連絡メールで通知.Checked Then
        Else
            GoTo L_NG
        End If
        enabled = True
L_NG:   Is支援経過にも登録 = chk経過記録にも反映.Checked
        Is注意事項にも登録 = chk注意事項にも反映.Checked

        Is連絡メールにも通知 = chk連絡メールで通知.Checked

        For Each ctl As Control In chk経過記録にも反映.Parent.Controls
            If TypeOf ctl Is Button OrElse TypeOf ctl Is TextBox Then
                ctl.Enabled = enabled
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds a text summary of the vital inputs in the content box. Pulse, respiration and blood
    ''' pressure stay on one line, each padded to 3 characters, for example "72 ". A line break
    ''' comes before temperature, or before oxygen if no break was added earlier. A memo header and
    ''' the comment follow.
    ''' </summary>
    Public Shared Sub バイタル入力内容複写(cmb体重 As ComboBox, cmb体重_小数点第一位 As ComboBox, cmb脈拍 As ComboBox, cmb呼吸 As ComboBox, cmb血圧_高 As ComboBox, cmb血圧_低 As ComboBox, cmb体温 As ComboBox, cmb酸素 As ComboBox, txtコメント As TextBox, txt内容 As TextBox)
        Dim txt As String = ""
        If cmb体重 IsNot Nothing AndAlso "" <> cmb体重.Text Then
            Dim txt体重 As String = cmb体重.Text
            If "" <> cmb体重_小数点第一位.Text Then txt体重 &= "." & cmb体重_小数点第一位.Text
            ' Val drops trailing zeros, so "65.0" is shown as "65Kg".
            txt &= "【体重】" & Val(txt体重) & "Kg"
        End If

        If "" <> cmb脈拍.Text Then txt &= "【脈拍】" & Mid(cmb脈拍.Text & "   ", 1, 3) & "回/分"
        If "" <> cmb呼吸.Text Then txt &= "【呼吸】" & Mid(cmb呼吸.Text & "   ", 1, 3) & "回/分"
        ' Only the high value is checked here. An empty low value is still padded and printed.
        If "" <> cmb血圧_高.Text Then txt &= "【血圧高/低】" & Mid(cmb血圧_高.Text & "   ", 1, 3) & "/" & Mid(cmb血圧_低.Text & "   ", 1, 3) & "mmHg"
        Dim 改行 As Boolean = False
        If "" <> cmb体温.Text Then
            If "" <> txt Then txt &= vbCrLf : 改行 = True
            txt &= "【体温】" & Mid(cmb体温.Text & "     ", 1, 5) & "℃ "
        End If
        If "" <> cmb酸素.Text Then
            If "" <> txt AndAlso Not 改行 Then txt &= vbCrLf
            txt &= "【血中酸素飽和度】" & Mid(cmb酸素.Text & "   ", 1, 3) & "％ " '-- ＭＡＸ３ケタ999％まで
        End If
        txt &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
        txt &= " -------------------------------------------------------" & vbCrLf
        txt &= txtコメント.Text
        txt内容.Text = txt
    End Sub

    ''' <summary>
    ''' Lists valid staff, plus the current reporter even if that person is not valid. The list is
    ''' sorted, and the first matching item is selected.
    ''' </summary>
    Public Shared Sub MakeCombo報告者(combo As ComboBox)
        Dim s As String = 支援経過など_報告者

        If "" = s Then s = FCLib.PropRes.LoginUserId

        Dim listItem As New List(Of cデータ_ログイン) '-- SortしたList

        For Each item As cデータ_ログイン In mCashManager.mSyokuinJoho
            If item Is Nothing Then Continue For
            If s <> item.SyokuinCode AndAlso Not item.IsYuko Then Continue For
            listItem.Add(item)
        Next

        listItem.Sort(New cSortデータ_ログイン)


        Dim cmbData As FCLib.cComboData = Nothing
        combo.Items.Clear()
        For Each item As cデータ_ログイン In listItem
            Dim combo_data As New FCLib.cComboData(item.Sei & " " & item.Mei, item.SyokuinCode)
            If cmbData Is Nothing Then If s = item.SyokuinCode Then cmbData = combo_data
            combo.Items.Add(combo_data)
        Next

        If cmbData IsNot Nothing Then combo.SelectedItem = cmbData

    End Sub

    ''' <summary>
    ''' Puts Nothing first, then admins before everyone else, then sorts by surname kana and then by
    ''' given-name kana.
    ''' </summary>
    Private Class cSortデータ_ログイン : Implements IComparer(Of cデータ_ログイン)
        Function Compare(x As cデータ_ログイン, y As cデータ_ログイン) As Integer Implements IComparer(Of cデータ_ログイン).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1

            If x.Is権限_Admin AndAlso Not y.Is権限_Admin Then Return -1
            If Not x.Is権限_Admin AndAlso y.Is権限_Admin Then Return 1

            '-- 職員番号は数値でない場合もあるのでフリガナにて ...
            If x.SeiFurigana < y.SeiFurigana Then Return -1
            If x.SeiFurigana > y.SeiFurigana Then Return 1

            If x.MeiFurigana < y.MeiFurigana Then Return -1
            If x.MeiFurigana > y.MeiFurigana Then Return 1

            Return 0
        End Function

    End Class

    ''' <summary>
    ''' Uses the shared registration fields filled in by this dialog. It returns False when no user
    ''' key is found, and it loads the mail group list with adoObj if that list is not loaded yet.
    ''' </summary>
    Public Shared Function DBバイタルから経過記録や注意事項への保存Proc(adoObj As FCLib.cAdo) As Boolean
        Dim objRiyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        If "" = objRiyosya.PK_Key Then Return False

        Dim 報告連絡内容 As String = 支援経過など_報告連絡内容
        If 連絡メール_グループ_リスト Is Nothing Then 連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(adoObj)
        Return mBrivariaModule.DB経過記録や注意事項への保存Proc(Is支援経過にも登録, Is注意事項にも登録, Is連絡メールにも通知, objRiyosya.PK_Key, 支援経過など_Date登録日, 支援経過など_Time登録日, 支援経過など_分類, 支援経過など_報告者, 報告連絡内容, 連絡メール_グループ_リスト, 連絡メール_グループ名, FCLib.fc.d日付関係.当日(False), adoObj)

    End Function
End Class
