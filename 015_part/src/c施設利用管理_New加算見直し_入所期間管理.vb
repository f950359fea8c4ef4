Imports FCLib

''' <summary>
''' 入所期間管理 (施設利用管理 → 空床管理) on the form f施設利用管理_空床管理: the month of the calendar's day in
''' its view, a row for each bed of each room with the bookings (T_施設利用管理_部屋予約) on it, narrowed by the reading
''' buttons, 入所抽出条件 and the 空床期間 from that day. A double-click on an empty bed-day opens the room-booking
''' bubble (cV4_吹き出し_New予約_部屋) for a new booking of that bed from that day, of the resident picked in the
''' applicant list (none: a name is typed in the bubble); when that resident stays in another bed that day, for the
''' move (転室登録) of that stay to this bed from that day. A double-click on a booking opens it (change, 予約確定,
''' delete). What the bubble's OK or delete hands back is written when it closes (Run.Closedサービス種類吹き出し), a
''' move also ending the stay moved from on the move day, and the view is read again.
''' </summary>
Public Class c施設利用管理_New加算見直し_入所期間管理
    Inherits c画面_基本

    Private WithEvents クライアントForm As f施設利用管理_空床管理
    Private m全予約データリスト As New List(Of cデータ_予約情報)
    Private m転室元 As cデータ_予約情報
    Private m選択利用者 As String = ""
    Private mIsIgnoreEvent As Boolean = True

    Public Sub New()
        クライアントForm = New f施設利用管理_空床管理()
        初期処理前_コントロール非表示()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        CreateControlList()
        With クライアントForm
            .dateカレンダー._Myデフォルト年月 = fc.d日付関係.当日(False)
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(fc.d日付関係.当日(False))
            .Myビュー_日常業務デイ1.対象日 = fc.d日付関係.当日(False)
            .lbl件数_全スケジュール.Text = ""
            AddHandler .Timer1.Tick, Sub() .My日付表示パネル1._My日付 = fc.d日付関係.当日(False)
            AddHandler .dateカレンダー._MyClick, AddressOf クライアントForm_対象日Change
            AddHandler .MySelectYomi1._MySelectYomi, Sub() Renew()
            AddHandler .Myビュー_日常業務デイ1._Myビュー背景DoubleClick, AddressOf ビュー_背景DoubleClick
            AddHandler .Myビュー_日常業務デイ1._My予約情報DoubleClick, AddressOf ビュー_予約情報DoubleClick
            With .usr入所抽出条件
                For Each c As ComboBox In {.cmbフロア, .cmb入所区分, .cmb性別}
                    AddHandler c.SelectedIndexChanged, Sub() Renew()
                Next
                AddHandler .txt氏名.TextChanged, Sub() Renew()
                AddHandler .CheckBoxCheckedChanged, Sub() Renew()
                AddHandler .hist空床期間._MyTextChanged, Sub() Renew()
            End With
        End With
        m申込み者リスト.RenewCashAnd申込み者リスト(True) ' rebuilt on opening, as the application screens do: residents entered since are listed
        m選択利用者 = mFirstCare_共通情報.Selected利用者Key ' the highlighted resident (a click on it is not passed on)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            初期処理前_コントロール全表示(New Control() {.usr入所抽出条件.chk本日外泊, .Panel2, .Panel4})
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
        End With
        mIsIgnoreEvent = False
        Load予約()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>The applicant list (申込み者リスト, which shows each resident's 入・退所日 on this sheet).</summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.申込者リスト
    End Function
    ''' <summary>The resident picked in the applicant list is the one a double-click on an empty bed-day books.</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        m選択利用者 = PK_Key
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Private Sub クライアントForm_対象日Change(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        クライアントForm.Myビュー_日常業務デイ1.対象日 = clickDate
        Renew()
    End Sub

    ''' <summary>Every booking read again (as 床部屋状況 reads them, with its add-ons), its start and end marked (入所, 転室, 退所), and shown.</summary>
    Private Sub Load予約()
        m全予約データリスト = New List(Of cデータ_予約情報)
        For Each ado As cAdo In New SelectAll("T_施設利用管理_部屋予約", "", "[開始日], [開始時刻], [終了日] DESC", Nothing)
            Dim r As New cデータ_予約情報()
            r.LoadData_Ado(ado)
            r.LoadData_直後の処理() ' its add-ons (初期値項目) into their list, as LoadData does, for the bubble to show and keep
            m全予約データリスト.Add(r)
        Next
        s_Set入退所または転室情報(fc.d日付関係.西暦YM_Int(クライアントForm.Myビュー_日常業務デイ1.対象日), m全予約データリスト)
        Renew()
    End Sub

    ''' <summary>
    ''' The beds (each bed of each room) with the bookings of the month of the view's day. 入所抽出条件's kind (入所,
    ''' ショート), 利用床 / 未利用床 and 本日入所 / 本日退所 keep the beds so on that day (one checked of a pair: that kind
    ''' only); its floor, sex, name and 空床期間 and the reading buttons go to the view's own filters.
    ''' </summary>
    Private Sub Renew()
        If mIsIgnoreEvent OrElse クライアントForm Is Nothing Then Return
        mIsIgnoreEvent = True
        With クライアントForm
            Dim 日 As Date = .Myビュー_日常業務デイ1.対象日
            Dim 月初 As Date = fc.d日付関係.月初(日)
            Dim 条件 As 入所抽出条件 = .usr入所抽出条件
            Dim beds As New List(Of Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data)
            For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
                If room Is Nothing Then Continue For
                Dim 区分() As String = {room.ベッド区分1, room.ベッド区分2, room.ベッド区分3, room.ベッド区分4}
                For i As Integer = 0 To 3
                    If 区分(i) = "" Then Continue For
                    Dim コード As String = room.コード & "." & (i + 1)
                    Dim 当日 = m全予約データリスト.Where(Function(r) r.FK_部屋コード = コード AndAlso r.開始日 <= 日 AndAlso 日 <= r.終了日).ToList
                    Dim 利用中 As Boolean = 0 < 当日.Count
                    If (条件.chk利用床.Checked OrElse 条件.chk未利用床.Checked) AndAlso Not If(利用中, 条件.chk利用床.Checked, 条件.chk未利用床.Checked) Then Continue For
                    If (条件.chk本日入所.Checked OrElse 条件.chk本日退所.Checked) AndAlso Not 当日.Any(Function(r) (条件.chk本日入所.Checked AndAlso r.開始日 = 日 AndAlso r._pIs開始日は入所日) OrElse (条件.chk本日退所.Checked AndAlso r.終了日 = 日 AndAlso r._pIs終了日は退所日)) Then Continue For
                    If 条件.Condition入所区分 = en.入所区分.入所 AndAlso Not 当日.Any(Function(r) Not r._pIs利用はショートステイ) Then Continue For
                    If 条件.Condition入所区分 = en.入所区分.ショート AndAlso Not 当日.Any(Function(r) r._pIs利用はショートステイ) Then Continue For
                    Call New Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data().Add部屋情報(beds, コード, room.フロア情報, room.部屋名称, 区分(i))
                Next
            Next
            For Each r As cデータ_予約情報 In cデータ_予約情報.FilterBy期間(m全予約データリスト, 月初, fc.d日付関係.月末(月初))
                Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data.Add予約情報(beds, r)
            Next
            If 0 = 条件.cmbフロア.Items.Count Then
                条件.cmbフロア.Items.Add(New cComboData("(全フロア)", ""))
                For Each c As cComboData In Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data.Makeフロア情報リスト(beds)
                    条件.cmbフロア.Items.Add(c)
                Next
                条件.cmbフロア.SelectedIndex = 0
            End If
            With .Myビュー_日常業務デイ1
                .絞込み_フロア情報 = CType(条件.cmbフロア.SelectedItem, cComboData).内部キー
                .絞込み_性別 = CType([Enum].Parse(GetType(en.部屋情報_性別), CType(条件.cmb性別.SelectedItem, cComboData).内部キー), en.部屋情報_性別)
                .絞込み_氏名ｶﾅ = 条件.Condition利用者名ｶﾅ
                .絞込み_期間 = fc.ToInt(条件.hist空床期間._Myデータ取得または設定, False)
                .絞込み_よみ = クライアントForm.MySelectYomi1._よみIndex
                .Items_外出外泊 = Nothing
                .Items = beds
                .Refresh()
                クライアントForm.lbl件数_全スケジュール.Text = "部屋件数：" & .表示用_Items.Count & " 件"
            End With
            .dateカレンダー.Refresh()
        End With
        mIsIgnoreEvent = False
    End Sub

    ''' <summary>
    ''' An empty bed-day: a new booking of the bed from that day (open-ended) for the resident picked in the applicant
    ''' list, or the move of that resident's stay of that day in another bed to this one.
    ''' </summary>
    Private Sub ビュー_背景DoubleClick(行idx As Integer, 日付 As Integer)
        Dim bed = クライアントForm.Myビュー_日常業務デイ1.Items(行idx)
        Dim 日 As Date = fc.d日付関係.月初(クライアントForm.Myビュー_日常業務デイ1.対象日).AddDays(日付 - 1)
        m転室元 = m全予約データリスト.FirstOrDefault(Function(r) m選択利用者 <> "" AndAlso r.FK_利用者 = m選択利用者 AndAlso r.FK_部屋コード <> bed.コード AndAlso r.開始日 <= 日 AndAlso 日 <= r.終了日)
        Dim 予約 As cデータ_予約情報
        If m転室元 IsNot Nothing Then
            予約 = m転室元.Clone()
            予約.更新キー = ""
        Else
            予約 = New cデータ_予約情報 With {.終了日 = #12/31/2099#}
            If m選択利用者 <> "" Then
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(m選択利用者)
                予約.FK_利用者 = 利用者.PK_Key
                予約.利用者名 = 利用者.simei
                予約.性別 = 利用者.seibetu
            End If
        End If
        予約.FK_部屋コード = bed.コード
        予約.開始日 = 日
        Show吹き出し(New cV4_吹き出し_New予約_部屋(予約, If(m転室元 Is Nothing, cV4_吹き出し_New予約_部屋.enumスケジュールの登録方法.新規作成, cV4_吹き出し_New予約_部屋.enumスケジュールの登録方法.転室登録), Nothing, m転室元))
    End Sub

    Private Sub ビュー_予約情報DoubleClick(sender As Myビュー_日常業務_外出外泊管理, 予約 As cデータ_予約情報)
        If 予約 Is Nothing Then Return
        m転室元 = Nothing
        Show吹き出し(New cV4_吹き出し_New予約_部屋(予約, cV4_吹き出し_New予約_部屋.enumスケジュールの登録方法.既存更新))
    End Sub

    Private Sub Show吹き出し(吹き出し As cV4_吹き出し_New予約_部屋)
        m申込み者リスト.Show申込み者リスト(True)
        Run.Show予約情報吹き出し(吹き出し)
    End Sub

    ''' <summary>
    ''' The bubble closed: a booking it hands back is saved (a move also ends the stay moved from on the move day, at the
    ''' new stay's start time) or, deleted there, deleted; then every booking is read again and shown.
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed_V4(ByRef iスケジュールデータ_基本 As cV4_請求_基本)
        Dim 予約 As cデータ_予約情報 = Run.吹き出し_予約_スケジュール
        If 予約 IsNot Nothing Then
            If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除 Then
                If 予約.更新キー <> "" Then 予約.DeleteData()
            Else
                If m転室元 IsNot Nothing Then
                    m転室元.終了日 = 予約.開始日
                    m転室元.終了時刻 = 予約.開始時刻
                    m転室元.SaveData(False)
                End If
                予約.SaveData(予約.更新キー = "")
            End If
        End If
        m転室元 = Nothing
        Load予約()
    End Sub
End Class
