Option Strict Off
Imports FCLib

Partial Public Class cV4_吹き出し_New予約_部屋

    ''' <summary>How the booking is registered: a new one, an update of a stored one, or a move from another room.</summary>
    Public Enum enumスケジュールの登録方法
        新規作成
        既存更新
        転室登録
    End Enum

    Private m初期状態のFK_利用者 As String = ""
    Private m初期状態の開始日, m初期状態の終了日, m転室元の初期加算開始日, m転室元のリハビリ起算日 As Date

    ''' <summary>
    ''' The bubble of booking i予約データ. i外泊: the outing of the bed's resident an empty-bed short stay falls in;
    ''' i転室元: the booking a move (転室登録) comes from.
    ''' </summary>
    Public Sub New(ByVal i予約データ As cデータ_予約情報, ByVal i登録方法 As enumスケジュールの登録方法, Optional ByVal i外泊 As cデータ_外出外泊 = Nothing, Optional ByVal i転室元 As cデータ_予約情報 = Nothing)
        mData = i予約データ
        enスケジュールの登録方法 = i登録方法
        m外泊 = i外泊
        m初期状態のFK_利用者 = mData.FK_利用者
        m初期状態の開始日 = mData.開始日
        m初期状態の終了日 = mData.終了日
        If i転室元 IsNot Nothing Then
            m転室元の開始日 = i転室元.開始日
            m転室元の開始時刻 = i転室元.開始時刻
            m転室元の初期加算開始日 = i転室元.初期加算_開始日
            m転室元のリハビリ起算日 = i転室元.短期集中リハビリ_開始日
        End If
        ' The end date of an open-ended stay, as the room lists read it.
        m無期限_退所日 = #12/31/2099#
        ' The default end date is only for a stay with none (open-ended) yet: a stored end date stays.
        mIs退所日_デフォルト設定 = mData.終了日 = m無期限_退所日
        Dim 部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
        mFloor = 部屋.棟名 & " " & 部屋.フロア情報
        mRoom = 部屋.部屋名称 & " " & 部屋(mData.FK_部屋コード)
        m初期表示_氏名 = ""
        クライアントForm = New f吹き出し_New部屋予約
        ' 居住の種類, as the bookings keep it: index 1 the facility's single room (a unit facility's ユニット型個室), 2 多床室.
        Dim isユニット As Boolean = cCashJigyosyo.f_Get施設区分_タイプ(0) = cCashJigyosyo.en施設区分_タイプ.ユニット施設
        Dim 個室 As New cComboData("個室", "個室"), ユ個室 As New cComboData("ユニット型個室", "ユ個室")
        ' The add-on panel's combos the add-on loops pass by name: 重度療養管理加算's 摘要 (入所者の状態), and 排せつ支援開始月, a
        ' blank (no key) and the months, as the month lists give them (2018/4 to six months ahead, newest first).
        mConst重度療養管理加算の摘要名称 = "重度療養管理加算の摘要"
        s_initコントロール_最初の段階の初期化() ' the add-on panel, read and shown by a change as by a new booking
        With cmb排せつ支援開始月.Items
            .Add(New cComboData("", Nothing))
            Dim 月 As Date = fc.d日付関係.月初(fc.d日付関係.当日(False)).AddMonths(6)
            While #4/1/2018# <= 月
                .Add(New cComboData(月.ToString("yyyy年MM月"), 月.ToString("yyyy/MM/dd")))
                月 = 月.AddMonths(-1)
            End While
        End With
        クライアントForm.cmb居住の種類.Items.AddRange({New cComboData("", ""), If(isユニット, ユ個室, 個室), New cComboData("多床室", "多床室"), If(isユニット, 個室, ユ個室), New cComboData("ユニット型準個室", "準個室")})
        ' The screen it opens over stays Run's saved form, as the other bubbles leave it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        CreateControlList()
        s_show退所日カレンダーなどの設定_非設定() ' the 退所日 button's caption (set or not) for the booking's end date
    End Sub

#Region "画面"
    Public Overrides ReadOnly Property 画面_base背景 As PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
#End Region

    ''' <summary>A resident who is 要支援 on the start or end date cannot be booked for a residential stay.</summary>
    Private Function f_Is予防利用者の入所指定エラーなし(ByVal iFK_利用者 As String, ByVal i開始日 As Date, ByVal i終了日 As Date, ByVal i利用形態 As String) As Boolean
        If "" = iFK_利用者 Then Return True
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
        For Each d As Date In {i開始日, If(i終了日 = m無期限_退所日, i開始日, i終了日)}
            Dim 保険 As cCashHokensyo = 利用者.GetHokensyoInf(d, True)
            If "" <> 保険.HihoNo AndAlso 保険.IsYobo Then
                MsgBox(fc.d日付関係.和暦YMD(d) & " 時点で要支援の利用者は、「" & i利用形態 & "」で予約できません。")
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>The insurer and insured numbers of the linked resident on i日.</summary>
    Private Sub s_show利用者保険者番号と被保険者番号(ByVal i日 As Date)
        With クライアントForm
            .txt保険者番号.Text = ""
            .txt被保険者番号.Text = ""
            If "" = mData.FK_利用者 OrElse mAdo.isNullDate(i日) Then Return
            Dim 保険 As cCashHokensyo = mCashManager.Get利用者情報(mData.FK_利用者).GetHokensyoInf(i日, True)
            .txt保険者番号.Text = 保険.HokensyaNo
            .txt被保険者番号.Text = 保険.HihoNo
        End With
    End Sub

    ''' <summary>The name is typed only while 氏名を直接入力 is ticked; otherwise it is the linked resident's.</summary>
    Private Sub クライアントForm_click氏名を直接入力(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            .txt予約者氏名.ReadOnly = Not .chk氏名を直接入力.Checked
            .txt予約者氏名.ForeColor = If(.chk氏名を直接入力.Checked, Color.Black, .txt予約者氏名.ForeColor)
        End With
    End Sub

    ''' <summary>Any change on the screen is taken into mData at once (InvokeScreen2Data guards re-entry).</summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As EventArgs)
        If mIsScreen2Dataの処理中 Then Return
        InvokeScreen2Data()
        show開始_終了日_期間()
    End Sub

    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .dateカレンダー_開始日._MyClick, Sub(s, d, l) クライアントForm_Value_Changed(s, EventArgs.Empty)
            AddHandler .dateカレンダー_終了日._MyClick, Sub(s, d, l) クライアントForm_Value_Changed(s, EventArgs.Empty)
            AddHandler .time開始時刻._MyChange, AddressOf クライアントForm_Value_Changed
            AddHandler .time終了時刻._MyChange, AddressOf クライアントForm_Value_Changed
            AddHandler .txt予約者氏名.TextChanged, AddressOf クライアントForm_Change予約者氏名
            AddHandler .chk氏名を直接入力.CheckedChanged, AddressOf クライアントForm_click氏名を直接入力
            AddHandler .btn退所日の設定.Click, Sub()
                                              mIs退所日を設定 = Not mIs退所日を設定
                                              s_show退所日カレンダーなどの設定_非設定()
                                              クライアントForm_Value_Changed(Nothing, EventArgs.Empty)
                                          End Sub
            AddHandler .radioショート用.CheckedChanged, AddressOf s_加減算関係_ValueChanged
            AddHandler .radio老健用.CheckedChanged, AddressOf s_加減算関係_ValueChanged
            For Each c As Control In {.cmb性別, .cmb居住の種類, .cmb多床室摘要理由, .cmb入所者の状態}
                AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            Next
            For Each c As CheckBox In {.chk予約確定, .chk老健_重度療養管理加算}
                AddHandler c.CheckedChanged, AddressOf クライアントForm_Value_Changed
            Next
            AddHandler .date予約有効期限._MyTextChanged, AddressOf クライアントForm_Value_Changed
        End With
    End Sub

    ''' <summary>OK is possible once the booking has a start date; the rest is checked by IsDataOK.</summary>
    Private Sub setOKボタン_有効()
        画面_OK_ボタン.Enabled = Not mAdo.isNullDate(mData.開始日)
    End Sub

    Private Sub s_set療養食加算回数(ByVal i回数 As String)
        cmb療養食加算回数.Enabled = True
        For Each c As cComboData In cmb療養食加算回数.Items
            If c.内部キー = i回数 Then cmb療養食加算回数.SelectedItem = c
        Next
    End Sub

#Region "加算パネル"
    ''' <summary>
    ''' Takes the add-on panel and the controls the code handles by name, and clears the panel's choices. The panel is the
    ''' edition's of the add-on parts form (f部屋吹き出し_加減算パーツ; GH's short stay has its own), in the place of the
    ''' stand-in pnl加減算 and 初期加算's start, a control the parts lack staying the stand-in's; 老健 has none there and keeps
    ''' the stand-ins.
    ''' </summary>
    Private Sub s_initコントロール_最初の段階の初期化()
        If m加減算_背景パネル Is Nothing Then
            Dim パーツ As New f部屋吹き出し_加減算パーツ
            m加減算_背景パネル = クライアントForm.pnl加減算
            If fc.Is特養版 Then m加減算_背景パネル = パーツ.zBase特養版_加減算
            If fc.Is介護医療院版 Then m加減算_背景パネル = パーツ.zBase介護医療院版_加減算
            If m認証.Is認証_生活介護版_GH Then m加減算_背景パネル = If(mData._pIs利用はショートステイ, パーツ.zBase生活介護_短期GH版_加減算, パーツ.zBase生活介護GH版_加減算)
            If m認証.Is認証_生活介護版_特定施設 Then m加減算_背景パネル = パーツ.zBase生活介護特定施設版_加減算
            With クライアントForm
                If m加減算_背景パネル IsNot .pnl加減算 Then
                    m加減算_背景パネル.Location = .pnl加減算.Location
                    .base背景.Controls.Remove(.pnl加減算)
                    .base背景.Controls.Remove(.date初期加算_開始日)
                    .base背景.Controls.Add(m加減算_背景パネル)
                End If
                Dim find = Function(name As String, 既定 As Control) If(f_findコントロールByName(m加減算_背景パネル, name), 既定)
                chk21短期_医療連携強化加算 = find("chk21短期_医療連携強化加算", .chk21短期_医療連携強化加算)
                cmb短期21_利用者の状態 = find("cmb短期21_利用者の状態", .cmb短期21_利用者の状態)
                chk療養食加算 = find("chk療養食加算", .chk療養食加算)
                cmb療養食加算回数 = find("cmb療養食加算回数", .cmb療養食加算回数)
                cmb排せつ支援開始月 = find("cmb排せつ支援開始月", .cmb排せつ支援開始月)
                m加減算_初期加算_開始日 = find("date初期加算_開始日", .date初期加算_開始日)
            End With
            パーツ.Dispose() ' the panel taken is the bubble's now
        End If
        s_clear加減算(m加減算_背景パネル)
    End Sub

    ''' <summary>Unticks the check boxes and picks each combo's first item, in the panel and its groups.</summary>
    Private Sub s_clear加減算(ByVal i親コンテナ As Control)
        For Each c As Control In i親コンテナ.Controls
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            If TypeOf c Is ComboBox AndAlso 0 < CType(c, ComboBox).Items.Count Then CType(c, ComboBox).SelectedIndex = 0
            If TypeOf c Is GroupBox Then s_clear加減算(c)
        Next
    End Sub

    ''' <summary>With defaults asked for, the panel shows the booking's stored add-ons; which provider settings preset which add-ons is in no file.</summary>
    Private Sub s_initコントロール_事業所情報からの加減算初期化(ByVal isデフォルト表示 As Boolean)
        If Not isデフォルト表示 Then Return
        s_加減算_disp設定値_mDataから画面へ(m加減算_背景パネル)
    End Sub

    ''' <summary>Fills the panel's combos; the attached-service defaults come with s_disp付帯サービス, add-on defaults are in no file.</summary>
    Private Sub s_initコントロール_初期値情報からの加減算初期化()
        s_initCombo(m加減算_背景パネル)
    End Sub

    ''' <summary>The add-ons are open to change except for a preventive (要支援) resident's stay, where the panel is read-only.</summary>
    Private Sub s_コントロール状態変更_Enabledのみ設定(ByVal i親コンテナ As Control, ByVal is予防利用者 As Boolean)
        If i親コンテナ IsNot Nothing Then i親コンテナ.Enabled = Not is予防利用者
    End Sub
#End Region

#Region "付帯サービスと居住サービス"
    ''' <summary>
    ''' Fills the attached-service and residence-service lists from the booking; with is初期値 = 1 the attached services
    ''' of the initial values for this stay are added, ticked.
    ''' </summary>
    Private Sub s_disp付帯サービス(ByVal is初期値 As Integer, ByVal is新規 As Integer)
        With クライアントForm.My付帯サービス一覧リスト1
            .Items.Clear()
            For Each s As String In mData.f_Make付帯サービスあり_リスト
                Dim ss() As String = Split(s, cデータ_予約情報._項目セパレート文字)
                .Items.Add(New My部屋吹き出し_付帯サービス一覧リスト.c行 With {.コード = ss(0), .個数 = ss(1), .Is選択済み = True, .名称 = mCashManager.Get保険外サービス情報(ss(0)).課金名称})
            Next
            If 1 = is初期値 Then
                For Each h As cデータ_登録_保険外サービス In If(mCashManager.mHokengaiService, {})
                    If h Is Nothing OrElse f_find付帯サービス_初期値情報(h, mData._pIs利用はショートステイ, mIs開始日での予防利用者) Is Nothing Then Continue For
                    Dim コード As String = h.課金コード
                    If .Items.Exists(Function(x) x.コード = コード) Then Continue For
                    .Items.Add(New My部屋吹き出し_付帯サービス一覧リスト.c行 With {.コード = コード, .個数 = "1", .Is選択済み = True, .名称 = h.課金名称})
                    mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, コード, "1")
                Next
            End If
            .s_Refresh()
        End With
        With クライアントForm.My部屋吹き出し_居住サービス一覧リスト1
            .Items.Clear()
            For Each s As String In mData.f_Make居住サービスあり_リスト
                Dim ss() As String = Split(s, cデータ_予約情報._項目セパレート文字)
                ReDim Preserve ss(2)
                .Items.Add(New My部屋吹き出し_付帯サービス一覧リスト.c行 With {.コード = ss(0), .個数 = ss(1), .単価 = ss(2), .Is選択済み = True, .名称 = cデータ_登録_有料サービス.Find(ss(0)).課金名称})
            Next
            .s_Refresh()
        End With
    End Sub

    ''' <summary>A row of the attached services: its quantity while ticked, "0" when not.</summary>
    Private Sub クライアントForm_My付帯サービス一覧リスト_行Changed(ByVal sender As Object, ByVal e As EventArgs)
        If mIsScreen2Dataの処理中 Then Return
        For Each r As My部屋吹き出し_付帯サービス一覧リスト.c行 In クライアントForm.My付帯サービス一覧リスト1.Items
            mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, r.コード, If(r.Is選択済み, r.個数, "0"))
        Next
        クライアントForm_Value_Changed(sender, e)
    End Sub

    ''' <summary>A row of the residence services: "1" and its daily price while ticked, "0" when not.</summary>
    Private Sub クライアントForm_My居住サービス一覧リスト_行Changed(ByVal sender As Object, ByVal e As EventArgs)
        If mIsScreen2Dataの処理中 Then Return
        For Each r As My部屋吹き出し_付帯サービス一覧リスト.c行 In クライアントForm.My部屋吹き出し_居住サービス一覧リスト1.Items
            mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.居住, r.コード, If(r.Is選択済み, "1", "0"), r.単価)
        Next
        クライアントForm_Value_Changed(sender, e)
    End Sub
#End Region
End Class
