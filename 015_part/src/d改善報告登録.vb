' Edits, saves, deletes and prints one improvement report, together with its list of follow-up
' comments, each of which can carry up to five images. The record, the comment list and the
' pending comment deletions live in shared fields that the constructor resets. Load fills the
' combos, copies mData onto the screen with Data2Screen, and then hooks every input to Event_値変更,
' which turns the save button on. Saving checks the required fields, copies the screen back into
' mData with Screen2Data, writes the report and its comments under a lock in updateProc, and then
' reloads the comments from the database and shows them again.
Imports FCLib
Imports log4net

Public Class d改善報告登録
    ''' <summary>
    ''' The next primary key for the report table. The save button takes it before writing, and
    ''' updateProc uses it only when inserting a report that has no 更新キー yet.
    ''' </summary>
    Dim MaxPK_Key As Integer
    ''' <summary>
    ''' The record on display. The constructor replaces it with an empty record, so to show an
    ''' existing report a caller must assign it after New and before the form loads.
    ''' </summary>
    Public Shared mData As cデータ_改善報告
    Public Shared Listコメント As New List(Of cデータ_改善報告_フォロー)
    ''' <summary>
    ''' 更新キー values of comments removed on screen. updateProc deletes the matching rows from the
    ''' follow-up table on the next save.
    ''' </summary>
    Public Shared List削除コメントキー As New List(Of String)
    ''' <summary>
    ''' Set by any edit, by a save and by a delete. It is shared, so it can be read without a form
    ''' instance.
    ''' </summary>
    Public Shared IsUpdate As Boolean
    Private cmb共同報告者1 As ComboBox
    ''' <summary>
    ''' True while Data2Screen is filling the controls. It stops the category check boxes from
    ''' rebuilding the comments halfway through the fill.
    ''' </summary>
    Private IsData2Screening As Boolean = False
    ''' <summary>
    ''' Clears the shared lists, the deletion list of 施設版.d改善報告_フォロー登録, and the record, so a new
    ''' form never inherits the previous form's comments or pending deletions.
    ''' </summary>
    Public Sub New()
        MyBase.New

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Listコメント = New List(Of cデータ_改善報告_フォロー)
        施設版.d改善報告_フォロー登録.List削除コメント = New List(Of String)
        List削除コメントキー = New List(Of String)
        mData = New cデータ_改善報告
        IsUpdate = False
    End Sub


    ''' <summary>
    ''' Returns True when the user picks Cancel, or Yes and the save's checks refuse the report, which keeps
    ''' the form open. Yes saves first and then lets it close. When saving is disabled, nothing is asked and
    ''' the function falls through to False.
    ''' </summary>
    Private Function 保存確認() As Boolean
        If btn保存.Enabled = True Then
            Select Case MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    ' Saved as the save button saves, after its checks: a report they refuse is not written, and
                    ' the form stays open (its save button stays on).
                    btn保存_Click(Nothing, Nothing)
                    Return btn保存.Enabled
                Case MsgBoxResult.No
                    Return False
                Case MsgBoxResult.Cancel
                    Return True
            End Select
        End If
    End Function

    Private Sub d改善報告登録_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If the user picks Cancel, or picks Yes and the save's checks refuse the report, the
        ' close is cancelled and the form stays open.
        e.Cancel = 保存確認()
    End Sub
    ''' <summary>
    ''' Fills the combos and shows the record. Only after that are the change handlers attached, so
    ''' the fill itself does not count as an edit. The save button ends disabled, and closing the
    ''' form asks nothing until the user changes something.
    ''' </summary>
    Private Sub dヒヤリハット登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btn保存.Enabled = True
        btn削除.Visible = True
        Dim Ctrl() As MyCombo職員情報 = {MyCombo発見報告者, MyCombo共同報告者1, MyCombo共同報告者2, MyCombo共同報告者3, MyCombo行政報告者}
        For Each Combo As MyCombo職員情報 In Ctrl
            Combo._InitCombo(Nothing)
        Next
        Dim ctlsChk() As MyToolTipComboBox = {cmb統計1, cmb統計2, cmb統計3, cmb統計4, cmb統計5, cmb統計6}
        For Each ctl As MyToolTipComboBox In ctlsChk
            With ctl
                ' The blank first entry gives 統計Key 0 on save, because Val("") is 0. It lets the
                ' user leave a statistics slot empty.
                .Items.Add(New cToolTipComboData("", "", ""))
                For Each 統計 As cデータ_改善報告_統計 In m改善報告.m改善報告_統計
                    .Items.Add(New cToolTipComboData(統計.項目名, 統計.PK_統計Key, 統計.項目説明))
                Next
            End With
        Next

        With cmb処理状態
            .Items.Add(New cToolTipComboData("", "", ""))
            For Each 処理状態 As cデータ_改善報告_処理状態 In m改善報告.m改善報告_処理状態
                .Items.Add(New cToolTipComboData(処理状態.状態名称, 処理状態.PK_処理状態Key, 処理状態.状態説明))
            Next
        End With
        m改善報告.MakeCombo利用者(cmb事故者被害者名)

        With cmb発生場所
            .Items.Add(New cToolTipComboData("", "", ""))
            For Each 発生場所 As cデータ_改善報告_発生場所 In m改善報告.m改善報告_発生場所
                .Items.Add(New cToolTipComboData(発生場所.発生場所名, 発生場所.PK_発生場所Key, 発生場所.発生場所説明))
            Next
        End With
        Dim sdata As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb報告グループ, sdata, "", True)
        ' Runs before the AddHandler calls below, so the values it sets do not reach Event_値変更.
        Data2Screen()

        AddHandler txt件名.TextChanged, AddressOf Event_値変更
        AddHandler txt治療の概要.TextChanged, AddressOf Event_値変更
        AddHandler txt損害賠償.TextChanged, AddressOf Event_値変更
        AddHandler txt病院_科_医師名.TextChanged, AddressOf Event_値変更
        AddHandler txt病院連絡先.TextChanged, AddressOf Event_値変更

        AddHandler chkヒヤリハット.CheckedChanged, AddressOf Event_値変更
        AddHandler chk苦情.CheckedChanged, AddressOf Event_値変更
        AddHandler chk行政報告.CheckedChanged, AddressOf Event_値変更
        AddHandler chk事故.CheckedChanged, AddressOf Event_値変更
        AddHandler chk通院.CheckedChanged, AddressOf Event_値変更
        AddHandler chk提案.CheckedChanged, AddressOf Event_値変更
        AddHandler chk入院.CheckedChanged, AddressOf Event_値変更
        AddHandler chk予防.CheckedChanged, AddressOf Event_値変更

        AddHandler date死亡年月日._MyTextChanged, AddressOf Event_値変更
        AddHandler date発見日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler date報告年月日._MyTextChanged, AddressOf Event_値変更

        AddHandler MyCombo発見報告者.SelectedValueChanged, AddressOf Event_値変更
        AddHandler MyCombo共同報告者1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler MyCombo共同報告者2.SelectedValueChanged, AddressOf Event_値変更
        AddHandler MyCombo共同報告者3.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb事故者被害者名.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb処理状態.SelectedValueChanged, AddressOf Event_値変更

        AddHandler cmb統計1.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb統計2.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb統計3.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb統計4.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb統計5.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb統計6.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb発生場所.SelectedValueChanged, AddressOf Event_値変更
        AddHandler cmb報告グループ.SelectedValueChanged, AddressOf Event_値変更
        AddHandler MyCombo行政報告者.SelectedValueChanged, AddressOf Event_値変更

        AddHandler cmb統計_その他._MyTextChanged, AddressOf Event_値変更
        AddHandler cmb発生場所_詳細._MyTextChanged, AddressOf Event_値変更
        AddHandler cmb病院名.TextChanged, AddressOf Event_値変更

        AddHandler cmb被害者との関係._MyTextChanged, AddressOf Event_値変更
        AddHandler rb入院_無.CheckedChanged, AddressOf Event_値変更
        AddHandler rb入院_有.CheckedChanged, AddressOf Event_値変更

        ' A report that already has a reporter can be edited only by that reporter. The stored
        ' value is compared with PropRes.LoginUserId, and for anyone else every input and the
        ' delete button are disabled. A new report, whose reporter is empty, keeps every control
        ' enabled.
        If Not mData.発見者報告者名 = "" Then
            txt件名.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            txt治療の概要.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            txt損害賠償.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            txt病院_科_医師名.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            txt病院連絡先.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            chkヒヤリハット.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk苦情.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk行政報告.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk事故.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk通院.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk提案.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk入院.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            chk予防.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            date死亡年月日.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            date発見日時.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            time記録日時.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            date報告年月日.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            MyCombo共同報告者1.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            MyCombo共同報告者2.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            MyCombo共同報告者3.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            cmb事故者被害者名.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb処理状態.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計1.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計2.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計3.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計4.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計5.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計6.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb発生場所.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb報告グループ.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            MyCombo行政報告者.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb統計_その他.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb発生場所_詳細.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb病院名.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            cmb被害者との関係.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            rb入院_無.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
            rb入院_有.Enabled = mData.発見者報告者名 = PropRes.LoginUserId

            btn削除.Enabled = mData.発見者報告者名 = PropRes.LoginUserId
        End If
        ' Turned off last, so that the save button only comes on after an actual user change.
        btn保存.Enabled = False
    End Sub
    ''' <summary>
    ''' Shared handler for all the inputs wired in Load. Any change enables saving and marks the
    ''' data as updated.
    ''' </summary>
    Private Sub Event_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        btn保存.Enabled = True
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' 画面に現在のデータを表示する
    ''' </summary>
    Private Sub Data2Screen()
        ' Raised here and lowered only after Loadコメント at the end has finished, so the check-box
        ' handler rebuilds nothing in between.
        IsData2Screening = True
        cmb統計_その他._Myデータ読込み("改善報告_統計その他")
        cmb発生場所_詳細._Myデータ読込み("改善報告_発生場所_詳細")
        cmb被害者との関係._Myデータ読込み("改善報告_被害者との関係")
        With mData
            txt件名.Text = ""
            txt件名.Text = .件名

            date発見日時.TextBox1.Text = ""
            date発見日時._My日付 = .発見日
            time記録日時.Text = ""
            time記録日時.Text = fc.d日付関係.時間HM(.発見時間, False)
            m改善報告.cmbData2Screen(cmb発生場所, .発生場所Key)
            cmb発生場所_詳細._Myデータ取得または設定 = .発生場所_詳細
            m改善報告.cmbData2Screen(cmb事故者被害者名, .事故者被害者名)
            ' An empty reporter means a new report. The login user is filled in as reporter and
            ' the combo is locked, which also leaves every control editable in Load.
            If .発見者報告者名 = "" Then
                MyCombo発見報告者._Selected職員Key = PropRes.LoginUserId
                MyCombo発見報告者.Enabled = False
            Else
                m改善報告.cmbData2Screen(MyCombo発見報告者, .発見者報告者名)
            End If

            m改善報告.cmbData2Screen(MyCombo共同報告者1, .共同報告者_職員Key1)
            m改善報告.cmbData2Screen(MyCombo共同報告者2, .共同報告者_職員Key2)
            m改善報告.cmbData2Screen(MyCombo共同報告者3, .共同報告者_職員Key3)
            m改善報告.cmbData2Screen(cmb報告グループ, .共同報告者_グループKey)

            m改善報告.chkData2Screen(chk事故, .区分1_事故)
            m改善報告.chkData2Screen(chkヒヤリハット, .区分2_ヒヤリハット)
            m改善報告.chkData2Screen(chk予防, .区分4_予防)
            m改善報告.chkData2Screen(chk苦情, .区分3_苦情)
            m改善報告.chkData2Screen(chk提案, .区分5_提案)

            m改善報告.cmbData2Screen(cmb統計1, .統計Key1)
            m改善報告.cmbData2Screen(cmb統計2, .統計Key2)
            m改善報告.cmbData2Screen(cmb統計3, .統計Key3)
            m改善報告.cmbData2Screen(cmb統計4, .統計Key4)
            m改善報告.cmbData2Screen(cmb統計5, .統計Key5)
            m改善報告.cmbData2Screen(cmb統計6, .統計Key6)
            cmb統計_その他._Myデータ取得または設定 = .統計_その他

            ' Both radio buttons are cleared first, so a value other than "有" or "無" shows neither
            ' as chosen.
            rb入院_有.Checked = False
            rb入院_無.Checked = False
            If .病院入院_有無 = "有" Then
                rb入院_有.Checked = True
            ElseIf .病院入院_有無 = "無" Then
                rb入院_無.Checked = True
            End If
            m改善報告.chkData2Screen(chk入院, .Is入院)
            m改善報告.chkData2Screen(chk通院, .Is通院)

            cmb病院名.Text = .病院
            txt病院連絡先.Text = .病院連絡先
            txt病院_科_医師名.Text = .病院名_科_医師名
            txt治療の概要.Text = .治療の概要
            date死亡年月日._My日付 = .死亡年月日

            txt損害賠償.Text = .損害賠償等の状況

            m改善報告.chkData2Screen(chk行政報告, .Is行政報告)
            date報告年月日._My日付 = .行政報告年月日
            m改善報告.cmbData2Screen(MyCombo行政報告者, .行政報告者)
            cmb被害者との関係._Myデータ取得または設定 = .行政報告者との関係

            m改善報告.cmbData2Screen(cmb処理状態, .処理状態Key)
        End With
        ' Builds the comment panel last, after the category check boxes hold their values, because
        ' those boxes decide which follow-up comments are visible.
        Loadコメント()
        IsData2Screening = False
    End Sub

    ''' <summary>
    ''' Subject, discovery date and reporter are required. Any one of them missing shows message
    ''' 6201 with the field name and stops the save before anything is written.
    ''' </summary>
    Private Sub btn保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn保存.Click
        If txt件名.Text = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "件名")
            txt件名.Focus()
            Exit Sub
        End If
        If mAdo.isNullDate(date発見日時._My日付) Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "発見日")
            date発見日時.Focus()
            Exit Sub
        End If
        If MyCombo発見報告者._Selected職員Key = "" Then
            PropMsg.Show("6201", MsgBoxStyle.OkOnly, "発見者・報告者")
            txt件名.Focus()
            Exit Sub
        End If
        Dim AdoObjSeq As cAdo = fc.AdoObj_Seq
        ' Taken before the locked update. updateProc uses it only if this is a new report.
        MaxPK_Key = Get最大_計画基準番号_改(AdoObjSeq, "T_日常業務_改善報告", "PK_改善報告Key", True, "")

        ' Copies the screen, including the edits made inside the comment controls, into mData and
        ' Listコメント. Only then is updateProc run through LockありのDB更新.
        Screen2Data()
        fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc)

        AdoObjSeq = fc.AdoObj_Seq
        ' Replaces the in-memory comments with the rows stored under this report's key, and loads
        ' each one's images, so the screen shows what was written.
        Listコメント = New List(Of cデータ_改善報告_フォロー)
        For Each adoObj As cAdo In New SelectAll("T_日常業務_改善報告_フォロー", String.Format("[FK_改善報告Key] ='{0}'", mData.PK_改善報告Key), "", AdoObjSeq)
            Dim data As New cデータ_改善報告_フォロー
            data.LoadData(adoObj)
            Listコメント.Add(data)
        Next

        For Each data As cデータ_改善報告_フォロー In Listコメント
            Dim s As New cデータ_バイナリ管理
            data.画像情報1 = s.Loadバイナリ(data.画像キー1)
            data.画像情報2 = s.Loadバイナリ(data.画像キー2)
            data.画像情報3 = s.Loadバイナリ(data.画像キー3)
            data.画像情報4 = s.Loadバイナリ(data.画像キー4)
            data.画像情報5 = s.Loadバイナリ(data.画像キー5)
        Next
        ' Shows the saved state again, including the primary key and 更新キー that updateProc may have
        ' just assigned. Save is then turned off until the next edit.
        Data2Screen()
        btn保存.Enabled = False
        IsUpdate = True
    End Sub
    ''' <summary>
    ''' Copies every input into mData and then pushes the comment controls' edits into Listコメント.
    ''' Combo keys are read through Val and CInt, so a blank or non-numeric entry becomes 0.
    ''' </summary>
    Private Sub Screen2Data()
        With mData
            .件名 = txt件名.Text

            .発見日 = date発見日時._My日付
            ' Joins the discovery date, written as a Gregorian year-month-day, with the time text
            ' into one string, then parses it. For example, a date of 2020-04-01 and a time of
            ' 9:30 become "<date> 9:30".
            .発見時間 = DateJp.CDate((fc.d日付関係.西暦YMD(date発見日時._My日付) & " " & time記録日時.Text))
            ' For example, a key text of "12" gives 12, while the blank first item gives Val("") =
            ' 0.
            .発生場所Key = CInt(Val(m改善報告.cmbScreen2Data(cmb発生場所)))
            .発生場所_詳細 = cmb発生場所_詳細._Myデータ取得または設定
            cmb発生場所_詳細._Myデータ保存(.発生場所_詳細)
            .事故者被害者名 = m改善報告.cmbScreen2Data(cmb事故者被害者名)
            .発見者報告者名 = m改善報告.cmbScreen2Data(MyCombo発見報告者)
            .共同報告者_職員Key1 = m改善報告.cmbScreen2Data(MyCombo共同報告者1)
            .共同報告者_職員Key2 = m改善報告.cmbScreen2Data(MyCombo共同報告者2)
            .共同報告者_職員Key3 = m改善報告.cmbScreen2Data(MyCombo共同報告者3)
            .共同報告者_グループKey = m改善報告.cmbScreen2Data(cmb報告グループ)

            .区分1_事故 = m改善報告.chkScreen2Data(chk事故)
            .区分2_ヒヤリハット = m改善報告.chkScreen2Data(chkヒヤリハット)
            .区分4_予防 = m改善報告.chkScreen2Data(chk予防)
            .区分3_苦情 = m改善報告.chkScreen2Data(chk苦情)
            .区分5_提案 = m改善報告.chkScreen2Data(chk提案)

            .統計Key1 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計1)))
            .統計Key2 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計2)))
            .統計Key3 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計3)))
            .統計Key4 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計4)))
            .統計Key5 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計5)))
            .統計Key6 = CInt(Val(m改善報告.cmbScreen2Data(cmb統計6)))
            .統計_その他 = cmb統計_その他._Myデータ取得または設定
            cmb統計_その他._Myデータ保存(.統計_その他)
            ' If neither radio button is on, 病院入院_有無 keeps its earlier value.
            If rb入院_有.Checked = True Then
                .病院入院_有無 = "有"
            ElseIf rb入院_無.Checked = True Then
                .病院入院_有無 = "無"
            End If
            .Is入院 = m改善報告.chkScreen2Data(chk入院)
            .Is通院 = m改善報告.chkScreen2Data(chk通院)
            .病院 = cmb病院名.Text
            .病院連絡先 = txt病院連絡先.Text
            .病院名_科_医師名 = txt病院_科_医師名.Text
            .治療の概要 = txt治療の概要.Text
            .死亡年月日 = date死亡年月日._My日付
            .損害賠償等の状況 = txt損害賠償.Text
            .Is行政報告 = m改善報告.chkScreen2Data(chk行政報告)
            .行政報告年月日 = date報告年月日._My日付
            .行政報告者 = m改善報告.cmbScreen2Data(MyCombo行政報告者)
            .行政報告者との関係 = cmb被害者との関係._Myデータ取得または設定
            cmb被害者との関係._Myデータ保存(.行政報告者との関係)
            .処理状態Key = CInt(Val(m改善報告.cmbScreen2Data(cmb処理状態)))
            ' Called last, so Listコメント carries the text in the comment controls before updateProc
            ' writes it.
            Saveコメント()
        End With
    End Sub

    ''' <summary>
    ''' Matches each comment control to its list entry by 更新キー and copies the control's contents
    ''' into that entry. Controls with no matching entry are skipped.
    ''' </summary>
    Private Sub Saveコメント()
        For Each obj As Object In pnlコメント.Controls
            If TypeOf (obj) Is My改善報告_コメント Then
                Dim コメント As My改善報告_コメント = DirectCast(obj, My改善報告_コメント)
                For Each データ_コメント As cデータ_改善報告_フォロー In Listコメント
                    If データ_コメント.更新キー = コメント.データ_コメント.更新キー Then
                        コメント.Screen2Data(データ_コメント)
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Runs inside the lock taken by LockありのDB更新. It returns True after writing the report, then
    ''' each comment, then the pending comment deletions, in that order.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        Dim 最大ID As Integer
        ' A non-empty 更新キー means the row already exists. It is found by that key and rewritten
        ' with its current primary key.
        If Not mData.更新キー = "" Then
            最大ID = mData.PK_改善報告Key
            For Each adoObjUpd As cAdo In New SelectUpdate("T_日常業務_改善報告", String.Format("[更新キー] = '{0}'", mData.更新キー), Nothing)
                mData.PK_改善報告Key = 最大ID
                mData.SaveData(adoObj)
                adoObj.Update()
            Next
        Else
            最大ID = MaxPK_Key
            ' New report: a GUID becomes its 更新キー, and the row is appended with the primary key
            ' reserved by the save button.
            adoObj.GetRs_Update("T_日常業務_改善報告", mV4_Ado.SQL_検索_更新キー("", False))
            mData.更新キー = System.Guid.NewGuid.ToString
            adoObj.Append()
            mData.PK_改善報告Key = 最大ID
            mData.SaveData(adoObj)
            adoObj.Update()
        End If

        ' A comment whose 更新キー matches a row is rewritten there. Any other comment is appended as
        ' a new row. Either way its foreign key is set to this report's key.
        For Each dataコメント As cデータ_改善報告_フォロー In Listコメント
            Dim IsNewCreate As Boolean = True
            For Each adoObjUpd2 As cAdo In New SelectUpdate("T_日常業務_改善報告_フォロー", String.Format("[更新キー] = '{0}'", dataコメント.更新キー), Nothing)
                dataコメント.FK_改善報告Key = 最大ID
                dataコメント.SaveData(adoObjUpd2)
                IsNewCreate = False
            Next
            Dim 最大ID2 As Integer = Get最大_計画基準番号_改(adoObj, "T_日常業務_改善報告_フォロー", "ID", True, "")
            If IsNewCreate Then
                adoObj.GetRs_Update("T_日常業務_改善報告_フォロー", mV4_Ado.SQL_検索_更新キー("", False))
                adoObj.Append()
                dataコメント.FK_改善報告Key = 最大ID
                dataコメント.SaveData(adoObj)
            End If
        Next

        ' Deletes the rows of comments removed on screen, found by their 更新キー.
        For Each 更新キー As String In List削除コメントキー
            For Each adoObjUpd2 As cAdo In New SelectUpdate("T_日常業務_改善報告_フォロー", String.Format("[更新キー] = '{0}'", 更新キー), adoObj)
                adoObjUpd2.Delete()
                adoObjUpd2.Update()
            Next
        Next

        Return True
    End Function
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' After Yes, deletes the report row by primary key. For each comment in Listコメント it then
    ''' deletes every follow-up row carrying that comment's foreign key. The form then closes with
    ''' OK.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        For Each adoObj As cAdo In New SelectUpdate("T_日常業務_改善報告", String.Format("[PK_改善報告Key] = '{0}'", mData.PK_改善報告Key), Nothing)
            adoObj.Delete()
            adoObj.Update()
        Next

        For Each data次回順範囲 As cデータ_改善報告_フォロー In Listコメント
            For Each adoObjUpd2 As cAdo In New SelectUpdate("T_日常業務_改善報告_フォロー", String.Format("[FK_改善報告Key] = '{0}'", data次回順範囲.FK_改善報告Key), Nothing)
                adoObjUpd2.Delete()
                adoObjUpd2.Update()
            Next
        Next
        IsUpdate = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a blank comment with a new GUID as its 更新キー and the login user as writer, then rebuilds
    ''' the panel and scrolls to the last control.
    ''' </summary>
    Private Sub btnコメント_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnコメント.Click
        Dim data As New cデータ_改善報告_フォロー
        data.更新キー = System.Guid.NewGuid.ToString
        data.記入者 = PropRes.LoginUserId
        data.内容 = ""
        Listコメント.Add(data)
        ' Copies the existing controls' edits into the list first, because Loadコメント clears the
        ' panel and rebuilds it from the list.
        Saveコメント()
        Loadコメント()
        ' The last control added is the last free comment. Free comments are laid out after the
        ' follow-up ones, so the new comment appears at the end.
        Panel1.ScrollControlIntoView(pnlコメント.Controls(pnlコメント.Controls.Count - 1))
        btn保存.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by the five category boxes. The set of visible follow-up comments depends on which
    ''' categories are checked, so the panel is rebuilt on each change except while Data2Screen is
    ''' filling the form.
    ''' </summary>
    Private Sub chk事故_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk事故.CheckedChanged, chkヒヤリハット.CheckedChanged, chk苦情.CheckedChanged, chk予防.CheckedChanged, chk提案.CheckedChanged
        If Not IsData2Screening Then Loadコメント()
    End Sub
    ''' <summary>
    ''' Rebuilds the panel from Listコメント. It sorts the list, loads every comment's images, places
    ''' the visible comments linked to a follow-up setting, then places the free comments. Only the
    ''' free comments placed are counted for the label.
    ''' </summary>
    Private Sub Loadコメント()
        pnlコメント.Controls.Clear()

        ' Uses the ordering defined by the comment type itself, so placement follows that order
        ' within each group.
        Listコメント.Sort()

        Dim 開始高 As Integer = 5
        Dim cnt As Integer = 0

        For Each fコメント As cデータ_改善報告_フォロー In Listコメント
            Dim s As New cデータ_バイナリ管理
            fコメント.画像情報1 = s.Loadバイナリ(fコメント.画像キー1)
            fコメント.画像情報2 = s.Loadバイナリ(fコメント.画像キー2)
            fコメント.画像情報3 = s.Loadバイナリ(fコメント.画像キー3)
            fコメント.画像情報4 = s.Loadバイナリ(fコメント.画像キー4)
            fコメント.画像情報5 = s.Loadバイナリ(fコメント.画像キー5)
        Next

        ' Two passes put comments with a non-zero FK_フォロー設定Key above free ones (key 0), whatever
        ' their order in the sorted list.
        For Each fコメント As cデータ_改善報告_フォロー In Listコメント
            If fコメント.FK_フォロー設定Key <> 0 Then
                If コメントData2Screen(fコメント, 開始高) Then
                End If
            End If
        Next
        For Each fコメント As cデータ_改善報告_フォロー In Listコメント
            If fコメント.FK_フォロー設定Key = 0 Then
                If コメントData2Screen(fコメント, 開始高) Then
                    cnt += 1
                End If

            End If
        Next
        ' The count covers only free comments that were shown, not follow-up ones.
        lbl件数.Text = cnt & " 件"
    End Sub
    ''' <summary>
    ''' Places one comment control at height t and moves t past it, but only when Isフォロー表示_条件一致 says
    ''' the comment is visible. It returns True if a control was added.
    ''' </summary>
    Private Function コメントData2Screen(ByVal d As cデータ_改善報告_フォロー, ByRef t As Integer) As Boolean
        If Isフォロー表示_条件一致(d) Then
            Dim ctl As New My改善報告_コメント
            ctl.データ_コメント = d
            ctl.Data2Screen()
            AddHandler ctl.SizeChanged, AddressOf My改善報告_コメント_SizeChanged
            AddHandler ctl.TextChanged, AddressOf My改善報告_コメント_TextChanged
            AddHandler ctl._MyClick_削除ボタン, AddressOf My改善報告_削除ボタンClick
            ctl.Top = t
            pnlコメント.Controls.Add(ctl)
            ' For example, t = 5 and a control 100 high give a next t of 110 and a panel height of
            ' 115.
            t = ctl.Top + ctl.Height + 5
            pnlコメント.Height = t + 5
            Dim IsCanUpdate As Boolean

            ' A free comment is editable only by its writer. A follow-up comment is editable by
            ' the report's reporter, or by anyone while the report has no reporter yet.
            If ctl.データ_コメント.FK_フォロー設定Key = 0 Then
                IsCanUpdate = ctl.データ_コメント.記入者 = PropRes.LoginUserId
            Else
                If Not mData.発見者報告者名 = "" Then
                    IsCanUpdate = mData.発見者報告者名 = PropRes.LoginUserId
                Else
                    IsCanUpdate = True
                End If
            End If
            ctl.txt内容.Enabled = IsCanUpdate
            ctl.MyCombo記入者.Enabled = False
            ctl.btn削除.Enabled = IsCanUpdate
            ' Read-only comments also lose the image context menus and drag-and-drop, so their
            ' images cannot be changed either.
            If Not IsCanUpdate Then
                ctl.MyImage表示.ContextMenuStrip = Nothing
                ctl.MyImage1.ContextMenuStrip = Nothing
                ctl.MyImage2.ContextMenuStrip = Nothing
                ctl.MyImage3.ContextMenuStrip = Nothing
                ctl.MyImage4.ContextMenuStrip = Nothing
                ctl.MyImage5.ContextMenuStrip = Nothing
            End If
            ctl.MyImage表示.AllowDrop = IsCanUpdate
            ctl.MyImage1.AllowDrop = IsCanUpdate
            ctl.MyImage2.AllowDrop = IsCanUpdate
            ctl.MyImage3.AllowDrop = IsCanUpdate
            ctl.MyImage4.AllowDrop = IsCanUpdate
            ctl.MyImage5.AllowDrop = IsCanUpdate
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Looks up the comment's follow-up setting. With no setting the comment is shown. A setting
    ''' marked Is初期値 is always shown. Otherwise the comment is shown when at least one checked
    ''' category has a non-empty flag in the setting. For example, with only 事故 checked and an empty
    ''' Is事故, it is hidden.
    ''' </summary>
    Public Function Isフォロー表示_条件一致(ByVal d As cデータ_改善報告_フォロー) As Boolean
        Dim 設定 As New cデータ_改善報告_フォロー設定
        設定 = m改善報告.Get改善報告_フォロー設定(d.FK_フォロー設定Key)
        Dim a As Boolean = False
        If Not 設定 Is Nothing Then
            If Not 設定.Is初期値 = "" Then Return True
            If chk事故.Checked And Not 設定.Is事故 = "" Then a = True
            If chkヒヤリハット.Checked And Not 設定.Isヒヤリハット = "" Then a = True
            If chk苦情.Checked And Not 設定.Is苦情 = "" Then a = True
            If chk予防.Checked And Not 設定.Is予防 = "" Then a = True
            If chk提案.Checked And Not 設定.Is提案 = "" Then a = True
        Else
            a = True
            ''設定空
        End If
        Return a
    End Function

    ''' <summary>
    ''' Resets the panel colour, then colours the combo with the colour of the status whose key, as
    ''' text, equals the selected item's 内部キー. With no selection, only the panel colour is reset.
    ''' </summary>
    Private Sub cmb処理状態_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb処理状態.SelectedIndexChanged
        pnl処理状態.BackColor = Me.BackColor
        If Not cmb処理状態.SelectedItem Is Nothing Then
            For Each m As cデータ_改善報告_処理状態 In m改善報告.m改善報告_処理状態
                If CStr(m.PK_処理状態Key) = CType(cmb処理状態.SelectedItem, cComboData).内部キー Then
                    cmb処理状態.BackColor = m._色情報Col
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Any comment that changes size restacks every comment from the top, with a 5-pixel gap, and
    ''' grows the panel to fit.
    ''' </summary>
    Private Sub My改善報告_コメント_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Y As Integer = 0
        For Each obj As Object In pnlコメント.Controls
            If TypeOf (obj) Is My改善報告_コメント Then
                Dim コメント As My改善報告_コメント = DirectCast(obj, My改善報告_コメント)
                コメント.Top = Y
                Y = コメント.Top + コメント.Height + 5
                pnlコメント.Height = Y + 5
            End If
        Next
    End Sub

    Private Sub My改善報告_コメント_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        btn保存.Enabled = True
    End Sub

    ''' <summary>
    ''' Queues the comment's 更新キー for deletion on the next save, removes the comment from Listコメント
    ''' and disposes of its control. The remaining controls are then restacked and the free comments
    ''' recounted. The index search expects the key to be in the list.
    ''' </summary>
    Private Sub My改善報告_削除ボタンClick(ByRef ctl As My改善報告_コメント)
        List削除コメントキー.Add(ctl.データ_コメント.更新キー)
        Dim inx As Integer = 0
        For Each data As cデータ_改善報告_フォロー In Listコメント
            If data.更新キー = ctl.データ_コメント.更新キー Then
                Exit For
            End If
            inx += 1
        Next
        ' If the key were absent, inx would end equal to the list's count.
        Listコメント.RemoveAt(inx)
        ctl.Dispose()
        Dim cnt As Integer = 0
        Dim Y As Integer = 0
        ' Disposing of the control has removed it from the panel, so this loop sees only the
        ' comments that remain.
        For Each ctl2 As Object In pnlコメント.Controls
            ctl = ctl2
            If ctl IsNot Nothing Then
                With ctl
                    .Top = Y
                    Y = .Top + .Height + 5
                    pnlコメント.Height = Y + 5
                    If .データ_コメント.FK_フォロー設定Key = 0 Then
                        cnt += 1
                    End If

                End With
            End If
        Next
        lbl件数.Text = cnt & " 件"
    End Sub

    ''' <summary>
    ''' Calls Change写真表示(False) on every comment whose setting uses the multiple-photo setting, then
    ''' restacks all comments, since their heights may have changed.
    ''' </summary>
    Private Sub btn全て表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn全て表示.Click
        Dim Y As Integer = 0
        For Each obj As Object In pnlコメント.Controls
            If TypeOf (obj) Is My改善報告_コメント Then
                Dim コメント As My改善報告_コメント = DirectCast(obj, My改善報告_コメント)
                Dim 設定 As cデータ_改善報告_フォロー設定 = m改善報告.Get改善報告_フォロー設定(コメント.データ_コメント.FK_フォロー設定Key)
                If Not 設定 Is Nothing Then
                    If 設定.写真設定 = m改善報告.m改善報告_写真設定_複数 Then
                        コメント.Change写真表示(False)
                    End If
                End If
                コメント.Top = Y
                Y = コメント.Top + コメント.Height + 5
                pnlコメント.Height = Y + 5
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints from mData, so edits not yet copied by Screen2Data do not appear.
    ''' </summary>
    Private Sub btn印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn印刷.Click
        mData.Print改善報告()
    End Sub
End Class
