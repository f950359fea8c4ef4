' Provides a Windows Forms dialog for creating, editing and deleting one row of T_日常業務_排泄記録 for a
' user, with an option to also pass text on to the notes and contact-mail step. Load fills the
' combos, wires every input to Event_値変更 (which re-enables the save buttons), and decides from the
' login user, the record's 記録者 and m設定画面ID which inputs may be edited. Each save button runs
' Is必須項目未入力 first and then SaveData, which copies the controls into mdata, looks up a matching
' セットNo and writes everything under one DB lock. The dialog closes with OK only when m保存成功 was set
' by that write. 編集中_排泄用具 holds the tab-separated equipment values that Load, the equipment dialog
' and SaveData share.
Imports FCLib

Public Class dケア記録_排泄
    ''' <summary>
    ''' The record being shown. For a new record Load replaces the instance passed to the
    ''' constructor with a fresh one, but only after the header labels have been filled from the
    ''' passed instance.
    ''' </summary>
    Private mdata As cデータ_排泄管理
    Private Is新規 As Boolean
    Private m保存成功 As Boolean
    ''' <summary>
    ''' Report period end date. Date.MinValue means no report period. It is set from mdata in Load
    ''' or from the period dialog, and SaveData copies it into mdata.掲載期限日.
    ''' </summary>
    Private m通知期限日 As Date
    Private m設定画面ID As en.設定画面ID
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' Filled in Load and passed unchanged to DB経過記録や注意事項への保存Proc on both save and delete.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String


    ''' <summary>
    ''' Overwritten by the constructor. When True, Load hides the user header and moves the lower
    ''' control groups up by 50 pixels.
    ''' </summary>
    Private Is名前非表示 As Boolean = True

    Public Sub New(ByVal _Is名前非表示 As Boolean, ByVal _mdata As cデータ_排泄管理, ByVal _Is新規 As Boolean, ByVal _設定画面ID As en.設定画面ID)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Is名前非表示 = _Is名前非表示
        mdata = _mdata
        Is新規 = _Is新規
        m設定画面ID = _設定画面ID
    End Sub

    ''' <summary>
    ''' Returns True after showing a message for the first check that fails, otherwise False. Checks
    ''' run in this order: reporter, date and time, user schedule, duplicate time, at least one
    ''' entry, then the notes and mail content. Every save path calls this before SaveData.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean
        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください")
            Is必須項目未入力 = True
            Exit Function
        End If

        If Not DateJpModule.IsDate(date記録日時._My日付) OrElse mAdo.isNullDate(date記録日時._My日付) Then
        ElseIf DateJpModule.IsDate(time記録日時.Text) Then
        Else
            MsgBox("記録日時を入力して下さい")
            Is必須項目未入力 = True
            Exit Function
        End If
        ' When the schedule check fails, this function aborts the save without showing a message
        ' of its own.
        If cケア記録.Is利用者スケジュール存在チェック(date記録日時._My日付, mdata.FK_利用者) = False Then
            Is必須項目未入力 = True
            Exit Function
        End If

        ' The duplicate check runs only for a new record or when the date or time differs from the
        ' stored 記録日時, so re-saving a record at its own time never finds itself. Example: a record
        ' stored at 10:00 and still set to 10:00 skips the count, while moving it to 11:00 counts
        ' the rows already at 11:00. The key comes from mFirstCare_共通情報, not from mdata.
        If Is新規 = True OrElse mdata.記録日時 <> DateJp.CDate(d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text) Then
            With fc.AdoObj_Seq
                If 0 < .GetRs_SelectCount("T_日常業務_排泄記録" _
                     , String.Format(" [FK_利用者] = '{0}' And [記録日時] = '{1}'", mFirstCare_共通情報.Selected利用者Key, DateJp.CDate(d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text))) Then
                    MsgBox("指定の記録日時は、すでに記録済みです")
                    Is必須項目未入力 = True
                    Exit Function
                End If
            End With
        End If

        ' The equipment is tested through the label text rather than 編集中_排泄用具. The two are built
        ' together, so both are empty at the same time.
        If chk失禁.Checked = False _
            AndAlso lbl排泄用具.Text = "" _
            AndAlso cmb排尿量._Myデータ取得または設定 = "" _
            AndAlso cmb排尿形態._Myデータ取得または設定 = "" _
            AndAlso cmb排便量._Myデータ取得または設定 = "" _
            AndAlso cmb排便形態._Myデータ取得または設定 = "" _
            AndAlso txtコメント.Text = "" Then
            MsgBox("全ての項目が未入力です")
            Is必須項目未入力 = True
            Exit Function
        End If
        ' Either reflect option needs text in txt内容. Mail also needs a group, and index 0 of the
        ' group combo is treated the same as no selection.
        If chk連絡メールで通知.Checked = True _
            Or chk注意事項にも反映.Checked = True Then
            If txt内容.Text = "" Then
                MsgBox("反映する内容が未入力です。")
                Is必須項目未入力 = True
                Exit Function
            End If
            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Is必須項目未入力 = True
                    Exit Function
                End If
            End If
        End If
    End Function

    ''' <summary>
    '''データ整理と保存
    ''' </summary>
    Private Sub SaveData()

        Dim strSQL As String
        ' In レポート mode none of the controls are copied. Only the report period and the locked
        ' write below run, on the values already in mdata.
        mdata.設定画面ID = m設定画面ID
        If m設定画面ID <> en.設定画面ID.レポート Then

            If Is新規 = True Then
                ' The user key and name are set only for a new record, so an edited record keeps
                ' its original user.
                mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                mdata.氏名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei
            End If
            mdata.記録者 = MyCombo職員情報1._Selected職員Key
            ' Built the same way as in the validation: the Western YMD string of the date control,
            ' a space, then the time text.
            mdata.記録日時 = DateJp.CDate(d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
            If chk失禁.Checked = True Then mdata.失禁 = "1" Else mdata.失禁 = ""

            mdata.排尿量 = cmb排尿量._Myデータ取得または設定
            mdata.排尿形態 = cmb排尿形態._Myデータ取得または設定
            mdata.排便量 = cmb排便量._Myデータ取得または設定
            mdata.排便形態 = cmb排便形態._Myデータ取得または設定
            ' Takes the tab-separated value kept by the equipment dialog, not the comma-joined
            ' label text.
            mdata.排泄用具 = 編集中_排泄用具

            mdata.コメント = fc.s文字関係.EncodeChar(txtコメント.Text)
            Dim str排泄用具 As String
            Dim str排尿量 As String
            Dim str排尿形態 As String
            Dim str排便量 As String
            Dim str排便形態 As String
            Dim strコメント As String
            Dim str失禁 As String
            ' Each value becomes either an "is Null" test when empty or an equality test with
            ' single quotes doubled. The seven tests are joined with And, so a row of
            ' M_記録設定_排泄アイコン matches only when all seven fields agree, with an empty field matching
            ' only a Null column.
            If mdata.排泄用具 = "" Then
                str排泄用具 = "[排泄用具] is Null"
            Else
                str排泄用具 = String.Format("[排泄用具] = '{0}'", Replace(mdata.排泄用具, "'", "''"))
            End If
            If mdata.排尿量 = "" Then
                str排尿量 = "[排尿量] is Null"
            Else
                str排尿量 = String.Format("[排尿量] = '{0}'", Replace(mdata.排尿量, "'", "''"))
            End If
            If mdata.排尿形態 = "" Then
                str排尿形態 = "[排尿形態] is Null"
            Else
                str排尿形態 = String.Format("[排尿形態] = '{0}'", Replace(mdata.排尿形態, "'", "''"))
            End If
            If mdata.排便量 = "" Then
                str排便量 = "[排便量] is Null"
            Else
                str排便量 = String.Format("[排便量] = '{0}'", Replace(mdata.排便量, "'", "''"))
            End If

            If mdata.排便形態 = "" Then
                str排便形態 = "[排便形態] is Null"
            Else
                str排便形態 = String.Format("[排便形態] = '{0}'", Replace(mdata.排便形態, "'", "''"))
            End If

            If fc.s文字関係.EncodeChar(mdata.コメント) = "" Then
                strコメント = "[コメント] is Null"
            Else
                strコメント = String.Format("[コメント] = '{0}'", Replace(fc.s文字関係.EncodeChar(mdata.コメント), "'", "''"))
            End If

            If mdata.失禁 = "" Then
                str失禁 = "[失禁] is Null"
            Else
                str失禁 = String.Format("[失禁] = '{0}'", Replace(mdata.失禁, "'", "''"))
            End If


            strSQL = String.Format("select * from M_記録設定_排泄アイコン where {0} And {1} And {2} And {3} And {4} And {5} And {6}", str排泄用具, str排尿量, str排尿形態, str排便量, str排便形態, strコメント, str失禁)
            Dim ado As New cAdo(True)
            ado.GetRs(strSQL)
            ' Uses the first matching row. When no row matches, Integer.MinValue is stored as
            ' セットNo.
            If ado.EOF = False Then
                mdata.セットNo = ado.GetInt("セットNo")
            Else
                mdata.セットNo = Integer.MinValue
            End If
        End If

        If m通知期限日 = Date.MinValue Then
            mdata.掲載期限日 = Nothing
        Else
            mdata.掲載期限日 = m通知期限日
        End If

        ' lock becomes True only after every write step succeeds. Finally then calls UnLockDB on
        ' success and CancelLockDB on any exception, and m保存成功 mirrors lock so the callers keep
        ' the dialog open after a failure.
        Dim lock As Boolean = False
        Dim ado_lock As cAdo = Nothing
        Try
            ado_lock = mLock.LockDB(FCLib.en.LOCK_TYPE.UPDATE)

            If Is新規 = True Then
                ' A new record opens the recordset with the query from mV4_Ado.SQL_検索_更新キー. An
                ' existing record selects its own row by 更新キー.
                ado_lock.GetRs_Update("T_日常業務_排泄記録", mV4_Ado.SQL_検索_更新キー(""))
            Else
                ado_lock.GetRs_Update("T_日常業務_排泄記録", String.Format("[更新キー] = '{0}'", mdata.更新キー))
            End If
            mdata.SaveData_Ado(ado_lock, Is新規)

            ' Runs on the same locked connection as the record write. An exception here skips lock
            ' = True, so the Finally block cancels the lock instead of unlocking it. 記録日時 is
            ' passed for both date arguments.
            mBrivariaModule.DB経過記録や注意事項への保存Proc(
                   False _
                   , chk注意事項にも反映.Checked _
                   , chk連絡メールで通知.Checked _
                   , mdata.FK_利用者 _
                   , mdata.記録日時 _
                   , mdata.記録日時 _
                   , "排泄記録" _
                   , mdata.記録者 _
                   , txt内容.Text _
                   , 連絡メール_グループ_リスト _
                   , DirectCast(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー _
                   , d日付関係.当日(False) _
                   , ado_lock _
                   )


            lock = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            m保存成功 = lock
            If lock = True Then
                mLock.UnLockDB(ado_lock)
            Else
                mLock.CancelLockDB(ado_lock)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Closes with OK only when the save reported success. A validation failure or a failed write
    ''' leaves the dialog open with its inputs intact.
    ''' </summary>
    Private Sub btn保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn保存.Click
        If Is必須項目未入力() = True Then Return

        SaveData()
        If Not m保存成功 Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The period dialog starts from the current m通知期限日. Cancelling it returns before anything is
    ''' saved. Otherwise the chosen period and 期間_選択項目 are stored before SaveData, so they are
    ''' written in the same lock.
    ''' </summary>
    Private Sub btn通知保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnレポート保存.Click
        If Is必須項目未入力() = True Then Return

        Dim dlg As New dレポート期間設定(m通知期限日)
        dlg.ShowDialog()
        If dlg.DialogResult = DialogResult.Cancel Then Exit Sub

        m通知期限日 = dlg.通知期限
        mdata.期間_選択項目 = dlg.通知_選択項目

        SaveData()
        If Not m保存成功 Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        ' btn保存.Enabled acts as the unsaved-changes flag. Load clears it, and Event_値変更 sets it on
        ' any input change.
        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() = True Then Return
                    SaveData()
                    If Not m保存成功 Then Return
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case MsgBoxResult.No
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Case MsgBoxResult.Cancel
                    Return
            End Select
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Also enables the report and billing buttons, even when Load disabled them for a new record.
    ''' </summary>
    Private Sub Event_値変更(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btn保存.Enabled = True
        btnレポート保存.Enabled = True
        btn続けて課金を登録.Enabled = True
    End Sub


    ''' <summary>
    ''' The change handlers are attached before the existing values are loaded, so filling the
    ''' controls raises Event_値変更. btn保存 is disabled again further down, which resets the
    ''' unsaved-changes flag after loading.
    ''' </summary>
    Private Sub Dlg排泄記録_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyCombo職員情報1._InitCombo()
        AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler chk失禁.CheckedChanged, AddressOf Event_値変更
        AddHandler cmb排尿量._MyTextChanged, AddressOf Event_値変更
        AddHandler cmb排尿形態._MyTextChanged, AddressOf Event_値変更
        AddHandler cmb排便量._MyTextChanged, AddressOf Event_値変更
        AddHandler cmb排便形態._MyTextChanged, AddressOf Event_値変更
        AddHandler txtコメント.TextChanged, AddressOf Event_値変更
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更
        AddHandler txt内容.TextChanged, AddressOf Event_値変更
        ' The urine amount combo accepts only numbers, up to 10 characters, with IME disabled.
        Me.cmb排尿量._Myデータ読込み("", True)
        Me.cmb排尿量._is数値以外入力不許可 = True
        Me.cmb排尿量.ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
        Me.cmb排尿量.ComboBox1.ImeMode = Windows.Forms.ImeMode.Disable
        Me.cmb排尿量.ComboBox1.MaxLength = 10

        Me.cmb排尿形態._Myデータ読込み("", True)
        cmb排尿形態._Myヒストリデータの追加(New String() {""}, True)
        Me.cmb排便量._Myデータ読込み("", True)
        cmb排便量._Myヒストリデータの追加(New String() {""}, True)
        Me.cmb排便形態._Myデータ読込み("", True)
        cmb排便形態._Myヒストリデータの追加(New String() {""}, True)

        ' When the header is hidden, the form shrinks by 50 pixels and each lower block moves up
        ' by the same 50 so the layout stays aligned.
        If Is名前非表示 = False Then
            If mdata.記録日時 <> Nothing Then

                Me.lbl記録日時.Text = d日付関係.和暦YMD(mdata.記録日時)
                Me.lbl記録日時.Text &= d日付関係.曜日_カッコつき1文字(mdata.記録日時)
            Else
                Me.lbl記録日時.Text = ""
            End If

            Dim info As cCashRiyosya
            ' Falls back to the currently selected user when the record has no user key yet. The
            ' age label then reads as the gender, a space, the age, then 歳.
            If mdata.FK_利用者 <> "" Then
                info = mCashManager.Get利用者情報(mdata.FK_利用者)
            Else
                info = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            End If
            Me.lbl利用者名.Text = info.simei
            Me.lbl性別と年齢.Text = info.seibetu & " " & d日付関係.年齢(info.birth) & "歳"
        Else
            lbl記録日時.Visible = False
            lbl利用者名.Visible = False
            lbl性別と年齢.Visible = False
            pnl利用者.Visible = False
            Me.Height = Me.Height - 50
            gb排泄情報.Location = New Point(gb排泄情報.Location.X, gb排泄情報.Location.Y - 50)
            gb記録日時.Location = New Point(gb記録日時.Location.X, gb記録日時.Location.Y - 50)
            tbcレポート複写.Location = New Point(tbcレポート複写.Location.X, tbcレポート複写.Location.Y - 50)
            pnlボタン.Location = New Point(pnlボタン.Location.X, pnlボタン.Location.Y - 50)
        End If
        ' A new record starts with today's date, no report period and the login user as reporter.
        If Is新規 = True Then
            mdata = New cデータ_排泄管理
            date記録日時._My日付 = DateJp.CDate(d日付関係.西暦YMD(d日付関係.当日(False)))
            m通知期限日 = Date.MinValue
            lbl通知期限.Visible = False
            lbl通知期限_年月日.Visible = False
            lblレポート未設定.Visible = True
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else
            date記録日時._My日付 = DateJp.CDate(d日付関係.西暦YMD(mdata.記録日時))
            time記録日時.Text = d日付関係.時間HM(mdata.記録日時)
            MyCombo職員情報1._Selected職員Key = mdata.記録者

            編集中_排泄用具 = mdata.排泄用具
            Me.lbl排泄用具.Text = ""

            ' Splits the stored tab-separated values, decodes each one and joins them with commas
            ' for display. For example, two values A and B give "A,B". An empty string gives a
            ' single empty element, so the label stays empty.
            Dim arrデータ() As String = Split(編集中_排泄用具, vbTab)
            For i = 0 To arrデータ.Length - 1
                Me.lbl排泄用具.Text &= fc.s文字関係.DecodeChar(arrデータ(i))
                If i <> arrデータ.Length - 1 Then
                    Me.lbl排泄用具.Text &= ","
                End If
            Next

            cmb排尿量._Myデータ取得または設定 = fc.s文字関係.DecodeChar(mdata.排尿量)
            cmb排尿形態._Myデータ取得または設定 = fc.s文字関係.DecodeChar(mdata.排尿形態)
            cmb排便量._Myデータ取得または設定 = fc.s文字関係.DecodeChar(mdata.排便量)
            cmb排便形態._Myデータ取得または設定 = fc.s文字関係.DecodeChar(mdata.排便形態)

            txtコメント.Text = fc.s文字関係.DecodeChar(mdata.コメント)

            ' 失禁 is stored as "1" when checked and as an empty string otherwise, matching what
            ' SaveData writes.
            If mdata.失禁 = "1" Then
                chk失禁.Checked = True
            Else
                chk失禁.Checked = False
            End If

            If mdata.掲載期限日 = Date.MinValue Then
                lbl通知期限.Visible = False
                lbl通知期限_年月日.Visible = False
                lblレポート未設定.Visible = True
            Else
                m通知期限日 = mdata.掲載期限日
                lbl通知期限_年月日.Text = d日付関係.和暦YMD(m通知期限日)
                lbl通知期限.Visible = True
                lbl通知期限_年月日.Visible = True
                lblレポート未設定.Visible = False
            End If

        End If

        ' The group list is fetched with Nothing as its argument and kept for the save and delete
        ' calls.
        Dim list連絡メール_グループ = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        cデータ_連絡メール_グループ.MakeメールグループCombo(Me.cmb連絡メール_グループ, list連絡メール_グループ, "", True)
        連絡メール_グループ_リスト = list連絡メール_グループ

        btn保存.Enabled = False

        If Is新規 = True Then
            Me.btn続けて課金を登録.Enabled = False
            Me.btnレポート保存.Enabled = False
        Else
            ' On an existing record, only the original recorder or admin may save it as a report.
            If PropRes.LoginUserId = mdata.記録者 Or PropRes.LoginUserId = "admin" Then
                Me.btnレポート保存.Enabled = True
            Else
                Me.btnレポート保存.Enabled = False
            End If
        End If
        If Me.m設定画面ID = en.設定画面ID.レポート Then
            Me.btn保存.Visible = False
            Me.btn続けて課金を登録.Enabled = False
            Me.btn続けて課金を登録.Visible = False
            Me.btn削除.Enabled = False
            Me.btn削除.Visible = False
        End If
        ' Inputs are editable for a new record, the original recorder or admin, and never in レポート
        ' mode. The group combo, copy button and content box start disabled until a reflect
        ' checkbox turns them on.
        Dim Is入力可能 As Boolean = False
        If Is新規 = True OrElse PropRes.LoginUserId = mdata.記録者 Then
            If Me.m設定画面ID <> en.設定画面ID.レポート Then
                Is入力可能 = True
            End If
        ElseIf PropRes.LoginUserId = "admin" Then
            If Me.m設定画面ID <> en.設定画面ID.レポート Then
                Is入力可能 = True
            End If
        End If
        ' Delete is available only on an existing record, and only to its recorder or admin.
        If PropRes.LoginUserId = mdata.記録者 Or PropRes.LoginUserId = "admin" Then
            btn削除.Enabled = Not Is新規
        Else
            btn削除.Enabled = False
        End If

        date記録日時.Enabled = Is入力可能
        time記録日時.Enabled = Is入力可能
        btn排泄用具変更.Enabled = Is入力可能
        chk失禁.Enabled = Is入力可能
        cmb排尿量.Enabled = Is入力可能
        cmb排尿形態.Enabled = Is入力可能
        cmb排便量.Enabled = Is入力可能
        cmb排便形態.Enabled = Is入力可能
        txtコメント.Enabled = Is入力可能
        chk注意事項にも反映.Enabled = Is入力可能
        chk連絡メールで通知.Enabled = Is入力可能
        cmb連絡メール_グループ.Enabled = False
        btn入力内容複写.Enabled = False
        txt内容.Enabled = False

        MyCombo職員情報1.Enabled = PropRes.LoginUserId = "admin"
        ' A Date compared with Nothing is compared with its default value, Date.MinValue, so a
        ' record with no report period shows the first caption.
        If m通知期限日 = Nothing Then
            btnレポート保存.Text = "レポートとして保存"
        Else
            btnレポート保存.Text = "レポート期間を変更"
        End If

    End Sub

    ''' <summary>
    ''' Delete applies the same content and group checks as a save, then asks for confirmation.
    ''' After an exception it shows a message and exits; the Finally block still cancels the lock,
    ''' and the dialog stays open.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If chk注意事項にも反映.Checked = True _
            OrElse chk連絡メールで通知.Checked = True Then
            If txt内容.Text = "" Then
                MsgBox("反映する内容が未入力です。")
                Exit Sub
            End If
            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Exit Sub
                End If
            End If

        End If

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim lock As Boolean = False
        Dim ado As cAdo = Nothing
        Try
            ado = mLock.LockDB(FCLib.en.LOCK_TYPE.UPDATE)

            ' Deletes every row whose 更新キー matches, calling Delete then Update on each one.
            For Each cur As cAdo In New SelectUpdate("T_日常業務_排泄記録", String.Format("[更新キー] = '{0}'", mdata.更新キー))
                cur.Delete()
                cur.Update()
            Next


            If chk注意事項にも反映.Checked = True _
                OrElse chk連絡メールで通知.Checked = True Then

                ' The passed text is prefixed with a deletion marker and the current date and
                ' time, followed by a line break, ahead of the user's content.
                mBrivariaModule.DB経過記録や注意事項への保存Proc(
                        False _
                        , chk注意事項にも反映.Checked _
                        , chk連絡メールで通知.Checked _
                        , mdata.FK_利用者 _
                        , mdata.記録日時 _
                        , mdata.記録日時 _
                        , "排泄記録" _
                        , mdata.記録者 _
                        , "【ケア記録で削除】記録日時：" & d日付関係.和暦YMDHM(d日付関係.当日(False)) & vbCrLf & txt内容.Text _
                        , 連絡メール_グループ_リスト _
                        , DirectCast(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー _
                        , d日付関係.当日(False) _
                        , ado _
                       )
            End If

            lock = True
        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
            Exit Sub
        Finally
            If lock = True Then
                mLock.UnLockDB(ado)
            Else
                mLock.CancelLockDB(ado)
            End If
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Holds the encoded equipment values joined by tabs. The label shows the same values decoded
    ''' and joined by commas.
    ''' </summary>
    Public 編集中_排泄用具 As String = ""

    Private Sub btn排泄用具変更_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn排泄用具変更.Click
        Dim dlg As New d排泄_排泄用具

        dlg.排泄用具 = Split(編集中_排泄用具, vbTab)

        ' On OK, the stored value and the label are rebuilt together from the dialog's array. Any
        ' result that differs from the stored 排泄用具 marks the form as changed.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            編集中_排泄用具 = ""
            Me.lbl排泄用具.Text = ""
            For i = 0 To dlg.排泄用具.Length - 1
                Me.lbl排泄用具.Text &= fc.s文字関係.DecodeChar(dlg.排泄用具(i))
                編集中_排泄用具 &= dlg.排泄用具(i)
                If i <> dlg.排泄用具.Length - 1 Then
                    Me.lbl排泄用具.Text &= ","
                    編集中_排泄用具 &= vbTab
                End If
            Next
        End If
        If 編集中_排泄用具 <> mdata.排泄用具 Then Event_値変更(sender, e)

    End Sub


    ''' <summary>
    ''' Builds a summary of the current inputs into txt内容. Each entry has its own tag: equipment, an
    ''' optional 失禁 line, urine amount and form, stool amount and form, then an optional memo block
    ''' under a dashed rule.
    ''' </summary>
    Private Sub btn入力内容複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn入力内容複写.Click
        Dim str As String = ""
        str &= "【排泄用具】" & Me.lbl排泄用具.Text & vbCrLf
        If chk失禁.Checked Then str &= "失禁" & vbCrLf
        If cmb排尿量._Myデータ取得または設定 <> "" Then
            str &= "【排尿量】" & cmb排尿量._Myデータ取得または設定
        Else
            str &= "【排尿】なし"
        End If
        If cmb排尿形態._Myデータ取得または設定 <> "" Then
            str &= "【排尿形態】" & cmb排尿形態._Myデータ取得または設定
        End If
        If InStr(str, "排尿") > 0 Then str &= vbCrLf
        If cmb排便量._Myデータ取得または設定 <> "" Then
            str &= "【排便量】" & cmb排便量._Myデータ取得または設定
        Else
            str &= "【排便】なし"
        End If
        If cmb排便形態._Myデータ取得または設定 <> "" Then
            str &= "【排便形態】" & cmb排便形態._Myデータ取得または設定
        End If
        If "" <> txtコメント.Text Then
            str &= vbCrLf & "メモ：" & vbCrLf
            str &= " -------------------------------------------------------" & vbCrLf
            str &= txtコメント.Text
        End If

        txt内容.Text = str

    End Sub

    ''' <summary>
    ''' admin cannot send contact mail. The message appears only when the box was just checked, and
    ''' unchecking it raises this handler again, now unchecked, so no second message is shown. The
    ''' group combo and the content box then follow the final checked state.
    ''' </summary>
    Private Sub chk連絡メールで通知_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk連絡メールで通知.CheckedChanged
        If LCase("admin") = LCase(PropRes.LoginUserId) Then
            If Me.chk連絡メールで通知.Checked Then MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            Me.chk連絡メールで通知.Checked = False
        End If
        Me.cmb連絡メール_グループ.Enabled = Me.chk連絡メールで通知.Checked
        Call chk反映_CheckChanged()
    End Sub

    ''' <summary>
    ''' Any date later than today is reset to today. Today itself passes because the comparison is
    ''' against today's date at midnight.
    ''' </summary>
    Private Sub date記録日時__MyTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles date記録日時._MyTextChanged
        Dim formClient = Run.クライアントForm
        If date記録日時._My日付 > DateJp.CDate(d日付関係.西暦YMD(d日付関係.当日(False))) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = d日付関係.当日(False)
        End If
        formClient = Nothing
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub
    ''' <summary>
    ''' Either box checked enables the copy button and the content box; with both unchecked they are
    ''' disabled.
    ''' </summary>
    Private Sub chk反映_CheckChanged()
        If chk連絡メールで通知.Checked = True _
            Or chk注意事項にも反映.Checked = True Then
            btn入力内容複写.Enabled = True
            txt内容.Enabled = True
        ElseIf chk連絡メールで通知.Checked = False _
            Or chk注意事項にも反映.Checked = False Then
            btn入力内容複写.Enabled = False
            txt内容.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, this hands the record's 記録日時 to dケア記録_課金記録 through its Shared
    ''' members, using the same value for both the date and the time fields.
    ''' </summary>
    Private Sub btn続けて課金を登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn続けて課金を登録.Click
        If Is必須項目未入力() = True Then Return

        SaveData()
        If Not m保存成功 Then Return

        dケア記録_課金記録.Is続けて課金を登録 = True
        dケア記録_課金記録.課金画面用記録日時 = mdata.記録日時
        dケア記録_課金記録.課金画面用記録時刻 = mdata.記録日時
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
