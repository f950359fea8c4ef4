' Backs a monthly schedule pop-up for one service type by wrapping the form f吹き出し_25_予防短期老健,
' exposing its controls to the base class through overriding properties, and keeping per-day lists
' of care levels and service days. The constructor installs the form and fills those lists.
' クライアントForm_Myプログラム開始 then runs 初期表示処理, which sets checkbox defaults, runs InvokeScreen2Data once
' and attaches the change handlers. After that, each handled change calls InvokeScreen2Data, which
' copies the add-on checkboxes and the reason combo into fields and replaces mData's schedule with
' a rebuilt one. The shared flag mIsScreen2Dataの処理中 starts True and blocks every recomputation
' path until the initial display clears it.
Option Strict Off
Imports FCLib.fc
Imports System.Collections.Generic
Imports FCLib

Public Class cV4_吹き出し_月間_25_予防短期老健
    Inherits cV4_吹き出し_画面_共通

    ''' <summary>
    ''' Created in the constructor and installed as Run.クライアントForm, with the previous value kept in
    ''' Run.SaveクライアントForm.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_25_予防短期老健

    ''' <summary>
    ''' Holds the current schedule; InvokeScreen2Data replaces its スケジュールデータ whenever the inputs
    ''' pass validation.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

    ''' <summary>
    ''' Mirrors of the form's checkboxes, refreshed on each InvokeScreen2Data and read later by
    ''' Createサービス種類別スケジュール and クライアントForm_Setオプション日付.
    ''' </summary>
    Public 対象_Isリハビリ強化 As Boolean
    Public 対象_Is個別リハビリ As Boolean
    Public 対象_Is体制維持 As Boolean

    ''' <summary>
    ''' Created only in the 老健 or 特養 editions and Nothing otherwise, so InvokeScreen2Data and
    ''' AddHandler_Sub test it before use.
    ''' </summary>
    Private mCmb摘要理由 As ComboBox

    ''' <summary>
    ''' Indexed by day of month 1 to 31, with index 0 unused; filled in the constructor from the
    ''' insurance card's per-day list.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' True at an index means that day of the month has this service; ReDim in the constructor
    ''' gives indexes 0 to 31.
    ''' </summary>
    Private m提供票日付リスト() As Boolean

    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, _
                   ByRef iスケジュールデータ As cV4_月間スケジュール25_予防短期老健, _
                   ByRef riyosyaInf As cV4_請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean)

        プランまたは実績 = iプランまたは実績

        ' Sets the schedule's service kind as the option that drives the office list.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = FCLib.fc.ToInt(iスケジュールデータ.サービス種類)

        クライアントForm = New f吹き出し_25_予防短期老健
        ' Keeps the previous form before this one replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        If fc.Is老健版 OrElse fc.Is特養版 Then
            ' The reason combo is built over cmb居住の種類, using the schedule's current 摘要.
            mCmb摘要理由 = MakeCombo摘要理由(クライアントForm.cmb居住の種類, iスケジュールデータ.摘要)
        End If

        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ)

        ReDim m提供票日付リスト(31)
        ' A supplied list must have index 31; it also enables the calendar. Otherwise a day is
        ' flagged when Get日付 with an empty code returns a positive count, so a count of 1 on day 5
        ' sets index 5.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For day = 1 To 31
                m提供票日付リスト(day) = i提供票_日付リスト(day)
            Next
        Else
            For day = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, day, "") Then
                    m提供票日付リスト(day) = True
                End If
            Next
        End If

        For day = 1 To 31
            ' Requires the insurance card's list to reach index 31.
            m要介護度リスト(day) = riyosyaInf.保険証情報.要介護リスト(day)
        Next

    End Sub

    ''' <summary>
    ''' Each overriding property hands the base class the matching control on this form.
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
    ''' This screen has no time-of-day inputs, so the base receives Nothing for both start and end
    ''' times.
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


    Public Overrides ReadOnly Property 画面_送迎加算_送迎 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_送迎
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_送迎加算_迎えのみ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_迎えのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_送りのみ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_送りのみ
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_送迎加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio送迎_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_療養食加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk療養食加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_認知症緊急対応加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算

        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As System.Windows.Forms.RadioButton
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

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_短期_夜勤職員配置加算 As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox2
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel5
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton395
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton393
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton91
        End Get
    End Property


    ''' <summary>
    ''' A monthly screen has no weekday, so Nothing is returned.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日 As String
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides Function Createサービス種類別スケジュール( _
                                               サービス開始日時 As DateTime, _
                                               サービス終了日時 As DateTime, _
                                               ByVal jjV2 As cCashJigyosyo) _
                                                                        As cV4_請求_基本
        ' Builds a fresh schedule object from the current screen state and returns it without
        ' changing mData.
        Dim mc As cV4_月間スケジュール25_予防短期老健 = Nothing
        Dim day As Integer
        Dim 要介護度 As String

        With CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健)
            要介護度 = m要介護度リスト(FCLib.fc.d日付関係.日付D_Int(サービス開始日時))
            day = FCLib.fc.d日付関係.日付D_Int(サービス開始日時)

            ' Arguments follow the constructor's parameter order. Each "2 = ToInt(...)" turns a
            ' stored option into True only when it converts to 2, whereas the unit-care flag is
            ' True at 1. The keys are copied from the current schedule so the new object can
            ' replace it.
            mc = New cV4_月間スケジュール25_予防短期老健(プランまたは実績, FCLib.fc.ToInt(.サービス種類), True, .更新キー, .FK_メイン, .FK_利用者, .対象年月, jjV2, mData.請求_利用者情報.公費リスト, カレンダ_日付List, _
                                                          要介護度,
                                                          加算_短期_居住の種類,
                                                          対象_Is個別リハビリ,
                                                          2 = FCLib.fc.ToInt(加算_短期_療養食),
                                                          加算_短期_送迎,
                                                          2 = FCLib.fc.ToInt(体制加減算_短期_夜勤職員配置),
                                                          加算_Is認知症緊急対応,
                                                          2 = FCLib.fc.ToInt(加算_短期_30日超),
                                                          体制加減算_減算指定,
                                                          夜間勤務条件.Is減算型(体制加減算_短期_夜勤職員の勤務条件),
                                                          1 = FCLib.fc.ToInt(体制加減算_短期_ユニットケア未整備),
                                                          体制加減算_老健_Is療養体制維持特別加算,
                                                          体制加減算_老健_Is療養体制維持特別加算Ⅱ,
                                                          体制加減算_サービス提供体制強化,
                                                          2 = FCLib.fc.ToInt(加算_若年性認知症利用者受入加算),
                                                          加算_短期_摘要理由,
                                                          体制加減算_短期_認知症専門ケア加算,
                                                          体制加減算_短期_在宅復帰在宅療養支援加算)
        End With

        Return mc
    End Function

    ''' <summary>
    ''' Controls are initialised and the calendar shown before the initial display reads and sets
    ''' them.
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
        Return クライアントForm
    End Function

    ''' <summary>
    ''' No extra validation for this screen; every check passes.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' errItems is replaced with a new empty list, and the result stays True.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認( _
                        ByRef iキャッシュ_データ As cCashJigyosyo, _
                        ByRef errItems As List(Of String) _
                                            ) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim strCheckOK As Boolean = True

        Dim jikan As String = "減算指定"

        With CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健)
            With iキャッシュ_データ
            End With
        End With

        Return strCheckOK
    End Function


    ''' <summary>
    ''' Facility class taken from the selected office. m体制維持_デフォルト値 turns the 療養体制維持 checkbox on by
    ''' default when its first character is "2".
    ''' </summary>
    Private m施設区分 As String
    Private m体制維持_デフォルト値 As String
    ''' <summary>
    ''' 初期表示設定
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm
            With CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健)
                ' While this runs the flag is still True, so the default handler only stores the
                ' office values and does not apply them.
                If "" <> .FK_事業所 Then
                    Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
                    クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
                End If
            End With

            ' Limits the calendar to days valid for short-stay scheduling.
            cV4_吹き出し_月間_99_保険外.s_Setショートステイ専用のカレンダー有効日(プランまたは実績, 請求_利用者情報, クライアントForm.dateカレンダー)

            Dim day As Integer = 0
            ' Finds the first service day. When no day is flagged the loop leaves day at 32, which
            ' the next line resets to 0. Flags on the 3rd and 4th give day = 3.
            For day = 1 To 31
                If m提供票日付リスト(day) Then
                    Exit For
                End If
            Next
            If 31 < day Then day = 0

            ' The two checkboxes take the state stored in the schedule for that day. With day 0,
            ' the office defaults then override the 療養体制維持 checkbox.
            .chk個別リハビリテーション実施加算.Checked = CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健).Is加減算_短期22_個別リハ加算(プランまたは実績, day)
            .chk療養体制維持特別加算.Checked = CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健).Is加減算_療養体制維持特別加算(プランまたは実績, day)
            If day = 0 Then
                set事業所情報からの初期値()
            End If

            初期表示_共通(m提供票日付リスト)

            ' Clearing the flag lets the first recomputation run. Handlers are attached only
            ' afterwards, so the checkbox changes made above raise no recomputation.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()
            AddHandler_Sub()
        End With

        m事業所リスト.RefreshJigyosyoList() '事業所未定で吹き出しに入った時に、全ての事業所を選択状態にしておく
    End Sub

    Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean

        ' A refusal by the base check is final. Only when the base allows the deletion does the
        ' short-stay date check below decide.
        IsOK_削除ボタンによるスケジュール可能 = MyBase.IsOK_削除ボタンによるスケジュール可能()

        If MyBase.IsOK_削除ボタンによるスケジュール可能() Then
            '連泊の場合には、算定1日目のみ保険外保険適応の判断をするため、
            '適切な日付が、保険途中切替の場合には、2日目などはショートステイ以外の
            '日付の可能性がある
            IsOK_削除ボタンによるスケジュール可能 = cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, 画面_dateカレンダー)
            Exit Function
        End If

        Return False
    End Function

    ''' <summary>
    ''' Starts True so that change events and the office-default handler do nothing until 初期表示処理
    ''' clears it. It also guards against re-entry while a recomputation is running.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Control changes made during a recomputation raise events that return here at once
        ' instead of recursing.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True

        Dim id As en.サービス種類
        Dim jikan As String = ""
        Dim salvJikan As String = ""
        Dim code As String = ""
        Dim メニューから呼ばれたか As Boolean = False

        MyBase.InvokeScreen2Data()

        With CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健)
            Dim 事業所区分 As String = ""
            Dim 次のスケジュールへコピーする加減算_退所時情報提供加算 As Boolean = False
            Dim スケジュールの読込時に退所時情報提供加算を更新する As Boolean = False

            Dim IsOkなので追加ボタンを操作可能にする As Boolean = False

            Dim 対象_Is退所時情報提供加算 As Boolean = False
            Dim 対象_Isリハビリ強化 As Boolean = False
            Dim 対象_Is個別リハビリ As Boolean = False
            Dim 対象_Is栄養マネジメント強化 As Boolean = False
            Dim 対象_Is体制維持 As Boolean = False
            Dim 摘要理由 As String = ""
            With クライアントForm
                ' OK is disabled at the start of every recomputation.
                .btnOK.Enabled = False

                対象_Isリハビリ強化 = .chkリハビリテーション機能強化加算.Checked
                対象_Is個別リハビリ = .chk個別リハビリテーション実施加算.Checked
                対象_Is体制維持 = .chk療養体制維持特別加算.Checked
                If mCmb摘要理由 IsNot Nothing AndAlso mCmb摘要理由.SelectedItem IsNot Nothing Then
                    摘要理由 = CType(mCmb摘要理由.SelectedItem, cComboData).内部キー
                End If
            End With
            ' Copied to the fields so the schedule rebuild and the per-day option writer see the
            ' current screen values.
            Me.対象_Isリハビリ強化 = 対象_Isリハビリ強化
            Me.対象_Is個別リハビリ = 対象_Is個別リハビリ
            Me.対象_Is体制維持 = 対象_Is体制維持
            Me.加算_短期_摘要理由 = 摘要理由
            ' The service code is reset to an empty string before any rebuild.
            .サービスコード = code

            Dim err As String = ""
            ' When the residence type converts to 2 and no reason is selected, the error is shown
            ' and the unit count cleared. mData then keeps its previous schedule.
            If 2 = FCLib.fc.ToInt(加算_短期_居住の種類) AndAlso "" = 加算_短期_摘要理由 Then
                err = "摘要理由を選択してください　　　　　　　　　　"
            End If

            If "" <> err Then
                .ErrMsg = err
                With クライアントForm
                    .lblMsg.Text = err
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                ' Only input without errors replaces the stored schedule.
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    '吹き出しを開いたフォーム上での選択（ユーザー入力）を請求データに反映する処理を担う
    Public Overrides Sub クライアントForm_Setオプション日付(iプランまたは実績 As FCLib.en.プランまたは実績, _
                                                         i日付 As Integer, _
                                                         i回数 As Integer, _
                                                         ioスケジュール_データ As cV4_請求_基本)
        ' After the base writes its own options, two add-on codes are written for the day. Each
        ' gets 1 when i回数 is positive and its flag is set, and 0 otherwise. So i回数 = 1 with 個別リハビリ
        ' checked writes 1, and i回数 = 0 clears both.
        MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)


        With ioスケジュール_データ
            Dim val As Integer = 0
            val = 0
            If 0 < i回数 Then
                val = CType(IIf(対象_Is個別リハビリ, 1, 0), Integer)
            End If
            .Set日付(iプランまたは実績, i日付, val, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)

            val = 0
            If 0 < i回数 Then
                val = CType(IIf(対象_Is体制維持, 1, 0), Integer)
            End If
            .Set日付(iプランまたは実績, i日付, val, cV4_月間スケジュール22_短期老健.Code療養体制維持特別加算Ⅰ)
        End With

    End Sub

    ''' <summary>
    ''' Stores the office's facility class and the default for 療養体制維持.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        With jjV2
            m施設区分 = .詳細_介護予防短期老健_施設区分
            ' When the main facility class converts to 0, the unit-type value is used alone.
            ' Otherwise the two are combined with +=.
            If 0 = fc.ToInt(m施設区分) Then
                m施設区分 = .詳細_介護予防短期老健_施設区分_ユニット型
            Else
                m施設区分 += .詳細_介護予防短期老健_施設区分_ユニット型
            End If

            m体制維持_デフォルト値 = .詳細_介護予防短期老健_療養体制維持特別加算
        End With

        ' While the flag is set, only the stored values change. The initial display applies them
        ' itself when no service day exists.
        If mIsScreen2Dataの処理中 Then
            Return
        End If
        set事業所情報からの初期値()
    End Sub
    Private Sub set事業所情報からの初期値()
        With クライアントForm
            With CType(mData.スケジュールデータ, cV4_月間スケジュール25_予防短期老健)
            End With

            ' Checked only when the default's first character is "2"; an empty default leaves it
            ' unchecked.
            .chk療養体制維持特別加算.Checked = "2" = Mid(m体制維持_デフォルト値, 1, 1)
        End With
    End Sub
    ''' <summary>
    ''' クライアントフォームの吹き出しを連動させる処理
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As System.Object, e As System.EventArgs)
        ' Ignores events raised during a recomputation or before the initial display finishes.
        If mIsScreen2Dataの処理中 Then
            Return
        End If
        With クライアントForm
            If sender.Equals(.chk療養体制維持特別加算) Then
                If .chk療養体制維持特別加算.Checked Then
                    ' Warns only when the box is checked against a default not starting with "2",
                    ' and only once an office has been chosen.
                    If "2" <> Mid(m体制維持_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「療養体制維持特別加算(" & m体制維持_デフォルト値 & ")」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                        End If
                    End If
                End If
            End If

            If sender.Equals(.chk30日超過スケジュール) Then
                If .chk30日超過スケジュール.Checked Then
                    ' The flag is held while validating, so unchecking the box here does not start
                    ' a nested recomputation. If the selected calendar dates fail the check, the
                    ' box is cleared. The first argument is True only when the current major tab
                    ' is 施設実績管理.
                    mIsScreen2Dataの処理中 = True
                    If Not cV4_吹き出し_月間_22_短期老健.f_IsOK_30日超スケジュール算定日(Run.MajorNo = en.タブボタン_番号.施設実績管理, .dateカレンダー._My選択日リスト, 請求_利用者情報()) Then
                        .chk30日超過スケジュール.Checked = False
                    End If
                    mIsScreen2Dataの処理中 = False
                End If
            End If
        End With

        ' Every handled change ends with a recomputation and a refresh of the office list.
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList() '表示されている事業所リストの事業所未定以外全て選択
    End Sub
    ''' <summary>
    ''' Called once from 初期表示処理; calling it again would attach duplicate handlers, and each change
    ''' would then recompute more than once.
    ''' </summary>
    Private Sub AddHandler_Sub()
        If mCmb摘要理由 IsNot Nothing Then
            AddHandler mCmb摘要理由.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
        End If

        AddHandler クライアントForm.chkリハビリテーション機能強化加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk個別リハビリテーション実施加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk療養体制維持特別加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.chk30日超過スケジュール.CheckedChanged, AddressOf クライアントForm_Value_Changed
    End Sub

    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        ' The base handles the change first; a recomputation follows unless the flag is set.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()

    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)

        ' The base records the clicked date first; the schedule is then recomputed unless the flag
        ' is set.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub

        InvokeScreen2Data()

    End Sub

End Class
