' Screen controller for a per-user progress record list: it maps the base record-screen properties
' onto the controls of its form, loads the selected user's rows and their photo binaries, and
' copies each row between a row control and a record object in both directions. The base class
' drives the flow, calling back into the overridden Invoke methods for loading, display,
' screen-to-data and saving. データ年月検索 filters 行データリスト by the selected year-month and the three
' service-type checkboxes into 行データ検索後リスト, and that list feeds 行Data2Screen. Saving checks every
' row for a user key first, saves the rows, then writes or deletes photo binaries. After a
' successful save it clears the combo inputs and rebuilds the history item lists.
Option Strict On
Imports FCLib
Imports FCLib.mData
Imports FCLib.mCashData

Public Class cサービス計画_経過記録
	Inherits c画面_記録系クラス_基本
    ''' <summary>
    ''' Every 画面_ property reads its control from this form, so the constructor must create the form
    ''' before any of them is used; クライアントForm_Nothing drops the reference.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_経過記録

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Private myData As cデータ_サービス計画_経過記録

    Private my詳細行 As My介護支援経過_行

    Private m分類Items As List(Of cComboData)
    Private m場所Items As List(Of cComboData)

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property DB_TBL_NAME As String
        Get
            Return mAdo.TBL_KAIGOSHIENKEIKA
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル
        Get
            Return クライアントForm.My日常業務_検索パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行() As Panel
        Get
            Return クライアントForm.Panel追加行
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As Panel
        Get
            Return クライアントForm.Panel追加行ベース
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn先頭() As Button
        Get
            Return クライアントForm.btn先頭
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn前ページ表示() As Button
        Get
            Return クライアントForm.btn前10件
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn次ページ表示() As Button
        Get
            Return クライアントForm.btn次10件
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn末尾() As Button
        Get
            Return クライアントForm.btn末尾
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl現在表示件数() As Label
        Get
            Return クライアントForm.lbl現在表示件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_rb昇順() As RadioButton
        Get
            Return クライアントForm.rb昇順
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_rb降順() As RadioButton
        Get
            Return クライアントForm.rb降順
        End Get
    End Property

    ''' <summary>
    ''' Each call returns a new RadioButton that is never placed on the form, so a setting made
    ''' through this property is not kept between calls.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_rb番号順() As RadioButton
        Get
            Return New RadioButton
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl登録件数() As Label
        Get
            Return クライアントForm.lbl登録件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn行追加() As Button
        Get
            Return クライアントForm.btn行追加
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn行削除() As Button
        Get
            Return クライアントForm.btn行削除
        End Get
    End Property

    ''' <summary>
    ''' Like 画面_rb番号順, each call returns a new Button that is not on the form; the move buttons
    ''' below work the same way.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_btn上移動() As Button
        Get
            Return New Button
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn下移動() As Button
        Get
            Return New Button
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb対象年月() As ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Sub New()

        ' 表示行数 comes from the cached initial settings and has to be set before Init画面Cntrls, which
        ' writes it into the paging button captions.
        MyBase.New()
        表示行数 = mCashManager.m初期値情報.介護経過記録読込み件数

        クライアントForm = New fサービス計画_経過記録
        Init画面Cntrls()
        AddHandler_Sub()

        ' Run gets the form only after the controls are set up and the handlers are attached, and
        ' is then marked as loaded.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()

        myData = New cデータ_サービス計画_経過記録

        Dim 詳細行 As My介護支援経過_行
        ' Builds 表示行数 row controls, each initialized with its index; the Tag values mark which
        ' combo holds the category and which holds the place.
        For I As Integer = 0 To 表示行数 - 1
            詳細行 = New My介護支援経過_行
            行Init(詳細行, I)

            詳細行.cmb分類.Tag = "分類"
            詳細行.cmb場所.Tag = "場所"

        Next

        ' Without a selected user the sort order cannot be changed.
        If Selected利用者Key = "" Then
            Me.画面_rb昇順.Enabled = False
            Me.画面_rb降順.Enabled = False
            Me.画面_rb番号順.Enabled = False
        End If

    End Sub
    Public Overrides Sub Init画面Cntrls()

        Dim loginData As cデータ_ログイン

        MyBase.Init画面Cntrls()

        With クライアントForm
            .btn前10件.Text = "前の" & 表示行数 & "件"
            .btn次10件.Text = "次の" & 表示行数 & "件"

            ' The service-category group box is hidden; service filtering uses the chk入所, chk短期
            ' and chk通所 checkboxes instead.
            .gbサービス区分.Visible = False
        End With

    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' An empty or "降順" setting selects descending and "昇順" selects ascending; any other value
        ' leaves both buttons as they are. This runs before the base start so the restored order
        ' is already in place.
        If PropIni.支援経過記録_表示順 = "" Or PropIni.支援経過記録_表示順 = "降順" Then
            画面_rb降順.Checked = True
        ElseIf PropIni.支援経過記録_表示順 = "昇順" Then
            画面_rb昇順.Checked = True
        End If

        MyBase.クライアントForm_Myプログラム開始()

        クライアントForm.My日常業務_検索パネル1.cmb検索利用者Refresh()
        Debug.Print("経過記録読み込み時の行数:" & mData.詳細行リスト.Count & "件数")

    End Sub

    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return myData
        End Get
    End Property

    Private m印刷処理クラス As c印刷_サービス計画_経過記録

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class receives the row list as it is when the instance is created.
        m印刷処理クラス = New c印刷_サービス計画_経過記録(クライアントForm, Selected利用者Key, mData.詳細行リスト)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)

        画面_cmb対象年月.Enabled = isEnabled
        画面_btn行追加.Enabled = isEnabled
        画面_btn行削除.Enabled = isEnabled
        画面_btn上移動.Enabled = isEnabled
        画面_btn下移動.Enabled = isEnabled

    End Sub
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()

        Dim SQL As String = ""

        ' In debug shared-DB mode only rows whose service name is '施設' are loaded. Otherwise '提供'
        ' rows are excluded, and the explicit Is Null keeps rows with no service name, because in
        ' SQL NULL <> '提供' is not true.
        If PropIni.IsDebug_DB共有あり Then
            mData.LoadInf(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}' And [サービス名称] = '施設'", Selected利用者Key), SQL)
        Else
            mData.LoadInf(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}' And ([サービス名称] <> '提供' Or [サービス名称] Is Null)", Selected利用者Key), SQL)
        End If

        ' Rows are sorted by their own ordering, then reversed when descending is checked, so the
        ' sort order is applied once at load time.
        mData.詳細行リスト.Sort()
        If 画面_rb降順.Checked Then
            mData.詳細行リスト.Reverse()
        End If

        ' Fetches every binary whose key starts with 支援経過_写真_ plus the user key, then attaches the
        ' data of the first binary whose key equals a row's 写真バイナリキー. Rows with no match keep
        ' their data unchanged.
        Dim bList = cデータ_基本.MakeリストOf基本データ(Of cデータ_バイナリ管理)("T_バイナリ", String.Format("キー LIKE '支援経過_写真_{0}_%'", Selected利用者Key), "", "")
        Dim sCmd As cAdo = fc.AdoObj_Seq
        For Each row In mData.詳細行リスト
            For i As Integer = 0 To bList.Count - 1

                If row.写真バイナリキー = bList.Item(i).キー Then
                    row.写真バイナリデータ = bList.Item(i).データ
                    Exit For
                End If

            Next
        Next

    End Sub
    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Data2Screen(n, GyoCtl)

        Dim GyoCtlX As My介護支援経過_行 = DirectCast(GyoCtl, My介護支援経過_行)

        ' A null time is shown as the blank mask "  :  ". Invoke行Screen2Data tests for this same
        ' literal to store Nothing, so the two strings must stay identical.
        If mAdo.isNullDate(行データ検索後リスト.Item(n).時刻) Then
            GyoCtlX.時刻.Text = "  :  "
        Else
            GyoCtlX.時刻.Text = CStr(行データ検索後リスト.Item(n).時刻)
        End If

        ' Flags are stored as strings; only "1" checks the box, and any other value, empty
        ' included, unchecks it.
        If 行データ検索後リスト.Item(n).強調印字オプション = "1" Then
            GyoCtlX.強調印字オプション.Checked = True
        Else
            GyoCtlX.強調印字オプション.Checked = False
        End If

        If 行データ検索後リスト.Item(n).印刷オプション = "1" Then
            GyoCtlX.印刷オプション.Checked = True
        Else
            GyoCtlX.印刷オプション.Checked = False
        End If

        ' Category and place text are decoded for display, while Invoke行Screen2Data stores the
        ' combo text back as it is.
        GyoCtlX.cmb分類.ComboBox1.Text = fc.s文字関係.DecodeChar(行データ検索後リスト.Item(n).分類, True)

        GyoCtlX.cmb場所.ComboBox1.Text = fc.s文字関係.DecodeChar(行データ検索後リスト.Item(n).場所, True)

        Dim a() As CheckBox = {GyoCtlX.chk入所, GyoCtlX.chk短期, GyoCtlX.chk通所}
        Dim b() As String = {行データ検索後リスト.Item(n).Is入所, 行データ検索後リスト.Item(n).Is短期, 行データ検索後リスト.Item(n).Is通所}
        If 行データ検索後リスト.Item(n).Is入所 = "1" Then
            GyoCtlX.chk入所.Checked = True
        Else
            GyoCtlX.chk入所.Checked = False
        End If
        If 行データ検索後リスト.Item(n).Is短期 = "1" Then
            GyoCtlX.chk短期.Checked = True
        Else
            GyoCtlX.chk短期.Checked = False
        End If
        If 行データ検索後リスト.Item(n).Is通所 = "1" Then
            GyoCtlX.chk通所.Checked = True
        Else
            GyoCtlX.chk通所.Checked = False
        End If

        GyoCtlX.chk写真.Checked = (行データ検索後リスト.Item(n).写真あり = "1")

        GyoCtlX.chk情報公開.Checked = (行データ検索後リスト.Item(n).情報公開 = "1")

        GyoCtlX.MyImage1._Clear()
        GyoCtlX.MyImage1._Data2Screen(行データ検索後リスト.Item(n).写真バイナリデータ)

        ' The public-to-family colour is used only when the row's checkbox and the cached
        ' 利用者状況提供サービスフラグ are both on; otherwise the fixed gray 235,235,235 is restored, which also
        ' resets reused row controls.
        If GyoCtlX.chk情報公開.Checked And mCashManager.m初期値情報.利用者状況提供サービスフラグ Then
            GyoCtlX.BackColor = cBrivariaMethods.BackColor経過記録_ご家族へ公開
        Else
            GyoCtlX.BackColor = Color.FromArgb(235, 235, 235)   'バックカラーをもとに戻す
        End If

    End Sub

    Public Overrides Function ClsSaveData() As Boolean

        ' A single row with an empty user key aborts the whole save before anything is written,
        ' and the method returns False.
        For Each row As c記録系_基本 In mData.詳細行リスト
            If row.FK_利用者 = "" Then

                MsgBox("利用者のキーが取得できないので、保存できませんでした。")
                Return False
            End If
        Next

        mData.SaveInf(DB_TBL_NAME)


        ' Photo binaries are handled under the DB lock after the rows are saved. For each updated
        ' row with a photo key, empty data deletes the binary and other data saves it; rows
        ' without a key are skipped.
        Dim UsingAdoObj As cAdo = mLock.LockDB()
        For Each row In mData.詳細行リスト
            If row.IsUpdate Then
                If "" <> row.写真バイナリキー Then
                    If "" = row.写真バイナリデータ Then

                        cデータ_バイナリ管理._SharedDeleteバイナリ(UsingAdoObj, row.写真バイナリキー, False)
                    Else
                        cデータ_バイナリ管理._SharedSaveバイナリ(UsingAdoObj, row.写真バイナリキー, row.写真バイナリデータ)
                    End If
                End If

            End If
        Next
        Return True

    End Function

    Public Overrides Sub 利用者リスト更新()

        ' Refreshes the user list's record count and last-updated fields from 年月日, using the same
        ' service-name condition as the non-debug load.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "", "サービス計画書_支援経過_回数", "年月日", "サービス計画書_支援経過_最終更新日", True, "([サービス名称] <> '提供' Or [サービス名称] Is Null)", Nothing)
        MyBase.利用者リスト更新()

    End Sub

    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)
        Dim GyoData_ As c記録系_基本 = GyoData
        Dim GyoCtlX As My介護支援経過_行 = DirectCast(GyoCtl, My介護支援経過_行)
        ' The name and user key always come from the currently selected user and overwrite
        ' whatever the row held.
        GyoData_.姓名 = mCashManager.Get利用者情報(Selected利用者Key).simei

        GyoData_.FK_利用者 = Selected利用者Key

        GyoData_.年月日 = GyoCtlX.年月日._My日付

        ' The time is built from the row's date and the typed text: a row dated on some day with
        ' "09:30" typed becomes that day at 9:30. The blank mask stores Nothing.
        If GyoCtlX.時刻.TextBox1.Text = "  :  " Then
            GyoData_.時刻 = Nothing
        Else
            GyoData_.時刻 = DateJp.CDate(fc.d日付関係.西暦YMD(GyoCtlX.年月日._My日付) & " " & GyoCtlX.時刻.Text)
        End If

        If GyoCtlX.強調印字オプション.Checked Then
            GyoData_.強調印字オプション = CStr(1)
        Else
            GyoData_.強調印字オプション = CStr(0)
        End If

        If GyoCtlX.印刷オプション.Checked Then
            GyoData_.印刷オプション = CStr(1)
        Else
            GyoData_.印刷オプション = CStr(0)
        End If

        GyoData_.場所 = GyoCtlX.cmb場所.ComboBox1.Text

        GyoData_.分類 = GyoCtlX.cmb分類.ComboBox1.Text

        Dim aCheck() As Boolean = {GyoCtlX.chk入所.Checked, GyoCtlX.chk短期.Checked, GyoCtlX.chk通所.Checked}
        Dim aData() As String = {GyoData_.Is入所, GyoData_.Is短期, GyoData_.Is通所}

        ' Index 0, 1 and 2 map to 入所, 短期 and 通所 in the order of aCheck; each flag is set to "1" or
        ' "0".
        For I As Integer = 0 To 2
            If aCheck(I) Then
                Select Case I
                    Case 0
                        GyoData_.Is入所 = "1"
                    Case 1
                        GyoData_.Is短期 = "1"
                    Case 2
                        GyoData_.Is通所 = "1"
                End Select
            Else
                Select Case I
                    Case 0
                        GyoData_.Is入所 = "0"
                    Case 1
                        GyoData_.Is短期 = "0"
                    Case 2
                        GyoData_.Is通所 = "0"
                End Select
            End If
        Next

        ' The image control's data is kept on the row and written to the binary store in
        ' ClsSaveData under 写真バイナリキー.
        GyoData_.写真バイナリデータ = GyoCtlX.MyImage1._Screen2Data()

        If GyoCtlX.chk写真.Checked Then
            GyoData_.写真あり = "1"
        Else
            GyoData_.写真あり = "0"
        End If

        If GyoCtlX.chk情報公開.Checked Then
            GyoData_.情報公開 = "1"
        Else
            GyoData_.情報公開 = "0"
        End If

    End Sub

    Public Overrides Sub rb降順_Click(sender As Object, e As EventArgs)
        MyBase.rb降順_Click(sender, e)
        ' Storing the choice lets クライアントForm_Myプログラム開始 restore it on the next start; rb昇順_Click
        ' does the same for ascending.
        PropIni.支援経過記録_表示順 = "降順"
    End Sub

    Public Overrides Sub rb昇順_Click(sender As Object, e As EventArgs)
        MyBase.rb昇順_Click(sender, e)
        PropIni.支援経過記録_表示順 = "昇順"
    End Sub
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Toggling any of the three service checkboxes re-runs the search through the same
        ' handler.
        AddHandler クライアントForm.chk入所.CheckedChanged, AddressOf クライアントForm_chkサービス種類検索
        AddHandler クライアントForm.chk短期.CheckedChanged, AddressOf クライアントForm_chkサービス種類検索
        AddHandler クライアントForm.chk通所.CheckedChanged, AddressOf クライアントForm_chkサービス種類検索
    End Sub
    Public Overrides Sub データ年月検索(Optional 利用者Click時 As Boolean = False)

        Dim b年月日 As Date
        Dim b年月日2 As Date
        Dim i行 As Integer

        行データ検索後リスト.Clear()

        ' Unless the call comes from a user click, the edits on screen are copied back into the
        ' rows before the list is rebuilt, so they are not lost.
        If 利用者Click時 = False Then
            行Screen2Data()
        End If

        ' "すべて" or an empty selection keeps every row that passes the service filter, renumbering
        ' the kept rows from 1.
        If Selected年月 = "すべて" Or Selected年月 = "" Then

            i行 = 1
            For Each RxD As c記録系_基本 In 行データリスト

                If Get老健版サービス検索(RxD) Then
                    RxD.行番号 = i行
                    i行 = i行 + 1
                    行データ検索後リスト.Add(RxD)
                End If


            Next
        Else
            ' Selected年月 is read as YYYYMM: the first four characters give the year and the rest
            ' the month, so "YYYYMM" becomes "YYYY/MM/01 0:00:00". The range ends at the month end
            ' from 月末, and both ends are inclusive.
            b年月日2 = DateJp.CDate(Mid(Selected年月, 1, 4) & "/" & Mid(Selected年月, 5, 6) & "/" & "01 0:00:00")
            b年月日 = fc.d日付関係.月末(b年月日2)
            i行 = 1
            For Each RxD As c記録系_基本 In 行データリスト
                If (RxD.年月日 >= b年月日2 And RxD.年月日 <= b年月日) Then
                    If Get老健版サービス検索(RxD) Then
                        RxD.行番号 = i行
                        i行 = i行 + 1
                        行データ検索後リスト.Add(RxD)
                    End If
                End If

            Next

        End If

        ' The update state is checked before the filtered rows are drawn.
        Update状態Check()
        行Data2Screen()

    End Sub
    Private Sub クライアントForm_chkサービス種類検索(sender As Object, e As EventArgs)
        ' Selection and the paging position are reset so the new result is shown from its first
        ' row.
        My行選択解除()
        表示開始行数 = 0
        表示開始桁 = 0
        データ年月検索(False)
    End Sub
    ''' <summary>
    ''' With no box checked every row passes. Otherwise a row passes if any checked type has its
    ''' flag at 1: with only chk入所 checked, a row with Is入所 "0" and Is通所 "1" fails. Val turns empty
    ''' or non-numeric flags into 0.
    ''' </summary>
    Private Function Get老健版サービス検索(ByVal 行データ As c記録系_基本) As Boolean

        With クライアントForm
            If .chk入所.Checked = False And
                .chk短期.Checked = False And
                .chk通所.Checked = False Then
                Return True
            Else
                Return (
                ((Val(行データ.Is入所) = 1 And .chk入所.Checked) OrElse (Val(行データ.Is通所) = 1 And .chk通所.Checked)) OrElse (Val(行データ.Is短期) = 1 And .chk短期.Checked)
                )

            End If
        End With

    End Function

    Public Overrides Sub btn行削除Click(sender As Object, e As EventArgs)
        ' In the 老健版 case, once one row is queued for deletion a further delete is refused until
        ' the data has been saved.
        If fc.Is老健版 And mData.削除行リスト.Count = 1 Then
            MsgBox("2行以上を同時に削除することはできません。一旦保存してください。")
            Exit Sub
        End If
        MyBase.btn行削除Click(sender, e)

    End Sub
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        ' The combos are cleared and the item lists rebuilt only when the base save succeeds.
        Dim b As Boolean = MyBase.InvokeSaveData(isNew)
        If b Then
            For Each c As Object In 画面_Pnl追加行.Controls
                ' CType expects every control in the add-row panel to be a My介護支援経過_行; any other
                ' control raises an InvalidCastException.
                Dim c記録 As My介護支援経過_行 = CType(c, My介護支援経過_行)
                c記録.cmb分類._Myデータ保存("")
                c記録.cmb場所._Myデータ保存("")

            Next
            makeComboItems()
        End If

        Return b
    End Function

    ''' <summary>
    ''' Temporary combos load the history for "経過記録_分類" and "経過記録_場所", and their items are copied
    ''' into m分類Items and m場所Items, replacing the previous lists.
    ''' </summary>
    Private Sub makeComboItems()
        Dim cmbHistory As New MySentakuCombo
        With cmbHistory
            ._Myヒストリ項目名 = "経過記録_分類"
            ._Myデータ読込み("", True, True)
        End With
        m分類Items = New List(Of cComboData)
        For I As Integer = 0 To cmbHistory.ComboBox1.Items.Count - 1
            m分類Items.Add(CType(cmbHistory.ComboBox1.Items(I), cComboData))
        Next

        Dim cmbHistory2 As New MySentakuCombo
        With cmbHistory2
            ._Myヒストリ項目名 = "経過記録_場所"
            ._Myデータ読込み("", True, True)
        End With
        m場所Items = New List(Of cComboData)
        For I As Integer = 0 To cmbHistory2.ComboBox1.Items.Count - 1
            m場所Items.Add(CType(cmbHistory2.ComboBox1.Items(I), cComboData))
        Next


    End Sub
End Class
