' Dialog for entering, editing or deleting one vital-signs record (weight, pulse, respiration,
' blood pressure, temperature, oxygen, comment) for a care recipient. The constructor only stores
' its arguments; Load fills the widgets, builds the combo value ranges from the stored
' initial-value settings, wires change handlers and sets what the login user may edit. Every save
' path runs Is必須項目未入力 first and then SaveData, which writes under mLock and may also post to
' notices or contact mail. SaveData reports its outcome through m保存成功, and the form closes with OK
' only when that is True.
Imports FCLib
Public Class dケア記録_バイタル
    ''' <summary>
    ''' Record being edited; for a new record Load replaces it with a fresh instance, so the object
    ''' passed to the constructor is not used then.
    ''' </summary>
    Dim mdata As cデータ_バイタル
    Dim Is新規 As Boolean
    ''' <summary>
    ''' Set only in SaveData's Finally block; each caller reads it right after SaveData to decide
    ''' whether to close.
    ''' </summary>
    Dim m保存成功 As Boolean
    ''' <summary>
    ''' Report deadline; Nothing means no deadline. Load fills it from mdata and the report-save
    ''' button fills it from the period dialog.
    ''' </summary>
    Dim m通知期限日 As Date
    Dim m設定画面ID As en.設定画面ID
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' Filled in Load from the group list that also fills the mail-group combo, then passed to the
    ''' notice proc when saving or deleting.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String
    ''' <summary>
    ''' When True, Load hides the recipient and date labels and moves the layout up.
    ''' </summary>
    Dim Is名前非表示 As Boolean = True
    ''' <summary>
    ''' Only stores its arguments; all widget setup waits for Load, which needs mdata and the flags
    ''' set here.
    ''' </summary>
    Sub New(_Is名前非表示 As Boolean, 
            _mdata As cデータ_バイタル, _Is新規 As Boolean, _設定画面ID As en.設定画面ID)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Is名前非表示 = _Is名前非表示
        mdata = _mdata
        Is新規 = _Is新規
        m設定画面ID = _設定画面ID
    End Sub

    ''' <summary>
    ''' Returns True after showing a message at the first failed check. Order: reporter, date/time,
    ''' duplicate timestamp, future date, contract schedule, all-empty, blood-pressure pair,
    ''' temperature, weight, then notice content and mail group.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean

        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Return True
        End If

        ' The date must both parse and not be the null date, and the time text must parse as a
        ' date.
        If DateJpModule.IsDate(date記録日時._My日付) Then
            If mAdo.isNullDate(date記録日時._My日付) Then
                MsgBox("記録日時を入力して下さい")
                Return True
            ElseIf time記録日時.Text.IsDate Then
                '問題なし
            Else
                MsgBox("記録日時を入力して下さい")
                Return True
            End If
        Else
            MsgBox("記録日時を入力して下さい")
            Return True
        End If

        '新規、または日時が変わっていたなら
        If Is新規 OrElse mdata.記録日時 <> DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text) Then
            ' Runs only for new records or a changed timestamp, so an edit that keeps its own time
            ' does not match itself. Single quotes in the key are doubled.
            Dim sql_ = String.Format(" [FK_利用者] = '{0}' And [記録日時] = '{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text))
            With fc.AdoObj_Seq
                If 0 < .GetRs_SelectCount("T_日常業務_バイタル", sql_) Then
                    MsgBox("指定の記録日時は、すでに記録済みです")
                    Return True
                End If
            End With
        End If
        ' Only the date part is compared with today's date, so today passes and any later day
        ' fails.
        If date記録日時._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)) Then
            MsgBox("当日以降の日付は設定できません")
            Return True
        End If

        '利用者の契約期間との判断を行う
        If cケア記録.Is利用者スケジュール存在チェック(date記録日時._My日付, mdata.FK_利用者) = False Then
            ' No message is shown here.
            Return True
        End If

        ' txt内容 is not part of this check; only the vitals and the comment count.
        If "" = cmb体重.Text AndAlso
           "" = cmb体重_小数点第一位.Text AndAlso
           "" = cmb脈拍.Text AndAlso
           "" = cmb呼吸.Text AndAlso
           "" = cmb血圧_高.Text AndAlso
           "" = cmb血圧_低.Text AndAlso
           "" = cmb体温.Text AndAlso
           "" = cmb酸素.Text AndAlso
           "" = txtコメント.Text Then
            MsgBox("全ての項目が未入力です")
            Return True
        End If

        ' AndAlso binds tighter than OrElse, so this is true exactly when one of high and low is
        ' filled and the other is empty.
        If "" = cmb血圧_高.Text AndAlso "" <> cmb血圧_低.Text OrElse
           "" <> cmb血圧_高.Text AndAlso "" = cmb血圧_低.Text Then
            MsgBox("血圧の一方が未入力です。高／低ともに入力してください")
            Return True
        End If
        ' Both values are filled by now. For example 120/80 passes, while 80/120 or 100/100 fail.
        If "" <> cmb血圧_高.Text AndAlso cmb血圧_高.Text.ToInt <= cmb血圧_低.Text.ToInt Then
            MsgBox("血圧の高／低が逆か、同じです")
            Return True
        End If
        If "" <> cmb体温.Text Then
            ' Rejects text ending in a dot such as "36." and any text whose ToInt gives 0.
            If 0 = cmb体温.Text.ToInt OrElse cmb体温.Text.EndsWith(".") Then
                MsgBox("体温の値が、不正です")
                Return True
            End If
        End If

        ' A decimal digit with no whole-number part is rejected; a whole number with no decimal
        ' digit is allowed.
        If "" = cmb体重.Text AndAlso "" <> cmb体重_小数点第一位.Text Then
            MsgBox("体重の値が、不正です")
            Return True
        End If

        ' Either reflect option needs content text. Mail also needs a group, and index 0 counts as
        ' no group chosen.
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then

            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return True
            End If

            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse
                    0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Return True
                End If
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' In report screen mode the widgets are not copied into mdata; only the screen ID and deadline
    ''' change before the write. Exceptions are shown and swallowed, and the result ends up in
    ''' m保存成功.
    ''' </summary>
    Private Sub SaveData()
        ' Stores the enum's numeric value as text.
        mdata.設定画面ID = CInt(m設定画面ID).ToString  '実際に選択していることを示す

        If m設定画面ID <> en.設定画面ID.レポート Then

            If Is新規 Then
                mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                mdata.氏名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei   '保険証用に、わざとdataからでなくて、利用者情報から取得
            End If

            mdata.職員コード = MyCombo職員情報1._Selected職員Key
            mdata.職員名 = mCashManager.Get職員情報(mdata.職員コード).氏名

            mdata.記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)

            mdata.脈拍 = cmb脈拍.Text
            mdata.呼吸 = cmb呼吸.Text
            mdata.血圧_高 = cmb血圧_高.Text
            mdata.血圧_低 = cmb血圧_低.Text
            mdata.体温 = cmb体温.Text
            mdata.酸素 = cmb酸素.Text
            ' Builds a three-digit whole part plus one decimal digit; for example 65 and 3 give
            ' "065.3".
            mdata.体重 = Format$(cmb体重.Text.ToInt, "000") & "." & cmb体重_小数点第一位.Text.ToInt
            ' A weight that reads as zero is stored as "000.0", which Load shows as blank combos.
            If Val(mdata.体重) = 0.0 Then mdata.体重 = "000.0"
            ' Load reverses this with DecodeChar.
            mdata.コメント = fc.s文字関係.EncodeChar(txtコメント.Text)
            mdata.連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー


        End If

        If m通知期限日 = Nothing Then
            mdata.掲載期限日 = Nothing
        Else
            mdata.掲載期限日 = m通知期限日
        End If
        Dim Adoobj As cAdo = Nothing
        Dim bRun As Boolean = False
        Try
            Adoobj = mLock.LockDB
            If Is新規 Then
                ' New records open the table through the key query built from an empty key;
                ' existing records select their row by 更新キー.
                Adoobj.GetRs_Update("T_日常業務_バイタル", mV4_Ado.SQL_検索_更新キー(""))
            Else
                Adoobj.GetRs_Update("T_日常業務_バイタル", String.Format("[更新キー] = '{0}'", Replace(mdata.更新キー, "'", "''")))
            End If
            mdata.SaveData_Ado(Adoobj, Is新規)
            '注意事項への追記Proc   管理ポリシーで項目に追加必須
            DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, chk連絡メールで通知.Checked, mdata.FK_利用者, mdata.記録日時, mdata.記録日時,
                           "バイタル記録",
                            mdata.職員コード, txt内容.Text, 連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー, fc.d日付関係.当日, Adoobj)
            ' Set only after both the record write and the notice proc finish, so a throw in
            ' either leads to CancelLockDB instead of UnLockDB.
            bRun = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            ' Copied before the lock is released so callers see the same result that chose unlock
            ' or cancel.
            m保存成功 = bRun
            If bRun Then
                mLock.UnLockDB(Adoobj)
            Else
                mLock.CancelLockDB(Adoobj)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' On a validation or save failure the dialog stays open with its input intact.
    ''' </summary>
    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Is必須項目未入力() Then
            Return
        End If

        SaveData()
        If Not m保存成功 Then Return

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Validation runs before the period dialog is shown, so a rejected record never asks for a
    ''' period. Cancelling that dialog saves nothing.
    ''' </summary>
    Private Sub btn通知保存_Click(sender As Object, e As EventArgs) Handles btnレポート保存.Click
        If Is必須項目未入力() Then
            Return
        End If
        ' Passes the current deadline so an existing report period can be changed.
        Dim dlg = New dレポート期間設定(m通知期限日)
        dlg.ShowDialog()
        If dlg.DialogResult = DialogResult.Cancel Then Return

        m通知期限日 = dlg.通知期限

        mdata.期間_選択項目 = dlg.通知_選択項目

        SaveData()
        If Not m保存成功 Then Return

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' btn保存.Enabled serves as the dirty flag: Load turns it off and Event_値変更 turns it on.
    ''' </summary>
    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() Then
                        Return
                    End If
                    SaveData()
                    If Not m保存成功 Then Return
                    DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                Case MsgBoxResult.No
                    DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Case MsgBoxResult.Cancel
                    Return
            End Select
        Else
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Attached in Load to every input control, so any edit enables all three save buttons.
    ''' </summary>
    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True
        btnレポート保存.Enabled = True
        btn続けて課金を登録.Enabled = True
    End Sub

    ''' <summary>
    ''' Handlers are attached before edit values are loaded, so loading fires Event_値変更; the button
    ''' states are therefore reset near the end of this method.
    ''' </summary>
    Private Sub Dlgバイタル管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Is名前非表示 = False Then
            If mdata.記録日時 <> Nothing Then
                lbl記録日時.Text = fc.d日付関係.和暦YMD(mdata.記録日時)
                lbl記録日時.Text &= fc.d日付関係.曜日_カッコつき1文字(mdata.記録日時)
            Else
                lbl記録日時.Text = ""
            End If

            Dim c利用者 As cCashRiyosya
            If mdata.FK_利用者 <> "" Then
                c利用者 = mCashManager.Get利用者情報(mdata.FK_利用者)
            Else
                c利用者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            End If
            lbl利用者名.Text = c利用者.simei
            lbl性別と年齢.Text = c利用者.seibetu & " " & fc.d日付関係.年齢(c利用者.birth) & "歳"

        Else
            lbl記録日時.Visible = False
            lbl利用者名.Visible = False
            lbl性別と年齢.Visible = False
            pnl利用者.Visible = False

            ' Shrinks the form by 70 pixels and moves each block up by 60 (−70 + 10).
            Me.Height -= 70
            gbバイタル情報.Location = New Point(gbバイタル情報.Location.X, gbバイタル情報.Location.Y - 70 + 10)
            gb記録日時.Location = New Point(gb記録日時.Location.X, gb記録日時.Location.Y - 70 + 10)
            tbcレポート複写.Location = New Point(tbcレポート複写.Location.X, tbcレポート複写.Location.Y - 70 + 10)
            pnlボタン.Location = New Point(pnlボタン.Location.X, pnlボタン.Location.Y - 70 + 10)
        End If

        '値が変更された場合のイベントhandler登録
        '-------------------------------------------------------
        AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb脈拍.TextChanged, AddressOf Event_値変更
        AddHandler cmb呼吸.TextChanged, AddressOf Event_値変更
        AddHandler cmb血圧_高.TextChanged, AddressOf Event_値変更
        AddHandler cmb血圧_低.TextChanged, AddressOf Event_値変更
        AddHandler cmb体温.TextChanged, AddressOf Event_値変更
        AddHandler cmb酸素.TextChanged, AddressOf Event_値変更
        AddHandler txtコメント.TextChanged, AddressOf Event_値変更
        AddHandler cmb体重.TextChanged, AddressOf Event_値変更
        AddHandler cmb体重_小数点第一位.TextChanged, AddressOf Event_値変更
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更
        AddHandler txt内容.TextChanged, AddressOf Event_値変更
        '-------------------------------------------------------
        MyCombo職員情報1._InitCombo()

        ' New record: empty data, today's date and the login user as reporter.
        If Is新規 Then
            mdata = New cデータ_バイタル
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日))
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId

            lbl通知期限.Visible = False
            lbl通知期限_年月日.Visible = False
            lblレポート未設定.Visible = True
        Else
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(mdata.記録日時))
            time記録日時.Text = fc.d日付関係.時間HM(mdata.記録日時)
            MyCombo職員情報1._Selected職員Key = mdata.職員コード
            cmb脈拍.Text = mdata.脈拍
            ' Only the edit branch sets this; the other vital combos copy the pulse combo's 152.
            cmb脈拍.DropDownHeight = 152
            cmb呼吸.Text = mdata.呼吸
            cmb呼吸.DropDownHeight = cmb脈拍.DropDownHeight
            cmb血圧_高.Text = mdata.血圧_高
            cmb血圧_高.DropDownHeight = cmb脈拍.DropDownHeight
            cmb血圧_低.Text = mdata.血圧_低
            cmb血圧_低.DropDownHeight = cmb脈拍.DropDownHeight
            cmb体温.Text = mdata.体温
            cmb体温.DropDownHeight = cmb脈拍.DropDownHeight
            cmb酸素.Text = mdata.酸素
            cmb酸素.DropDownHeight = cmb脈拍.DropDownHeight
            txtコメント.Text = fc.s文字関係.DecodeChar(mdata.コメント)

            ' Splits the stored weight at the dot. For example "065.3" gives st1 "65" after ToInt
            ' and st2 "3"; with no dot st2 becomes "0".
            Dim st1 As String = mdata.体重
            Dim st2 As String = ""
            If InStr(st1, ".") > 0 Then
                st1 = Mid(st1, 1, InStr(st1, ".") - 1)
                st1 = st1.ToInt
                st2 = Mid(mdata.体重, InStr(mdata.体重, ".") + 1)
                If "" = st2 Then
                    st2 = "0"
                End If
            Else
                st2 = "0"
            End If
            cmb体重.Text = st1
            ' A zero whole part, as in "000.0", leaves both weight combos blank.
            If Val(st1) = 0.0 Then
                cmb体重.Text = ""
                cmb体重_小数点第一位.Text = ""
            Else
                cmb体重_小数点第一位.Text = st2
            End If
            If mdata.掲載期限日 = Nothing Then
                lbl通知期限.Visible = False
                lbl通知期限_年月日.Visible = False
                lblレポート未設定.Visible = True
            Else
                m通知期限日 = mdata.掲載期限日
                lbl通知期限_年月日.Text = fc.d日付関係.和暦YMD(m通知期限日)
                lbl通知期限.Visible = True
                lbl通知期限_年月日.Visible = True
                lblレポート未設定.Visible = False
            End If
        End If

        ' Weight choices run from 110 down to 30, with decimal digits 0 to 9.
        For i = 110 To 30 Step -1
            cmb体重.Items.Add(CStr(i))
        Next
        For i = 0 To 9
            cmb体重_小数点第一位.Items.Add(CStr(i))
        Next

        With mCashManager.m初期値情報
            ' Each list counts down from the configured upper value to the lower one, so higher
            ' values appear first.
            For i = .バイタル_初期値_脈拍_適正上限値.ToInt To .バイタル_初期値_脈拍_適正下限値.ToInt Step -1
                cmb脈拍.Items.Add(CStr(i))
            Next
            For i = .バイタル_初期値_呼吸_適正上限値.ToInt To .バイタル_初期値_呼吸_適正下限値.ToInt Step -1
                cmb呼吸.Items.Add(CStr(i))
            Next
            For i = .バイタル_初期値_血圧_適正上限値.ToInt To .バイタル_初期値_血圧_適正下限値.ToInt Step -1
                cmb血圧_高.Items.Add(CStr(i))
            Next
            For i = .バイタル_初期値_血圧低_適正上限値.ToInt To .バイタル_初期値_血圧低_適正下限値.ToInt Step -1
                cmb血圧_低.Items.Add(CStr(i))
            Next
            ' Steps by tenths through integers scaled by 10; for example upper "38.0" and lower
            ' "35.0" give 380..350, shown as "38.0", "37.9" … "35.0".
            For i = CInt(Double.Parse(.バイタル_初期値_体温_適正上限値) * 10) To CInt(Double.Parse(.バイタル_初期値_体温_適正下限値) * 10) Step -1
                Dim dVal = i / 10.0
                cmb体温.Items.Add(Format(dVal, "00.0"))
            Next
            For i = .バイタル_初期値_酸素_適正上限値.ToInt To .バイタル_初期値_酸素_適正下限値.ToInt Step -1
                cmb酸素.Items.Add(CStr(i))
            Next
        End With


        ' KeyDown filter that limits these combos to digits and editing keys.
        For Each org In {cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, cmb体重, cmb体重_小数点第一位}
            AddHandler org.KeyDown, AddressOf combo_ValueChanged
        Next
        ' Rebuilds the low list from the current high value each time the low combo gets focus.
        AddHandler cmb血圧_低.GotFocus, AddressOf combo_Focus

        Dim list = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト()
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, list, "", True)
        連絡メール_グループ_リスト = list

        txt内容.Text = ""
        ' Undoes the enabling caused by loading values, so the form starts unchanged.
        btn保存.Enabled = False
        If Is新規 Then
            btn続けて課金を登録.Enabled = False
            btnレポート保存.Enabled = False
        Else
            ' On existing records, report saving is only for the record's owner or admin.
            If (PropRes.LoginUserId = mdata.職員コード) Or (PropRes.LoginUserId = "admin") Then
                btnレポート保存.Enabled = True
            Else
                btnレポート保存.Enabled = False
            End If
        End If

        '入力可能状態での画面操作設定
        Dim Is入力可能 As Boolean = False
        ' Input is allowed for new records or for the owner or admin, and never in report screen
        ' mode.
        If Is新規 OrElse PropRes.LoginUserId = mdata.職員コード OrElse PropRes.LoginUserId = "admin" Then
            If m設定画面ID <> en.設定画面ID.レポート Then
                Is入力可能 = True
            End If
        End If
        If m設定画面ID = en.設定画面ID.レポート Then
            btn保存.Visible = False
            btn続けて課金を登録.Enabled = False
            btn続けて課金を登録.Visible = False
            btn削除.Enabled = False
            btn削除.Visible = False
        End If
        '削除可能状態は管理者か、本人のとき
        If (PropRes.LoginUserId = mdata.職員コード) Or (PropRes.LoginUserId = "admin") Then
            ' This runs after the report-mode block, so it can enable the delete button there
            ' while it stays hidden.
            btn削除.Enabled = Not Is新規
        Else
            btn削除.Enabled = False
        End If

        date記録日時.Enabled = Is入力可能
        time記録日時.Enabled = Is入力可能
        MyCombo職員情報1.Enabled = Is入力可能
        cmb脈拍.Enabled = Is入力可能
        cmb呼吸.Enabled = Is入力可能
        cmb血圧_高.Enabled = Is入力可能
        cmb血圧_低.Enabled = Is入力可能
        cmb体温.Enabled = Is入力可能
        cmb酸素.Enabled = Is入力可能
        txtコメント.Enabled = Is入力可能
        cmb体重.Enabled = Is入力可能
        cmb体重_小数点第一位.Enabled = Is入力可能
        chk注意事項にも反映.Enabled = Is入力可能
        chk連絡メールで通知.Enabled = Is入力可能


        ' These stay disabled until a reflect checkbox turns them on through chk反映_CheckChanged or
        ' the mail handler.
        cmb連絡メール_グループ.Enabled = False
        btnバイタル入力内容複写.Enabled = False
        txt内容.Enabled = False

        '報告者名は、管理者用なら変更可能にしておく
        If PropRes.LoginUserId = "admin" Then
            ' Overrides the Is入力可能 setting above, so only admin can change the reporter.
            MyCombo職員情報1.Enabled = True
        Else
            MyCombo職員情報1.Enabled = False
        End If

        ' The caption shows whether a report deadline already exists.
        If m通知期限日 = Nothing Then
            btnレポート保存.Text = "レポートとして保存"
        Else
            btnレポート保存.Text = "レポート期間を変更"
        End If
    End Sub
    ''' <summary>
    ''' Digits and Back/Left/Right/Delete pass unchanged; every other key is suppressed, except for
    ''' the dot handling below.
    ''' </summary>
    Private Sub combo_ValueChanged(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete
            Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
            Case Keys.OemPeriod, Keys.Decimal
                ' Temperature accepts its first dot by returning without suppressing it; a second
                ' dot falls through and is suppressed.
                If sender.Equals(cmb体温) AndAlso cmb体温.Text.Contains(".") = False Then '小数点は一つだけ
                    Return
                End If
                ' A dot in the weight combo moves focus to the decimal combo instead of being
                ' typed.
                If sender.Equals(cmb体重) Then
                    cmb体重_小数点第一位.Focus()
                End If
                e.SuppressKeyPress = True
            Case Else
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Repeats the content and mail-group checks from Is必須項目未入力 because deletion skips that method.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click

        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return
            End If
            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse
                    0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Return
                End If
            End If
        End If

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
        Dim Adoobj As cAdo = Nothing
        Dim bRun As Boolean = False
        Try
            Adoobj = mLock.LockDB
            ' Deletes every row that matches the record's 更新キー, committing each delete with
            ' Update.
            For Each adoData In New SelectUpdate("T_日常業務_バイタル", String.Format("[更新キー] = '{0}'", Replace(mdata.更新キー, "'", "''")))
                adoData.Delete()
                adoData.Update()
            Next
            '注意事項への追記Proc   管理ポリシーで項目に追加必須
            If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
                Dim t = "【ケア記録で削除】記録日時：" & fc.d日付関係.和暦YMDHM(fc.d日付関係.当日) & vbCrLf & txt内容.Text
                DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, chk連絡メールで通知.Checked, mdata.FK_利用者, mdata.記録日時, mdata.記録日時,
                               "バイタル記録",
                                mdata.職員コード, t, 連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー, fc.d日付関係.当日, Adoobj)

            End If


            bRun = True
        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
            ' The Finally block still runs before the exit, which cancels the lock; the dialog
            ' stays open.
            Exit Sub
        Finally
            If bRun Then
                mLock.UnLockDB(Adoobj)
            Else
                mLock.CancelLockDB(Adoobj)
            End If
        End Try

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' With high at 120, for example, the low list becomes 119 down to the configured lower bound.
    ''' If high is blank, the list is left as it is.
    ''' </summary>
    Private Sub combo_Focus(sender As Object, e As EventArgs)
        If "" <> cmb血圧_高.Text Then
            cmb血圧_低.Items.Clear()
            For i = cmb血圧_高.Text.ToInt - 1 To mCashManager.m初期値情報.バイタル_初期値_血圧低_適正下限値.ToInt Step -1
                cmb血圧_低.Items.Add(CStr(i))
            Next
        End If
    End Sub

    Private Sub btnバイタル入力内容複写_Click(sender As Object, e As EventArgs) Handles btnバイタル入力内容複写.Click
        dバイタル_利用者.バイタル入力内容複写(cmb体重, cmb体重_小数点第一位, cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, txtコメント, txt内容)
    End Sub

    Private Sub chk連絡メールで通知_CheckedChanged(sender As Object, e As EventArgs) Handles chk連絡メールで通知.CheckedChanged
        ' The admin check ignores case.
        If LCase("admin") = LCase(PropRes.LoginUserId) Then
            If chk連絡メールで通知.Checked Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            ' Setting Checked to False re-enters this handler, which then sees it unchecked and
            ' shows no second message.
            chk連絡メールで通知.Checked = False
        End If
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked
        chk反映_CheckChanged()
    End Sub

    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim f As Form = Run.クライアントForm
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(sender As Object, e As EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub

    Private Sub chk反映_CheckChanged()
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            btnバイタル入力内容複写.Enabled = True
            txt内容.Enabled = True
        ElseIf Not chk連絡メールで通知.Checked Or Not chk注意事項にも反映.Checked Then
            ' Reached only when both checkboxes are unchecked, so content and copy are disabled.
            btnバイタル入力内容複写.Enabled = False
            txt内容.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves exactly like btn保存, then hands the record's timestamp to the charge dialog's shared
    ''' members.
    ''' </summary>
    Private Sub btn続けて課金を登録_Click(sender As Object, e As EventArgs) Handles btn続けて課金を登録.Click
        If Is必須項目未入力() Then
            Return
        End If

        SaveData()
        If Not m保存成功 Then Return

        ' The same timestamp serves as both the date and the time for the charge screen.
        dケア記録_課金記録.Is続けて課金を登録 = True
        dケア記録_課金記録.課金画面用記録日時 = mdata.記録日時
        dケア記録_課金記録.課金画面用記録時刻 = mdata.記録日時

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
