' Dialog for adding, editing, saving and deleting one bathing care record of a user in
' T_日常業務_入浴記録. Load fills the controls from mdata, or from a fresh record when Is新規 is True, and
' then enables controls by login user, record owner and screen ID. Every save route runs Is必須項目未入力
' before SaveData. SaveData copies the controls into mdata and writes it under a DB lock, together
' with the optional caution and contact-mail post. Callers close the dialog with OK only when
' m保存成功 is True.
Imports FCLib

Public Class dケア記録_入浴

    ''' <summary>
    ''' Record being edited; when Is新規 is False the caller must assign it before Load, which reads
    ''' its fields, while a new record gets a fresh instance in Load.
    ''' </summary>
    Public mdata As cデータ_入浴記録

    Private Is新規 As Boolean
    ''' <summary>
    ''' Report posting deadline; Nothing means the record is not saved as a report, and SaveData
    ''' copies it into 掲載期限日.
    ''' </summary>
    Private m通知期限日 As Date
    Private m設定画面ID As en.設定画面ID
    ''' <summary>
    ''' Written at the end of SaveData so the button handlers can tell whether to close the dialog.
    ''' </summary>
    Private m保存成功 As Boolean

    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' Filled in Load from the same list that builds the mail group combo, then passed to the
    ''' note/mail procedure on save and delete.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String


    ''' <summary>
    ''' Is新規 chooses insert or update in SaveData; in レポート mode SaveData copies only the deadline
    ''' and Load hides save and delete.
    ''' </summary>
    Public Sub New(ByVal _Is新規 As Boolean, _設定画面ID As en.設定画面ID)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.m設定画面ID = _設定画面ID
        Me.Is新規 = _Is新規
    End Sub

    ''' <summary>
    ''' 必須項目の入力がない時TRUEを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Is必須項目未入力() As Boolean
        ' Checks run in a fixed order, and the first failure shows its message and returns True so
        ' the caller stops.
        If MyCombo職員情報1._Selected職員Key = "" Then
            Call MsgBox("報告者を選択してください")
            Return True
        End If
        '' 356 ケア記録の日付の必須項目確認と報告者の重複入力確認S
        If DateJpModule.IsDate(date記録日時._My日付) = False OrElse FCLib.mAdo.isNullDate(date記録日時._My日付) Then
            Call MsgBox("記録日を入力して下さい")
            Return True
        ElseIf DateJpModule.IsDate(time記録日時.Text) = False And Sel時間帯() = "" Then    'H24.4.14
            Call MsgBox("「時間帯」か「時刻」を入力してください")
            Return True
        ElseIf Replace(Trim(time記録日時.Text), ":", "") <> "" AndAlso Sel時間帯() <> "" Then
            Call MsgBox("「時間帯」か「時刻」のいずれか一方を入力してください")
            Return True
        Else
            ' The duplicate query runs only for new records or when date, slot or time differ from
            ' the stored values, so an unchanged existing record is not rejected for matching its
            ' own row.
            If Me.Is新規 Then
            ElseIf Me.mdata.対象年月日 <> Me.date記録日時._My日付 Then
            ElseIf Me.mdata.時間帯 <> Sel時間帯() Then
            ElseIf DateJpModule.IsDate(Me.time記録日時.Text) And fc.d日付関係.時間HM(Me.mdata.入浴時刻, False) <> Me.time記録日時.Text Then
            Else
                GoTo SKIP_CHECK_Overlap_報告者
            End If

            Dim where As String = ""
            Dim ErrMsg As String = ""

            ' With a slot chosen, duplicates are matched by slot; otherwise by exact time, built
            ' as the record date plus the time text (for example the date and " 14:05").
            If Sel時間帯() <> "" Then
                where = $" And [時間帯] = '{Sel時間帯()}'"
                ErrMsg = "指定された記録日の時間帯は、すでに記録済みです"
            Else
                where = $" and [入浴時刻] = '{DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)}'"
                ErrMsg = "指定の記録日時は、すでに記録済みです"
            End If

            Dim pAdo As FCLib.cAdo = FCLib.fc.AdoObj_Seq
            With pAdo
                ' Any count above zero for the same user and date plus that clause rejects the
                ' entry.
                If 0 < pAdo.GetRs_SelectCount("T_日常業務_入浴記録",
                                              $" [FK_利用者] = '{mFirstCare_共通情報.Selected利用者Key}' And [対象年月日] = '{date記録日時._My日付}' {where}", "", False) Then
                    Call MsgBox(ErrMsg)
                    Return True
                End If
            End With
            '' 356 ケア記録の日付の必須項目確認と報告者の重複入力確認E
