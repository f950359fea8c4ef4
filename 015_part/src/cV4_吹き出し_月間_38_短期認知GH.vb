' Backs the monthly schedule popup f吹き出し_38_短期認知GH on top of cV4_吹き出し_画面_共通. The constructor
' creates and registers the form, then seeds a 1–31 day selection and a per-day care-level list,
' and the overriding properties hand the form's controls to the base class. After
' クライアントForm_Myプログラム開始 runs 初期表示処理, each calendar click or time change goes through
' InvokeScreen2Data. That method reads the emergency-response checkbox and rebuilds the schedule
' into mData.スケジュールデータ using Createサービス種類別スケジュール and the current calendar days. The flag
' mIsScreen2Dataの処理中 starts True, so no recalculation runs until initial display finishes, and it
' blocks re-entry while one runs.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports FCLib


Public Class cV4_吹き出し_月間_38_短期認知GH
	Inherits cV4_吹き出し_画面_共通

	''' <summary>
	''' Created in the constructor; every 画面_ property below reads its controls, so they only work
	''' while this field is set, and クライアントForm_Nothing clears it.
	''' </summary>
	Public WithEvents クライアントForm As f吹き出し_38_短期認知GH
	Public mData As cV4_吹き出し_データ_共通

	''' <summary>
	''' Filled from m医療連携体制加算_デフォルト値 during 初期表示処理.
	''' </summary>
	Public 対象_医療連携体制 As String
	''' <summary>
	''' Care level per day, indexed 1–31 with element 0 unused; filled from the insurance card list
	''' in the constructor and read at the start day in Createサービス種類別スケジュール.
	''' </summary>
	Private m要介護度リスト(31) As String
	''' <summary>
	''' Selected days, indexed 1–31; seeded in the constructor, passed to 初期表示_共通, and overwritten
	''' from the calendar each time a schedule is built.
	''' </summary>
	Private m提供票日付リスト() As Boolean

	'再表示・再計算ON OFF用
	Private mIsScreen2Dataの処理中 As Boolean = True

	'保険者マスタからコピーして編集した時に
	'画面からは消えている(入力できない)が、
	'その値をデフォルト値とする
	Private m医療連携体制加算_デフォルト値 As String

	'====================================================================
	' コンストラクタ																			
	'====================================================================

	Public Sub New(ByRef iプランまたは実績 As en.プランまたは実績, ByRef iスケジュールデータ As cV4_月間スケジュール38_短期認知GH, ByRef riyosyaInf As cV4_請求_利用者情報, ByRef i提供票_日付リスト() As Boolean)

		プランまたは実績 = iプランまたは実績

		m事業所リスト.JigyosyoListOptionFukidasiSyurui = fc.ToInt(iスケジュールデータ.サービス種類)

		クライアントForm = New f吹き出し_38_短期認知GH

		' The previously registered form is kept in Run.SaveクライアントForm before this form replaces
		' it; swapping these two lines would lose it.
		Run.SaveクライアントForm = Run.クライアントForm
		Run.クライアントForm = クライアントForm

		AddHandler_Sub()	'クライアントフォームのイベントトップ

		mData = New cV4_吹き出し_データ_共通(CreateControlList, riyosyaInf, iスケジュールデータ)		'V2X_吹き出し画面基本

		' 32 elements so days 1–31 index directly; element 0 stays False.
		m提供票日付リスト = New Boolean(31) {}

		' A supplied list must reach index 31; it is copied element by element, so later calendar
		' edits do not change the caller's array.
		If i提供票_日付リスト IsNot Nothing Then
			クライアントForm.dateカレンダー.Enabled = True
			For i日 As Integer = 1 To 31
				m提供票日付リスト(i日) = i提供票_日付リスト(i日)
			Next
		Else
			'初期選択日 = 一番目のスケジュールの入っている日付
			For i日 As Integer = 1 To 31
				' Without a supplied list, a day starts selected when the schedule holds a count
				' above zero for it on the chosen plan or actual side; e.g. entries on days 3 and
				' 4 select only those two days.
				If iスケジュールデータ.Get日付(プランまたは実績, i日) > 0 Then
					m提供票日付リスト(i日) = True
				End If
			Next
		End If

		For i日 As Integer = 1 To 31
			m要介護度リスト(i日) = riyosyaInf.保険証情報.要介護リスト(i日)
		Next

	End Sub

	Public Overrides ReadOnly Property 画面_base背景() As Windows.Forms.PictureBox
		Get
			Return クライアントForm.base背景
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_picタイトル() As Windows.Forms.PictureBox
		Get
			Return クライアントForm.picタイトル
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As Windows.Forms.Label
		Get
			Return クライアントForm.lblサービス種類タイトル
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
		Get
			Return クライアントForm.dateカレンダー
		End Get
	End Property
	''' <summary>
	''' This screen has no start or end time control, so the base class receives Nothing for both.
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

	Public Overrides ReadOnly Property 画面_lbl時間間隔() As Windows.Forms.Label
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

	Public Overrides ReadOnly Property 画面_lblMsg() As Windows.Forms.Label
		Get
			Return クライアントForm.lblMsg
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_lbl単位数() As Windows.Forms.Label
		Get
			Return クライアントForm.lbl単位数
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_lbl事業所名称() As Windows.Forms.Label
		Get
			Return クライアントForm.lbl事業所名称
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_OK_ボタン() As Windows.Forms.Button
		Get
			Return クライアントForm.btnOK
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_Cancel_ボタン() As Windows.Forms.Button
		Get
			Return クライアントForm.btnCancel
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_削除_ボタン() As Windows.Forms.Button
		Get
			Return クライアントForm.btn削除
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_ツールチップ() As Windows.Forms.ToolTip

		Get
			Return クライアントForm.ToolTip1
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_認知症緊急対応加算() As Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk認知症緊急対応加算
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As Windows.Forms.CheckBox
		Get
			' The base class reaches the young-onset acceptance checkbox through the form control
			' named CheckBox2; the radio buttons below map the same way, so renaming form controls
			' must be matched here.
			Return クライアントForm.CheckBox2
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_減算指定_なし() As Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_なし
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_減算指定_職員欠員() As Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_職員欠員
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_減算指定_定員超過() As Windows.Forms.RadioButton
		Get
			Return クライアントForm.radio減算_定員超過
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型 As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton6
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型 As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton4
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton395
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton394
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton393
		End Get
	End Property

	Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ As Windows.Forms.RadioButton
		Get
			Return クライアントForm.RadioButton91
		End Get
	End Property
	Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As Windows.Forms.CheckBox
		Get
			Return クライアントForm.chk30日超過スケジュール
		End Get
	End Property
	Public Overrides ReadOnly Property 週間データ用_曜日() As String
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides Function Createサービス種類別スケジュール(サービス開始日時 As Date, サービス終了日時 As Date, jjV2 As cCashJigyosyo) As cV4_請求_基本
		Dim m短期認知GH As cV4_月間スケジュール38_短期認知GH = Nothing
		Dim s要介護度 As String

		' The new schedule reuses the update key, main, user and month keys of the existing one;
		' each checkbox setting compared with 2 becomes True only when fc.ToInt gives 2, and the
		' medical cooperation setting is passed too.
		With CType(mData.スケジュールデータ, cV4_月間スケジュール38_短期認知GH)
			' Indexed by what 日付D_Int gives for the start date, so that value must lie within
			' 0–31.
			s要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
			For i日 As Integer = 1 To 31
				' The calendar's current selection replaces the stored day list first, so the new
				' schedule covers exactly the days ticked now.
				m提供票日付リスト(i日) = クライアントForm.dateカレンダー._My選択日リスト(i日)
			Next
			'---------------------------------------------------
			m短期認知GH = New cV4_月間スケジュール38_短期認知GH(プランまたは実績,
			fc.ToInt(.サービス種類), _
			True, .更新キー, .FK_メイン, .FK_利用者, .対象年月, jjV2, mData.請求_利用者情報.公費リスト, m提供票日付リスト, s要介護度, 2 = fc.ToInt(加算_短期_30日超, False), 体制加減算_減算指定, 夜間勤務条件.Is減算型(体制加減算_短期_夜勤職員の勤務条件), 体制加減算_医療機関連携加算, 体制加減算_GH_夜間支援体制加算, 加算_Is認知症緊急対応, 体制加減算_サービス提供体制強化, 2 = fc.ToInt(加算_若年性認知症利用者受入加算, False))
		End With
		Return m短期認知GH

	End Function
	''' <summary>
	''' Runs when the form starts: controls are initialised, the calendar is shown, then 初期表示処理
	''' fills the screen and enables recalculation.
	''' </summary>
	Public Overrides Sub クライアントForm_Myプログラム開始()
		With クライアントForm
			InitContorols()

			'---------------------------------------------------
			.dateカレンダー.Visible = True   '	表示 set

			初期表示処理()
		End With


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
	''' Asserts the cached office data exists, replaces errItems with an empty list and returns
	''' True, so no property error is reported for this service.
	''' </summary>
	Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean

		fc._Assert(Not iキャッシュ_データ Is Nothing, "プロパティ確認：事業所情報がNothing")
		errItems = New List(Of String)


		Dim rtn_ok As Boolean = True

		Dim s減算 As String = "減算指定"

		With CType(mData.スケジュールデータ, cV4_月間スケジュール38_短期認知GH)
		End With

		With iキャッシュ_データ
		End With
		Return rtn_ok
	End Function

	Public Sub 初期表示処理()
		With クライアントForm

			'-------------------------------------------------------------------------------------
			'事業所が選択されていることが前提だが、ない場合の起動は無いはずなので
			'判定文は無し。

			Dim schedule As cV4_月間スケジュール38_短期認知GH = CType(mData.スケジュールデータ, cV4_月間スケジュール38_短期認知GH)
			' The office data is fetched before the empty-key check; defaults are applied only
			' when the schedule has an office key.
			Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(schedule.FK_事業所)

			If "" <> schedule.FK_事業所 Then
				クライアントForm_事業所選択後のデフォルト値を設定(jjV2)
			End If

			'---------------------------------------------------
			'		初期表示前の設定追加	2013/05/16

			Dim iFirstDate As Integer = 0

			' Finds the first selected day; when none is set the loop runs to the end and leaves
			' iFirstDate at 32, which the check below treats as no selection.
			For iFirstDate = 1 To 31
				If m提供票日付リスト(iFirstDate) = True Then
					Exit For
				End If
			Next

			対象_医療連携体制 = m医療連携体制加算_デフォルト値

			'選択日が無い時、標準値(Default値)を設定します。
			If iFirstDate > 31 Then
				set事業所情報からの初期値()
			End If
			'-------------------------------------------------------------------------------------


			初期表示_共通(m提供票日付リスト)

			'---------------------------------------------------

			mIsScreen2Dataの処理中 = False
			' The flag has been True since construction, so this is the first recalculation;
			' clearing it first is required or InvokeScreen2Data would return at once.
			InvokeScreen2Data()

		End With

		m事業所リスト.RefreshJigyosyoList()

	End Sub

	Public Overrides Function IsOK_削除ボタンによるスケジュール可能() As Boolean
		Dim ret As Boolean = MyBase.IsOK_削除ボタンによるスケジュール可能()
		' Deletion is allowed only when the base check passes and then the 保険外 check on the
		' current calendar selection passes; otherwise False.
		If MyBase.IsOK_削除ボタンによるスケジュール可能 Then Return cV4_吹き出し_月間_99_保険外.IsOK_保険外サービス算定日にショートステイのスケジュールを削除しようとしているかチェック(プランまたは実績, 請求_利用者情報, Me.画面_dateカレンダー) Else Return False
	End Function

	Public Overrides Function InvokeScreen2Data() As Boolean

		'mIsScreen2Dataの処理中と排他制御
		If mIsScreen2Dataの処理中 = True Then
			' Returns True without work while initial display is pending or a recalculation is
			' running, so control changes made during a recalculation do not recurse.
			Return True
		End If
		mIsScreen2Dataの処理中 = True

		MyBase.InvokeScreen2Data()

		Dim iset減算 As String = ""

		Dim sSet夜間支援体制 As String

		With CType(mData.スケジュールデータ, cV4_月間スケジュール38_短期認知GH)

			' OK is disabled at the start of every recalculation; a checked emergency box sets
			' "2.対応可", which makes the comparison with 2 True, while unchecked leaves "1.なし".
			sSet夜間支援体制 = "1.なし"
			With クライアントForm
				.btnOK.Enabled = False
				If .chk認知症緊急対応加算.Checked = True Then sSet夜間支援体制 = "2.対応可"
			End With
			Me.加算_Is認知症緊急対応 = 2 = fc.ToInt(sSet夜間支援体制)

			' The service code is cleared before the schedule is rebuilt.
			.サービスコード = ""
			'サービスコードの取得
			Dim sErrMsg As String = ""
			' With an error message the text goes to lblMsg, the unit count is blanked, the title
			' is repainted, and the stored schedule is left unchanged.
			If sErrMsg <> "" Then

				'----------------------------
				.ErrMsg = sErrMsg

				With クライアントForm

					.lblMsg.Text = sErrMsg
					.lbl単位数.Text = ""
					'paint出力
					.picタイトル.Refresh()   'Paint発生

				End With
				'----------------------------

			Else
				' Otherwise the rebuilt schedule replaces mData.スケジュールデータ.
				mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
			End If

		End With
		' Cleared again so later control changes can recalculate.
		mIsScreen2Dataの処理中 = False

		Return True
	End Function

	Public Overloads Overrides Sub クライアントForm_Setオプション日付(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i回数 As Integer, ByVal ioスケジュール_データ As cV4_請求_基本)
		'対象日付指定
		MyBase.クライアントForm_Setオプション日付(iプランまたは実績, i日付, i回数, ioスケジュール_データ)
		'----------------------------------------
		' レコードの更新
		'----------------------------------------
		With ioスケジュール_データ
			'30日を超えて20回の処理をした時の対策
			Dim iTmp As Integer = 0
			' The day gets 1 under the emergency-response code only when it has a count and the
			' flag is on; e.g. i回数 3 with the flag off writes 0, and i回数 0 always writes 0.
			If i回数 > 0 Then iTmp = IIf(加算_Is認知症緊急対応, 1, 0)
			.Set日付(iプランまたは実績, i日付, iTmp, cV4_月間スケジュール38_短期認知GH.Code認知症緊急対応加算)
		End With
	End Sub

	Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
		'----------------------------------
		' 事業所情報から初期値を設定 
		'----------------------------------
		With jjV2
			' Stored before the flag check, so the default is kept even when called from 初期表示処理
			' while the flag is still True.
			m医療連携体制加算_デフォルト値 = .詳細_短期痴呆共同_医療連携体制
			If mIsScreen2Dataの処理中 = True Then
				Exit Sub
			End If

		End With

	End Sub

	Private Sub set事業所情報からの初期値()

		With クライアントForm

			With CType(mData.スケジュールデータ, cV4_月間スケジュール38_短期認知GH)
				If "" <> .FK_事業所 _
					AndAlso .FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(.intサービス種類) Then


				End If
			End With
		End With
	End Sub

	Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
		' Recalculates and refreshes the office list only when no recalculation or initial display
		' is in progress.
		If mIsScreen2Dataの処理中 <> True Then
			With クライアントForm
			End With

			InvokeScreen2Data()
			m事業所リスト.RefreshJigyosyoList()
		End If
	End Sub

	'	クライアントフォームのイベントトップ
	Private Sub AddHandler_Sub()

		'---------------------------------------------------

	End Sub
	Public Overrides Sub クライアントForm_XX_時間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
		' The base handling runs first; the recalculation follows only when the flag is clear.
		If mIsScreen2Dataの処理中 <> True Then
			InvokeScreen2Data()
		End If
	End Sub
	Public Overrides Sub クライアントForm_Clickカレンダー日付(ByVal sender As MyCalendar, ByVal clickDate As Date, ByVal dayList() As Boolean)
		MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)

		' The base records the click first, so the recalculation sees the new day selection.
		If mIsScreen2Dataの処理中 <> True Then

			InvokeScreen2Data()
		End If
	End Sub

	'----------------------------------------------------------------

End Class
