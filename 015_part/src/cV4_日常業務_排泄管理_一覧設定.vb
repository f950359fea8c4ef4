' Runs the excretion-record list screen. It loads records for the target date and the four days
' before it from T_日常業務_排泄記録 into the in-memory list 排泄集計_リスト. From that list it builds a per-user
' view, a list of the target day's records and a warning list. Double-clicks open the d排泄_利用者
' dialog to add, change or delete records, but each change is only flagged in memory (IsAdd,
' IsUpdate, IsDelete, or a place in 排泄削除_リスト). InvokeSaveData and updateProc later write those
' flagged changes under a DB lock. Changing the date reloads everything from the DB, while
' changing a filter only rebuilds the views from what is already loaded.
Imports System.Windows.Forms
Imports FCLib

Public Class cV4_日常業務_排泄管理_一覧設定
    Inherits c一覧表示_基本クラス
    ''' <summary>
    ''' Form created in the constructor; every handler below reads its controls, so nothing may run
    ''' after クライアントForm_Nothing clears it, apart from the Nothing check in クライアントForm_最小化.
    ''' </summary>
    Private WithEvents クライアントForm As fV4_日常生活_排泄管理_一覧設定
    Private mYomi As Integer = 1
    Private mViewList() As cデータ_日常業務_報告と連絡
    ''' <summary>
    ''' True only while the constructor runs, so クライアントForm_対象日Change ignores the date that
    ''' InitContorols assigns.
    ''' </summary>
    Private mIs初期化中 As Boolean
    ''' <summary>
    ''' Set to True only around the reset to today in is対象年月日チェック.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    Private mData As cデータ_排泄管理
    Private mIconData() As cデータ_記録設定_排泄アイコン

    ''' <summary>
    ''' Schedule entries of all users for the target date, refreshed at program start and on each
    ''' accepted date change; Is条件_一致 searches it on 施設系.
    ''' </summary>
    Private mスケジュールList As New List(Of cデータ_利用者_スケジュール情報.cスケジュール情報)
    Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' Last accepted target date; a date change is compared with it and put back to it when the
    ''' change is cancelled.
    ''' </summary>
    Private mOld_Date As Date
    Private mOldTime As New DateTime
    Private mOldTime_Data As New DateTime

    ''' <summary>
    ''' Records of the displayed users whose 記録日時 falls on the target date; the source of
    ''' MyGradSelectList1.
    ''' </summary>
    Private m検索後_排泄集計_リスト As List(Of c排泄_Data)
    Private mスケジュール情報 As cデータ_利用者_スケジュール情報

    ''' <summary>
    ''' Warnings collected from every displayed user on each reload; the source of 警告List.
    ''' </summary>
    Private List排泄警告データ As List(Of c排泄警告Class)

    ''' <summary>
    ''' One entry per user that passes Is条件_一致; rebuilt on each reload and handed to the view as
    ''' Items.
    ''' </summary>
    Private wRiyosyaList As New List(Of Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ)
    ''' <summary>
    ''' Every loaded or newly entered record. The insert loops in DoubleClick keep it ordered by
    ''' 記録日時, and its IsAdd and IsUpdate flags mark rows still to be written.
    ''' </summary>
    Private 排泄集計_リスト As New List(Of c排泄_Data)
    ''' <summary>
    ''' Records removed in the dialog that already have a 更新キー; updateProc deletes them from the
    ''' table and then empties this list.
    ''' </summary>
    Private 排泄削除_リスト As New List(Of c排泄_Data)
    ''' <summary>
    ''' Quoted, comma-separated 更新キー values of edited records, filled by InvokeSaveData and read by
    ''' updateProc, so updateProc needs InvokeSaveData to have run first.
    ''' </summary>
    Private mUpdSql As cSqlString
#Region "抽象メソッド"
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return New My一覧SelectList()
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数 As Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property
#End Region
#Region "メニュー移動の都度呼ばれる関数"
    ''' <summary>
    ''' Runs on each menu move. It sets control visibility, rebuilds the user data list and reloads
    ''' the target date's schedules, then reloads records, which redraws every list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Dim ary() As Control = {.btn新規, .btn印刷, .btn削除, .CheckBox1, .CheckBox2, .CheckBox3}
            ' Only 施設系 without 生活介護版 passes Nothing; every other case passes the array of the new,
            ' print and delete buttons and the three checkboxes.
            If fc.Is施設系 Then
                If fc.Is生活介護版 Then
                    初期処理前_コントロール全表示(ary)
                Else
                    初期処理前_コントロール全表示(Nothing)
                End If
            Else
                初期処理前_コントロール全表示(ary)
            End If

            ' Fills the user data list that Reload画面上のリスト walks through Me.一覧データリスト.
            Make初期データリスト(mCashManager.mRiyosya)

            .Timer1.Interval = 1000
            .Timer1.Enabled = True

            ' The schedule object spans the fixed range given here; the next line takes from it
            ' the room and overnight-stay entries of all users for the target date.
            mスケジュール情報 = New cデータ_利用者_スケジュール情報(DateJp.CDate("平成21年4月1日"), DateJp.CDate("2020/12/31"), 0, True)
            mスケジュールList = mスケジュール情報.Get部屋情報と外泊情報リスト_全利用者分(.date対象年月日._My日付)

            ' Must come after mスケジュールList is set, because the reload filters users through
            ' Is条件_一致, which searches that list.
            loadAndSort_月間実績スケジュール()
            'タブボタンの新規ボタンは利用者毎に設定する
            Me.SetForm新規ボタン(True)
            ' CheckBox1 is hidden here after the visibility pass above, so the 通所 filter is never
            ' offered.
            .CheckBox1.Visible = False
        End With
    End Sub
    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing


    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

#End Region
#Region "その他の関数（デフォルト値で事足りる時はオーバーライドしなくてもよい）"
    ''' <summary>
    ''' No validation is done here; every check happens in the dialog or in updateProc.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
#End Region

