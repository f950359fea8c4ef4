' Holds one facility-use application record and saves it to and loads it from the application
' table through cAdo, building on cデータ_基本. SaveData_Ado writes either the whole record or, for
' other screens, only a fixed subset of columns. SaveData_Lock直後 then records the judging meeting,
' sets the application status from the meeting result, and raises _MySave職務別意見. When no meeting
' date was loaded, it rebuilds the per-role opinion rows from the configured members. Read-only
' properties turn the 神奈川県準拠 fields into scores and labels, and LoadData_Ado stores their total
' when the first configuration flag is on.
Option Strict Off
Option Explicit On

Imports FCLib

Public Class cデータ_施設利用管理_利用申込み
	Inherits cデータ_基本

	''' <summary>
	''' Adds the care-level, caregiver and living-alone scores to the three free-item scores. For
	''' example 要介護３ (30), caregiver code "1" (45), 独居 "該当" (3) and free items 2, 0, 0 give 80.
	''' </summary>
	Public ReadOnly Property _p点数データ_評価基準点数 As Integer
		Get
			Return mAdo.Null2Int(点数データ_神奈川県準拠_介護度から点数化 + 点数データ_神奈川県準拠_介護者の状況から点数化 + 点数データ_神奈川県準拠_独居から点数化 + mAdo.Null2Int(点数データ_神奈川県準拠_自由項目1_点数) + mAdo.Null2Int(点数データ_神奈川県準拠_自由項目2_点数) + mAdo.Null2Int(点数データ_神奈川県準拠_自由項目3_点数))

		End Get
	End Property

	''' <summary>
	''' Returns the runtime type, so a derived class reports its own type rather than this one.
	''' </summary>
	Public Overrides Function GetDataClassType() As System.Type
		Return Me.GetType()
	End Function
	''' <summary>
	''' Counts whole calendar months between the first day of the application month and the first
	''' day of the current month, then takes the first band that is not exceeded. For example, 14
	''' months gives "～１５ヶ月 待機中". A future application date gives a negative count, which falls into
	''' the first band.
	''' </summary>
	Public Shared ReadOnly Property 点数データ_神奈川県準拠_入所待機期間(申込日 As Date) As String
		Get
			Dim aMonthAfter = DateDiff(DateInterval.Month, fc.d日付関係.月初(申込日), fc.d日付関係.月初(fc.d日付関係.当日))
			If 12 >= aMonthAfter Then Return "～１２ヶ月 待機中"
			If 15 >= aMonthAfter Then Return "～１５ヶ月 待機中"
			If 18 >= aMonthAfter Then Return "～１８ヶ月 待機中"
			If 21 >= aMonthAfter Then Return "～２１ヶ月 待機中"
			If 24 >= aMonthAfter Then Return "～２４ヶ月 待機中"

			Return "２５ヶ月～ 待機中"
		End Get
	End Property
	''' <summary>
	''' Maps 要介護１ to 要介護５ to 10, 20, 30, 40 and 45; the top step adds only 5. Any other text,
	''' including empty, scores 0.
	''' </summary>
	Public ReadOnly Property 点数データ_神奈川県準拠_介護度から点数化() As Integer
		Get
			If "要介護１" = 点数データ_神奈川県準拠_介護度 Then Return 10
			If "要介護２" = 点数データ_神奈川県準拠_介護度 Then Return 20
			If "要介護３" = 点数データ_神奈川県準拠_介護度 Then Return 30
			If "要介護４" = 点数データ_神奈川県準拠_介護度 Then Return 40
			If "要介護５" = 点数データ_神奈川県準拠_介護度 Then Return 45
			Return 0
		End Get
	End Property

	''' <summary>
	''' Reads the same caregiver code as 点数データ_神奈川県準拠_介護者の状況から点数化, so the label and the score always
	''' agree. A code outside "1" to "6" gives an empty string.
	''' </summary>
	Public ReadOnly Property 神奈川県準拠_介護者の状況_文章() As String
		Get
			Select Case 点数データ_神奈川県準拠_介護者の状況
				Case "1"
					Return "身寄りがない若しくは家族等がいても疎遠であるなど介護するものがいない"
				Case "2"
					Return "介護する者はいるが、地理的に離れている若しくは病院等に長期入院中などの状況により、事実上介護が不能"
				Case "3"
					Return "介護する者はいるが、要介護状態、病気療養中、障害を有するなどの状況にあり、十分な介護が困難"
				Case "4"
					Return "介護する者はいるが、要支援状態、高齢等の状況にあり、十分な介護が困難"
				Case "5"
					Return "介護する者はいるが、複数の介護や育児を行っているなど、十分な介護が困難"
				Case "6"
					Return "介護する者はいるが、就業しているため、十分な介護が困難"
			End Select
			Return ""
		End Get
	End Property
	''' <summary>
	''' Codes "1" to "3" give 45, 40 and 35, and codes "4" to "6" all give 25. An empty or unknown
	''' code gives 0, so it adds nothing to the total.
	''' </summary>
	Public ReadOnly Property 点数データ_神奈川県準拠_介護者の状況から点数化() As Integer
		Get
			Select Case 点数データ_神奈川県準拠_介護者の状況
				Case "1"
					Return 45
				Case "2"
					Return 40
				Case "3"
					Return 35
				Case "4"
					Return 25
				Case "5"
					Return 25
				Case "6"
					Return 25
			End Select
			Return 0
		End Get
	End Property
	''' <summary>
	''' Only the exact text "該当" scores 3; "非該当", empty or any other value scores 0.
	''' </summary>
	Public ReadOnly Property 点数データ_神奈川県準拠_独居から点数化() As Integer
		Get
			If "非該当" = 点数データ_神奈川県準拠_独居 Then Return 0
			If "該当" = 点数データ_神奈川県準拠_独居 Then Return 3
			Return 0

		End Get
	End Property

	''' <summary>
	''' SaveData_Lock直後 tests this for a null date; in that case it deletes and regenerates the
	''' opinion rows for this application.
	''' </summary>
	Private m読込み直後_判定会予定日 As Date
	Public Property 読込み直後_判定会予定日 As Date
		Get
			Return m読込み直後_判定会予定日
		End Get
		Set(ByVal Value As Date)
			m読込み直後_判定会予定日 = Value
		End Set
	End Property

	''' <summary>
	''' Shares its backing field with nothing else. When True, SaveData_Ado writes only the fixed
	''' subset, and SaveData_Lock直後 returns before the base save and the opinion reset.
	''' </summary>
	Public Property Is利用申込み画面以外の画面 As Boolean
		Get
			Return mIs保存しない
		End Get
		Set(ByVal Value As Boolean)
			mIs保存しない = Value
		End Set
	End Property

	''' <summary>
	''' Raised from SaveData_Lock直後 with isOK set to True. A handler that sets it to False makes
	''' that method return False before the base post-lock save runs.
	''' </summary>
	Public Event _MySave職務別意見(adoObj As cAdo, ByRef isOK As Boolean)


	Public ログ更新情報 As String

	Public FK_利用者 As String
	Public 利用者名 As String

	Public 申込み番号 As Integer
	Public 申込み日 As Date
	Public 診療情報提供書_受取り As Boolean

	Public 申込み区分 As String
	Public 申込み状態 As String
	Public 申込み状態_その他 As String
	Public キャンセル日 As Date

	Public 面談予定日 As Date
	Public Shadows 面談時刻 As Date
	Public 面談場所 As String
	Public 面談担当者 As String

	Public 特記事項 As String

	Public 判定会予定日 As Date
	Public Shadows 判定会時刻 As Date
	Public 判定会方法 As String
	Public 判定会実施場所 As String

	Public 判定会実施日 As Date
	Public 判定会実施_開始時間 As Date
	Public 判定会実施_終了時間 As Date
	Public 判定会実施_議事要約 As String
	Public 判定会実施_判定結果 As String
	Public 判定会実施_結論 As String


	Public 入所待ち予定日 As Date
	Public 希望サービス As String

	Public 受付_日付 As Date
	Public 受付_時刻 As Date
	Public 受付_担当者ID As String
	Public 受付_担当者カナ As String
	Public 受付_担当者名 As String

	Public 利用者_フリガナ As String
	Public 利用者_氏名 As String
	Public 利用者_性別 As String
	Public 利用者_生年月日 As Date
	Public 利用者_TEL As String
	Public 利用者_住所 As String

	Public 申込者_フリガナ As String
	Public 申込者_氏名 As String
	Public 申込者_TEL As String
	Public 申込者_郵便番号 As String
	Public 申込者_住所 As String
	Public 申込者_本人との関係 As String


	Public 現在の状況_場所_区分 As String
	Public 現在の状況_場所 As String
	Public 現在の状況_場所_日付 As Date
	Public 現在の状況_特記事項 As String

	Public 利用サービス_訪問介護 As Boolean
	Public 利用サービス_訪問看護 As Boolean
	Public 利用サービス_訪問リハ As Boolean
	Public 利用サービス_通所介護 As Boolean
	Public 利用サービス_通所リハ As Boolean
	Public 利用サービス_短期生活 As Boolean
	Public 利用サービス_短期療養 As Boolean
	Public 利用サービス_往診 As Boolean

	Public 利用サービス_その他 As Boolean
	Public 利用サービス_その他_内容 As String

	Public 利用希望時期_区分 As String
	Public 利用希望時期_期日 As String
	Public 利用希望時期_その他 As String
	Public 希望時期_特記事項 As String

	Public 希望する部屋 As String

	Public 他施設等への申込み As String
	Public 他施設等への申込み_内容 As String

	Public 居宅介護支援事業所_番号 As String
	Public 居宅介護支援事業所_担当者 As String

	Public 保険者番号 As String
	Public 被保険者番号 As String
	Public 要介護度 As String
	Public 被保険者証_有効期間_開始 As Date
	Public 被保険者証_有効期間_終了 As Date

	Public 介護保険が無い場合 As String
	Public 介護保険が無い場合_内容 As String
	Public 介護保険情報_特記事項 As String


	Public 医療保険_種別 As String
	Public 医療保険_保険者番号 As String
	Public 医療保険_保険者名 As String
	Public 医療保険_被保険者番号 As String
	Public 医療保険_被保険者名 As String
	Public 医療保険_老人保険番号 As String
	Public 医療保険情報_特記事項 As String


	Public 公費情報1 As String
	Public 公費情報2 As String
	Public 公費情報3 As String
	Public 公費情報_特記事項 As String


	Public 生活保護適用の有無 As String
	Public 生活保護適用_担当市区町村名 As String

	Public サービスご利用の理由_本人に問題がある As Boolean
	Public サービスご利用の理由_家庭での介護が困難 As Boolean
	Public サービスご利用の理由_その他 As Boolean
	Public サービスご利用の理由_内容 As String
	Public 希望の理由_特記事項 As String

	Public 食事 As String
	Public 食事_備考 As String
	Public 治療食 As String

	Public 主食 As String
	Public 主食_備考 As String
	Public 副食 As String
	Public 副食_備考 As String
	Public 嚥下 As String
	Public 義歯 As String
	Public 嚥下など_備考 As String

	Public 排泄 As String
	Public 排泄_備考 As String
	Public 尿意 As String
	Public 尿意_備考 As String
	Public 便意 As String
	Public 便意_備考 As String
	Public トイレ As Boolean
	Public 紙おむつ As Boolean
	Public パット As Boolean
	Public ポータブルトイレ As Boolean
	Public 尿器 As Boolean

	Public 日常生活状態_食事など_特記事項 As String
	Public 排泄種類_備考 As String

	Public 入浴 As String
	Public 入浴_備考 As String

	Public 更衣 As String
	Public 更衣_備考 As String
	Public 歩行 As String
	Public 歩行_備考 As String
	Public 器具_杖 As Boolean
	Public 器具_歩行器 As Boolean
	Public 器具_装具 As Boolean
	Public 器具_移動リフト As Boolean
	Public 器具_車椅子 As Boolean
	Public 車椅子 As String
	Public 器具_備考 As String

	Public 睡眠 As String
	Public 睡眠_備考 As String
	Public 視力 As String
	Public 視力_備考 As String
	Public 聴力 As String
	Public 聴力_備考 As String
	Public 言語 As String
	Public 言語_備考 As String
	Public 日常生活状態_入浴など_特記事項 As String

	Public 喫煙 As String
	Public 喫煙量 As String
	Public 飲酒 As String
	Public 飲酒量 As String
	Public 嗜好_備考 As String
	Public 日常生活状態_喫煙など_特記事項 As String


	Public その他 As String
	Public その他_特記事項 As String

	Public 認知状況_1 As Boolean
	Public 認知状況_2 As Boolean
	Public 認知状況_3 As Boolean
	Public 認知状況_4 As Boolean
	Public 認知状況_5 As Boolean
	Public 認知状況_その他 As String
	Public 認知症度 As String
	Public 認知状況_特記事項 As String

	Public 点数データ_評価基準点数 As Integer
	Public 点数データ_千葉県市川市準拠_介護度 As String
	Public 点数データ_千葉県市川市準拠_不適応行動 As String
	Public 点数データ_千葉県市川市準拠_利用率 As String
	Public 点数データ_千葉県市川市準拠_介護者の年齢 As String
	Public 点数データ_千葉県市川市準拠_介護負担 As String
	Public 点数データ_千葉県市川市準拠_介護者の障害_疾病 As String
	Public 点数データ_千葉県市川市準拠_介護者の就労 As String
	Public 点数データ_千葉県市川市準拠_育児_家族の病気 As String
	Public 点数データ_千葉県市川市準拠_介護者の意欲 As String
	Public 点数データ_千葉県市川市準拠_同居家族の補助 As String
	Public 点数データ_千葉県市川市準拠_別居家族の補助 As String
	Public 点数データ_千葉県市川市準拠_近隣者の協力 As String

	Public 点数データ_愛媛県新居浜市準拠_第一次判定_点数合計 As Integer
	Public 点数データ_愛媛県新居浜市準拠_第二次判定_点数合計 As Integer
	Public 点数データ_愛媛県新居浜市準拠_介護度 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の有無 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の状況_有無 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の状況_続柄 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の状況1 As String
	Public 点数データ_愛媛県新居浜市準拠_介護者の状況2 As String
	Public 点数データ_愛媛県新居浜市準拠_日常生活自立度 As String
	Public 点数データ_愛媛県新居浜市準拠_問題行動の程度 As String
	Public 点数データ_愛媛県新居浜市準拠_家族等の介護能力 As String
	Public 点数データ_愛媛県新居浜市準拠_生活の場所 As String

	Public 点数データ_神奈川県準拠_介護度 As String
	Public 点数データ_神奈川県準拠_家族等の状況 As String
	Public 点数データ_神奈川県準拠_介護者の状況 As String
	Public 点数データ_神奈川県準拠_独居 As String
	Public 点数データ_神奈川県準拠_自由項目1 As String
	Public Shadows 点数データ_神奈川県準拠_自由項目1_点数 As Integer
	Public 点数データ_神奈川県準拠_自由項目2 As String
	Public Shadows 点数データ_神奈川県準拠_自由項目2_点数 As Integer
	Public 点数データ_神奈川県準拠_自由項目3 As String
	Public Shadows 点数データ_神奈川県準拠_自由項目3_点数 As Integer
	Public 点数データ_神奈川県準拠_備考 As String


	''' <summary>
	''' Uses the application table name with no item list.
	''' </summary>
	Public Sub New()
		Me.New(Nothing, "T_施設利用管理_利用申込み")
	End Sub

	Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
		MyBase.New(itemList, tblName) '最初に実行する

		' Set while MyPublicFieldList builds its throwaway instance, so that instance leaves the
		' constructor here. Otherwise the loop below would read MyPublicFieldList again and
		' recurse without end.
		If isMyPublicFieldList実行中 = True Then Return

		ModifyList("FK_利用者")
		ModifyList("利用者名")
		ModifyList("申込み番号")
		ModifyList("判定会予定日")

		Dim f As System.Reflection.FieldInfo
		' Every public field whose first six characters are "点数データ_" goes to ModifyList, so any
		' new scoring field with that prefix is included automatically.
		For Each f In MyPublicFieldList
			Select Case Mid(f.Name, 1, 6)
				Case "点数データ_"
					ModifyList(f.Name)
			End Select
		Next
	End Sub

	Private mIs保存しない As [Boolean]


	'Ruleにより保存がかけられた時に実行
	'Ruleにより値が修正されてから実行される
	'Ruleはクラスを継承し作成する。例　class_利用申込みRule'
	Public Overrides Function SaveData_Ado(adoObj As cAdo, Optional isNew As Boolean = False) As Boolean

		' Any other screen writes only status, interview and meeting-schedule columns to the
		' record adoObj already holds. Extra columns follow from the active tab, and the inherited
		' full save is skipped.
		If Me.Is利用申込み画面以外の画面 = True Then
			With adoObj
				.SetString("申込み状態", 申込み状態)
				.SetDate("キャンセル日", キャンセル日)
				.SetDate("面談予定日", 面談予定日)
				.SetDate("面談時刻", 面談時刻)
				.SetString("面談場所", 面談場所)
				.SetString("面談担当者", 面談担当者)
				.SetDate("判定会予定日", 判定会予定日)
				.SetDate("判定会時刻", 判定会時刻)
				.SetString("判定会方法", 判定会方法)
				.SetDate("入所待ち予定日", 入所待ち予定日)
				.SetString("申込み状態_その他", 申込み状態_その他)
				.SetString("特記事項", 特記事項)


				' The interview-report tab adds the remarks columns. The admission-judging tab on
				' page 1 adds the meeting outcome columns, which SaveData_Lock直後 later uses to set
				' the status.
				If Run.MinorNo = en.タブシート_番号.施設管理_面談報告 Then
					.SetString("現在の状況_特記事項", 現在の状況_特記事項)
					.SetString("介護保険情報_特記事項", 介護保険情報_特記事項)
					.SetString("医療保険情報_特記事項", 医療保険情報_特記事項)
					.SetString("公費情報_特記事項", 公費情報_特記事項)
					.SetString("希望時期_特記事項", 希望時期_特記事項)
					.SetString("希望の理由_特記事項", 希望の理由_特記事項)
					.SetString("日常生活状態_食事など_特記事項", 日常生活状態_食事など_特記事項)
					.SetString("日常生活状態_入浴など_特記事項", 日常生活状態_入浴など_特記事項)
					.SetString("日常生活状態_喫煙など_特記事項", 日常生活状態_喫煙など_特記事項)
					.SetString("その他_特記事項", その他_特記事項)
					.SetString("認知状況_特記事項", 認知状況_特記事項)

				ElseIf Run.MinorNo = en.タブシート_番号.施設管理_入所判定管理 AndAlso Run.PageNo = 1 Then

					.SetDate("判定会実施日", 判定会実施日)
					.SetDate("判定会実施_開始時間", 判定会実施_開始時間)
					.SetDate("判定会実施_終了時間", 判定会実施_終了時間)

					.SetString("判定会実施_議事要約", 判定会実施_議事要約)
					.SetString("判定会実施_判定結果", 判定会実施_判定結果)
					.SetString("判定会実施_結論", 判定会実施_結論)
				End If

				.Update()
			End With
			Return True
		Else
			Dim ans As Boolean = MyBase.SaveData_Ado(adoObj, isNew) '条件に一致しなければ保存ボタンが押されている。保存処理を行う。
			Return ans
		End If


	End Function


	Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean

		' On page 1 the meeting record is created or updated first. Then the application row is
		' reopened to apply the result.
		If Run.PageNo = 1 Then

			'D_判定会議事録
			With adoObj
				Dim snq As String

				' The meeting date is always part of the key. Start and end times are added only
				' when they are not null dates, so a meeting with no times matches on its date
				' alone.
				snq = String.Format("[判定会実施日] = '{0}'", fc.d日付関係.西暦YMD(Me.判定会実施日))
				If mAdo.isNullDate(判定会実施_開始時間) = False Then
					snq &= String.Format(" And [判定会実施_開始時間] = '{0}'", fc.d日付関係.時間HM(Me.判定会実施_開始時間))
				End If
				If mAdo.isNullDate(判定会実施_終了時間) = False Then
					snq &= String.Format(" And [判定会実施_終了時間] = '{0}'", fc.d日付関係.時間HM(Me.判定会実施_終了時間))
				End If

				.GetRs_Update("T_施設利用管理_判定会議事録", snq)

				' When no meeting matches, a new row is appended, so each distinct date and time
				' combination keeps one row.
				If .EOF = True Then
					.Append()
				End If

				.SetDate("判定会実施日", 判定会実施日)

				.SetDate("判定会実施_開始時間", 判定会実施_開始時間)
				.SetDate("判定会実施_終了時間", 判定会実施_終了時間)

				.Update()

				' Reopens this application's own row on the same adoObj by its update key. The EOF
				' test and the status writes below therefore act on the application, not on the
				' meeting table.
				Me.GetRs_Update(adoObj, False)
				If .EOF = False Then
					' 入所可 becomes 入所待ち, 保留 returns to 判定会待ち, and 入所不可 becomes その他 with 入所不可 as its
					' detail. Any other result leaves the status unchanged.
					If "入所可" = 判定会実施_判定結果 Then
						.SetString("申込み状態", "入所待ち")
						.Update()

					ElseIf "保留" = 判定会実施_判定結果 Then
						.SetString("申込み状態", "判定会待ち")
						.Update()

					ElseIf "入所不可" = 判定会実施_判定結果 Then
						.SetString("申込み状態", "その他")
						.SetString("申込み状態_その他", "入所不可")
						.Update()

					End If
				End If
			End With
		End If

		Dim isOK As Boolean = True
		RaiseEvent _MySave職務別意見(adoObj, isOK)
		If isOK = False Then
			Return isOK
		End If

		' Screens other than the application screen stop here, after the meeting record and status
		' update. The opinion reset below is skipped.
		If Me.Is利用申込み画面以外の画面 = True Then
			Return True
		End If

		' Runs only on the application screen and only after the event handlers have accepted the
		' save.
		Dim ans As Boolean = MyBase.SaveData_Lock直後(adoObj, isNew) '条件に一致しなければ保存ボタンが押されている。保存処理を行う。

		If mAdo.isNullDate(Me.読込み直後_判定会予定日) Then
			'今行われている判定会の日付が未設定なら、２回目の判定会メンバー決定を行う
			'このタイミングで、第1回子の判定会前、及び判定会日までにメンバが登録したデータを削除する
			For Each s As cAdo In New SelectUpdate("T_施設利用管理_判定会前_職務別意見", mV4_Ado.SQL_検索_FK_利用者(Me.FK_利用者) & " And " & mV4_Ado.SQL_検索_任意のキー("申込み番号", Me.申込み番号), adoObj)
				' Clears every earlier opinion row for this user and application number before the
				' new member list is written.
				s.Delete()
				s.Update()
			Next

			Dim l As New List(Of My判定会_意見.cMy記録用コントロール_Data)

			' Both arrays start empty, with an upper bound of -1, and grow one slot at a time
			' together, so index i of each describes the same staff member.
			Dim 職務() As String = New String() {}
			Dim 職員() As String = New String() {}
			' Reads the eight configured member slots in order. Empty slots, and codes for which
			' Get職員情報 returns an empty SyokuinCode, are skipped.
			For Each aUser As String In New String() {mCashManager.m初期値情報.判定会メンバー_職種別1, mCashManager.m初期値情報.判定会メンバー_職種別2, mCashManager.m初期値情報.判定会メンバー_職種別3, mCashManager.m初期値情報.判定会メンバー_職種別4, mCashManager.m初期値情報.判定会メンバー_職種別5, mCashManager.m初期値情報.判定会メンバー_職種別6, mCashManager.m初期値情報.判定会メンバー_職種別7, mCashManager.m初期値情報.判定会メンバー_職種別8}
				If "" <> aUser Then
					Dim aDataUser = mCashManager.Get職員情報(aUser)
					If "" <> aDataUser.SyokuinCode Then
						ReDim Preserve 職務(UBound(職務) + 1)
						職務(UBound(職務)) = aDataUser.職種(True)
						ReDim Preserve 職員(UBound(職務))
						職員(UBound(職務)) = aDataUser.氏名
					End If
				End If
			Next


			' Builds one blank opinion row per member, with Seq番号 starting at 1 in slot order. If
			' no member is configured, an empty list is passed on.
			For i As Integer = 0 To 職務.Length - 1

				Dim data As New My判定会_意見.cMy記録用コントロール_Data()

				With data
					.FK_利用者 = Me.FK_利用者
					.利用者名 = Me.利用者名
					.申込み番号 = Me.申込み番号
					.判定会予定日 = Me.判定会予定日
					.Seq番号 = i + 1
					.職務 = 職務(i)
					.職務_氏名 = 職員(i)
					.判定 = ""
					.意見 = ""
				End With

				l.Add(data)
			Next


			My判定会_意見._MySaveData(adoObj, l)

		End If

		Return ans

	End Function

	''' <summary>
	''' MyPublicFieldList fills this list only while it is empty, so the reflection runs once per
	''' process and every instance shares the result.
	''' </summary>
	Private Shared isMyPublicFieldList実行中 As Boolean
	Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}
	Public Overloads Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
		Get
			If UBound(mPublicFieldList) < 0 Then
				isMyPublicFieldList実行中 = True
				mPublicFieldList = New cデータ_施設利用管理_利用申込み().GetType().GetFields()
				isMyPublicFieldList実行中 = False
			End If
			Return mPublicFieldList
		End Get
	End Property

	''' <summary>
	''' Opens this application's row (none when isNew) on adoObj for writing.
	''' </summary>
	Public Sub GetRs_Update(adoObj As cAdo, isNew As Boolean)
		adoObj.GetRs_Update(SQL_TblName, If(isNew, "1 = 0", mV4_Ado.SQL_検索_更新キー(更新キー)))
	End Sub

	''' <summary>
	''' Checks only the scheme chosen by the first flag that is on. It returns True if any required
	''' field of that scheme is empty; if no flag is on, it returns False.
	''' </summary>
	Public Function Is待機者優先順位_未入力あり() As Boolean
		If PropIni_.Isdorribex_特養 Then
			If "" = 点数データ_神奈川県準拠_介護度 OrElse "" = 点数データ_神奈川県準拠_介護者の状況 Then Return True
		ElseIf PropIni_.Isあさひ荘_老健or特養 Then
			If "" = Me.点数データ_千葉県市川市準拠_介護度 OrElse "" = Me.点数データ_千葉県市川市準拠_不適応行動 OrElse
				"" = Me.点数データ_千葉県市川市準拠_利用率 OrElse
				"" = Me.点数データ_千葉県市川市準拠_介護者の年齢 OrElse "" = Me.点数データ_千葉県市川市準拠_介護負担 OrElse
				"" = Me.点数データ_千葉県市川市準拠_介護者の障害_疾病 OrElse
				"" = Me.点数データ_千葉県市川市準拠_介護者の就労 OrElse "" = Me.点数データ_千葉県市川市準拠_育児_家族の病気 OrElse
				"" = Me.点数データ_千葉県市川市準拠_介護者の意欲 OrElse
				"" = Me.点数データ_千葉県市川市準拠_同居家族の補助 OrElse "" = Me.点数データ_千葉県市川市準拠_別居家族の補助 OrElse
				"" = Me.点数データ_千葉県市川市準拠_近隣者の協力 Then Return True

		ElseIf PropIni.IsDebug_小規模特養_認証済み Then
			' Caregiver status 1 and 2 count as missing only when both are empty and 介護者の状況_有無 is
			' not "非該当".
			If "" = Me.点数データ_愛媛県新居浜市準拠_介護度 OrElse "" = Me.点数データ_愛媛県新居浜市準拠_介護者の有無 OrElse
				("非該当" <> Me.点数データ_愛媛県新居浜市準拠_介護者の状況_有無 AndAlso "" = Me.点数データ_愛媛県新居浜市準拠_介護者の状況1 AndAlso
				"" = Me.点数データ_愛媛県新居浜市準拠_介護者の状況2) OrElse
				"" = Me.点数データ_愛媛県新居浜市準拠_日常生活自立度 OrElse
				"" = Me.点数データ_愛媛県新居浜市準拠_問題行動の程度 OrElse "" = Me.点数データ_愛媛県新居浜市準拠_家族等の介護能力 OrElse
				"" = Me.点数データ_愛媛県新居浜市準拠_生活の場所 Then Return True
		End If
		Return False
	End Function

	''' <summary>
	''' After a successful base load with the first flag on, the stored score is replaced with the
	''' value calculated from the current 神奈川県準拠 fields. A failed load leaves it as it was.
	''' </summary>
	Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean

		Dim ans As Boolean = MyBase.LoadData_Ado(adoObj)
		If ans Then
			If PropIni_.Isdorribex_特養 Then
				点数データ_評価基準点数 = _p点数データ_評価基準点数
			End If
		End If
		Return ans

	End Function

End Class
