' Drives the monthly popup editor for the 短期老健 service type. The class maps the base screen's
' abstract control properties onto an f吹き出し_22_短期老健 form, reads the form into its 対象_ fields and
' inherited 加算_ settings, and turns them into a cV4_月間スケジュール22_短期老健 schedule. The constructor
' creates the form and copies the day list and care levels. クライアントForm_Myプログラム開始 then runs 初期表示処理,
' which loads the stored schedule into the controls, recalculates once and only then wires the
' change handlers. Every later change flows through InvokeScreen2Data, which either shows the
' first validation message or rebuilds the schedule, while the shared flag mIsScreen2Dataの処理中
' keeps handlers from running during setup and while a recalculation is changing controls itself.
Imports FCLib

Public Class cV4_吹き出し_月間_22_短期老健
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and also installed as Run.クライアントForm; every 画面_ property reads
    ''' its controls from here.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_22_短期老健
    ''' <summary>
    ''' Wraps the schedule being edited together with the control list and user info;
    ''' InvokeScreen2Data replaces its スケジュールデータ with each rebuilt schedule.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

    ''' <summary>
    ''' Add-on choices captured from the form by InvokeScreen2Data; Createサービス種類別スケジュール passes them
    ''' to the new schedule and クライアントForm_Setオプション日付 turns them into per-day 0/1 values.
    ''' </summary>
    Public 対象_Is個別リハビリ As Boolean
    Public 対象_Is認知症ケア As Boolean
    Public 対象_Is重度療養管理 As Boolean
    ''' <summary>
    ''' 内部キー of the item chosen in ComboBox1, or empty when nothing is selected, which stops the
    ''' schedule from being rebuilt while 対象_Is重度療養管理 is set.
    ''' </summary>
    Public 対象22_重度療養管理_摘要 As String
    Public 対象_Is緊急短期入所受入 As Boolean

    ''' <summary>
    ''' The 画面_ properties let the shared base class work with this form's controls; several map to
    ''' designer-named controls such as CheckBox3 or RadioButton395, so this mapping is the only
    ''' place that says which control means what.
    ''' </summary>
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
            Return クライアントForm.dateカレンダー
        End Get
    End Property

    ''' <summary>
    ''' This screen has no start or end time input, so both time properties return Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get

            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔 As Label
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

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As Label
        Get
            Return クライアントForm.lbl事業所名称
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

    Public Overrides ReadOnly Property 画面_短期_緊急短期入所受入加算 As CheckBox
        Get
            Return クライアントForm.chk緊急短期入所受入加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_認知症緊急対応加算 As CheckBox
        Get
            Return クライアントForm.CheckBox3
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
    Public Overrides ReadOnly Property 画面_短期_居住の種類 As ComboBox
        Get
            Return クライアントForm.cmb居住の種類
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_ユニットケア未体制 As CheckBox
        Get
            Return クライアントForm.chkユニットケア体制未整備
        End Get
    End Property

    ''' <summary>
    ''' RadioButton5 is the standard night-shift condition and RadioButton2 the reduced one;
    ''' Createサービス種類別スケジュール passes the chosen condition through 夜間勤務条件.Is減算型.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算 As CheckBox
        Get
            Return クライアントForm.CheckBox2
        End Get


    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property
    ''' <summary>
    ''' RadioButton395, 394, 393 and 91 stand for none, Ⅰ, Ⅱ and Ⅲ of the service-strengthening
    ''' add-on.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_日帰りショート As CheckBox
        Get
            Return クライアントForm.chk日帰りショート
        End Get
    End Property
    ''' <summary>
    ''' RadioButton4, 3 and 1 are the under-4h, under-6h and under-8h day-trip choices;
    ''' InvokeScreen2Data prefixes their text with 4., 6. or 8. respectively.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_短期_日帰り_4H未満 As RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_6H未満 As RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_日帰り_8H未満 As RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property

