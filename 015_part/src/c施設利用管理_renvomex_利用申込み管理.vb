' Drives the screen for a user's facility-use applications. It builds the form and fills a combo
' with the selected user's records from T_施設利用管理_利用申込み. It loads the chosen record into mData,
' validates it before save, and refreshes the shared applicant list after a save or delete.
' Control flows from InvokeMakeList, which rebuilds the combo and the matching array mViewList and
' normalises m受付日時SelectedIndex, to クライアントForm_Myプログラム開始, which sets the combo index. That index
' change runs クライアントForm_cmb受付日時Click, which reloads the record by its update key and calls
' InvokeData2Screen. mIsDisableEvent is raised around every programmatic combo change so that
' handler does not fire mid-rebuild. Edition and ini flags decide the radio tags, the required
' fields and which waiting-priority scoring dialog opens.
Imports FCLib
Imports FcBackupKit
Imports Microsoft.Win32
Imports GrapeCity.ActiveReports
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Document
Imports System.Drawing.Drawing2D
Imports 施設版.IMEComp
Imports GrapeCity.ActiveReports.Toc

''' <summary>
''' Screen controller bound to one f施設利用管理_renvomex_利用申込み管理 form for its whole life; the base class
''' c画面_基本 calls the overridden members.
''' </summary>
Public Class c施設利用管理_renvomex_利用申込み管理
    Inherits c画面_基本

#Region "フィールド"
    Private WithEvents クライアントForm As f施設利用管理_renvomex_利用申込み管理
    Public Const DB_TBL_NAME As String = "T_施設利用管理_利用申込み"
    ''' <summary>
    ''' Default filter template; {0} is filled with mKey1 when InvokeMakeList formats it.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' Find keys keep their last non-empty value, so a later InvokeMakeList call without arguments
    ''' repeats the previous query.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    ''' <summary>
    ''' Default ordering. クライアントForm_Myプログラム開始 passes its own descending order by 申込み番号.
    ''' </summary>
    Private mOrderStr As String = "Order By [受付_日付] , [受付_時刻] "
    '半角 全角カナ変換用
    Private WithEvents m本人氏名ふりがな As 施設版.IMEComp.Furigana
    ''' <summary>
    ''' The one record being edited. Its field list comes from the base control list built in the
    ''' constructor.
    ''' </summary>
    Private mData As cデータ_施設利用管理_利用申込み
    ''' <summary>
    ''' Kept index-aligned with the items of cmb受付日時: entry i of the combo is record i here.
    ''' Click_新規ボタン shifts it to preserve that alignment.
    ''' </summary>
    Private mViewList() As cデータ_施設利用管理_利用申込み
    ''' <summary>
    ''' While True, クライアントForm_cmb受付日時Click returns at once, so programmatic combo changes do not
    ''' reload data.
    ''' </summary>
    Private mIsDisableEvent As Boolean
    ''' <summary>
    ''' Remembered combo position. -1 means a fresh start, which InvokeMakeList turns into 1 when
    ''' records exist, so Myプログラム開始 selects index 0.
    ''' </summary>
    Private m受付日時SelectedIndex As Integer = 0
    ''' <summary>
    ''' Set by bcInitCombo when at least one staff record fills the staff combo. Checked after the
    ''' screen starts, to warn that nothing can be saved.
    ''' </summary>
    Private mIs担当者存在 As Boolean
    ''' <summary>
    ''' True only for the duration of カテゴリ別共通リスト_Clicking. It makes bc保存成功 skip rebuilding the
    ''' screen during a switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' Last user key handled by カテゴリ別共通リスト_Click, so re-clicking the same user does not reload the
    ''' screen.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""
