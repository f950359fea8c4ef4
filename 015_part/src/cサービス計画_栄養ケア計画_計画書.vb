' Drives the nutrition care plan document screen: it owns the form, loads and saves one plan
' record in mData, and spreads that plan's short-term goal rows over three panels, one per goal
' category. The rows live in the shared 行データ_リスト on the data class. InvokeClearData empties it,
' InvokeData2Screen hands each panel the rows for its 短期目標_分類, and InvokeScreen2Data rebuilds the
' list from the panels in Myパネル_ALL order. Clicking a panel makes it the selected panel, and
' パネルボタン制御 then enables the delete and move buttons from that panel's row selection.
Imports FCLib

Public Class cサービス計画_栄養ケア計画_計画書
    Inherits c島村_画面_基本_パターン01

    'データベース用定数
    Public Const DB_TBL_NAME As String = "T_サービス計画_栄養ケア計画_計画書"

    Private WithEvents クライアントForm As fサービス計画_栄養計画管理_計画書

    'データ用変数
    Private mData As cデータ_サービス計画_栄養ケア計画_計画書

    'コントロール用変数
    Private Selected栄養ケア計画_計画書_パネル As My栄養ケア計画_計画書_パネルV5

    'Client_Formでは宣言できない
    Public ReadOnly Property Myパネル_ALL() As My栄養ケア計画_計画書_パネルV5()
        Get
            ' Builds a new array on each call. The order V51, V52, V53 is the order in which rows
            ' are collected and numbered in InvokeScreen2Data.
            With クライアントForm
                Return New My栄養ケア計画_計画書_パネルV5() {.My栄養ケア計画_計画書_パネルV51, _
                                                   .My栄養ケア計画_計画書_パネルV52, _
                                                   .My栄養ケア計画_計画書_パネルV53}
            End With
        End Get
    End Property

#Region " Get画面情報() が使用する変数、プロパティ "
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return 画面_My_Form
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return 画面_My_利用者パネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return 画面_My_DataSelectList
        End Get
    End Property

#End Region

