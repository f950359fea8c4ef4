' Drives a bed and room status screen: it wraps a form, builds one row per bed for a chosen target
' date from the cached room data, the reservation table and the month's 外出外泊 records, and marks
' each calendar day with a vacancy symbol. The constructor wires form events and reads every
' reservation into a list kept for the screen's lifetime, and only then clears the flag that
' blocks the calendar click handlers. Filter changes, calendar clicks, a dialog close and the
' calendar paint hook all lead into Renew予約管理ビュー, which guards itself against re-entry with
' mIsIgnoreEvent. A one-second timer updates the clock panel and, about once a minute, the
' bed-count label.
Imports FCLib

Public Class c施設利用管理_床部屋状況表示
    Inherits c画面_基本_XXリストなし

    Private WithEvents クライアントForm As f施設利用管理_床部屋状況表示

    Private mViewList As cデータ_施設系_空床管理_ダミー()

    ''' <summary>
    ''' Holds every reservation row; both Renew予約管理ビュー and count空きベッド数 scan it, so it must be filled
    ''' before any view build or calendar paint uses it.
    ''' </summary>
    Dim m全予約データリスト As New List(Of cデータ_予約情報)

    ''' <summary>
    ''' True until the constructor ends; both calendar click handlers return early while it is set,
    ''' so clicks raised during setup do not rebuild the view.
    ''' </summary>
    Private mIs初期化中 As Boolean = True              '2022.01.28 ラティオの「コントロールのValueChanged, CheckedChanged」を移植


    Public Sub New()

        クライアントForm = New f施設利用管理_床部屋状況表示()

        初期処理前_コントロール非表示()

        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim lst As List(Of cItemData) = Me.CreateControlList()
        Me.initControls()

        ' Reservations are loaded before mIs初期化中 is cleared, so any later view build finds the
        ' list filled.
        Me.Read全予約データリスト()
        Me.mIs初期化中 = False

    End Sub

    ''' <summary>
    ''' All reservations are read, ordered by start date, start time and end date descending.
    ''' Later refreshes reuse this list; it is read again when the dialog closes and the screen reloads.
    ''' </summary>
    Private Sub Read全予約データリスト()
        Dim f全予約データリスト As cデータ_予約情報
        ' Clearing first makes a reread replace the list instead of appending duplicate rows.
        Me.m全予約データリスト.Clear()
        For Each ado In New SelectAll("T_施設利用管理_部屋予約", "", "[開始日], [開始時刻], [終了日] DESC", Nothing)
            f全予約データリスト = New cデータ_予約情報()
            f全予約データリスト.LoadData_Ado(ado)
            Me.m全予約データリスト.Add(f全予約データリスト)
        Next
    End Sub
    Private Sub initControls()
        With Me.クライアントForm

            If fc.Is生活介護版 Then
                .usr入所抽出条件.chk本日入所.Text = "本日入居"
                .usr入所抽出条件.chk本日退所.Text = "本日退居"
            End If

            ' The calendar opens on today's month with today's day of month as its default date;
            ' reclicks of the selected date are set to be ignored.
            .dateカレンダー._Myデフォルト年月 = fc.d日付関係.当日(False)
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(fc.d日付関係.当日(False))
            .dateカレンダー.Is選択済みの日付の再クリックを無視 = True

            .lbl件数_全スケジュール.Text = ""

            .baseビュー_日常業務.Width -= 4
            .baseビュー_日常業務.Height -= 4

            .Myビュー_予約管理_ベッド単位1.対象日 = fc.d日付関係.当日(False)

            With .usr入所抽出条件

                ' All five filter sources share クライアントForm_Change条件, which rebuilds the view; the
                ' flag is held while they are attached and reset afterwards.
                Me.mIsIgnoreEvent = True

                AddHandler .cmbフロア.SelectedIndexChanged, AddressOf クライアントForm_Change条件
                AddHandler .cmb入所区分.SelectedIndexChanged, AddressOf クライアントForm_Change条件
                AddHandler .cmb性別.SelectedIndexChanged, AddressOf クライアントForm_Change条件

                AddHandler .txt氏名.TextChanged, AddressOf クライアントForm_Change条件
                AddHandler .CheckBoxCheckedChanged, AddressOf クライアントForm_Change条件
                Me.mIsIgnoreEvent = False
            End With
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

        With Me.クライアントForm

            初期処理前_コントロール全表示(New Control() {.usr入所抽出条件.chk本日外泊})

            ' The one-second tick drives the clock panel and the bed-count refresh in
            ' クライアントForm_タイマー.
            .Timer1.Interval = 1000
            .Timer1.Enabled = True


            Me.Renew予約管理ビュー()
        End With

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' The screen has no single base record, and IsDataOK below accepts every check.
        Return Nothing
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function






    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)

        ' クライアントForm_Nothing sets the form to Nothing; a visibility change arriving after that
        ' does nothing.
        If (Me.クライアントForm Is Nothing) Then
            '既にdispose済の場合は終わり
            Return
        End If

        ' The shared category list follows the form: shown while the form is visible, hidden
        ' otherwise.
        If (Me.クライアントForm.Visible) Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub



    Private Sub AddHandler_Sub()

        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .Timer1.Tick, AddressOf クライアントForm_タイマー
            AddHandler .dateカレンダー._MyClick, AddressOf クライアントForm_対象日Change
            AddHandler .dateカレンダー._MyPaint直前のリスト, AddressOf クライアントForm_カレンダーpaint直前のリスト
            AddHandler .dateカレンダー._MyPainted, AddressOf クライアントForm_カレンダーPainted
            ' _MyClick has two handlers; each sets the view's target date and calls Renew予約管理ビュー,
            ' so one click runs the rebuild in each.
            AddHandler .dateカレンダー._MyClick, AddressOf クライアントForm_カレンダーClick
        End With
    End Sub

    '2022.03.01 サービス内容画面クローズ時に対応 施設利用管理_床部屋状況表示画面を再ロード
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        ' Any dialog result other than 閉じる14 rereads the reservation table and restarts the
        ' screen, so reservations changed in the dialog appear.
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.閉じる14 Then
            Me.Read全予約データリスト()
            Me.クライアントForm_Myプログラム開始()
        End If
    End Sub
    ''' <summary>
    ''' Guard for クライアントForm_Change条件; Renew予約管理ビュー saves and restores it, so a nested call keeps
    ''' the outer caller's setting.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    Private Sub クライアントForm_Change条件(sender As Object, e As EventArgs)
        If Me.mIsIgnoreEvent Then
            Return
        End If

        Me.Renew予約管理ビュー()
    End Sub

    Private Sub Renew予約管理ビュー()
        '処理が終わるまで、イベント処理はキャンセル。
        '   下記の「フロア絞込」で一度イベントが発生し、そのイベントの中で本メソッドが処理されて一旦終わっても、まだ本メソッドの処理内にいる為、
        '   まだ一度のみのはず・・。下記「フロア絞込」の処理を加えて、イベントを1回のみに抑え込んでいる。
        '***  QAT3213 (H30.09.06) ビューアから予約を外部書込みしても、施設利用_床部屋状況表示にて更新されない。
        Dim tmpIsIgnoreEvent As Boolean = Me.mIsIgnoreEvent
        ' Held for the whole rebuild so that filling and selecting the floor combo below does not
        ' re-enter this method through クライアントForm_Change条件.
        Me.mIsIgnoreEvent = True
        With Me.クライアントForm
            With .Myビュー_予約管理_ベッド単位1
                ' The floor filter changes only when a floor is selected; otherwise the previous
                ' value stays.
                If Not (Me.クライアントForm.usr入所抽出条件.cmbフロア.SelectedItem Is Nothing) Then
                    .絞込み_フロア情報 = DirectCast(Me.クライアントForm.usr入所抽出条件.cmbフロア.SelectedItem, cComboData).内部キー
                End If
                .絞り込み_入所区分 = Me.クライアントForm.usr入所抽出条件.Condition入所区分
                ' Gender resets to 指定なし and is set only when the combo key equals the enum name,
                ' e.g. key "男性" gives 男性.
                .絞込み_性別 = en.部屋情報_性別.指定なし
                If DirectCast(Me.クライアントForm.usr入所抽出条件.cmb性別.SelectedItem, cComboData).内部キー = en.部屋情報_性別.男性.ToString Then
                    .絞込み_性別 = en.部屋情報_性別.男性
                End If
                If DirectCast(Me.クライアントForm.usr入所抽出条件.cmb性別.SelectedItem, cComboData).内部キー = en.部屋情報_性別.女性.ToString Then
                    .絞込み_性別 = en.部屋情報_性別.女性
                End If
                .絞込み_氏名ｶﾅ = Me.クライアントForm.usr入所抽出条件.Condition利用者名ｶﾅ
                .絞込み_利用中 = Me.クライアントForm.usr入所抽出条件.chk利用床.Checked
                .絞込み_未利用 = Me.クライアントForm.usr入所抽出条件.chk未利用床.Checked
                .絞込み_本日入所 = Me.クライアントForm.usr入所抽出条件.chk本日入所.Checked
                .絞込み_本日退所 = Me.クライアントForm.usr入所抽出条件.chk本日退所.Checked
            End With
            ' The target date is cut to its date part, so reservation bounds compare by day.
            Dim val As DateTime = DateJp.CDate(d日付関係.西暦YMD(Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日))

            Dim values As List(Of cデータ_外出外泊) = Nothing
            ' 外出外泊 records are loaded for the whole month of the target date, up to month end plus
            ' the parsed end time, then passed through Remove外出.
            cデータ_外出外泊.Loadデータ(values, d日付関係.月初(val), d日付関係.月末(val) + d日付関係.Parse終了時刻(Nothing))
            Call cデータ_外出外泊.Remove外出(values)
            ' n is the zero-based day of month: a target on the 15th gives n = 14.
            Dim n As Integer = DateDiff(DateInterval.Day, d日付関係.月初(val), val)
            Dim l As New List(Of Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data)

            ' Each room yields up to four rows, one per nonblank ベッド区分, keyed as code plus bed
            ' number: room 101 bed 2 becomes "101.2". Reservations are matched to rows by this key
            ' through FK_部屋コード.
            For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
                If room Is Nothing Then Continue For
                If (room.ベッド区分1 <> "") Then
                    Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Add部屋情報(l, values, room.コード & ".1", room.フロア情報, room.部屋名称, room.ベッド区分1, val, n, "")
                End If
                If (room.ベッド区分2 <> "") Then
                    Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Add部屋情報(l, values, room.コード & ".2", room.フロア情報, room.部屋名称, room.ベッド区分2, val, n, "")
                End If
                If (room.ベッド区分3 <> "") Then
                    Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Add部屋情報(l, values, room.コード & ".3", room.フロア情報, room.部屋名称, room.ベッド区分3, val, n, "")
                End If
                If (room.ベッド区分4 <> "") Then
                    Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Add部屋情報(l, values, room.コード & ".4", room.フロア情報, room.部屋名称, room.ベッド区分4, val, n, "")
                End If
            Next

            '***  QAT5114 (H31.02.20) ユニットの予約が切れかっていた時に指定がない場所から予約しようとすると例外発生
            c施設利用管理_New加算見直し_入所期間管理.s_Set入退所または転室情報(d日付関係.西暦YM_Int(val), Me.m全予約データリスト)
            Dim itm外泊 As cデータ_予約情報
            Dim room2 As cCashRiyosya
            ' Only reservations whose start and end dates include the target date, both ends
            ' inclusive, place a user in a row; the kana comes from the cached user record.
            For Each itm外泊 In Me.m全予約データリスト
                '該当時間帯に予約あり
                If itm外泊.開始日 <= val AndAlso val <= itm外泊.終了日 Then
                    room2 = mCashManager.Get利用者情報(itm外泊.FK_利用者)
                    Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Add利用者情報(l, itm外泊.FK_部屋コード, val, values, itm外泊.FK_利用者, itm外泊.開始日, itm外泊.開始時刻, itm外泊.終了日, itm外泊.終了時刻, itm外泊.予約確定フラグ, itm外泊.ベッドの種類, itm外泊.利用形態, itm外泊._pIs開始日は入所日, itm外泊._pIs開始日は転室日, itm外泊._pIs終了日は退所日, itm外泊._pIs終了日は転室日, itm外泊._pIs利用はショートステイ, itm外泊.利用者名, room2.simeiKana, itm外泊.en性別)
                End If
            Next

            For ii As Integer = 0 To m全予約データリスト.Count - 1
                If InStr(m全予約データリスト.Item(ii).利用者名, "利用者") > 0 Then
                    ii = ii
                End If
            Next

            ' Items are replaced, then the view and the calendar are redrawn, so the calendar
            ' marks are repainted too.
            Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Items = l
            Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Refresh()
            Me.クライアントForm.dateカレンダー.Refresh()

            ' The floor combo is built once: a "(全フロア)" entry with an empty key, then the floors
            ' found in the rows just built.
            If 0 = .usr入所抽出条件.cmbフロア.Items.Count Then
                Dim flist As List(Of cComboData) = Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data.Makeフロア情報リスト(.Myビュー_予約管理_ベッド単位1.Items)
                .usr入所抽出条件.cmbフロア.Items.Add(New cComboData("(全フロア)", ""))
                For Each itm As cComboData In flist
                    .usr入所抽出条件.cmbフロア.Items.Add(itm)
                Next
                .usr入所抽出条件.cmbフロア.SelectedIndex = 0
            End If
        End With
        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Refresh()
        ' Restoring the saved value instead of False keeps an outer guard in force.
        Me.mIsIgnoreEvent = tmpIsIgnoreEvent

    End Sub
    Private Sub クライアントForm_対象日Change(sender As MyCalendar, clickDate As DateTime, dayList() As Boolean)
        If Me.mIs初期化中 Then
            '初期処理中は処理をキャンセル
            Return
        End If

        With Me.クライアントForm
            .Myビュー_予約管理_ベッド単位1.対象日 = clickDate
        End With

        Me.Renew予約管理ビュー()

    End Sub

    ''' <summary>
    ''' Counts beds with no conflicting reservation for two windows starting at the target date, of
    ''' i介護施設_日数 and iショート_日数 days; -1 means no end (DateTime.MaxValue). Only o介護施設_ベッド数 is ByRef,
    ''' so only that count reaches the caller.
    ''' </summary>
    Private Sub count空きベッド数(i対象日 As DateTime,
                              i介護施設_日数 As Integer,
                              iショート_日数 As Integer,
                              ByRef o介護施設_ベッド数 As Integer,
                              oショート_空きベッド数 As Integer)
        o介護施設_ベッド数 = 0
        oショート_空きベッド数 = 0
        i対象日 = CDate(d日付関係.西暦YMD(i対象日))
        ' Days past month end roll forward through DateSerial: Jan 28 plus 6 is DateSerial(y, 1,
        ' 34), which is Feb 3.
        Dim i介護施設_NextDate As DateTime = DateSerial(Year(i対象日), Month(i対象日), d日付関係.日付D_Int(i対象日) + i介護施設_日数)
        If (i介護施設_日数 = -1) OrElse (i介護施設_NextDate) > DateTime.MaxValue Then
            i介護施設_NextDate = DateTime.MaxValue
        End If
        Dim iショート_NextDate As DateTime = DateSerial(Year(i対象日), Month(i対象日), d日付関係.日付D_Int(i対象日) + iショート_日数)
        If (iショート_日数 = -1) OrElse (iショート_NextDate) > DateTime.MaxValue Then
            iショート_NextDate = DateTime.MaxValue
        End If

        Dim l部屋コードリスト As New List(Of String)
        Dim lショート_部屋コードリスト As New List(Of String)
        For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
            If room Is Nothing Then
                Continue For
            End If

            Dim コード As String = ""
            For ii As Integer = 1 To 4
                ' Beds 1 to 4 with a nonblank name enter both lists under the same code.N keys the
                ' view rows use.
                If (room.ベッド名称(CStr(ii)) <> "") Then
                    l部屋コードリスト.Add(room.コード & "." & ii)
                    lショート_部屋コードリスト.Add(room.コード & "." & ii)
                End If
            Next
        Next

        ' A bed leaves the free list when a reservation for it is running on the target date or
        ' starts between the target date and the window end, both inclusive.
        For Each itm外泊 As cデータ_予約情報 In Me.m全予約データリスト
            ' Care list trace: a reservation is tested only if it covers the target date or the
            ' window end. With -1 the end is MaxValue, so only reservations covering the target
            ' date remove a bed; with 90 days from Apr 1, a stay Apr 10 to 20 covers neither date
            ' and keeps its bed free.
            If (itm外泊.開始日 <= i対象日) AndAlso (i対象日 <= itm外泊.終了日) Then
                GoTo 介護施設判定
            End If
            If (i介護施設_NextDate < itm外泊.開始日) OrElse
                    (i介護施設_NextDate > itm外泊.終了日) Then
                GoTo ショート判定
            End If
