' Runs the facility-use application screen for the user selected in the shared list. It lists that
' user's application records in the reception-date combo and loads the chosen record into mData,
' which the base class binds to the form's controls. InvokeMakeList fills mViewList in the same
' order as the combo items, and the combo handler loads the picked row again by its 更新キー.
' InvokeData2Screen fills in defaults when the record is new. mIsDisableEvent keeps the combo
' handler silent while code changes the list, and m受付日時SelectedIndex carries the position across
' each rebuild by クライアントForm_Myプログラム開始, which saving, deleting and switching users all call.
Imports FCLib
Imports FCLib.ItemData

''' <summary>
''' Controller for one form instance, created in the constructor and released through
''' クライアントForm_Nothing; the base class c画面_基本 drives it through the overridden members below.
''' </summary>
Public Class c施設利用管理_利用申込み管理
    Inherits c画面_基本

    ''デザイナ
    Private WithEvents クライアントForm As f施設利用管理_利用申込み管理
    ''データ
    Public Const DB_TBL_NAME As String = "T_施設利用管理_利用申込み"
    ''' <summary>
    ''' Filter template for the list query; InvokeMakeList fills placeholders {0} to {3} with mKey1
    ''' to mKey4 after doubling any single quotes, so a key such as O'Neil becomes O''Neil inside
    ''' the literal.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' Filter keys kept between calls: InvokeMakeList and InvokeLoadData overwrite one only when
    ''' the matching argument is non-empty, so an omitted argument reuses the last value.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    ''' <summary>
    ''' Stored ordering clause, replaced by a non-empty orderStr argument; MakeList itself is handed
    ''' the orderStr argument as given.
    ''' </summary>
    Private mOrderStr As String = "Order By [受付_日付] , [受付_時刻] "

    ''' <summary>
    ''' The record currently shown and edited; its field list comes from the form's controls in the
    ''' constructor, so it must be built after the form exists.
    ''' </summary>
    Private mData As cデータ_施設利用管理_利用申込み
    ''' <summary>
    ''' Rows behind cmb受付日時, index for index; Click_新規ボタン shifts it so that a placeholder inserted
    ''' at the top of the combo stays aligned.
    ''' </summary>
    Private mViewList() As cデータ_施設利用管理_利用申込み

    Private WithEvents m本人氏名ふりがな As 施設版.IMEComp.Furigana
    Private WithEvents m申込者氏名ふりがな As 施設版.IMEComp.Furigana

    '排他制御:コンボボックス:イベント抑制フラグ
    Private mIsDisableEvent As Boolean
    '排他制御:コンボボックス:操作前のインデックス
    Private m受付日時SelectedIndex As Integer = 0
    '担当者が存在する場合、True
    Private mIs担当者存在 As Boolean
    ''' <summary>
    ''' True only while the base カテゴリ別共通リスト_Clicking runs, so that bc保存成功 skips rebuilding the
    ''' screen when a save happens during a switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' Last user key handled by カテゴリ別共通リスト_Click, used to ignore clicks on the user already shown.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""

