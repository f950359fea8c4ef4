' Maintains a yearly holiday list. A year combo is filled from the current year down to 2017, and
' choosing a year sets twelve month calendars to that year and shows that year's holiday entries
' in a list. Clicking a calendar day or a list entry copies the matching holiday, or a blank
' record for that date, into mData and shows it on screen. A successful delete, or a save when
' mIs画面切替え直前 is False, reruns the start routine to clear and reload the screen. mIsInit stays
' False until the constructor has built mData and the combo, so the combo and calendar handlers do
' nothing while setup raises events.
Option Strict Off
Option Explicit On
Imports FCLib
Imports FCLib.fc.d日付関係.祝祭日変換

Public Class c登録_祝祭日画面
    Inherits c画面_基本_XXリストなし

#Region " クライアントForm の定義 "

    ''' <summary>
    ''' c登録_祝祭日画面専用フォーム
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents クライアントForm As f登録_祝祭日画面

#End Region

#Region " DB定義 "

    ''' <summary> データベーステーブル名 </summary>
    Public Const DB_TBL_NAME = "M_登録情報_祝祭日"

#End Region

    ''' <summary> 該当市町村の祝祭日を取得 </summary>
    Private mFindStr As String = "[年月日] Between '{0}/1/1' And '{0}/12/31'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""

    ''' <summary> 並び順の指定値 </summary>
    Private mOrderStr As String = "Order By [年月日]"

    ''' <summary>
    ''' Working record bound to the screen controls. The click handlers copy the chosen holiday into
    ''' it before InvokeData2Screen, and the base class receives it through Getデータ_基本.
    ''' </summary>
    Private mData As cデータ_登録_祝祭日

    ''' <summary>
    ''' Holidays for the selected year. The year-change handler first fills it from a query.
    ''' InvokeLoadData then rebuilds it from the cached holidays through make祝祭日一覧リスト.
    ''' </summary>
    Private mViewList() As cデータ_登録_祝祭日

    ''' <summary> サービス種類Viewコントロールリスト </summary>
    Private mLblサービス種類リスト() As Label

    ''' <summary> 初期処理の完了フラグ </summary>
    Private mIsInit As Boolean = False

    ''' <summary>
    ''' While False, bc保存成功 reruns the start routine after a save.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    ''' <summary>
    ''' The order matters. Handlers are attached before the form is registered with Run, and mData
    ''' is built from the base control list. mIsInit is set last, so the SelectedIndexChanged raised
    ''' when initCombo selects the current year returns early instead of loading data.
    ''' </summary>
    Sub New()

        クライアントForm = New f登録_祝祭日画面

        初期処理前_コントロール非表示()

        ' クライアントForm のイベントをここで定義
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm

        Run.クライアントFormLoadCompeted = True

        Dim ctrArray As List(Of cItemData) = MyBase.CreateControlList

        mData = New cデータ_登録_祝祭日(ctrArray, DB_TBL_NAME)

        initCombo()

        mIsInit = True
    End Sub

    ''' <summary> 画面をメニューに戻す時にコールされるます </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' 画面に表示する項目のデータを初期化します。
        InvokeClearData()

        ' Refreshes the cached holidays before the reload, because make祝祭日一覧リスト reads
        ' mCashManager.mHoliday.
        mCashManager.ReloadCashData(False)

        初期処理前_コントロール全表示(Nothing)

        クライアントForm_Cmb西暦_Click(Nothing, Nothing)

        With クライアントForm
            .TextBox2.Visible = False ' 変更された時に表示
        End With
    End Sub

    ''' <summary>
    ''' Each item shows the era year of January 1 and carries the Western year as its key. In 2024
    ''' this gives eight items, 2024 down to 2017, and the loop then selects the first one, whose
    ''' key equals the current year.
    ''' </summary>
    Sub initCombo()
        With クライアントForm.cmb和暦.Items
            .Clear()
            For y As Integer = Year(Now) To 2017 Step -1
                .Add(New cComboData(fc.d日付関係.和暦Y(DateJp.CDate(y & "/1/1"), False), y)) ' キー＝年
            Next
            Dim obj As cComboData

            For Each obj In クライアントForm.cmb和暦.Items
                If fc.ToInt(obj.内部キー, False) = Year(Now) Then
                    クライアントForm.cmb和暦.SelectedItem = obj
                    Exit For
                End If
            Next
        End With

    End Sub

    ''' <summary> <para> 登録画面クライアントForm を破棄します。</para> </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overloads Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' <para> 登録実行時に必要なデータの入力チェックを行います。</para>
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Only the comment is required. When it is empty, message 6201 names the field and focus
        ' moves to TextBox1. isNew is not consulted.
        With mData

            If .コメント = "" Then
                PropMsg.Show("6201", vbOKOnly, "コメント")
                クライアントForm.TextBox1.Focus()
                Return False
            End If

        End With

        Return True
    End Function

    ''' <summary> <para> フォームが最小化かチェックを行います。</para>
    ''' <list>
    ''' <item> 表示の場合、カテゴリ別共通リストを通常表示にします。</item>
    ''' <item> 非表示の場合、カテゴリ別共通リストを非表示にします。</item>
    ''' </list>
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The empty first branch avoids touching the form after クライアントForm_Nothing has released
        ' it.
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

