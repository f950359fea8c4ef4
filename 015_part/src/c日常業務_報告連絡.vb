' Keeps the daily report-and-contact records for a single chosen day as a paged list of row
' controls on a record screen, built on the shared record-screen base class. The base class drives
' paging, sorting, row add/delete, loading and saving through the overridden properties, which
' hand it this form's controls. Changing the date picker resets paging, refreshes the era and date
' labels, and calls データ年月検索. データ年月検索 first writes the screen back into the data list, then keeps
' the records for that day and redraws. Invoke行Data2Screen and Invoke行Screen2Data convert one row
' at a time. The sort order is kept in PropIni between sessions.
Option Strict On
Imports System.Windows.Forms
Imports FCLib.mAdo
Imports FCLib
Imports FCLib.fc

Public Class c日常業務_報告連絡
    Inherits c画面_記録系クラス_基本

#Region " ローカル変数 "

    ''' <summary>
    ''' The form must be created first, because AddHandler_Sub attaches handlers to controls on it.
    ''' </summary>
    Public Sub New()

        クライアントForm = New f日常業務_報告連絡

        カテゴリ別共通リスト_非表示()
        Init画面Cntrls()

        AddHandler_Sub()


        Run.クライアントForm = クライアントForm 'ActiveReport1_ReportStart関数で印刷する場合に必要('クライアントForm_Create()等の一般的な書き方
        Run.クライアントFormLoadCompeted = True


        'リスト作成
        Dim m As List(Of cItemData) = CreateControlList()


        'データ
        myData = New c記録系データ_日常業務_報告連絡
        '作成
        For nn As Integer = 0 To 表示行数 - 1
            ' Creates 表示行数 row controls, each set up by 行Init with its zero-based index; with 表示行数
            ' of 10 the indices run 0 to 9.
            Dim Gyo As New My日常業務_報告連絡_行
            行Init(Gyo, nn)
        Next

        'クライアントFormで使用するComboBoxアイテムをカスタマイズする場合は
        aHistoryComboItemsManager = New HistoryComboItemsManager
        ' Registers one history combo entry, pairing the key 分類 with the label 日常業務（分類）.
        With aHistoryComboItemsManager.listHistoryComboItems
            .Add(New HistoryComboItem("分類", "日常業務（分類）"))
        End With

        ' The date labels start blank and are filled only by クライアントForm_Date対象年月Changed.
        With クライアントForm
            .lbl元号.Text = d日付関係.Get元号()
            .lbl年月_年.Text = ""
            .lbl年月_月.Text = ""
            .lbl年月_日.Text = ""
            .lbl年月_曜日.Text = ""
        End With

    End Sub
#End Region


#Region " myプロパティ "
    Private WithEvents クライアントForm As f日常業務_報告連絡

#End Region


#Region " myオーバーライドプロパティ "
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
#End Region

    Public Overrides ReadOnly Property DB_TBL_NAME As String
        Get
            Return "T_日常業務_報告連絡"
        End Get
    End Property

#Region " myオーバーライド画面プロパティ "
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
    ''' Returns a new RadioButton that is not on the form, so anything the base class sets on it has
    ''' no visible effect.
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
    ''' As with 画面_rb番号順, a fresh Button is returned on each call, so enabling it in
    ''' InvokeEnabledControls changes nothing on screen.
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

#End Region


#Region " myデータ保存系 "

    Private myData As c記録系データ_日常業務_報告連絡
    Private my詳細行 As My日常業務_報告連絡_行
    ''' <summary>
    ''' Last date chosen in the picker; the default Nothing means no date was chosen yet, and
    ''' program start then falls back to today.
    ''' </summary>
    Private Now対象年月 As DateTime = Nothing

    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return myData
        End Get
    End Property

#End Region
#Region " myオーバーライド印刷メソッド "


    Private m印刷処理クラス As c印刷_日常業務_報告連絡管理
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class takes the current form and the detail row list as they are when it is
        ' created.
        m印刷処理クラス = New c印刷_日常業務_報告連絡管理(クライアントForm, mData.詳細行リスト)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
#End Region

#Region " myオーバーライドイベント "
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        ' Restores the previously chosen date when there is one; setting the picker also fires the
        ' date-changed handler, which loads the rows.
        If isNullDate(Now対象年月) Then
            クライアントForm.Date対象年月日._My日付 = d日付関係.当日(False)
        Else
            クライアントForm.Date対象年月日._My日付 = Now対象年月
        End If

        ' Printing is allowed only once a detail row list exists.
        If mData.詳細行リスト Is Nothing Then
            クライアントForm.btn印刷.Enabled = False
        Else
            クライアントForm.btn印刷.Enabled = True
        End If

        ' An empty setting and 降順 both select descending order; any value other than these and 昇順
        ' leaves both radio buttons untouched.
        If PropIni.日常業務_報告連絡_表示順 = "" OrElse PropIni.日常業務_報告連絡_表示順 = "降順" Then
            画面_rb降順.Checked = True
        ElseIf PropIni.日常業務_報告連絡_表示順 = "昇順" Then
            画面_rb昇順.Checked = True
        End If
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.My日常業務_報告連絡PageButton1._MyButtonsClicking, AddressOf クライアントForm_報告連絡PageButtonsCliking
        AddHandler クライアントForm.Date対象年月日._MyTextChanged, AddressOf クライアントForm_Date対象年月Changed
    End Sub
#End Region

#Region " myオーバーライドInvokeメソッド "
    '--------------------------------------------------------------------------------------------------------
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        ' Runs after the base class, so these controls end up enabled whatever isEnabled is.
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        '対象年月カレンダードロップを常に使用OKとする
        画面_cmb対象年月.Enabled = True

        '行追加、行削除もOKとする
        画面_btn行追加.Enabled = True
        画面_btn行削除.Enabled = True

        画面_btn上移動.Enabled = True
        画面_btn下移動.Enabled = True
    End Sub
    '---------------------------------------------------------------------------------------------
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()
        ' Loads the whole table; both filter arguments are empty strings.
        mData.LoadInf(DB_TBL_NAME, "", "")
    End Sub
    '----------------------------------------------------------------
    Public Overrides Sub Invoke行Data2Screen(n As Integer, GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Data2Screen(n, GyoCtl)

        Dim GyoCtl2 As My日常業務_報告連絡_行
        GyoCtl2 = CType(GyoCtl, My日常業務_報告連絡_行)
        ' With the "0##" format, 5 becomes "No:005" and 12 becomes "No:012".
        GyoCtl2.画面_行番号lbl.Text = "No:" & Format(行データ検索後リスト(n)._表示用番号, "0##")
        If isNullDate(行データ検索後リスト(n).時刻) Then
            ' The blank time shows as the mask placeholder, which Invoke行Screen2Data turns back
            ' into DateTime.MinValue.
            GyoCtl2.時刻.Text = "  :  "
        Else
            GyoCtl2.時刻.Text = CStr(行データ検索後リスト(n).時刻)
        End If
        ' A substring match, so the stored values 分類名 and 利用者名 both match; when neither matches,
        ' the radio buttons keep their current state.
        If InStr(行データ検索後リスト(n).表示区分, "分類") > 0 Then
            GyoCtl2.rb分類.Checked = True
        ElseIf InStr(行データ検索後リスト(n).表示区分, "利用者") > 0 Then
            GyoCtl2.rb利用者.Checked = True
        End If
        GyoCtl2._p表示色 = 行データ検索後リスト(n).表示色

    End Sub

    Public Overrides Function ClsSaveData() As Boolean
        ' Returns True whatever happens in SaveInf.
        mData.SaveInf(DB_TBL_NAME)
        Return True
    End Function
    '----------------------------------------------------------------
    ''' <summary>
    ''' 利用者個人毎の計画書作成日を更新する
    ''' </summary>
    '''<remarks>継承クラス毎の処理を実行する事</remarks>
    '----------------------------------------------------------------
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME, "", "報告連絡_回数",
                                "年月日", "報告連絡_最新作成日", True, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    '----------------------------------------------------------------------------------------------
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)

        '------------------------------------
        Dim my As c記録系_基本
        my = GyoData
        'myオーバーライドメソッド
        Dim GyoCtl2 As My日常業務_報告連絡_行
        GyoCtl2 = CType(GyoCtl, My日常業務_報告連絡_行)
        ' With no user selected, both the name and the key are cleared; otherwise the name comes
        ' from the combo text and the key from the selected cComboData.
        If GyoCtl2.画面_利用者名.SelectedIndex < 0 Then
            my.姓名 = ""
            my.FK_利用者 = ""
        Else
            Dim cd As cComboData = CType(GyoCtl2.画面_利用者名.SelectedItem, cComboData)
            my.姓名 = GyoCtl2.画面_利用者名.Text
            my.FK_利用者 = cd.内部キー
        End If
        my.年月日 = GyoCtl2.年月日._My日付
        If GyoCtl2.時刻.TextBox1.Text = "  :  " Then
            my.時刻 = DateTime.MinValue
        Else
            ' Builds the time from the row's own date in western year-month-day form, a space and
            ' the time text, then parses the result with DateJp.CDate.
            my.時刻 = DateJp.CDate(d日付関係.西暦YMD(GyoCtl2.年月日._My日付) & " " & GyoCtl2.時刻.Text)
        End If
        ' When neither radio button is checked, the record keeps its previous 表示区分.
        If GyoCtl2.rb分類.Checked = True Then
            my.表示区分 = "分類名"
        ElseIf GyoCtl2.rb利用者.Checked = True Then
            my.表示区分 = "利用者名"
        End If
        my.表示色 = GyoCtl2._p表示色

    End Sub
    '-------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------
#End Region


    Private Sub クライアントForm_Date対象年月Changed(sender As Object, e As EventArgs)
        ' Comparing a DateTime with Nothing tests for DateTime.MinValue, so a cleared picker does
        ' nothing.
        If クライアントForm.Date対象年月日._My日付 = Nothing Then Return
        ' The result set changes with the date, so paging restarts at the first row and column.
        My行選択解除()
        表示開始行数 = 0
        表示開始桁 = 0
        対象年月日 = クライアントForm.Date対象年月日._My日付
        ' Saved so the next program start shows the same date.
        Now対象年月 = クライアントForm.Date対象年月日._My日付

        With クライアントForm
            .lbl元号.Text = d日付関係.Get元号(.Date対象年月日._My日付)
            .lbl年月_年.Text = d日付関係.GetJapaneseEraYearAs元Or00(.Date対象年月日._My日付)
            ' Month and day are taken by position, 6–7 and 9–10 counted from 1. This relies on a
            ' layout of four-digit year, separator, two-digit month, separator, two-digit day.
            Dim s As String = d日付関係.和暦YMDHMS_YearAsNumber(.Date対象年月日._My日付)
            .lbl年月_月.Text = Mid(s, 6, 2)
            .lbl年月_日.Text = Mid(s, 9, 2)
            .lbl年月_曜日.Text = d日付関係.曜日_String(.Date対象年月日._My日付)
            ' Weekday label is gray by default, blue when its first character is 土 and dark red
            ' when it is 日.
            .lbl年月_曜日.ForeColor = Color.FromArgb(108, 108, 108)
            If "土" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf "日" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.FromArgb(192, 0, 0)
            End If
        End With

        データ年月検索(False)

    End Sub

#Region " myインターフェースメソッド "

    Public Overrides Sub データ年月検索(Optional 利用者Click時 As Boolean = False)
        行データ検索後リスト.Clear()
        ' Skipped on a user click, so the on-screen rows are not written back into the data list.
        If 利用者Click時 = False Then
            '現在画面上の入力内容をデータリストに戻す
            行Screen2Data()
        End If

        ' Numbers the matching records from 1 in 行データリスト order; three records on the chosen day
        ' get 1, 2 and 3, and other days are left out.
        Dim I As Integer = 1
        For Each Data As c記録系_基本 In 行データリスト
            ' Compares the year-month-day strings only, so the time of day is ignored.
            If d日付関係.西暦YMD(Data.年月日) = d日付関係.西暦YMD(クライアントForm.Date対象年月日._My日付) Then
                Data._表示用番号 = I
                I += 1
                行データ検索後リスト.Add(Data)
            End If
        Next

        Update状態Check()

        '画面表示更新する
        行Data2Screen()
    End Sub
#End Region


    Public Overrides Sub rb降順_Click(sender As Object, e As EventArgs)
        MyBase.rb降順_Click(sender, e)
        ' Persisting the choice lets the next program start select the same order.
        PropIni.日常業務_報告連絡_表示順 = "降順"
    End Sub
    Public Overrides Sub rb昇順_Click(sender As Object, e As EventArgs)
        MyBase.rb昇順_Click(sender, e)
        PropIni.日常業務_報告連絡_表示順 = "昇順"
    End Sub

#Region "  カテゴリ別共通リストコントロール関連 "
    ''' <summary>
    ''' Copies 変更フラグ, as it stands after カテゴリ別共通リスト_Clicking, onto the page button control; isCancel
    ''' is left unchanged.
    ''' </summary>
    Private Sub クライアントForm_報告連絡PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)
        Dim 変更フラグ As Boolean
        カテゴリ別共通リスト_Clicking(変更フラグ)
        クライアントForm.My日常業務_報告連絡PageButton1.変更フラグ = 変更フラグ
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As 施設版.en.XXリスト表示
        ' This screen never shows a category list.
        Return en.XXリスト表示.リスト表示なし
    End Function
#End Region


End Class
