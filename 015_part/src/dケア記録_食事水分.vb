' Runs the dialog for entering, editing or deleting one meal, snack or fluid intake record for the
' selected resident. The constructor builds seven amount buttons in three group boxes. Load fills
' their option lists, preselects values, and sets which controls this user may use. New records
' take their values from the resident's active meal prescription, and existing records take them
' from mdata. The category radios decide which box is shown. Every save path runs Is必須項目未入力 first
' and then SaveData, which writes the record under a database lock and can also post to progress
' notes, cautions and contact mail.
Imports System.Windows.Forms


Public Class dケア記録_食事水分
    ''' <summary>
    ''' The record being edited. For an existing record the caller sets it before the form loads,
    ''' because Load reads its fields; for a new record Load creates it. SaveData writes the form's
    ''' values back into it.
    ''' </summary>
    Public mdata As cデータ_食事摂取
    ''' <summary>
    ''' Set by the constructor. In Load it decides between prescription defaults and stored values,
    ''' and it makes the duplicate check always run.
    ''' </summary>
    Private Is新規 As Boolean
    ''' <summary>
    ''' Report deadline from the report period dialog. Nothing (Date.MinValue) means no deadline,
    ''' which sets both the stored 掲載期限日 and the report button caption.
    ''' </summary>
    Private m通知期限日 As Date
    ''' <summary>
    ''' When this is レポート, SaveData leaves the intake fields as loaded, and Load hides the save,
    ''' charge and delete buttons.
    ''' </summary>
    Private m設定画面ID As en.設定画面ID
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' Filled in Load from the mail group list and passed to the posting procedure on both save and
    ''' delete.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String


    ''' <summary>
    ''' Amount buttons built in the constructor. They are paired by index with option arrays and
    ''' stored keys in Load, so their order there matters.
    ''' </summary>
    Private MyComboBtn主食 As MyComboButton
    Private MyComboBtn副食 As MyComboButton
    Private MyComboBtn汁物 As MyComboButton
    Private MyComboBtnお茶類 As MyComboButton
    Private MyComboBtnおやつ As MyComboButton
    Private MyComboBtn飲み物 As MyComboButton
    Private MyComboBtn水分 As MyComboButton
    ''' <summary>
    ''' Category text of the radio button that last raised CheckedChanged. The duplicate check
    ''' compares it with the stored category and builds its query from it.
    ''' </summary>
    Private Selected食事摂取区分 As String = ""
    ''' <summary>
    ''' Built only for new records, to look up the prescription defaults that preselect the meal
    ''' buttons.
    ''' </summary>
    Private mDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋)
    ''' <summary>
    ''' Result of the latest SaveData. Every save path reads it to decide whether to close the
    ''' dialog.
    ''' </summary>
    Private mIs保存成功 As Boolean = False
    ''' <summary>
    ''' Creates and places the amount buttons, applies click defaults and adjusts the radio layout.
    ''' The two mode flags are stored last and read in Load.
    ''' </summary>
    Public Sub New(ByVal _Is新規 As Boolean, ByVal _設定画面ID As en.設定画面ID)


        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim InitTop As Integer = 60
        Dim InitLeft As Integer = 35

        ' Buttons in one group box share Y = 35 and start at X = 60, each next one 50 further
        ' right: 主食 60, 副食 110, 汁物 160, お茶類 210. The snack box starts again at 60.
        MyComboBtn主食 = New MyComboButton
        MyComboBtn主食.Location = New Point(InitTop, InitLeft)
        MyComboBtn主食.Size = New Size(47, 16)
        MyComboBtn主食._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtn主食.Tag = "食事_主食"

        Me.gb食事.Controls.Add(MyComboBtn主食)


        MyComboBtn副食 = New MyComboButton
        MyComboBtn副食.Location = New Point(InitTop + 50, InitLeft)
        MyComboBtn副食.Size = New Size(47, 16)
        MyComboBtn副食._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtn副食.Tag = "食事_副食"

        Me.gb食事.Controls.Add(MyComboBtn副食)


        MyComboBtn汁物 = New MyComboButton
        MyComboBtn汁物.Location = New Point(InitTop + 100, InitLeft)
        MyComboBtn汁物.Size = New Size(47, 16)
        Me.gb食事.Controls.Add(MyComboBtn汁物)
        ' Direct entry lets the user type an amount. The " ml" unit is also used in Load to label
        ' stored amounts that are not in the option list.
        MyComboBtn汁物.Is直接値入力あり = True
        MyComboBtn汁物.直接値入力_単位 = " ml"
        MyComboBtn汁物._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtn汁物.Tag = "食事_汁物"

        MyComboBtnお茶類 = New MyComboButton
        MyComboBtnお茶類.Location = New Point(InitTop + 150, InitLeft)
        MyComboBtnお茶類.Size = New Size(47, 16)
        Me.gb食事.Controls.Add(MyComboBtnお茶類)
        MyComboBtnお茶類.Is直接値入力あり = True
        MyComboBtnお茶類.直接値入力_単位 = " ml"
        MyComboBtnお茶類._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtnお茶類.Tag = "食事_お茶類"

        MyComboBtnおやつ = New MyComboButton
        MyComboBtnおやつ.Location = New Point(InitTop, InitLeft)
        MyComboBtnおやつ.Size = New Size(47, 16)
        MyComboBtnおやつ._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtnおやつ.Tag = "おやつ_おやつ"

        Me.gbおやつ.Controls.Add(MyComboBtnおやつ)


        MyComboBtn飲み物 = New MyComboButton
        MyComboBtn飲み物.Location = New Point(InitTop + 50, InitLeft)
        MyComboBtn飲み物.Size = New Size(47, 16)
        Me.gbおやつ.Controls.Add(MyComboBtn飲み物)
        MyComboBtn飲み物.Is直接値入力あり = True
        MyComboBtn飲み物.直接値入力_単位 = " ml"
        MyComboBtn飲み物._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtn飲み物.Tag = "おやつ_飲み物"


        ' The fluid button sits alone in its box at fixed coordinates (120, 26), and it gets no
        ' click default below.
        MyComboBtn水分 = New MyComboButton
        MyComboBtn水分.Location = New Point(120, 26)
        MyComboBtn水分.Size = New Size(47, 16)
        Me.gb水分.Controls.Add(MyComboBtn水分)
        MyComboBtn水分.Is直接値入力あり = True
        MyComboBtn水分.直接値入力_単位 = " ml"
        MyComboBtn水分._My選択時_表面色 = Color.FromArgb(120, 120, 120)
        MyComboBtn水分.Tag = "その他水分摂取_水分"

        ' The meal box starts visible; the radio handler switches boxes once a category is
        ' checked.
        gb食事.Visible = True
        gbおやつ.Visible = False
        gb水分.Visible = False
        ' The defaults must be loaded before the lines below copy them into the buttons.
        cV4_日常業務_食事摂取_一覧設定.Init食事摂取_デフォルト値()

        ' The value a button takes when it is clicked while nothing is selected. 水分 is given none.
        MyComboBtn主食._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_主食
        MyComboBtn副食._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_副食
        MyComboBtn汁物._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_汁物
        MyComboBtnお茶類._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_食事_お茶類
        MyComboBtnおやつ._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_おやつ_おやつ
        MyComboBtn飲み物._My非選択状態から始めてクリックされたときのデフォルト値 = cV4_日常業務_食事摂取_一覧設定.食事摂取_デフォルト値_おやつ_飲み物


        ' With the afternoon-only snack setting, the am snack radio is hidden and each later radio
        ' moves one slot left. Each line reads a Left before it is overwritten: その他 takes 夕食's old
        ' slot, 夕食 takes pmおやつ's, pmおやつ takes 昼食's minus 20, and 昼食 takes the hidden amおやつ's.
        ' Reordering these lines would copy a position that has already moved.
        If mCashManager.m初期値情報.食事_おやつ = "午後のみ" Then
            Me.rbamおやつ.Visible = False
            Me.rbその他水分摂取.Left = Me.rb夕食.Left
            Me.rb夕食.Left = Me.rbpmおやつ.Left
            Me.rbpmおやつ.Left = Me.rb昼食.Left
            Me.rbpmおやつ.Left -= 20
            Me.rb昼食.Left = Me.rbamおやつ.Left
        End If

        m設定画面ID = _設定画面ID
        Me.Is新規 = _Is新規
    End Sub

    ''' <summary>
    ''' Handles all six category radios. It shows the matching group box at (11, 55), moves the
    ''' shared time picker into that box, and sets the time to the configured default for the
    ''' category.
    ''' </summary>
    Private Sub クライアントForm_rb食事区分_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rbその他水分摂取.CheckedChanged, rb夕食.CheckedChanged, rbpmおやつ.CheckedChanged, rb昼食.CheckedChanged, rbamおやつ.CheckedChanged, rb朝食.CheckedChanged


        If Me.rb朝食.Checked Or Me.rb昼食.Checked Or Me.rb夕食.Checked Then
            Me.gb食事.Location = New Point(11, 55)
            gb食事.Visible = True
            gbおやつ.Visible = False
            gb水分.Visible = False
            ' time記録日時 is one control shared by the meal and snack boxes, so it moves to whichever
            ' is shown. The fluid box uses its own tim水分_時刻 and leaves the picker where it was.
            Me.gbおやつ.Controls.Remove(Me.time記録日時)
            Me.gb食事.Controls.Add(Me.time記録日時)
        End If

        If Me.rbamおやつ.Checked Or Me.rbpmおやつ.Checked Then
            Me.gbおやつ.Location = New Point(11, 55)
            gbおやつ.Visible = True
            gb食事.Visible = False
            gb水分.Visible = False
            Me.gb食事.Controls.Remove(Me.time記録日時)
            Me.gbおやつ.Controls.Add(Me.time記録日時)

        End If

        If Me.rbその他水分摂取.Checked Then
            Me.gb水分.Location = New Point(11, 55)
            gb水分.Visible = True
            gb食事.Visible = False
            gbおやつ.Visible = False
        End If

        ' Default time per category comes from the initial settings. For その他水分摂取 the shared picker
        ' is blanked, so SaveData stores no 食事摂取_時刻 for it.
        If Me.rb朝食.Checked Then
            time記録日時.Text = mCashManager.m初期値情報.食事時間_朝食.ToShortTimeString
        ElseIf Me.rbamおやつ.Checked Then
            time記録日時.Text = mCashManager.m初期値情報.食事時間_amおやつ.ToShortTimeString
        ElseIf Me.rb昼食.Checked Then
            time記録日時.Text = mCashManager.m初期値情報.食事時間_昼食.ToShortTimeString
        ElseIf Me.rbpmおやつ.Checked Then
            time記録日時.Text = mCashManager.m初期値情報.食事時間_pmおやつ.ToShortTimeString
        ElseIf Me.rb夕食.Checked Then
            time記録日時.Text = mCashManager.m初期値情報.食事時間_夕食.ToShortTimeString
        Else
            time記録日時.Text = ""
        End If

        ' Taken from the sender whether that radio was turned on or off.
        Selected食事摂取区分 = CType(sender, RadioButton).Text
    End Sub

    ''' <summary>
    ''' Returns True, after showing a message, at the first rule that blocks saving; False lets
    ''' SaveData run. The checks run in this order: reporter, record date, fluid fields, duplicate
    ''' record, resident schedule, then posting text and mail group.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean
        If MyCombo職員情報1._Selected職員Key = "" Then
            MsgBox("報告者を選択してください")
            Return True
        End If

        ' The record date must parse and must not be the null date.
        If DateJpModule.IsDate(date記録日時._My日付) = False OrElse FCLib.mAdo.isNullDate(date記録日時._My日付) Then
            MsgBox("記録日を入力して下さい")
            Return True
        End If

        ' Fluid records need a time, an amount and a content entry; meal and snack amounts may
        ' stay empty.
        If rbその他水分摂取.Checked Then
            If DateJpModule.IsDate(tim水分_時刻.Text) = False Then
                MsgBox("時刻を入力して下さい")
                Return True
            End If

            If MyComboBtn水分.Text = "" Then
                MsgBox("摂取量を入力して下さい")
                Return True
            End If

            If histその他水分摂取_内容._Myデータ取得または設定 = "" Then
                MsgBox("内容を入力して下さい")
                Return True
            End If
        End If

        ' The duplicate query runs for every new record, but for an edit only when the category,
        ' the date or (for fluid) the time changed, so an unchanged record does not collide with
        ' itself. For example, editing a 昼食 on the same date skips the query, while moving it to a
        ' date that already has a 昼食 is refused.
        If Is新規 Or mdata.食事摂取_区分 <> Selected食事摂取区分 _
            Or mdata.対象年月日 <> date記録日時._My日付 _
            OrElse (InStr(mdata.食事摂取_区分, "水分") > 0 AndAlso (FCLib.fc.d日付関係.時間HM(mdata.その他水分摂取_時刻, False) <> tim水分_時刻.TextBox1.Text)) Then
            Dim whereStr As String = ""

            ' Fluid records are unique per resident, date and time, so the time is joined to the
            ' date in the filter. Meal and snack records are unique per resident, date and
            ' category.
            If Selected食事摂取区分 = "その他水分摂取" Then
                Dim work日付 As Date = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & tim水分_時刻.Text)
                whereStr = String.Format("[食事摂取_区分] = '{0}' And [対象年月日] = '{1}' And [その他水分摂取_時刻] = '{2}'", Selected食事摂取区分, date記録日時._My日付, work日付)

                If 0 < FCLib.fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_食事摂取記録",
                                                    String.Format(" [FK_利用者] = '{0}' And {1}", mFirstCare_共通情報.Selected利用者Key, whereStr),
                                                    "", False) Then
                    MsgBox("指定の記録日時は、すでに記録済みです")
                    Return True
                End If
            Else
                whereStr = String.Format("[食事摂取_区分] = '{0}' And [対象年月日] = '{1}'", Selected食事摂取区分, date記録日時._My日付)

                If 0 < FCLib.fc.AdoObj_Seq.GetRs_SelectCount("T_日常業務_食事摂取記録",
                                                    String.Format("[FK_利用者] = '{0}' And {1}", mFirstCare_共通情報.Selected利用者Key, whereStr),
                                                    "", False) Then
                    MsgBox("指定の食事は、すでに記録済みです")
                    Return True
                End If
            End If

        End If


        ' Fails when the resident has no schedule on the record date; the called check shows its
        ' own message.
        If Not cケア記録.Is利用者スケジュール存在チェック(date記録日時._My日付, mFirstCare_共通情報.Selected利用者Key) Then
            Return True
        End If


        ' Either posting option needs text in txt内容. Mail also needs a group, and index 0 counts
        ' as no group chosen.
        If Me.chk連絡メールで通知.Checked Or Me.chk注意事項にも反映.Checked Then
            If "" = Me.txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return True
            End If

            If Me.chk連絡メールで通知.Checked Then
                If Me.cmb連絡メール_グループ.SelectedItem Is Nothing OrElse Me.cmb連絡メール_グループ.SelectedIndex = 0 Then
                    MsgBox("メールグループを選択してください")
                    Return True
                End If
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' Copies the form into mdata and writes it under one database lock, together with the optional
    ''' note, caution and mail posting. Failures are shown, not rethrown; the outcome is left in
    ''' mIs保存成功.
    ''' </summary>
    Private Sub SaveData()
        mdata.設定画面ID = m設定画面ID
        ' In report mode only the memo and the report deadline change, and the recorded intake
        ' stays as loaded.
        If m設定画面ID <> en.設定画面ID.レポート Then

            ' The resident key and name are set only for new records; edits keep the stored
            ' resident.
            If Is新規 Then
                mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                mdata.利用者名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei
            End If

            mdata.職員コード = Me.MyCombo職員情報1._Selected職員Key
            mdata.職員名 = mCashManager.Get職員情報(mdata.職員コード).氏名
            ' Reset so that a blank or invalid time is stored as Nothing.
            mdata.食事摂取_時刻 = Nothing

            Dim RadioAry(5) As RadioButton
            RadioAry(0) = rb朝食
            RadioAry(1) = rb昼食
            RadioAry(2) = rb夕食
            RadioAry(3) = rbamおやつ
            RadioAry(4) = rbpmおやつ
            RadioAry(5) = rbその他水分摂取

            ' The checked radio's text becomes the category, and Load matches the same text when
            ' the record is reopened.
            For Each bunrui As RadioButton In RadioAry
                If bunrui.Checked Then
                    mdata.食事摂取_区分 = bunrui.Text
                End If

            Next

            ' All category fields are cleared first, so a record switched from 昼食 to その他水分摂取 keeps
            ' no old meal amounts. Only the checked category's fields are refilled below.
            mdata.食事_主食 = ""
            mdata.食事_副食 = ""
            mdata.食事_汁物 = ""
            mdata.食事_お茶類 = ""
            mdata.おやつ_おやつ = ""
            mdata.おやつ_飲み物 = ""
            mdata.その他水分摂取_時刻 = Nothing
            mdata.その他水分摂取_水分 = ""
            mdata.その他水分摂取_内容 = ""

            mdata.対象年月日 = date記録日時._My日付
            ' The time text is appended to the record date in YMD form with a space, e.g. "<date>
            ' 12:30". An invalid or blank time leaves the value Nothing.
            If DateJpModule.IsDate(time記録日時.Text) Then
                mdata.食事摂取_時刻 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(mdata.対象年月日) & " " & time記録日時.Text)
            End If


            If Me.rb朝食.Checked OrElse Me.rb昼食.Checked OrElse Me.rb夕食.Checked Then

                ' Each button's selection is turned into the stored internal key through that
                ' button's option list.
                mdata.食事_主食 = mdata.Get表示文字列から内部キー値(Me.MyComboBtn主食, cデータ_食事摂取.ComboData_食事_主食)
                mdata.食事_副食 = mdata.Get表示文字列から内部キー値(Me.MyComboBtn副食, cデータ_食事摂取.ComboData_食事_副食)
                mdata.食事_汁物 = mdata.Get表示文字列から内部キー値(Me.MyComboBtn汁物, cデータ_食事摂取.ComboData_食事_汁物)
                mdata.食事_お茶類 = mdata.Get表示文字列から内部キー値(Me.MyComboBtnお茶類, cデータ_食事摂取.ComboData_食事_お茶類)

            ElseIf Me.rbamおやつ.Checked OrElse Me.rbpmおやつ.Checked Then
                mdata.おやつ_おやつ = mdata.Get表示文字列から内部キー値(Me.MyComboBtnおやつ, cデータ_食事摂取.ComboData_おやつ_おやつ)
                mdata.おやつ_飲み物 = mdata.Get表示文字列から内部キー値(Me.MyComboBtn飲み物, cデータ_食事摂取.ComboData_おやつ_飲み物)
            ElseIf Me.rbその他水分摂取.Checked Then
                If DateJpModule.IsDate(tim水分_時刻.Text) Then
                    mdata.その他水分摂取_時刻 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(mdata.対象年月日) & " " & tim水分_時刻.Text)
                End If
                mdata.その他水分摂取_水分 = mdata.Get表示文字列から内部キー値(Me.MyComboBtn水分, cデータ_食事摂取.ComboData_その他_水分摂取)
                mdata.その他水分摂取_内容 = histその他水分摂取_内容._Myデータ取得または設定
            End If
        End If

        mdata.メモ = txtメモ.Text

        If m通知期限日 = Nothing Then
            mdata.掲載期限日 = Nothing
        Else
            mdata.掲載期限日 = m通知期限日
        End If

        ' The content history is saved before the database write, so it is kept even if the write
        ' fails.
        histその他水分摂取_内容._Myデータ保存(mdata.その他水分摂取_内容)
        Dim Is成功 As Boolean = False
        Dim mLockObj As FCLib.cAdo = Nothing

        Try

            ' Everything up to Finally shares this lock object. Success releases it with UnLockDB,
            ' and any exception cancels it with CancelLockDB.
            mLockObj = FCLib.mLock.LockDB

            If Is新規 Then
                ' New records open the table through the new-key query, existing ones by their
                ' 更新キー. SaveData_Ado then writes mdata into that recordset.
                mLockObj.GetRs_Update("T_日常業務_食事摂取記録", FCLib.mV4_Ado.SQL_検索_更新キー("", False))
            Else
                mLockObj.GetRs_Update("T_日常業務_食事摂取記録", String.Format("[更新キー] = '{0}'", mdata.更新キー))
            End If

            mdata.SaveData_Ado(mLockObj, Is新規)


            ' The posting time is the fluid time for SUIBUN records and the meal time for others;
            ' today's date is passed as the posting date.
            mBrivariaModule.DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, Me.chk連絡メールで通知.Checked, mdata.FK_利用者,
                                                          mdata.対象年月日, If(mdata.食事摂取_区分 = 食事摂取記録_定数.SUIBUN, mdata.その他水分摂取_時刻, mdata.食事摂取_時刻), "食事/水分摂取記録", mdata.職員コード,
                                                          txt内容.Text, 連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー, FCLib.fc.d日付関係.当日(False), mLockObj)

            Is成功 = True
        Catch ex As Exception
            MsgBox("更新に失敗しました" & " - " & ex.Message)

        Finally
            If Is成功 Then
                FCLib.mLock.UnLockDB(mLockObj, "", Nothing)
            Else
                FCLib.mLock.CancelLockDB(mLockObj)
            End If
        End Try
        ' Set after the lock is released, so callers see the final outcome.
        mIs保存成功 = Is成功

    End Sub

    ''' <summary>
    ''' Closes with OK only after validation and a successful save. Otherwise the dialog stays open
    ''' with its entries intact.
    ''' </summary>
    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Is必須項目未入力() Then Exit Sub
        SaveData()
        If Not mIs保存成功 Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation runs before the period dialog, so invalid input never prompts for a period.
    ''' Cancel leaves the record unsaved and the deadline unchanged; otherwise the chosen deadline
    ''' and selection are kept and saved.
    ''' </summary>
    Private Sub btn通知保存_Click(sender As Object, e As EventArgs) Handles btnレポート保存.Click

        If Is必須項目未入力() Then Exit Sub

        ' The current deadline is passed in as the dialog's starting value.
        Dim frm As New dレポート期間設定(m通知期限日)
        frm.ShowDialog()
        If frm.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        m通知期限日 = frm.通知期限
        mdata.期間_選択項目 = frm.通知_選択項目

        SaveData()
        If Not mIs保存成功 Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' btn保存.Enabled works as the changed flag: Load turns it off last, and Event_値変更 turns it on.
    ''' Yes validates and saves, and stays open on failure. No closes with Cancel, and Cancel keeps
    ''' the dialog open.
    ''' </summary>
    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click

        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() Then Exit Sub
                    SaveData()
                    If Not mIs保存成功 Then Exit Sub
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Case MsgBoxResult.No
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
            Me.Close()
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shared change handler that Load wires to every input; it enables the save buttons.
    ''' </summary>
    Private Sub Event_値変更(sender As Object, e As EventArgs)

        btn保存.Enabled = True
        btnレポート保存.Enabled = True
        btn続けて課金を登録.Enabled = True

    End Sub

    ''' <summary>
    ''' Order matters here. Change handlers are wired first, values are loaded next, and btn保存 is
    ''' disabled afterwards so that loading does not mark the form changed. Permissions are applied
    ''' once mdata exists.
    ''' </summary>
    Private Sub Dlgバイタル管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MyCombo職員情報1._InitCombo(Nothing)
        AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler rb朝食.CheckedChanged, AddressOf Event_値変更
        AddHandler rbamおやつ.CheckedChanged, AddressOf Event_値変更
        AddHandler rb昼食.CheckedChanged, AddressOf Event_値変更
        AddHandler rbpmおやつ.CheckedChanged, AddressOf Event_値変更
        AddHandler rb夕食.CheckedChanged, AddressOf Event_値変更
        AddHandler rbその他水分摂取.CheckedChanged, AddressOf Event_値変更

        AddHandler tim水分_時刻._MyChange, AddressOf Event_値変更

        histその他水分摂取_内容._Myデータ読込み("", False, True)
        AddHandler histその他水分摂取_内容._MySelectedValueChanged, AddressOf Event_値変更
        AddHandler txtメモ.TextChanged, AddressOf Event_値変更

        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更
        AddHandler txt内容.TextChanged, AddressOf Event_値変更

        ' These option arrays, the buttons below and the StrKey array in the edit branch must keep
        ' the same order, because idx pairs them.
        Dim ComboDataArray()() As FCLib.cComboData = {
            cデータ_食事摂取.ComboData_食事_主食,
            cデータ_食事摂取.ComboData_食事_副食,
            cデータ_食事摂取.ComboData_食事_汁物,
            cデータ_食事摂取.ComboData_食事_お茶類,
            cデータ_食事摂取.ComboData_おやつ_おやつ,
            cデータ_食事摂取.ComboData_おやつ_飲み物,
            cデータ_食事摂取.ComboData_その他_水分摂取}

        Dim ComboButtonArray() As MyComboButton = {
            Me.MyComboBtn主食,
            Me.MyComboBtn副食,
            Me.MyComboBtn汁物,
            Me.MyComboBtnお茶類,
            Me.MyComboBtnおやつ,
            Me.MyComboBtn飲み物,
            Me.MyComboBtn水分}

        For idx As Integer = 0 To ComboButtonArray.Length - 1

            ' Each button gets a fresh list copied from the shared option array. A custom amount
            ' inserted later therefore changes only that button's list.
            ComboButtonArray(idx).Items = New List(Of FCLib.cComboData)
            With ComboButtonArray(idx).Items

                .Clear()

                For Each cdata As FCLib.cComboData In ComboDataArray(idx)
                    .Add(cdata)
                Next
            End With


            AddHandler ComboButtonArray(idx).SelectedIndexChanged, AddressOf Event_値変更
        Next

        ' New record: today's date, the logged-in user as reporter, and defaults from the
        ' resident's active meal prescription.
        If Is新規 Then
            mdata = New cデータ_食事摂取

            '初期値から値取得
            date記録日時._My日付 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(FCLib.fc.d日付関係.当日(False)))
            MyCombo職員情報1._Selected職員Key = FCLib.PropRes.LoginUserId
            mDic約束食事箋マスター = cデータ_約束食事箋.f_MakeDic約束食事箋(Nothing, True)
            '------------------------------------------------------------------------------
            '初期値をコンボボタン複数選択に設定
            '------------------------------------------------------------------------------

            Dim ADO As FCLib.cAdo
            Dim 約束食事箋 As cデータ_約束食事箋
            Dim cdt As String
            ' Reads the resident's prescription rows with 食事管理ID '1' whose period covers the
            ' record date; an empty end date counts as still active. When several rows match, each
            ' later row overwrites the earlier row's selections.
            For Each ADO In New FCLib.SelectAll("T_予定管理_食事箋_連絡票",
                   FCLib.mV4_Ado.SQL_検索_FK_利用者(mFirstCare_共通情報.Selected利用者Key, False) _
                    & " And [食事管理ID] ='1' And " _
                    & String.Format("[期間_開始_年月日] <= '{0}' And ('{0}' <= [期間_終了_年月日] Or [期間_終了_年月日] Is Null)", FCLib.fc.d日付関係.西暦YMD(date記録日時._My日付)),
                   "", FCLib.fc.AdoObj_Seq)

                約束食事箋 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, FCLib.mAdo.Null2Int(ADO.GetInt("約束食事箋番号")))

                ' A number of 0 or less means no matching master entry, and nothing is preselected
                ' for that row.
                If 0 < 約束食事箋.約束食事箋番号 Then
                    Dim myADDcombo As MyComboButton = MyComboBtn主食
                    cdt = 約束食事箋.完食_主食初期値
                    ' Matched by internal key; with no match the button stays unselected.
                    For Each obj As FCLib.cComboData In myADDcombo.Items
                        If obj.内部キー = cdt Then
                            myADDcombo.SelectedItem = obj
                            Exit For
                        End If
                    Next

                    myADDcombo = MyComboBtn副食
                    cdt = 約束食事箋.完食_副食初期値
                    For Each obj As FCLib.cComboData In myADDcombo.Items
                        If obj.内部キー = cdt Then
                            myADDcombo.SelectedItem = obj
                            Exit For
                        End If
                    Next

                    ' Soup and tea accept typed amounts. If no item has the default key, an item
                    ' with the unit in its label is inserted at the top and selected: a default of
                    ' "150" gives item "150 ml" with key "150". A null default inserts nothing.
                    myADDcombo = MyComboBtn汁物
                    cdt = 約束食事箋.完食_汁物初期値
                    Dim temp As Boolean = False
                    Dim obj_find As New FCLib.cComboData(cdt & MyComboBtn汁物.直接値入力_単位, cdt)
                    For Each obj As FCLib.cComboData In myADDcombo.Items
                        If obj.内部キー = obj_find.内部キー Then
                            myADDcombo.SelectedItem = obj
                            temp = True
                            Exit For
                        End If
                    Next

                    If temp = False Then
                        If FCLib.mAdo.isNullInt(約束食事箋.完食_汁物初期値) = False Then
                            myADDcombo.Items.Insert(0, obj_find)
                            myADDcombo.SelectedIndex = 0
                        End If
                    End If

                    myADDcombo = MyComboBtnお茶類
                    cdt = 約束食事箋.完食_お茶類初期値
                    temp = False
                    obj_find = New FCLib.cComboData(cdt & MyComboBtnお茶類.直接値入力_単位, cdt)
                    For Each obj As FCLib.cComboData In myADDcombo.Items
                        If obj.内部キー = cdt Then
                            myADDcombo.SelectedItem = obj
                            temp = True
                            Exit For
                        End If
                    Next
                    If temp = False Then
                        If FCLib.mAdo.isNullInt(約束食事箋.完食_お茶類初期値) = False Then
                            myADDcombo.Items.Insert(0, obj_find)
                            myADDcombo.SelectedIndex = 0
                        End If
                    End If

                End If

            Next
            lbl通知期限.Visible = False
            lbl通知期限_年月日.Visible = False
            lblレポート未設定.Visible = True
        Else

            ' Edit: the controls are filled from mdata. Checking the category radio runs the
            ' category handler, which shows the right box and sets a default time; the stored time
            ' below replaces it when present.
            date記録日時._My日付 = FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(mdata.対象年月日))
            MyCombo職員情報1._Selected職員Key = mdata.職員コード

            Dim RadioAry(5) As RadioButton
            RadioAry(0) = rb朝食
            RadioAry(1) = rb昼食
            RadioAry(2) = rb夕食
            RadioAry(3) = rbamおやつ
            RadioAry(4) = rbpmおやつ
            RadioAry(5) = rbその他水分摂取

            For Each bunrui As RadioButton In RadioAry
                If mdata.食事摂取_区分 = bunrui.Text Then
                    bunrui.Checked = True
                End If
            Next

            If Not FCLib.mAdo.isNullDate(mdata.食事摂取_時刻) Then
                time記録日時.Text = FCLib.fc.d日付関係.時間HM(mdata.食事摂取_時刻, False)
            End If

            Dim StrKey() As String = {mdata.食事_主食,
                                      mdata.食事_副食,
                                      mdata.食事_汁物,
                                      mdata.食事_お茶類,
                                      mdata.おやつ_おやつ,
                                      mdata.おやつ_飲み物,
                                      mdata.その他水分摂取_水分}

            ' Selects by stored key, and with no Exit For the last matching item wins. For
            ' direct-entry buttons, a stored amount not in the list is inserted as a new top item,
            ' so fluid "230" becomes "230 ml"; an empty key leaves the button unselected. Buttons
            ' without direct entry stay unselected when nothing matches.
            For Count As Integer = 0 To ComboButtonArray.Length - 1
                For Each obj As FCLib.cComboData In ComboButtonArray(Count).Items
                    If obj.内部キー = StrKey(Count) Then
                        ComboButtonArray(Count).SelectedItem = obj
                    End If
                Next

                If ComboButtonArray(Count).SelectedItem Is Nothing AndAlso ComboButtonArray(Count).Is直接値入力あり Then
                    If StrKey(Count) = "" Then
                        ComboButtonArray(Count).SelectedIndex = -1
                    Else
                        ComboButtonArray(Count).Items.Insert(0, New FCLib.cComboData(StrKey(Count) & ComboButtonArray(Count).直接値入力_単位, StrKey(Count)))
                        ComboButtonArray(Count).SelectedIndex = 0
                    End If
                End If
            Next

            If Not FCLib.mAdo.isNullDate(mdata.その他水分摂取_時刻) Then
                tim水分_時刻.Text = FCLib.fc.d日付関係.時間HM(mdata.その他水分摂取_時刻, False)
            End If

            ' The stored content and memo are decoded before display.
            histその他水分摂取_内容._Myデータ取得または設定 = FCLib.fc.s文字関係.DecodeChar(mdata.その他水分摂取_内容, True)

            txtメモ.Text = FCLib.fc.s文字関係.DecodeChar(mdata.メモ, True)

            ' When a deadline is set it is shown in Japanese-era form; otherwise the "not set"
            ' label is shown.
            If mdata.掲載期限日 = Nothing Then
                lbl通知期限.Visible = False
                lbl通知期限_年月日.Visible = False
                lblレポート未設定.Visible = True
            Else
                m通知期限日 = mdata.掲載期限日
                lbl通知期限_年月日.Text = FCLib.fc.d日付関係.和暦YMD(m通知期限日, False)
                lbl通知期限.Visible = True
                lbl通知期限_年月日.Visible = True
                lblレポート未設定.Visible = False
            End If
        End If

        Dim wk連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        ' Fills the mail group combo; the same list is kept for the save and delete postings.
        cデータ_連絡メール_グループ.MakeメールグループCombo(Me.cmb連絡メール_グループ, wk連絡メール_グループ_リスト, "", True)
        連絡メール_グループ_リスト = wk連絡メール_グループ_リスト
        btn保存.Enabled = False
        ' New records cannot be reported or charged before their first save. For existing records
        ' the report button is limited to the recorder and "admin".
        If Is新規 Then
            btn続けて課金を登録.Enabled = False
            btnレポート保存.Enabled = False
        ElseIf FCLib.PropRes.LoginUserId = mdata.職員コード Or FCLib.PropRes.LoginUserId = "admin" Then
            btnレポート保存.Enabled = True
        Else
            btnレポート保存.Enabled = False
        End If

        If m設定画面ID = en.設定画面ID.レポート Then
            btn保存.Visible = False
            btn続けて課金を登録.Enabled = False
            btn続けて課金を登録.Visible = False
            btn削除.Enabled = False
            btn削除.Visible = False

        End If

        ' Changing the posting options, date and category needs a new record or the recorder or
        ' "admin", and is never allowed in report mode.
        Dim Is注意事項編集可 As Boolean = False

        If Is新規 OrElse FCLib.PropRes.LoginUserId = mdata.職員コード OrElse
            FCLib.PropRes.LoginUserId = "admin" Then
            If m設定画面ID <> en.設定画面ID.レポート Then
                Is注意事項編集可 = True
            End If

        End If

        ' Delete is allowed only for the recorder or "admin", and never for an unsaved record.
        If FCLib.PropRes.LoginUserId = mdata.職員コード Or FCLib.PropRes.LoginUserId = "admin" Then
            btn削除.Enabled = Not Is新規
        Else
            btn削除.Enabled = False
        End If

        Me.chk注意事項にも反映.Enabled = Is注意事項編集可

        Me.chk連絡メールで通知.Enabled = Is注意事項編集可
        ' The mail group, copy button and text box start disabled; the checkbox handlers enable
        ' them.
        Me.cmb連絡メール_グループ.Enabled = False

        Me.btn入力内容複写.Enabled = False
        Me.txt内容.Enabled = False

        ' Only "admin" may change the reporter.
        MyCombo職員情報1.Enabled = (FCLib.PropRes.LoginUserId = "admin")
        pnl関連情報への登録.Enabled = Is注意事項編集可
        date記録日時.Parent.Enabled = Is注意事項編集可

        Me.rb朝食.Parent.Enabled = Is注意事項編集可

        ' For new records this checks 朝食. That runs the category handler, so the meal box, the
        ' breakfast default time and Selected食事摂取区分 are all set before any save.
        If Is新規 Then
            Me.rb朝食.PerformClick()
        End If

        ' The caption shows whether a report deadline already exists.
        If m通知期限日 = Nothing Then
            btnレポート保存.Text = "レポートとして保存"
        Else
            btnレポート保存.Text = "レポート期間を変更"
        End If

    End Sub

    ''' <summary>
    ''' Applies the same posting checks as validation, then asks for confirmation. It deletes the
    ''' rows with this 更新キー and optionally posts a deletion note, all under one lock, and closes
    ''' with OK only on success.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        If Me.chk連絡メールで通知.Checked Or Me.chk注意事項にも反映.Checked Then
            If "" = Me.txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Exit Sub
            End If

            If Me.chk連絡メールで通知.Checked Then
                If Me.cmb連絡メール_グループ.SelectedItem Is Nothing OrElse Me.cmb連絡メール_グループ.SelectedIndex = 0 Then
                    MsgBox("メールグループを選択してください")
                    Exit Sub
                End If
            End If
        End If

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim Is成功 As Boolean = False
        Dim mLockObj As FCLib.cAdo = Nothing
        Dim delAdo As FCLib.cAdo

        Try

            mLockObj = FCLib.mLock.LockDB
            For Each delAdo In New FCLib.SelectUpdate("T_日常業務_食事摂取記録", String.Format("[更新キー] = '{0}'", mdata.更新キー), Nothing)
                delAdo.Delete()
                delAdo.Update()
            Next

            If Me.chk連絡メールで通知.Checked Or Me.chk注意事項にも反映.Checked Then
                ' The posted text starts with a deletion marker and the current date and time in
                ' Japanese-era form, followed by txt内容.
                mBrivariaModule.DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, Me.chk連絡メールで通知.Checked, mdata.FK_利用者,
                                                              mdata.対象年月日, If(mdata.食事摂取_区分 = 食事摂取記録_定数.SUIBUN, mdata.その他水分摂取_時刻, mdata.食事摂取_時刻), "食事/水分摂取記録", mdata.職員コード,
                                                              "【ケア記録で削除】記録日時：" & FCLib.fc.d日付関係.和暦YMDHM(FCLib.fc.d日付関係.当日(False)) & vbCrLf & txt内容.Text, 連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, FCLib.cComboData).内部キー, FCLib.fc.d日付関係.当日(False), mLockObj)

            End If

            Is成功 = True
        Catch ex As Exception
            MsgBox("削除に失敗しました" & " - " & ex.Message)

        Finally
            If Is成功 Then
                FCLib.mLock.UnLockDB(mLockObj, "", Nothing)
            Else
                FCLib.mLock.CancelLockDB(mLockObj)
            End If
        End Try
        If Not Is成功 Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a text summary of the current entry into txt内容 for posting: a category line, then
    ''' tagged amounts. Missing meal or snack amounts need confirmation, while fluid entries are
    ''' checked as in validation.
    ''' </summary>
    Private Sub btn入力内容複写_Click(sender As Object, e As EventArgs) Handles btn入力内容複写.Click

        Dim 複写文字 As String = ""
        Dim 食事区分 As String = ""
        Dim RadioAry(5) As RadioButton
        RadioAry(0) = rb朝食
        RadioAry(1) = rb昼食
        RadioAry(2) = rb夕食
        RadioAry(3) = rbamおやつ
        RadioAry(4) = rbpmおやつ
        RadioAry(5) = rbその他水分摂取

        For Each bunrui As RadioButton In RadioAry
            If bunrui.Checked Then
                食事区分 = bunrui.Text
            End If

        Next

        複写文字 &= "【区分】" & 食事区分 & vbCrLf

        Select Case 食事区分

            Case Is = "朝食", "昼食", "夕食"

                Dim AlertItemsTemp As String = ""

                If Me.MyComboBtn主食.SelectedItem Is Nothing Then
                    ' Missing item names are joined with "・". With 主食 and 汁物 unset, the prompt
                    ' reads "主食・汁物 が未設定ですが、続行しますか？".
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "主食"
                End If
                If Me.MyComboBtn副食.SelectedItem Is Nothing Then
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "副食"
                End If
                If Me.MyComboBtn汁物.SelectedItem Is Nothing Then
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "汁物"
                End If
                If Me.MyComboBtnお茶類.SelectedItem Is Nothing Then
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "お茶類"
                End If

                If "" <> AlertItemsTemp Then
                    If MsgBox(AlertItemsTemp & " が未設定ですが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                ' Amounts are turned from internal key into display text. The tagged parts are
                ' appended directly after one another, with no separator.
                If Me.MyComboBtn主食.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【主食】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_主食, Me.MyComboBtn主食.SelectedItem.内部キー))
                End If
                If Me.MyComboBtn副食.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【副食】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_副食, Me.MyComboBtn副食.SelectedItem.内部キー))
                End If
                If Me.MyComboBtn汁物.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【汁物】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_汁物, Me.MyComboBtn汁物.SelectedItem.内部キー))
                End If
                If Me.MyComboBtnお茶類.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【お茶類】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_食事_お茶類, Me.MyComboBtnお茶類.SelectedItem.内部キー))
                End If

            Case Is = "amおやつ", "pmおやつ"
                Dim AlertItemsTemp As String = ""

                If Me.MyComboBtnおやつ.SelectedItem Is Nothing Then
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "おやつ"
                End If
                If Me.MyComboBtn飲み物.SelectedItem Is Nothing Then
                    If "" <> AlertItemsTemp Then AlertItemsTemp &= "・"
                    AlertItemsTemp &= "飲み物"
                End If

                If "" <> AlertItemsTemp Then
                    If MsgBox(AlertItemsTemp & " が未設定ですが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                If Me.MyComboBtnおやつ.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【おやつ】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_おやつ_おやつ, Me.MyComboBtnおやつ.SelectedItem.内部キー))
                End If
                If Me.MyComboBtn飲み物.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【飲み物】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_おやつ_飲み物, Me.MyComboBtn飲み物.SelectedItem.内部キー))
                End If

            Case Is = "その他水分摂取"

                If Me.rbその他水分摂取.Checked Then
                    If DateJpModule.IsDate(Me.tim水分_時刻.Text) = False Then
                        MsgBox("時刻を入力して下さい")
                        Exit Sub
                    End If

                    If MyComboBtn水分.Text = "" Then
                        MsgBox("摂取量を入力して下さい")
                        Exit Sub
                    End If

                    If histその他水分摂取_内容._Myデータ取得または設定 = "" Then
                        MsgBox("内容を入力して下さい")
                        Exit Sub
                    End If
                End If
                複写文字 &= String.Format("【時刻】{0}", Me.tim水分_時刻.Text)
                If Me.MyComboBtn水分.SelectedItem IsNot Nothing Then
                    複写文字 &= String.Format("【水分】{0}", cケア記録.Get食事摂取量From内部キー(cデータ_食事摂取.ComboData_その他_水分摂取, Me.MyComboBtn水分.SelectedItem.内部キー))
                End If
                複写文字 &= String.Format("【内容】{0}", histその他水分摂取_内容._Myデータ取得または設定)

        End Select

        ' The memo is appended after a blank line and a dashed rule.
        If Me.txtメモ.Text <> "" Then
            複写文字 &= vbCrLf
            複写文字 &= (vbCrLf & "メモ：")
            複写文字 &= (vbCrLf & " " & "-------------------------------------------------------")
            複写文字 &= (vbCrLf & Me.txtメモ.Text)
        End If
        txt内容.Text = 複写文字
    End Sub


    ''' <summary>
    ''' "admin" cannot send mail; the name is compared case-insensitively. The box is forced off,
    ''' with a message only if it had been checked, and forcing it off raises this handler again
    ''' with Checked False. The group combo follows the checkbox.
    ''' </summary>
    Private Sub chk連絡メールで通知_CheckedChanged(sender As Object, e As EventArgs) Handles chk連絡メールで通知.CheckedChanged


        If LCase("admin") = LCase(FCLib.PropRes.LoginUserId) Then
            If chk連絡メールで通知.Checked Then MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            chk連絡メールで通知.Checked = False
        End If
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked


        Call chk反映_CheckChanged()
    End Sub

    ''' <summary>
    ''' Dates after today are reset to today with a message; today itself is accepted.
    ''' </summary>
    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim fm As System.Windows.Forms.Form = Run.クライアントForm
        If date記録日時._My日付 > FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMD(FCLib.fc.d日付関係.当日(False))) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = FCLib.fc.d日付関係.当日(False)
        End If
        fm = Nothing
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(sender As Object, e As EventArgs) Handles chk注意事項にも反映.CheckedChanged
        Call chk反映_CheckChanged()
    End Sub


    ''' <summary>
    ''' The copy button and text box are enabled while either posting option is checked, and
    ''' disabled otherwise.
    ''' </summary>
    Private Sub chk反映_CheckChanged()
        If Me.chk連絡メールで通知.Checked Or Me.chk注意事項にも反映.Checked Then
            Me.btn入力内容複写.Enabled = True
            Me.txt内容.Enabled = True
        ElseIf Not Me.chk連絡メールで通知.Checked Or Not Me.chk注意事項にも反映.Checked Then
            Me.btn入力内容複写.Enabled = False
            Me.txt内容.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, this passes the record date and time (the fluid time for SUIBUN) to
    ''' the charge dialog through its shared fields. It sets Is続けて課金を登録, then closes with OK.
    ''' </summary>
    Private Sub btn続けて課金を登録_Click(sender As Object, e As EventArgs) Handles btn続けて課金を登録.Click
        If Is必須項目未入力() Then Exit Sub
        SaveData()
        If Not mIs保存成功 Then Exit Sub

        dケア記録_課金記録.Is続けて課金を登録 = True
        dケア記録_課金記録.課金画面用記録日時 = mdata.対象年月日
        If mdata.食事摂取_区分 = 食事摂取記録_定数.SUIBUN Then
            dケア記録_課金記録.課金画面用記録時刻 = mdata.その他水分摂取_時刻
        Else
            dケア記録_課金記録.課金画面用記録時刻 = mdata.食事摂取_時刻
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