#Region " クライアントForm のイベントをここで定義します。"

    ''' <summary>
    ''' <para> クライアントForm のイベントをここで定義します。</para>
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.cmb和暦.SelectedIndexChanged, AddressOf クライアントForm_Cmb西暦_Click
        AddHandler クライアントForm.lst祝祭日一覧._MyListClicking, AddressOf クライアントForm_lst祝祭日一覧リストClicking
        AddHandler クライアントForm.lst祝祭日一覧._MyListClick, AddressOf クライアントForm_lst祝祭日一覧リストClick

        ' All twelve month calendars share one handler, which tells them apart by sender.
        AddHandler クライアントForm.date01月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date02月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date03月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date04月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date05月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date06月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date07月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date08月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date09月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date10月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date11月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
        AddHandler クライアントForm.date12月._MyClick, AddressOf クライアントForm_dateカレンダー_日付Click
    End Sub

    ''' <summary>
    ''' <para> 西暦コンボボックスのクリックイベントです。</para>
    ''' </summary>
    Private Sub クライアントForm_Cmb西暦_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mIsInit = False Then Return

        ' The key is the Western year. For 2024, mFindStr becomes "[年月日] Between '2024/1/1' And
        ' '2024/12/31'".
        Dim nen = CType(クライアントForm.cmb和暦.SelectedItem, cComboData).内部キー
        mViewList = cデータ_基本.MakeList(Of cデータ_登録_祝祭日)(DB_TBL_NAME, String.Format(mFindStr, nen), mOrderStr, "")

        Call InvokeLoadData()
    End Sub

    ''' <summary>
    ''' <para> dateカレンダーの日付クリックイベントです。</para>
    ''' </summary>
    Private Sub クライアントForm_dateカレンダー_日付Click(sender As MyCalendar, d As DateTime, dayList() As Boolean)
        If mIsInit = False Then Return

        Dim data As cデータ_登録_祝祭日 = cデータ_登録_祝祭日.Find(d, mViewList)
        ' dayList is indexed by day of month. A False entry for the clicked day means the click
        ' deselected it, so the displayed record is cleared.
        If dayList(fc.d日付関係.日付D_Int(d)) = False Then

            InvokeClearData()

        Else

            ' A stored holiday keeps its update key. Otherwise, an empty key and comment with the
            ' clicked date prepare a new entry.
            If data IsNot Nothing Then
                With mData
                    .更新キー = data.更新キー
                    .年月日 = data.年月日
                    .コメント = data.コメント
                End With
            Else
                With mData
                    .更新キー = ""
                    .年月日 = d
                    .コメント = ""
                End With
            End If

            ' Keeps only the clicked day selected. For a click on 5/3, every other selected day in
            ' that month is turned off.
            For index = 1 To 31
                If dayList(index) Then
                    If fc.d日付関係.日付D_Int(d) <> index Then
                        dayList(index) = False
                    End If
                End If
            Next

            sender._My選択日リスト = dayList
            With クライアントForm
                ' Slot 0 is Nothing, so the index equals the month number.
                Dim dates() As MyCalendar = {Nothing, .date01月, .date02月, .date03月, .date04月, .date05月, .date06月, .date07月, .date08月, .date09月, .date10月, .date11月, .date12月}
                For index = 1 To 12
                    If sender.Equals(dates(index)) = False Then
                        ' New Boolean(31) has slots 0 through 31, all False. Each other calendar
                        ' gets its own array, which clears its selection so that only one day is
                        ' selected across the year.
                        dayList = New Boolean(31) {}
                        dates(index)._My選択日リスト = dayList
                    End If
                Next
            End With

            InvokeData2Screen()
        End If

    End Sub

    ''' <summary>
    ''' <para> lst祝祭日一覧リストクリッキングイベントです。</para>
    ''' </summary>
    Private Sub クライアントForm_lst祝祭日一覧リストClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)

        With クライアントForm

        End With

    End Sub
    ''' <summary>
    ''' <para> lst祝祭日一覧リストクリックイベントです。</para>
    ''' </summary>
    Private Sub クライアントForm_lst祝祭日一覧リストClick(ByVal Index As Integer, ByRef obj As cComboData)

        With クライアントForm
            ' The key is the Western date string that List2MySelectList stored. If no holiday
            ' matches it, the screen is left unchanged.
            Dim dt = DateJp.CDate(obj.内部キー)
            Dim data As cデータ_登録_祝祭日 = cデータ_登録_祝祭日.Find(dt, mViewList)
            If data IsNot Nothing Then
                With mData
                    .更新キー = data.更新キー
                    .年月日 = data.年月日
                    .コメント = data.コメント
                End With
                InvokeData2Screen()
            End If
        End With
    End Sub

