' A modal dialog for entering one vital-signs record, with all input and output passed through the
' class's Shared fields. The caller sets the fields before showing the form. Load copies them into
' the controls and fills each numeric combo from its reference range. OK validates the entry,
' writes the values and the related-record settings back to the same fields, and closes with
' DialogResult.OK; Cancel leaves the fields unchanged. A KeyDown filter keeps the numeric combos
' to digits, and the diastolic list is rebuilt on focus so it stays below the systolic value.
Imports FCLib
Public Class dバイタル_一覧設定
    ''' <summary>
    ''' The Shared fields serve both as input to Load and as the result of OK, so the caller reads
    ''' them back after the dialog returns OK.
    ''' </summary>
    Public Shared 記録日時 As Date
    Public Shared 利用者名 As String
    Public Shared 性別と年齢 As String
    Public Shared 脈拍, 呼吸, 血圧_高, 血圧_低, 体温, 酸素, 体重, コメント As String

    Public Shared 脈拍_基準_上限値 As String
    Public Shared 脈拍_基準_下限値 As String
    Public Shared 呼吸_基準_上限値 As String
    Public Shared 呼吸_基準_下限値 As String
    Public Shared 血圧_基準_上限値 As String
    Public Shared 血圧_基準_下限値 As String
    Public Shared 体温_基準_上限値 As String
    Public Shared 体温_基準_下限値 As String
    Public Shared 酸素_基準_上限値 As String
    Public Shared 酸素_基準_下限値 As String

    Public Shared 血圧低_基準_上限値 As String
    Public Shared 血圧低_基準_下限値 As String

    Public Shared Is登録状況反映済み As Boolean
    Public Shared Is支援経過にも登録 As Boolean
    Public Shared Is注意事項にも登録 As Boolean

    Public Shared 支援経過など_Date登録日 As Date
    Public Shared 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類 As String
    Public Shared 支援経過など_報告者 As String
    Public Shared 支援経過など_報告者_氏名 As String
    Public Shared 支援経過など_報告連絡内容 As String
    Public Shared FK_利用者 As String

    Public Shared Is連絡メールにも通知 As Boolean
    Public Shared 連絡メール_グループ名 As String
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' The checks run in a fixed order and only the first failure is shown. Every value field is
    ''' assigned before validation, so a rejected attempt still leaves the typed values in the
    ''' Shared fields.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        脈拍 = cmb脈拍.Text
        呼吸 = cmb呼吸.Text
        血圧_高 = cmb血圧_高.Text
        血圧_低 = cmb血圧_低.Text
        体温 = cmb体温.Text
        酸素 = cmb酸素.Text
        コメント = txtコメント.Text
        体重 = cmb体重.Text & "." & cmb体重_小数点第一位.Text
        ' When both weight parts are empty the concatenation is just ".", so this turns it into an
        ' empty value.
        If 体重 = "." Then 体重 = ""

        ' Strips ".0" and then any ".", so "65.0" becomes "65" and ".0" becomes "". A decimal
        ' digit alone therefore doesn't count as an entry in the all-empty check.
        Dim Work As String = Replace(Replace(体重, ".0", ""), ".", "")

        '（コンボボックスのStrの判定・・・['(Coboボックスのテキスト)' = '現在保持している文字列'　という表記）
        If cmb報告者名.SelectedItem Is Nothing Then
            MsgBox("報告者を選択してください")
        ElseIf "" = 脈拍 AndAlso "" = 呼吸 AndAlso "" = 血圧_高 AndAlso "" = 血圧_低 AndAlso "" = 体温 AndAlso "" = 酸素 AndAlso "" = コメント AndAlso "" = Work Then
            MsgBox("全ての項目が未入力です")
        ElseIf "" = 血圧_高 AndAlso "" <> 血圧_低 OrElse "" <> 血圧_高 AndAlso "" = 血圧_低 Then
            MsgBox("血圧の一方が未入力です。高／低ともに入力してください")
        ElseIf "" <> 血圧_高 AndAlso fc.ToInt(血圧_高, False) <= fc.ToInt(血圧_低, False) Then
            MsgBox("血圧の高／低が逆か、同じです")

        ElseIf "" <> 体温 AndAlso (0 = fc.ToInt(体温, False) OrElse 体温.EndsWith(".")) Then
            MsgBox("体温の値が、不正です")

        ElseIf "" = cmb体重.Text AndAlso "" <> cmb体重_小数点第一位.Text Then
            MsgBox("体重の値が、不正です")
        Else
            ' The content text is required (line breaks ignored) only when either related-record
            ' box is checked. The category and content are set only in that case.
            If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked Then
                If "" = Replace(txt内容.Text, vbCrLf, "") Then
                    MsgBox("【関連情報への登録】の「内容」が未入力です")
                    Exit Sub
                End If
                ' Once set to True, this flag makes a later Load restore the notes checkbox from
                ' Is注意事項にも登録.
                Is登録状況反映済み = True
                支援経過など_分類 = "バイタル記録"
                支援経過など_報告連絡内容 = txt内容.Text
            End If

            Is支援経過にも登録 = chk経過記録にも反映.Checked
            Is注意事項にも登録 = chk注意事項にも反映.Checked

            Dim objData As cComboData = CType(cmb報告者名.SelectedItem, cComboData)
            支援経過など_報告者 = objData.内部キー
            支援経過など_報告者_氏名 = objData.表示テキスト情報(0).表示テキスト

            '■ 連絡メールで通知にチェックがある場合、内容（注意事項より）を格納する
            Is連絡メールにも通知 = False
            連絡メール_グループ名 = ""
            ' The mail path repeats the empty-content check, because mail can be checked with both
            ' record boxes unchecked.
            If chk連絡メールで通知.Checked Then
                If "" = Replace(txt内容.Text, vbCrLf, "") Then
                    MsgBox("【関連情報への登録】の「内容」が未入力です")
                    Exit Sub
                End If
                支援経過など_報告連絡内容 = txt内容.Text
                Is連絡メールにも通知 = chk連絡メールで通知.Checked
                連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー
            End If

            ' Setting DialogResult before Close is what tells the caller to read the Shared
            ' fields.
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub Dlgバイタル管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The date label gets the Japanese-era date followed by the bracketed weekday; the next
        ' label gets the era date with hour and minute.
        lbl記録年月日.Text = fc.d日付関係.和暦YMD(記録日時, False)
        lbl記録年月日.Text &= fc.d日付関係.曜日_カッコつき1文字(記録日時)

        lbl記録日時.Text = fc.d日付関係.和暦YMDHM(記録日時)
        lbl利用者名.Text = 利用者名
        lbl性別と年齢.Text = 性別と年齢

        cmb脈拍.Text = 脈拍
        ' 152 pixels, reused by the other vital-sign combos.
        cmb脈拍.DropDownHeight = 152
        cmb呼吸.Text = 呼吸
        cmb呼吸.DropDownHeight = cmb脈拍.DropDownHeight
        cmb血圧_高.Text = 血圧_高
        cmb血圧_高.DropDownHeight = cmb脈拍.DropDownHeight
        cmb血圧_低.Text = 血圧_低
        cmb血圧_低.DropDownHeight = cmb脈拍.DropDownHeight
        cmb体温.Text = 体温
        cmb体温.DropDownHeight = cmb脈拍.DropDownHeight
        cmb酸素.Text = 酸素
        cmb酸素.DropDownHeight = cmb脈拍.DropDownHeight
        txtコメント.Text = コメント

        'ここで体重に値をセットする（itemのadd 110～30)
        Dim i体重_整数 As Integer
        ' Whole-kilogram choices run from 110 down to 30, and the decimal combo holds 0 through 9.
        For i体重_整数 = 110 To 30 Step -1
            cmb体重.Items.Add(CStr(i体重_整数))
        Next
        Dim i体重_小数点第一位 As Integer
        For i体重_小数点第一位 = 0 To 9
            cmb体重_小数点第一位.Items.Add(CStr(i体重_小数点第一位))
        Next

        ' Splits a stored weight into the two combos. "65.3" gives 65 and 3, "65." gives 65 and 0,
        ' and "65" gives 65 and 0.
        If "" <> 体重 AndAlso 0 < CDbl(体重) Then
            Dim s整数 As String = 体重
            Dim s小数第一位 As String = ""
            If 0 < InStr(s整数, ".") Then
                s整数 = Mid(s整数, 1, InStr(s整数, ".") - 1)
                s整数 = CStr(fc.ToInt(s整数, False))
                s小数第一位 = Mid(体重, InStr(体重, ".") + 1)
                If "" = s小数第一位 Then s小数第一位 = "0"
            Else
                s小数第一位 = "0"
            End If
            cmb体重.Text = s整数
            ' The decimal combo is filled only when there is an integer part.
            If "" <> s整数 Then cmb体重_小数点第一位.Text = s小数第一位
        Else
            cmb体重.Text = ""
            cmb体重_小数点第一位.Text = ""
        End If

        '*********
        ' ComboboxにKeyDownイベントハンドラー : combo_ValueChanged を追加する
        '----------------------------------------------------------------------------------------
        Dim intWork脈拍上限値 As Integer = fc.ToInt(脈拍_基準_上限値, False)
        Dim intWork脈拍下限値 As Integer = fc.ToInt(脈拍_基準_下限値, False)
        ' Each list runs from the upper limit down to the lower one. If the upper limit is below
        ' the lower, the list stays empty.
        For cnt As Integer = intWork脈拍上限値 To intWork脈拍下限値 Step -1
            cmb脈拍.Items.Add(CStr(cnt))
        Next

        Dim intWork呼吸上限値 As Integer = fc.ToInt(呼吸_基準_上限値, False)
        Dim intWork呼吸下限値 As Integer = fc.ToInt(呼吸_基準_下限値, False)
        For cnt As Integer = intWork呼吸上限値 To intWork呼吸下限値 Step -1
            cmb呼吸.Items.Add(CStr(cnt))
        Next

        Dim intWork血圧_上限値 As Integer = fc.ToInt(血圧_基準_上限値, False)
        Dim intWork血圧_下限値 As Integer = fc.ToInt(血圧_基準_下限値, False)
        For cnt As Integer = intWork血圧_上限値 To intWork血圧_下限値 Step -1
            cmb血圧_高.Items.Add(CStr(cnt))
        Next

        Dim int血圧低_上限値 As Integer = fc.ToInt(血圧低_基準_上限値, False)
        Dim int血圧低_下限値 As Integer = fc.ToInt(血圧低_基準_下限値, False)
        For cnt As Integer = int血圧低_上限値 To int血圧低_下限値 Step -1
            cmb血圧_低.Items.Add(CStr(cnt))
        Next

        ' Temperatures are stepped in tenths by scaling by 10. For example, a range of 37.5 to
        ' 35.0 becomes 375 to 350, which produces "37.5", "37.4" … "35.0".
        Dim intWork体温_上限値 As Integer = CInt(Double.Parse(体温_基準_上限値) * 10)
        Dim intWork体温_下限値 As Integer = CInt(Double.Parse(体温_基準_下限値) * 10)
        For cnt As Integer = intWork体温_上限値 To intWork体温_下限値 Step -1
            Dim dlb温度 As Double = cnt / 10
            cmb体温.Items.Add(Format(dlb温度, "00.0"))
        Next

        Dim intWork酸素_上限値 As Integer = fc.ToInt(酸素_基準_上限値, False)
        Dim intWork酸素_下限値 As Integer = fc.ToInt(酸素_基準_下限値, False)
        For cnt As Integer = intWork酸素_上限値 To intWork酸素_下限値 Step -1
            cmb酸素.Items.Add(CStr(cnt))
        Next


        'Comboboxの配列を定義しくれーたをセットする。
        Dim arrayCmb() As ComboBox = {cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, cmb体重, cmb体重_小数点第一位}
        ' Handlers are attached in code at each Load, once per combo.
        Dim singleCombo As ComboBox
        For Each singleCombo In arrayCmb
            AddHandler singleCombo.KeyDown, AddressOf Me.combo_ValueChanged
        Next
        ' Only the diastolic combo gets the focus handler that rebuilds its list.
        AddHandler cmb血圧_低.GotFocus, AddressOf Me.combo_Focus

        '＜保存項目＞
        chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.バイタル画面_経過記録へ反映しない
        chk連絡メールで通知.Checked = Is連絡メールにも通知
        If Is登録状況反映済み = True Then
            chk注意事項にも反映.Checked = Is注意事項にも登録
        Else
        End If

        'イベントハンドラー追加
        AddHandler chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged '■ 2018/04/12追加（連絡メール初版）

        dバイタル_利用者.setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)

        ' The reporter is copied to dバイタル_利用者 before MakeCombo報告者 runs, so that shared field there
        ' holds this dialog's value during the combo build.
        dバイタル_利用者.支援経過など_報告者 = 支援経過など_報告者

        dバイタル_利用者.MakeCombo報告者(cmb報告者名)

        txt内容.Text = 支援経過など_報告連絡内容

        '■連絡メール用　送信先グループをマスタから一覧表示する
        Dim グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, グループ_リスト, 連絡メール_グループ名, True)

        '■2018/05/04 無効なら、連絡メールチェックボックス、機能、を隠す
        If PropIni.IsDebug_その他情報タブ表示 = False Then
            ' This hides the checkbox's whole parent container, not only the checkbox.
            chk連絡メールで通知.Parent.Visible = False
        End If


    End Sub

    ' 数値入力用コンボボックスのKeyDownイベントハンドラー
    Private Sub combo_ValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' キーを識別 --- (*4)
        Select Case e.KeyCode

            ' Keys that exit here pass through, and every other key falls to the suppression at
            ' the end.
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete '←とBackspaceキーは有効とする
                Exit Sub
            Case Keys.NumPad0 To Keys.NumPad9 '0～9までのテンキーは有効とする
                Exit Sub
            Case Keys.D0 To Keys.D9 '0～9までの数字は有効とする
                Exit Sub
            ' A dot is let through only in the temperature combo, and only if it has no dot yet.
            ' In the weight combo the dot is swallowed and focus moves to the decimal combo.
            Case Keys.OemPeriod, Keys.Decimal
                If sender.Equals(cmb体温) Then
                    If Not cmb体温.Text.Contains(".") Then
                        Exit Sub  '体温時点はいれとく
                    End If
                End If
                If sender.Equals(cmb体重) Then cmb体重_小数点第一位.Focus()
            Case Else
                '上記以外をすべて無効とする
        End Select
        e.SuppressKeyPress = True '押されたキーを無効にする

    End Sub

    ''' <summary>
    ''' Rebuilds the diastolic choices from the systolic value minus one down to the reference lower
    ''' limit. For example, a systolic of 130 gives 129 downward. When systolic is empty, the
    ''' previous list is left in place.
    ''' </summary>
    Private Sub combo_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If "" = cmb血圧_高.Text Then Exit Sub
        cmb血圧_低.Items.Clear()
        Dim int血圧低_上限値 As Integer = fc.ToInt(cmb血圧_高.Text, False) - 1
        '血圧高より高い値は表示しない
        Dim int血圧低_下限値 As Integer = fc.ToInt(血圧低_基準_下限値, False)
        For cnt As Integer = int血圧低_上限値 To int血圧低_下限値 Step -1
            cmb血圧_低.Items.Add(CStr(cnt))
        Next

    End Sub

    ''' <summary>
    ''' Passes every input control to dバイタル_利用者.バイタル入力内容複写.
    ''' </summary>
    Private Sub btnバイタル入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnバイタル入力内容複写.Click
        dバイタル_利用者.バイタル入力内容複写(cmb体重, cmb体重_小数点第一位, cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, txtコメント, txt内容)
    End Sub

    ''' <summary>
    ''' Shared by all three related-record checkboxes, and re-applies the enabled state after any
    ''' change.
    ''' </summary>
    Private Sub chk経過記録にも反映_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If sender.Equals(chk連絡メールで通知) Then
            'ユーザーが管理者(Admin)の時、［連絡メール］でチェックボックスをチェックすると、送信不可でのメッセージが表示される。
            If True = chk連絡メールで通知.Checked AndAlso LCase("admin") = LCase(PropRes.LoginUserId) Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
                chk連絡メールで通知.Checked = False
                Exit Sub
            End If
        End If

        dバイタル_利用者.setEnabled関連情報への登録(chk経過記録にも反映, chk注意事項にも反映, chk連絡メールで通知)

    End Sub

End Class
