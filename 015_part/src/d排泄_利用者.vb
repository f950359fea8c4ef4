' Runs a modal dialog that enters, changes or deletes one 排泄 record for a resident, using Shared
' fields as the exchange area between the caller and the form. The caller fills fields such as
' 記録日時, 排泄用具, 記録者 and ダイアログステータス before showing the dialog. Load copies those fields into the
' controls. OK_Button_Click validates the input, writes the values back and looks up a matching
' セットNo in M_記録設定_排泄アイコン, then closes with OK; btn削除 closes with OK and Is削除 set.
' DBバイタルから経過記録や注意事項への保存Proc later reads the same Shared flags and text to append rows to
' TBL_KAIGOSHIENKEIKA and T_利用者情報_注意事項 and to send a group mail. Because the state is Shared,
' values from one dialog stay in place for the next one unless they are overwritten.
Imports FCLib
Imports FCLib.DateJp
Imports FCLib.mAdo

Public Class d排泄_利用者


    ''' <summary>
    ''' Load blanks the time box for 新規 and 続けて登録. MakeCombo報告者 defaults the reporter to the login
    ''' user for 新規 and カレンダー新規. 変更 does neither.
    ''' </summary>
    Public Enum numダイアログステータス
        新規
        変更
        カレンダー新規
        続けて登録
    End Enum
    ''' <summary>
    ''' Set to True only when the dialog was closed through btnContinue, so the caller can tell the
    ''' two OK buttons apart.
    ''' </summary>
    Public Shared Is続けて登録 As Boolean = False
    Public Shared Is新規, Is削除 As Boolean
    ''' <summary>
    ''' Times already recorded for the resident; OK rejects an exact match. It must be assigned
    ''' before OK is pressed, because For Each over Nothing throws.
    ''' </summary>
    Public Shared 記録日時リスト As List(Of Date)
    ''' <summary>
    ''' 記録日時 is read by Load for the header and the date picker. OK overwrites it with the date and
    ''' time the user entered.
    ''' </summary>
    Public Shared 記録日時, 記録時間 As Date
    ''' <summary>
    ''' 排泄用具 holds tab-separated entries, and 失禁 is "1" when checked or "" otherwise.
    ''' </summary>
    Public Shared 利用者名, 性別と年齢, 記録者, 排泄用具, 失禁 As String
    Public Shared 排尿量, 排尿形態, 排便量, 排便形態 As String
    Public Shared コメント As String
    ''' <summary>
    ''' Integer.MinValue means no row of M_記録設定_排泄アイコン matched the entered combination.
    ''' </summary>
    Public Shared セットNo As Integer
    ''' <summary>
    ''' These flags, together with the 支援経過など_ fields, drive what DBバイタルから経過記録や注意事項への保存Proc writes.
    ''' </summary>
    Public Shared Is登録状況反映済み, Is支援経過にも登録, Is注意事項にも登録 As Boolean
    Public Shared 支援経過など_Date登録日, 支援経過など_Time登録日 As Date
    Public Shared 支援経過など_分類, 支援経過など_報告連絡内容 As String
    Public Shared FK_利用者 As String

    ''' <summary>
    ''' The mail step sends only to the first entry of 連絡メール_グループ_リスト whose グループ名 equals
    ''' 選択済み_連絡メール_グループ名.
    ''' </summary>
    Public Shared Is連絡メールにも通知 As Boolean
    Public Shared 連絡メール_グループ名 As String
    Public Shared 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public Shared 選択済み_連絡メール_グループ名 As String
    Public Shared 連絡メール用_コメント As String

    ''' <summary>
    ''' Built in OK for the month of 記録日時 only to check presence, and set to Nothing again when the
    ''' dialog closes.
    ''' </summary>
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    Public Shared ダイアログステータス As numダイアログステータス

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Is新規ボタンClick As Boolean = False
    ''' <summary>
    ''' Handles both OK_Button and btnContinue. Each failed check shows a message and returns,
    ''' leaving the dialog open with its input intact.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click, btnContinue.Click

        '入力チェック
        If IsDate(date記録日時._My日付) = False OrElse isNullDate(date記録日時._My日付) Then


        ElseIf IsDate(time記録日時.Text) = False Then

        Else
            GoTo L_OK

        End If

        MsgBox("記録日時を入力して下さい")
        Return