#Region ""
    ''' <summary>
    ''' This monthly screen uses no weekday, so the weekly-data property returns Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds the schedule object for one service span from the current screen state. The start
    ''' date's day of month picks the care level from m要介護度リスト and, when the date is set and the day
    ''' is positive, marks that day in m提供票日付リスト. Settings are passed as booleans by comparing their
    ''' numeric value, mostly with 2 and with 1 for ユニットケア未整備; for example, a 療養食 setting that
    ''' converts to 2 yields True and one that converts to 1 yields False.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As cV4_請求_基本

        Dim スケジュール As cV4_月間スケジュール22_短期老健 = Nothing
        Dim D As Integer
        Dim s要介護度 As String

        With CType(Me.mData.スケジュールデータ, cV4_月間スケジュール22_短期老健)

            s要介護度 = m要介護度リスト((fc.d日付関係.日付D_Int(サービス開始日時)))
            D = fc.d日付関係.日付D_Int(サービス開始日時)
            If mAdo.isNullDate(サービス開始日時) = False Then
                If 0 < D Then
                    m提供票日付リスト(D) = True
                End If
            End If

            スケジュール = New cV4_月間スケジュール22_短期老健(Me.プランまたは実績,
                                                                 fc.ToInt(.サービス種類),
                                                                 True,
                                                                 .更新キー,
                                                                 .FK_メイン,
                                                                 .FK_利用者,
                                                                 .対象年月,
                                                                 jjV2,
                                                                 Me.mData.請求_利用者情報.公費リスト, Me.カレンダ_日付List,
                                                                 s要介護度,
                                                                 Me.加算_短期_居住の種類,
                                                                 Me.対象_Is個別リハビリ,
                                                                 Me.対象_Is認知症ケア,
                                                                 Me.加算_短期_日帰りショート,
                                                                 2 = fc.ToInt(Me.加算_短期_療養食),
                                                                 Me.加算_短期_送迎,
                                                                 2 = fc.ToInt(Me.体制加減算_短期_夜勤職員配置),
                                                                 Me.加算_Is認知症緊急対応, 2 = fc.ToInt(Me.加算_短期_30日超),
                                                                 Me.体制加減算_減算指定,
                                                                 夜間勤務条件.Is減算型(Me.体制加減算_短期_夜勤職員の勤務条件),
                                       1 = fc.ToInt(Me.体制加減算_短期_ユニットケア未整備),
                                       2 = fc.ToInt(jjV2.詳細_短期老健_療養体制維持特別加算),
                                      2 = fc.ToInt(jjV2.詳細_短期老健_療養体制維持特別加算Ⅱ),
                                       体制加減算_サービス提供体制強化,
                                       2 = fc.ToInt(加算_若年性認知症利用者受入加算),
                                       加算_短期_摘要理由,
                                       2 = fc.ToInt(加算_短期_緊急短期入所受入加算),
                                       対象_Is重度療養管理, 対象22_重度療養管理_摘要,
                                       体制加減算_短期_認知症専門ケア加算,
                  体制加減算_短期_在宅復帰在宅療養支援加算)
        End With

        Return スケジュール

    End Function


    ''' <summary>
    ''' プランまたは実績 must be assigned first because the day scan below reads schedule counts for that
    ''' mode.
    ''' </summary>
    Sub New(ByRef iプランまたは実績 As FCLib.en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール22_短期老健, ByRef riyosyaInf As cV4_請求_利用者情報,
            ByRef i提供票_日付リスト() As Boolean)

        プランまたは実績 = iプランまたは実績

        ' The office list option is set to this service type before the form exists.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類)
        クライアントForm = New f吹き出し_22_短期老健

        ' The current client form is kept in Run.SaveクライアントForm before this form becomes
        ' Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm



        ' The 摘要 reason combo exists only in the 老健 and 特養 editions; elsewhere mCmb摘要理由 stays
        ' Nothing and InvokeScreen2Data leaves 加算_短期_摘要理由 empty.
        If fc.Is老健版 OrElse fc.Is特養版 Then
            mCmb摘要理由 = MakeCombo摘要理由(クライアントForm.cmb居住の種類, iスケジュールデータ.摘要)
        End If
        Me.mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ)

        ' Sized 0 to 31 so that the day of month can index it directly; element 0 is never set
        ' here.
        ReDim m提供票日付リスト(31)


        Dim i As Integer
        ' A day list from the caller wins and also enables the calendar; it needs at least 32
        ' elements because indexes 1 to 31 are copied. Without one, each day with a positive count
        ' in the schedule for the current mode is marked.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For i = 1 To 31
                m提供票日付リスト(i) = i提供票_日付リスト(i)
            Next

        Else
            For i = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, i) Then
                    Me.m提供票日付リスト(i) = True
                End If
            Next
        End If
        ' Care levels are copied per day so that Createサービス種類別スケジュール can look one up by the start
        ' date's day.
        For i = 1 To 31
            m要介護度リスト(i) = riyosyaInf.保険証情報.要介護リスト(i)
        Next


    End Sub


