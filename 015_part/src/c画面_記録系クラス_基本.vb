' Abstract base for a WinForms record screen that lists one selected user's dated entries as a
' paged stack of row controls. Rows flow from mData.詳細行リスト into 行データリスト in 行Load, then データ年月検索
' filters them by the chosen month into 行データ検索後リスト, and 行Data2Screen fills up to 表示行数 row controls
' starting at 表示開始行数. Edits return through 行Screen2Data, which matches each control to its row by
' 更新キー, and 行Save renumbers the rows and hands them back to mData. Subclasses supply every control
' through the MustOverride properties and must add at least 表示行数 row controls via 行Init, because
' paging addresses panel controls by position. AddHandler_Sub wires the events, and
' クライアントForm_Myプログラム開始 rebuilds all list state and redraws.
Option Explicit On
Imports FCLib
Imports FCLib.DateJp
Public MustInherit Class c画面_記録系クラス_基本 : Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Fallback date for a new row, used by btn行追加Click only when the month combo has no selected
    ''' item.
    ''' </summary>
    Public 対象年月日 As Date = fc.d日付関係.当日
    Private m経過記録モード As Object
    Public Overridable ReadOnly Property DB_TBL_NAME() As String
        Get
            Return ""
        End Get
    End Property

#Region "プロパティ Dataアクセス"
    ''' <summary>
    ''' Data object behind the screen; its 詳細行リスト is read by 行Load and IsDataOK, and is replaced by
    ''' 行Save, while 削除行リスト collects the 更新キー values of deleted rows.
    ''' </summary>
    Public MustOverride ReadOnly Property mData() As cデータ_記録系クラス_基本
#End Region

#Region "画面  コントロール定義"
    ''' <summary>
    ''' クライアントフォームがセットされる
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>オーバーライドが必要</remarks>
    Public MustOverride ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form

    Public MustOverride ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル

    ''' <summary>
    ''' Container of the row controls, whose Controls index equals the on-page position that
    ''' 行Data2Screen and paging rely on; 画面_Pnl追加行ベース is the scrolling parent used to bring a chosen
    ''' row into view.
    ''' </summary>
    Public MustOverride ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
    Public MustOverride ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
    Public MustOverride ReadOnly Property 画面_btn先頭() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn前ページ表示() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn次ページ表示() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn末尾() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_lbl現在表示件数() As System.Windows.Forms.Label
    Public MustOverride ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_rb昇順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_rb降順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_lbl登録件数() As System.Windows.Forms.Label


    Public MustOverride ReadOnly Property 画面_btn行追加() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn行削除() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn上移動() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button
#End Region


    ''' <summary>
    ''' The default builds a new, unattached panel on every Get, so bcShow利用者パネル only shows anything
    ''' on screen when a subclass returns its real panel.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return New My利用者パネル
        End Get
    End Property


    ''' <summary>
    ''' Same as above: the default hands back a fresh ComboBox on each Get, so Init画面Cntrls,
    ''' AddHandler_Sub and the handlers share one combo only when a subclass overrides this.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_cmb対象年月() As ComboBox
        Get
            Return New ComboBox
        End Get
    End Property

    ''' <summary>
    ''' Prepares the month combo with "すべて" selected, which sets Selected年月 so the first データ年月検索
    ''' shows every row, then disables the row buttons and resets the search panel.
    ''' </summary>
    Public Overridable Sub Init画面Cntrls()

        '年月入力項目の初期化
        Dim map初期Date As Date
        ' A 日付D_Int value of today above 10 keeps the current month; otherwise the month before is
        ' used, and DateSerial turns month 0 into December of the previous year.
        If fc.d日付関係.日付D_Int(fc.d日付関係.当日) > 10 Then
            map初期Date = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日), 1)
        Else
            map初期Date = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日) - 1, 1)
        End If
        mYYYYMM = fc.d日付関係.西暦YM_Int(map初期Date)
        Dim datAry() As cComboData = makeCmb対象年月()
        With 画面_cmb対象年月
            .Items.Clear()
            For Each cD As FCLib.cComboData In datAry
                ' Nothing entries are skipped, so the combo holds only real items.
                If cD Is Nothing Then
                Else
                    .Items.Add(cD)
                    If cD.内部キー = "すべて" Then
                        .SelectedItem = cD
                        Selected年月 = cD.内部キー
                    End If
                End If
            Next
        End With
        '新規、更新、削除ボタンの初期化
        画面_btn行追加.Enabled = False
        画面_btn行削除.Enabled = False
        画面_btn上移動.Enabled = False
        画面_btn下移動.Enabled = False
        '検索項目の初期化
        画面_My検索パネル.Init()
    End Sub
    Private mYYYYMM As Integer
    ''' <summary>
    ''' Parsed by DateJp.CDate as the oldest month offered; it must be the 1st of a month on or
    ''' before the combo's first entry, or the Do Until in makeCmb対象年月 never hits equality.
    ''' </summary>
    Public cmb対象年月開始月 As String = "平成18年4月1日"
    ''' <summary>
    ''' Builds the combo items: index 0 is "すべて", then one item per month from three months after
    ''' today back to cmb対象年月開始月 inclusive, newest first, each shown as 和暦YM and keyed by 西暦YM_Int.
    ''' </summary>
    Private Function makeCmb対象年月() As FCLib.cComboData()

        Dim Ary() As FCLib.cComboData
        ReDim Ary(0)
        Dim cD As New FCLib.cComboData("すべて", "すべて")
        Ary(0) = cD

        '対象年月
        Dim curDate As Date
        Dim datAry As New List(Of Date)
        ' The 1st of the month three ahead of today; for a date in November this is February of
        ' the next year, because DateSerial carries month 14 into the following year.
        curDate = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日) + 3, 1)
        datAry.Add(curDate)

        Do Until DateJp.CDate(cmb対象年月開始月) = curDate
            curDate = DateSerial(Year(curDate), Month(curDate) - 1, 1)
            datAry.Add(curDate)
        Loop
        Dim i As Integer = 1
        For Each dat As Date In datAry
            ' The array grows by one slot per month so that index i lines up with the i-th date
            ' after the "すべて" item.
            ReDim Preserve Ary(i)
            cD = New FCLib.cComboData(fc.d日付関係.和暦YM(dat), fc.d日付関係.西暦YM_Int(dat))
            Ary(i) = cD
            i += 1
        Next
        Return Ary
    End Function

    ''' <summary>
    ''' Full reload for the selected user. The lists are recreated before InvokeData2Screen because
    ''' データ年月検索 clears 行データ検索後リスト, and the 老健版 schedule list is loaded for btn行追加Click to flag new
    ''' rows. Controls are enabled only when a user key is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        m記録系_番号ソートフラグ = False
        Cursor.Current = Cursors.WaitCursor
        mData.削除行リスト = New List(Of String)
        行データリスト = New List(Of c記録系_基本)
        行データ検索後リスト = New List(Of c記録系_基本)

        If fc.Is老健版 Then
            Me.m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(Now))
            mスケジュールList = m利用者スケジュール情報.Getスケジュール情報リスト(Now)
        End If
        Me.InvokeClearData()
        Me.InvokeEnabledControls(Me.mData.ItemList, Not mFirstCare_共通情報.Selected利用者Key = "")

        Me.InvokeLoadData()
        Me.InvokeData2Screen()
        mData.更新キー = "aaaa"
        ' Reset after loading so that filling the controls does not count as an unsaved change.
        Me.IsUpdate = False
        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Call Notifyカテゴリ別共通リスト_Refresh()
        If mFirstCare_共通情報.Selected利用者Key <> "" Then Call SetForm印刷ボタン(True)
        Cursor.Current = Cursors.Default
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return 画面_クライアントForm
    End Function

    ''' <summary>
    ''' Rejects the save when any row lacks 年月日; it reads mData.詳細行リスト, which holds the screen's
    ''' edits only after 行Save has copied them back. isNew is not consulted.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim CtlChild As c記録系_基本
        With Me.mData
            For Each CtlChild In Me.mData.詳細行リスト
                If mAdo.isNullDate(CtlChild.年月日) Then
                    MsgBox("年月日が入力されていない行があります。")
                    Return False
                End If
            Next
        End With
        Return True
    End Function