SKIP_CHECK_Overlap_報告者:
        End If

        ' A failed schedule check blocks saving; this method shows no message of its own for it.
        If cケア記録.Is利用者スケジュール存在チェック(Me.date記録日時._My日付, Me.mdata.FK_利用者) = False Then
            Return True
        End If

        If rb入浴実施.Checked Then
            If hist入浴方法._Myデータ取得または設定 = "" Then
                Call MsgBox("入浴方法が未入力です")
                Return True
            End If
        End If

        ' Text in txt内容 is required when either checkbox is on; mail also needs a group, and combo
        ' index 0 counts as no group.
        If Me.chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If Me.txt内容.Text = "" Then
                Call MsgBox("反映する内容が未入力です。")
                Return True
            Else
                If Me.chk連絡メールで通知.Checked Then
                    If Me.cmb連絡メール_グループ.SelectedItem Is Nothing Then
                        Call MsgBox("メールグループを選択してください")
                        Return True
                    ElseIf cmb連絡メール_グループ.SelectedIndex = 0 Then
                        Call MsgBox("メールグループを選択してください")
                        Return True
                    Else

                    End If
                Else

                End If
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns the inner key of the chosen slot, or "" when nothing is selected or the blank item
    ''' that Load adds first is chosen.
    ''' </summary>
    Private Function Sel時間帯() As String
        Dim R As String = ""
        If cmb時間帯.SelectedIndex <> -1 Then
            R = CType(cmb時間帯.SelectedItem, cComboData).内部キー
        End If
        Return R
    End Function

    ''' <summary>
    ''' DBにSave
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveData()
        ' In レポート mode the control values are not copied, so only the deadline and 期間_選択項目 change.
        Me.mdata.設定画面ID = CInt(m設定画面ID)
        If m設定画面ID <> en.設定画面ID.レポート Then
            If Me.Is新規 Then
                ' User key and name are set only for a new record; an existing record keeps its
                ' user.
                Me.mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Me.mdata.氏名 = mCashManager.Get利用者情報(Me.mdata.FK_利用者).simei
            End If
            Me.mdata.職員コード = Me.MyCombo職員情報1._Selected職員Key
            Me.mdata.職員名 = mCashManager.Get職員情報(Me.MyCombo職員情報1._Selected職員Key).氏名
            If Me.Is新規 Then
            End If
            Me.mdata.対象年月日 = Me.date記録日時._My日付

            ' Stays Nothing when the time text is not a date, so slot-only records store an empty
            ' time, which Load shows as a blank box.
            Dim _入浴時刻 As Date = Nothing
            If DateJpModule.IsDate(Me.time記録日時.Text) Then   ' H24.4.14
                _入浴時刻 = FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(Me.date記録日時._My日付) & " " & Me.time記録日時.Text)
            End If
            Me.mdata.入浴時刻 = _入浴時刻
            Me.mdata.時間帯 = Sel時間帯()
            Me.mdata.入浴方法 = Me.hist入浴方法._Myデータ取得または設定
            Me.hist入浴方法._Myデータ保存("")
            If Me.rb入浴実施.Checked Then
                mdata.入浴実施 = "実施"
            ElseIf Me.rb入浴未実施.Checked Then
                mdata.入浴実施 = "未実施"
            End If
            Me.mdata.メモ = Me.txtメモ.Text
            Me.mdata.連絡メール_グループ名 = CType(Me.cmb連絡メール_グループ.SelectedItem, cComboData).内部キー
        End If

        ' A deadline of Nothing is stored as Nothing, which Load later reads as "report not set".
        If m通知期限日 = Nothing Then
            Me.mdata.掲載期限日 = Nothing
        Else
            Me.mdata.掲載期限日 = m通知期限日
        End If

        Dim ok As Boolean = False
        Dim Ado As cAdo = Nothing
        Try
            ' The lock object is used for the record and the note/mail write; Finally unlocks it
            ' on success and cancels it otherwise.
            Ado = FCLib.mLock.LockDB()
            ' An existing record selects its row by 更新キー; SaveData_Ado then gets Is新規 to write
            ' either a new row or that row.
            If Me.Is新規 Then
                Ado.GetRs_Update("T_日常業務_入浴記録", mV4_Ado.SQL_検索_更新キー("", False))
            Else
                Ado.GetRs_Update("T_日常業務_入浴記録", "[更新キー] = '" & Me.mdata.更新キー & "'")
            End If

            Me.mdata.SaveData_Ado(Ado, Me.Is新規)

            ' The same Ado is passed so that the note/mail write happens under the lock taken
            ' above.
            Call mBrivariaModule.DB経過記録や注意事項への保存Proc(False, Me.chk注意事項にも反映.Checked, Me.chk連絡メールで通知.Checked,
                                                      Me.mdata.FK_利用者, Me.mdata.対象年月日, Me.mdata.入浴時刻,
                                                      "入浴記録", Me.mdata.職員コード, Me.txt内容.Text, Me.連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー,
                                                      fc.d日付関係.当日(False), Ado)

            ok = True

        Catch ex As Exception
            ' On an exception ok stays False, the lock is cancelled and m保存成功 keeps the dialog
            ' open.
            Call MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            If ok = True Then
                FCLib.mLock.UnLockDB(Ado, "", Date.MinValue)
            Else
                FCLib.mLock.CancelLockDB(Ado)
            End If
        End Try
        m保存成功 = ok
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click

        If Me.Is必須項目未入力 Then Return

        SaveData()
        If Not m保存成功 Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Validation runs first, and then the period dialog opens with the current deadline; Cancel
    ''' leaves without saving.
    ''' </summary>
    Private Sub btn通知保存_Click(sender As Object, e As EventArgs) Handles btnレポート保存.Click

        If Me.Is必須項目未入力 Then Return

        Dim frm As New dレポート期間設定(m通知期限日)
        frm.ShowDialog()
        If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
            frm.Dispose()
            Exit Sub
        End If

        m通知期限日 = frm.通知期限
        Me.mdata.期間_選択項目 = frm.通知_選択項目
        frm.Dispose()

        SaveData()
        If Not m保存成功 Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        ' btn保存.Enabled works as the "changed" flag: Load turns it off and Event_値変更 turns it on.
        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    ' Yes follows the same path as the save button, so a failed check or save
                    ' keeps the dialog open.
                    If Is必須項目未入力() Then Exit Sub
                    SaveData()
                    If Not m保存成功 Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case MsgBoxResult.No
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Hooked in Load to every input's change event; it enables the save, report and billing
    ''' buttons.
    ''' </summary>
    Private Sub Event_値変更(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btn保存.Enabled = True
        btnレポート保存.Enabled = True
        btn続けて課金を登録.Enabled = True
    End Sub

    Private Sub Dlgバイタル管理_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        MyCombo職員情報1._InitCombo(Nothing)

        ' Handlers are attached before values are loaded, so loading fires them; btn保存 is disabled
        ' again further down.
        AddHandler Me.date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler Me.time記録日時._MyChange, AddressOf Event_値変更
        AddHandler Me.MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler Me.cmb時間帯.TextChanged, AddressOf Event_値変更
        hist入浴方法._Myデータ読込み("", False, True)
        AddHandler Me.hist入浴方法._MyTextChanged, AddressOf Event_値変更
        AddHandler Me.rb入浴実施.CheckedChanged, AddressOf Event_値変更
        ' A second handler on the same radio button enables or clears the bathing method field.
        AddHandler Me.rb入浴実施.CheckedChanged, AddressOf rb入浴実施_CheckedChanged
        AddHandler Me.rb入浴未実施.CheckedChanged, AddressOf Event_値変更
        AddHandler Me.txtメモ.TextChanged, AddressOf Event_値変更
        AddHandler Me.chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler Me.chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更

        AddHandler Me.txt内容.TextChanged, AddressOf Event_値変更

        ' The blank first item lets the user clear the slot; its key "" means no slot in Sel時間帯.
        cmb時間帯.Items.Add(New cComboData("", ""))
        cmb時間帯.Items.Add(New cComboData("午前", "午前"))
        cmb時間帯.Items.Add(New cComboData("午後", "午後"))

        Dim leList As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)

        If Me.Is新規 Then
            Me.mdata = New cデータ_入浴記録
            ' A new record starts on today's date with the login user as reporter and the report
            ' labels in "not set" state.
            Me.date記録日時._My日付 = FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(FCLib.fc.d日付関係.当日(False)))

            m通知期限日 = Nothing

            Me.MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId

            lbl通知期限.Visible = False
            lbl通知期限_年月日.Visible = False
            lblレポート未設定.Visible = True
        Else
            Me.date記録日時._My日付 = FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(Me.mdata.対象年月日))

            ' A null stored time means a slot-only record, so the time box stays empty.
            If FCLib.mAdo.isNullDate(Me.mdata.入浴時刻) Then
                time記録日時.Text = ""   'H24.4.14
            Else
                time記録日時.Text = fc.d日付関係.時間HM(Me.mdata.入浴時刻, False) 'H24.4.14
            End If

            Me.MyCombo職員情報1._Selected職員Key = Me.mdata.職員コード

            ' Selects the item whose key equals the stored slot; with no match the combo keeps no
            ' selection.
            For Each xItm As cComboData In Me.cmb時間帯.Items
                If xItm.内部キー = Me.mdata.時間帯 Then
                    Me.cmb時間帯.SelectedItem = xItm
                End If
            Next
            Me.hist入浴方法._Myデータ取得または設定 = fc.s文字関係.DecodeChar(Me.mdata.入浴方法, True)
            If mdata.入浴実施 = "実施" Then
                Me.rb入浴実施.Checked = True
            ElseIf mdata.入浴実施 = "未実施" Then
                Me.rb入浴未実施.Checked = True
            End If
            Me.txtメモ.Text = fc.s文字関係.DecodeChar(Me.mdata.メモ, True)

            If mdata.掲載期限日 = Nothing Then
                lbl通知期限.Visible = False
                lbl通知期限_年月日.Visible = False
                lblレポート未設定.Visible = True
            Else
                ' A stored deadline is copied into m通知期限日 so that saving again keeps it and the
                ' button text becomes "change period".
                m通知期限日 = mdata.掲載期限日
                Me.lbl通知期限_年月日.Text = fc.d日付関係.和暦YMD(Me.m通知期限日, False)
                lbl通知期限.Visible = True
                lbl通知期限_年月日.Visible = True
                lblレポート未設定.Visible = False
            End If
        End If

        leList = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        ' The group combo is built here, and validation treats its index 0 as no group chosen.
        cデータ_連絡メール_グループ.MakeメールグループCombo(Me.cmb連絡メール_グループ, leList, "", True)
        連絡メール_グループ_リスト = leList

        ' Reset after loading, since setting the controls above fired Event_値変更.
        btn保存.Enabled = False

        If Me.Is新規 Then
            btn続けて課金を登録.Enabled = False
            btnレポート保存.Enabled = False
        Else
            ' Only the record's reporter or "admin" may save an existing record as a report.
            If PropRes.LoginUserId = Me.mdata.職員コード Or PropRes.LoginUserId = "admin" Then
                btnレポート保存.Enabled = True
            Else
                btnレポート保存.Enabled = False
            End If
        End If

        If m設定画面ID = en.設定画面ID.レポート Then
            btn保存.Visible = False
            btn続けて課金を登録.Enabled = False
            btn続けて課金を登録.Visible = False
            btn削除.Enabled = False
            btn削除.Visible = False
        End If

        ' Despite its name, IsReadOnly ends True when the inputs are editable: new record, owner
        ' or admin, and not レポート mode.
        Dim IsReadOnly As Boolean = False
        If (Me.Is新規 OrElse PropRes.LoginUserId = Me.mdata.職員コード OrElse PropRes.LoginUserId = "admin") Then
            If m設定画面ID <> en.設定画面ID.レポート Then
                IsReadOnly = True
            End If
        End If

        If PropRes.LoginUserId = Me.mdata.職員コード Or PropRes.LoginUserId = "admin" Then
            btn削除.Enabled = Not Me.Is新規
        Else
            btn削除.Enabled = False
        End If

        Me.date記録日時.Enabled = IsReadOnly
        Me.time記録日時.Enabled = IsReadOnly
        Me.cmb時間帯.Enabled = IsReadOnly
        ' The method field is editable only when bathing is marked as performed.
        Me.hist入浴方法.Enabled = (IsReadOnly AndAlso Me.rb入浴実施.Checked)   ' まだReadOnlyにしてない為、前の項目が実施のときのみEnable  2017/06/25
        Me.rb入浴実施.Enabled = IsReadOnly
        Me.rb入浴未実施.Enabled = IsReadOnly
        Me.txtメモ.Enabled = IsReadOnly
        Me.chk注意事項にも反映.Enabled = IsReadOnly
        Me.chk連絡メールで通知.Enabled = IsReadOnly

        ' These start disabled; the checkbox handlers enable them through chk反映_CheckChanged.
        Me.cmb連絡メール_グループ.Enabled = False
        Me.btn入力内容複写.Enabled = False
        Me.txt内容.Enabled = False

        ' Only "admin" may change the reporter.
        Me.MyCombo職員情報1.Enabled = (PropRes.LoginUserId = "admin")

        '期間が未設定の時は[レポートとして保存]
        If Me.m通知期限日 = Nothing Then
            Me.btnレポート保存.Text = "レポートとして保存"
        Else
            Me.btnレポート保存.Text = "レポート期間を変更"
        End If
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        ' Uses the same checks as saving, since deleting can also post a caution or mail.
        If Me.chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If Me.txt内容.Text = "" Then
                Call MsgBox("反映する内容が未入力です。")
                Exit Sub
            Else
                If Me.chk連絡メールで通知.Checked Then
                    If Me.cmb連絡メール_グループ.SelectedItem Is Nothing Then
                        Call MsgBox("メールグループを選択してください")
                        Exit Sub
                    ElseIf cmb連絡メール_グループ.SelectedIndex = 0 Then
                        Call MsgBox("メールグループを選択してください")
                        Exit Sub
                    Else

                    End If
                Else

                End If
            End If
        End If

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim ok As Boolean = False
        Dim Ado As cAdo = Nothing
        Try
            Ado = FCLib.mLock.LockDB()

            ' Every row with this 更新キー is marked deleted and written back.
            For Each xAdo As cAdo In New SelectUpdate("T_日常業務_入浴記録", "[更新キー] = '" & Me.mdata.更新キー & "'", Nothing)
                xAdo.Delete()
                xAdo.Update()
            Next

            If Me.chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
                ' The posted text starts with a deletion marker and the current timestamp,
                ' followed by txt内容.
                Call mBrivariaModule.DB経過記録や注意事項への保存Proc(False, Me.chk注意事項にも反映.Checked, Me.chk連絡メールで通知.Checked, Me.mdata.FK_利用者, Me.mdata.対象年月日, Me.mdata.入浴時刻, "入浴記録", Me.mdata.職員コード, "【ケア記録で削除】記録日時：" & FCLib.fc.d日付関係.和暦YMDHM(FCLib.fc.d日付関係.当日(False)) & vbCrLf & Me.txt内容.Text, Me.連絡メール_グループ_リスト, CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー, FCLib.fc.d日付関係.当日(False), Ado)
            End If

            ok = True
        Catch ex As Exception
            Call MsgBox("削除に失敗しました - " & ex.Message)
        Finally
            If ok = True Then
                FCLib.mLock.UnLockDB(Ado, "", Date.MinValue)
            Else
                FCLib.mLock.CancelLockDB(Ado)
            End If
        End Try
        ' On failure the dialog stays open; on success it closes with OK.
        If Not ok Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the note text from the inputs; for example slot 午前, method X, performed and an empty
    ''' memo give "【時間帯】午前", a blank line, "【入浴方法】X", a blank line, "実施".
    ''' </summary>
    Private Sub btn入力内容複写_Click(sender As Object, e As EventArgs) Handles btn入力内容複写.Click
        Dim ret As String = ""

        If Sel時間帯() <> "" Then
            ret = ret & "【時間帯】" & Sel時間帯() & vbCrLf & vbCrLf
        End If

        ret = ret & "【入浴方法】" & Me.hist入浴方法._Myデータ取得または設定 & vbCrLf & vbCrLf
        If Me.rb入浴実施.Checked = True Then
            ret = ret & "実施"
        ElseIf Me.rb入浴未実施.Checked = True Then
            ret = ret & "未実施"
        End If

        If Me.txtメモ.Text <> "" Then
            ret = ret & vbCrLf & vbCrLf & "メモ：" & vbCrLf
            ret = ret & " -------------------------------------------------------" & vbCrLf
            ret = ret & Me.txtメモ.Text
        End If

        Me.txt内容.Text = ret
    End Sub

    Private Sub chk連絡メールで通知_CheckedChanged(sender As Object, e As EventArgs) Handles chk連絡メールで通知.CheckedChanged
        ' An admin login is forced back to unchecked, with a message only when checking; the
        ' re-raised event finds it already unchecked, so it does not loop.
        If "admin" = LCase(PropRes.LoginUserId) Then
            If Me.chk連絡メールで通知.Checked Then
                Call MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            Me.chk連絡メールで通知.Checked = False
        End If
        ' The group combo follows the checkbox, and the content field is then updated for both
        ' checkboxes.
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked
        chk反映_CheckChanged()
    End Sub

    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim frm As Form = Run.クライアントForm

        ' A date after today, compared at day precision, is reset to today.
        If (Me.date記録日時._My日付 > FCLib.DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))) Then
            MsgBox("当日以降の日付は設定できません")
            Me.date記録日時._My日付 = fc.d日付関係.当日(False)
        End If
        frm = Nothing
    End Sub


    Private Sub chk注意事項にも反映_CheckedChanged(sender As Object, e As EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub

    ''' <summary>
    ''' The copy button and content box are enabled while either checkbox is on and disabled when
    ''' both are off.
    ''' </summary>
    Private Sub chk反映_CheckChanged()
        If Me.chk連絡メールで通知.Checked Or Me.chk注意事項にも反映.Checked Then
            btn入力内容複写.Enabled = True
            txt内容.Enabled = True
        ElseIf Me.chk連絡メールで通知.Checked = False Or Me.chk注意事項にも反映.Checked = False Then
            btn入力内容複写.Enabled = False
            txt内容.Enabled = False
        End If
    End Sub

    Private Sub btn続けて課金を登録_Click(sender As Object, e As EventArgs) Handles btn続けて課金を登録.Click
        If Is必須項目未入力() Then
        Else
            ' Validation and save as for the save button; the shared fields below are set only
            ' after a successful save.
            SaveData()
            If Not m保存成功 Then Exit Sub

            dケア記録_課金記録.Is続けて課金を登録 = True
            ' Passes this record's date and time to the billing dialog through its shared fields,
            ' together with the continue flag.
            dケア記録_課金記録.課金画面用記録日時 = Me.mdata.対象年月日
            dケア記録_課金記録.課金画面用記録時刻 = Me.mdata.入浴時刻

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Turning "performed" off disables the method field and clears its selection, so the method
    ''' saved is whatever the field then holds.
    ''' </summary>
    Private Sub rb入浴実施_CheckedChanged(sender As Object, e As EventArgs)
        hist入浴方法.Enabled = rb入浴実施.Checked

        If hist入浴方法.Enabled = False Then
            hist入浴方法.ComboBox1.SelectedItem = Nothing
        End If
    End Sub
End Class
