' Backs the popup editor for one month-schedule entry. It creates the client form, wires its
' controls' change events and exposes the controls to the base class through overridden
' properties. It then fills the form from the stored schedule and the facility cache. On every
' later change, InvokeScreen2Data copies the form's choices into the public 対象_ fields and the
' schedule, and rebuilds the schedule and unit count. Createサービス種類別スケジュール and
' クライアントForm_Setオプション日付 read those 対象_ fields. mIsScreen2Dataの処理中 starts True, so change events
' are ignored until 初期表示処理 clears it and runs the first recalculation.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports FCLib

Imports JigyosyoCode = System.String
Imports ServiceCode = System.String

''' <summary>
''' Screen class for this service type's popup. It derives from the common popup screen and supplies
''' the form's controls and the service-specific schedule building.
''' </summary>
Public Class cV4_吹き出し_月間_65_予防通所介護
	
	Inherits cV4_吹き出し_画面_共通
	
	''' <summary>
	''' The constructor creates this form and registers it as Run.クライアントForm, after keeping the
	''' previous one in Run.SaveクライアントForm.
	''' </summary>
	Public WithEvents クライアントForm As f吹き出し_65_予防通所介護

    ''' <summary>
    ''' Holds the control list, user information and schedule data; InvokeScreen2Data replaces
    ''' mData.スケジュールデータ with the rebuilt schedule on each recalculation.
    ''' </summary>
    Public mData As cV4_吹き出し_データ_共通

	''' <summary>
	''' Despite its name, this holds the whole 減算 choice as a string: "" for none, "職員欠員" or "定員超過".
	''' InvokeScreen2Data sets it and Createサービス種類別スケジュール passes it on.
	''' </summary>
	Public 対象_定員超過 As String

	''' <summary>
	''' These flags mirror the add-on checkboxes. InvokeScreen2Data copies them from the form, and
	''' schedule creation and per-day option codes read them.
	''' </summary>
	Public 対象_アクティビティ加算 As Boolean
	Public 対象_運動器機能向上加算 As Boolean

	Public 対象_栄養改善加算 As Boolean
    Public 対象_予防口腔機能向上加算 As Boolean
    Public 対象_事業所評価加算 As Boolean


    ''' <summary>
    ''' Has indices 0 to 31; the constructor fills days 1 to 31 and index 0 is left empty.
    ''' </summary>
    Private m要介護度リスト(31) As String
    ''' <summary>
    ''' Reallocated to indices 0 to 31 in the constructor; day N is True when day N is a target day
    ''' for this entry.
    ''' </summary>
    Private m提供票日付リスト As Boolean()

    ''' <summary>
    ''' Starts True so that events raised while the form is first filled do nothing. It is also set
    ''' during InvokeScreen2Data to block re-entry from control changes made inside the
    ''' recalculation.
    ''' </summary>
    Private mIsScreen2Dataの処理中 As Boolean = True

	''' <summary>
	''' Default start and end times taken from the facility cache; set事業所情報からの初期値 writes them into
	''' the time boxes unless they are null dates.
	''' </summary>
	Private m開始時間_デフォルト値 As Date
	Private m終了時間_デフォルト値 As Date

	''' <summary>
	''' Start and end times for each of the three service-time units; choosing a unit radio copies
	''' that pair into the time boxes.
	''' </summary>
	Private m単位1_提供時間_開始_デフォルト値 As DateTime
	Private m単位1_提供時間_終了_デフォルト値 As DateTime

	Private m単位2_提供時間_開始_デフォルト値 As DateTime
	Private m単位2_提供時間_終了_デフォルト値 As DateTime

	Private m単位3_提供時間_開始_デフォルト値 As DateTime
	Private m単位3_提供時間_終了_デフォルト値 As DateTime

    '減算区分_デフォルト値=事業所キャッシュ_デフォルト値
    Private m減算区分_デフォルト値 As String

    ''' <summary>
    ''' Facility detail strings; a first character of "2" counts as the add-on being set, both for
    ''' initial checkbox values and for the mismatch warnings.
    ''' </summary>
    Private m運動器機能向上_デフォルト値 As String

    Private m栄養改善加算_デフォルト値 As String

    Private m口腔機能向上加算_デフォルト値 As String
    Private m事業所評価加算_デフォルト値 As String

    '**************************************************************************
    Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, _
                   ByRef iスケジュールデータ As cV4_月間スケジュール65_予防通所介護, _
                   ByRef riyosyaInf As cV4_請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean)

        ' Base construction runs first, because the rest of the constructor uses base members such
        ' as m事業所リスト and CreateControlList.
        MyBase.New()

        プランまたは実績 = iプランまたは実績
        ' Limits the facility list to the service type of the schedule being edited.
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = ToInt(iスケジュールデータ.サービス種類)

        クライアントForm = New f吹き出し_65_予防通所介護
        ' The previous form is saved before being replaced, so the saved reference points to the
        ' form that was current before this popup.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        ' Handlers are attached before any data is loaded. Value_Changed and RadioButton_Changed
        ' exit while the processing flag is still True, but the unit-time handler does not check
        ' it.
        AddHandler_Sub()

        ' The control list comes from the base class, so the overridden screen properties must
        ' already resolve to this form's controls.
        mData = New cV4_吹き出し_データ_共通(MyBase.CreateControlList(), _
                                                        riyosyaInf, _
                                                        iスケジュールデータ)

        REM 提供票かどうかを確認する
        ReDim m提供票日付リスト(31)
        ' When the caller passes a date list, the calendar is enabled and days 1 to 31 are copied,
        ' so that list must reach index 31. Otherwise a day is marked when the schedule's Get日付
        ' for plan or result is positive: for example, 1 on day 5 marks day 5, and 0 leaves it
        ' False.
        If Not i提供票_日付リスト Is Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For iCtr_Day As Integer = 1 To 31
                m提供票日付リスト(iCtr_Day) = i提供票_日付リスト(iCtr_Day)
            Next
        Else
            For iCtr_Day As Integer = 1 To 31
                If 0 < iスケジュールデータ.Get日付(プランまたは実績, iCtr_Day) Then
                    m提供票日付リスト(iCtr_Day) = True
                End If
            Next
        End If

        REM 要介護度リストをスケジュールから取得する
        For iday As Integer = 1 To 31
            ' Copies the per-day care level so that schedule creation can pick the level for the
            ' service start day; the user's list must reach index 31.
            m要介護度リスト(iday) = riyosyaInf.保険証情報.要介護リスト(iday)
        Next


    End Sub

	''' <summary>
	''' Each overridden property hands one control of this form to the common base screen logic.
	''' </summary>
	Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
		Get
			Return Me.クライアントForm.base背景
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
		Get
			Return Me.クライアントForm.picタイトル
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
		Get
			Return Me.クライアントForm.lblサービス種類タイトル
		End Get
	End Property

    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Me.クライアントForm.dateカレンダー
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return Me.クライアントForm.time開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return Me.クライアントForm.time終了時間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl時間間隔() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblDuration
        End Get
    End Property
    ''' <summary>
    ''' This form has no start-date panel, so Nothing is supplied; the same applies to the end-date
    ''' panel below.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl開始日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日() As My3Dパネル
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnOK
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return Me.クライアントForm.ToolTip1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_給付単位_１ヶ月() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_１ヶ月
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_給付単位_日割り() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio給付単位_日割り
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_開始日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb日割_終了日() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb日割_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl日割_期間() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl日割り期間
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.radio減算_定員超過
        End Get
    End Property

    ''' <summary>
    ''' The three サービス提供強化加算 choices map to the form's RadioButton395, 394 and 393, in that order.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton395
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton394
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.RadioButton393
        End Get
    End Property

    ''' <summary>
    ''' No weekday applies to a monthly popup, so Nothing is returned.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return Nothing
        End Get
    End Property

	'機能完了
	'２．８　週間・月間サービススケジュール
	'２．８．２　通所介護等単発サービススケジュール吹き出し
	'*****************************************************************************************
	Overrides Function Createサービス種類別スケジュール( _
                ByVal サービス開始日時 As Date, _
                ByVal サービス終了日時 As Date, _
                ByVal jjV2 As cCashJigyosyo) As cV4_請求_基本

        ' Builds a fresh schedule object from the current schedule's keys, the given facility and
        ' the 対象_ fields set by the last InvokeScreen2Data.
        Dim result As cV4_月間スケジュール65_予防通所介護 = Nothing

        ' The current schedule supplies the keys, the target month and the stored 日割 period.
        Dim work As cV4_月間スケジュール65_予防通所介護 = ( _
                 mData.スケジュールデータ)

        ' The care level is looked up with the integer that 日付D_Int returns for the start date,
        ' used as an index into m要介護度リスト.
        Dim 要介護度 As String
        要介護度 = m要介護度リスト(FCLib.fc.d日付関係.日付D_Int(サービス開始日時))

        ' The last argument is True only when 加算_若年性認知症利用者受入加算 converts to 2; for example "2"
        ' gives True and "1" gives False.
        result = New cV4_月間スケジュール65_予防通所介護( _
        プランまたは実績, _
        ToInt(work.サービス種類), _
        True, _
        work.更新キー, _
        work.FK_メイン, _
        work.FK_利用者, _
        work.対象年月, _
        jjV2, _
        mData.請求_利用者情報.公費リスト, _
        work.対象_月単位_日割期間_開始, _
        work.対象_月単位_日割期間_終了, _
        fc.d日付関係.日付D_Int(サービス開始日時), _
        fc.d日付関係.時間HM(サービス開始日時), _
        fc.d日付関係.時間HM(サービス終了日時), _
        要介護度, _
        対象_定員超過, _
        対象_アクティビティ加算, _
        対象_運動器機能向上加算, _
        対象_栄養改善加算, _
        対象_予防口腔機能向上加算, _
        対象_事業所評価加算, _
        False, _
        体制加減算_サービス提供体制強化, _
        2 = ToInt(加算_若年性認知症利用者受入加算) _
        )

        Return result

    End Function

	'*****************************************************************************************
	Overrides Sub クライアントForm_Myプログラム開始()

		' Controls are initialised and the calendar is shown before 初期表示処理 loads values into them.
		With Me.クライアントForm
			Call InitContorols()
            .dateカレンダー.Visible = True
		End With

		Call 初期表示処理()

	End Sub

	'*****************************************************************************************
	Overrides Sub クライアントForm_Nothing()

		クライアントForm = Nothing

	End Sub

	'*****************************************************************************************
	Overrides Function Getデータ_基本() As cデータ_基本

		' Returns mData, the shared data object, as its base type.
		Getデータ_基本 = mData

	End Function

	'*****************************************************************************************
	Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form

		Return クライアントForm

	End Function

	'*****************************************************************************************
	Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

		' No extra validation is done for this service type; the result is True whether or not
		' isNew is set.
		IsDataOK = True

	End Function

	''' <summary>
	''' Reports conflicts between the facility settings and the form. For each of four add-ons, when
	''' the facility detail starts with "1" but the checkbox is checked, a message is added and
	''' False is returned. For example, 運動器機能 "1" with its box checked gives one entry and False.
	''' errItems is always replaced by a new list.
	''' </summary>
	Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

		' The facility data must not be Nothing; the checks below read it directly.
		fc._Assert((iキャッシュ_データ IsNot Nothing), "プロパティ確認：事業所情報がNothing")

		errItems = New List(Of String)
		Dim result As Boolean = True
		Dim erIName As String = "減算指定"
		Dim work As cV4_月間スケジュール65_予防通所介護 = mData.スケジュールデータ

		With iキャッシュ_データ
			If "1" = Mid(.詳細_介護予防通所介護_運動器機能, 1, 1) Then
				If クライアントForm.chk運動器機能向上加算.Checked Then
					errItems.Add(Edit事業所プロパティMsg("運動器機能向上加算", "なし"))
					result = False
				End If
			End If
			If "1" = Mid(.詳細_介護予防通所介護_栄養改善体制, 1, 1) Then
				If クライアントForm.chk栄養改善加算.Checked Then
					errItems.Add(Edit事業所プロパティMsg("栄養改善体制加算", "なし"))
					result = False
				End If
			End If
			If "1" = Mid(.詳細_介護予防通所介護_口腔機能, 1, 1) Then
				If クライアントForm.chk口腔機能向上加算.Checked Then
					errItems.Add(Edit事業所プロパティMsg("口腔機能向上加算", "なし"))
					result = False
				End If
			End If

            If "1" = Mid(.詳細_介護予防通所介護_事業所評価, 1, 1) Then
                If クライアントForm.chk事業所評価加算.Checked Then
                    errItems.Add(Edit事業所プロパティMsg("事業所評価加算", "なし"))
                    result = False
                End If
            End If
        End With
		Return result
	End Function

	''' <summary>
	''' Fills the form from the stored schedule and the facility defaults while the processing flag
	''' is still True. It then clears the flag and runs the first recalculation.
	''' </summary>
	Public Sub 初期表示処理()
		Dim iCtr_day As Integer

		With Me.クライアントForm

			Dim work As cV4_月間スケジュール65_予防通所介護 = _
			mData.スケジュールデータ


			' Only when the schedule already has a facility: load that facility's defaults and
			' pass the unit radios, unit times and the schedule's start and end times to the
			' shared Set単位別提供時間 helper.
			If "" <> work.FK_事業所 Then
				Dim jjV2 As cCashJigyosyo = _
				mCashManager.Get_サービス事業所情報_PK_Key(work.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
                cV4_吹き出し_月間_16_通所リハ.Set単位別提供時間( _
                    .radio単位1_提供時間, .radio単位2_提供時間, .radio単位3_提供時間, _
                    m単位1_提供時間_開始_デフォルト値, m単位1_提供時間_終了_デフォルト値, _
                    m単位2_提供時間_開始_デフォルト値, m単位2_提供時間_終了_デフォルト値, _
                    m単位3_提供時間_開始_デフォルト値, m単位3_提供時間_終了_デフォルト値, _
                     work.開始時間, work.終了時間)
            End If

			' The monthly 給付単位 is always the starting selection.
			.radio給付単位_１ヶ月.Checked = True
			.radio減算_職員欠員.Checked = work.Is加減算M_職員欠員
			.radio減算_定員超過.Checked = work.Is加減算M_定員超過

            ' なし is checked only when a facility is set and neither 減算 flag is on; with an empty
            ' facility, none of the three may be checked.
            .radio減算_なし.Checked = _
                Not ("" = work.FK_事業所 OrElse _
                    work.Is加減算M_職員欠員 OrElse work.Is加減算M_定員超過)


            ' Finds the first target day. If there is none, the loop leaves iCtr_day at 32, which
            ' the check below relies on.
            For iCtr_day = 1 To 31
                If Me.m提供票日付リスト(iCtr_day) Then Exit For
            Next

            ' The add-on checkboxes take their state from the schedule's flags for that first
            ' target day.
            .chkアクティビティ実施加算.Checked = work.Is加減算_アクティビティ加算( _
                プランまたは実績, iCtr_day)
            .chk運動器機能向上加算.Checked = work.Is加減算_運動器機能向上加算( _
                プランまたは実績, iCtr_day)
            .chk栄養改善加算.Checked = work.Is加減算_栄養改善加算(プランまたは実績, iCtr_day)

            .chk口腔機能向上加算.Checked = work.Is加減算_予防口腔機能向上加算( _
                プランまたは実績, iCtr_day)

            .chk事業所評価加算.Checked = work.Is加減算_事業所評価加算(プランまたは実績, iCtr_day)

            ' No target day was found (iCtr_day is 32), so facility-based defaults overwrite the
            ' add-on and 減算 choices just set.
            If 31 < iCtr_day Then Call set事業所情報からの初期値()

			' The common base display logic receives the same target-day list.
			Me.初期表示_共通(Me.m提供票日付リスト)

			' The flag must be cleared first, or InvokeScreen2Data would return at once without
			' computing anything.
			mIsScreen2Dataの処理中 = False
			InvokeScreen2Data()

		End With

		' The facility list is refreshed after the schedule has been rebuilt.
		m事業所リスト.RefreshJigyosyoList()
	End Sub

	''' <summary>
	''' Copies the form's state into the schedule and the 対象_ fields, then rebuilds the schedule and
	''' its unit count. It returns True at once while another run or the initial fill is in
	''' progress, and always returns True.
	''' </summary>
	Public Overrides Function InvokeScreen2Data() As Boolean
		If mIsScreen2Dataの処理中 Then Return True
		mIsScreen2Dataの処理中 = True

		' The base class processes its common screen data before the service-specific fields are
		' read.
		MyBase.InvokeScreen2Data()

		Dim s開始時間 As String = ""
		Dim s終了時間 As String = ""

		Dim sErr As String


        Dim s減算指定 As String
        Dim s日割開始日 As String = ""
        Dim b日割り As Boolean = False
        Dim i日割_期間_開始 As Integer = 0
        Dim i日割_期間_終了 As Integer = 0

		Dim sサービスコード As ServiceCode = ""
		Dim sJigyosyoCode As JigyosyoCode

        Dim cntxt_scheduler As cV4_月間スケジュール65_予防通所介護 = _
            (mData.スケジュールデータ)

        With cntxt_scheduler

            sJigyosyoCode = .FK_事業所
            s減算指定 = ""

			With Me.クライアントForm
				' OK is disabled before the recalculation begins.
				.btnOK.Enabled = False

                ' With monthly billing the period stays 0 and 0; with 日割 the combo indices are
                ' stored as the period start and end.
                If .radio給付単位_１ヶ月.Checked Then b日割り = False
                If .radio給付単位_日割り.Checked Then
                    b日割り = True
                    i日割_期間_開始 = .cmb日割_開始日.SelectedIndex
                    i日割_期間_終了 = .cmb日割_終了日.SelectedIndex
                End If

                ' If neither radio is checked, s減算指定 stays "" and no 減算 is passed on.
                If .radio減算_職員欠員.Checked Then s減算指定 = "職員欠員"
                If .radio減算_定員超過.Checked Then s減算指定 = "定員超過"

                対象_アクティビティ加算 = .chkアクティビティ実施加算.Checked

                対象_運動器機能向上加算 = .chk運動器機能向上加算.Checked
                対象_栄養改善加算 = .chk栄養改善加算.Checked
                対象_予防口腔機能向上加算 = .chk口腔機能向上加算.Checked
                対象_事業所評価加算 = .chk事業所評価加算.Checked

                ' A time is taken only when its text parses as a date, so a half-typed time leaves
                ' the string empty.
                If IsDate(.time開始時間.Text) Then
                    s開始時間 = 画面_text開始時間.Text
                End If
                If IsDate(.time終了時間.Text) Then
                    s終了時間 = 画面_text終了時間.Text
				End If

			End With

            ' The 日割 period is written into the current schedule before it is rebuilt, so the
            ' rebuild uses the new period.
            .対象_月単位_日割期間_開始 = i日割_期間_開始
            .対象_月単位_日割期間_終了 = i日割_期間_終了

            対象_定員超過 = s減算指定

            ' The service code is reset to empty before the rebuild.
            .サービスコード = sサービスコード

            sErr = ""

            ' With sErr empty, the Else branch runs. The rebuilt schedule from
            ' クライアントForm_スケジュール再作成と単位数計算 replaces mData.スケジュールデータ.
            If sErr <> "" Then
                .ErrMsg = sErr
                With Me.クライアントForm
                    .lblMsg.Text = sErr
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                mData.スケジュールデータ = Me.クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

		' Cleared again so that later control events can trigger recalculation.
		mIsScreen2Dataの処理中 = False


		Return True


	End Function

    '**************************************************************************
    Public Overrides Sub クライアントForm_Setオプション日付( _
            ByVal iプランまたは実績 As en.プランまたは実績, _
            ByVal i日付 As Integer, _
            ByVal i回数 As Integer, _
            ByVal ioスケジュール_データ As cV4_請求_基本)

        ' After the base sets the common per-day data, five add-on codes are written for the day.
        MyBase.クライアントForm_Setオプション日付( _
        iプランまたは実績, i日付, i回数, ioスケジュール_データ)

        With ioスケジュール_データ

            Dim icode As Integer

            ' Each code is 1 only when the day has a positive count and the matching 対象_ flag is
            ' True. For example, i回数 2 with 栄養改善 on gives 1, and i回数 0 writes 0 for all five
            ' add-ons.
            icode = 0
            If i回数 > 0 Then icode = IIf(対象_アクティビティ加算, 1, 0)
            .Set日付(iプランまたは実績, i日付, icode, _
            cV4_月間スケジュール65_予防通所介護.Codeアクティビティ加算)

            icode = 0
            If i回数 > 0 Then icode = IIf(対象_運動器機能向上加算, 1, 0)
            .Set日付(iプランまたは実績, i日付, icode, _
            cV4_月間スケジュール65_予防通所介護.Code運動器機能向上加算)

            icode = 0
            If i回数 > 0 Then icode = IIf(対象_栄養改善加算, 1, 0)
            .Set日付(iプランまたは実績, i日付, icode, _
            cV4_月間スケジュール65_予防通所介護.Code栄養改善加算)

            icode = 0
            If i回数 > 0 Then icode = IIf(対象_予防口腔機能向上加算, 1, 0)
            .Set日付(iプランまたは実績, i日付, icode, _
            cV4_月間スケジュール65_予防通所介護.Code予防口腔機能向上加算)

            icode = 0
            If i回数 > 0 Then icode = IIf(対象_事業所評価加算, 1, 0)
            .Set日付(iプランまたは実績, i日付, icode, _
            cV4_月間スケジュール65_予防通所介護.Code事業所評価加算)

        End With


    End Sub

    '**************************************************************************
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)

		' Caches the selected facility's default times, unit times and add-on details; the form is
		' changed here only for the 減算 radios.
		m開始時間_デフォルト値 = jjV2.詳細_介護予防通所介護_開始時間
		m終了時間_デフォルト値 = jjV2.詳細_介護予防通所介護_終了時間

		m単位1_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位1_開始時間
		m単位1_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位1_終了時間

		m単位2_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位2_開始時間
		m単位2_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位2_終了時間

		m単位3_提供時間_開始_デフォルト値 = jjV2.詳細_介護予防通所介護_単位3_開始時間
		m単位3_提供時間_終了_デフォルト値 = jjV2.詳細_介護予防通所介護_単位3_終了時間

		m減算区分_デフォルト値 = jjV2.詳細_介護予防通所介護_職員欠員

		With Me.クライアントForm

			' All three 減算 radios are re-enabled first, so switching facilities undoes any earlier
			' lock.
			.radio減算_なし.Enabled = True
			.radio減算_職員欠員.Enabled = True
			.radio減算_定員超過.Enabled = True

			Dim work As cV4_月間スケジュール65_予防通所介護 = mData.スケジュールデータ
			' Applies only when an own-company facility is set for this service type and the
			' chosen facility is that one.
			If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(work.intサービス種類) Then
				If jjV2.PK_サービス事業者 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(work.intサービス種類) Then
					Dim 請求開始年月_事業所変更日付 As Date = work.サービス開始_日時
					Dim setdefault減算区分 As Boolean = False
					' For a weekly popup, or when the schedule's start or end date is null, the
					' lookup uses the billing month's first day and the default-setting flag
					' instead of the schedule start.
					If データ_週間or月間 = en.吹き出し_週間or月間.週間 _
						OrElse mAdo.isNull_YMD_WeekYMD(work.サービス開始_日時) _
						OrElse mAdo.isNull_YMD_WeekYMD(work.サービス終了_日時) Then
						setdefault減算区分 = True
						請求開始年月_事業所変更日付 = mData.請求_利用者情報.請求年月_月初
					End If

					' When the looked-up value starts with "1", the cached default is kept.
					' Otherwise the value becomes the 減算 default and the three radios are locked.
					If "1" = Mid(mCashManager.GetJissekiJisyo_Inf_15_16_72(work.intサービス種類, _
						setdefault減算区分, 請求開始年月_事業所変更日付), 1, 1) Then
					Else
						m減算区分_デフォルト値 = mCashManager.GetJissekiJisyo_Inf_15_16_72(work.intサービス種類, _
							 setdefault減算区分, 請求開始年月_事業所変更日付)
						.radio減算_なし.Enabled = False
						.radio減算_職員欠員.Enabled = False
						.radio減算_定員超過.Enabled = False
						If mIsScreen2Dataの処理中 Then
						End If
					End If
				End If
			End If

            ' Add-on defaults are taken from the facility detail strings.
            m運動器機能向上_デフォルト値 = jjV2.詳細_介護予防通所介護_運動器機能

            m栄養改善加算_デフォルト値 = jjV2.詳細_介護予防通所介護_栄養改善体制

            m口腔機能向上加算_デフォルト値 = jjV2.詳細_介護予防通所介護_口腔機能
            m事業所評価加算_デフォルト値 = jjV2.詳細_介護予防通所介護_事業所評価

            ' During the initial fill or a recalculation, the defaults are only cached; otherwise
            ' they are applied to the form at once.
            If mIsScreen2Dataの処理中 Then
                REM NOP
            Else
                Call set事業所情報からの初期値()
            End If

        End With

	End Sub

    ''' <summary>
    ''' Applies cached facility defaults to the 減算 radios, add-on checkboxes and time boxes.
    ''' </summary>
    Private Sub set事業所情報からの初期値()

        With Me.クライアントForm

            Dim work As cV4_月間スケジュール65_予防通所介護 = mData.スケジュールデータ
            ' "超過" anywhere wins. Otherwise "欠員" or a first character from 2 to 7 selects 職員欠員,
            ' and anything else selects なし. For example, "3" gives 職員欠員 and "1" gives なし.
            If InStr(m減算区分_デフォルト値, "超過") > 0 Then
                .radio減算_定員超過.Checked = True
            ElseIf InStr(m減算区分_デフォルト値, "欠員") > 0 _
                OrElse "2" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "3" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "4" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "5" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "6" = Mid(m減算区分_デフォルト値, 1, 1) _
                OrElse "7" = Mid(m減算区分_デフォルト値, 1, 1) Then
                .radio減算_職員欠員.Checked = True
            Else
                .radio減算_なし.Checked = True
            End If

            ' For the own-company facility, each add-on needs both the initial-value setting and a
            ' facility detail equal to 2, except アクティビティ, which uses the setting alone.
            If "" <> work.FK_事業所 AndAlso work.FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(work.intサービス種類) Then

                Dim jjV2 As cCashJigyosyo
                jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(work.FK_事業所)

                .chkアクティビティ実施加算.Checked = _
                mCashManager.m初期値情報.通所_65_アクティビティ実施

                .chk運動器機能向上加算.Checked = _
                    mCashManager.m初期値情報.通所_65_運動器機能向上 AndAlso _
                    ToInt(jjV2.詳細_介護予防通所介護_運動器機能) = 2
                .chk栄養改善加算.Checked = _
                     mCashManager.m初期値情報.通所_65_栄養改善 AndAlso _
                         ToInt(jjV2.詳細_介護予防通所介護_栄養改善体制) = 2

                .chk口腔機能向上加算.Checked = _
                     mCashManager.m初期値情報.通所_65_口腔機能向上 AndAlso _
                         ToInt(jjV2.詳細_介護予防通所介護_口腔機能) = 2

                .chk事業所評価加算.Checked = _
                  mCashManager.m初期値情報.通所_65_事業所評価 AndAlso _
                      ToInt(jjV2.詳細_介護予防通所介護_事業所評価) = 2

            Else

                ' For other facilities, only these three add-ons are set, from the cached detail's
                ' first character; アクティビティ and 事業所評価 keep their state.
                .chk運動器機能向上加算.Checked = ("2" = Mid(m運動器機能向上_デフォルト値, 1, 1))
                .chk栄養改善加算.Checked = ("2" = Mid(m栄養改善加算_デフォルト値, 1, 1))
                .chk口腔機能向上加算.Checked = ("2" = Mid(m口腔機能向上加算_デフォルト値, 1, 1))

            End If

            ' Null default times leave the time boxes as they are.
            If Not mAdo.isNullDate(m開始時間_デフォルト値) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m開始時間_デフォルト値)
            End If
            If Not mAdo.isNullDate(m終了時間_デフォルト値) Then
                .time終了時間.Text = fc.d日付関係.時間HM(m終了時間_デフォルト値)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Warns when a choice differs from the facility default, then recalculates and refreshes the
    ''' facility list. The 日割 combos, 定員超過 and アクティビティ only trigger the recalculation.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed( _
            ByVal sender As Object, ByVal e As System.EventArgs)

        If mIsScreen2Dataの処理中 Then Exit Sub

        With Me.クライアントForm

            If sender.Equals(.radio減算_なし) OrElse sender.Equals(.radio減算_職員欠員) Then

                ' The warning appears only when なし becomes checked while the default does not
                ' start with "1", and only when a facility is set.
                If sender.Equals(.radio減算_なし) AndAlso .radio減算_なし.Checked _
                    AndAlso "1" <> Mid(m減算区分_デフォルト値, 1, 1) Then
                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「職員の欠員による減算状況" & _
                        "(" & m減算区分_デフォルト値 & ")" & _
                        "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End If

            ' Each add-on warns only when it becomes checked while its default does not start with
            ' "2"; unchecking never warns.
            If sender.Equals(.chk運動器機能向上加算) Then
                If .chk運動器機能向上加算.Checked AndAlso _
                    "2" <> Mid(m運動器機能向上_デフォルト値, 1, 1) Then

                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「運動器機能向上" & _
                        "(" & m運動器機能向上_デフォルト値 & ")" & _
                        "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End If

            If sender.Equals(.chk栄養改善加算) Then
                If .chk栄養改善加算.Checked AndAlso _
                    "2" <> Mid(m栄養改善加算_デフォルト値, 1, 1) Then

                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「栄養改善加算" & _
                        "(" & m栄養改善加算_デフォルト値 & ")" & _
                        "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End If

            If sender.Equals(.chk口腔機能向上加算) Then
                If .chk口腔機能向上加算.Checked AndAlso _
                    "2" <> Mid(m口腔機能向上加算_デフォルト値, 1, 1) Then

                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「口腔機能向上加算" & _
                        "(" & m口腔機能向上加算_デフォルト値 & ")" & _
                        "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End If


            If sender.Equals(.chk事業所評価加算) Then
                If .chk事業所評価加算.Checked AndAlso _
                    "2" <> Mid(m事業所評価加算_デフォルト値, 1, 1) Then

                    If "" <> mData.スケジュールデータ.FK_事業所 Then
                        ShowMsg("事業所情報の「事業所評価加算体制" & _
                        "(" & m事業所評価加算_デフォルト値 & ")" & _
                        "」と異なる値を設定しました", MsgBoxStyle.OkOnly)
                    End If
                End If
            End If

        End With
        InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()

    End Sub

    ''' <summary>
    ''' Runs on CheckedChanged for both checking and unchecking, without checking the processing
    ''' flag, and copies that unit's start and end times into the time boxes.
    ''' </summary>
    Private Sub クライアントForm_単位別サービス提供時間Click( _
        ByVal sender As Object, ByVal e As System.EventArgs)

        With Me.クライアントForm

            If sender.Equals(.radio単位1_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位1_提供時間_終了_デフォルト値)
            End If

            If sender.Equals(.radio単位2_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位2_提供時間_終了_デフォルト値)
            End If

            If sender.Equals(.radio単位3_提供時間) Then
                .time開始時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_開始_デフォルト値)
                .time終了時間.Text = fc.d日付関係.時間HM(m単位3_提供時間_終了_デフォルト値)
            End If

        End With

    End Sub
    ''' <summary>
    ''' The 給付単位 radios go to RadioButton_Changed; the 日割 combos, 減算 radios and add-on checkboxes go
    ''' to Value_Changed.
    ''' </summary>
    Private Sub AddHandler_Sub()

        With Me.クライアントForm

            AddHandler .radio給付単位_１ヶ月.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed
            AddHandler .radio給付単位_日割り.CheckedChanged, AddressOf クライアントForm_RadioButton_Changed

            REM 連動するコンボボックスのイベントハンドラを登録
            AddHandler .cmb日割_開始日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .cmb日割_終了日.SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .radio減算_なし.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio減算_職員欠員.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .radio減算_定員超過.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chkアクティビティ実施加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk運動器機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk栄養改善加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk口腔機能向上加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .chk事業所評価加算.CheckedChanged, AddressOf クライアントForm_Value_Changed

            AddHandler .radio単位1_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
            AddHandler .radio単位2_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click
            AddHandler .radio単位3_提供時間.CheckedChanged, AddressOf クライアントForm_単位別サービス提供時間Click

        End With

    End Sub

    Private Sub クライアントForm_RadioButton_Changed( _
    ByVal sender As Object, ByVal e As System.EventArgs)

        ' A switch raises CheckedChanged on both radios, so acting only on the one becoming
        ' checked means one recalculation per switch.
        Dim rdo As RadioButton = CType(sender, RadioButton)
        If rdo.Checked = False Then Exit Sub
        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Me.InvokeScreen2Data()
        m事業所リスト.RefreshJigyosyoList()

    End Sub


    Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The base handles the time change first; the recalculation follows only outside
        ' processing.
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)

        If Me.mIsScreen2Dataの処理中 Then Exit Sub

        Me.InvokeScreen2Data()

    End Sub

    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList As Boolean())

        ' The base updates the clicked date first; the schedule is then recalculated unless
        ' processing is under way.
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

        If Me.mIsScreen2Dataの処理中 Then Exit Sub
        Me.InvokeScreen2Data()

    End Sub


End Class