#Region "プログラムイベント定義"
    ''' <summary>
    ''' Shows or hides the category list to follow the client form's visibility, and does nothing
    ''' when Run.クライアントForm is Nothing.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If Run.クライアントForm Is Nothing Then Exit Sub
        If Run.クライアントForm.Visible Then
            Call カテゴリ別共通リスト_通常表示()
        Else
            Call カテゴリ別共通リスト_非表示()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Each call attaches another copy of every handler, so one call per screen is expected. rb番号順
    ''' uses CheckedChanged, which fires on losing the check as well, so switching away from it also
    ''' runs its sort.
    ''' </summary>
    Public Overridable Sub AddHandler_Sub()
        AddHandler 画面_クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler 画面_cmb対象年月.SelectedValueChanged, AddressOf cmb対象年月_SelectedIndexChanged
        AddHandler 画面_btn先頭.Click, AddressOf btn先頭_Click
        AddHandler 画面_btn前ページ表示.Click, AddressOf btn前の件_Click
        AddHandler 画面_btn次ページ表示.Click, AddressOf btn次の件_Click
        AddHandler 画面_btn末尾.Click, AddressOf btn末尾_Click

        AddHandler 画面_btn行追加.Click, AddressOf btn行追加Click
        AddHandler 画面_btn行削除.Click, AddressOf btn行削除Click
        AddHandler 画面_btn上移動.Click, AddressOf btn上移動Click
        AddHandler 画面_btn下移動.Click, AddressOf btn下移動Click
        AddHandler 画面_rb昇順.Click, AddressOf rb昇順_Click
        AddHandler 画面_rb降順.Click, AddressOf rb降順_Click
        AddHandler 画面_rb番号順.CheckedChanged, AddressOf rb番号順_Click
    End Sub

    ''' <summary>
    ''' Looks up the user in the cache manager and copies that user's details into 画面_利用者パネル.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim aRiyosyaData As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With Run.クライアントForm
            m利用者パネル情報.Set利用者パネル情報(画面_利用者パネル, aRiyosyaData)
        End With
    End Sub

    ''' <summary>
    ''' After a successful save, refreshes the user list and reloads the screen, except while
    ''' mIs画面切替え直前 is set during a list click, where the following Click handles reloading for the
    ''' new user.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If Me.mIs画面切替え直前 Then
            Else
                Call m利用者リスト.RenewCashAndRiyosyaList(False)
                Call クライアントForm_Myプログラム開始()
            End If

        End With
    End Sub