#End Region
    Public Sub New()
        MyBase.New()
        クライアントForm = New f施設利用管理_renvomex_利用申込み管理()
        '2011.04.22
        初期処理前_コントロール非表示()
        'イベント付加
        Call AddHandler_Sub()
        'イベントハンドラの組込み Formロード時の処理 （初期ロード時に一覧を作るためのもの）
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        With Me.クライアントForm
            ' Each radio Tag keeps everything up to its last comma and gets a new final field for
            ' this edition. For example, a tag "x,y,old" becomes "x,y," followed by the new value.
            If (FCLib.fc.Is特養版) Then
                .RadioButton37.Text = "デイ"
                .RadioButton37.Tag = Mid(.RadioButton37.Tag, 1, InStrRev(.RadioButton37.Tag, ",")) + "15.通所介護"
                .RadioButton39.Tag = Mid(.RadioButton39.Tag, 1, InStrRev(.RadioButton39.Tag, ",")) + "21.短期生活"
                ' Chooses "51.福祉施設" when the 特養 service type is 51, otherwise "54.小規模特養".
                .RadioButton47.Tag = Mid(.RadioButton47.Tag, 1, InStrRev(.RadioButton47.Tag, ",")) + CStr(IIf(51 = FCLib.fc.特養版_サービス種類, "51.福祉施設", "54.小規模特養"))
            ElseIf (FCLib.fc.Is介護医療院版) Then
                .RadioButton39.Tag = Mid(.RadioButton39.Tag, 1, InStrRev(.RadioButton39.Tag, ",")) + "2A.短期医療院"
                .RadioButton47.Tag = Mid(.RadioButton47.Tag, 1, InStrRev(.RadioButton47.Tag, ",")) + "55.介護医療院"
            ElseIf (FCLib.fc.Is生活介護版) Then
                If (m認証.Is認証_生活介護版_GH) Then
                    .RadioButton39.Tag = Mid(.RadioButton39.Tag, 1, InStrRev(.RadioButton39.Tag, ",")) + "38.GH短期"
                    .RadioButton47.Tag = Mid(.RadioButton47.Tag, 1, InStrRev(.RadioButton47.Tag, ",")) + "32.痴呆共同"
                ElseIf (m認証.Is認証_生活介護版_地域特定施設) Then
                    .RadioButton39.Tag = Mid(.RadioButton39.Tag, 1, InStrRev(.RadioButton39.Tag, ",")) + "28.短期地域特定"
                    .RadioButton47.Tag = Mid(.RadioButton47.Tag, 1, InStrRev(.RadioButton47.Tag, ",")) + "36.地域特定施設"
                ElseIf (m認証.Is認証_生活介護版_特定施設) Then
                    .RadioButton39.Tag = Mid(.RadioButton39.Tag, 1, InStrRev(.RadioButton39.Tag, ",")) + "27.短期特定施設"
                    .RadioButton47.Tag = Mid(.RadioButton47.Tag, 1, InStrRev(.RadioButton47.Tag, ",")) + "33.特定施設"
                End If
                ' In the 生活介護 edition the labels say 入居 instead of 入所.
                .RadioButton47.Text = Replace(.RadioButton47.Text, "入所", "入居")
                .RadioButton50.Text = Replace(.RadioButton50.Text, "入所", "入居")
                .RadioButton53.Text = Replace(.RadioButton53.Text, "入所", "入居")
            End If
            ' Status-dependent inputs start disabled. The radio handlers enable them when their
            ' matching status is checked.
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

        ' mData is bound to the control list from the base class, which is how the base class
        ' moves values between the form and the record.
        Dim controlList As List(Of cItemData) = MyBase.CreateControlList()
        mData = New cデータ_施設利用管理_利用申込み(controlList, DB_TBL_NAME)

        '半角 全角カナ変換用
        With Me.クライアントForm
            ' Watches the name textbox's IME conversion so 本人氏名ふりがな_Converted can append the
            ' reading to the フリガナ box.
            m本人氏名ふりがな = New Furigana(.txt利用者氏名)
        End With

        '-- FLAG REFRESH
        m申込み者リスト.RenewCashAnd申込み者リスト(True)

        ' -1 marks a fresh start for the index normalisation in InvokeMakeList.
        Me.m受付日時SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Rebuilds the whole screen for the currently selected user. It also runs after a save, a
    ''' delete and a user change.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            '-- 戻り値破棄
            MyBase.InvokeClearData()

            ' The referral-document button is shown only when the ini debug flag asks for it.
            .btn診療情報提供書.Visible = FCLib.PropIni.IsDebug_診療情報提供書ボタン表示

            ' 特養版の場合のみ待機者優先順位設定を使用することが可能
            .btn待機者優先順位設定.Parent.Visible = fc.Is特養版

            .btn待機者優先順位設定.Visible = True

            ' 待機者優先順位
            .lbl待機者優先順位_評価点数.Text = "-- 点"

            Me.初期処理前_コントロール全表示(.btn診療情報提供書, .btn待機者優先順位設定.Parent)

            MyBase.初期状態_コントロール全有効化(False)

            ' Lists the selected user's applications, newest application number first.
            Me.InvokeMakeList("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key, "", "", "", "[申込み番号] desc")

            Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

            '-- カテゴリ別共通リスト
            Notifyカテゴリ別共通リスト_Refresh()

            If (0 < mViewList.Length) Then
                MyBase.初期状態_コントロール全有効化(True)
                Me.mIsDisableEvent = False
                ' mIsDisableEvent is cleared first so this index change runs the load handler.
                ' With a fresh index the list build leaves 1, giving min(count-1, 0) = 0, the
                ' newest record. A stored 3 with five records selects min(4, 2) = 2.
                .cmb受付日時.SelectedIndex = Math.Min(mViewList.Length - 1, Me.m受付日時SelectedIndex - 1)
            End If

            ' mIs担当者存在 is only ever set while the staff combo is filled.
            If Not Me.mIs担当者存在 Then MsgBox("担当職員が存在しないので、データの作成・保存はできません。")
        End With
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' 最小化されたら削除ボタンを除去する.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        '2006/04/17 追加
        If (Me.クライアントForm Is Nothing) Then Exit Sub

        ' Shows the shared category list while the form is visible and hides it otherwise.
        If (Me.クライアントForm.Visible) Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Checks fields in a fixed order. The first empty one shows a message naming it and returns
    ''' False, so only one problem is reported per save attempt.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With Me.mData
            If (mAdo.isNullDate(.申込み日)) Then
                PropMsg.Show("6201", , "申込み日")
                Return False
            End If

            ' 希望サービス is required only in the 老健, 特養 and 介護医療院 editions; other editions skip the
            ' check.
            If FCLib.fc.Is老健版 Then
                If ("" = .希望サービス) Then
                    PropMsg.Show("6202", , "希望サービス")
                    Return False
                End If
            ElseIf FCLib.fc.Is特養版 Then
                If ("" = .希望サービス) Then
                    PropMsg.Show("6202", , "希望サービス")
                    Return False
                End If
            ElseIf FCLib.fc.Is介護医療院版 Then
                If ("" = .希望サービス) Then
                    PropMsg.Show("6202", , "希望サービス")
                    Return False
                End If
            End If

            If (mAdo.isNullDate(.受付_日付)) Then
                PropMsg.Show("6201", , "受付日付")
                Return False
            End If
            If (mAdo.isNullDate(.受付_時刻)) Then
                PropMsg.Show("6201", , "受付時刻")
                Return False
            End If
            ' An empty staff ID fails here. This is the case when only the blank first combo entry
            ' exists.
            If ("" = .受付_担当者ID) Then
                PropMsg.Show("6202", , "担当者")
                Return False
            End If

            If ("" = .利用者_フリガナ) Then
                PropMsg.Show("6201", , "フリガナ")
                Return False
            End If

            If ("" = .利用者_氏名) Then
                PropMsg.Show("6201", , "氏名")
                Return False
            End If
            If ("" = .申込者_氏名) Then
                PropMsg.Show("6201", , "申込者 氏名")
                Return False
            End If

            Return True
        End With
    End Function

    ''' <summary>
    ''' Formのロードなどのイベントハンドラ付加する必要がある部分外に分離
    ''' </summary>
    ''' <remarks>2006/02/10  </remarks>
    Private Sub AddHandler_Sub()
        Dim FormClient As f施設利用管理_renvomex_利用申込み管理 = Me.クライアントForm
        ' Shows or hides the category list as the form's visibility changes.
        AddHandler FormClient.VisibleChanged, AddressOf クライアントForm_最小化
        ' The combo's SelectedIndexChanged drives record loading; see mIsDisableEvent.
        AddHandler FormClient.cmb受付日時.SelectedIndexChanged, AddressOf クライアントForm_cmb受付日時Click

        AddHandler FormClient.btn利用者情報から複写.Click, AddressOf クライアントForm_btn利用者情報から複写_Click
        AddHandler FormClient.btn診療情報提供書.Click, AddressOf クライアントForm_btn診療情報提供書Click

        ' Each status radio enables its own set of detail inputs when checked.
        AddHandler FormClient.radio申込み状態_面談待ち.CheckedChanged, AddressOf クライアントForm_radio申込み状態_面談待ちClick
        AddHandler FormClient.radio判定会待ち.CheckedChanged, AddressOf クライアントForm_radio申込み状態_判定会待ちClick
        AddHandler FormClient.RadioButton50.CheckedChanged, AddressOf クライアントForm_radio申込み状態_入所待ちClick
        AddHandler FormClient.RadioButton53.CheckedChanged, AddressOf クライアントForm_radio申込み状態_その他Click

        AddHandler FormClient.btn待機者優先順位設定.Click, AddressOf クライアントForm_btn待機者優先順位設定Click
        ' Only the dorribex_特養 configuration reacts to this event.
        AddHandler FormClient.MyDate3._MyTextChanged, AddressOf クライアントForm_date申込み日Click
    End Sub

    ''' <summary>
    ''' 利用者情報から複写
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub クライアントForm_btn利用者情報から複写_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Nothing is copied when no user is selected or the cache returns an empty key.
        If ("" = mFirstCare_共通情報.Selected利用者Key) Then
            Exit Sub
        End If

        Dim cashRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        If ("" = cashRiyosya.PK_Key) Then Exit Sub

        ' Takes the insurance entry as of the far-future date with the False option. Its fields
        ' fill the insurer, number, validity and care-level inputs below.
        Dim cashHokensyo As cCashHokensyo = cashRiyosya.GetHokensyoInf(#12/31/2099#, False)

        With Me.クライアントForm
            .txtフリガナ.Text = cashRiyosya.simeiKana
            .txt利用者氏名.Text = cashRiyosya.simei
            ' Sex is matched by substring, so a value that contains neither character leaves both
            ' radios unchanged.
            If (0 < InStr(cashRiyosya.seibetu, "男")) Then
                .rb男性.Checked = True
            End If
            If (0 < InStr(cashRiyosya.seibetu, "女")) Then
                .rb女性.Checked = True
            End If
            .date生年月日._My日付 = cashRiyosya.birth
            .MyTel1.Text = cashRiyosya.TEL
            .txt利用者_住所.Text = cashRiyosya.jusyo
            .TextBox3.Text = cashHokensyo.HokensyaNo
            .txt被保険者番号.Text = cashHokensyo.HihoNo
            .MyDate8._My日付 = cashHokensyo.hyojiKaisiBi
            .MyDate7._My日付 = cashHokensyo.hyojiSyuryoBi
            Dim itemdata As FCLib.cComboData
            Dim itemdataCare As FCLib.cComboData
            ' Selects the care-level entry whose internal key equals the cached level. If none
            ' matches, the selection is left as it was.
            For Each itemdata In .cmb介護区分.Items
                If (itemdata.内部キー = cashHokensyo.Yokaigodo) Then
                    .cmb介護区分.SelectedItem = itemdata
                    Exit For
                End If
            Next

            ' With an insured number present, two request radios are cleared and the support
            ' office and its contact are copied. The office combo's keys are 事業所番号, as bcInitCombo
            ' builds them.
            If ("" <> cashHokensyo.HihoNo) Then
                .RadioButton9.Checked = False '認定調査依頼(新規)
                .RadioButton15.Checked = False '居宅介護支援依頼


                For Each itemdataCare In .cmb支援事業所名.Items
                    If (itemdataCare.内部キー = cashHokensyo.SiteiJigyosyoNo43_Jno) Then
                        .cmb支援事業所名.SelectedItem = itemdataCare
                        Exit For
                    End If
                Next
                .MyHistoryCombo20._Myデータ取得または設定() = cashHokensyo.SiteiJigyosyoNo43_Tanto '担当者名
            End If

            ' Sets the name on mData directly as well as in the textbox.
            Me.mData.利用者名 = cashRiyosya.simei
        End With
    End Sub

    Private Sub クライアントForm_cmb受付日時Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Re-entrancy guard. Programmatic index changes elsewhere raise the flag, so they do not
        ' reload.
        If Me.mIsDisableEvent Then Exit Sub
        Me.mIsDisableEvent = True
        Dim data As cComboData = Me.クライアントForm.cmb受付日時.SelectedItem
        Dim isCancel As Boolean = False
        カテゴリ別共通リスト_Clicking(isCancel)
        If (isCancel) Then
            Me.クライアントForm.cmb受付日時.SelectedIndex = Me.m受付日時SelectedIndex
            Me.mIsDisableEvent = False
            Exit Sub
        End If

        ' After Click_新規ボタン on an empty list the combo has one entry but mViewList has none. Index
        ' 0 then lands here and nothing is loaded.
        If (Me.mViewList.Length <= Me.クライアントForm.cmb受付日時.SelectedIndex) Then
            Me.mIsDisableEvent = False
            Exit Sub
        End If

        Dim dataItem As cデータ_施設利用管理_利用申込み = Me.mViewList(Me.クライアントForm.cmb受付日時.SelectedIndex)
        ' Reloads the record fresh from the table by its update key instead of using the list
        ' copy.
        Me.mData.LoadData(Me.mData.SQL_TblName, String.Format("[更新キー] = '{0}'", dataItem.更新キー), "")
        Me.InvokeData2Screen()

        Me.mIsDisableEvent = False
        Me.m受付日時SelectedIndex = Me.クライアントForm.cmb受付日時.SelectedIndex
        Debug.Print("m受付日時SelectedIndex=" & Me.m受付日時SelectedIndex)

        '2009/07/31日以前の再度上(DB保存後)に移動
        m入所判定リスト.入所判定リスト対象年月日 = mData.判定会予定日
        m入所判定リスト.Setクリックした行の判定会日付(mData.判定会予定日, mData.FK_利用者)

        ' Calls the status handlers directly because CheckedChanged fires only when a radio's
        ' state changes. This keeps enabling in step when the same status stays checked. Running
        ' after InvokeData2Screen, they override the substring-based enabling done there.
        Me.クライアントForm_radio申込み状態_面談待ちClick(Me.クライアントForm.radio申込み状態_面談待ち, Nothing)
        Me.クライアントForm_radio申込み状態_判定会待ちClick(Me.クライアントForm.radio判定会待ち, Nothing)
        Me.クライアントForm_radio申込み状態_入所待ちClick(Me.クライアントForm.RadioButton50, Nothing)
        Me.クライアントForm_radio申込み状態_その他Click(Me.クライアントForm.RadioButton53, Nothing)

        Me.クライアントForm.MyDate3.Focus()
    End Sub

    Private Sub クライアントForm_radio申込み状態_面談待ちClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            ' Enables the interview inputs exactly while this radio is checked, and disables them
            ' when it is unchecked.
            Dim flag As Boolean = DirectCast(sender, RadioButton).Checked
            .MyDate5.Enabled = flag
            .MyTime2.Enabled = flag
            .MyHistoryCombo35.Enabled = flag
            .MyHistoryCombo39.Enabled = flag
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_判定会待ちClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim flag As Boolean = DirectCast(sender, RadioButton).Checked
            .MyDate4.Enabled = flag
            .MyTime3.Enabled = flag
            .MyHistoryCombo34.Enabled = flag
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_入所待ちClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim flag As Boolean = DirectCast(sender, RadioButton).Checked
            .MyDate2.Enabled = flag
        End With
    End Sub
    Private Sub クライアントForm_radio申込み状態_その他Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim flag As Boolean = DirectCast(sender, RadioButton).Checked
            ' MyDate6 is not disabled in the constructor. Click_新規ボタン disables it explicitly for a
            ' new record.
            .MyHistoryCombo33.Enabled = flag
            .MyDate6.Enabled = flag
        End With
    End Sub

    ''' <summary>
    ''' Opens the shared folder for the selected user.
    ''' </summary>
    Private Sub クライアントForm_btn診療情報提供書Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '2006/12/16 追加
        fc_.共有の診断情報提供書フォルダを開く(mFirstCare_共通情報.Selected利用者Key)
    End Sub

    ''' <summary>
    ''' Chooses the combo's contents by a keyword in its Tag. Each list starts with a blank entry so
    ''' "nothing selected" is possible. A combo without a Tag, or with an unmatched Tag, is left
    ''' alone.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        If (combo Is Nothing OrElse combo.Tag Is Nothing) Then
            Exit Sub
        End If
        Dim tags() As String = Nothing
        Dim tagString As String = CType(combo.Tag, String)

        With combo
            If (0 < InStr(tagString, "担当者")) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim data As cデータ_ログイン

                ' Null staff entries are skipped. Inactive staff stay listed with an "*無効*" prefix
                ' so old records can still show them. The logged-in user's entry becomes the
                ' selection.
                For Each data In mCashManager.mSyokuinJoho
                    If (data Is Nothing) Then
                        Continue For
                    End If
                    Me.mIs担当者存在 = True
                    Dim str As String = data.氏名
                    If (Not data.IsYuko) Then
                        str = "*無効* " & str
                    End If
                    .Items.Add(New cComboData(str, data.SyokuinCode))
                    If (FCLib.PropRes.LoginUserId = data.SyokuinCode) Then
                        combo.SelectedIndex = .Items.Count - 1
                    End If
                Next
            ElseIf (0 < InStr(tagString, "要介護")) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            ElseIf (0 < InStr(tagString, "支援事業")) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim data As cCashJigyosyo
                ' Lists offices that handle service 43 or 46. The label uses the 43 name unless
                ' the office handles only 46. For example, an office with only 46 is shown with
                ' its 46 name, and one with both uses 43.
                For Each data In mCashManager.mJigyosyoJoho_V2
                    If (data Is Nothing) Then
                        Continue For
                    End If
                    With data
                        Dim svcBunrui As Integer = 43
                        If (Not .GetTantoService(43)) AndAlso (.GetTantoService(46)) Then
                            svcBunrui = 46
                        End If
                        If (.GetTantoService(43) OrElse .GetTantoService(46)) Then
                            combo.Items.Add(New cComboData(.事業所番号 + " " + .GetKobetuMeisyo(svcBunrui), .事業所番号))
                        End If
                    End With
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each IME conversion appends its reading to the フリガナ box, so the reading builds up as the
    ''' name is typed.
    ''' </summary>
    Private Sub 本人氏名ふりがな_Converted(ByVal sender As Object, ByVal e As ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
        With Me.クライアントForm.txtフリガナ
            .Text &= e.FuriganaString
        End With
    End Sub

    ''' <summary>
    ''' 一覧表示処理
    ''' </summary>
    ''' <param name="findStr">Findデータ抽出のためのSql
    '''     <example>findStr = "[FK_利用者] = '{0}'"</example>
    ''' </param>
    ''' <param name="key1">Find用引数１</param>
    ''' <param name="key2">Find用引数２</param>
    ''' <param name="key3">Find用引数３</param>
    ''' <param name="key4">Find用引数４</param>
    ''' <param name="orderStr">ソート条件
    '''     <example>orderStr="ORDER BY [受付_日付], [申込み番号] DESC"</example>
    ''' </param>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Only non-empty arguments replace the stored filter, keys and order. Passing "" keeps the
        ' previous value.
        If (findStr <> "") Then
            Me.mFindStr = findStr
        End If
        If (key1 <> "") Then
            Me.mKey1 = key1
        End If
        If (key2 <> "") Then
            Me.mKey2 = key2
        End If
        If (key3 <> "") Then
            Me.mKey3 = key3
        End If
        If (key4 <> "") Then
            Me.mKey4 = key4
        End If
        If (orderStr <> "") Then
            Me.mOrderStr = orderStr
        End If

        Dim dataItem As cデータ_施設利用管理_利用申込み
        Dim stringField As String = ""

        ' Rebuilds mViewList from the table. The formatted filter always receives all four stored
        ' keys; the template decides which ones it uses.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_利用申込み)(Me.mData.SQL_TblName, String.Format(Me.mFindStr, Me.mKey1, Me.mKey2, Me.mKey3, Me.mKey4), orderStr, stringField)

        With Me.クライアントForm
            ' Saves the caller's flag and suppresses events while the combo is cleared and
            ' refilled. It then restores the flag rather than forcing False, so a caller that had
            ' events suppressed keeps them suppressed.
            Dim tmpIsDisableEvent As Boolean = Me.mIsDisableEvent 'focus中
            Me.mIsDisableEvent = True 'combo操作

            .cmb受付日時.Items.Clear()
            Dim scItem As cComboData
            For Each dataItem In Me.mViewList
                scItem = Me.editLine(dataItem)
                .cmb受付日時.Items.Add(scItem)
            Next
            Me.mIsDisableEvent = tmpIsDisableEvent 'combo操作

            ' Normalises the remembered index. -1 becomes min(count, 1): 0 for an empty list, 1
            ' otherwise. 0 becomes 1 when at least one record exists. Myプログラム開始 subtracts one, so
            ' both cases select the first entry.
            If (Me.m受付日時SelectedIndex < 0) Then
                Me.m受付日時SelectedIndex = Math.Min(Me.mViewList.Length, 1)
            ElseIf (0 = Me.m受付日時SelectedIndex) AndAlso (1 <= Me.mViewList.Length) Then
                Me.m受付日時SelectedIndex = 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Builds a combo entry whose text is the two-digit application number plus the Japanese-era
    ''' reception date, and whose key is the record's update key. Number 3 shows as "03"; 123 stays
    ''' "123".
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_施設利用管理_利用申込み) As FCLib.cComboData
        Dim koushinKey As String = ""
        Dim moushikomiNo As String = "" '側番号（見出し用）
        Dim koushinbi As String = "" '更新日付
        Dim koushinjikoku As String = "" '更新時刻

        Dim miseki As String = "" '未設定
        Dim streibai As String = "" '手入力報酬合計
        Dim siharaikin As String = "" '手入力報酬支払金額
        Dim syousai As String = "" '表示項目No
        Dim syohinSyurui As String = "" '商品種類
        Dim syohinCode As String = "" '商品コード
        Dim meisyou As String = "" '名称
        Dim suryou As String = "" '合計数量
        Dim tanka As String = "" '単価
        Dim goukin As String = "" '合計購入金額

        With data
            koushinKey = .更新キー '更新キー
            moushikomiNo = Format(.申込み番号, "00")
            koushinbi = fc.d日付関係.和暦YMD(.受付_日付) '更新日付
            Return New FCLib.cComboData(String.Format("{0} {1}", moushikomiNo, koushinbi), koushinKey)
        End With
    End Function

    '---------------------------------------------------------------

    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If (findStr <> "") Then
            Me.mFindStr = findStr
        End If
        If (key1 <> "") Then
            Me.mKey1 = key1
        End If
        If (key2 <> "") Then
            Me.mKey2 = key2
        End If
        If (key3 <> "") Then
            Me.mKey3 = key3
        End If
        If (key4 <> "") Then
            Me.mKey4 = key4
        End If
        If (orderStr <> "") Then
            Me.mOrderStr = orderStr
        End If

        With Me.mData
            .LoadData("", String.Format(Me.mFindStr, key1, key2, key3, key4), "")
        End With
    End Sub

    ''' <summary>
    ''' 新規ボタンのClickイベントから呼ばれる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A new application needs a selected user; otherwise only a message is shown.
        Dim FKey_利用者 As String = mFirstCare_共通情報.Selected利用者Key
        If ("" = FKey_利用者) Then
            MsgBox("利用者が選択されていません", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Call MyBase.Click_新規ボタン(sender, e)

        Me.IsUpdate = True
        Me.mIsDisableEvent = True 'combo操作
        ' Label for the new entry, taken from mData's application number and reception date.
        Dim scItem As New cComboData(Format(Me.mData.申込み番号, "00") + " " + fc.d日付関係.和暦YMD(Me.mData.受付_日付), "")
        With Me.クライアントForm
            ' With existing entries, the blank item goes first and mViewList is grown and shifted
            ' right by one. This keeps combo index i matching mViewList(i). A blank record fills
            ' slot 0.
            If (0 < .cmb受付日時.Items.Count) Then
                .cmb受付日時.Items.Insert(0, scItem)
                ReDim Preserve Me.mViewList(UBound(Me.mViewList) + 1)
                For i As Integer = Me.mViewList.Length - 1 To 1 Step -1
                    Me.mViewList(i) = Me.mViewList(i - 1)
                Next
                Me.mViewList(0) = New cデータ_施設利用管理_利用申込み()
            Else
                .cmb受付日時.Items.Add(scItem)
            End If
            ' Events are suppressed here, so selecting the new entry does not run the load
            ' handler.
            .cmb受付日時.SelectedIndex = 0
            ' New applications start in the 面談待ち status.
            .radio申込み状態_面談待ち.Checked = True
            .MyDate6.Enabled = False
        End With
        Me.mIsDisableEvent = False 'combo操作
    End Sub

    ''' <summary>
    ''' 削除ボタンのClickイベントから呼ばれる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Call MyBase.Click_削除ボタン(sender, e)

        ' Rebuilds the list and screen so the combo no longer shows the deleted record.
        Call クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>
    ''' mDataにはデータあり。画面に表示するフィールドすべてを画面に引き渡し処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeData2Screen()
        ' Suppresses the combo handler while the base class writes mData to the controls.
        Me.mIsDisableEvent = True 'combo操作
        MyBase.InvokeData2Screen()

        With Me.クライアントForm
            ' An empty update key means a record not yet saved. It gets the next number, today's
            ' date, the logged-in staff member and the user's details.
            If ("" = Me.mData.更新キー) Then
                '新規作成モードの場合
                Dim FKey_利用者 As String = mFirstCare_共通情報.Selected利用者Key
                Dim 申込み番号 As Integer = 0

                Dim db As cAdo = FCLib.fc.AdoObj_Seq
                With db
                    ' Next number is the highest existing number for this user plus one. With no
                    ' rows, Null2Int gives 0, so the first application is 1; a highest of 4 gives
                    ' 5.
                    Dim sql_Str As String = String.Format("Select Max([申込み番号]) As MaxNo From {0} {1} {2}", DB_TBL_NAME, mAdo.AdoMakeSqlWhere(), String.Format("[FK_利用者] = '{0}'", FKey_利用者))
                    .GetRs(sql_Str)
                    申込み番号 = 1 + mAdo.Null2Int(.GetInt("MaxNo"))
                End With

                Me.mData.FK_利用者 = FKey_利用者
                Me.mData.申込み番号 = 申込み番号
                Me.mData.受付_日付 = FCLib.fc.d日付関係.当日

                .date受付日._My日付 = Me.mData.受付_日付
                .MyTime1.Text = FCLib.fc.d日付関係.時間HM(FCLib.fc.d日付関係.当日)
                .RadioButton47.Checked = True
                Dim itemData As cComboData

                For Each itemData In .cmb受付担当.Items
                    If ("" <> PropRes.LoginUserId) AndAlso (PropRes.LoginUserId = itemData.内部キー) Then
                        .cmb受付担当.SelectedItem = itemData
                        Exit For
                    End If
                Next
                ' Copies the user's profile and insurance details into the new record's inputs.
                ' The record is then marked as changed.
                Me.クライアントForm_btn利用者情報から複写_Click(Nothing, Nothing)
                Me.IsUpdate = True
            End If

            ' Snapshot of the judgement meeting date as loaded, kept on mData next to the live
            ' value.
            Me.mData.読込み直後_判定会予定日 = Me.mData.判定会予定日

            ' Enables the date inputs by substring of the stored status text.
            ' クライアントForm_cmb受付日時Click later applies the radio-based rule on top.
            .MyDate5.Enabled = 0 < InStr(Me.mData.申込み状態, "面接")
            .MyDate4.Enabled = 0 < InStr(Me.mData.申込み状態, "判定会")
            .MyDate2.Enabled = 0 < InStr(Me.mData.申込み状態, "入所可")

            ' 待機者優先順位 
            If (mAdo.isNullInt(Me.mData.点数データ_評価基準点数)) Then
                .lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(&HC0, 0, 0)
                .lbl待機者優先順位_評価点数.Text = "-- 点"
            Else
                If (Me.mData.Is待機者優先順位_未入力あり()) Then
                    .lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(&HC0, 0, 0)
                Else
                    .lbl待機者優先順位_評価点数.ForeColor = Color.Blue
                End If
                .lbl待機者優先順位_評価点数.Text = Me.mData.点数データ_評価基準点数 & " 点"
            End If

        End With
        Me.mIsDisableEvent = False 'combo操作
    End Sub

    ''' <summary>
    ''' Fills the user panel from the cached user record for the given key.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        With Me.クライアントForm
            Dim cashRiyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, cashRiyosya)
        End With
    End Sub

    ''' <summary>
    ''' 保存が成功した時に呼ばれる
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With Me.mData
            ' A save during a list switch (mIs画面切替え直前 set) skips the refresh and rebuild.
            ' Otherwise the cached applicant list is refreshed and the screen rebuilt.
            If (Not Me.mIs画面切替え直前) Then
                '-- FLAG REFRESH
                m申込み者リスト.RenewCashAnd申込み者リスト(True)

                Call Me.クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim flag As Boolean = MyBase.InvokeDeleteData
        ' The applicant list is refreshed only when the base delete reports success; the result is
        ' passed through unchanged.
        If (flag) Then
            '-- FLAG REFRESH
            m申込み者リスト.RenewCashAnd申込み者リスト(True)
        End If
        Return flag
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        '----
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' カテゴリ別共通リストの移動ボタンClick時に呼ばれる通知メソッド.
    ''' </summary>
    ''' <param name="isCancel">移動させない場合 True をセットすること.</param>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' The flag spans only the base call, which lets bc保存成功 tell a save made during this switch
        ' from a normal one.
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If (PK_Riyosya = "") Then
            Exit Sub
        End If
        ' Only a different user rebuilds the screen. Resetting the index to 0 makes InvokeMakeList
        ' choose 1, so the first record is selected.
        If (Me.mOld_PK_Riyosya <> PK_Riyosya) Then
            '利用者が代わったら、画面更新のフラグ操作をする
            Me.mOld_PK_Riyosya = PK_Riyosya
            Me.m受付日時SelectedIndex = 0
            Call クライアントForm_Myプログラム開始()
        End If
    End Sub

    ''' <summary>
    ''' Tells the base class to show the applicant list in the shared category panel.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.申込者リスト
    End Function

    ''' <summary>
    ''' 待機者優先順位設定ボタン Click
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub クライアントForm_btn待機者優先順位設定Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim cashRiyosya As cCashRiyosya
        cashRiyosya = mCashManager.Get利用者情報(Me.mData.FK_利用者)

        ' Three scoring dialogs exist, chosen by ini flags: dorribex_特養, then あさひ荘 老健/特養, else the
        ' default. Each is prefilled from the user, insurance and stored scores. On OK its values
        ' are copied back to mData and the record is marked changed; Cancel leaves mData
        ' untouched.
        If (PropIni_.Isdorribex_特養) Then

            Dim dlg As New dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro
            dlg.氏名 = cashRiyosya.simei
            dlg.性別 = cashRiyosya.seibetu
            dlg.生年月日 = FCLib.fc.d日付関係.和暦YMD(cashRiyosya.birth)
            dlg.年齢 = fc.d日付関係.年齢(cashRiyosya.birth)
            dlg.要介護度 = Me.mData.要介護度
            ' The under-one-month flag defaults to True and is cleared only when a valid insurance
            ' entry shows the expiry is further away.
            dlg.Is被保険者証_有効期限_1ヶ月未満 = True
            dlg.被保険者証_有効期限 = ""
            dlg.申請区分 = ""

            Dim cashHokensyo As cCashHokensyo = cashRiyosya.GetHokensyoInf()
            If (Not cashHokensyo Is Nothing) AndAlso ("" <> cashHokensyo.HihoNo) Then
                If (cashHokensyo Is Nothing OrElse "" = cashHokensyo.HihoNo) Then
                    cashHokensyo = cashRiyosya.GetHokensyoInf(#12/31/2099#)
                End If
                If (Not cashHokensyo Is Nothing AndAlso ("" <> cashHokensyo.HihoNo)) Then
                    dlg.被保険者証_有効期限 = fc.d日付関係.和暦YMD(cashHokensyo.syuryoBi)
                    dlg.要介護度 = cashHokensyo.Yokaigodo

                    '有効期間が１ヶ月未満　判定
                    dlg.申請区分 = cashHokensyo.SinseiKubun
                    ' Compares year-month integers. The flag becomes False while the current month
                    ' is earlier than the month before the expiry month. With expiry in month M,
                    ' the flag stays True from month M-1 onwards.
                    If (fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(cashHokensyo.syuryoBi), -1))) Then
                        dlg.Is被保険者証_有効期限_1ヶ月未満 = False
                    End If
                End If
            End If

            ' Only this dialog receives the application date and the application category.
            dlg.データ_申込日 = Me.クライアントForm.MyDate3._My日付
            dlg.評価基準点数 = Me.mData.点数データ_評価基準点数
            dlg.点数データ_介護度 = Me.mData.点数データ_神奈川県準拠_介護度
            dlg.点数データ_介護者の状況 = Me.mData.点数データ_神奈川県準拠_介護者の状況
            dlg.点数データ_自由項目1 = Me.mData.点数データ_神奈川県準拠_自由項目1
            dlg.点数データ_自由項目2 = Me.mData.点数データ_神奈川県準拠_自由項目2
            dlg.点数データ_自由項目3 = Me.mData.点数データ_神奈川県準拠_自由項目3
            dlg.点数データ_自由項目1_点数 = Me.mData.点数データ_神奈川県準拠_自由項目1_点数
            dlg.点数データ_自由項目2_点数 = Me.mData.点数データ_神奈川県準拠_自由項目2_点数
            dlg.点数データ_自由項目3_点数 = Me.mData.点数データ_神奈川県準拠_自由項目3_点数
            dlg.点数データ_備考 = Me.mData.点数データ_神奈川県準拠_備考

            If (dlg.ShowDialog(Me.クライアントForm) = DialogResult.OK) Then

                Me.mData.点数データ_評価基準点数 = dlg.評価基準点数
                Me.mData.点数データ_神奈川県準拠_介護度 = dlg.点数データ_介護度
                Me.mData.点数データ_神奈川県準拠_介護者の状況 = dlg.点数データ_介護者の状況
                Me.mData.点数データ_神奈川県準拠_自由項目1 = dlg.点数データ_自由項目1
                Me.mData.点数データ_神奈川県準拠_自由項目2 = dlg.点数データ_自由項目2
                Me.mData.点数データ_神奈川県準拠_自由項目3 = dlg.点数データ_自由項目3
                Me.mData.点数データ_神奈川県準拠_自由項目1_点数 = dlg.点数データ_自由項目1_点数
                Me.mData.点数データ_神奈川県準拠_自由項目2_点数 = dlg.点数データ_自由項目2_点数
                Me.mData.点数データ_神奈川県準拠_自由項目3_点数 = dlg.点数データ_自由項目3_点数
                Me.mData.点数データ_神奈川県準拠_備考 = dlg.点数データ_備考

                Me.IsUpdate = True
            End If

        ElseIf PropIni_.Isあさひ荘_老健or特養 Then
            Dim dlg As New dlg待機者優先順位のための項目設定_千葉県市川市準拠
            dlg.氏名 = cashRiyosya.simei
            dlg.性別 = cashRiyosya.seibetu
            dlg.生年月日 = FCLib.fc.d日付関係.和暦YMD(cashRiyosya.birth)
            dlg.年齢 = fc.d日付関係.年齢(cashRiyosya.birth)
            dlg.要介護度 = Me.mData.要介護度
            dlg.Is被保険者証_有効期限_1ヶ月未満 = True
            dlg.被保険者証_有効期限 = ""

            Dim cashHokensyo As cCashHokensyo = cashRiyosya.GetHokensyoInf()
            If (Not cashHokensyo Is Nothing) AndAlso ("" <> cashHokensyo.HihoNo) Then
                If (cashHokensyo Is Nothing OrElse "" = cashHokensyo.HihoNo) Then
                    cashHokensyo = cashRiyosya.GetHokensyoInf(#12/31/2099#)
                End If
                If (Not cashHokensyo Is Nothing AndAlso ("" <> cashHokensyo.HihoNo)) Then
                    dlg.被保険者証_有効期限 = fc.d日付関係.和暦YMD(cashHokensyo.syuryoBi)
                    dlg.要介護度 = cashHokensyo.Yokaigodo

                    '有効期間が１ヶ月未満　判定
                    If (fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(cashHokensyo.syuryoBi), -1))) Then
                        dlg.Is被保険者証_有効期限_1ヶ月未満 = False
                    End If
                End If
            End If

            dlg.評価基準点数 = Me.mData.点数データ_評価基準点数
            dlg.点数データ_介護度 = Me.mData.点数データ_千葉県市川市準拠_介護度
            dlg.点数データ_不適応行動 = Me.mData.点数データ_千葉県市川市準拠_不適応行動
            dlg.点数データ_利用率 = Me.mData.点数データ_千葉県市川市準拠_利用率
            dlg.点数データ_介護者の年齢 = Me.mData.点数データ_千葉県市川市準拠_介護者の年齢
            dlg.点数データ_介護負担 = Me.mData.点数データ_千葉県市川市準拠_介護負担
            dlg.点数データ_介護者の障害_疾病 = Me.mData.点数データ_千葉県市川市準拠_介護者の障害_疾病
            dlg.点数データ_介護者の就労 = Me.mData.点数データ_千葉県市川市準拠_介護者の就労
            dlg.点数データ_育児_家族の病気 = Me.mData.点数データ_千葉県市川市準拠_育児_家族の病気
            dlg.点数データ_介護者の意欲 = Me.mData.点数データ_千葉県市川市準拠_介護者の意欲
            dlg.点数データ_同居家族の補助 = Me.mData.点数データ_千葉県市川市準拠_同居家族の補助
            dlg.点数データ_別居家族の補助 = Me.mData.点数データ_千葉県市川市準拠_別居家族の補助
            dlg.点数データ_近隣者の協力 = Me.mData.点数データ_千葉県市川市準拠_近隣者の協力

            If (dlg.ShowDialog(Me.クライアントForm) = DialogResult.OK) Then
                Me.mData.点数データ_評価基準点数 = dlg.評価基準点数
                Me.mData.点数データ_千葉県市川市準拠_介護度 = dlg.点数データ_介護度
                Me.mData.点数データ_千葉県市川市準拠_不適応行動 = dlg.点数データ_不適応行動
                Me.mData.点数データ_千葉県市川市準拠_利用率 = dlg.点数データ_利用率
                Me.mData.点数データ_千葉県市川市準拠_介護者の年齢 = dlg.点数データ_介護者の年齢
                Me.mData.点数データ_千葉県市川市準拠_介護負担 = dlg.点数データ_介護負担
                Me.mData.点数データ_千葉県市川市準拠_介護者の障害_疾病 = dlg.点数データ_介護者の障害_疾病
                Me.mData.点数データ_千葉県市川市準拠_介護者の就労 = dlg.点数データ_介護者の就労
                Me.mData.点数データ_千葉県市川市準拠_育児_家族の病気 = dlg.点数データ_育児_家族の病気
                Me.mData.点数データ_千葉県市川市準拠_介護者の意欲 = dlg.点数データ_介護者の意欲
                Me.mData.点数データ_千葉県市川市準拠_同居家族の補助 = dlg.点数データ_同居家族の補助
                Me.mData.点数データ_千葉県市川市準拠_別居家族の補助 = dlg.点数データ_別居家族の補助
                Me.mData.点数データ_千葉県市川市準拠_近隣者の協力 = dlg.点数データ_近隣者の協力

                Me.IsUpdate = True
            End If

        Else

            Dim dlg As New dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠
            dlg.氏名 = cashRiyosya.simei
            dlg.性別 = cashRiyosya.seibetu
            dlg.生年月日 = FCLib.fc.d日付関係.和暦YMD(cashRiyosya.birth)
            dlg.年齢 = fc.d日付関係.年齢(cashRiyosya.birth)
            dlg.要介護度 = Me.mData.要介護度
            dlg.Is被保険者証_有効期限_1ヶ月未満 = True
            dlg.被保険者証_有効期限 = ""

            Dim cashHokensyo As cCashHokensyo = cashRiyosya.GetHokensyoInf()
            If (Not cashHokensyo Is Nothing) AndAlso ("" <> cashHokensyo.HihoNo) Then
                If (cashHokensyo Is Nothing OrElse "" = cashHokensyo.HihoNo) Then
                    cashHokensyo = cashRiyosya.GetHokensyoInf(#12/31/2099#)
                End If
                If (Not cashHokensyo Is Nothing AndAlso ("" <> cashHokensyo.HihoNo)) Then
                    dlg.被保険者証_有効期限 = fc.d日付関係.和暦YMD(cashHokensyo.syuryoBi)
                    dlg.要介護度 = cashHokensyo.Yokaigodo

                    '有効期間が１ヶ月未満　判定
                    If (fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(cashHokensyo.syuryoBi), -1))) Then
                        dlg.Is被保険者証_有効期限_1ヶ月未満 = False
                    End If
                End If
            End If

            dlg.評価基準点数 = Me.mData.点数データ_評価基準点数
            dlg.点数データ_介護度 = Me.mData.点数データ_愛媛県新居浜市準拠_介護度
            dlg.点数データ_介護者の有無 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の有無
            dlg.点数データ_介護者の状況_有無 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_有無
            dlg.点数データ_介護者の状況_介護者氏名 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名
            dlg.点数データ_介護者の状況_続柄 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_続柄
            dlg.点数データ_介護者の状況1 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況1
            dlg.点数データ_介護者の状況2 = Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況2
            dlg.点数データ_日常生活自立度 = Me.mData.点数データ_愛媛県新居浜市準拠_日常生活自立度
            dlg.点数データ_問題行動の程度 = Me.mData.点数データ_愛媛県新居浜市準拠_問題行動の程度
            dlg.点数データ_家族等の介護能力 = Me.mData.点数データ_愛媛県新居浜市準拠_家族等の介護能力
            dlg.点数データ_生活の場所 = Me.mData.点数データ_愛媛県新居浜市準拠_生活の場所

            If (dlg.ShowDialog(Me.クライアントForm) = DialogResult.OK) Then
                Me.mData.点数データ_評価基準点数 = dlg.評価基準点数
                Me.mData.点数データ_愛媛県新居浜市準拠_第一次判定_点数合計 = dlg.第一次判定_点数合計
                Me.mData.点数データ_愛媛県新居浜市準拠_第二次判定_点数合計 = dlg.第二次判定_点数合計
                Me.mData.点数データ_愛媛県新居浜市準拠_介護度 = dlg.点数データ_介護度
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の有無 = dlg.点数データ_介護者の有無
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_有無 = dlg.点数データ_介護者の状況_有無
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名 = dlg.点数データ_介護者の状況_介護者氏名
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況_続柄 = dlg.点数データ_介護者の状況_続柄
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況1 = dlg.点数データ_介護者の状況1
                Me.mData.点数データ_愛媛県新居浜市準拠_介護者の状況2 = dlg.点数データ_介護者の状況2
                Me.mData.点数データ_愛媛県新居浜市準拠_日常生活自立度 = dlg.点数データ_日常生活自立度
                Me.mData.点数データ_愛媛県新居浜市準拠_問題行動の程度 = dlg.点数データ_問題行動の程度
                Me.mData.点数データ_愛媛県新居浜市準拠_家族等の介護能力 = dlg.点数データ_家族等の介護能力
                Me.mData.点数データ_愛媛県新居浜市準拠_生活の場所 = dlg.点数データ_生活の場所

                Me.IsUpdate = True
            End If

        End If

        ' Redraws the score label with the same rules as InvokeData2Screen, so a changed score or
        ' missing input shows at once.
        If (mAdo.isNullInt(Me.mData.点数データ_評価基準点数)) Then
            Me.クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(&HC0, 0, 0)
            Me.クライアントForm.lbl待機者優先順位_評価点数.Text = "-- 点"
        Else
            If (Me.mData.Is待機者優先順位_未入力あり()) Then
                Me.クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.FromArgb(&HC0, 0, 0)
            Else
                Me.クライアントForm.lbl待機者優先順位_評価点数.ForeColor = Color.Blue
            End If
            Me.クライアントForm.lbl待機者優先順位_評価点数.Text = Me.mData.点数データ_評価基準点数 & " 点"
        End If
    End Sub

    ''' <summary>
    ''' 申込み日 変更時
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
    Private Sub クライアントForm_date申込み日Click(ByVal sender As Object, ByVal e As EventArgs)
        ' dorribex_特養版の場合
        If PropIni_.Isdorribex_特養 Then
            ' Runs only in the dorribex_特養 configuration, and an empty date is ignored.
            If (mAdo.isNullDate(DirectCast(sender, MyDate)._My日付)) Then
                Return
            End If

            With Me.mData
                ' Stores the new application date and recomputes the score from it, then updates
                ' the label text. The label colour is left as it was.
                .申込み日 = DirectCast(sender, MyDate)._My日付 ' => btn更新Click にて保存

                '待機者優先順位
                '変更するたびに計算する
                .点数データ_評価基準点数 = ._p点数データ_評価基準点数

                ' 待機者優先順位 
                Me.クライアントForm.lbl待機者優先順位_評価点数.Text = .点数データ_評価基準点数 & " 点"

            End With

        End If

    End Sub

End Class