#Region " 画面個別設定 "
    Public ReadOnly Property 画面_My_Form As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public ReadOnly Property 画面_My_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public ReadOnly Property 画面_My_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    ''' <summary>
    ''' PageButtonは制御対象外だよということを知らせる為のProperty
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 画面_My_Pagebuttons As My栄養ケア計画PageButtonV5
        Get
            Return クライアントForm.My栄養ケア計画PageButtonV51
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The page buttons are put into m無視するコントロール before handlers are attached and before
    ''' CreateControlList runs, so they are in place when the control list is built. V51 starts as
    ''' the selected panel, so the delete and move buttons have a target before any panel is
    ''' clicked. The same control list feeds both the context menu and mData.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fサービス計画_栄養計画管理_計画書()
        Selected栄養ケア計画_計画書_パネル = クライアントForm.My栄養ケア計画_計画書_パネルV51
        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = 画面_My_Pagebuttons
        '各イベントハンドラの追加処理
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim ArrLstDB = MyBase.CreateControlList
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, ArrLstDB)
        mData = New cデータ_サービス計画_栄養ケア計画_計画書(ArrLstDB, DB_TBL_NAME)
    End Sub

    Public Overrides Sub 新規作成時の処理()
        MyBase.新規作成時の処理()
        With クライアントForm
            ' A new record starts dated NewDate and is flagged as changed.
            .date作成変更日._My日付 = NewDate
            Me.IsUpdate = True
        End With
    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        ' The current user's key and name are copied into mData before it is handed to the print
        ' object.
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
        Dim clsPrint As c印刷_サービス計画_栄養サービス計画_計画書 = New c印刷_サービス計画_栄養サービス計画_計画書(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mData)
        clsPrint.DoPrint()
        Return True
    End Function


    ''' <summary>
    ''' Cancelling the category dialog adds nothing. The new row goes to the panel of the chosen
    ''' category, whichever panel is currently selected.
    ''' </summary>
    Public Sub btn行追加Click(sender As Object, e As System.EventArgs)

        Dim 分類 As cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類
        Using Dlg As Dlgサービス計画_栄養ケア計画_短期目標分類選択 = New Dlgサービス計画_栄養ケア計画_短期目標分類選択()
            With Dlg
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                If .rb栄養補給_食事.Checked Then
                    分類 = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養補給__食事
                ElseIf .rb栄養食事相談.Checked Then
                    分類 = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談
                ElseIf .rb多職種による課題の解決など.Checked Then
                    分類 = cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など
                End If

                With クライアントForm
                    Select Case 分類
                        Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養補給__食事
                            .My栄養ケア計画_計画書_パネルV51.行追加(sender, e)
                        Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.栄養食事相談
                            .My栄養ケア計画_計画書_パネルV52.行追加(sender, e)
                        Case cデータ_サービス計画_栄養ケア計画_計画書_短期目標.enum_分類.多職種による課題の解決など
                            .My栄養ケア計画_計画書_パネルV53.行追加(sender, e)
                    End Select
                End With
            End With
        End Using
    End Sub

    Public Sub btn行削除Click(sender As Object, e As System.EventArgs)
        ' Deleting or moving a row changes its position, so the button states are recomputed
        ' afterwards.
        Selected栄養ケア計画_計画書_パネル.行削除(sender, e)
        パネルボタン制御()
    End Sub

    Private Sub btn上移動Click(sender As Object, e As System.EventArgs)
        Selected栄養ケア計画_計画書_パネル.上下移動(sender, e, True)
        パネルボタン制御()
    End Sub

    Private Sub btn下移動Click(sender As Object, e As System.EventArgs)
        Selected栄養ケア計画_計画書_パネル.上下移動(sender, e, False)
        パネルボタン制御()
    End Sub

    Public Overrides Sub 利用者リスト更新()
        ' Before the base refresh, the user's latest plan number and latest date are updated from
        ' this table's 計画書番号 and 作成変更日 columns.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "計画書番号", "栄養ケア計画_最新計画書番号", "作成変更日", "栄養ケア計画_最新作成変更日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub
    Public Overrides Sub InvokeDataSelectListChanged_Load前()
        With クライアントForm
            If Me.Selected栄養ケア計画_計画書_パネル Is Nothing Then Exit Sub
            ' Clearing the selected row before a different record loads leaves delete and move
            ' disabled.
            Me.Selected栄養ケア計画_計画書_パネル.選択行 = Nothing
            パネルボタン制御()

        End With
    End Sub

    Public Overrides Sub InvokeMakeList(
                  Optional findStr As String = "",
                  Optional key1 As String = "",
                  Optional key2 As String = "",
                  Optional key3 As String = "",
                  Optional key4 As String = "",
                  Optional orderStr As String = "")

        ' Only the selected user's plans are listed, newest 計画書番号 first. Single quotes in the key
        ' are doubled so the filter string stays well formed.
        mViewList = cデータ_基本.MakeList(Of cデータ_サービス計画_栄養ケア計画_計画書)(
           DB_TBL_NAME, _
           String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")),
           "[計画書番号] desc", "")

        MyBase.InvokeMakeList("", "", "", "", "", "")

    End Sub
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        With DirectCast(d, cデータ_サービス計画_栄養ケア計画_計画書)
            ' The label is the two-digit plan number, a space and the Japanese-era date, so plan 3
            ' shows as "03 " followed by the date. The item value is 更新キー.
            Return New cComboData(
                .計画書番号.ToString("00") & " " & fc.d日付関係.和暦YMD(.作成変更日, False),
                .更新キー)
        End With
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            ' Each panel is emptied, and the shared row list is replaced with an empty list so the
            ' previous record's rows cannot reach the next load.
            For Each p As My栄養ケア計画_計画書_パネルV5 In Myパネル_ALL
                p.行ClearData()
            Next
            cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト = New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)
        End With
        Return MyBase.InvokeClearData()
    End Function
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            ' The table is hidden while all three panels are rebuilt and shown again afterwards.
            .Tbl_栄養ケア.Visible = False
            For Each p As My栄養ケア計画_計画書_パネルV5 In Myパネル_ALL

                ' Each panel receives the rows returned for its own 短期目標_分類.
                p.行Data2Screen(cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト(p.短期目標_分類).ToArray(), False)
                If p.画面_Pnl追加行.Controls.Count = 0 Then
                    'データが無い場合の空白パネルへの追加行挿入
                    p.行追加(.btn行追加, Nothing)
                    ' An empty panel gets one blank row that is left unselected, so no row looks
                    ' chosen after loading.
                    p.選択行._Selected = False
                End If

            Next

            .Tbl_栄養ケア.Visible = True

        End With
        ' Filling the screen must not count as an edit, so the changed flag is reset last.
        Me.IsUpdate = False
    End Sub

    ''' <summary>
    ''' Rows are numbered continuously across panels in Myパネル_ALL order. For example, two rows in
    ''' V51 and one in V52 get 表示SEQ番号 1, 2 and 3. The working array starts as a copy of the old
    ''' list, and ReDim Preserve sizes it to exactly the rows written, which drops any old entries
    ''' beyond them.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data Then Return False
        '最新データの取得
        Dim array行データ As cデータ_サービス計画_栄養ケア計画_計画書_短期目標() = cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト.ToArray
        '計画書の行データの入った配列に表示順通りに挿入してゆく 
        Dim dataIndex As Integer
        Dim 新表示順 As cデータ_基本()
        Dim 半端パネル As My栄養ケア計画_計画書_パネルV5
        Dim 半端 As cデータ_基本
        Dim 行データ As cデータ_サービス計画_栄養ケア計画_計画書_短期目標

        With クライアントForm
            dataIndex = 0
            For Each 半端パネル In Myパネル_ALL
                新表示順 = 半端パネル.行Screen2Data()
                For Each 半端 In 新表示順
                    行データ = TryCast(半端, cデータ_サービス計画_栄養ケア計画_計画書_短期目標)
                    行データ.表示SEQ番号 = dataIndex + 1
                    行データ.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    ReDim Preserve array行データ(dataIndex)
                    array行データ(dataIndex) = 行データ
                    dataIndex += 1
                Next

            Next
        End With
        ' When no panel has rows, the array would still hold the old list, so it is replaced with
        ' an empty array.
        If dataIndex = 0 Then array行データ = New cデータ_サービス計画_栄養ケア計画_計画書_短期目標() {}

        '収集したデータの格納
        cデータ_サービス計画_栄養ケア計画_計画書.行データ_リスト = New List(Of cデータ_サービス計画_栄養ケア計画_計画書_短期目標)(array行データ)
        Return True

    End Function
    'リスト個々の値　値チェック処理
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        With mData
            ' 作成変更日 is the only required field. On failure a message is shown, focus moves to the
            ' date control, and saving stops.
            If mAdo.isNullDate(.作成変更日.Date) Then
                MsgBox("作成（変更）日が入力されていません。")
                クライアントForm.date作成変更日.Focus()
                Return False
            End If
        End With
        Return True
    End Function