#Region "プログラムイベント中間処理"
    '画面の各コントロールの使用の可否をセット
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    '画面の各コントロールのクリア
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
    End Function

    'データの読込
    Public Overridable Sub InvokeLoadData()
    End Sub
    'DBから読み込んだデータを画面にセットする
    Public Overrides Sub InvokeData2Screen()
        ' History items are loaded first, then rows are shown, then each row control gets its
        ' history combo built from the loaded items.
        Call loadHistoryComboItemManager()
        Call 行Load()
        Call makeHistoryComboByItemManager()
    End Sub

    '画面のデータをセットする
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Pulls edits from the controls into 行データリスト and then into mData.
        Call 行Save()
        Return True
    End Function

    '画面のデータをデータベースにセットする
    ''' <summary>
    ''' DBに書き込む場合に呼出
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' ClsSaveData does the write; only when it succeeds are history items stored for changed
        ' rows and the user cache and list reloaded.
        If Me.ClsSaveData Then
            saveHistoryComboItemManager()
            利用者リスト更新()
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "既存Data履歴項目保存"
    ''' <summary>
    ''' Each history step below is a no-op when no manager is set.
    ''' </summary>
    Protected Sub loadHistoryComboItemManager()
        If Me.aHistoryComboItemsManager Is Nothing Then Exit Sub
        Me.aHistoryComboItemsManager.loadヒストリ項目()
    End Sub
    Protected Sub makeHistoryComboByItemManager()
        If Me.aHistoryComboItemsManager Is Nothing Then Exit Sub
        For Each ctl As Control In Me.画面_Pnl追加行.Controls
            Me.aHistoryComboItemsManager.makeHistoryComboItem(ctl)
        Next
    End Sub
    Protected Sub saveHistoryComboItemManager()
        If Me.aHistoryComboItemsManager Is Nothing Then Exit Sub
        ' Only rows flagged IsUpdate, which 行Screen2Data copies from their controls, contribute
        ' history items.
        For Each row As c記録系_基本 In Me.行データリスト
            If row.IsUpdate Then
                aHistoryComboItemsManager.saveヒストリ項目(row)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Nothing unless a subclass supplies a manager, which leaves history handling off.
    ''' </summary>
    Protected Overridable Property aHistoryComboItemsManager As HistoryComboItemsManager
#End Region

#Region "画面印刷処理"
    Protected Overridable Sub Create印刷処理クラスインスタンス()
    End Sub
    Protected Overridable Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    ''' <summary>
    ''' The default is Nothing; a subclass must create the printer in Create印刷処理クラスインスタンス and return
    ''' it here, or the AddHandler in InvokePrintData throws and the Catch reports it and returns
    ''' False.
    ''' </summary>
    Protected Overridable ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Copies screen edits into mData first so the printout includes unsaved changes.
    ''' </summary>
    Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        Me.InvokeScreen2Data()
        Me.InvokePrintData()
    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        Try
            Me.Create印刷処理クラスインスタンス()
            AddHandler 印刷処理クラス.Loaded印刷ダイアログ, AddressOf 印刷処理クラス_ダイアログLoad
            印刷処理クラス.DoPrint()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

#End Region
    ''' <summary>
    ''' Overridable save step; this base version writes nothing and reports success.
    ''' </summary>
    Public Overridable Function ClsSaveData() As Boolean
        Return True
    End Function
    Public Overridable Sub 利用者リスト更新()
        Call mCashManager.ReloadCashData(False)
        m利用者リスト.RefreshRiyosyaList()
    End Sub
#Region "利用者リストClick処理"
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' True only for the duration of the base Clicking call, which lets bc保存成功 skip its reload
    ''' while the user switch is in progress.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False

    End Sub
    ''' <summary>
    ''' Ignores empty keys and reselecting the same user. For a new user it re-enables the sort
    ''' buttons and resets Max行番号, which 行Load then sets again from the loaded rows.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub
        If Me.Old_Selected利用者Key <> PK_Riyosya Then
            画面_rb昇順.Enabled = True
            画面_rb降順.Enabled = True
            画面_rb番号順.Enabled = True
            Me.Old_Selected利用者Key = PK_Riyosya
            Max行番号 = 0

            クライアントForm_Myプログラム開始()
        End If
    End Sub
#End Region
    Private Sub クライアントForm_My介護支援経過_パネルChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.IsUpdate = True
    End Sub

#Region "行制御の独自項目"
    ''' <summary>
    ''' Sets up one row control: j is its number (j = 0 gives the name "行_1"), handlers are wired
    ''' and it starts hidden. Controls are added in call order, which fixes the panel index that
    ''' paging uses.
    ''' </summary>
    Public Sub 行Init(ByVal 行 As My記録系_行_基本, ByVal j As Integer)
        行.CtlNo = j
        行.Name = "行_" & j + 1

        AddHandler 行.SizeChanged, AddressOf 行_sizeChanged
        AddHandler 行.Click, AddressOf 行_Click


        AddHandler 行.Leave, AddressOf 行_Leave
        AddHandler 行.TextChanged, AddressOf Event_値変更
        行.画面_内容.MaxLength = 2000

        行.Visible = False
        行.画面_分類.Tag = "分類"
        Me.画面_Pnl追加行.Controls.Add(行)
    End Sub