#Region "自作関数や変数"
    Private m検索条件_施設入所区分_通所, m検索条件_施設入所区分_ショート, m検索条件_施設入所区分_入所, m検索条件_施設入所区分_居住 As String
    Private m検索条件_建物区分 As String

    ''' <summary>
    ''' mIs初期化中 stays True until the end, so date events raised while the controls are set up do not
    ''' start a reload.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        mIs初期化中 = True

        クライアントForm = New fV4_日常生活_排泄管理_一覧設定()

        With クライアントForm

            If fc.Is施設系 Then
                .PictureBox1.Image = My.Resources.背景_4_日常業務
                .My日付表示パネル1._MyMajorNo = en.タブボタン_番号.施設日常業務
            Else
                .PictureBox1.Image = My.Resources.背景_3_プラン
            End If
        End With

        ' Controls are hidden first; クライアントForm_Myプログラム開始 shows them again on each menu move.
        Me.初期処理前_コントロール非表示()

        AddHandler_Sub()
        ' Registers this form and marks it loaded for the Run framework before the data object and
        ' the controls are built.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim ControlList = CreateControlList()

        ' Binds mData to the form's control list and the record table; Getデータ_基本 returns it to the
        ' base class.
        mData = New cデータ_排泄管理(ControlList, "T_日常業務_排泄記録")

        InitContorols()

        mIs初期化中 = False
    End Sub

    ''' <summary>
    ''' Sets both date controls to today, with the building combo filled first. The filter handlers
    ''' are attached only after that fill, so setting the combo's first item does not start a
    ''' reload.
    ''' </summary>
    Public Overrides Sub InitContorols()
        MyBase.InitContorols()

        makeCmb建物区分()

        With クライアントForm
            .My日付表示パネル1._My日付 = fc.d日付関係.当日
            .date対象年月日._My日付 = fc.d日付関係.当日
            ' Recording the initial date here means a date change is detected only when the date
            ' actually differs from today.
            mOld_Date = .date対象年月日._My日付


            Dim ctl() As Control = Nothing

            ReDim ctl(3)
            ctl(0) = .CheckBox1
            ctl(1) = .CheckBox2
            ctl(2) = .CheckBox3
            ctl(3) = .cmb建物区分

            ctl = ctl
            ' Each checkbox and the building combo sends its change event to
            ' クライアントForm_検索コントロールChange, which re-reads all filters and rebuilds the views.
            For Each Ctrl As Control In ctl
                If TypeOf Ctrl Is ComboBox Then
                    AddHandler CType(Ctrl, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf Ctrl Is CheckBox Then
                    AddHandler CType(Ctrl, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf Ctrl Is MyButton Then
                    AddHandler CType(Ctrl, MyButton)._MyClick, AddressOf クライアントForm_検索コントロールChange
                End If
            Next

            .MyGradSelectList1.Refresh()

            .MySelectYomi1.SelectYomi(mYomi)
            .MySelectYomi1.Refresh()
        End With
    End Sub


    ''' <summary>
    ''' Shows or hides the category list together with the form; it returns early once クライアントForm
    ''' has been cleared.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)

        If クライアントForm Is Nothing Then
            Return
        End If

        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Called once from the constructor, before InitContorols, so these handlers are in place
    ''' before the date controls are first set.
    ''' </summary>
    Private Sub AddHandler_Sub()
        '以下、コントロールが持つイベントの追加


        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        AddHandler クライアントForm.date対象年月日._MyTextChanged, AddressOf クライアントForm_対象日Change

        AddHandler クライアントForm.Myビュー_日常業務_排泄一覧1._My氏名DoubleClick, AddressOf クライアントForm_Myビュー_氏名DoubleClick
        AddHandler クライアントForm.Myビュー_日常業務_排泄一覧1._MyスケジュールDoubleClick, AddressOf クライアントForm_Myビュー_スケジュールDoubleClick

        ' Both tab buttons share one pair of handlers: the Clicking handler may cancel the move,
        ' and the Click handler moves to page 1 of the current menu.
        AddHandler クライアントForm.btn一覧設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
        AddHandler クライアントForm.btn一覧設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
        AddHandler クライアントForm.btn利用者別設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking
        AddHandler クライアントForm.btn利用者別設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick

        AddHandler クライアントForm.MyGradSelectList1._MyListDoubleClick, AddressOf クライアントForm_lst一覧Double_Click
        AddHandler クライアントForm.警告List._MyListClick, AddressOf クライアントForm_警告List_Click
    End Sub
    ''' <summary>
    ''' Double-click on a user name takes the new-record path of DoubleClick, keyed by that user's
    ''' PK.
    ''' </summary>
    Private Sub クライアントForm_Myビュー_氏名DoubleClick(sender As Myビュー_日常業務_排泄一覧, SelectedFK_利用者 As String)
        Call DoubleClick(eダイアログ.利用者リスト, Nothing, SelectedFK_利用者)
    End Sub
    ''' <summary>
    ''' Double-click on a record in the view passes the record itself; DoubleClick takes the user
    ''' key from it and picks the new or edit path.
    ''' </summary>
    Private Sub クライアントForm_Myビュー_スケジュールDoubleClick(sender As Myビュー_日常業務_排泄一覧, Selectedスケジュール As c排泄_Data)
        Call DoubleClick(eダイアログ.スケジュール, Selectedスケジュール, "")
    End Sub

    ''' <summary>
    ''' When the user-list dialog closes with 編集 the screen is left as it is; any other result
    ''' reloads the whole screen as on a menu move.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.編集 Then
            Return
        End If
        クライアントForm_Myプログラム開始()
    End Sub
    ''' <summary>
    ''' Rejects target dates after today. Example: with today the 10th, choosing the 11th shows the
    ''' message, puts the control back to the 10th and returns False, so the date handler stops.
    ''' </summary>
    Private Function is対象年月日チェック(i設定日付 As DateTime) As Boolean
        With クライアントForm

            ' Today is rebuilt through 西暦YMD, which gives a date at midnight to compare with the
            ' target date.
            If .date対象年月日._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)) Then
                MsgBox("当日以降の日付は設定できません")

                mIsIgnoreEvent = True
                .date対象年月日._My日付 = fc.d日付関係.当日
                mIsIgnoreEvent = False

                Return False
            End If

        End With

        Return True
    End Function
    ''' <summary>
    ''' Handles a change of the target date: it checks the date, asks whether a pending edit may be
    ''' left, then reloads schedules and records for the new day.
    ''' </summary>
    Private Sub クライアントForm_対象日Change(sender As Object, e As EventArgs)

        If mIs初期化中 Then
            Return
        End If

        If Me.is対象年月日チェック(クライアントForm.date対象年月日._My日付) = False Then
            Return
        End If

        ' Nothing is done when the date equals the last accepted one, for example when the same
        ' day is picked again or a cancelled change has just been put back.
        If mOld_Date = クライアントForm.date対象年月日._My日付 Then
            'dammy 不要かも？
        Else
            'スケジュールによれば、他に移れる場合
            'でも、記録作成中なら、ダイアログから動かしてはいけない。
            '作成途中だった場合
            Dim isCancel As Boolean
            isCancel = False
            ' Gives the screen's pending-edit check a chance to set isCancel; when it does, the
            ' control is put back to mOld_Date.
            Call カテゴリ別共通リスト_Clicking(isCancel)

            If isCancel Then
                クライアントForm.date対象年月日._My日付 = mOld_Date
            Else
                ' Accepting the date resets mOldTime, stores the new date as the baseline and
                ' passes it to the view before the data reload.
                mOldTime = Nothing
                mOld_Date = クライアントForm.date対象年月日._My日付

                With クライアントForm
                    .Myビュー_日常業務_排泄一覧1.対象日 = .date対象年月日._My日付
                End With

                '同じ日付を２回以上クリックされたり、
                '戻されたりした時、見かけの変更がないときはここに入らない
                クライアントForm.date対象年月日.Focus()
                ' Schedules and records depend on the day, so both are fetched again from the DB;
                ' a filter change, by contrast, only calls Reload画面上のリスト.
                mスケジュールList = mスケジュール情報.Get部屋情報と外泊情報リスト_全利用者分(クライアントForm.date対象年月日._My日付)
                loadAndSort_月間実績スケジュール()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds all three displays from memory. Example: a scheduled user who passes the filters
    ''' and has three loaded records, one of them on the target day, gets all three in 個別パラメータリスト
    ''' for the warning check, but only that one reaches the record list.
    ''' </summary>
    Public Overrides Sub Reload画面上のリスト(Optional isRenew As Boolean = False)

        Using New cWaitカーソル(クライアントForm)

            wRiyosyaList = New List(Of Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ)

            ' Each of the day's schedule entries is matched against each user of the data list, so
            ' only users scheduled on the target date can appear, and then only if they pass
            ' Is条件_一致.
            For Each スケジュール情報 In mスケジュール情報.Get部屋情報と外泊情報リスト_全利用者分(クライアントForm.date対象年月日._My日付)
                For Each aデータリスト In Me.一覧データリスト


                    If スケジュール情報.FK_利用者 = aデータリスト.利用者キャッシュデータ.PK_Key Then
                        If Me.Is条件_一致(aデータリスト) = False Then
                            Continue For
                        End If

                        Dim i排泄一覧_パラメータ As New Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ

                        i排泄一覧_パラメータ.FK_利用者 = aデータリスト.利用者キャッシュデータ.PK_Key
                        i排泄一覧_パラメータ.氏名 = aデータリスト.利用者キャッシュデータ.simei
                        i排泄一覧_パラメータ.一覧データ = aデータリスト

                        i排泄一覧_パラメータ.個別パラメータリスト = New List(Of c排泄_Data)
                        i排泄一覧_パラメータ.利用者キャッシュデータ = aデータリスト.利用者キャッシュデータ

                        ' Takes every loaded record of the user, across the whole five-day window.
                        For Each i排泄_Data In 排泄集計_リスト '個別のリストから
                            If i排泄_Data.FK_利用者 = i排泄一覧_パラメータ.FK_利用者 Then
                                i排泄一覧_パラメータ.個別パラメータリスト.Add(i排泄_Data)
                            End If
                        Next

                        i排泄一覧_パラメータ.利用者単位集計データ = New 排泄_利用者単位集計データ(i排泄一覧_パラメータ.FK_利用者)
                        i排泄一覧_パラメータ.利用者単位集計データ.排泄集計リスト = i排泄一覧_パラメータ.個別パラメータリスト
                        wRiyosyaList.Add(i排泄一覧_パラメータ)
                    End If
                Next

            Next
            m検索後_排泄集計_リスト = New List(Of c排泄_Data)
            List排泄警告データ = New List(Of c排泄警告Class)

            ' Users are shown in code order.
            wRiyosyaList.Sort(New cCashComparer(Of Myビュー_日常業務_排泄一覧.排泄一覧_パラメータ)(FCLib.en.ソート順.コード順))

            For Each riyou_data In wRiyosyaList
                ' Warnings are worked out from each user's records for the target date and
                ' gathered into one list for 警告List.
                riyou_data.利用者単位集計データ.make排泄警告リスト(クライアントForm.date対象年月日._My日付)
                For Each w排泄警告 In riyou_data.利用者単位集計データ._排泄警告リスト
                    List排泄警告データ.Add(w排泄警告)
                Next

                For Each 個別パラメータ In riyou_data.個別パラメータリスト

                    ' Compares the era-style year-month-day strings, so only records on the target
                    ' day are kept and their time of day is ignored.
                    If fc.d日付関係.和暦YMD(個別パラメータ.記録日時, False) = fc.d日付関係.和暦YMD(クライアントForm.date対象年月日._My日付, False) Then
                        m検索後_排泄集計_リスト.Add(個別パラメータ)
                    End If
                Next

            Next
            クライアントForm.Myビュー_日常業務_排泄一覧1.Items = wRiyosyaList
            クライアントForm.Myビュー_日常業務_排泄一覧1.Refresh()

            ' Both read m検索後_排泄集計_リスト and List排泄警告データ, which are filled above, so they must come
            ' last.
            Call make一覧リストかつビュー表示用スケジュール()
            Call make警告一覧リスト()

        End Using
    End Sub
    ''' <summary>
    ''' Filters one user on top of the base class conditions: the user must be valid, scheduled on
    ''' the target date and match the entry-type and building filters.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean

        Dim aaa As Boolean
        aaa = MyBase.Is条件_一致(id)

        If aaa = False Then
            Return False
        Else
            ' A user can still be in the schedule after being deleted; such users are hidden.
            If id.利用者キャッシュデータ.IsYuko = False Then
                '全体スケジュール（表示ね）に入ってるが、利用者は削除されている場合
                Return False
            End If
        End If

        If fc.Is施設系 Then

            Dim iスケジュール情報 As cデータ_利用者_スケジュール情報.cスケジュール情報
            Dim is利用者看取り = False
            iスケジュール情報 = New cデータ_利用者_スケジュール情報.cスケジュール情報

            ' Only the first schedule entry of the user is used; with no entry the user is
            ' excluded.
            For Each スケジュール情報 In mスケジュールList

                If スケジュール情報.FK_利用者 = id.利用者キャッシュデータ.PK_Key Then
                    iスケジュール情報 = スケジュール情報
                    is利用者看取り = True
                    Exit For
                End If
            Next

            If is利用者看取り = False Then
                Return False
            End If

            With id
                ' With no entry-type box checked there is no type filter; otherwise any checked
                ' type matches. Example: with 通所 and 入所 checked, a user whose entry has only Is短期
                ' set is excluded.
                If "" = m検索条件_施設入所区分_通所 AndAlso "" = m検索条件_施設入所区分_ショート AndAlso "" = m検索条件_施設入所区分_入所 Then
                Else
                    Dim Is入居者OK As Boolean = False

                    If "" <> m検索条件_施設入所区分_通所 AndAlso iスケジュール情報.Is通所 Then
                        Is入居者OK = True
                    End If

                    If "" <> m検索条件_施設入所区分_ショート AndAlso iスケジュール情報.Is短期 Then
                        Is入居者OK = True
                    End If

                    If "" <> m検索条件_施設入所区分_入所 AndAlso iスケジュール情報.Is入所 Then
                        Is入居者OK = True
                    End If


                    If Is入居者OK = False Then
                        aaa = False
                    End If
                End If

                ' A non-empty building key must equal the floor of the user's schedule entry; an
                ' empty key means all buildings.
                If "" <> m検索条件_建物区分 Then
                    If m検索条件_建物区分 <> iスケジュール情報.フロア情報 Then
                        aaa = False
                    End If
                End If

            End With
        Else

            ' Outside 施設系 the user's room on the target date is looked up; a user with no room, or
            ' a room with an empty bed type, is excluded.
            Dim 当日部屋 = mスケジュール情報.Find利用者(id.利用者キャッシュデータ.PK_Key, クライアントForm.date対象年月日._My日付)
            If 当日部屋 Is Nothing Then
                Return False
            End If

            If "" <> 当日部屋.ベッドの種類 Then
                If "" <> m検索条件_建物区分 Then
                    If m検索条件_建物区分 <> 当日部屋.フロア情報 Then
                        aaa = False
                    End If
                End If
            Else
                Return False
            End If
        End If

        Return aaa
    End Function
    ''' <summary>
    ''' Reloads the record window from the DB, then redraws. Example: with a target date of the
    ''' 10th, records from the 6th 00:00:00 through the 10th 23:59:59 are loaded, so the warning
    ''' check can see four earlier days.
    ''' </summary>
    Private Sub loadAndSort_月間実績スケジュール()
        Dim RS As FCLib.cAdo = fc.AdoObj_Upd

        Dim CheckMessage As String = ""
        Dim CheckTitle As String = ""

        Dim UpdSql As FCLib.cSqlString = New cSqlString

        排泄集計_リスト = New List(Of c排泄_Data)

        With クライアントForm

            ' The window ends and starts are formatted as slash-style dates with fixed times added
            ' to them.
            For Each ado In New SelectSQL("T_日常業務_排泄記録", "", "[記録日時] >= '" & fc.d日付関係.西暦YMD_SQL形式111_Slash(.date対象年月日._My日付.AddDays(-4)) & " 00:00:00' And [記録日時] <= '" & fc.d日付関係.西暦YMD_SQL形式111_Slash(.date対象年月日._My日付) & " 23:59:59'")

                ' Encoded text columns are decoded as they are read, and 排泄集計_リスト is passed as the
                ' list that receives each record; updateProc encodes the same columns again when
                ' writing.
                c排泄_Data.Add(ado.GetString("更新キー"), _
                ado.GetString("設定画面ID"), _
                ado.GetString("FK_利用者"), _
                ado.GetDate("記録日時"), _
                ado.GetString("記録者"), _
                fc.s文字関係.DecodeChar(ado.GetString("排泄用具")), _
                fc.s文字関係.DecodeChar(ado.GetString("排尿量")), _
                fc.s文字関係.DecodeChar(ado.GetString("排尿形態")), _
                fc.s文字関係.DecodeChar(ado.GetString("排便量")), _
                fc.s文字関係.DecodeChar(ado.GetString("排便形態")), _
                fc.s文字関係.DecodeChar(ado.GetString("コメント")), _
                ado.GetString("失禁"), _
                排泄集計_リスト)
            Next

            mData.更新キー = "dammy"

            ' Rebuilds every display from the list that was just loaded.
            Reload画面上のリスト(True)
        End With

    End Sub
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub

    ''' <summary>
    ''' The first click of a double-click on a tab that is already selected is cancelled. Otherwise
    ''' the move is flagged and then cleared again if the pending-edit check cancels it.
    ''' </summary>
    Private Sub クライアントForm_一覧表示ボタンClicking(sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then 'ダブルクリックの１回目でトリガーになったとき
            isCancel = True
            Return
        End If

        ' Set before the pending-edit check so that the check knows a screen change is being
        ' attempted.
        Me.Is他の画面へ移ろうとしているとき = True

        Call カテゴリ別共通リスト_Clicking(isCancel)

        If isCancel Then
            Me.Is他の画面へ移ろうとしているとき = False
        End If
    End Sub
    ''' <summary>
    ''' Page 1 of the current major and minor menu numbers.
    ''' </summary>
    Private Sub クライアントForm_一覧表示ボタンClick(sender As Object, e As EventArgs)
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 1)
    End Sub

    ''' <summary>
    ''' Resets the dialog fields for one user: date, name, gender and age, and empty record values.
    ''' The fields are set through the type name d排泄_利用者, not through the instance that is later
    ''' shown.
    ''' </summary>
    Private Sub setダイアログ初期値(ByVal 利用者Key As String)

        d排泄_利用者.利用者_スケジュール = Me.mスケジュール情報
        d排泄_利用者.記録日時リスト = New List(Of Date)

        d排泄_利用者.記録日時 = クライアントForm.date対象年月日._My日付
        d排泄_利用者.FK_利用者 = 利用者Key
        Dim mRiyosyaData As cCashRiyosya
        mRiyosyaData = mCashManager.Get利用者情報(利用者Key)
        d排泄_利用者.利用者名 = mRiyosyaData.simei
        d排泄_利用者.性別と年齢 = mRiyosyaData.seibetu & " " & fc.d日付関係.年齢(mRiyosyaData.birth) & "歳"
        d排泄_利用者.記録者 = ""
        d排泄_利用者.排泄用具 = ""
        d排泄_利用者.失禁 = ""


        d排泄_利用者.排尿量 = ""
        d排泄_利用者.排尿形態 = ""
        d排泄_利用者.排便量 = ""
        d排泄_利用者.排便形態 = ""
        d排泄_利用者.コメント = ""

        d排泄_利用者.Is新規 = False
        d排泄_利用者.Is削除 = False

        ' The support-progress, notes and mail options are cleared only for new and continued
        ' entries; on the 変更 path the caller fills them from the record afterwards.
        If d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規 _
            Or d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録 Then
            d排泄_利用者.Is支援経過にも登録 = False
            d排泄_利用者.Is注意事項にも登録 = False
            d排泄_利用者.Is連絡メールにも通知 = False
            d排泄_利用者.支援経過など_分類 = ""
            d排泄_利用者.支援経過など_報告連絡内容 = ""
            d排泄_利用者.連絡メール_グループ名 = ""
        End If

    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        MessageBox.Show("新規登録は、「一覧表示」で利用者名をダブルクリックしてください。")
    End Sub

    Public Enum eダイアログ
        スケジュール = 0
        利用者リスト = 1
        データビュー = 2
    End Enum

    ''' <summary>
    ''' Opens the record dialog. The user-list path and a date-crossing new entry add records in a
    ''' loop; the view and list paths find an existing record and change or delete it in memory,
    ''' then the display is rebuilt.
    ''' </summary>
    Private Sub DoubleClick(ByVal Isビュー As eダイアログ, ByVal Selected排泄管理パラメータ As c排泄_Data, ByVal Key As String)

        Dim is日付またがり新規 As Boolean = False

        ' A record passed from the view supplies the user key in place of Key and tells whether
        ' the double-click means a new entry for another date.
        If Selected排泄管理パラメータ IsNot Nothing Then
            is日付またがり新規 = Selected排泄管理パラメータ.Isダブルクリック新規
            Key = Selected排泄管理パラメータ.FK_利用者
        End If


        ' The new-entry path is taken for a user-name double-click or when the record is flagged
        ' Isダブルクリック新規.
        If Isビュー = eダイアログ.利用者リスト OrElse is日付またがり新規 Then
            If Selected排泄管理パラメータ IsNot Nothing Then
                ' Only when a record was passed: the user's schedule for the record's month is
                ' checked, and if the user has no room entry or is staying out at that time, the
                ' user must confirm with Yes or the add is abandoned.
                m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(Selected排泄管理パラメータ.記録日時))
                Dim 部屋確認情報 = m利用者スケジュール情報.Find利用者(Selected排泄管理パラメータ.FK_利用者, Selected排泄管理パラメータ.記録日時, False)

                If 部屋確認情報 Is Nothing OrElse 部屋確認情報.Is外泊 Then
                    Dim info As String = ""

                    If 部屋確認情報 Is Nothing Then
                        info = "（スケジュールなし)"
                    ElseIf 部屋確認情報.Is外泊 Then
                        info = "（外泊中）"
                    End If

                    If MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(Selected排泄管理パラメータ.記録日時) & " 時点では、" & vbCr & "不在" & info & "ですが、設定を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            ' The dialog sets Is続けて登録 to ask for another entry; the first pass opens as 新規 and
            ' later passes as 続けて登録.
            Dim d排泄Form As New d排泄_利用者
            d排泄_利用者.Is続けて登録 = True

            Dim is初回フラグ As Integer = 0
            ' Each pass that is not cancelled adds one record, so one double-click can add several
            ' records.
            While d排泄_利用者.Is続けて登録

                If is初回フラグ = 0 Then
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規
                Else
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録
                End If

                is初回フラグ += 1

                Call setダイアログ初期値(Key)

                ' On the first pass of a date-crossing entry, the dialog opens on the selected
                ' record's time with the カレンダー新規 status.
                If d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規 And is日付またがり新規 Then
                    d排泄_利用者.記録日時 = Selected排泄管理パラメータ.記録日時
                    d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.カレンダー新規
                End If

                ' Gives the dialog the times of all the user's loaded records, from the whole
                ' five-day window.
                For Each wData In Me.排泄集計_リスト
                    If wData.FK_利用者 = Key Then
                        d排泄_利用者.記録日時リスト.Add(wData.記録日時)
                    End If
                Next

                d排泄_利用者.Is新規 = True
                With d排泄Form
                    ' A cancel on the first pass returns with nothing added. On a later pass,
                    ' leaving the loop while Is続けて登録 is still True runs the reload below;
                    ' otherwise the method returns at once.
                    If .ShowDialog(クライアントForm) = DialogResult.Cancel Then
                        If d排泄_利用者.Is続けて登録 And is初回フラグ > 1 Then
                            Exit While
                        End If
                        Return
                    End If
                End With

                Dim is追加 As Boolean = True


                Dim add排泄集計 As New c排泄_Data
                With add排泄集計

                    .IsAdd = True

                    .設定画面ID = "1"
                    .記録日時 = d排泄_利用者.記録日時

                    .FK_利用者 = Key
                    .記録者 = d排泄_利用者.記録者
                    .排泄用具 = fc.s文字関係.DecodeChar(d排泄_利用者.排泄用具)

                    .排尿量 = d排泄_利用者.排尿量
                    .排尿形態 = d排泄_利用者.排尿形態
                    .排便量 = d排泄_利用者.排便量
                    .排便形態 = d排泄_利用者.排便形態
                    .コメント = d排泄_利用者.コメント
                    .失禁 = d排泄_利用者.失禁
                    .セットNo = d排泄_利用者.セットNo

                    .Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
                    .Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
                    .Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
                    .Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
                    .連絡メール_グループ = d排泄_利用者.連絡メール_グループ名

                    .支援経過など_分類 = d排泄_利用者.支援経過など_分類
                    .支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容
                End With

                ' Inserts before the first record with a strictly later time. Example: into 08:00,
                ' 10:00, a new 09:00 goes to index 1, while a new 10:00 goes after the existing
                ' 10:00 because it is not earlier.
                For aa As Integer = 0 To Me.排泄集計_リスト.Count - 1
                    '<　ここじゃないと意味ない
                    If add排泄集計.記録日時 < Me.排泄集計_リスト(aa).記録日時 Then
                        Me.排泄集計_リスト.Insert(aa, add排泄集計)

                        is追加 = False
                        Exit For
                    End If
                Next

                If is追加 Then
                    Me.排泄集計_リスト.Add(add排泄集計)
                End If
            End While
        Else
            ' Finds the record to change: from the view by 更新キー, or by time and user when there is
            ' no key; from the record list by the key string FK_利用者 & "_" & 記録日時.
            Dim i選択行 As Integer = 0
            Dim Selected排泄データ As New c排泄_Data
            d排泄_利用者.記録日時リスト = New List(Of Date)
            For i = 0 To Me.排泄集計_リスト.Count - 1
                If Isビュー = eダイアログ.スケジュール Then
                    If Selected排泄管理パラメータ.更新キー IsNot Nothing Then
                        If Selected排泄管理パラメータ.更新キー = Me.排泄集計_リスト(i).更新キー Then

                            Selected排泄データ = Me.排泄集計_リスト(i)
                            i選択行 = i
                            Exit For
                        End If
                    Else
                        If Selected排泄管理パラメータ.記録日時 = Me.排泄集計_リスト(i).記録日時 AndAlso Selected排泄管理パラメータ.FK_利用者 = Me.排泄集計_リスト(i).FK_利用者 Then

                            Selected排泄データ = Me.排泄集計_リスト(i)
                            i選択行 = i
                            Exit For
                        End If
                    End If
                Else
                    ' Same key format as the one make一覧リストかつビュー表示用スケジュール gives each list row.
                    If Key = Me.排泄集計_リスト(i).FK_利用者 & "_" & Me.排泄集計_リスト(i).記録日時 Then
                        Selected排泄データ = Me.排泄集計_リスト(i)
                        i選択行 = i
                        Exit For
                    End If
                End If
            Next

            Dim d排泄Form As New d排泄_利用者
            ' The edit path opens the dialog as 変更 and fills it from the found record after the
            ' defaults are set.
            d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.変更

            Call setダイアログ初期値(Selected排泄データ.FK_利用者)

            d排泄_利用者.記録者 = Selected排泄データ.記録者
            d排泄_利用者.記録日時 = Selected排泄データ.記録日時
            ' 排泄用具 is encoded for the dialog and decoded again when it is stored back, the reverse
            ' of the other fields.
            d排泄_利用者.排泄用具 = fc.s文字関係.EncodeChar(Selected排泄データ.排泄用具)
            d排泄_利用者.排尿量 = Selected排泄データ.排尿量
            d排泄_利用者.排尿形態 = Selected排泄データ.排尿形態
            d排泄_利用者.排便量 = Selected排泄データ.排便量
            d排泄_利用者.排便形態 = Selected排泄データ.排便形態
            d排泄_利用者.コメント = Selected排泄データ.コメント
            d排泄_利用者.失禁 = Selected排泄データ.失禁

            d排泄_利用者.Is登録状況反映済み = Selected排泄データ.Is登録状況反映済み
            d排泄_利用者.Is支援経過にも登録 = Selected排泄データ.Is支援経過にも登録
            d排泄_利用者.Is注意事項にも登録 = Selected排泄データ.Is注意事項にも登録
            d排泄_利用者.Is連絡メールにも通知 = Selected排泄データ.Is連絡メールにも登録

            d排泄_利用者.連絡メール_グループ名 = Selected排泄データ.連絡メール_グループ

            d排泄_利用者.支援経過など_分類 = Selected排泄データ.支援経過など_分類
            d排泄_利用者.支援経過など_報告連絡内容 = Selected排泄データ.支援経過など_報告連絡内容

            With d排泄Form
                If .ShowDialog(クライアントForm) = DialogResult.Cancel Then
                    Exit Sub
                End If
            End With

            ' The record is taken out first and re-inserted after the edit, so a changed 記録日時
            ' keeps the list in time order.
            Dim mod_排泄集計 = Me.排泄集計_リスト(i選択行)
            Me.排泄集計_リスト.RemoveAt(i選択行)
            With mod_排泄集計
                'ダイヤログで値が更新されていなくてもデータパラメータは更新される。
                'そこで、登録作業の最初に、IsUpdate状態を変更する
                .Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
                .Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
                .Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
                .Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
                .連絡メール_グループ = d排泄_利用者.連絡メール_グループ名

                .支援経過など_分類 = d排泄_利用者.支援経過など_報告連絡内容
                .支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容

                ' A deleted record stays out of the list. It goes to 排泄削除_リスト only if it has a
                ' 更新キー, meaning it exists in the table; otherwise it is dropped from memory alone.
                If d排泄_利用者.Is削除 Then
                    If "" <> mod_排泄集計.更新キー Then
                        .IsDelete = True
                        Me.排泄削除_リスト.Add(mod_排泄集計)
                    End If
                Else


                    Dim is排泄Add As Boolean = True

                    With mod_排泄集計
                        .IsUpdate = True
                        .設定画面ID = "1"
                        .記録日時 = d排泄_利用者.記録日時
                        .記録者 = d排泄_利用者.記録者
                        .排泄用具 = fc.s文字関係.DecodeChar(d排泄_利用者.排泄用具)

                        .排尿量 = d排泄_利用者.排尿量
                        .排尿形態 = d排泄_利用者.排尿形態
                        .排便量 = d排泄_利用者.排便量
                        .排便形態 = d排泄_利用者.排便形態
                        .コメント = d排泄_利用者.コメント
                        .失禁 = d排泄_利用者.失禁

                        .支援経過など_分類 = d排泄_利用者.支援経過など_分類
                    End With

                    ' Same ordered insert as on the add path: placed before the first strictly
                    ' later record, otherwise appended.
                    For aa As Integer = 0 To Me.排泄集計_リスト.Count - 1

                        If mod_排泄集計.記録日時 < Me.排泄集計_リスト(aa).記録日時 Then


                            Me.排泄集計_リスト.Insert(aa, mod_排泄集計)

                            is排泄Add = False
                            Exit For
                        End If
                    Next

                    If is排泄Add Then
                        Me.排泄集計_リスト.Add(mod_排泄集計)
                    End If
                End If
            End With
        End If

        ' Marks the screen as changed and redraws from memory; the DB is not touched until
        ' InvokeSaveData.
        Me.IsUpdate = True

        Reload画面上のリスト(True)
    End Sub

    ''' <summary>
    ''' Collects the keys of edited records and checks whether any add, edit or delete is pending;
    ''' only then does it run updateProc inside LockありのDB更新.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        If 排泄集計_リスト Is Nothing Then
            IsUpdate = False
            Return True
        End If

        Dim isAdd As Boolean = False

        Dim is支援経過または注意事項に登録がある As Boolean = False
        Dim is空白レコードあり As Boolean = False
        mUpdSql = New cSqlString

        For Each b排泄集計 In 排泄集計_リスト
            ' Only edited records with a non-empty key are updated by key; their linking flags
            ' decide whether progress or notes entries are affected.
            If b排泄集計.IsUpdate AndAlso "" <> b排泄集計.更新キー Then
                mUpdSql.Add(b排泄集計.更新キー, "'", ",")
                If b排泄集計.Is支援経過にも登録 Or b排泄集計.Is注意事項にも登録 Then
                    is支援経過または注意事項に登録がある = True
                End If
            End If

            If b排泄集計.IsAdd Then isAdd = True

        Next


        ' With nothing added, deleted or edited, the screen is marked clean and True is returned
        ' without DB access.
        If isAdd = False AndAlso 0 = 排泄削除_リスト.Count _
            AndAlso 0 = mUpdSql.List.Length Then
            IsUpdate = False
            Return True

        End If

        ' The result of the locked update becomes the save result; updateProc returns False when
        ' any linked progress save fails.
        Return fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc)

    End Function

    ''' <summary>
    ''' After a successful save the cached user data and the user list are reloaded.
    ''' </summary>
    Public Overrides Sub bc保存成功()

        mCashManager.ReloadCashData()
        m利用者リスト.RefreshRiyosyaList()

    End Sub

    ''' <summary>
    ''' Writes pending changes in order: updates by key, deletions with a deletion note, then
    ''' appends with new keys, then progress, notes and mail entries for added and edited records,
    ''' and finally clears every pending flag.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean

        Dim UpdSql As New cSqlString

        ' Opens only the rows whose 更新キー is in mUpdSql and copies the matching record's fields
        ' into each one, encoding the text columns.
        For Each ado In New SelectUpdate("T_日常業務_排泄記録", mUpdSql.Text("[更新キー]"), adoObj)
            For Each data As c排泄_Data In Me.排泄集計_リスト
                If data.IsUpdate AndAlso data.更新キー = ado.GetString("更新キー") Then

                    ado.SetString("設定画面ID", data.設定画面ID)
                    ado.SetDate("記録日時", data.記録日時)

                    ado.SetString("記録者", data.記録者)
                    ado.SetString("排泄用具", fc.s文字関係.EncodeChar(data.排泄用具))

                    ado.SetString("排尿量", fc.s文字関係.EncodeChar(data.排尿量))
                    ado.SetString("排尿形態", fc.s文字関係.EncodeChar(data.排尿形態))
                    ado.SetString("排便量", fc.s文字関係.EncodeChar(data.排便量))
                    ado.SetString("排便形態", fc.s文字関係.EncodeChar(data.排便形態))

                    ado.SetString("コメント", fc.s文字関係.EncodeChar(data.コメント))
                    ado.SetString("失禁", data.失禁)
                    ado.Update()
                    Exit For
                End If
            Next
        Next

        ' Base time for the linked entries; deletions share it, while the loop below moves it
        ' forward.
        Dim 登録日時 = fc.d日付関係.当日
        UpdSql = New cSqlString
        For Each w排泄Delete In 排泄削除_リスト
            UpdSql.Add(w排泄Delete.更新キー, "'", ",")
        Next


        ' Deletion runs only when some key was listed; each deleted row also writes a progress
        ' entry marked as deleted, with the current time and the record's report text.
        If 0 < UpdSql.List.Length Then
            For Each ado In New SelectUpdate("T_日常業務_排泄記録", UpdSql.Text("[更新キー]"), adoObj)

                For Each data As c排泄_Data In 排泄削除_リスト

                    With data
                        If .IsDelete AndAlso .更新キー = ado.GetString("更新キー") Then
                            ado.Delete()
                            ado.Update()

                            ' A failed linked save stops updateProc with False at once.
                            If False = mBrivariaModule.DB経過記録や注意事項への保存Proc(.Is支援経過にも登録, .Is注意事項にも登録, .Is連絡メールにも登録, .FK_利用者, DateJp.CDate(fc.d日付関係.西暦YMD(.記録日時)), DateJp.CDate(fc.d日付関係.西暦YMDHM(.記録日時)), "排泄記録", .記録者, "【排泄管理で削除】" & "記録日時：" & fc.d日付関係.和暦YMDHM(fc.d日付関係.当日) & vbCrLf & .支援経過など_報告連絡内容, d排泄_利用者.連絡メール_グループ_リスト, .連絡メール_グループ, 登録日時, adoObj) Then
                                Return False
                            End If

                            Exit For
                        End If
                    End With
                Next
            Next
        End If

        ' Opens the table for updating so that Append can add the new rows; the empty-key query is
        ' meant to bring back no existing rows.
        adoObj.GetRs_Update("T_日常業務_排泄記録", mV4_Ado.SQL_検索_更新キー(""))
        For Each data As c排泄_Data In Me.排泄集計_リスト
            With data

                If .IsAdd Then
                    adoObj.Append()

                    ' The new GUID is also stored on the record in memory, so a later edit in this
                    ' session is saved as an update by key.
                    .更新キー = System.Guid.NewGuid.ToString
                    adoObj.SetString("更新キー", .更新キー)

                    Dim u利用者 = mCashManager.Get利用者情報(.FK_利用者)

                    adoObj.SetString("FK_利用者", u利用者.PK_Key)
                    adoObj.SetString("氏名", u利用者.simei)
                    adoObj.SetString("設定画面ID", .設定画面ID)
                    adoObj.SetDate("記録日時", .記録日時)
                    adoObj.SetString("記録者", .記録者)
                    adoObj.SetString("排泄用具", fc.s文字関係.EncodeChar(.排泄用具))

                    adoObj.SetString("排尿量", fc.s文字関係.EncodeChar(.排尿量))
                    adoObj.SetString("排尿形態", fc.s文字関係.EncodeChar(.排尿形態))
                    adoObj.SetString("排便量", fc.s文字関係.EncodeChar(.排便量))
                    adoObj.SetString("排便形態", fc.s文字関係.EncodeChar(.排便形態))

                    adoObj.SetString("コメント", fc.s文字関係.EncodeChar(.コメント))
                    adoObj.SetString("失禁", .失禁)
                    adoObj.SetInt("セットNo", .セットNo)
                    adoObj.Update()
                End If
            End With
        Next

        ' Progress, notes and mail entries are written for every added or edited record, according
        ' to that record's flags.
        For Each data As c排泄_Data In 排泄集計_リスト
            With data

                If .IsAdd OrElse .IsUpdate Then

                    If False = mBrivariaModule.DB経過記録や注意事項への保存Proc(.Is支援経過にも登録, .Is注意事項にも登録, .Is連絡メールにも登録, .FK_利用者, DateJp.CDate(fc.d日付関係.西暦YMD(.記録日時)), DateJp.CDate(fc.d日付関係.西暦YMDHM(.記録日時)), "排泄記録", .記録者, .支援経過など_報告連絡内容, d排泄_利用者.連絡メール_グループ_リスト, .連絡メール_グループ, 登録日時, adoObj) Then
                        Return False
                    End If
                End If
            End With
            登録日時 = 登録日時.AddSeconds(1)
        Next

        ' Clears every flag and the linking text, so a later save finds only new changes; deletion
        ' is already done, so the list is replaced.
        For Each data As c排泄_Data In 排泄集計_リスト
            With data
                .IsUpdate = False
                .IsAdd = False
                .IsDelete = False

                .Is支援経過にも登録 = False
                .Is注意事項にも登録 = False
                .Is連絡メールにも登録 = False

                .支援経過など_報告連絡内容 = ""
                .連絡メール_グループ = ""
            End With
        Next

        排泄削除_リスト = New List(Of c排泄_Data)

        Return True
    End Function
    ''' <summary>
    ''' Rebuilds all filter values and redraws from memory without a DB reload.
    ''' </summary>
    Private Sub クライアントForm_検索コントロールChange(sender As Object, e As EventArgs)

        With クライアントForm
            mIsIgnoreEvent = False

            Dim changed日付相当_ As Boolean = False
            '日付設定
            If sender.Equals(.cmb建物区分) Then
                m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, FCLib.cComboData).内部キー
            End If

            m検索条件_施設入所区分_通所 = ""
            m検索条件_施設入所区分_ショート = ""
            m検索条件_施設入所区分_入所 = ""
            m検索条件_施設入所区分_居住 = ""

            If .CheckBox1.Checked Then
                m検索条件_施設入所区分_通所 = "通所"
            End If

            If .CheckBox2.Checked Then
                m検索条件_施設入所区分_ショート = "ショート"
            End If
            If .CheckBox3.Checked Then
                m検索条件_施設入所区分_入所 = "入所"
            End If

            Reload画面上のリスト(True)

        End With

    End Sub
    ''' <summary>
    ''' Fills the building combo from the room cache and selects its first item; the change handler
    ''' is not attached yet when this runs.
    ''' </summary>
    Private Sub makeCmb建物区分()
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, クライアントForm.cmb建物区分)
        クライアントForm.cmb建物区分.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills MyGradSelectList1 with the target day's records: user name, time, and a colour marker
    ''' for urine, stool or both.
    ''' </summary>
    Private Sub make一覧リストかつビュー表示用スケジュール()


        With クライアントForm


            Dim icnt As Integer = 0
            Dim miSelect As FCLib.cComboData = Nothing

            .MyGradSelectList1.ListClear()

            ' Sorts with c排泄_Data's own comparison and then reverses, so the rows appear in the
            ' opposite of that order.
            m検索後_排泄集計_リスト.Sort()
            m検索後_排泄集計_リスト.Reverse()


            For Each Data As c排泄_Data In m検索後_排泄集計_リスト


                Dim is移動中 As Boolean = False

                ' The row key is the user PK and the record time, which the データビュー path of
                ' DoubleClick matches again.
                Dim strKey As String = Data.FK_利用者 & "_" & Data.記録日時
                Dim miData As New FCLib.cComboData("", strKey)

                Dim aText As String = ""


                aText = mCashManager.Get利用者情報(Data.FK_利用者).simei
                miData._MyAddItem(aText, True, Color.Black, 1)


                aText = fc.d日付関係.時間HM(Data.記録日時)
                miData._MyAddItem(aText, True, Color.Black, 90)

                ' When both a urine and a stool amount are set, two bars in the urine and stool
                ' colours are drawn; otherwise one square in the record's own colour.
                If Data.排尿量 <> "" And Data.排便量 <> "" Then
                    aText = "┃"
                    miData._MyAddItem(aText, True, m排尿Color, 123)
                    aText = "┃"
                    miData._MyAddItem(aText, True, m排便Color, 128)
                Else
                    aText = "■"
                    miData._MyAddItem(aText, True, Data._色, 125)
                End If

                .MyGradSelectList1.ListAdd(miData)
            Next

            If miSelect IsNot Nothing Then
                .MyGradSelectList1.ListSelect(miSelect)
            End If
            .MyGradSelectList1.Refresh()
        End With


    End Sub


    ''' <summary>
    ''' Fills 警告List with one row per collected warning: the user's name in black, and the message
    ''' in red 120 units to the right.
    ''' </summary>
    Private Sub make警告一覧リスト()

        With クライアントForm


            Dim icnt As Integer = 0
            Dim miSelect As FCLib.cComboData = Nothing

            .警告List.ListClear()


            If 0 < List排泄警告データ.Count Then
                For Each Data As c排泄警告Class In List排泄警告データ
                    ' The row key is the user PK, which the click handler passes on as the
                    ' selected user.
                    Dim miData As New FCLib.cComboData("", Data.排泄データ.FK_利用者)

                    Dim aText As String = ""
                    Dim x座標 As Integer = 1

                    miData._MyAddItem(mCashManager.Get利用者情報(Data.排泄データ.FK_利用者).simei, True, Color.Black, 1)

                    ' Puts the message 120 units right of the name column's start at 1.
                    x座標 += 120
                    miData._MyAddItem(Data.メッセージ, True, Color.Red, x座標)
                    .警告List.ListAdd(miData)

                Next

                If miSelect IsNot Nothing Then
                    .警告List.ListSelect(miSelect)
                End If
            End If

            .警告List.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Clicking a warning clears the selection of the shared user list, refreshes it and makes the
    ''' warning's user the selected user.
    ''' </summary>
    Private Sub クライアントForm_警告List_Click(Index As Integer, ByRef obj As FCLib.cComboData)
        m利用者リスト.mClick利用者_内部キー = ""
        m利用者リスト.UnSelectRiyosyaList()

        m利用者リスト.RenewRiyosyaList()

        mFirstCare_共通情報.Selected利用者Key = obj.内部キー
    End Sub
    ''' <summary>
    ''' The row key built in make一覧リストかつビュー表示用スケジュール selects the record on DoubleClick's edit path.
    ''' </summary>
    Private Sub クライアントForm_lst一覧Double_Click(Index As Integer, ByRef obj As FCLib.cComboData)
        DoubleClick(eダイアログ.データビュー, Nothing, obj.内部キー)
    End Sub

#End Region

End Class