' The picker's date is turned into a western YMD string and joined to the typed time with a space,
' for example a time of 9:30, and the result is parsed back into one Date.
L_OK:
        記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)


        '日時重複チェック
        Dim Is重複 As Boolean = False
        ' The comparison is exact to the minute, so the same day at a different minute is
        ' accepted.
        For Each wkDate As Date In 記録日時リスト
            If wkDate = 記録日時 Then

                Is重複 = True
                Exit For
            End If
        Next

        If Is重複 Then
            MsgBox("指定の記録日時は、すでに記録済みです")
            Return
        End If

        ' 排泄用具 is tested through the label text, which Load and btn排泄用具変更 keep in step with the
        ' Shared value.
        If chk失禁.Checked = False AndAlso lbl排泄用具.Text = "" AndAlso cmb排尿量._Myデータ取得または設定 = "" AndAlso cmb排尿形態._Myデータ取得または設定 = "" _
            AndAlso cmb排便量._Myデータ取得または設定 = "" AndAlso cmb排便形態._Myデータ取得または設定 = "" AndAlso txtコメント.Text = "" Then

            MsgBox("全ての項目が未入力です")
            Return
        End If
        '利用者スケジュール情報の取得
        利用者_スケジュール = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(記録日時), False)

        'スケジュールの有無を確認
        Dim SL As cデータ_利用者_スケジュール情報.cスケジュール情報 = 利用者_スケジュール.Find利用者(mFirstCare_共通情報.Selected利用者Key, 記録日時, False, False, True)


        ' A missing schedule entry or an overnight absence does not block saving; the user is
        ' asked to confirm, and answering No aborts.
        If SL Is Nothing OrElse SL.Is外泊 Then
            Dim s外泊中 As String = ""
            If SL Is Nothing Then


                s外泊中 = "（スケジュールなし)"
            ElseIf SL.Is外泊 Then


                s外泊中 = "（外泊中）"
            End If
            If MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(記録日時) & " 時点では、" & vbCr & "不在" & s外泊中 & "ですが、設定を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then

                Return
            End If

        End If

        '報告者
        If cmb報告者名.SelectedItem Is Nothing Then


            ' After this check SelectedItem is never Nothing, so the IIf below always takes its
            ' 内部キー.
            MsgBox("報告者を選択してください")
            Return
        End If
        記録者 = IIf(cmb報告者名.SelectedItem Is Nothing, "", CType(cmb報告者名.SelectedItem, FCLib.cComboData).内部キー)
        '項目データの設定
        排尿量 = cmb排尿量._Myデータ取得または設定
        排尿形態 = cmb排尿形態._Myデータ取得または設定
        排便量 = cmb排便量._Myデータ取得または設定
        排便形態 = cmb排便形態._Myデータ取得または設定
        コメント = txtコメント.Text
        ' 失禁 is stored as the flag "1" or as an empty string, matching how Load reads it back.
        If chk失禁.Checked Then
            失禁 = "1"
        Else
            失禁 = ""
        End If

        ' Each condition becomes IS NULL for an empty value; otherwise the value is quoted with
        ' its single quotes doubled, so O'X becomes [排尿量] = 'O''X'.
        Dim where排泄用具, where排尿量, where排尿形態, where排便量, where排便形態 As String
        Dim whereコメント, where失禁 As String

        If 排泄用具 = "" Then
            where排泄用具 = "[排泄用具] is Null"
        Else
            where排泄用具 = "[排泄用具] = '" & Replace(排泄用具, "'", "''") & "'"
        End If
        If 排尿量 = "" Then
            where排尿量 = "[排尿量] is Null"
        Else
            where排尿量 = "[排尿量] = '" & Replace(排尿量, "'", "''") & "'"
        End If
        If 排尿形態 = "" Then

            where排尿形態 = "[排尿形態] is Null"
        Else
            where排尿形態 = "[排尿形態] = '" & Replace(排尿形態, "'", "''") & "'"
        End If
        If 排便量 = "" Then


            where排便量 = "[排便量] is Null"
        Else
            where排便量 = "[排便量] = '" & Replace(排便量, "'", "''") & "'"
        End If
        If 排便形態 = "" Then


            where排便形態 = "[排便形態] is Null"
        Else
            where排便形態 = "[排便形態] = '" & Replace(排便形態, "'", "''") & "'"
        End If
        ' The memo is matched in its EncodeChar form, and an empty encoded result is treated as
        ' NULL.
        If fc.s文字関係.EncodeChar(コメント, True) = "" Then


            whereコメント = "[コメント] is Null"
        Else
            whereコメント = "[コメント] = '" & Replace(fc.s文字関係.EncodeChar(コメント, True), "'", "''") & "'"
        End If
        If 失禁 = "" Then


            where失禁 = "[失禁] is Null"
        Else
            ' 失禁 can only be "1" here, so it is not escaped.
            where失禁 = "[失禁] = '" & 失禁 & "'"
        End If

        ' All seven conditions are joined with And, so a preset matches only when every field,
        ' including the empty ones, is identical.
        Dim wSQL As String = String.Format("select * from M_記録設定_排泄アイコン where {0} And {1} And {2} And {3} And {4} And {5} And {6}", where排泄用具, where排尿量, where排尿形態, where排便量, where排便形態, whereコメント, where失禁)

        Dim IsDB = New FCLib.cAdo(True)
        IsDB.GetRs(wSQL)

        ' The first matching row supplies セットNo.
        If IsDB.EOF = False Then

            セットNo = IsDB.GetInt("セットNo")
        Else

            セットNo = Integer.MinValue

        End If


        ' Checking either option requires 内容. The chosen 分類 is then saved into the history of both
        ' 支援経過(分類) and 注意事項(分類).
        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then


                MsgBox("【関連情報への登録】の「内容」が未入力です")
                Return
            End If
            Is登録状況反映済み = True
            Is支援経過にも登録 = chk経過記録にも反映.Checked
            Is注意事項にも登録 = chk注意事項にも反映.Checked
            ' This combo is never shown; it is used only to persist the history value under each
            ' item name in turn.
            Dim wcombo = New MyHistoryCombo
            wcombo._Myヒストリ項目名 = "支援経過(分類)"
            wcombo._Myデータ保存(支援経過など_分類)

            wcombo._Myヒストリ項目名 = "注意事項(分類)"
            wcombo._Myデータ保存(支援経過など_分類)

        End If

        ' Mail needs both 内容 and a reporter. The group key is taken from the mail group combo's
        ' selected item.
        If chk連絡メールで通知.Checked Then
            If "" = txt内容.Text Then


                MsgBox("【関連情報への登録】の「内容」が未入力です")
                Return
            End If
            If "" = cmb報告者名.Text Then


                MsgBox("【関連情報への登録】の「報告者」が未入力です")
                Return
            End If
            Is連絡メールにも通知 = chk連絡メールで通知.Checked
            連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー

        End If


        支援経過など_報告連絡内容 = txt内容.Text

        ' Is連絡メールにも通知 can also be set by setEnabled関連情報への登録, so the group is checked here
        ' whichever way the flag was raised.
        If Is連絡メールにも通知 And "" = 連絡メール_グループ名 Then
            MsgBox("連絡メールの送信先グループが選択されていません。")
            Return

        End If
        ' The button name decides whether the caller should reopen the dialog for another entry.
        If CType(sender, Button).Name = "btnContinue" Then
            Is続けて登録 = True
        Else
            Is続けて登録 = False
        End If

        ' Closing with OK is the caller's signal to read the Shared fields that were just written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub

    ''' <summary>
    ''' Cancel leaves all Shared fields as they were, apart from the schedule cache.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        利用者_スケジュール = Nothing
    End Sub


    ''' <summary>
    ''' A new record hides delete, and an existing one hides continue.
    ''' </summary>
    Private Sub Dlg排泄記録_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Is新規 Then


            btn削除.Visible = False
        Else

            btnContinue.Visible = False
        End If
        ' The header shows the Japanese-era date followed by the one-character weekday in
        ' brackets.
        lbl記録日時.Text = fc.d日付関係.和暦YMD(記録日時, False)
        lbl記録日時.Text += fc.d日付関係.曜日_カッコつき1文字(記録日時)
        lbl利用者名.Text = 利用者名
        lbl性別と年齢.Text = 性別と年齢

        ' Only the date part goes to the picker; the time is handled separately below.
        date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(記録日時))

        ' For new entries the time box starts empty, so the OK check forces the user to type a
        ' time.
        If ダイアログステータス = numダイアログステータス.新規 Or ダイアログステータス = numダイアログステータス.続けて登録 Then
            time記録日時.Text = ""
        Else
            time記録日時.Text = fc.d日付関係.時間HM(記録日時, False)
        End If


        Dim i As Integer


        '排泄用具
        lbl排泄用具.Text = ""
        ' The decoded value is split on tabs and shown with commas, so A<Tab>B becomes A,B. An
        ' empty value gives a single empty element and an empty label.
        Dim s() As String = Split(fc.s文字関係.DecodeChar(排泄用具, True), vbTab)
        For i = 0 To s.Length - 1


            lbl排泄用具.Text &= s(i)
            If i <> s.Length - 1 Then


                lbl排泄用具.Text &= ","
            End If
        Next

        '排尿量
        cmb排尿量._Myデータ読込み("", True, True)
        ' 排尿量 accepts free typing, limited to numbers, no IME and at most 10 characters.
        cmb排尿量.ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
        cmb排尿量._Myデータ取得または設定 = 排尿量
        cmb排尿量._is数値以外入力不許可 = True
        cmb排尿量.ComboBox1.ImeMode = Windows.Forms.ImeMode.Disable
        cmb排尿量.ComboBox1.MaxLength = 10

        '排尿形態
        cmb排尿形態._Myデータ読込み("", True, True)
        cmb排尿形態._Myヒストリデータの追加(New String() {""}, True)
        cmb排尿形態._Myデータ取得または設定 = 排尿形態

        '排便量 
        cmb排便量._Myデータ読込み("", True, True)
        cmb排便量._Myヒストリデータの追加(New String() {""}, True)
        cmb排便量._Myデータ取得または設定 = 排便量

        '排便形態
        cmb排便形態._Myデータ読込み("", True, True)
        cmb排便形態._Myヒストリデータの追加(New String() {""}, True)
        cmb排便形態._Myデータ取得または設定 = 排便形態

        'メモ
        txtコメント.Text = コメント
        txtコメント.MaxLength = 400

        '失禁
        If 失禁 = "1" Then
            chk失禁.Checked = True
        Else
            chk失禁.Checked = False
        End If
        ' The 経過記録 option starts as the inverse of the saved initial setting. The other two
        ' options always start unchecked.
        chk経過記録にも反映.Checked = Not mCashManager.m初期値情報.排泄管理画面_経過記録へ反映しない
        chk注意事項にも反映.Checked = False
        chk連絡メールで通知.Checked = False
        ' The handlers are attached only after the initial Checked values are set, so those
        ' assignments do not fire them. The state is then applied once explicitly.
        AddHandler chk経過記録にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf chk経過記録にも反映_CheckedChanged

        Call setEnabled関連情報への登録(Me.chk経過記録にも反映, Me.chk注意事項にも反映, chk連絡メールで通知)
        ' MakeCombo報告者 reads 記録者 and ダイアログステータス, so both must be set before the dialog loads.
        Call MakeCombo報告者(cmb報告者名)

        txt内容.Text = 支援経過など_報告連絡内容


        ' The fetched list is kept in 連絡メール_グループ_リスト because the save procedure searches it later.
        Dim lst連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)

        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, lst連絡メール_グループ_リスト, 連絡メール_グループ名, True)
        連絡メール_グループ_リスト = lst連絡メール_グループ_リスト


        ' Unless the debug flag is set, the whole container holding the mail option is hidden.
        If PropIni.IsDebug_その他情報タブ表示 = False Then

            chk連絡メールで通知.Parent.Visible = False
        End If
        txt内容.MaxLength = 1600
        ' A non-admin opening another staff member's record gets a read-only view; only Cancel
        ' stays usable.
        If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin = False _
            And 記録者 <> PropRes.LoginUserId And 記録者 <> "" Then
            Panel1.Enabled = False
            Panel3.Enabled = False
            GroupBox1.Enabled = False
            GroupBox3.Enabled = False
            OK_Button.Enabled = False
            btn削除.Enabled = False
            Cancel_Button.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Delete validates the related-information inputs only when one of the three options is
    ''' checked, and it skips the date and duplicate checks entirely.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click

        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked Then

            If "" = cmb報告者名.Text Then


                MsgBox("【関連情報への登録】の「報告者」が未入力です")
                Return
            End If
            If "" = txt内容.Text Then

                MsgBox("【関連情報への登録】の「内容」が未入力です")
                Return
            End If
            ' The Shared flag is kept in step with the checkbox by setEnabled関連情報への登録, so it
            ' reflects the current tick.
            If Is連絡メールにも通知 AndAlso "" = CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー Then


                MsgBox("連絡メールの送信先グループが選択されていません。")
                Return
            End If

            Is登録状況反映済み = True
            Is支援経過にも登録 = chk経過記録にも反映.Checked
            Is注意事項にも登録 = chk注意事項にも反映.Checked
            Is連絡メールにも通知 = chk連絡メールで通知.Checked
            連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー

            支援経過など_報告連絡内容 = txt内容.Text

        End If

        Is削除 = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub combo_Focus(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Replaces 内容 with a text summary of the current inputs.
    ''' </summary>
    Private Sub btnバイタル入力内容複写_Click(sender As Object, e As EventArgs) Handles btnバイタル入力内容複写.Click
        バイタル入力内容複写(Me.lbl排泄用具, Me.chk失禁, Me.cmb排尿量, Me.cmb排尿形態, Me.cmb排便形態, Me.cmb排便量, Me.txtコメント, Me.txt内容)

    End Sub
    ''' <summary>
    ''' Attached in Load to all three checkboxes.
    ''' </summary>
    Private Sub chk経過記録にも反映_CheckedChanged(sender As Object, e As EventArgs)
        '関連情報への登録のEnabled
        setEnabled関連情報への登録(Me.chk経過記録にも反映, Me.chk注意事項にも反映, Me.chk連絡メールで通知)
    End Sub
    ''' <summary>
    ''' Enables or disables every sibling of the checkboxes' container inside the grandparent
    ''' control, leaving the container itself enabled so the options can be re-ticked. It also
    ''' copies the three ticks into the Shared flags. The first checkbox must have a parent and a
    ''' grandparent.
    ''' </summary>
    Public Shared Sub setEnabled関連情報への登録(chk経過記録にも反映 As CheckBox, chk注意事項にも反映 As CheckBox, chk連絡メールで通知 As CheckBox)
        Dim Enabled関連情報への登録 As Boolean = False
        If chk経過記録にも反映.Checked OrElse chk注意事項にも反映.Checked OrElse chk連絡メールで通知.Checked Then
            Enabled関連情報への登録 = True
        End If
        Is支援経過にも登録 = chk経過記録にも反映.Checked
        Is注意事項にも登録 = chk注意事項にも反映.Checked
        Is連絡メールにも通知 = chk連絡メールで通知.Checked
        For Each ctl As Control In chk経過記録にも反映.Parent.Parent.Controls
            If ctl.Equals(chk経過記録にも反映.Parent) Then
            Else
                ctl.Enabled = Enabled関連情報への登録
            End If
        Next
    End Sub
    ''' <summary>
    ''' For example, 排尿量 100 with no 排尿形態 and an empty 排便量 gives 【排泄用具】…, then 【排尿量】100, then
    ''' 【排便】なし, each on its own line.
    ''' </summary>
    Public Shared Sub バイタル入力内容複写(lbl排泄用具 As Label, chk失禁 As CheckBox, cmb排尿量 As MySentakuCombo, cmb排尿形態 As MySentakuCombo, cmb排便形態 As MySentakuCombo, cmb排便量 As MySentakuCombo, txtコメント As TextBox, txt内容 As TextBox)

        Dim wkText As String = ""
        wkText &= "【排泄用具】" & lbl排泄用具.Text & vbCrLf
        If chk失禁.Checked Then
            wkText &= "失禁" & vbCrLf
        End If

        If cmb排尿量._Myデータ取得または設定 <> "" Then
            wkText &= "【排尿量】" & cmb排尿量._Myデータ取得または設定
        Else
            wkText &= "【排尿】なし"
        End If

        If cmb排尿形態._Myデータ取得または設定 <> "" Then
            wkText &= "【排尿形態】" & cmb排尿形態._Myデータ取得または設定
        End If

        ' Either branch above writes 排尿, so a line break always follows the urine part.
        If InStr(wkText, "排尿") > 0 Then
            wkText &= vbCrLf

        End If

        If cmb排便量._Myデータ取得または設定 <> "" Then
            wkText &= "【排便量】" & cmb排便量._Myデータ取得または設定
        Else
            wkText &= "【排便】なし"
        End If
        If cmb排便形態._Myデータ取得または設定 <> "" Then
            wkText &= "【排便形態】" & cmb排便形態._Myデータ取得または設定
        End If


        ' The memo is added below a dashed separator only when one was entered.
        If "" <> txtコメント.Text Then
            wkText &= vbCrLf
            wkText &= "メモ：" & vbCrLf
            wkText &= " -------------------------------------------------------" & vbCrLf
            wkText &= txtコメント.Text
        End If

        txt内容.Text = wkText
    End Sub
    ''' <summary>
    ''' Fills the reporter combo and chooses which staff key to select. It disables the combo when
    ''' the record belongs to another staff member.
    ''' </summary>
    Public Shared Sub MakeCombo報告者(combo As ComboBox)

        Dim selectSyokuinKey As String = 記録者
        '新規なら、ログインしている職員がデフォルト
        If ダイアログステータス = numダイアログステータス.新規 Or ダイアログステータス = numダイアログステータス.カレンダー新規 Then
            selectSyokuinKey = PropRes.LoginUserId
        End If

        '記録者（報告者)がログインしている職員でない場合→変更不可とする

        If selectSyokuinKey <> PropRes.LoginUserId Then
            ' An empty recorder falls back to the login user, and the combo stays enabled.
            If selectSyokuinKey <> "" Then

                combo.Enabled = False
            Else
                If "" = selectSyokuinKey Then


                    selectSyokuinKey = PropRes.LoginUserId
                End If
            End If
        End If

        Dim wList As List(Of cデータ_ログイン) = New List(Of cデータ_ログイン)
        For Each syokuin As cデータ_ログイン In mCashManager.mSyokuinJoho
            If syokuin Is Nothing Then

                Continue For
            End If
            ' Staff who are not IsYuko are kept only when they are the selected key, so an old
            ' recorder still appears in the list.
            If selectSyokuinKey = syokuin.SyokuinCode OrElse syokuin.IsYuko Then
            Else

                Continue For
            End If
            wList.Add(syokuin)

        Next
        ' The sort puts administrators first, then orders by surname reading and given-name
        ' reading.
        wList.Sort(New cSortデータ_ログイン())

        Dim sentaku As FCLib.cComboData = Nothing
        Dim newItem As FCLib.cComboData
        Dim newsyokuin As cデータ_ログイン
        combo.Items.Clear()
        For Each newsyokuin In wList

            newItem = New FCLib.cComboData(newsyokuin.Sei & " " & newsyokuin.Mei, newsyokuin.SyokuinCode)
            ' Only the first item whose code matches the key is selected.
            If sentaku Is Nothing Then


                If selectSyokuinKey = newsyokuin.SyokuinCode Then


                    sentaku = newItem
                End If
            End If
            combo.Items.Add(newItem)

        Next
        If sentaku IsNot Nothing Then
            combo.SelectedItem = sentaku
        End If


        '利用者は入力不可とします。
        If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin = False _
            And 記録者 <> "" Then

            ' Non-admins cannot change the reporter of any record that already has one.
            combo.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Entries that are Nothing sort before all others, although MakeCombo報告者 has already removed
    ''' them.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements IComparer(Of cデータ_ログイン)
        Public Function Compare(x As cデータ_ログイン, y As cデータ_ログイン) As Integer Implements IComparer(Of cデータ_ログイン).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1  'xを奥へ
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1 'yを奥へ
            If x.Is権限_Admin = True AndAlso y.Is権限_Admin = False Then Return -1
            If x.Is権限_Admin = False AndAlso y.Is権限_Admin = True Then Return 1
            If x.SeiFurigana < y.SeiFurigana Then Return -1
            If x.SeiFurigana > y.SeiFurigana Then Return 1
            If x.MeiFurigana < y.MeiFurigana Then Return -1
            If x.MeiFurigana > y.MeiFurigana Then Return 1

            Return 0
        End Function

    End Class
    ''' <summary>
    ''' Returns False without writing anything when FK_利用者 resolves to an empty PK_Key. Otherwise it
    ''' returns True, even if no option was set or no mail group matched.
    ''' </summary>
    Public Shared Function DBバイタルから経過記録や注意事項への保存Proc(adoObj As cAdo) As Boolean

        Dim RS = adoObj
        '経過記録や注意事項への保存
        Dim wRiyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

        If "" = wRiyosya.PK_Key Then
            Return False
        End If

        If Is支援経過にも登録 = True Then

            ' Seq番号 is one more than the resident's current maximum, so a maximum of 7 gives 8.
            RS.GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", TBL_KAIGOSHIENKEIKA, AdoMakeSqlWhere("", False), wRiyosya.PK_Key))
            Dim wSeqNo As Integer = Null2Int(RS.GetInt("cnt"))

            ' Opens the table for update and appends a new row, which the Set calls fill before
            ' Update commits it.
            RS.GetRs_Update(TBL_KAIGOSHIENKEIKA, "[更新キー] Is Not Null")
            RS.Append()


            RS.SetInt("Seq番号", wSeqNo + 1)
            RS.SetString("FK_利用者", wRiyosya.PK_Key)
            RS.SetString("姓名", wRiyosya.simei)
            RS.SetDate("年月日", 支援経過など_Date登録日)
            RS.SetDate("時刻", 支援経過など_Time登録日)
            RS.SetBoolean("印刷オプション", True)
            RS.SetString("分類", 支援経過など_分類)
            RS.SetString("報告者", 記録者)
            RS.SetString("支援経過内容", fc.s文字関係.EncodeChar(支援経過など_報告連絡内容, True))

            ' サービス名称 is 居住 in residence mode and 排泄 otherwise.
            If fc.Is居住モード Then
                RS.SetString("サービス名称", "居住")
            Else
                RS.SetString("サービス名称", "排泄")
            End If

            RS.Update()
            経過記録作成日_Update(adoObj, wRiyosya.PK_Key)
        End If


        If Is注意事項にも登録 = True Then

            RS.GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", "T_利用者情報_注意事項", AdoMakeSqlWhere("", False), wRiyosya.PK_Key))
            Dim wSeqNo As Integer = Null2Int(RS.GetInt("Cnt"))

            RS.GetRs_Update("T_利用者情報_注意事項", "[更新キー] Is Not Null")
            RS.Append()
            RS.SetInt("Seq番号", wSeqNo + 1)
            RS.SetString("区分", "")
            RS.SetString("FK_利用者", wRiyosya.PK_Key)
            RS.SetString("姓名", wRiyosya.simei)
            RS.SetDate("年月日", 支援経過など_Date登録日)
            RS.SetString("分類", 支援経過など_分類)
            RS.SetString("報告者", 記録者)
            ' The Shared text itself is cut to 1990 characters, so the mail body built later also
            ' uses the shortened text.
            If 支援経過など_報告連絡内容.Length >= 1990 Then
                支援経過など_報告連絡内容 = 支援経過など_報告連絡内容.Substring(0, 1990)

            End If

            ' The time prefix replaces the colon, so a time shown as 9:30 becomes 9時30分 排泄 on the
            ' first line.
            RS.SetString("内容", fc.s文字関係.EncodeChar(Replace(fc.d日付関係.時間HM(支援経過など_Time登録日, False), ":", "時") & _
                                "分 排泄" & vbCrLf & 支援経過など_報告連絡内容, True))
            RS.Update()
            経過記録作成日_Update(adoObj, wRiyosya.PK_Key)
        End If


        '連絡メールの送信
        If Is連絡メールにも通知 Then
            ' The send date is today, not the date of the record.
            Dim d送信日 As Date = fc.d日付関係.当日(False)
            For Each グループ As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ In 連絡メール_グループ_リスト
                If グループ.グループ名 = 選択済み_連絡メール_グループ名 Then
                    Dim sender送信者 As String = PropRes.LoginUserId
                    Dim mailTitle As String = "排泄記録"

                    Dim mailBody As String = wRiyosya.simei & " さま" & vbCrLf & vbCrLf & fc.d日付関係.和暦YMD(支援経過など_Time登録日, False) & _
                                             " " & Replace(fc.d日付関係.時間HM(支援経過など_Time登録日, False), ":", "時") & "分 排泄 【記録者】" & mCashManager.Get職員情報(記録者).氏名 & _
                                             vbCrLf & vbCrLf & 支援経過など_報告連絡内容
                    cデータ_連絡メール_グループ.メール_グループ送信(adoObj, グループ, sender送信者, d送信日, mailTitle, fc.s文字関係.EncodeChar(mailBody, True))
                    Exit For
                End If
            Next
        End If
        RS = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Passes the current tab-split list to the selection dialog. On OK it rebuilds the Shared
    ''' value tab-joined and the label comma-joined, decoding each entry for display only.
    ''' </summary>
    Private Sub btn排泄用具変更_Click(sender As Object, e As EventArgs) Handles btn排泄用具変更.Click
        Dim f As New d排泄_排泄用具

        f.排泄用具 = Split(排泄用具, vbTab)

        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

            排泄用具 = ""
            lbl排泄用具.Text = ""
            Dim i As Integer
            For i = 0 To f.排泄用具.Length - 1
                lbl排泄用具.Text &= fc.s文字関係.DecodeChar(f.排泄用具(i), True)
                排泄用具 &= f.排泄用具(i)
                If i <> f.排泄用具.Length - 1 Then
                    lbl排泄用具.Text &= ","

                    排泄用具 &= vbTab
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Today is accepted; only later dates are reset to today, with a message.
    ''' </summary>
    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim f As Form = Run.クライアントForm
        If date記録日時._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = fc.d日付関係.当日(False)
        End If

        f = Nothing
    End Sub

    Private Sub cmb排尿量__MySelectedValueChanged(sender As Object, e As EventArgs) Handles cmb排尿量._MySelectedValueChanged

    End Sub
End Class
