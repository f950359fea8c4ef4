' Drives the monthly balloon dialog for schedule type 24 (予防短期生活): the constructor creates the
' form, registers it as Run.クライアントForm, and copies the per-day service flags and care levels into
' day-indexed arrays. The overridden 画面_ properties hand the form's controls to the base class.
' InvokeScreen2Data reads the controls into the 加算_ fields, checks that a reason is chosen, and
' either shows an error or rebuilds mData.スケジュールデータ. Calls must run in order: constructor, then
' クライアントForm_Myプログラム開始, then 初期表示処理. The flag mIsScreen2Dataの処理中 is shared by all of them. It
' stays True until initial display is done and blocks reentrant recalculation.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports FCLib

Public Class cV4_吹き出し_月間_24_予防短期生活
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and released by クライアントForm_Nothing; every 画面_ property below
    ''' dereferences it.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_24_予防短期生活

    '---------------------------------------------------------------------------
    Private mCmb摘要理由 As ComboBox
    '---------------------------------------------------------------------------

    Public mData As cV4_吹き出し_データ_共通

    ''' <summary>
    ''' Has 32 slots so the day of month can be used directly as the index; slot 0 is never filled.
    ''' A service starting on the 15th reads slot 15 in Createサービス種類別スケジュール.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Slots 1 to 31 mark service days. It is filled in the constructor and overwritten from the
    ''' calendar selection each time a schedule is created.
    ''' </summary>
    Private m提供票日付リスト() As Boolean
    ''' <summary>
    ''' Starts True so that nothing triggers a recalculation while the screen is built; 初期表示処理
    ''' clears it. InvokeScreen2Data also sets it as a reentrancy guard while it runs.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True
    Private m施設区分 As String

    ''' <summary>
    ''' The day-list argument may be Nothing; when it is not, it must have indexes up to 31.
    ''' </summary>
    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績,
                   ByRef iスケジュールデータ As cV4_月間スケジュール24_予防短期生活,
                   ByRef riyosyaInf As cV4_請求_利用者情報,
                   ByRef i提供票_日付リスト() As Boolean)

        MyBase.New()
        プランまたは実績 = iプランまたは実績

        ' Sets the office list's balloon-type option from the schedule's service type, converted
        ' to an integer.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_24_予防短期生活
        ' The current client form is saved before it is replaced; swapping these two lines would
        ' lose the previous form.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Only these editions create the reason combo. In others mCmb摘要理由 stays Nothing.
        If fc.Is老健版 OrElse fc.Is特養版 Then
            ' Builds the reason combo from the residence-type combo and the schedule's existing 摘要
            ' value.
            mCmb摘要理由 = MakeCombo摘要理由(クライアントForm.cmb居住の種類, iスケジュールデータ.摘要)
        End If

        ' mData keeps the schedule; later methods cast mData.スケジュールデータ back to
        ' cV4_月間スケジュール24_予防短期生活.
        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList(), riyosyaInf, iスケジュールデータ)

        'Appleスケジュール______________________________
        ReDim m提供票日付リスト(31)
        ' A caller-supplied list is copied element by element for days 1 to 31. Otherwise each day
        ' whose Get日付 count is positive is marked; a count of 1 on day 5 sets slot 5 to True.
        If i提供票_日付リスト IsNot Nothing Then
            '旧提供票画面では時間指定ありのスケジュール時に、提供票の日付リストを設定する
            クライアントForm.dateカレンダー.Enabled = True
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next

        Else
            'Appleスケジュール
            For i As Integer = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, i, "") Then
                    m提供票日付リスト(i) = True
                End If
            Next
        End If

        ' The insurance info's 要介護リスト must reach index 31; its slot 0 is not copied.
        For i As Integer = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next


    End Sub

    '===============================【 基 本 】==========================================
#Region "基本"
    ''' <summary>
    ''' The base class reaches this form's controls only through these overrides.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property


    '時間
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            ' This screen supplies no start or end time controls, so both time properties return
            ' Nothing.
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
        End Get
    End Property

    '〔メッセージ関連〕 : ノート日時等のメッセージ文字列領域の利用制限／利用中を設定する。
    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property

#End Region
    '===============================【 共通加算減算ラジオボタン 】==========================================