#End Region

#Region " Myコントロール生成 "

    ''' <summary>
    ''' Keeps cached holidays whose year equals yyyy, skipping null entries. The array grows by one
    ''' for each hit and follows the cache's order. A yyyy of 0, or an empty cache, leaves the list
    ''' empty.
    ''' </summary>
    Private Sub make祝祭日一覧リスト(yyyy As Integer)

        ReDim mViewList(-1)
        Dim inx = 0

        If mCashManager.mHoliday Is Nothing Then Exit Sub

        Dim data As cデータ_登録_祝祭日

        For ii As Integer = 0 To mCashManager.mHoliday.Length - 1

            data = CType(mCashManager.mHoliday(ii), cデータ_登録_祝祭日)
            If data Is Nothing Then Continue For
            If yyyy <> 0 AndAlso Year(data.年月日) = yyyy Then
                ReDim Preserve mViewList(inx)
                mViewList(inx) = data

                inx += 1
            End If
        Next
    End Sub

    Private Sub List2MySelectList()
        Dim selectedDay = ""

        With クライアントForm
            With .lst祝祭日一覧
                .ListClear()

                '抽出データ取得
                Dim cmb As cComboData
                Dim obj_str As String
                Dim txt_str As String
                Dim col_id As Integer

                ' Each entry shows the era month-day with a weekday character in brackets, plus
                ' the comment. It uses column id 100 and keys the entry by its Western date for
                ' the list click handler.
                For inx = 0 To mViewList.Length - 1
                    col_id = 100
                    obj_str = ""
                    txt_str = ""

                    With mViewList(inx)
                        ' Mid counts from 1, so an index of 1 picks 日 and 7 picks 土.
                        obj_str = " " & fc.d日付関係.和暦MD(.年月日, False) & "（" & Mid("日月火水木金土", fc.d日付関係.曜日_Index(.年月日, True), 1) & "）"
                        txt_str = .コメント


                        selectedDay = fc.d日付関係.西暦YMD(.年月日)
                    End With

                    cmb = New cComboData(obj_str, txt_str, col_id, selectedDay)
                    .ListAdd(cmb)
                Next
                .Refresh()
            End With
        End With
    End Sub

    Public Sub InvokeLoadData(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        With クライアントForm

            Dim nen = CType(.cmb和暦.SelectedItem, cComboData).内部キー

            Dim dates() As MyCalendar = {Nothing, .date01月, .date02月, .date03月, .date04月, .date05月, .date06月, .date07月, .date08月, .date09月, .date10月, .date11月, .date12月}
            For index = 1 To 12
                ' Points each calendar at its month of the selected year, for example 2024/3/1 for
                ' date03月.
                dates(index)._Myデフォルト年月 = DateJp.CDate(nen & "/" & index & "/1")
                dates(index).Refresh()
            Next

            Call make祝祭日一覧リスト(fc.ToInt(nen, False))


            Call List2MySelectList()
        End With

    End Sub

    Public Overrides Sub InvokeData2Screen()
        ' The base class fills the bound controls from mData first. The date panel is then set
        ' separately because it is not among them.
        MyBase.InvokeData2Screen()

        With クライアントForm
            .panel日付._My文字列 = fc.d日付関係.和暦YMD(mData.年月日, False) & "（" & Mid("日月火水木金土", fc.d日付関係.曜日_Index(mData.年月日, True), 1) & "）"

            .panel日付.Refresh()
        End With


    End Sub

    Public Overrides Sub bc保存成功()
        With mData
            ' Reloading after a successful save happens here rather than in InvokeSaveData.
            If mIs画面切替え直前 = False Then
                クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub
#End Region

#Region " Myコントロール生成 "


    ''' <summary> <para> データ画面を登録します。</para>
    '''  </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret = MyBase.InvokeSaveData(isNew)

        Return ret
    End Function

    ''' <summary> <para> データ画面を削除します。</para>
    '''  </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret = MyBase.InvokeDeleteData()

        ' A successful delete reloads the year so that the removed holiday leaves the list and
        ' calendars.
        If ret Then クライアントForm_Myプログラム開始()

        Return ret
    End Function

    ''' <summary> <para> データ画面をクリアします。</para>
    '''  </summary>
    Public Overrides Function InvokeClearData() As Boolean
        ' The base class clears the bound data. The date panel text, set only in
        ' InvokeData2Screen, is emptied here.
        MyBase.InvokeClearData()

        With クライアントForm
            .panel日付._My文字列 = ""
            .Refresh()
        End With

        Return True
    End Function
#End Region


End Class