#Region " フォーム "


    ''' <summary>
    ''' Entry point once the form is running: controls are initialised and the calendar is shown
    ''' before 初期表示処理 loads values into them.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()

            .dateカレンダー.Visible = True
        End With
        初期表示処理()
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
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

#End Region

#Region " 事業所情報とメンバー "
    ''' <summary>
    ''' Reason combo created in the constructor, only in the 老健 and 特養 editions.
    ''' </summary>
    Private mCmb摘要理由 As ComboBox

    ''' <summary>
    ''' Care level for each day of the month, filled for 1 to 31 in the constructor.
    ''' </summary>
    Private m要介護度リスト(31) As String

    ''' <summary>
    ''' Days of the month that carry this service; 初期表示処理 reads it to find the first day whose
    ''' stored add-ons are shown.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so that no handler recalculates while the form is being filled. 初期表示処理 clears
    ''' it, and InvokeScreen2Data and the 30-day check set it again while they change controls, so
    ''' the CheckedChanged and SelectedIndexChanged events they raise return at once.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    ''' <summary>
    ''' Built from the office's facility class and unit-type class by クライアントForm_事業所選択後のデフォルト値を設定.
    ''' </summary>
    Private m施設区分 As String
    ''' <summary>
    ''' Office default for the dementia-care add-on; its first character decides whether ticking the
    ''' box shows a warning.
    ''' </summary>
    Private m認知症ケア_デフォルト値 As String

    ''' <summary>
    ''' Checks the screen against the office record and collects one message per conflict into a new
    ''' errItems list. An office whose 送迎体制 starts with 1 rejects any pickup choice other than none,
    ''' and one whose 認知症ケア加算 starts with 1 rejects a ticked dementia-care box; the result is False
    ''' when either message was added.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)

        Dim wkOK As Boolean
        wkOK = True

        Dim itemNAme As String = "減算指定"
        With CType(Me.mData.スケジュールデータ, cV4_月間スケジュール22_短期老健)

            With iキャッシュ_データ

                If Mid(.詳細_短期老健_送迎体制, 1, 1) = "1" Then

                    If Me.クライアントForm.radio送迎_迎えのみ.Checked OrElse Me.クライアントForm.radio送迎_送りのみ.Checked OrElse Me.クライアントForm.radio送迎_送迎.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("送迎体制", "対応不可"))
                        wkOK = False
                    End If

                End If

                If Mid(.詳細_短期老健_認知症ケア加算, 1, 1) = "1" Then
                    If Me.クライアントForm.chk認知症ケア加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("認知症ケア加算", "なし"))
                        wkOK = False
                    End If
                End If
            End With
        End With

        Return wkOK

    End Function

    ''' <summary>
    ''' Loads the stored schedule into the form, then recalculates once and attaches handlers last,
    ''' so that setting the checkboxes and the combo here does not start recalculations.
    ''' </summary>
    Public Overloads Sub 初期表示処理()

        With クライアントForm
            Dim wkスケジュール As cV4_月間スケジュール22_短期老健 = CType(mData.スケジュールデータ, cV4_月間スケジュール22_短期老健)
            ' Office defaults are read while the flag is still True, so this only stores m施設区分 and
            ' the dementia default without touching controls.
            If "" <> wkスケジュール.FK_事業所 Then
                クライアントForm_事業所選択後のデフォルト値を設定(mCashManager.Get_サービス事業所情報_PK_Key(wkスケジュール.FK_事業所))
            End If

            ' Applies the short-stay calendar setup shared with cV4_吹き出し_月間_99_保険外.
            cV4_吹き出し_月間_99_保険外.s_Setショートステイ専用のカレンダー有効日(プランまたは実績, 請求_利用者情報, Me.クライアントForm.dateカレンダー)


            ' Finds the first marked day, for example 5 when days 5 and 6 are marked. When no day
            ' is marked the loop ends at 32, which is turned into 0 and later means a new entry.
            Dim i日付 As Integer = 0
            For i日付 = 1 To 31
                If m提供票日付リスト(i日付) Then Exit For
            Next
            If 31 < i日付 Then
                i日付 = 0
            End If

            '基本表示
            .chk認知症ケア加算.Checked = wkスケジュール.Is加減算_短期22_認知症ケア加算(プランまたは実績, i日付)

            .chk個別リハビリテーション実施加算.Checked = wkスケジュール.Is加減算_短期22_個別リハ加算(プランまたは実績, i日付)
            .chk緊急短期入所受入加算.Checked = Me.加算_Is緊急短期入所受入加算

            ' Day-trip values start with 4, 6 or 8 when a duration is chosen and with 1 otherwise,
            ' so 4 or more means a day-trip stay. Either way the severe-care code read below is the
            ' one that クライアントForm_Setオプション日付 stores.
            Dim bln日帰り As Boolean = 4 <= fc.ToInt(wkスケジュール.Get加減算M_短期系_日帰りショート())

            Dim s対象コード As String = ""

            If bln日帰り Then

                s対象コード = cV4_月間スケジュール22_短期老健.Code重度療養管理加算
            Else
                s対象コード = cV4_月間スケジュール22_短期老健.Code重度療養管理加算
            End If

            .chk重度療養管理加算.Checked = 0 < wkスケジュール.Get日付(プランまたは実績, i日付, s対象コード)


            ' Fills ComboBox1 with the severe-care 摘要 choices and selects the one whose 内部キー
            ' equals the first character of the stored 重度療養加算_摘要.
            .ComboBox1.DropDownWidth = 400
            For Each wkCombo As FCLib.cComboData In cV4_請求_基本.f_Make重度療養管理加算_摘要(True)
                .ComboBox1.Items.Add(wkCombo)
                If wkCombo.内部キー = Mid(wkスケジュール.重度療養加算_摘要, 1, 1) Then
                    .ComboBox1.SelectedItem = wkCombo
                End If
            Next

            ' With no marked day the screen takes its add-on defaults from the office instead of
            ' the schedule.
            If 0 = i日付 Then
                set事業所情報からの初期値()
            End If

        End With

        初期表示_共通(m提供票日付リスト)

        ' The flag must be cleared before the call, since InvokeScreen2Data returns at once while
        ' it is True.
        mIsScreen2Dataの処理中 = False
        InvokeScreen2Data()

        AddHandler_Sub()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Deleting is allowed only when the base check passes and the non-insured check for the
    ''' selected calendar days also passes.
    ''' </summary>
    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean
        Dim bln事前チェック As Boolean = MyBase.IsOK_削除ボタンによるスケジュール可能()


        If MyBase.IsOK_削除ボタンによるスケジュール可能 Then
            bln事前チェック = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, 画面_dateカレンダー)
            Return bln事前チェック
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Copies the form into the 対象_ and 加算_ fields, keeps the day-trip and 30-day options
    ''' exclusive, then either shows the first failing message or rebuilds the schedule and units.
    ''' It returns True in every path, including when it is skipped because a recalculation is
    ''' already running.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        If mIsScreen2Dataの処理中 Then Return True

        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim wkMsg As String
        Dim サービスコード As String = ""

        With CType(mData.スケジュールデータ, cV4_月間スケジュール22_短期老健)

            Dim is認知症ケア加算 As Boolean = False
            Dim is個別リハ加算 As Boolean = False
            Dim str摘要 As String = ""
            Dim is緊急短期入所受入加算 As Boolean = False
            Dim is重度療養管理 As Boolean = False
            Dim 重度療養管理_摘要 As String = ""

            サービスコード = ""

            With クライアントForm
                .btnOK.Enabled = False

                is認知症ケア加算 = .chk認知症ケア加算.Checked
                is個別リハ加算 = .chk個別リハビリテーション実施加算.Checked

                ' The reason is the selected item's 内部キー; it stays empty when the combo is absent
                ' or nothing is selected.
                If Me.mCmb摘要理由 IsNot Nothing AndAlso Me.mCmb摘要理由.SelectedItem IsNot Nothing Then str摘要 = (CType(mCmb摘要理由.SelectedItem, FCLib.cComboData).内部キー)

                is緊急短期入所受入加算 = .chk緊急短期入所受入加算.Checked
                is重度療養管理 = .chk重度療養管理加算.Checked
                If .ComboBox1.SelectedItem IsNot Nothing Then 重度療養管理_摘要 = (CType(.ComboBox1.SelectedItem, FCLib.cComboData).内部キー)
            End With

            加算_短期_日帰りショート = "1.非該当"

            ' A day-trip choice sets 加算_短期_日帰りショート to 4., 6. or 8. plus the radio text, so
            ' RadioButton3 gives a value starting with 6; with no duration checked it keeps 1.非該当.
            ' Choosing a day trip clears and locks the 30-day option.
            If クライアントForm.chk日帰りショート.Checked Then


                '日帰りショートはチェックしてる場合

                クライアントForm.chk30日超過スケジュール.Enabled = False
                クライアントForm.chk30日超過スケジュール.Checked = False

                クライアントForm.RadioButton4.Enabled = True
                クライアントForm.RadioButton3.Enabled = True
                クライアントForm.RadioButton1.Enabled = True

                If クライアントForm.RadioButton4.Checked Then 加算_短期_日帰りショート = "4." & クライアントForm.RadioButton4.Text
                If クライアントForm.RadioButton3.Checked Then 加算_短期_日帰りショート = "6." & クライアントForm.RadioButton3.Text
                If クライアントForm.RadioButton1.Checked Then 加算_短期_日帰りショート = "8." & クライアントForm.RadioButton1.Text

            Else
                クライアントForm.chk30日超過スケジュール.Enabled = True

                クライアントForm.RadioButton4.Enabled = False
                クライアントForm.RadioButton3.Enabled = False
                クライアントForm.RadioButton1.Enabled = False
            End If

            ' A ticked 30-day option clears and locks the day-trip box and its durations, so the
            ' two are never on together after this step.
            If クライアントForm.chk30日超過スケジュール.Checked Then
                '30日超スケジュールはチェックしてる場合
                クライアントForm.chk日帰りショート.Checked = False
                クライアントForm.chk日帰りショート.Enabled = False

                クライアントForm.RadioButton4.Enabled = False
                クライアントForm.RadioButton3.Enabled = False
                クライアントForm.RadioButton1.Enabled = False

            Else
                クライアントForm.chk日帰りショート.Enabled = True

            End If

            ' These fields feed Createサービス種類別スケジュール and クライアントForm_Setオプション日付 during the rebuild
            ' below.
            Me.対象_Is認知症ケア = is認知症ケア加算
            Me.対象_Is個別リハビリ = is個別リハ加算
            Me.対象_Is重度療養管理 = is重度療養管理
            Me.対象_Is緊急短期入所受入 = is緊急短期入所受入加算
            Me.加算_短期_摘要理由 = str摘要
            Me.対象22_重度療養管理_摘要 = 重度療養管理_摘要

            ' The service code is reset to empty before rebuilding.
            .サービスコード = サービスコード

            ' Messages are checked in order and the first one found is kept, except the day-trip
            ' message below, which replaces any earlier one.
            wkMsg = ""

            ' A residence type whose value is 2 needs a 摘要 reason.
            If 2 = fc.ToInt(Me.加算_短期_居住の種類) Then
                If "" = Me.加算_短期_摘要理由 Then
                    wkMsg = "摘要理由を選択してください　　　　　　　　　　"
                End If
            End If

            If "" = wkMsg AndAlso Me.対象_Is重度療養管理 AndAlso "" = 重度療養管理_摘要 Then
                wkMsg = "重度療養加算の「利用者の状態」を選択してください"
            End If

            'OK_is認知症ケア加算
            Dim wkOK認知症ケア加算 As Boolean = True
            If "" = wkMsg Then
                ' A residence item whose 内部キー contains ユ is unit type: a ticked dementia-care box
                ' is an error, and an unticked one is disabled so that it cannot be ticked.
                If クライアントForm.cmb居住の種類.SelectedItem IsNot Nothing AndAlso 0 < InStr(CType(クライアントForm.cmb居住の種類.SelectedItem, FCLib.cComboData).内部キー, "ユ") Then
                    If is認知症ケア加算 Then
                        wkMsg = "認知症ケア加算はユニット型は算定不可"
                    Else
                        wkOK認知症ケア加算 = False
                    End If
                End If
            End If

            クライアントForm.chk認知症ケア加算.Enabled = wkOK認知症ケア加算


            If クライアントForm.chk日帰りショート.Checked Then
                ' Ticking only the day-trip box leaves the value 1.非該当, which is below 4, so one
                ' of the durations must be picked.
                If 4 <= fc.ToInt(Me.加算_短期_日帰りショート) Then
                Else
                    wkMsg = "「特定介護老健療養病床の場合」を選択してください。"
                End If

            End If

            ' On error the message is stored on the schedule and shown, the units label is cleared
            ' and mData keeps its current schedule; otherwise the schedule is rebuilt and stored
            ' in mData.
            If wkMsg <> "" Then
                .ErrMsg = wkMsg
                With クライアントForm
                    .lblMsg.Text = wkMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        mIsScreen2Dataの処理中 = False

        Return True

    End Function
    ''' <summary>
    ''' Pairs an add-on code with a flag telling whether a count is set for it.
    ''' </summary>
    Private Class Setオプション日付_定義
        Public is回数設定 As Boolean
        Public コード As String

        Public Sub New(ByVal is設定_有無 As Boolean, ByVal iコード As String)
            is回数設定 = is設定_有無
            コード = iコード
        End Sub
    End Class

    ''' <summary>
    ''' Writes this screen's four per-day add-ons after the base values. Each code gets 1 on a day
    ''' with a positive count whose 対象_ flag is set, and 0 otherwise; a day with count 0 therefore
    ''' gets 0 for all four, clearing them even when the flags are set.
    ''' </summary>
    Public Overrides Sub クライアントForm_Setオプション日付(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As Integer, ByVal i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)
        With ioスケジュール_データ

            Dim s数値 As Integer = 0

            s数値 = 0
            If i回数 > 0 Then
                s数値 = IIf(対象_Is個別リハビリ, 1, 0)
            End If
            .Set日付(iプランまたは実績, i日付, s数値, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)

            s数値 = 0
            If i回数 > 0 Then
                s数値 = IIf(対象_Is認知症ケア, 1, 0)
            End If
            .Set日付(iプランまたは実績, i日付, s数値, cV4_月間スケジュール22_短期老健.Code認知症ケア加算)

            s数値 = 0
            If i回数 > 0 Then
                s数値 = IIf(対象_Is重度療養管理, 1, 0)
            End If
            .Set日付(iプランまたは実績, i日付, s数値, cV4_月間スケジュール22_短期老健.Code重度療養管理加算)


            s数値 = 0
            If i回数 > 0 Then
                s数値 = IIf(対象_Is緊急短期入所受入, 1, 0)
            End If
            .Set日付(iプランまたは実績, i日付, s数値, cV4_月間スケジュール22_短期老健.Code緊急短期入所受入加算)

        End With
    End Sub

    ''' <summary>
    ''' Stores office defaults for later checks. When the facility class converts to 0 the unit-type
    ''' class is used alone; otherwise the unit-type class is appended to the facility class.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

        With Me
            m施設区分 = jjV2.詳細_短期老健_施設区分
            If 0 = fc.ToInt(m施設区分) Then
                m施設区分 = jjV2.詳細_短期老健_施設区分_ユニット型
            Else
                m施設区分 &= jjV2.詳細_短期老健_施設区分_ユニット型
            End If
            m認知症ケア_デフォルト値 = jjV2.詳細_短期老健_認知症ケア加算


            ' While the flag is set, as during 初期表示処理, the controls are left alone and the caller
            ' decides whether to apply defaults.
            If Me.mIsScreen2Dataの処理中 Then Exit Sub

            set事業所情報からの初期値()

        End With

    End Sub
    ''' <summary>
    ''' Ticks the dementia-care box from office data only for the own-company office of this service
    ''' type. The box is ticked when the program's initial-value switch is on and the office's
    ''' setting converts to 2, and unticked otherwise.
    ''' </summary>
    Private Sub set事業所情報からの初期値()

        With CType(Me.mData.スケジュールデータ, cV4_月間スケジュール22_短期老健)
            If "" = .FK_事業所 Then Exit Sub
            If .FK_事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(.intサービス種類) Then Exit Sub

            With mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)

                クライアントForm.chk認知症ケア加算.Checked = mCashManager.m初期値情報.短期_22_認知症ケア加算 AndAlso 2 = fc.ToInt(.詳細_短期老健_認知症ケア加算)

            End With
        End With

    End Sub

    ''' <summary>
    ''' Shared handler for the wired controls: it warns or validates for two of them, then
    ''' recalculates and refreshes the office list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            If sender.Equals(.chk認知症ケア加算) Then
                If .chk認知症ケア加算.Checked Then
                    ' A warning appears only when an office is chosen and its dementia default
                    ' does not start with 2.
                    If "2" <> Mid(m認知症ケア_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「認知症ケア(" & m認知症ケア_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk30日超過スケジュール) Then
                If .chk30日超過スケジュール.Checked Then
                    ' The flag is raised so that unchecking the box after a refusal does not
                    ' re-enter this handler before the recalculation below.
                    mIsScreen2Dataの処理中 = True
                    ' The 30-day check runs only on the facility actual-result tab; elsewhere it
                    ' passes.
                    If Not f_IsOK_30日超スケジュール算定日(Run.MajorNo = en.タブボタン_番号.施設実績管理, .dateカレンダー._My選択日リスト, 請求_利用者情報) Then
                        .chk30日超過スケジュール.Checked = False
                    End If
                    mIsScreen2Dataの処理中 = False
                End If
            End If
        End With

        Me.InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()


    End Sub

    ''' <summary>
    ''' Attaches Value_Changed to the combos and checkboxes that affect the calculation; the reason
    ''' combo is wired only when it exists.
    ''' </summary>
    Private Sub AddHandler_Sub()

        If mCmb摘要理由 IsNot Nothing Then AddHandler mCmb摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk個別リハビリテーション実施加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk重度療養管理加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.ComboBox1.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk30日超過スケジュール.CheckedChanged, AddressOf クライアントForm_Value_Changed


    End Sub


    ''' <summary>
    ''' Time and calendar changes run the base handler first and then recalculate, unless a
    ''' recalculation is already in progress.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()

    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()


    End Sub


    ''' <summary>
    ''' Asks the user to confirm each selected day on which a 30-day-over stay would make another
    ''' charge fully self-paid. In plan mode it passes at once. For each selected day from 1 to 31
    ''' it checks 緊急時治療管理, 所定疾患療養費, 特定治療 and 特別療養費 records and asks Yes/No for each hit. It returns
    ''' False on the first No and True when every answer is Yes.
    ''' </summary>
    Public Shared Function f_IsOK_30日超スケジュール算定日(ByVal is実績 As Boolean, ByVal i日付List As Boolean(), ByVal i利用者情報 As cV4_請求_利用者情報) As Boolean


        If is実績 = False Then Return True

        Dim wkMsg As String

        Dim is算定日() As Boolean
        Dim ip提供票月間 As cV4_提供票_月間DB_データ
        Dim i31日 As Integer
        Dim i月末 As Integer

        ReDim is算定日(31)


        For Each ip提供票月間 In i利用者情報.DB提供票_月間_リスト

            If ip提供票月間.Is短期系 Then
                If ip提供票月間.Is加減算M_短期系_30日超え = False Then
                    For i31日 = 1 To 31
                        If 0 < ip提供票月間.Get日付(FCLib.en.プランまたは実績.実績, i31日) Then
                            is算定日(i31日) = True
                        End If
                    Next
                End If
            End If
        Next

        ' {0} takes the day and {1} the charge name.
        wkMsg = "{0}日は「30日超スケジュール」のため{1}が全額自費分となります。" & vbCr & vbCr & "続行しますか？"
        '算定日じゃない場合は加算全額自費
        For i31日 = 1 To 31

            ' i日付List must cover indexes 1 to 31.
            If i日付List(i31日) Then

                ' Month end as a day number caps the charge ranges below.
                i月末 = fc.d日付関係.日付D_Int(i利用者情報.請求年月_月末)

                For Each ip所定 In i利用者情報.DB所定疾患と緊急時_施設療養費_リスト
                    If 0 < ip所定.緊急時治療管理_算定開始日 Then
                        ' A range runs from its start day for its number of days, cut at month
                        ' end; for example, start 28, 7 days and month end 30 give days 28 to 30.
                        If ip所定.緊急時治療管理_算定開始日 <= i31日 AndAlso i31日 <= Math.Min(i月末, ip所定.緊急時治療管理_算定開始日 + ip所定.緊急時治療管理_算定日数 - 1) Then
                            If MsgBoxResult.No = MsgBox(String.Format(wkMsg, i31日, "緊急時治療管理"), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                                Return False
                            End If

                        End If
                    End If
                Next

                For Each ip所定 In i利用者情報.DB所定疾患と緊急時_施設療養費_リスト
                    If 0 < ip所定.所定疾患療養費_算定開始日 Then
                        If ip所定.所定疾患療養費_算定開始日 <= i31日 AndAlso i31日 <= Math.Min(i月末, ip所定.所定疾患療養費_算定開始日 + ip所定.所定疾患療養費_算定日数 - 1) Then
                            If MsgBoxResult.No = MsgBox(String.Format(wkMsg, i31日, "所定疾患療養費"), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                                Return False
                            End If

                        End If
                    End If
                Next

                For Each ip特定治療 In i利用者情報.DB特定治療_リスト
                    ' 特定治療 and 特別療養費 match only their single charge day.
                    If ip特定治療.算定日 = i31日 Then
                        If MsgBoxResult.No = MsgBox(String.Format(wkMsg, i31日, "特定治療"), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                            Return False
                        End If

                    End If
                Next

                For Each ip特別療養 In i利用者情報.DB特別療養費_リスト
                    If ip特別療養.算定日 = i31日 Then
                        If MsgBoxResult.No = MsgBox(String.Format(wkMsg, i31日, "特別療養費"), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) Then
                            Return False
                        End If

                    End If
                Next
            End If
        Next

        Return True

    End Function

#End Region

End Class