#Region "共通体制加減算"

    Public Overrides ReadOnly Property 画面_送迎加算_送迎 As RadioButton
        Get
            Return クライアントForm.radio送迎_送迎
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ As RadioButton
        Get
            Return クライアントForm.radio送迎_迎えのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ As RadioButton
        Get
            Return クライアントForm.radio送迎_送りのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_なし As RadioButton
        Get
            Return クライアントForm.radio送迎_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_療養食加算 As CheckBox
        Get
            Return クライアントForm.chk療養食加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認知症緊急対応加算 As CheckBox
        Get
            ' CheckBox1 is the control bound to 認知症緊急対応加算.
            Return クライアントForm.CheckBox1 'チェックボックス
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_なし As RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_居住の種類 As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb居住の種類
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chkユニットケア体制未整備
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
        Get
            Return クライアントForm.RadioButton5 'ラジオボタン
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
        Get
            Return クライアントForm.RadioButton2 'ラジオボタン
        End Get
    End Property


    '$0301 施設の追加項目-----------------------------------
    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            ' Panel4 is the panel bound to the office's service-area setting.
            Return クライアントForm.Panel4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton395 'ラジオボタン
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton394 'ラジオボタン
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton393 'ラジオボタン
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton91 'ラジオボタン
        End Get
    End Property

