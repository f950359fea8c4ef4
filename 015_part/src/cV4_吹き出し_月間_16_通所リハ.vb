' Drives the monthly edit form for one day-care rehab schedule entry. It maps the form's controls
' onto the base screen's slots and copies the add-on checkboxes and radios into the public 対象_
' fields. It then rebuilds the schedule data through the base class's recalculation. The
' constructor builds the form, wires handlers and copies the per-day date and care-level lists.
' クライアントForm_Myプログラム開始 then runs 初期表示処理, which loads provider defaults and the saved add-ons,
' clears mIsScreen2Dataの処理中 and recalculates once. After that, control events recalculate.
' Createサービス種類別スケジュール and クライアントForm_Setオプション日付 turn the 対象_ fields into a schedule object and
' per-day add-on codes.
Option Explicit On
Option Strict On

Public Class cV4_吹き出し_月間_16_通所リハ
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' Form owned by this screen; the constructor creates it and also registers it as
    ''' Run.クライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_16_通所リハ

    ''' <summary>
    ''' Its スケジュールデータ is always cast to cV4_月間スケジュール16_通所リハ here, and InvokeScreen2Data replaces it
    ''' with a recalculated object.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

    ''' <summary>
    ''' The 対象_ fields are written only by InvokeScreen2Data from the form and read by
    ''' Createサービス種類別スケジュール and クライアントForm_Setオプション日付; an empty 対象_訪問指導_FK_事業所 means no
    ''' visit-guidance provider.
    ''' </summary>
    Public 対象_訪問指導_FK_事業所 As String
    Public 対象_日常生活上の世話 As Boolean
    Public 対象_入浴介助 As Boolean
    Public 対象_リハマネジメント As Boolean
    ''' <summary>
    ''' Holds "1.なし", "2.1月以内" or "3.3月以内"; only the first character is tested downstream.
    ''' </summary>
    Public 対象_短期集中リハビリ As String
    Public 対象_栄養マネジメント As Boolean
    Public 対象_口腔機能向上 As Boolean
    Public 対象_認知症短期集中リハビリ As Boolean
    Public 対象_個別リハビリ As Boolean
    Public 対象_准資格者サービス提供 As Boolean
    Public 対象_理学療法士体制強化 As Boolean
    Public 対象_退院日 As Date

    ''' <summary>
    ''' Care level per day of month, indexed 1 to 31; index 0 is never filled.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Per-day flag, indexed 1 to 31, for days that carry service; read by 初期表示処理 to pick the day
    ''' used for add-on lookups.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    ''' <summary>
    ''' Starts True so that control events raised during construction and initial display do
    ''' nothing; 初期表示処理 clears it, and InvokeScreen2Data sets it again while it runs so its own
    ''' control changes cannot re-enter it.
    ''' </summary>
    Dim mIsScreen2Dataの処理中 As Boolean = True
    ''' <summary>
    ''' Provider defaults, filled by クライアントForm_事業所選択後のデフォルト値を設定; the unit times feed the unit
    ''' radios, 時間延長体制 feeds the 日常生活上の世話 rule, and the add-on settings feed warnings.
    ''' </summary>
    Dim m施設区分_デフォルト値 As String
    Dim m開始時間_デフォルト値 As Date
    Dim m終了時間_デフォルト値 As Date
    Dim m単位1_提供時間_開始_デフォルト値 As Date
    Dim m単位1_提供時間_終了_デフォルト値 As Date
    Dim m単位2_提供時間_開始_デフォルト値 As Date
    Dim m単位2_提供時間_終了_デフォルト値 As Date
    Dim m単位3_提供時間_開始_デフォルト値 As Date
    Dim m単位3_提供時間_終了_デフォルト値 As Date
    Dim m時間延長体制_デフォルト値 As String
    Dim m減算区分_デフォルト値 As String
    Dim m入浴介助_デフォルト値 As String
    Dim m栄養マネジメント_デフォルト値 As String
    Dim m認知症短期集中リハビリ_デフォルト値 As String
    Dim m口腔機能_デフォルト値 As String


    Public Sub New(ByRef iプランまたは実績 As FCLib.en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール16_通所リハ, ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

        プランまたは実績 = iプランまたは実績

        ' Points the provider list at this schedule's service type before the form is built.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = FCLib.fc.ToInt(iスケジュールデータ.サービス種類, False)

        クライアントForm = New f吹き出し_16_通所リハ()
        ' The current global client form is saved before this form replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        ' Handlers can only be attached after the form exists, so this follows its creation.
        Call AddHandler_Sub()

        ' The parentheses pass the schedule as a value expression, so the callee cannot reassign
        ' the caller's variable even if its parameter is ByRef.
        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, (iスケジュールデータ))

        ' Size 31 gives indices 0 to 31, so days map directly with index 0 unused.
        ReDim m提供票日付リスト(31)
        ' A caller-supplied list is copied and also enables the calendar; otherwise a day is
        ' marked when the schedule's count for that day is positive.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For i1 As Integer = 1 To 31
                m提供票日付リスト(i1) = i提供票_日付リスト(i1)
            Next i1
        Else
            For i1 As Integer = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, i1, "") Then
                    m提供票日付リスト(i1) = True
                End If
            Next i1
        End If

        ' The insurance care-level list must reach index 31 or this loop fails.
        For i1 As Integer = 1 To 31
            Me.m要介護度リスト(i1) = riyosyaInf.保険証情報.要介護リスト(i1)
        Next i1

    End Sub

    ''' <summary>
    ''' These overrides hand the base class this form's controls; the date panels and 週間データ用_曜日
    ''' return Nothing, so the base class gets nothing for them.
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

    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblMsg As Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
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
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    ''' <summary>
    ''' The designer numbers run backwards here: RadioButton395 is なし, 394 is Ⅰ and 393 is Ⅱ.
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

    Public Overrides ReadOnly Property 画面_事業所提供地域 As Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_中山間地域利用者 As CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property

    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Copies keys and service type from the current schedule and add-ons from the 対象_ fields into
    ''' a new schedule. The care level is looked up by start day, so a start on the 5th reads
    ''' m要介護度リスト(5). 減算, service-provision, mountain-area and young-onset flags come from the
    ''' existing schedule, not from this screen's fields.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As cV4_請求_基本
        Dim s As String

        Dim item As cV4_月間スケジュール16_通所リハ = Nothing
        With CType(mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)
            s = m要介護度リスト(FCLib.fc.d日付関係.日付D_Int(サービス開始日時))
            item = New cV4_月間スケジュール16_通所リハ(プランまたは実績, FCLib.fc.ToInt(.サービス種類, False), True, .更新キー, .FK_メイン, .FK_利用者, .対象年月, _
                    jjV2, mData.請求_利用者情報.公費リスト, FCLib.fc.d日付関係.日付D_Int(サービス開始日時), FCLib.fc.d日付関係.時間HM(サービス開始日時, False), FCLib.fc.d日付関係.時間HM(サービス終了日時, False), s, _
                          対象_日常生活上の世話, "" <> 対象_訪問指導_FK_事業所, 対象_入浴介助, 対象_リハマネジメント, 対象_短期集中リハビリ, 対象_栄養マネジメント, 対象_口腔機能向上, .対象_XX_減算指定, 対象_退院日, 対象_訪問指導_FK_事業所, 対象_認知症短期集中リハビリ, 対象_個別リハビリ, 対象_准資格者サービス提供, 対象_理学療法士体制強化, _
                          .対象_XX_サービス提供体制強化, .Is中山間地域_利用者加算, .Is若年性認知症利用者受入加算)
        End With

        Return item
    End Function

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            ' Controls must be initialised before 初期表示処理 fills them.
            Call InitContorols()
            .dateカレンダー.Visible = True
        End With
        Call 初期表示処理()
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

    ''' <summary>
    ''' Accepts every input; validation is left to the base class and 事業所_プロパティ_確認.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' errItems is replaced with a new list. For each of four add-ons, a provider setting starting
    ''' with "1" while its checkbox is checked adds a message and makes the result False. All four
    ''' are checked, so every conflict is reported, not just the first.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        FCLib.fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")

        errItems = New List(Of String)
        事業所情報_プロパティ_確認 = True
        With CType(mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)
            With iキャッシュ_データ
                If "1" = Mid(.詳細_通所リハ_入浴介助, 1, 1) Then
                    If クライアントForm.chk入浴介助加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("入浴介助加算", "なし"))
                        事業所情報_プロパティ_確認 = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_認知症短期集中リハビリテーション加算, 1, 1) Then
                    If クライアントForm.chk認知症短期集中リハビリ加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("認知症短期集中リハビリテーション加算", "なし"))
                        事業所情報_プロパティ_確認 = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_栄養マネジメント体制, 1, 1) Then
                    If クライアントForm.chk栄養マネジメント加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("栄養マネジメント加算", "なし"))
                        事業所情報_プロパティ_確認 = False
                    End If
                End If
                If "1" = Mid(.詳細_通所リハ_口腔機能, 1, 1) Then
                    If クライアントForm.chk口腔機能向上加算.Checked Then
                        errItems.Add(Edit事業所プロパティMsg("口腔機能向上加算", "なし"))
                        事業所情報_プロパティ_確認 = False
                    End If
                End If
            End With
        End With
    End Function

    Public Sub 初期表示処理()
        Dim i As Integer
        Dim mData2 As cV4_月間スケジュール16_通所リハ
        With クライアントForm
            mData2 = CType(mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)
            ' Without a provider there are no defaults, so the unit radios and facility label are
            ' left untouched.
            If mData2.FK_事業所 <> "" Then
                Call クライアントForm_事業所選択後のデフォルト値を設定(mCashManager.Get_サービス事業所情報_PK_Key(mData2.FK_事業所))

                ' Checks the unit radio whose start and end match the schedule's times.
                Call Set単位別提供時間(.radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間, _
                    Me.m単位1_提供時間_開始_デフォルト値, Me.m単位1_提供時間_終了_デフォルト値, _
                    Me.m単位2_提供時間_開始_デフォルト値, Me.m単位2_提供時間_終了_デフォルト値, _
                    Me.m単位3_提供時間_開始_デフォルト値, Me.m単位3_提供時間_終了_デフォルト値, _
                    mData2.開始時間, mData2.終了時間)

                .lbl施設等の区分.Text = Me.m施設区分_デフォルト値

            End If

            ' Leaves i on the first service day, or 32 when none is marked. For days 3 and 10, i
            ' is 3, and that day's add-on codes decide the checkboxes below.
            For i = 1 To 31
                If Me.m提供票日付リスト(i) = True Then
                    Exit For
                End If
            Next i

            .chk日常生活上の世話.Checked = mData2.Is加減算M_通所系_日常生活上の世話
            .chkリハビリテーションマネジメント加算.Checked = mData2.Is加減算_リハマネジメント加算(プランまたは実績, i)
            ' なし is set first so it stays checked when neither query returns True; checking either
            ' later radio unchecks it.
            .radio短期集中加算_なし.Checked = True
            .radio短期集中加算_1月以内.Checked = mData2.Is加減算_通所_短期集中リハ加算１(プランまたは実績, i)
            .radio短期集中加算_3月以内.Checked = mData2.Is加減算_通所_短期集中リハ加算２(プランまたは実績, i)
            .chk認知症短期集中リハビリ加算.Checked = mData2.Is加減算_認知症短期集中リハ加算(プランまたは実績, i)
            .chk個別リハビリ実施加算.Checked = mData2.Is加減算_通所_個別リハ加算(プランまたは実績, i)
            .chk准資格者.Checked = mData2.Is加減算M_通所リハ_准資格者
            .chk療法士体制強化.Checked = mData2.Is加減算_療法士体制強化加算(プランまたは実績, i)
            .chk入浴介助加算.Checked = mData2.Is加減算_入浴介助加算(プランまたは実績, i)
            .chk栄養マネジメント加算.Checked = mData2.Is加減算_栄養マネジメント加算(プランまたは実績, i)
            .chk口腔機能向上加算.Checked = mData2.Is加減算_口腔機能向上加算(プランまたは実績, i)
            ' Checked only when the visit-guidance provider is this schedule's own provider.
            .chk老健での通所リハビリ計画の作成.Checked = (mData2.対象_16_月１回_訪問指導 = mData2.FK_事業所)
            .date退院日._My日付 = mData2.対象_16_月単位_退院日

            ' i = 32 means no service day exists, so provider initial values replace the empty
            ' add-on state.
            If 31 < i Then
                Call set事業所情報からの初期値()
            End If

            Call 初期表示_共通(Me.m提供票日付リスト)

            ' Cleared only here, before the first recalculation, so everything above ran without
            ' triggering event-driven recalculations.
            Me.mIsScreen2Dataの処理中 = False

            Call Me.InvokeScreen2Data()

        End With

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Reads the form into locals, copies them to the 対象_ fields and rebuilds the schedule. It
    ''' returns True at once during setup or when re-entered from its own control changes.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Me.mIsScreen2Dataの処理中 Then
            Return True
        End If

        Me.mIsScreen2Dataの処理中 = True

        ' Base-class work runs before this screen's fields are read.
        MyBase.InvokeScreen2Data()

        Dim jikan_kaishi As String = ""
        Dim jikan_shuryo As String = ""

        Dim kasan_nichijou As Boolean = False
        Dim kando_nyuyoku As Boolean = False
        Dim kasan_reha_manejimento As Boolean = False
        Dim kasan_tanki As String = "1.なし"
        Dim kasan_eiyou As Boolean = False
        Dim kasan_kouku As Boolean = False
        Dim kanzan_taikin As Date = Nothing
        Dim kasan_kobetu_reha As Boolean = False
        Dim jikiTaisho_houmon_shidou_FK_jigyosho As String
        Dim jigyousho_FK_jigyosho As String
        Dim service_code As String = ""
        Dim kasan_houmon_syakaifukushi As Boolean = False
        Dim kasan_kasan_shiteki_jigyosho As Boolean = False
        Dim kasan_jisedo As Boolean = False
        Dim kasan_rihaku As Boolean = False

        Dim errMsg As String
        With CType(Me.mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)

            kasan_nichijou = False
            kando_nyuyoku = False
            kasan_eiyou = False
            kasan_kouku = False
            kasan_reha_manejimento = False

            jikiTaisho_houmon_shidou_FK_jigyosho = .対象_16_月１回_訪問指導
            jigyousho_FK_jigyosho = .FK_事業所
            service_code = ""

            With クライアントForm
                .btnOK.Enabled = False

                kasan_nichijou = .chk日常生活上の世話.Checked
                kasan_reha_manejimento = .chkリハビリテーションマネジメント加算.Checked
                ' If both were somehow checked, 3月以内 would win because it is assigned last.
                If .radio短期集中加算_1月以内.Checked Then kasan_tanki = "2.1月以内"
                If .radio短期集中加算_3月以内.Checked Then kasan_tanki = "3.3月以内"

                ' Each local carries one checkbox to one 対象_ field below; trace by assignment, for
                ' example chk准資格者 goes through kasan_kobetu_reha to 対象_准資格者サービス提供.
                kasan_kasan_shiteki_jigyosho = .chk認知症短期集中リハビリ加算.Checked
                kasan_jisedo = .chk個別リハビリ実施加算.Checked
                kasan_kobetu_reha = .chk准資格者.Checked
                kasan_houmon_syakaifukushi = .chk療法士体制強化.Checked

                kando_nyuyoku = .chk入浴介助加算.Checked
                kasan_eiyou = .chk栄養マネジメント加算.Checked
                kasan_kouku = .chk口腔機能向上加算.Checked

                ' Checked: an empty visit-guidance provider becomes this schedule's provider.
                ' Unchecked: it is cleared only when it equals this provider, so a different
                ' provider such as another facility's key is kept.
                If .chk老健での通所リハビリ計画の作成.Checked Then
                    kasan_rihaku = True
                    If jikiTaisho_houmon_shidou_FK_jigyosho = "" Then
                        jikiTaisho_houmon_shidou_FK_jigyosho = jigyousho_FK_jigyosho
                    End If
                Else
                    If jikiTaisho_houmon_shidou_FK_jigyosho = jigyousho_FK_jigyosho Then
                        jikiTaisho_houmon_shidou_FK_jigyosho = ""
                    End If
                End If

                kanzan_taikin = .date退院日._My日付

                If IsDate(.time開始時間.Text) Then jikan_kaishi = Me.画面_text開始時間.Text
                If IsDate(.time終了時間.Text) Then jikan_shuryo = Me.画面_text終了時間.Text


            End With

            Me.対象_日常生活上の世話 = kasan_nichijou
            Me.対象_リハマネジメント = kasan_reha_manejimento
            Me.対象_短期集中リハビリ = kasan_tanki
            Me.対象_認知症短期集中リハビリ = kasan_kasan_shiteki_jigyosho
            Me.対象_個別リハビリ = kasan_jisedo
            Me.対象_准資格者サービス提供 = kasan_kobetu_reha
            Me.対象_理学療法士体制強化 = kasan_houmon_syakaifukushi
            Me.対象_入浴介助 = kando_nyuyoku
            Me.対象_栄養マネジメント = kasan_eiyou
            Me.対象_口腔機能向上 = kasan_kouku
            Me.対象_訪問指導_FK_事業所 = jikiTaisho_houmon_shidou_FK_jigyosho
            Me.対象_退院日 = kanzan_taikin
            Me.対象_訪問指導_FK_事業所 = jikiTaisho_houmon_shidou_FK_jigyosho

            ' The service code is reset before the schedule is rebuilt.
            .サービスコード = service_code

            errMsg = ""
            If errMsg <> "" Then
                .ErrMsg = errMsg
                With クライアントForm
                    .lblMsg.Text = errMsg
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' The base recalculation builds a new schedule from the fields just set, and it
                ' replaces the stored one.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()

            End If

        End With

        Me.mIsScreen2Dataの処理中 = False

        Return True
    End Function

    ''' <summary>
    ''' For one day, writes 1 or 0 for each of nine add-on codes. When i回数 is 0 or less, every code
    ''' gets 0, clearing the day. Otherwise a code gets 1 where its 対象_ flag is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_Setオプション日付(iプランまたは実績 As FCLib.en.プランまたは実績, i日付 As Integer, i回数 As Integer, ioスケジュール_データ As cV4_請求_基本)
        ' The base class handles the day's main entry before the add-on codes are written.
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        Dim i As Integer

        With ioスケジュール_データ

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_入浴介助, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code入浴介助加算)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_リハマネジメント, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Codeリハビリマネジメント加算)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_個別リハビリ, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code個別リハビリ加算)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_栄養マネジメント, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code栄養改善加算)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_口腔機能向上, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code口腔機能向上加算)

            ' "2.1月以内" sets code 1 and "3.3月以内" sets code 2; "1.なし" leaves both at 0.
            i = 0 : If 0 < i回数 Then i = CInt(IIf(("2" = Mid(Me.対象_短期集中リハビリ, 1, 1)), 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算1)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(("3" = Mid(Me.対象_短期集中リハビリ, 1, 1)), 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算2)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_認知症短期集中リハビリ, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code認知症短期集中リハ加算)

            i = 0 : If 0 < i回数 Then i = CInt(IIf(Me.対象_理学療法士体制強化, 1, 0))
            .Set日付(iプランまたは実績, i日付, i, cV4_月間スケジュール16_通所リハ.Code理学療法士等体制強化加算)

        End With
    End Sub

    ''' <summary>
    ''' Stores the provider's times, unit times and add-on settings used for defaults, warnings and
    ''' the 日常生活上の世話 rule.
    ''' </summary>
    ''' <summary>A provider's time setting as a time; an empty or unreadable one is no time.</summary>
    Private Shared Function f時刻(ByVal i時刻 As String) As Date
        Return If(IsDate(i時刻), CDate(i時刻), New Date)
    End Function

    ''' <summary>
    ''' Stores the provider's times through f時刻 and its extension and reduction settings as raw
    ''' strings. These are the values the unit radios, the 日常生活上の世話 rule and the warnings compare
    ''' against.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        Me.m開始時間_デフォルト値 = f時刻(jjV2.詳細_通所リハ_開始時間)
        Me.m終了時間_デフォルト値 = f時刻(jjV2.詳細_通所リハ_終了時間)
        Me.m単位1_提供時間_開始_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位1_開始時間)
        Me.m単位1_提供時間_終了_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位1_終了時間)
        Me.m単位2_提供時間_開始_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位2_開始時間)
        Me.m単位2_提供時間_終了_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位2_終了時間)
        Me.m単位3_提供時間_開始_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位3_開始時間)
        Me.m単位3_提供時間_終了_デフォルト値 = f時刻(jjV2.詳細_通所リハ_単位3_終了時間)
        Me.m時間延長体制_デフォルト値 = jjV2.詳細_H15_通所リハ_時間延長
        Me.m減算区分_デフォルト値 = jjV2.詳細_H15_通所リハ_職員欠員

        Dim mData2 As cV4_月間スケジュール16_通所リハ

        With クライアントForm
            mData2 = CType(Me.mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)

            Me.m施設区分_デフォルト値 = jjV2.詳細_通所リハ_施設区分

            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(FCLib.fc.ToInt(mData2.サービス種類, False)) Then
                If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(FCLib.fc.ToInt(mData2.サービス種類, False)) Then

                    Dim d開始日時 As Date = mData2.サービス開始_日時
                    Dim auto期間調整 As Boolean = False
                    If データ_週間or月間 = FCLib.en.吹き出し_週間or月間.MonthMode OrElse FCLib.mAdo.isNull_YMD_WeekYMD(mData2.サービス開始_日時) Then

                    Else
                        If Not FCLib.mAdo.isNull_YMD_WeekYMD(mData2.サービス終了_日時) Then
                            GoTo Step_001
                        End If
                    End If
                    auto期間調整 = True
                    d開始日時 = Me.mData.請求_利用者情報.請求年月_月初

Step_001:
                End If
            End If

            ' These add-on settings are later tested on their first character, where "2" means the
            ' provider offers the add-on.
            Me.m入浴介助_デフォルト値 = jjV2.詳細_通所リハ_入浴介助
            Me.m栄養マネジメント_デフォルト値 = jjV2.詳細_通所リハ_栄養マネジメント体制
            Me.m口腔機能_デフォルト値 = jjV2.詳細_通所リハ_口腔機能
            Me.m認知症短期集中リハビリ_デフォルト値 = jjV2.詳細_通所リハ_認知症短期集中リハビリテーション加算

            ' During setup only the defaults are stored; initial add-on values are applied here
            ' only for a provider change made after 初期表示処理.
            If Me.mIsScreen2Dataの処理中 Then Return

            Call set事業所情報からの初期値()

        End With

    End Sub

    ''' <summary>
    ''' Re-evaluates 日常生活上の世話 first. Add-on checkboxes are set from the global initial-value
    ''' settings only when the schedule's provider is the own provider for this service type. Start
    ''' and end times are then filled from provider defaults that are not null.
    ''' </summary>
    Private Sub set事業所情報からの初期値()
        Dim mData2 As cV4_月間スケジュール16_通所リハ
        Dim jjV2 As cCashJigyosyo
        With クライアントForm
            mData2 = CType(Me.mData.スケジュールデータ, cV4_月間スケジュール16_通所リハ)

            Call Me.check日常生活上の世話()

            If mData2.FK_事業所 <> "" Then
                If mData2.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(mData2.intサービス種類) Then
                    jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mData2.FK_事業所)
                    .chkリハビリテーションマネジメント加算.Checked = mCashManager.m初期値情報.通所_16_リハビリ管理
                    ' Each of these four needs both the global default and a provider setting that
                    ' parses to 2; a provider setting of 1 leaves the box unchecked.
                    .chk入浴介助加算.Checked = If(mCashManager.m初期値情報.通所_16_入浴 AndAlso FCLib.fc.ToInt(jjV2.詳細_通所リハ_入浴介助, False) = 2, True, False)
                    .chk栄養マネジメント加算.Checked = If(mCashManager.m初期値情報.通所_16_栄養改善 AndAlso FCLib.fc.ToInt(jjV2.詳細_通所リハ_栄養マネジメント体制, False) = 2, True, False)
                    .chk口腔機能向上加算.Checked = If(mCashManager.m初期値情報.通所_16_口腔機能向上 AndAlso FCLib.fc.ToInt(jjV2.詳細_通所リハ_口腔機能, False) = 2, True, False)
                    .chk若年性認知症ケア加算.Checked = If(mCashManager.m初期値情報.通所_16_若年性認知症利用者受入加算 AndAlso FCLib.fc.ToInt(jjV2.詳細_通所リハ_若年性認知症利用者受入加算, False) = 2, True, False)

                    .chk個別リハビリ実施加算.Checked = mCashManager.m初期値情報.通所_16_個別リハビリ実施加算
                    .chk認知症短期集中リハビリ加算.Checked = mCashManager.m初期値情報.通所_16_認知症短期集中リハビリ加算
                End If
            End If

            If Not FCLib.mAdo.isNullDate(Me.m開始時間_デフォルト値) Then .time開始時間.Text = FCLib.fc.d日付関係.時間HM(Me.m開始時間_デフォルト値, False)
            If Not FCLib.mAdo.isNullDate(Me.m終了時間_デフォルト値) Then .time終了時間.Text = FCLib.fc.d日付関係.時間HM(Me.m終了時間_デフォルト値, False)

        End With

    End Sub

    ''' <summary>
    ''' With the extension setting starting "2", checks the box when the duration exceeds 480
    ''' minutes and otherwise clears it. For example, 09:00 to 17:30 is 510 and checks it, while
    ''' 09:00 to 17:00 is 480 and clears it. An unreadable time leaves the box as it is.
    ''' </summary>
    Private Sub check日常生活上の世話()
        With クライアントForm
            If IsDate(.time開始時間.Text) AndAlso IsDate(.time終了時間.Text) Then
                Dim changed As Boolean = False
                Dim min As Long = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, FCLib.DateJp.CDate(.time開始時間.Text), FCLib.DateJp.CDate(.time終了時間.Text))
                If "2" = Mid(Me.m時間延長体制_デフォルト値, 1, 1) Then
                    If 480 < min Then
                        If .chk日常生活上の世話.Checked = False Then
                            .chk日常生活上の世話.Checked = True
                        End If
                        changed = True
                    End If
                End If
                If .chk日常生活上の世話.Checked AndAlso changed = False Then .chk日常生活上の世話.Checked = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ignored during setup. Checking bath, nutrition or oral care when the provider setting does
    ''' not start with "2" warns only if a provider is chosen. Unchecking never warns. Every change
    ''' then recalculates and refreshes the provider list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As Object, e As EventArgs)
        If Me.mIsScreen2Dataの処理中 Then Return
        With Me.クライアントForm

            If sender.Equals(.chk入浴介助加算) Then
                If .chk入浴介助加算.Checked Then
                    If "2" <> Mid(Me.m入浴介助_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            Call ShowMsg("事業所情報の「入浴介助体制(" & Me.m入浴介助_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk栄養マネジメント加算) Then
                If .chk栄養マネジメント加算.Checked Then
                    If "2" <> Mid(Me.m栄養マネジメント_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            Call ShowMsg("事業所情報の「栄養マネジメント体制(" & Me.m栄養マネジメント_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked Then
                    If "2" <> Mid(Me.m口腔機能_デフォルト値, 1, 1) Then
                        If "" <> Me.mData.スケジュールデータ.FK_事業所 Then
                            Call ShowMsg("事業所情報の「口腔機能向上体制ケア体制(" & Me.m口腔機能_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

        End With

        Call Me.InvokeScreen2Data()

        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Copies the unit's default times into the time boxes. It does not test Checked, so it also
    ''' runs for the radio being unchecked. During 初期表示処理 it runs without a guard, but the radio it
    ''' checks already matches the schedule's times.
    ''' </summary>
    Private Sub クライアントForm_単位別サービス提供時間Click(sender As Object, e As EventArgs)
        With クライアントForm
            If sender.Equals(.radio単位1_提供時間) Then .time開始時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位1_提供時間_開始_デフォルト値, False) : .time終了時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位1_提供時間_終了_デフォルト値, False)
            If sender.Equals(.radio単位2_提供時間) Then .time開始時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位2_提供時間_開始_デフォルト値, False) : .time終了時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位2_提供時間_終了_デフォルト値, False)
            If sender.Equals(.radio単位3_提供時間) Then .time開始時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位3_提供時間_開始_デフォルト値, False) : .time終了時間.Text = FCLib.fc.d日付関係.時間HM(Me.m単位3_提供時間_終了_デフォルト値, False)
        End With
    End Sub

    ''' <summary>
    ''' Only these controls recalculate through クライアントForm_Value_Changed; the unit radios instead
    ''' only fill the time boxes.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk日常生活上の世話.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chkリハビリテーションマネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio短期集中加算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio短期集中加算_1月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radio短期集中加算_3月以内.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk入浴介助加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk栄養マネジメント加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk老健での通所リハビリ計画の作成.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.date退院日._MyTextChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.chk認知症短期集中リハビリ加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk個別リハビリ実施加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk准資格者.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk療法士体制強化.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
        AddHandler クライアントForm.radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

    End Sub

    ''' <summary>
    ''' Recalculates before the 日常生活上の世話 rule; if that rule changes the checkbox, its event
    ''' recalculates again.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If Me.mIsScreen2Dataの処理中 Then Return
        Call InvokeScreen2Data()
        Call check日常生活上の世話()
    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If Me.mIsScreen2Dataの処理中 Then Return
        Call InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Clears all three radios, then handles each unit in turn. A null start disables the radio
    ''' with a "設定なし" label. Otherwise the label shows the unit's times, and the radio is checked
    ''' when the schedule's HH:MM strings equal both the unit's start and end.
    ''' </summary>
    Public Shared Sub Set単位別提供時間(radio単位1 As RadioButton, radio単位2 As RadioButton, radio単位3 As RadioButton, _
                                        i単位1_開始時間 As Date, i単位1_終了時間 As Date, _
                                        i単位2_開始時間 As Date, i単位2_終了時間 As Date, _
                                        i単位3_開始時間 As Date, i単位3_終了時間 As Date, _
                                        iスケジュール開始時間_HHMM As String, iスケジュール終了時間_HHMM As String)

        radio単位1.Checked = False
        radio単位2.Checked = False
        radio単位3.Checked = False

        If FCLib.mAdo.isNullDate(i単位1_開始時間) Then
            radio単位1.Text = "単位1 設定なし"
            radio単位1.Enabled = False
        Else
            radio単位1.Text = "単位1 " & FCLib.fc.d日付関係.時間HM(i単位1_開始時間, False) & " ～ " & FCLib.fc.d日付関係.時間HM(i単位1_終了時間, False)
            If iスケジュール開始時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位1_開始時間, False) AndAlso iスケジュール終了時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位1_終了時間, False) Then
                radio単位1.Checked = True
            End If
        End If
        If FCLib.mAdo.isNullDate(i単位2_開始時間) Then
            radio単位2.Text = "単位2 設定なし"
            radio単位2.Enabled = False
        Else
            radio単位2.Text = "単位2 " & FCLib.fc.d日付関係.時間HM(i単位2_開始時間, False) & " ～ " & FCLib.fc.d日付関係.時間HM(i単位2_終了時間, False)
            If iスケジュール開始時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位2_開始時間, False) AndAlso iスケジュール終了時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位2_終了時間, False) Then
                radio単位2.Checked = True
            End If
        End If
        If FCLib.mAdo.isNullDate(i単位3_開始時間) Then
            radio単位3.Text = "単位3 設定なし"
            radio単位3.Enabled = False
        Else
            radio単位3.Text = "単位3 " & FCLib.fc.d日付関係.時間HM(i単位3_開始時間, False) & " ～ " & FCLib.fc.d日付関係.時間HM(i単位3_終了時間, False)
            If iスケジュール開始時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位3_開始時間, False) AndAlso iスケジュール終了時間_HHMM = FCLib.fc.d日付関係.時間HM(i単位3_終了時間, False) Then
                radio単位3.Checked = True
            End If
        End If

    End Sub


End Class