#Region " コンストラクタ "
    ''' <summary>
    ''' Builds the form, wires events, publishes the form to Run, adjusts edition-specific controls,
    ''' then creates mData from the form's control list; the start routine runs later.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f施設利用管理_利用申込み管理

        Me.初期処理前_コントロール非表示()
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        With クライアントForm
            If Is特養版 = True Then
                .RadioButton37.Text = "デイ"
                ' Keeps the Tag text up to and including its last comma and replaces the final
                ' segment with the edition's service label. For a Tag "a,b,x" the result is "a,b,"
                ' plus the label; a Tag with no comma becomes the label alone, because InStrRev
                ' returns 0.
                .RadioButton37.Tag = Mid(CStr(.RadioButton37.Tag), 1, InStrRev(CStr(.RadioButton37.Tag), ",")) & "15.通所介護"
                .RadioButton39.Tag = Mid(CStr(.RadioButton39.Tag), 1, InStrRev(CStr(.RadioButton39.Tag), ",")) & "21.短期生活"
                ' The long-term slot gets one of two labels depending on whether fc.特養版_サービス種類
                ' equals 51.
                .RadioButton47.Tag = Mid(CStr(.RadioButton47.Tag), 1, InStrRev(CStr(.RadioButton47.Tag), ",")) & IIf(51 = fc.特養版_サービス種類, "51.福祉施設", "54.小規模特養")
            ElseIf Is介護医療院版 = True Then
                .RadioButton39.Tag = Mid(CStr(.RadioButton39.Tag), 1, InStrRev(CStr(.RadioButton39.Tag), ",")) & "2A.短期医療院"
                .RadioButton47.Tag = Mid(CStr(.RadioButton47.Tag), 1, InStrRev(CStr(.RadioButton47.Tag), ",")) & "55.介護医療院"
            ElseIf Is生活介護版 = True Then
                .GroupBox9.Visible = False
                .btn待機者優先順位設定.Visible = False
            End If

            ' Status-dependent inputs start disabled; the four radio handlers enable them again
            ' when their status button is checked.
            .MyDate5.Enabled = False
            .MyTime2.Enabled = False
            .MyHistoryCombo35.Enabled = False
            .MyHistoryCombo39.Enabled = False

            .MyDate4.Enabled = False
            .MyTime3.Enabled = False
            .MyHistoryCombo34.Enabled = False

            .MyDate2.Enabled = False
            .MyHistoryCombo33.Enabled = False
        End With

        ' mData is built only after the edition changes above, so it sees the final control list.
        Dim list As List(Of cItemData) = Me.CreateControlList()
        mData = New cデータ_施設利用管理_利用申込み(list, DB_TBL_NAME)

        With クライアントForm
            ' Each Furigana helper watches a name textbox; its Converted event appends the reading
            ' to the matching kana box (see the handlers below).
            m本人氏名ふりがな = New 施設版.IMEComp.Furigana(.txt利用者氏名)
            m申込者氏名ふりがな = New 施設版.IMEComp.Furigana(.txt緊急氏名)
        End With

        ' Refreshes the cached applicant list before the screen is shown.
        m申込み者リスト.RenewCashAnd申込み者リスト(True)

        '申込み番号リストの最新(先頭)
        Me.m受付日時SelectedIndex = -1
    End Sub
#End Region
#Region " 登録：クライアントフォーム プロパティ "

    ''' <summary>
    ''' Rebuilds the whole screen for the selected user: clears data, shows the buttons that depend
    ''' on settings, lists the user's applications newest first, refreshes the user panel and shared
    ''' list, then selects a row from the remembered index.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Me.InvokeClearData()

            .btn診療情報提供書.Visible = PropIni.IsDebug_診療情報提供書ボタン表示
            .btn待機者優先順位設定.Parent.Visible = Is特養版
            ' The button's own Visible is set to True, but it shows only when its parent group is
            ' visible, which happens in the 特養 edition.
            .btn待機者優先順位設定.Visible = True
            .lbl待機者優先順位_評価点数.Text = "-- 点"

            Me.初期処理前_コントロール全表示(.btn診療情報提供書, .btn待機者優先順位設定)
            初期状態_コントロール全有効化(False)

            'データ表示
            Me.InvokeMakeList("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key, , , , "[申込み番号] desc")
            Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
            Me.Notifyカテゴリ別共通リスト_Refresh()

            ' With no rows, the controls stay disabled and no selection is made, so nothing is
            ' loaded into mData.
            If 0 < mViewList.Length Then
                Me.初期状態_コントロール全有効化(True)

                Me.mIsDisableEvent = False
                ' InvokeMakeList has already turned a stored index of 0 or less into 1 (or 0 when
                ' the list is empty), so subtracting one picks a 0-based item. For example, a
                ' stored 1 with 3 rows selects index 0, and a stored 5 with 3 rows is clamped to
                ' index 2. With events enabled, this assignment fires the combo handler, which
                ' loads the row.
                Me.クライアントForm.cmb受付日時.SelectedIndex = Math.Min(mViewList.Length - 1, m受付日時SelectedIndex - 1)
            End If

            ' mIs担当者存在 is set by bcInitCombo when it finds any staff record, so this check depends
            ' on the staff combo having been initialised first.
            If Me.mIs担当者存在 = False Then
                MsgBox("担当職員が存在しないので、データの作成・保存はできません。")
            End If
        End With
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Exit Sub

        If クライアントForm.Visible = True Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Checks the required fields in a fixed order and returns False at the first one that is
    ''' missing, after showing the message with the field's name; the 希望サービス check applies only to
    ''' the 老健, 特養 and 介護医療院 editions.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If mAdo.isNullDate(.申込み日) = True Then
                PropMsg.Show("6201", vbOKOnly, "申込み日")
                Return False
            End If

            If fc.Is老健版 = True Then
                If "" = .希望サービス Then
                    PropMsg.Show("6202", vbOKOnly, "希望サービス")
                    Return False
                End If
            ElseIf fc.Is特養版 = True Then
                If "" = .希望サービス Then
                    PropMsg.Show("6202", vbOKOnly, "希望サービス")
                    Return False
                End If
            ElseIf fc.Is介護医療院版 = True Then
                If "" = .希望サービス Then
                    PropMsg.Show("6202", vbOKOnly, "希望サービス")
                    Return False
                End If
            End If

            If mAdo.isNullDate(.受付_日付) = True Then
                PropMsg.Show("6201", vbOKOnly, "受付日付")
                Return False
            End If

            If mAdo.isNullDate(.受付_時刻) = True Then
                PropMsg.Show("6201", vbOKOnly, "受付時刻")
                Return False
            End If

            If "" = .受付_担当者ID Then
                PropMsg.Show("6202", vbOKOnly, "担当者")
                Return False
            End If

            If "" = .利用者_フリガナ Then
                PropMsg.Show("6201", vbOKOnly, "フリガナ")
                Return False
            End If

            If "" = .利用者_氏名 Then
                PropMsg.Show("6201", vbOKOnly, "氏名")
                Return False
            End If

            If "" = .申込者_氏名 Then
                PropMsg.Show("6201", vbOKOnly, "申込者 氏名")
                Return False
            End If

        End With
        Return True
    End Function
    ''' <summary>
    ''' Handlers are attached by hand here; the Furigana helpers and the form itself are WithEvents
    ''' fields.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With クライアントForm
            ' Showing or hiding the form shows or hides the shared category list with it.
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .cmb受付日時.SelectedIndexChanged, AddressOf クライアントForm_cmb受付日時Click

            AddHandler .btn利用者情報から複写.Click, AddressOf クライアントForm_btn利用者情報から複写_Click
            AddHandler .btn診療情報提供書.Click, AddressOf クライアントForm_btn診療情報提供書Click
            AddHandler .radio申込み状態_面談待ち.CheckedChanged, AddressOf クライアントForm_radio申込み状態_面談待ちClick
            AddHandler .radio判定会待ち.CheckedChanged, AddressOf クライアントForm_radio申込み状態_判定会待ちClick
            AddHandler .RadioButton50.CheckedChanged, AddressOf クライアントForm_radio申込み状態_入所待ちClick
            AddHandler .RadioButton53.CheckedChanged, AddressOf クライアントForm_radio申込み状態_その他Click
            AddHandler .btn待機者優先順位設定.Click, AddressOf クライアントForm_btn待機者優先順位設定Click
        End With

    End Sub