#End Region

    ''' <summary>
    ''' Redraws the current page. The last index shown is the smaller of Count-1 and 表示開始行数+表示行数-1;
    ''' with 45 filtered rows, a page size of 30 and a start of 30 it is 44, and the label reads
    ''' "031～045". With no rows the value is -1, the label is blank and no control is filled.
    ''' </summary>
    Public Sub 行Data2Screen()
        Dim i As Integer = 0
        Dim ii As Integer = 0
        If Me.行データ検索後リスト.Count <= Me.表示開始行数 + (Me.表示行数 - 1) Then
            ii = Me.行データ検索後リスト.Count - 1
        Else
            ii = Me.表示開始行数 + (Me.表示行数 - 1)
        End If

        Dim idx As Integer = 0
        If ii >= 0 Then
            画面_lbl現在表示件数.Text = Format(Me.表示開始行数 + 1, "0##") & "～" & Format(ii + 1, "0##")
        Else
            画面_lbl現在表示件数.Text = ""

        End If

        For i = Me.表示開始行数 To ii
            ' Control index is the page-relative position, so the panel needs at least 表示行数 row
            ' controls.
            Dim GyoCtl As My記録系_行_基本 = CType(Me.画面_Pnl追加行.Controls(i - Me.表示開始行数), My記録系_行_基本)
            idx += 1
            GyoCtl._更新キー = Me.行データ検索後リスト(i).更新キー
            GyoCtl.表示用番号 = Me.行データ検索後リスト(i)._表示用番号
            GyoCtl.行番号 = Me.行データ検索後リスト(i).行番号
            GyoCtl.画面_行番号lbl.Text = "No:" & Format(Me.行データ検索後リスト(i).行番号, "0##")
            Dim j As Integer = 0
            Dim FindLoop As Boolean = False
            ' Selects the user entry whose key matches the row's FK_利用者, or clears the selection
            ' when none matches.
            For Each cf As cComboData In GyoCtl.画面_利用者名.Items
                If cf.内部キー = Me.行データ検索後リスト(i).FK_利用者 Then
                    GyoCtl.画面_利用者名.SelectedIndex = j
                    FindLoop = True
                    Exit For
                End If
                j += 1
            Next
            If Not FindLoop Then
                GyoCtl.画面_利用者名.SelectedIndex = -1
            End If
            GyoCtl.画面_報告者名._Selected職員Key = Me.行データ検索後リスト(i).報告者
            ' For these editions a row stays editable for an admin, when its user was not found,
            ' when the reporter is blank or "なし", or when the reporter is the logged-in user; any
            ' other row is disabled and the GoTo skips the reporter handling.
            If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin Then
                ElseIf FindLoop = False Then
                ElseIf Me.行データ検索後リスト(i).報告者 = "" Then
                ElseIf Me.行データ検索後リスト(i).報告者 = "なし" Then
                ElseIf Me.行データ検索後リスト(i).報告者 = PropRes.LoginUserId Then
                Else
                    GyoCtl.Enabled = False
                    GoTo BreakPoint
                End If
                GyoCtl.Enabled = True
                GyoCtl.画面_報告者名.Enabled = False
                ' The reporter combo is editable only for an admin or when no reporter is assigned
                ' yet.
                If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin OrElse Me.行データ検索後リスト(i).報告者 = "" OrElse Me.行データ検索後リスト(i).報告者 = "なし" Then
                    GyoCtl.画面_報告者名.Enabled = True
                End If
BreakPoint:
            End If

            GyoCtl._更新キー = Me.行データ検索後リスト(i).更新キー
            GyoCtl.画面_年月日._My日付 = Me.行データ検索後リスト(i).年月日

            GyoCtl.画面_分類.ComboBox1.Text = Me.行データ検索後リスト(i).分類
            GyoCtl.画面_内容.TextBox1.Text = Me.行データ検索後リスト(i).内容

            ' The subclass hook runs before IsUpdate is copied from the row, so change flags
            ' raised while filling the control are overwritten with the row's stored state.
            Invoke行Data2Screen(i, GyoCtl)
            GyoCtl.IsUpdate = Me.行データ検索後リスト(i).IsUpdate
        Next

        '未使用のデータの非表示処理
        Dim k As Integer
        ' The first idx controls show filled rows; the rest of the page is hidden.
        For k = 0 To Me.表示行数 - 1
            If k <= idx - 1 Then
                Me.画面_Pnl追加行.Controls(k).Visible = True
            Else
                Me.画面_Pnl追加行.Controls(k).Visible = False

            End If


        Next

        ' Index of the last visible control, or -1 when none is shown; btn行追加Click and Sort use it
        ' to pick the last row on the page.
        Me.Ctl現在表示行数 = idx - 1
        If Me.表示開始行数 = 0 Then
            画面_btn先頭.Enabled = False
            画面_btn前ページ表示.Enabled = False
        Else
            画面_btn先頭.Enabled = True
            画面_btn前ページ表示.Enabled = True
        End If

        ' Next/last are disabled on the final page. With 45 rows and a start of 30, floor(30/30)
        ' equals floor(45/30). With 60 rows on page 1, the floors differ (1 and 2), but 60 =
        ' 30×(1+1) matches the second test.
        If CInt(Math.Floor(Me.表示開始行数 / Me.表示行数)) = CInt(Math.Floor(Me.行データ検索後リスト.Count / Me.表示行数)) Or 行データ検索後リスト.Count = 表示行数 * (表示開始桁 + 1) Then
            画面_btn次ページ表示.Enabled = False
            画面_btn末尾.Enabled = False
        Else
            画面_btn次ページ表示.Enabled = True
            画面_btn末尾.Enabled = True

        End If
        画面_lbl登録件数.Text = "登録件数 " & Me.行データ検索後リスト.Count & " 件"
        行幅変更()

        ' Restores the change flag captured by Update状態Check before filling, since filling raises
        ' change events.
        Me.IsUpdate = Me.update状態
        If 行データリスト.Count = 0 Or 行データ検索後リスト.Count = 0 Then
            画面_rb番号順.Enabled = False
            画面_rb昇順.Enabled = False
            画面_rb降順.Enabled = False
        Else
            画面_rb番号順.Enabled = True
            画面_rb昇順.Enabled = True
            画面_rb降順.Enabled = True
        End If
    End Sub
    Public Overridable Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)
    End Sub
    ''' <summary>
    ''' All rows of the user in current order; 行データ検索後リスト is the month-filtered subset actually
    ''' paged.
    ''' </summary>
    Public 行データリスト As List(Of c記録系_基本)
    Public 行データ検索後リスト As List(Of c記録系_基本)
    ''' <summary>
    ''' Highest 行番号 handed out; btn行追加Click adds one for each new row.
    ''' </summary>
    Public Max行番号 As Integer
    Public 表示行数 As Integer = 30 '1ページ表示件数
    ''' <summary>
    ''' Index in 行データ検索後リスト of the first row shown, while 表示開始桁 is the zero-based page number kept
    ''' in step with it.
    ''' </summary>
    Public 表示開始行数 As Integer '表示開始件数
    Public 選択行位置 As Integer
    Private Ctl現在表示行数 As Integer = 0
    Private mスケジュールList As New List(Of cデータ_利用者_スケジュール情報.cスケジュール情報)
    Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報
    Public Selected年月 As String
    Public 表示開始桁 As Integer
    ''' <summary>
    ''' Loads rows from mData into the screen lists. Max行番号 comes from the last row in the list, and
    ''' it keeps its old value when there are no rows. The controls are cleared, and データ年月検索(True)
    ''' skips 行Screen2Data so that the cleared controls don't overwrite the fresh rows.
    ''' </summary>
    Public Sub 行Load()
        Me.m画面_詳細_選択行 = Nothing
        Me.表示開始行数 = 0
        行データリスト = New List(Of c記録系_基本)


        Dim GDATA As c記録系_基本
        For Each GDATA In Me.mData.詳細行リスト
            行データリスト.Add(GDATA)
        Next

        If 行データリスト.Count <> 0 Then
            Max行番号 = 行データリスト.Item(行データリスト.Count - 1).行番号
        End If



        Dim GyoCtl As My記録系_行_基本
        For Each xtra As Object In 画面_Pnl追加行.Controls
            GyoCtl = CType(xtra, My記録系_行_基本)
            GyoCtl._ClearControls()

            GyoCtl.IsUpdate = False
        Next
        データ年月検索(True)
    End Sub
    ''' <summary>
    ''' Writes every row control's fields into the row with the same 更新キー; the key, not the
    ''' position, links them, which lets the page change before or after this call.
    ''' </summary>
    Public Sub 行Screen2Data()
        For Each xtra As Object In 画面_Pnl追加行.Controls
            Dim GyoCtl As My記録系_行_基本 = CType(xtra, My記録系_行_基本)

            For Each Gyodata As c記録系_基本 In 行データリスト
                If Gyodata.更新キー = GyoCtl._更新キー Then
                    Gyodata.Seq番号 = GyoCtl._Seq番号
                    Gyodata.更新キー = GyoCtl._更新キー
                    Gyodata.分類 = GyoCtl.画面_分類.ComboBox1.Text
                    Gyodata.報告者 = GyoCtl.画面_報告者名._Selected職員Key
                    Gyodata.内容 = GyoCtl.画面_内容.TextBox1.Text
                    Invoke行Screen2Data(Gyodata, GyoCtl)
                    Gyodata.IsUpdate = GyoCtl.IsUpdate
                End If

            Next

        Next
    End Sub
    Public Overridable Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)
    End Sub
    ''' <summary>
    ''' Refreshes rows from the controls, renumbers Seq番号 from 1 in the current list order and
    ''' replaces mData.詳細行リスト with the result.
    ''' </summary>
    Public Sub 行Save()
        行Screen2Data() 'Datalist更新
        mData.詳細行リスト = New List(Of c記録系_基本)

        Dim Count As Integer = 行データリスト.Count

        Dim k As Integer = 1
        For Each Gyodata As c記録系_基本 In 行データリスト
            Gyodata.Seq番号 = k
            k += 1
            mData.詳細行リスト.Add(Gyodata)
        Next
    End Sub

    ''' <summary>
    ''' Stacks every row control top to bottom by its height, hidden ones included.
    ''' </summary>
    Private Sub 行幅変更()
        Dim GyoCtl As My記録系_行_基本
        行位置 = 0
        For Each xtra As Control In 画面_Pnl追加行.Controls
            GyoCtl = CType(xtra, My記録系_行_基本)
            GyoCtl.Top = 行位置
            行位置 = 行位置 + GyoCtl.Height
        Next
    End Sub

    ''' <summary>
    ''' Adds a row dated the 1st of the selected month, today for "すべて", or 対象年月日 when nothing is
    ''' selected. Its 行番号 is Max行番号+1, its Seq番号 is Count+1, and a new GUID is the 更新キー linking it
    ''' to its control. Ascending order appends it and jumps to the last page; any other order
    ''' inserts it at the top of page one.
    ''' </summary>
    Public Overridable Sub btn行追加Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Gdata As New c記録系_基本

        Dim cD As cComboData = TryCast(Me.画面_cmb対象年月.SelectedItem, cComboData)
        If cD IsNot Nothing Then
            If cD.内部キー <> "" And cD.内部キー <> "すべて" Then
                Dim ymdStr01 As String = DateJp.元To01(cD.内部キー)
                Dim ymd As Date = DateJp.CDate(Mid(ymdStr01, 1, 4) & "/" & Mid(ymdStr01, 5, 2) & "/01 0:00:00")
                Gdata.年月日 = ymd
            Else
                Gdata.年月日 = fc.d日付関係.当日
            End If
        Else
            Gdata.年月日 = 対象年月日
        End If

        Max行番号 = Max行番号 + 1
        Gdata.行番号 = Me.Max行番号

        Gdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Gdata.Seq番号 = 行データリスト.Count + 1
        If PropRes.LoginUserId <> "admin" Then
            Gdata.報告者 = PropRes.LoginUserId
        End If
        ' Copies the stay flags from the selected user's schedule entry; when no entry matches, a
        ' new empty entry is used.
        If fc.Is老健版 Then
            Dim Scheduleinfo As New cデータ_利用者_スケジュール情報.cスケジュール情報
            For Each info As cデータ_利用者_スケジュール情報.cスケジュール情報 In mスケジュールList
                If info.FK_利用者 = mFirstCare_共通情報.Selected利用者Key Then
                    Scheduleinfo = info
                    Exit For
                End If
            Next
            If Scheduleinfo.Is入所 Then Gdata.Is入所 = "1"
            If Scheduleinfo.Is短期 Then Gdata.Is短期 = "1"
            If Scheduleinfo.Is通所 Then Gdata.Is通所 = "1"
        End If

        Gdata.印刷オプション = "1"
        Gdata.更新キー = System.Guid.NewGuid.ToString()
        Dim idx_Select As Integer = 0
        Dim j As Integer = 0
        If Me.画面_rb昇順.Checked Then
            行データリスト.Add(Gdata)
        Else
            行データリスト.Insert(0, Gdata)
            Me.表示開始行数 = 0
            Me.表示開始桁 = 0
        End If

        データ年月検索()
        If Me.画面_rb昇順.Checked Then
            Call btn末尾_Click(Nothing, Nothing)
            j = Me.Ctl現在表示行数
        End If

        m画面_詳細_選択行 = Nothing
        ' j is 0 for a row inserted at the top, or the last visible control after the jump to the
        ' last page.
        m画面_詳細_選択行 = CType(画面_Pnl追加行.Controls(j), My記録系_行_基本)
        m画面_詳細_選択行.Focus()
        ' Marks the control changed so 行Screen2Data carries IsUpdate into the row for saving and
        ' history.
        m画面_詳細_選択行.IsUpdate = True
        m画面_詳細_選択行._Selected = True
        Call 行_Click(m画面_詳細_選択行, Nothing)

        Call 行幅変更()
        画面_Pnl追加行ベース.ScrollControlIntoView(m画面_詳細_選択行)

        Me.IsUpdate = True
    End Sub
    ''' <summary>
    ''' Records the selected row's 更新キー in mData.削除行リスト so the save can delete it, removes it from
    ''' the list and redraws.
    ''' </summary>
    Public Overridable Sub btn行削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Dim Idx_lst As Integer = 0
        For Idx_lst = 0 To 行データリスト.Count - 1
            If m画面_詳細_選択行._更新キー = 行データリスト(Idx_lst).更新キー Then
                Me.mData.削除行リスト.Add(行データリスト(Idx_lst).更新キー)
                Exit For
            End If
        Next
        行データリスト.RemoveAt(Idx_lst)

        m画面_詳細_選択行 = Nothing
        データ年月検索()
        Me.IsUpdate = True
    End Sub


    ''' <summary>
    ''' Swaps the selected row with the entry before it in 行データリスト. The top check uses the filtered
    ''' list, and the row's position is found by 更新キー.
    ''' </summary>
    Public Overridable Sub btn上移動Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Idx_selected As Integer = 0
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        '上位置に行が存在するかチェック
        If m画面_詳細_選択行.行番号 = 行データ検索後リスト(0).行番号 Then
            MsgBox("最上段の行を選択しています。")
            Me.IsUpdate = True
            Exit Sub
        End If

        'データ上での行位置を探求する。
        For Idx_selected = 0 To 行データリスト.Count - 1
            If m画面_詳細_選択行._更新キー = 行データリスト(Idx_selected).更新キー Then
                Exit For
            End If
        Next

        '行の入れ替え
        行データリスト.Reverse(Idx_selected - 1, 2)

        '選択行補正用行位置取得
        Call My行選択解除()
        ' Rows still carry their pre-swap 行番号, so this picks the control that showed the upper
        ' neighbour, which shows the moved row once データ年月検索 redraws.
        For Each xtra As Control In 画面_Pnl追加行.Controls
            Dim GyoCont As My記録系_行_基本 = CType(xtra, My記録系_行_基本)
            If GyoCont.行番号 = 行データリスト(Idx_selected).行番号 Then
                GyoCont.Focus()
                GyoCont._Selected = True
                m画面_詳細_選択行 = New My記録系_行_基本
                m画面_詳細_選択行 = GyoCont
            End If
        Next
        ' No visible control matched, meaning the neighbour sits on the previous page; when one
        ' exists, step back a page and select its last control.
        If m画面_詳細_選択行 Is Nothing Then
            If 表示開始行数 >= 30 Then
                表示開始行数 = 表示開始行数 - 表示行数
                表示開始桁 -= 1
                m画面_詳細_選択行 = TryCast(画面_Pnl追加行.Controls(表示行数 - 1), My記録系_行_基本)
                m画面_詳細_選択行.Focus()
                m画面_詳細_選択行._Selected = True
            End If
        End If
        データ年月検索()
        Me.IsUpdate = True
    End Sub
    ''' <summary>
    ''' Mirror of the move-up handler: swaps the selected row with the entry after it and keeps the
    ''' selection on the moved row.
    ''' </summary>
    Public Overridable Sub btn下移動Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Idx_selected As Integer = 0
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        '下位置に行が存在するかチェック
        If m画面_詳細_選択行.行番号 = 行データ検索後リスト(行データ検索後リスト.Count - 1).行番号 Then
            MsgBox("最下段の行を選択しています。")
            Me.IsUpdate = True
            Exit Sub
        End If

        'データ上での行位置を探求する。
        For Idx_selected = 0 To 行データリスト.Count
            If m画面_詳細_選択行._更新キー = 行データリスト(Idx_selected).更新キー Then
                Exit For
            End If
        Next

        '行の入れ替え
        行データリスト.Reverse(Idx_selected, 2)

        '選択行補正用行位置取得
        Call My行選択解除()
        For Each xtra As Control In 画面_Pnl追加行.Controls
            Dim GyoCont As My記録系_行_基本 = CType(xtra, My記録系_行_基本)
            If GyoCont.行番号 = 行データリスト(Idx_selected).行番号 Then
                GyoCont.Focus()
                GyoCont._Selected = True
                m画面_詳細_選択行 = New My記録系_行_基本
                m画面_詳細_選択行 = GyoCont
            End If
        Next
        If m画面_詳細_選択行 Is Nothing Then
            ' Advances a page only when the filtered count exceeds 表示開始行数+10, then selects the
            ' first control.
            If 行データ検索後リスト.Count > 表示開始行数 + 10 Then
                表示開始行数 = 表示開始行数 + 表示行数
                表示開始桁 += 1
                m画面_詳細_選択行 = TryCast(画面_Pnl追加行.Controls(0), My記録系_行_基本)
                m画面_詳細_選択行.Focus()
                m画面_詳細_選択行._Selected = True
            End If
        End If
        データ年月検索()
        Me.IsUpdate = True
    End Sub

    Public Sub 行_sizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call 行幅変更()

    End Sub

    ''' <summary>
    ''' Takes the control flagged _Selected as the current row, the last one when several are
    ''' flagged; sender is not used.
    ''' </summary>
    Public Sub 行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim GyoControl As My記録系_行_基本
        For Each xtra As Control In 画面_Pnl追加行.Controls
            GyoControl = CType(xtra, My記録系_行_基本)
            If GyoControl._Selected = True Then
                m画面_詳細_選択行 = New My記録系_行_基本
                m画面_詳細_選択行 = GyoControl
                _選択行 = GyoControl
            End If
        Next
    End Sub


    Private m画面_詳細_行 As My記録系_行_基本
    Private m画面_詳細_選択行 As My記録系_行_基本
    Public _選択行 As My記録系_行_基本
    Public 削除行リスト As List(Of String)
    Private 行位置 As Integer

    ''' <summary>
    ''' Clears the highlight flags but keeps m画面_詳細_選択行, so delete and move still act on the row
    ''' last clicked.
    ''' </summary>
    Public Sub 行_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '選択項目を未選択にする
        Dim GyoControl As My記録系_行_基本
        For Each xtra As Control In 画面_Pnl追加行.Controls
            GyoControl = CType(xtra, My記録系_行_基本)
            If GyoControl._Selected = True Then
                GyoControl._Selected = False
            End If
        Next

    End Sub
    Public Sub My行選択解除()
        '選択項目の解除
        m画面_詳細_選択行 = Nothing
        Dim GyoControl As My記録系_行_基本
        For Each xtra As Control In 画面_Pnl追加行.Controls
            GyoControl = CType(xtra, My記録系_行_基本)
            GyoControl._Selected = False
        Next
    End Sub


    Public Overridable Sub rb降順_Click(sender As Object, e As EventArgs)
        m記録系_番号ソートフラグ = False
        Sort("降順")
    End Sub
    Public Overridable Sub rb昇順_Click(sender As Object, e As EventArgs)
        m記録系_番号ソートフラグ = False
        Sort("昇順")
    End Sub
    Private Sub rb番号順_Click(sender As Object, e As EventArgs)
        m記録系_番号ソートフラグ = True

        Sort("番号順")
    End Sub
    ''' <summary>
    ''' List.Sort uses the rows' own comparison, and 降順 reverses the result; 昇順 and 番号順 differ only
    ''' through m記録系_番号ソートフラグ, which is set before this call. After resetting to page one, a
    ''' descending sort selects the first row, and the others jump to the last page and select its
    ''' last visible row.
    ''' </summary>
    Private Sub Sort(ByVal Str As String)
        If 行データリスト Is Nothing Then Exit Sub
        行データリスト.Sort()
        If Str = "降順" Then 行データリスト.Reverse()
        Me.表示開始行数 = 0
        Me.表示開始桁 = 0
        データ年月検索()
        My行選択解除()
        m画面_詳細_選択行 = Nothing
        If Str = "降順" Then
            m画面_詳細_行 = CType(画面_Pnl追加行.Controls(0), My記録系_行_基本)
        Else
            Call btn末尾_Click(Nothing, Nothing)
            m画面_詳細_行 = CType(画面_Pnl追加行.Controls(Ctl現在表示行数), My記録系_行_基本)
        End If
        画面_Pnl追加行ベース.ScrollControlIntoView(m画面_詳細_行)
        m画面_詳細_行.Focus()
        m画面_詳細_行._Selected = True
        行_Click(m画面_詳細_行, Nothing)
    End Sub
    ''' <summary>
    ''' A new month choice clears the selection, stores the key in Selected年月 and restarts at page
    ''' one.
    ''' </summary>
    Private Sub cmb対象年月_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My行選択解除()
        Dim cD As cComboData = CType(画面_cmb対象年月.SelectedItem, cComboData)
        If cD IsNot Nothing Then
            Selected年月 = cD.内部キー
        End If
        Me.表示開始行数 = 0
        Me.表示開始桁 = 0
        データ年月検索()
    End Sub

    ''' <summary>
    ''' Rebuilds the filtered list, first saving control edits unless called from 行Load. 行番号 is
    ''' renumbered from 1 within the filter, so it is a display position; 更新キー is the stable
    ''' identity. A month choice keeps rows dated from its 1st through the day 月末 returns.
    ''' </summary>
    Public Overridable Sub データ年月検索(Optional 利用者Click時 As Boolean = False)
        行データ検索後リスト.Clear()
        If 利用者Click時 = False Then
            行Screen2Data()
        End If

        If Selected年月 = "すべて" Or Selected年月 = "" Then
            Dim count As Integer = 1
            For Each row As c記録系_基本 In Me.行データリスト
                row.行番号 = count
                count += 1
                Me.行データ検索後リスト.Add(row)
            Next
        Else
            Dim ymd As Date
            Dim strymd As Date
            Dim ymdStr01 As String = DateJp.元To01(Selected年月)
            strymd = DateJp.CDate(Mid(ymdStr01, 1, 4) & "/" & Mid(ymdStr01, 5, 6) & "/01 0:00:00")
            ymd = fc.d日付関係.月末(strymd)
            Dim count As Integer = 1

            For Each row As c記録系_基本 In Me.行データリスト
                If row.年月日 >= strymd And row.年月日 <= ymd Then
                    row.行番号 = count
                    count += 1
                    Me.行データ検索後リスト.Add(row)
                End If
            Next
        End If
        ' IsUpdate is captured before redrawing, so 行Data2Screen can restore it after control
        ' events fire.
        Call Update状態Check()
        Call 行Data2Screen()
    End Sub
    Public Overridable Sub 老健版サービス検索()

    End Sub
    Public Sub Update状態Check()
        If IsUpdate = True Then
            update状態 = True
        Else
            update状態 = False
        End If
    End Sub
    Public update状態 As Boolean = False
    ''' <summary>
    ''' The page is changed before 行Screen2Data, which works because that call matches rows by 更新キー
    ''' rather than by page position.
    ''' </summary>
    Private Sub btn先頭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Update状態Check()
        Me.表示開始行数 = 0
        Me.表示開始桁 = 0
        Call 行Screen2Data()
        Call 行Data2Screen()


    End Sub
    Private Sub btn前の件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Update状態Check()

        ' Clamps the start at 0, while 表示開始桁 is decremented regardless.
        If Me.表示開始行数 < Me.表示行数 Then
            Me.表示開始行数 = 0
        Else
            Me.表示開始行数 = Me.表示開始行数 - Me.表示行数
        End If
        Me.表示開始桁 -= 1
        Call 行Screen2Data()
        Call 行Data2Screen()

    End Sub

    Private Sub btn次の件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Update状態Check()
        Me.表示開始行数 = Me.表示開始行数 + Me.表示行数
        Me.表示開始桁 += 1
        Call 行Screen2Data()
        Call 行Data2Screen()
    End Sub

    ''' <summary>
    ''' Page = floor(Count/30): 45 rows gives page 1 (start 30); 60 rows gives start 60, equal to
    ''' the count, so it steps back to start 30 on page 1.
    ''' </summary>
    Private Sub btn末尾_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Update状態Check()
        Me.表示開始桁 = Math.Floor(行データ検索後リスト.Count / 表示行数)
        Me.表示開始行数 = Me.表示開始桁 * Me.表示行数

        If Me.行データ検索後リスト.Count = Me.表示開始行数 Then
            Me.表示開始行数 = Me.表示開始行数 - Me.表示行数
            Me.表示開始桁 -= 1
        End If
        Call 行Screen2Data()

        Call 行Data2Screen()
    End Sub

    ''' <summary>
    ''' User key last loaded by カテゴリ別共通リスト_Click, used to ignore clicks on the same user.
    ''' </summary>
    Public Old_Selected利用者Key As String

End Class