#Region " イベントハンドラーAddhandler 繰り返し処理無し"
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        Dim mypnl As My栄養ケア計画_計画書_パネルV5
        '栄養ケア計画_計画書パネル_値変更
        With クライアントForm
            ' Any text change in a panel goes through the shared change handling.
            For Each mypnl In Myパネル_ALL
                AddHandler mypnl.TextChanged, AddressOf Event_値変更
            Next
            AddHandler .My栄養ケア計画_計画書_パネルV51.Click, AddressOf 行_選択_1
            AddHandler .My栄養ケア計画_計画書_パネルV52.Click, AddressOf 行_選択_2
            AddHandler .My栄養ケア計画_計画書_パネルV53.Click, AddressOf 行_選択_3

            AddHandler .btn行追加.Click, AddressOf btn行追加Click
            AddHandler .btn行削除.Click, AddressOf btn行削除Click
            AddHandler .btn上移動.Click, AddressOf btn上移動Click
            AddHandler .btn下移動.Click, AddressOf btn下移動Click
            ' The page buttons' clicking event is cancellable, and its result is decided in
            ' クライアントForm_計画書PageButtonsCliking.
            AddHandler .My栄養ケア計画PageButtonV51._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking

        End With
    End Sub

    Private Sub 行_選択_1(sender As Object, e As EventArgs)
        行_選択(クライアントForm.My栄養ケア計画_計画書_パネルV51)
    End Sub
    Private Sub 行_選択_2(sender As Object, e As EventArgs)
        行_選択(クライアントForm.My栄養ケア計画_計画書_パネルV52)
    End Sub
    Private Sub 行_選択_3(sender As Object, e As EventArgs)
        行_選択(クライアントForm.My栄養ケア計画_計画書_パネルV53)
    End Sub

    Private Sub 行_選択(mypnl As My栄養ケア計画_計画書_パネルV5)
        Me.Selected栄養ケア計画_計画書_パネル = mypnl
        パネルボタン制御()
    End Sub

    Public Sub パネルボタン制御()

        Dim bl選択行有り As Boolean = True
        If Me.Selected栄養ケア計画_計画書_パネル Is Nothing Then
            bl選択行有り = False
        ElseIf Me.Selected栄養ケア計画_計画書_パネル._Is行_未選択 Then
            bl選択行有り = False
        End If
        With クライアントForm
            ' Up is enabled only when a row is selected and it is not the first row. Down is
            ' enabled only when a row is selected and it is not the last row. Delete needs only a
            ' selected row. The If results of 1 and 0 convert to True and False.
            .btn上移動.Enabled = If(bl選択行有り AndAlso _
                                  (Not (Me.Selected栄養ケア計画_計画書_パネル._Is行_先頭行_選択中)), _
                                  1, 0)
            .btn下移動.Enabled = If(bl選択行有り AndAlso _
                                  (Not (Me.Selected栄養ケア計画_計画書_パネル._Is行_最後尾_選択中)), _
                                  1, 0)

            .btn行削除.Enabled = bl選択行有り
        End With

    End Sub

    Private Sub クライアントForm_計画書PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)

        'カテゴリ別共通リスト_Clicking 処理
        Dim cancel As Boolean
        カテゴリ別共通リスト_Clicking(cancel)
        ' Whatever the shared category-list check decides is passed back through the ByRef flag to
        ' cancel the page change.
        isCancel = cancel

    End Sub

#End Region

#Region " AddHandler イベント"

    Public Overrides Sub Event_値変更(sender As Object, e As EventArgs)
        MyBase.Event_値変更(sender, e)
        ' After the base change handling, RadioButtonTabStopSet runs on the control that raised
        ' the change.
        RadioButtonTabStopSet(sender)
    End Sub

#End Region


End Class