#End Region

#Region " 登録：クライアントフォーム オブジェクト "
    ''' <summary>
    ''' Copies name, gender, birth date, phone, address and insurance details from the user cache
    ''' into the form; it does nothing when no user is selected or when the cache returns an empty
    ''' key.
    ''' </summary>
    Private Sub クライアントForm_btn利用者情報から複写_Click(sender As Object, e As EventArgs)
        If "" = mFirstCare_共通情報.Selected利用者Key Then Exit Sub

        Dim rec利用者 As cCashRiyosya
        rec利用者 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        If "" <> rec利用者.PK_Key Then
            Dim rec保険者 As cCashHokensyo
            ' Insurance data is fetched as of a far-future date, so the record in force furthest
            ' ahead is used.
            rec保険者 = rec利用者.GetHokensyoInf(New Date(2099, 12, 31))

            With Me.クライアントForm
                .txtフリガナ.Text = rec利用者.simeiKana
                .txt利用者氏名.Text = rec利用者.simei

                ' Gender is matched by substring, so any text that contains the character checks
                ' the matching button, and text that contains neither leaves both buttons as they
                ' were.
                If 0 < InStr(rec利用者.seibetu, "男") Then
                    .rb男性.Checked = True
                End If
                If 0 < InStr(rec利用者.seibetu, "女") Then
                    .rb女性.Checked = True
                End If

                .date生年月日._My日付 = rec利用者.birth
                .MyTel1.Text = rec利用者.TEL
                .txt利用者_住所.Text = rec利用者.jusyo

                .TextBox3.Text = rec保険者.HokensyaNo
                .txt被保険者番号.Text = rec保険者.HihoNo

                .MyDate8._My日付 = rec保険者.hyojiKaisiBi
                .MyDate7._My日付 = rec保険者.hyojiSyuryoBi

                ' Combo items are matched on 内部キー; when no item matches, the previous selection is
                ' kept.
                For Each j As cComboData In .cmb介護区分.Items
                    If j.内部キー = rec保険者.Yokaigodo Then
                        .cmb介護区分.SelectedItem = j
                        Exit For
                    End If
                Next

                ' The support office and its contact are copied only when an insured-person number
                ' exists; both radio buttons are cleared before this.
                If "" <> rec保険者.HihoNo Then
                    .RadioButton9.Checked = False
                    .RadioButton15.Checked = False

                    For Each j As cComboData In .cmb支援事業所名.Items
                        If j.内部キー = rec保険者.SiteiJigyosyoNo43_Jno Then
                            .cmb支援事業所名.SelectedItem = j
                            Exit For
                        End If
                    Next

                    .MyHistoryCombo20._Myデータ取得または設定 = rec保険者.SiteiJigyosyoNo43_Tanto
                End If

                Me.mData.利用者名 = rec利用者.simei
            End With
        End If

    End Sub
    ''' <summary>
    ''' Loads the application chosen in the combo. A re-entrancy flag blocks nested runs, and the
    ''' base class may cancel the switch, in which case the previous index is put back. Otherwise
    ''' the row is read again from the table by 更新キー, shown, and the status-dependent inputs are
    ''' synchronised.
    ''' </summary>
    Private Sub クライアントForm_cmb受付日時Click(sender As Object, e As EventArgs)
        If Me.mIsDisableEvent = True Then Exit Sub
        ' Set before anything that changes the selection, so the restore on cancel does not call
        ' this handler again.
        Me.mIsDisableEvent = True

        Dim h As cComboData = DirectCast(クライアントForm.cmb受付日時.SelectedItem, cComboData)

        Dim isCancel As Boolean = False
        Me.カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel = True Then
            Me.クライアントForm.cmb受付日時.SelectedIndex = Me.m受付日時SelectedIndex
            Me.mIsDisableEvent = False
            Exit Sub
        End If

        ' An index beyond mViewList has no row behind it; this can happen when Click_新規ボタン adds
        ' the only combo item without growing the array.
        If Me.mViewList.Length <= クライアントForm.cmb受付日時.SelectedIndex Then
            Me.mIsDisableEvent = False
            Exit Sub
        End If

        Dim row As cデータ_施設利用管理_利用申込み
        row = Me.mViewList(クライアントForm.cmb受付日時.SelectedIndex)

        ' The row is reloaded by its 更新キー with quotes doubled, so mData holds the table's current
        ' values and not the list snapshot.
        mData.LoadData(mData.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(row.更新キー, "'", "''")))
        InvokeData2Screen()

        Me.mIsDisableEvent = False
        ' Remembers the 0-based index, which the next start routine uses through its minus-one
        ' step.
        Me.m受付日時SelectedIndex = Me.クライアントForm.cmb受付日時.SelectedIndex
        Debug.Print("m受付日時SelectedIndex=" & Me.m受付日時SelectedIndex)

        '判定会予定日の設定
        m入所判定リスト.入所判定リスト対象年月日 = mData.判定会予定日
        m入所判定リスト.Setクリックした行の判定会日付(mData.判定会予定日, mData.FK_利用者)

        クライアントForm_radio申込み状態_面談待ちClick(クライアントForm.radio申込み状態_面談待ち, Nothing)
        クライアントForm_radio申込み状態_判定会待ちClick(クライアントForm.radio判定会待ち, Nothing)
        クライアントForm_radio申込み状態_入所待ちClick(クライアントForm.RadioButton50, Nothing)
        クライアントForm_radio申込み状態_その他Click(クライアントForm.RadioButton53, Nothing)

        クライアントForm.MyDate3.Focus()
    End Sub

    ''' <summary>
    ''' ReadOnly_ actually holds the Enabled value: the date, time and two combos for this status
    ''' are usable only while its button is checked. Each status handler below follows the same rule
    ''' for its own controls.
    ''' </summary>
    Private Sub クライアントForm_radio申込み状態_面談待ちClick(sender As Object, e As EventArgs)
        With Me.クライアントForm
            Dim ReadOnly_ As Boolean
            ReadOnly_ = DirectCast(sender, RadioButton).Checked

            .MyDate5.Enabled = ReadOnly_
            .MyTime2.Enabled = ReadOnly_

            .MyHistoryCombo35.Enabled = ReadOnly_
            .MyHistoryCombo39.Enabled = ReadOnly_
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_判定会待ちClick(sender As Object, e As EventArgs)
        With Me.クライアントForm
            Dim ReadOnly_ As Boolean
            ReadOnly_ = DirectCast(sender, RadioButton).Checked

            Me.クライアントForm.MyDate4.Enabled = ReadOnly_
            Me.クライアントForm.MyTime3.Enabled = ReadOnly_

            Me.クライアントForm.MyHistoryCombo34.Enabled = ReadOnly_
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_入所待ちClick(sender As Object, e As EventArgs)
        With Me.クライアントForm
            Dim ReadOnly_ As Boolean
            ReadOnly_ = DirectCast(sender, RadioButton).Checked

            Me.クライアントForm.MyDate2.Enabled = ReadOnly_
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_その他Click(sender As Object, e As EventArgs)
        With Me.クライアントForm
            Dim ReadOnly_ As Boolean
            ReadOnly_ = DirectCast(sender, RadioButton).Checked

            .MyHistoryCombo33.Enabled = ReadOnly_
            .MyDate6.Enabled = ReadOnly_
        End With
    End Sub

    Private Sub クライアントForm_btn診療情報提供書Click(sender As Object, e As EventArgs)
        fc_.共有の診断情報提供書フォルダを開く(mFirstCare_共通情報.Selected利用者Key)
    End Sub
