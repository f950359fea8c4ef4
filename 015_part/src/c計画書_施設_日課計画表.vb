Imports FCLib

''' <summary>
''' The daily-routine plan page (plan page 7, fV4_計画書_施設_日課計画表): the resident's plans (1) listed
''' newest first; the chosen plan's routine (cデータ_計画書_施設_日課計画表, made on first load) is loaded
''' by its FK_計画_基準: the main daily activities in half-hour rows, the services outside the timetable,
''' the as-needed services (the resident's and the one row shared by everyone) and the timetable
''' (Myビュー_施設_日課計画表), whose entries are made, changed and taken off with the editor beside it
''' (個別: this plan's, 共通: everyone's). Saved and printed as page 3 is.
''' </summary>
Public Class c計画書_施設_日課計画表
    Inherits c島村_画面_基本_パターン01

    Private WithEvents クライアントForm As fV4_計画書_施設_日課計画表
    Private mData As cデータ_計画書_施設_日課計画表
    Private WithEvents m活動状況 As c計画書_活動状況リスト
    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_1_2_3
    ''' <summary>The timetable's entries are stored on this day (the time of day is what counts).</summary>
    Private Shared ReadOnly 時間割の日付 As New Date(2099, 1, 1)

    Public Sub New()
        クライアントForm = New fV4_計画書_施設_日課計画表
        Dim pageButton As Control = New My施設_計画書PageButton
        クライアントForm.Controls.Add(pageButton)
        pageButton.BringToFront()
        m無視するコントロール = {pageButton}
        mFindKey = "[FK_計画_基準] = '{0}'"
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_計画書_施設_日課計画表(CreateControlList(), "T_サービス計画_施設サービス計画_日課", mV4_Ado.TBL_施設_時間割)
        m活動状況 = New c計画書_活動状況リスト(クライアントForm.base主な日常生活上の活動, クライアントForm.scrl主な日常生活上の活動, クライアントForm.hist活動状況1)
        mSelIndex = mBrivariaModule.m計画書1SelectedIndex
        クライアントForm.radio個別サービス.Checked = True
        AddHandler クライアントForm.btnスケジュールの新規変更.Click, AddressOf btnスケジュールの新規変更_Click
        AddHandler クライアントForm.btnスケジュールの削除.Click, AddressOf btnスケジュールの削除_Click
        AddHandler クライアントForm.Myビュー_施設_日課計画表1._MyスケジュールDoubleClick, AddressOf ビュー_MyスケジュールDoubleClick
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return TryCast(m無視するコントロール(0), MyAbstractPageChangeButton)
        End Get
    End Property

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>The plans (1) of the resident; the routine hangs on each one's FK_計画_基準.</summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(mAdo.TBL_KEIKAKUSYO_1, mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key), "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim k1 As cデータ_施設計画書_計画書1 = DirectCast(d, cデータ_施設計画書_計画書1)
        Return New cComboData(If(k1.Is短期入所療養介護計画, "短:", "　 ") & Format(k1.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(k1.S計画変更日, False), CStr(k1.FK_計画_基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m計画書1SelectedIndex = mSelIndex
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        m活動状況.BeginUpdate()
        Dim lines() As String = Split(mData.主な日常生活上の活動 & "", vbCr)
        For i As Integer = 0 To Math.Min(lines.Length, m活動状況.Items.Length) - 1
            m活動状況.Items(i) = lines(i)
        Next
        m活動状況.EndUpdate()
        クライアントForm.txt随時実施_共通_サービス.Text = mData.共通サービス_随時名称
        クライアントForm.txt随時実施_共通_担当者.Text = mData.共通サービス_随時担当者
        時間割表示()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False
        mData.主な日常生活上の活動 = String.Join(vbCr, m活動状況.Items)
        mData.共通サービス_随時名称 = クライアントForm.txt随時実施_共通_サービス.Text
        mData.共通サービス_随時担当者 = クライアントForm.txt随時実施_共通_担当者.Text
        Return True
    End Function

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        m活動状況.ヒストリ保存()
        Return MyBase.InvokeSaveData(isNew)
    End Function

    ''' <summary>The timetable's entries (this plan's and everyone's) shown in the view.</summary>
    Private Sub 時間割表示()
        Dim items As New List(Of Myビュー_施設_日課計画表.Myビュー_スケジュール_Data)
        If cデータ_計画書_施設_日課計画表.計画書_時間割リスト IsNot Nothing Then
            For Each d As c施設DB_時間割_データ In cデータ_計画書_施設_日課計画表.計画書_時間割リスト
                Call New Myビュー_施設_日課計画表.Myビュー_スケジュール_Data().Addスケジュール情報(items, d)
            Next
        End If
        クライアントForm.Myビュー_施設_日課計画表1.Items = items
        クライアントForm.lbl週間スケジュール_件数.Text = items.Count & " 件"
        クライアントForm.Myビュー_施設_日課計画表1.Refresh()
    End Sub

    Private Function Get時間割(更新キー As String) As c施設DB_時間割_データ
        If 更新キー = "" OrElse cデータ_計画書_施設_日課計画表.計画書_時間割リスト Is Nothing Then Return Nothing
        Return cデータ_計画書_施設_日課計画表.計画書_時間割リスト.FirstOrDefault(Function(d) d.更新キー = 更新キー)
    End Function

    ''' <summary>A double-clicked entry goes into the editor, to be changed or taken off.</summary>
    Private Sub ビュー_MyスケジュールDoubleClick(sender As Myビュー_施設_日課計画表, s As Myビュー_施設_日課計画表.Myビュー_スケジュール_Data)
        If s Is Nothing Then Return
        With クライアントForm
            .time開始時間.Text = s.開始時間.ToString("HH:mm")
            .time終了時間.Text = s.終了時間.ToString("HH:mm")
            .hist内容._Myデータ取得または設定 = s.サービス名称
            .hist担当者._Myデータ取得または設定 = s.担当者名
            .radio個別サービス.Checked = (s.サービス情報区分 & "" <> "")
            .radio共通サービス.Checked = Not .radio個別サービス.Checked
        End With
    End Sub

    ''' <summary>
    ''' The editor's entry is made (nothing selected in the view) or the selected one changed: 個別 is
    ''' this plan's (saved under the resident), 共通 everyone's (plan key 0, no resident: NULL, which the load reads).
    ''' </summary>
    Private Sub btnスケジュールの新規変更_Click(sender As Object, e As EventArgs)
        With クライアントForm
            Dim 開始, 終了 As Date
            If Not Date.TryParse(.time開始時間.Text, 開始) OrElse Not Date.TryParse(.time終了時間.Text, 終了) OrElse 開始.TimeOfDay >= 終了.TimeOfDay Then
                MsgBox("時間を正しく入力してください。", MsgBoxStyle.Exclamation)
                Return
            End If
            If cデータ_計画書_施設_日課計画表.計画書_時間割リスト Is Nothing Then cデータ_計画書_施設_日課計画表.計画書_時間割リスト = New List(Of c施設DB_時間割_データ)
            Dim selected = .Myビュー_施設_日課計画表1.Clickスケジュール
            Dim d As c施設DB_時間割_データ = If(selected Is Nothing, Nothing, Get時間割(selected.更新キー))
            If d Is Nothing Then
                d = New c施設DB_時間割_データ With {.更新キー = Guid.NewGuid.ToString}
                cデータ_計画書_施設_日課計画表.計画書_時間割リスト.Add(d)
            End If
            If .radio個別サービス.Checked Then
                d.FK_計画_基準 = mData.FK_計画_基準
                d.FK_利用者 = mData.FK_利用者
                d.姓名 = mData.姓名
            Else
                d.FK_計画_基準 = 0
                d.FK_利用者 = Nothing
                d.姓名 = "全員"
            End If
            d.サービス開始日時 = 時間割の日付.Add(開始.TimeOfDay)
            d.サービス終了日時 = 時間割の日付.Add(終了.TimeOfDay)
            d.対象_サービス名称 = .hist内容._Myデータ取得または設定
            d.対象_サービス担当者 = .hist担当者._Myデータ取得または設定
        End With
        IsUpdate = True
        時間割表示()
    End Sub

    ''' <summary>The entry selected in the view is taken off (the save deletes it).</summary>
    Private Sub btnスケジュールの削除_Click(sender As Object, e As EventArgs)
        Dim selected = クライアントForm.Myビュー_施設_日課計画表1.Clickスケジュール
        Dim d As c施設DB_時間割_データ = If(selected Is Nothing, Nothing, Get時間割(selected.更新キー))
        If d Is Nothing Then Return
        cデータ_計画書_施設_日課計画表.計画書_時間割リスト.Remove(d)
        IsUpdate = True
        時間割表示()
    End Sub

    ''' <summary>The half-hour rows start at the scroll bar's hour (it counts half-hours).</summary>
    Private Sub m活動状況_MyNeedViewTop時間(ByRef oTop時間_60分単位 As Integer) Handles m活動状況._MyNeedViewTop時間
        oTop時間_60分単位 = クライアントForm.scrl主な日常生活上の活動.Value \ 2
    End Sub

    Private Sub m活動状況_MyValueChanged(sender As c計画書_活動状況リスト, idx As Integer, changedData As String) Handles m活動状況._MyValueChanged
        IsUpdate = True
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_1_2_3(クライアントForm, Selected利用者Key, mViewList, mSelIndex, en.印刷_方向.横, mData, mData.FK_計画_基準, True)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>Only the daily-routine plan is printed from this page.</summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
        With DirectCast(sender, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
            For Each chk As CheckBox In {.chkサービス計画書1, .chkサービス計画書2, .chk週間計画表, .chk日課計画表, .chk担当者会議, .chk照会内容, .chk計画書1事業者用, .chk担当者会議_出席者捺印欄}
                chk.Checked = (chk Is .chk日課計画表)
                chk.Enabled = (chk Is .chk日課計画表)
            Next
        End With
    End Sub
End Class
