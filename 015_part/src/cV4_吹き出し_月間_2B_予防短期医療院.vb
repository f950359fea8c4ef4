' Drives the monthly-schedule popup for one service type, backed by the form f吹き出し_2B_予防短期医療院, and
' turns its inputs into a schedule object of type cV4_月間スケジュール2B_予防短期月医療院. The constructor
' captures a 31-day table of provided dates and a per-day care-level list, and the many overriding
' properties give the common base class access to this form's controls. After 初期表示処理 runs, every
' tracked control change goes through InvokeScreen2Data, which checks the inputs and then rebuilds
' the schedule and its unit count. The field mIsScreen2Dataの処理中 starts as True, so no
' recalculation happens until the initial display is finished, and it later stops the
' recalculation from calling itself again.
Imports FCLib

Public Class cV4_吹き出し_月間_2B_予防短期医療院
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' Kept as WithEvents so the base class's handler overrides further down, such as the calendar
    ''' click and time-text handlers, can be wired to this form instance.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_2B_予防短期医療院

    Public mData As cV4_吹き出し_データ_共通
    Public 対象_Is緊急短期入所受入 As Boolean

    ''' <summary>
    ''' Is created only in the 老健, 特養 and 介護医療院 editions, so code that uses it must allow for
    ''' Nothing.
    ''' </summary>
    Dim mCmb摘要理由 As ComboBox

    ''' <summary>
    ''' Holds one care-level string for each day of the month, indexed 1 to 31; index 0 is not
    ''' filled by the constructor.
    ''' </summary>
    Dim m要介護度リスト(31) As String
    ''' <summary>
    ''' Holds one flag for each day, indexed 1 to 31, marking days that already have service;
    ''' Createサービス種類別スケジュール sets more flags as schedules are built.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Starts as True so that control events fired while the form is being built and filled are
    ''' ignored until 初期表示処理 clears it.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    Sub New(ByRef iプランまたは実績 As FCLib.en.プランまたは実績,
            ByRef iスケジュールデータ As cV4_月間スケジュール2B_予防短期医療院,
            ByRef riyosyaInf As cV4_請求_利用者情報,
            ByRef i提供票_日付リスト As Boolean())
        プランまたは実績 = iプランまたは実績
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)
        クライアントForm = New f吹き出し_2B_予防短期医療院
        ' Keeps the previous client form before this popup's form takes its place in Run.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            mCmb摘要理由 = MakeCombo摘要理由(クライアントForm.cmb居住の種類, iスケジュールデータ.摘要)
        End If

        Dim cList As List(Of cItemData) = CreateControlList()
        Me.mData = New cV4_吹き出し_データ_共通(cList, riyosyaInf, iスケジュールデータ)

        ReDim m提供票日付リスト(31)
        ' When the caller passes a date list, it is copied as is. Otherwise each day whose Get日付
        ' value is positive for the current plan-or-actual mode is marked; for example, a value of
        ' 0 on day 5 leaves day 5 False.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True

            For i = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next
        Else

            For i = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, i, "") Then
                    m提供票日付リスト(i) = True
                End If
            Next
        End If

        ''2022下4半期 トリプル加算対応
        For i = 1 To 31
            Me.m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next

    End Sub
    Public Overrides ReadOnly Property 画面_base背景() As PictureBox
        Get
            画面_base背景 = クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As PictureBox
        Get
            画面_picタイトル = クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            画面_dateカレンダー = クライアントForm.dateカレンダー
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing because this screen has no start-time or end-time input.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As Label
        Get
            画面_lbl単位数 = クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As Label
        Get
            画面_lbl事業所名称 = クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送迎() As RadioButton
        Get
            Return クライアントForm.radio送迎_送迎
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ() As RadioButton
        Get
            Return クライアントForm.radio送迎_迎えのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ() As RadioButton
        Get
            Return クライアントForm.radio送迎_送りのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_なし() As RadioButton
        Get
            Return クライアントForm.radio送迎_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_療養食加算() As CheckBox
        Get
            Return クライアントForm.chk療養食加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認知症緊急対応加算() As CheckBox
        Get
            Return クライアントForm.Chk認知症緊急対応加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし() As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_短期_居住の種類() As ComboBox
        Get
            Return クライアントForm.cmb居住の種類
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制() As CheckBox
        Get
            Return クライアントForm.chkユニットケア体制未整備
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As RadioButton
        Get
            ' The generic control names on the form are mapped to their meanings only here, so any
            ' change to the form's design must keep these properties in step.
            Return クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算() As CheckBox

        Get
            Return クライアントForm.CheckBox2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域() As Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property


    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds the schedule for the start date that is given. The day of the month picks both the
    ''' care level and the slot in the provided-date table; a start date of the 12th reads
    ''' m要介護度リスト(12) and sets m提供票日付リスト(12) to True. Stored flag settings are turned into Booleans
    ''' by comparing them with 2, or with 1 for the unit-care setting, before they are passed to the
    ''' constructor.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As cV4_請求_基本
        Dim res As cV4_月間スケジュール2B_予防短期医療院 = Nothing
        Dim data As cV4_月間スケジュール2B_予防短期医療院 = mData.スケジュールデータ


        Dim m日付 As Integer
        Dim str要介護度 As String
        str要介護度 = Me.m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
        m日付 = fc.d日付関係.日付D_Int(サービス開始日時)
        ' The day is marked only for a start date that is not null and a day above 0, so a null
        ' date leaves the table unchanged.
        If Not mAdo.isNullDate(サービス開始日時) Then
            If 0 < m日付 Then
                m提供票日付リスト(m日付) = True
            End If
        End If

        res = New cV4_月間スケジュール2B_予防短期医療院(Me.プランまたは実績, data.strサービス種類, True, data.更新キー, data.FK_メイン, data.FK_利用者, data.対象年月,
                                        jjV2, mData.請求_利用者情報.公費リスト, カレンダ_日付List,
                                        str要介護度, 加算_短期_居住の種類, 2 = fc.ToInt(加算_短期_療養食, False), 加算_短期_送迎,
                                        2 = fc.ToInt(加算_短期_30日超, False), 体制加減算_減算指定, 夜間勤務条件.Is減算型(体制加減算_短期_夜勤職員の勤務条件), 1 = fc.ToInt(体制加減算_短期_ユニットケア未整備, False), 体制加減算_サービス提供体制強化, 2 = fc.ToInt(加算_若年性認知症利用者受入加算, False), 加算_短期_摘要理由, 2 = fc.ToInt(加算_短期_緊急短期入所受入加算, False),
                                        2 = fc.ToInt(jjV2.詳細_介護予防短期医療院_療養環境基準_廊下, False), 2 = fc.ToInt(jjV2.詳細_介護予防短期医療院_療養環境基準_療養室, False), jjV2.詳細_介護予防短期医療院_夜間勤務条件, Me.加算_Is認知症緊急対応, Me.体制加減算_短期_認知症専門ケア加算)


        Return res
    End Function


    ''' <summary>
    ''' Controls are initialised and the calendar is shown before 初期表示処理, which fills them and then
    ''' turns on change handling.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Me.InitContorols()
            .dateカレンダー.Visible = True
        End With
        初期表示処理()
    End Sub
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Reports an error when the office's 送迎体制 setting begins with "1" and any pick-up or drop-off
    ''' option is selected. The message is added to errItems and the result is False. Otherwise the
    ''' list is empty and the result is True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim ret As Boolean = True
        Dim s As String
        Dim mData As cV4_月間スケジュール2B_予防短期医療院 = DirectCast(Me.mData.スケジュールデータ, cV4_月間スケジュール2B_予防短期医療院)

        '送迎体制
        s = "減算指定"
        With iキャッシュ_データ
            If "1" = Mid(.詳細_介護予防短期医療院_送迎体制, 1, 1) Then
                If クライアントForm.radio送迎_迎えのみ.Checked OrElse クライアントForm.radio送迎_送りのみ.Checked OrElse クライアントForm.radio送迎_送迎.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("送迎体制", "対応不可"))
                    ret = False
                End If
            End If
        End With

        Return ret
    End Function
    Sub 初期表示処理()
        With クライアントForm
            Dim data As cV4_月間スケジュール2B_予防短期医療院 = DirectCast(Me.mData.スケジュールデータ, cV4_月間スケジュール2B_予防短期医療院)
            ' Office defaults are applied only when the schedule already names an office key.
            If "" <> data.FK_事業所 Then
                Dim J As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(data.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(J)
            End If

            Call cV4_吹き出し_月間_99_保険外.s_Setショートステイ専用のカレンダー有効日(Me.プランまたは実績, 請求_利用者情報(), クライアントForm.dateカレンダー)
            Call 初期表示_共通(m提供票日付リスト)


            ' The guard is cleared just before the first recalculation, so this call actually
            ' runs, and the handlers are attached only after that, so setup changes do not start
            ' extra recalculations.
            Me.mIsScreen2Dataの処理中 = False
            Me.InvokeScreen2Data()


            AddHandler_Sub()
        End With

        m事業所リスト.RefreshJigyosyoList()
    End Sub

    ''' <summary>
    ''' 削除ボタンが表示されるか　カスタマイズ処理
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean
        ' The base result is used first; when it is True, the result is replaced by the
        ' out-of-insurance check from the 99_保険外 class.
        IsOK_削除ボタンによるスケジュール可能 = MyBase.IsOK_削除ボタンによるスケジュール可能

        If MyBase.IsOK_削除ボタンによるスケジュール可能() Then
            '算定日が保険外の日の場合は false を返す
            IsOK_削除ボタンによるスケジュール可能 = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(Me.プランまたは実績, Me.請求_利用者情報(), Me.画面_dateカレンダー)
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' 保持している 画面内容を 月間スケジュール　Okボタンを押下した状態にする。 okプロセス呼ばない。
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Guards against re-entry. A control change made during the recalculation would raise an
        ' event that calls this method again, and that call returns at once.
        If Me.mIsScreen2Dataの処理中 Then Return True
        Me.mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim サービス名称 As String = "", competenceCode As String = "", キャンセル単位数 = "", サービスコード As String

        ' Full-width spaces added to the end of the error message shown in the label.
        Const T2 As String = "　　　　　　　　　　"

        Dim Msg1 As String

        Dim スケジュール作成 As Boolean
        Dim 項目変更時にエラーメッセージを表示 As Boolean
        Dim id As String
        Dim data As cV4_月間スケジュール2B_予防短期医療院 = DirectCast(Me.mData.スケジュールデータ, cV4_月間スケジュール2B_予防短期医療院)

        スケジュール作成 = False
        id = ""


        サービスコード = ""

        With クライアントForm
            ' The OK button is disabled at the start of every recalculation; this method never
            ' turns it back on.
            .btnOK.Enabled = False
            ' The selected reason's internal key is stored, or an empty string when there is no
            ' combo or nothing is selected.
            If mCmb摘要理由 IsNot Nothing AndAlso mCmb摘要理由.SelectedItem IsNot Nothing Then
                id = DirectCast(mCmb摘要理由.SelectedItem, cComboData).内部キー
            End If
        End With
        加算_短期_摘要理由 = id

        data.サービスコード = サービスコード
        Msg1 = ""


        ' When the residence-type setting is 2, a reason is required. The message is then shown,
        ' the unit label is cleared, and the schedule is not rebuilt.
        If 2 = fc.ToInt(Me.加算_短期_居住の種類, False) AndAlso "" = Me.加算_短期_摘要理由 Then
            Msg1 = "摘要理由を選択してください" & T2
        End If

        If Msg1 <> "" Then
            data.ErrMsg = Msg1
            With クライアントForm
                .lblMsg.Text = Msg1
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else

            ' Only when validation passes is the stored schedule replaced by a newly built one
            ' with its units calculated.
            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
        End If
        ' The guard is cleared on the normal path out, so the next control change can recalculate
        ' again.
        Me.mIsScreen2Dataの処理中 = False
        Return True

    End Function


    Private m施設区分 As String
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' When the facility-category value converts to 0, it is replaced by the unit-type
        ' category. Otherwise the unit-type value is added to it with +=.
        m施設区分 = jjV2.詳細_介護予防短期医療院_施設区分
        If 0 = fc.ToInt(m施設区分, False) Then
            m施設区分 = jjV2.詳細_介護予防短期医療院_施設区分_ユニット型
        Else
            m施設区分 += jjV2.詳細_介護予防短期医療院_施設区分_ユニット型
        End If

        If mIsScreen2Dataの処理中 Then
        Else
        End If
    End Sub

    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub
        With クライアントForm
            ' Checking the over-30-day box runs a date check through the 2A_短期医療院 class. The check
            ' receives whether the current major tab is 施設実績管理 and the calendar's selected days.
            ' The guard is set during the check so that unchecking the box here does not run this
            ' handler again.
            If sender.Equals(.chk30日超過スケジュール) Then
                '30日超スケジュールのチェックボックスが操作された場合は
                '日付の再チェックを行う
                If .chk30日超過スケジュール.Checked Then
                    Me.mIsScreen2Dataの処理中 = True
                    If Not cV4_吹き出し_月間_2A_短期医療院.f_IsOK_30日超スケジュール算定日(Run.MajorNo = en.タブボタン_番号.施設実績管理, .dateカレンダー._My選択日リスト, 請求_利用者情報) Then
                        .chk30日超過スケジュール.Checked = False
                    End If
                    Me.mIsScreen2Dataの処理中 = False
                End If
            End If
        End With

        ' Every change that passes the guard rebuilds the schedule and then refreshes the office
        ' list.
        InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()
    End Sub

    Private Sub AddHandler_Sub()
        ' The reason combo is wired only when it exists. Both handlers share one routine, which
        ' tells the two controls apart by sender.
        If mCmb摘要理由 IsNot Nothing Then AddHandler mCmb摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk30日超過スケジュール.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub
    Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        ' The base handler always runs first; only the recalculation is skipped while the guard is
        ' set.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub

    Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()
    End Sub

End Class