#End Region

#Region " 登録：クライアントフォーム コンボボックス "
    ''' <summary>
    ''' Fills a combo according to a keyword in its Tag; Select Case True takes the first case whose
    ''' keyword is found, and combos without a Tag are left as they are.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim txt As String = CStr(combo.Tag)
        Dim fields() As String = Nothing

        Select Case True
            ' Staff list with an empty first entry. Any non-null staff record sets mIs担当者存在,
            ' inactive staff are labelled *無効*, and the logged-in user's entry is selected as it
            ' is added.
            Case 0 < InStr(txt, "担当者")
                With combo.Items
                    Dim 表示氏名 As String
                    .Clear()
                    .Add(New cComboData("", ""))
                    For Each syokuin In mCashManager.mSyokuinJoho
                        If syokuin Is Nothing Then Continue For

                        mIs担当者存在 = True

                        表示氏名 = syokuin.氏名
                        If syokuin.IsYuko = False Then 表示氏名 = "*無効* " & 表示氏名

                        .Add(New cComboData(表示氏名, syokuin.SyokuinCode))

                        If PropRes.LoginUserId = syokuin.SyokuinCode Then combo.SelectedIndex = .Count - 1
                    Next
                End With

            Case 0 < InStr(txt, "要介護")
                With combo.Items
                    .Clear()
                    .Add(New cComboData("", ""))
                    .Add(New cComboData("要支援１", "要支援１"))
                    .Add(New cComboData("要支援２", "要支援２"))
                    .Add(New cComboData("要介護１", "要介護１"))
                    .Add(New cComboData("要介護２", "要介護２"))
                    .Add(New cComboData("要介護３", "要介護３"))
                    .Add(New cComboData("要介護４", "要介護４"))
                    .Add(New cComboData("要介護５", "要介護５"))
                End With

            ' Lists only offices that provide service 43 or 46. The display name uses service 43
            ' unless the office has 46 only; for example, an office with 46 alone shows its 46
            ' name, and one with both shows its 43 name. The key is the office number.
            Case 0 < InStr(txt, "支援事業")
                With combo.Items
                    .Clear()
                    .Add(New cComboData("", ""))
                    For Each rec事業所 In mCashManager.mJigyosyoJoho_V2
                        If rec事業所 Is Nothing Then Continue For

                        Dim srv As Integer = 43
                        If rec事業所.GetTantoService(43) = False AndAlso
                            rec事業所.GetTantoService(46) = True Then
                            srv = 46
                        End If

                        If rec事業所.GetTantoService(43) = True OrElse rec事業所.GetTantoService(46) = True Then
                            combo.Items.Add(New cComboData(rec事業所.事業所番号 & " " & rec事業所.GetKobetuMeisyo(srv), rec事業所.事業所番号))
                        End If
                    Next
                End With
        End Select
    End Sub
#End Region
#Region " 登録：クライアントFormコントロール "


    ''' <summary>
    ''' Appends rather than replaces, so readings build up as the user converts the name in several
    ''' steps.
    ''' </summary>
    Private Sub 本人氏名ふりがな_Converted(sender As Object, e As 施設版.IMEComp.ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
        クライアントForm.txtフリガナ.Text &= e.FuriganaString
    End Sub

    Private Sub 申込者氏名ふりがな_Converted(sender As Object, e As 施設版.IMEComp.ConvertedEventArgs) Handles m申込者氏名ふりがな.Converted
        クライアントForm.TextBox11.Text &= e.FuriganaString
    End Sub

#End Region

#Region " Method：一覧表示(複数) "

    ''' <summary>
    ''' Stores the non-empty arguments, queries the rows with the quote-escaped keys, and rebuilds
    ''' the reception-date combo from them; each item is made by editLine and keyed by 更新キー.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                                Optional ByVal key1 As String = "", _
                                Optional ByVal key2 As String = "", _
                                Optional ByVal key3 As String = "", _
                                Optional ByVal key4 As String = "", _
                                Optional ByVal orderStr As String = "")

        If "" <> findStr Then mFindStr = findStr
        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr

        Dim show利用者 As String = ""
        Dim show緊急電話 As String = ""

        Dim orderBy As String = ""

        mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_利用申込み)( _
                    mData.SQL_TblName, _
                    String.Format(mFindStr, Replace(mKey1, "'", "''"), Replace(mKey2, "'", "''"), Replace(mKey3, "'", "''"), Replace(mKey4, "'", "''")), _
                    orderStr, _
                    orderBy)

        With Me.クライアントForm
            Dim pre_IsDisableEvent As Boolean
            pre_IsDisableEvent = Me.mIsDisableEvent
            ' After the rebuild, mIsDisableEvent ends up True, so the combo handler stays silent
            ' until a caller such as the start routine sets it back to False.
            pre_IsDisableEvent = True

            .cmb受付日時.Items.Clear()
            For Each row As cデータ_施設利用管理_利用申込み In mViewList

                Dim c As cComboData
                c = editLine(row)
                .cmb受付日時.Items.Add(c)
            Next

            Me.mIsDisableEvent = pre_IsDisableEvent

            ' Normalises the remembered index for the start routine's minus-one step: a negative
            ' value becomes 1, or 0 when the list is empty, and 0 becomes 1 when there is at least
            ' one row. For example, after a user switch sets it to 0, it becomes 1, and the start
            ' routine then selects index 0.
            If Me.m受付日時SelectedIndex < 0 Then Me.m受付日時SelectedIndex = Math.Min(mViewList.Length, 1)
            If 0 = Me.m受付日時SelectedIndex AndAlso 1 <= mViewList.Length Then Me.m受付日時SelectedIndex = 1
        End With
    End Sub

    ''' <summary>
    ''' Builds the combo entry "NN date": the application number is padded to two digits (3 gives
    ''' "03") and the reception date is shown in Japanese era form; the key is 更新キー.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_施設利用管理_利用申込み) As cComboData
        Dim temp As String = ""
        Dim key As String = ""
        Dim show申込取消希望 As String = ""
        Dim show申込み日 As String = ""
        Dim show受付日 As String = ""
        Dim show介護度 As String = ""
        Dim show判定結果 As String = ""
        Dim show次回判定期間 As String = ""
        Dim show次回入所判定日 As String = ""
        Dim show施設 As String = ""

        With data
            key = .更新キー
            show申込取消希望 = Format(.申込み番号, "00")
            show受付日 = fc.d日付関係.和暦YMD(.受付_日付, False)
        End With

        Dim rec As New cComboData(show申込取消希望 & " " & show受付日, key)

        Return rec
    End Function
#End Region

    ''' <summary>
    ''' Loads a single record into mData straight from a filter. The stored filter pieces are
    ''' updated, but the format call uses the key arguments themselves, so an omitted key becomes
    ''' empty in the filter.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                              Optional ByVal key1 As String = "", _
                              Optional ByVal key2 As String = "", _
                              Optional ByVal key3 As String = "", _
                              Optional ByVal key4 As String = "", _
                              Optional ByVal orderStr As String = "")

        If "" <> findStr Then mFindStr = findStr
        If "" <> key1 Then mKey1 = key1
        If "" <> key2 Then mKey2 = key2
        If "" <> key3 Then mKey3 = key3
        If "" <> key4 Then mKey4 = key4
        If "" <> orderStr Then mOrderStr = orderStr


        mData.LoadData("", String.Format(mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")))

    End Sub

    ''' <summary>
    ''' Starts a new application for the selected user. After the base call, a placeholder is put at
    ''' the top of the combo and of mViewList, and the placeholder is selected with events
    ''' suppressed, so no existing record is loaded over the new one.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selected利用者Key As String
        selected利用者Key = mFirstCare_共通情報.Selected利用者Key

        If "" = selected利用者Key Then
            MsgBox("利用者が選択されていません")
            Exit Sub
        End If

        MyBase.Click_新規ボタン(sender, e)

        Me.IsUpdate = True
        Me.mIsDisableEvent = True

        With Me.クライアントForm
            ' The label is built from mData's 申込み番号 and 受付_日付 as they stand after the base call.
            Dim newItem As New cComboData(Format(mData.申込み番号, "00") & " " & fc.d日付関係.和暦YMD(mData.受付_日付, False), "")
            If 0 < .cmb受付日時.Items.Count Then
                .cmb受付日時.Items.Insert(0, newItem)

                ' Grows the array by one and shifts every row down one place; with 3 rows,
                ' elements 2, 1 and 0 move to 3, 2 and 1, and slot 0 gets an empty record that
                ' lines up with the inserted combo item.
                ReDim Preserve Me.mViewList(UBound(Me.mViewList) + 1)
                For ix As Integer = Me.mViewList.Length - 1 To 1 Step -1
                    Me.mViewList(ix) = Me.mViewList(ix - 1)
                Next

                Me.mViewList(0) = New cデータ_施設利用管理_利用申込み()

            Else
                .cmb受付日時.Items.Add(newItem)
            End If
            .cmb受付日時.SelectedIndex = 0

            ' Checking this button raises its CheckedChanged handler, which enables the interview
            ' inputs for the new record.
            .radio申込み状態_面談待ち.Checked = True

            .MyDate6.Enabled = False
        End With

        Me.mIsDisableEvent = False
    End Sub

    ''' <summary>
    ''' After the base delete, the start routine rebuilds the list so the deleted row disappears.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Click_削除ボタン(sender, e)
        クライアントForm_Myプログラム開始()
    End Sub

#Region " Override:Data2Screen "

    ''' <summary>
    ''' Shows mData through the base class with the combo handler suppressed, fills defaults when
    ''' the record is new (empty 更新キー), then sets the status-dependent dates and the priority-score
    ''' label.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        Me.mIsDisableEvent = True
        MyBase.InvokeData2Screen()

        Dim pk_利用者 As String
        Dim nno As Integer

        With Me.クライアントForm
            If "" = mData.更新キー Then
                pk_利用者 = mFirstCare_共通情報.Selected利用者Key
                nno = 0
                With fc.AdoObj_Seq
                    Dim sql As String
                    ' The next application number is one more than this user's highest so far; for
                    ' example, existing numbers 1, 2 and 4 give 5, and a null maximum is read
                    ' through Null2Int.
                    sql = String.Format("Select Max([申込み番号]) As MaxNo From {0} {1} {2}", _
                                         Me.DB_TBL_NAME, _
                                         mAdo.AdoMakeSqlWhere(""), _
                                         String.Format("[FK_利用者] = '{0}'", Replace(pk_利用者, "'", "''")))
                    .GetRs(sql)

                    nno = 1 + mAdo.Null2Int(.GetInt("MaxNo"))
                End With

                mData.FK_利用者 = pk_利用者

                mData.申込み番号 = nno

                mData.受付_日付 = fc.d日付関係.当日()
                .date受付日._My日付 = mData.受付_日付

                ' Reception time is set to the current hour and minute, next to today's date.
                .MyTime1.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)

                .RadioButton47.Checked = True
                ' Selects the logged-in user as receiver; an empty login ID never matches, even
                ' though the first combo entry has an empty key.
                For Each j As cComboData In .cmb受付担当.Items
                    If "" <> PropRes.LoginUserId AndAlso PropRes.LoginUserId = j.内部キー Then
                        .cmb受付担当.SelectedItem = j
                        Exit For
                    End If
                Next

                クライアントForm_btn利用者情報から複写_Click(Nothing, Nothing)

                ' Marks the screen as changed so the new record counts as unsaved.
                Me.IsUpdate = True
            End If

            ' Snapshot of the planned judgment date as loaded, kept on mData next to the editable
            ' value.
            mData.読込み直後_判定会予定日 = mData.判定会予定日

            ' Each date is enabled when the status text contains its keyword, so a status string
            ' can enable more than one of them.
            .MyDate5.Enabled = (0 < InStr(mData.申込み状態, "面接"))
            .MyDate4.Enabled = (0 < InStr(mData.申込み状態, "判定会"))
            .MyDate2.Enabled = (0 < InStr(mData.申込み状態, "入所可"))

            ' The label shows "-- 点" in dark red when no score is stored. Otherwise it shows the
            ' score, in dark red while some item is still unfilled and in blue when all are
            ' filled; the priority dialog handler applies the same rule.
            If mAdo.isNullInt(mData.点数データ_評価基準点数) = True Then
                .lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(192, 0, 0)
                .lbl待機者優先順位_評価点数.Text = "-- 点"
            Else
                If mData.Is待機者優先順位_未入力あり() = True Then
                    .lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(192, 0, 0)
                Else
                    .lbl待機者優先順位_評価点数.ForeColor = Color.Blue
                End If
                .lbl待機者優先順位_評価点数.Text = mData.点数データ_評価基準点数 & " 点"
            End If

        End With

        Me.mIsDisableEvent = False
    End Sub

#End Region

    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        With Me.クライアントForm
            Dim rec利用者 As cCashRiyosya
            rec利用者 = mCashManager.Get利用者情報(PK_Key)

            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, rec利用者)
        End With
    End Sub

    ''' <summary>
    ''' After a save, the applicant cache and the screen are refreshed, except while a list switch
    ''' is in progress (see カテゴリ別共通リスト_Clicking).
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If Me.mIs画面切替え直前 = False Then
                m申込み者リスト.RenewCashAnd申込み者リスト(True)
                クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The applicant cache is refreshed only when the base delete reports success.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim b As Boolean = MyBase.InvokeDeleteData()
        If b = True Then
            m申込み者リスト.RenewCashAnd申込み者リスト(True)
        End If
        Return b
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' The flag brackets the base call only, so a save triggered during it skips the rebuild in
    ''' bc保存成功, and later saves rebuild as usual.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' Ignores empty keys and repeat clicks on the user already shown. For a new user, the index is
    ''' reset to 0, which InvokeMakeList turns into 1, so the start routine selects combo index 0,
    ''' the highest application number.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If "" = PK_Riyosya Then Exit Sub

        If mOld_PK_Riyosya <> PK_Riyosya Then
            '異なる利用者を表示

            mOld_PK_Riyosya = PK_Riyosya
            Me.m受付日時SelectedIndex = 0

            クライアントForm_Myプログラム開始()
        End If
    End Sub

    ''' <summary>
    ''' Tells the base class which shared list this screen uses.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.申込者リスト
    End Function

    ''' <summary>
    ''' Opens one of two priority-scoring dialogs, chosen by an ini setting, and pre-fills it with
    ''' the user's details, care level, insurance expiry and the stored scores. On OK the scores are
    ''' copied back into mData and the screen is marked as changed; the score label is refreshed in
    ''' either case.
    ''' </summary>
    Private Sub クライアントForm_btn待機者優先順位設定Click(sender As Object, e As EventArgs)
        Dim rec利用者 As cCashRiyosya
        rec利用者 = mCashManager.Get利用者情報(mData.FK_利用者)

        If PropIni_.Isあさひ荘_老健or特養 = True Then
            Dim form As New dlg待機者優先順位のための項目設定_千葉県市川市準拠
            ' Values are passed through members reached by the dialog class name, not through the
            ' new instance.
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.氏名 = rec利用者.simei
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.性別 = rec利用者.seibetu
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.生年月日 = fc.d日付関係.和暦YMD(rec利用者.birth, False)
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.年齢 = fc.d日付関係.年齢(rec利用者.birth)
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.要介護度 = mData.要介護度
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.Is被保険者証_有効期限_1ヶ月未満 = True
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.被保険者証_有効期限 = ""

            Dim rec保険者 As cCashHokensyo
            ' Tries the insurance record returned for Nothing first, and falls back to the
            ' far-future lookup when there is none or it has no insured-person number.
            rec保険者 = rec利用者.GetHokensyoInf(Nothing)
            If rec保険者 Is Nothing OrElse "" = rec保険者.HihoNo Then
                rec保険者 = rec利用者.GetHokensyoInf(New Date(2099, 12, 31))
            End If
            If rec保険者 Is Nothing Then
            Else
                If "" = rec保険者.HihoNo Then
                Else
                    If Not rec保険者 Is Nothing AndAlso "" <> rec保険者.HihoNo Then
                        ' With a valid insured-person number, the insurance expiry and care level
                        ' replace the values taken from mData.
                        dlg待機者優先順位のための項目設定_千葉県市川市準拠.被保険者証_有効期限 = fc.d日付関係.和暦YMD(rec保険者.syuryoBi, False)
                        dlg待機者優先順位のための項目設定_千葉県市川市準拠.要介護度 = rec保険者.Yokaigodo

                        ' The under-one-month flag starts True and is cleared only when today's
                        ' year-month is earlier than the month before the expiry month. For an
                        ' expiry in month M, the flag stays True from month M-1 on.
                        If fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) _
                            < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(rec保険者.syuryoBi), -1)) Then
                            dlg待機者優先順位のための項目設定_千葉県市川市準拠.Is被保険者証_有効期限_1ヶ月未満 = False
                        End If
                    End If
                End If
            End If

            dlg待機者優先順位のための項目設定_千葉県市川市準拠.評価基準点数 = mData.点数データ_評価基準点数
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護度 = mData.点数データ_千葉県市川市準拠_介護度
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_不適応行動 = mData.点数データ_千葉県市川市準拠_不適応行動
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_利用率 = mData.点数データ_千葉県市川市準拠_利用率
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の年齢 = mData.点数データ_千葉県市川市準拠_介護者の年齢
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護負担 = mData.点数データ_千葉県市川市準拠_介護負担
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の障害_疾病 = mData.点数データ_千葉県市川市準拠_介護者の障害_疾病
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の就労 = mData.点数データ_千葉県市川市準拠_介護者の就労
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_育児_家族の病気 = mData.点数データ_千葉県市川市準拠_育児_家族の病気
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の意欲 = mData.点数データ_千葉県市川市準拠_介護者の意欲
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_同居家族の補助 = mData.点数データ_千葉県市川市準拠_同居家族の補助
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_別居家族の補助 = mData.点数データ_千葉県市川市準拠_別居家族の補助
            dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_近隣者の協力 = mData.点数データ_千葉県市川市準拠_近隣者の協力

            ' Scores are written back only on OK; Cancel leaves mData and IsUpdate unchanged.
            If form.ShowDialog(Me.クライアントForm) = DialogResult.OK Then
                mData.点数データ_評価基準点数 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.評価基準点数
                mData.点数データ_千葉県市川市準拠_介護度 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護度
                mData.点数データ_千葉県市川市準拠_不適応行動 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_不適応行動
                mData.点数データ_千葉県市川市準拠_利用率 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_利用率
                mData.点数データ_千葉県市川市準拠_介護者の年齢 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の年齢
                mData.点数データ_千葉県市川市準拠_介護負担 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護負担
                mData.点数データ_千葉県市川市準拠_介護者の障害_疾病 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の障害_疾病
                mData.点数データ_千葉県市川市準拠_介護者の就労 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の就労
                mData.点数データ_千葉県市川市準拠_育児_家族の病気 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_育児_家族の病気
                mData.点数データ_千葉県市川市準拠_介護者の意欲 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_介護者の意欲
                mData.点数データ_千葉県市川市準拠_同居家族の補助 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_同居家族の補助
                mData.点数データ_千葉県市川市準拠_別居家族の補助 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_別居家族の補助
                mData.点数データ_千葉県市川市準拠_近隣者の協力 = dlg待機者優先順位のための項目設定_千葉県市川市準拠.点数データ_近隣者の協力

                Me.IsUpdate = True
            End If
        Else
            ' Same flow for the other dialog, with its own set of scoring items.
            Dim form As New dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.氏名 = rec利用者.simei
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.性別 = rec利用者.seibetu
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.生年月日 = fc.d日付関係.和暦YMD(rec利用者.birth, False)
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.年齢 = fc.d日付関係.年齢(rec利用者.birth)
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.要介護度 = mData.要介護度
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.Is被保険者証_有効期限_1ヶ月未満 = True
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.被保険者証_有効期限 = ""

            Dim rec保険者 As cCashHokensyo
            rec保険者 = rec利用者.GetHokensyoInf(Nothing)
            If rec保険者 Is Nothing OrElse "" = rec保険者.HihoNo Then
                rec保険者 = rec利用者.GetHokensyoInf(New Date(2099, 12, 31))
            End If
            If rec保険者 Is Nothing Then
            Else
                If "" = rec保険者.HihoNo Then
                Else
                    If Not rec保険者 Is Nothing AndAlso "" <> rec保険者.HihoNo Then
                        dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.被保険者証_有効期限 = fc.d日付関係.和暦YMD(rec保険者.syuryoBi, False)
                        dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.要介護度 = rec保険者.Yokaigodo

                        If fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) _
                            < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(rec保険者.syuryoBi), -1)) Then
                            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.Is被保険者証_有効期限_1ヶ月未満 = False
                        End If
                    End If
                End If
            End If

            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.評価基準点数 = mData.点数データ_評価基準点数
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護度 = mData.点数データ_愛媛県新居浜市準拠_介護度
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の有無 = mData.点数データ_愛媛県新居浜市準拠_介護者の有無
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_有無 = mData.点数データ_愛媛県新居浜市準拠_介護者の状況_有無
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_介護者氏名 = mData.点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_続柄 = mData.点数データ_愛媛県新居浜市準拠_介護者の状況_続柄
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況1 = mData.点数データ_愛媛県新居浜市準拠_介護者の状況1
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況2 = mData.点数データ_愛媛県新居浜市準拠_介護者の状況2
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_日常生活自立度 = mData.点数データ_愛媛県新居浜市準拠_日常生活自立度
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_問題行動の程度 = mData.点数データ_愛媛県新居浜市準拠_問題行動の程度
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_家族等の介護能力 = mData.点数データ_愛媛県新居浜市準拠_家族等の介護能力
            dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_生活の場所 = mData.点数データ_愛媛県新居浜市準拠_生活の場所

            If form.ShowDialog(Me.クライアントForm) = DialogResult.OK Then


                mData.点数データ_評価基準点数 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.評価基準点数
                ' This variant also reads back first- and second-stage totals, which the dialog
                ' computes and which are not passed in.
                mData.点数データ_愛媛県新居浜市準拠_第一次判定_点数合計 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.第一次判定_点数合計
                mData.点数データ_愛媛県新居浜市準拠_第二次判定_点数合計 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.第二次判定_点数合計
                mData.点数データ_愛媛県新居浜市準拠_介護度 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護度
                mData.点数データ_愛媛県新居浜市準拠_介護者の有無 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の有無
                mData.点数データ_愛媛県新居浜市準拠_介護者の状況_有無 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_有無
                mData.点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_介護者氏名
                mData.点数データ_愛媛県新居浜市準拠_介護者の状況_続柄 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況_続柄
                mData.点数データ_愛媛県新居浜市準拠_介護者の状況1 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況1
                mData.点数データ_愛媛県新居浜市準拠_介護者の状況2 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_介護者の状況2
                mData.点数データ_愛媛県新居浜市準拠_日常生活自立度 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_日常生活自立度
                mData.点数データ_愛媛県新居浜市準拠_問題行動の程度 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_問題行動の程度
                mData.点数データ_愛媛県新居浜市準拠_家族等の介護能力 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_家族等の介護能力
                mData.点数データ_愛媛県新居浜市準拠_生活の場所 = dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠.点数データ_生活の場所

                Me.IsUpdate = True

            End If
        End If

        ' Refreshes the score label with the same colour rule as InvokeData2Screen, so the label
        ' reflects whatever scores mData now holds.
        If mAdo.isNullInt(mData.点数データ_評価基準点数) = True Then
            クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(192, 0, 0)
            クライアントForm.lbl待機者優先順位_評価点数.Text = "-- 点"
        Else
            If mData.Is待機者優先順位_未入力あり() = True Then
                クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(192, 0, 0)
            Else
                クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.Blue
            End If
            クライアントForm.lbl待機者優先順位_評価点数.Text = mData.点数データ_評価基準点数 & " 点"
        End If
    End Sub
End Class