介護施設判定:
            If (i対象日 <= itm外泊.終了日) AndAlso
                    (itm外泊.開始日 <= i介護施設_NextDate) Then
                Dim コード As String
                For Each コード In l部屋コードリスト
                    If コード = itm外泊.FK_部屋コード Then
                        ' Exit For right after Remove leaves the For Each before it moves on over
                        ' the changed list.
                        l部屋コードリスト.Remove(コード)
                        Exit For
                    End If
                Next
            End If
ショート判定:
            ' Short list trace: a reservation reaches floor_check if it covers the target date or
            ' the window end, and removes its bed only if it also starts inside the window. Target
            ' 10th with 6 days (end 16th): a stay 12th to 20th removes its bed, a stay 5th to 15th
            ' does not.
            If (itm外泊.開始日 <= i対象日) AndAlso (i対象日 <= itm外泊.終了日) Then
                GoTo floor_check
            End If
            If (iショート_NextDate < itm外泊.開始日) OrElse
                    (iショート_NextDate > itm外泊.終了日) Then
                Continue For
            End If

floor_check:
            If (i対象日 <= itm外泊.開始日) AndAlso (itm外泊.開始日 <= iショート_NextDate) Then
                Dim コード As String
                For Each コード In lショート_部屋コードリスト
                    If コード = itm外泊.FK_部屋コード Then
                        lショート_部屋コードリスト.Remove(コード)
                        Exit For
                    End If
                Next
            End If
        Next

        o介護施設_ベッド数 = l部屋コードリスト.Count
        oショート_空きベッド数 = lショート_部屋コードリスト.Count

    End Sub

    Private Sub クライアントForm_カレンダーpaint直前のリスト(sender As MyButton, status As en.ボタン_表示状態, ByRef g3dList As Collection)
        Dim 文字色 As Color = Color.Black
        ' g3dList is a 1-based Collection; its first entry is the text layer edited here.
        Dim list As g3D_Data = g3dList(1)

        ' The cell index comes from the button name after "MyButton", e.g. "MyButton3" gives 3;
        ' the day number comes from the button text.
        Dim col As Integer = fc.ToInt(Mid(sender.Name, Len("MyButton") + 1), False)
        Dim day As Integer = fc.ToInt(sender._My文字列, False)
        ' A day of 8 or more in cells 1 to 7, or of 14 or less beyond cell 28, is left as drawn.
        If 7 >= col AndAlso 8 <= day Then
            Return
        ElseIf 28 < col AndAlso 14 >= day Then
            Return
        End If
        Dim day2 As Integer = day

        Dim 可否 As String = "×"
        Dim val As Date = d日付関係.月初(Me.クライアントForm.dateカレンダー._Myデフォルト年月)
        ' When the calendar shows a different month from the view's target date, the target moves
        ' to the 1st of the calendar month and the view is rebuilt before marking.
        If d日付関係.西暦YM_Int(val) <> d日付関係.西暦YM_Int(Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日) Then
            Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日 = val
            Renew予約管理ビュー()
        End If
        day2 = DateDiff(DateInterval.Day, d日付関係.月初(Me.クライアントForm.Myビュー_予約管理_ベッド単位1.対象日), DateSerial(Year(val), Month(val), day)) +
                        1

        Dim 介護施設_空きベッド数 As Integer = 0
        Dim ショート_空きベッド数 As Integer = 0
        Dim m As New Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data

        ' Window lengths per edition: 生活介護版 care -1, short 0; 特養版 and 介護医療院版 care -1, short 6; 老健版
        ' care 90, short 6. Any other edition leaves both counts at 0, giving ×.
        If fc.Is生活介護版 Then
            Me.count空きベッド数(DateSerial(Year(val), Month(val), day), -1, 0, 介護施設_空きベッド数, ショート_空きベッド数)
        ElseIf fc.Is特養版 Then
            Me.count空きベッド数(DateSerial(Year(val), Month(val), day), -1, 6, 介護施設_空きベッド数, ショート_空きベッド数)
        ElseIf fc.Is老健版 Then
            Me.count空きベッド数(DateSerial(Year(val), Month(val), day), 90, 6, 介護施設_空きベッド数, ショート_空きベッド数)
        ElseIf fc.Is介護医療院版 Then
            Me.count空きベッド数(DateSerial(Year(val), Month(val), day), -1, 6, 介護施設_空きベッド数, ショート_空きベッド数)
        End If
        ' Only the care count sets the mark: 7 or more free beds give ○, 1 to 6 give △, both grey;
        ' 0 keeps × in black.
        If 7 <= 介護施設_空きベッド数 Then
            可否 = "○"
            文字色 = Color.FromArgb(128, 128, 128)
        ElseIf 1 <= 介護施設_空きベッド数 Then
            可否 = "△"
            文字色 = Color.FromArgb(128, 128, 128)
        End If
        If day = 17 Then
            If 可否 = "○" Then
                可否 = 可否
            End If
        End If
        list.文字列 = 可否
        list.文字色 = 文字色
        ' A focused cell draws its mark in white whatever the count.
        If status = en.ボタン_表示状態.フォーカス中 Then
            list.文字色 = Color.White
        End If


        list.文字表示位置 = en.表示位置.中央寄せ
        list.文字表示X座標 = 0
        list.文字表示Topマージン = 1
        list.文字フォント = fc.gグラフィック関係.drawフォント作成("ＭＳ ゴシック", 16, False)

        Dim org As Object = g3dList(1)
        ' The collection is cleared and refilled with the edited entry followed by the former
        ' first entry; entries past the first are not kept.
        g3dList.Clear()
        g3dList.Add(list)
        g3dList.Add(org)
    End Sub

    Private Sub クライアントForm_カレンダーPainted(sender As MyButton, g As Graphics, status As en.ボタン_表示状態, dayValue As Date)
    End Sub
    ''' <summary>
    ''' Time of the last bed-count refresh; calendar clicks reset it.
    ''' </summary>
    Private mOldTime As Date = New Date
    Private Sub クライアントForm_カレンダーClick(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        If Me.mIs初期化中 Then
            Return
        End If

        ' mOldTime is put back to the value it starts with, so the direct timer call below runs as
        ' on the first tick.
        mOldTime = New Date

        With Me.クライアントForm
            .Myビュー_予約管理_ベッド単位1.対象日 = clickDate
        End With

        クライアントForm_タイマー(Nothing, Nothing)

        Me.Renew予約管理ビュー()
        Me.クライアントForm.dateカレンダー.Focus()
    End Sub



    Private Sub クライアントForm_タイマー(sender As Object, e As EventArgs)
        With Me.クライアントForm

            '時間を表示
            Dim str As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False))
            .My日付表示パネル1._My日付 = fc.d日付関係.当日(False)

            ' When mAdo.isNullDate reports mOldTime as null, the elapsed check is skipped and the
            ' refresh runs straight away.
            Dim isTime As Boolean = mAdo.isNullDate(Me.mOldTime)
            Dim isData As Boolean = mAdo.isNullDate(Me.mOldTime_Data)
            If (isTime = False) Then
                Dim ss As Long = DateDiff(DateInterval.Second, Me.mOldTime, fc.d日付関係.当日(False))

                ' Otherwise a refresh is due once 60 seconds have passed, or when the last two
                ' characters of the formatted time are "00".
                If (60 <= ss) Or ("00" = Mid(str, Len(str) - 1, 2)) Then
                    isTime = True
                    ss = DateDiff(DateInterval.Second, Me.mOldTime_Data, fc.d日付関係.当日(False))
                    If (900 <= ss) Then isData = True
                End If
            End If


            If (isTime) Then
                Me.loadAndSort_月間実績スケジュール()
                Me.mOldTime = fc.d日付関係.当日(False)
                '2022.03.08 ベッド数の変更と表示追加
                Dim bed_count As Integer = Me.クライアントForm.Myビュー_予約管理_ベッド単位1.表示中_ベッド数
                ' Format "##0" prints at least one digit: 0 beds gives "ベッド数：0 床", 125 gives
                ' "ベッド数：125 床".
                .lbl件数_全スケジュール.Text = "ベッド数：" & Format(bed_count, "##0") & " 床"
            End If



        End With
    End Sub
    Private mOldTime_Data As Date = New Date
    Private Sub loadAndSort_月間実績スケジュール()
        Dim all月間実績 As New List(Of cV4_提供票_月間DB_データ)
        With fc.AdoObj_Seq
        End With

        ' Redraws the bed view with its current items; nothing is reread from the table here.
        Me.クライアントForm.Myビュー_予約管理_ベッド単位1.Refresh()

    End Sub

    '''<summary> 【オーバーロード】 あまり親子関係が無いのにここに存在するのも変。
    ''' cビヘイビア_設定_保険者一覧_New引数 でRaiseされるべき。</summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
    End Sub
End Class