#End Region

    'DataObject -------------------------------------------------------------------------------------------------------------
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            ' A monthly screen has no weekday value.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh schedule object from the current screen state. It takes the care level of the
    ''' start date's day and the day flags currently selected in the calendar. Stored codes are
    ''' turned into the Boolean flags the constructor expects.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date,
                                                            ByVal サービス終了日時 As Date,
                                                            jjV2 As cCashJigyosyo) As cV4_請求_基本
        Dim rtn As cV4_月間スケジュール24_予防短期生活 = Nothing


        Dim o要介護度 As String
        Dim oDayIndex As Integer
        With CType(mData.スケジュールデータ, cV4_月間スケジュール24_予防短期生活)

            ' The day number from the start date indexes the care-level array; a start on the 3rd
            ' reads m要介護度リスト(3).
            o要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
            oDayIndex = fc.d日付関係.日付D_Int(サービス開始日時)

            ' The calendar selection replaces the stored day list, so the new schedule uses the
            ' days shown on screen.
            For i As Integer = 1 To 31
                m提供票日付リスト(i) = クライアントForm.dateカレンダー._My選択日リスト(i)
            Next

            ' Most codes become True only when they equal 2, and ユニットケア未整備 only when it equals 1.
            ' For example, a 療養食 code of "2" gives True and "1" gives False. The argument order
            ' must match the constructor's parameters exactly.
            rtn = New cV4_月間スケジュール24_予防短期生活(プランまたは実績, fc.ToInt(.サービス種類, False), True, _
                    .更新キー, .FK_メイン, .FK_利用者, _
                    .対象年月, jjV2, mData.請求_利用者情報.公費リスト, _
                    m提供票日付リスト, _
                    o要介護度, _
                    加算_短期_居住の種類, _
                    2 = fc.ToInt(体制加減算_短期_機能訓練体制加算, False), _
                    2 = fc.ToInt(加算_短期_療養食, False), _
                    加算_短期_送迎, _
                    加算_Is認知症緊急対応, _
                    2 = fc.ToInt(加算_短期_30日超, False), _
                    体制加減算_減算指定, _
                    夜間勤務条件.Is減算型(体制加減算_短期_夜勤職員の勤務条件), _
                    1 = fc.ToInt(体制加減算_短期_ユニットケア未整備, False), _
                    体制加減算_サービス提供体制強化, _
                    2 = fc.ToInt(加算_若年性認知症利用者受入加算, False), _
                    加算_短期_摘要理由, _
                    加算_Is短期24_個別機能訓練加算, _
                    体制加減算_短期2124_生活相談員配置等加算 _
                    , _
                    体制加減算_短期_認知症専門ケア加算 _
                    )
        End With

        Return rtn
    End Function


    ''' <summary>
    ''' Controls are initialised before the calendar is shown; 初期表示処理 then loads values and starts
    ''' event handling.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            InitContorols()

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
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Selection errors are reported through ErrMsg in InvokeScreen2Data instead of here.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Compares the chosen additions with the office's capabilities and adds one message per
    ''' conflict to a new errItems list, which replaces the caller's list because it is passed
    ''' ByRef. Returns False if any conflict is found. Only the first character of each office
    ''' detail string is tested.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        Dim rtn As Boolean = True

        Dim シートロック解除パスワード As String = "減算指定"

        Dim s0409 As cV4_月間スケジュール24_予防短期生活

        s0409 = mData.スケジュールデータ


        With iキャッシュ_データ

            '事業所の送迎体制が対応可でない場合
            If "1" = Mid(.詳細_介護予防短期生活_送迎体制, 1, 1) Then
                ' Any of the three transport options counts as using transport, so only "なし"
                ' passes when transport is not supported.
                If クライアントForm.radio送迎_迎えのみ.Checked OrElse クライアントForm.radio送迎_送りのみ.Checked OrElse クライアントForm.radio送迎_送迎.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("送迎体制", "対応不可"))
                    rtn = False
                End If
            End If

            '事業所の体制が対応可でない場合
            If "1" = Mid(.詳細_介護予防短期生活_機能訓練体制, 1, 1) Then
                If クライアントForm.chk機能訓練体制加算.Checked Then
                    '利用者の使用するサービス加算が体制がない場合
                    errItems.Add(Edit事業所プロパティMsg("機能訓練体制", "なし"))
                    rtn = False
                End If
            End If


        End With

        Return rtn
    End Function

    '----------------------------------------------------------------------------------------------------------------------
    Public Sub 初期表示処理()
        Dim CASH As cCashJigyosyo
        Dim s0409 As cV4_月間スケジュール24_予防短期生活

        With クライアントForm

            s0409 = mData.スケジュールデータ
            If "" <> s0409.FK_事業所 Then
                ' At this point the guard is still True, so the default-setting routine only
                ' computes m施設区分 and exits early.
                CASH = mCashManager.Get_サービス事業所情報_PK_Key(s0409.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(CASH)
            End If


            cV4_吹き出し_月間_99_保険外.s_Setショートステイ専用のカレンダー有効日(プランまたは実績, 請求_利用者情報, クライアントForm.dateカレンダー)

            Dim i As Integer = 0
            'Appleスケジュール
            For i = 1 To 31
                If m提供票日付リスト(i) = True Then
                    Exit For
                End If
            Next
            ' When no day is marked, the loop ends with i at 32, and it is reset to 0.
            If 31 < i Then
                '１スタートを０スタートにする
                i = 0
            End If

            ' Uses the schedule's default indexed member with a day number. If the first service
            ' day is the 3rd, the flag comes from day 3; if there are no days, it comes from index
            ' 0.
            .chk機能訓練体制加算.Checked = s0409(プランまたは実績, i)

            If 0 = i Then
                set事業所情報からの初期値()
            End If

            '初期表示の時のカレンダー日付け/時間の設定
            初期表示_共通(m提供票日付リスト)


            .chk個別機能訓練加算.Checked = 加算_Is短期24_個別機能訓練加算
        End With


        ' Must be cleared before the call below, otherwise InvokeScreen2Data returns at once
        ' without calculating.
        mIsScreen2Dataの処理中 = False


        InvokeScreen2Data()

        ' Handlers are attached last so the Checked assignments made above do not fire change
        ' events.
        AddHandler_Sub()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean


        ' Deletion is allowed only when the base class allows it and the out-of-insurance check on
        ' the calendar also passes.
        Dim rtn As Boolean = MyBase.IsOK_削除ボタンによるスケジュール可能

        If MyBase.IsOK_削除ボタンによるスケジュール可能 Then
            rtn = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, 画面_dateカレンダー)
            Return rtn
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Disables OK and copies the reason and the individual-training flag into the addition fields.
    ''' It then either shows a selection error or replaces mData.スケジュールデータ with a recalculated
    ''' schedule. Returns True on both paths.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean


        'ロジックを走らせている最中に再度、入り込まないようにする。
        If True = mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim サービスコード1 As String = ""
        Dim サービスコード2 As String = ""
        Dim サービスコード3 As String = ""
        Dim サービスコード As String

        Dim sErr As String
        Dim s0409 As cV4_月間スケジュール24_予防短期生活


        s0409 = mData.スケジュールデータ
        Dim 機能訓練加算 As Boolean = False
        Dim 摘要理由 As String = ""
        Dim サービス名 As String = ""
        With クライアントForm


            .btnOK.Enabled = False
            機能訓練加算 = .chk機能訓練体制加算.Checked

            If mCmb摘要理由 IsNot Nothing AndAlso mCmb摘要理由.SelectedItem IsNot Nothing Then
                摘要理由 = CType(mCmb摘要理由.SelectedItem, cComboData).内部キー '空白項目入りで16.11.03
            End If
        End With

        加算_短期_摘要理由 = 摘要理由
        加算_Is短期24_個別機能訓練加算 = クライアントForm.chk個別機能訓練加算.Checked


        ' Clears the stored service code before recalculation.
        s0409.サービスコード = サービス名

        '選択必要チェック
        sErr = ""


        ' With residence type "2" and no reason chosen, the error text is shown, the unit count is
        ' cleared, and the schedule is not rebuilt.
        If 2 = fc.ToInt(加算_短期_居住の種類, False) AndAlso "" = 加算_短期_摘要理由 Then
            sErr = "摘要理由を選択してください　　　　　　"
        End If

        If "" <> sErr Then
            s0409.ErrMsg = sErr
            With クライアントForm
                .lblMsg.Text = sErr
                .lbl単位数.Text = ""
                .picタイトル.Refresh()
            End With
        Else

            mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
        End If
        s0409 = Nothing

        mIsScreen2Dataの処理中 = False

        Return True
    End Function


    ''' <summary>
    ''' Writes the per-day counts for two additions, using the codes defined on cV4_月間スケジュール21_短期生活.
    ''' When i回数 is 0, both are written as 0, which clears them for that day. With i回数 1, the flag
    ''' on and 療養食 code "2", it writes 1 and 3.
    ''' </summary>
    Public Overrides Sub クライアントForm_Setオプション日付(ByVal iプランまたは実績 As en.プランまたは実績,
                                                        ByVal i日付 As Integer,
                                                        ByVal i回数 As Integer,
                                                        ByVal ioスケジュール_データ As cV4_請求_基本)

        Dim s0409 As cV4_請求_基本


        s0409 = ioスケジュール_データ
        Dim cnt As Integer

        cnt = 0
        If i回数 > 0 Then
            cnt = IIf(加算_Is短期24_個別機能訓練加算, 1, 0)
        End If
        s0409.Set日付(iプランまたは実績, i日付, cnt, cV4_月間スケジュール21_短期生活.Code個別機能訓練加算)

        cnt = 0
        If i回数 > 0 Then
            cnt = IIf(2 = fc.ToInt(加算_短期_療養食, False), 3, 0)
        End If
        s0409.Set日付(iプランまたは実績, i日付, cnt, cV4_月間スケジュール21_短期生活.Code療養食加算)

        s0409 = Nothing
    End Sub

    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        ' If the base facility category converts to 0, the unit-type value is used on its own;
        ' otherwise the two strings are joined, so "1" and "2" give "12".
        m施設区分 = jjV2.詳細_介護予防短期生活_施設区分

        If 0 = fc.ToInt(m施設区分, False) Then
            m施設区分 = jjV2.詳細_介護予防短期生活_施設区分_ユニット型
        Else
            m施設区分 += jjV2.詳細_介護予防短期生活_施設区分_ユニット型
        End If

        ' During initial display, only m施設区分 is updated.
        If True = mIsScreen2Dataの処理中 Then
            Exit Sub
        End If

        set事業所情報からの初期値()
    End Sub

    Private Sub set事業所情報からの初期値()
        Dim sData As cV4_月間スケジュール24_予防短期生活

        With クライアントForm

            sData = mData.スケジュールデータ


        End With
    End Sub

    ''' <summary>
    ''' Shared change handler. Switching a radio button raises CheckedChanged on both the old and
    ''' the new button; the unchecked one exits, so one switch triggers one recalculation.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)

        If mIsScreen2Dataの処理中 = True Then
            Return
        End If

        If TypeOf sender Is RadioButton Then
            If CType(sender, RadioButton).Checked = False Then
                Exit Sub
            End If
        End If


        With クライアントForm
            ' Debug.Print writes output only in debug builds.
            Debug.Print("invokeScreen2Data():21:YYYYYY" & Now)
        End With


        InvokeScreen2Data()

        'JigyosyoListオプション呼び出し
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' The individual-training checkbox gets two handlers, the recalculation and 値ChangedSub, which
    ''' run in the order they are attached.
    ''' </summary>
    Private Sub AddHandler_Sub()
        If mCmb摘要理由 IsNot Nothing Then AddHandler mCmb摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk個別機能訓練加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk個別機能訓練加算.CheckedChanged, AddressOf 値ChangedSub
    End Sub

    ''' <summary>
    ''' The base handler runs first; recalculation follows unless the guard is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' The base class processes the click before the schedule is recalculated.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)

        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 = False Then
            InvokeScreen2Data()
        End If
    End Sub

    ''' <summary>
    ''' Checking the individual-training box while the office setting is 「なし」 shows a warning only;
    ''' the box stays checked.
    ''' </summary>
    Public Overrides Sub Check事業所情報_サービス提供体制や中山間地域関連(sender As Object)

        MyBase.Check事業所情報_サービス提供体制や中山間地域関連(sender)

        If sender.Equals(クライアントForm.chk個別機能訓練加算) Then
            If クライアントForm.chk個別機能訓練加算.Checked Then
                If 体制加減算_短期21_個別機能訓練加算 = cVal._1なし() Then
                    ShowMsg(String.Format(msg加算Check体制と異なる時, クライアントForm.chk個別機能訓練加算.Text), MsgBoxStyle.OkOnly)
                End If
            End If
        End If
    End Sub


End Class
