' Part of the facility schedule screen class. It derives plan-versus-actual mode from the running
' tab number and reads the target month from the client form's combo box. It can also delete a
' user's month data when no actual records remain. f_is実績が完全に無い状態 scans the monthly provision rows
' to classify whether plan and actual entries exist. s_delete条件付き実績データ uses that result: it
' deletes nothing if actuals exist. Otherwise it removes the month's rows on the caller's adoObj,
' removing provision and residence rows only when no plan exists either, and then writes a log
' entry.
Option Strict On
Option Explicit On
Imports FCLib
Imports vb = Microsoft.VisualBasic

Partial Public Class c施設系_予定管理_スケジュール画面
	Inherits c画面_基本_利用者リストあり
	Public Shared IsClass生成済み As Boolean = False

	Private WithEvents pic月間ビュー_青い横線_上段 As PictureBox
	Private WithEvents pic月間ビュー_青い横線_下段 As PictureBox
	Private WithEvents pic月間ビュー_青い縦線 As PictureBox
	Private WithEvents btnドラッグ中サービス種類 As PictureBox

	Private mDragSyuruiStartXY As Point
	Private mIsDragInView As Boolean
	Private m制限給付ボタン_List() As MyButton
	Private mIsターミナルケア体制_あり As Boolean


	Private mViewLeft, mViewTop As Integer
	Private mSyuruiCaption, mSaveCaption As String
	Private mSyuruiFocusNo As String
	Private mSyuruiFaceColor As Color

	Private mFindStr As String
	Private mKey1 As String
	Private mKey2 As String
	Private mKey3 As String
	Private mKey4 As String
	Private mOrderStr As String

	Private m吹き出しキャンセル後の処理 As FCLib.en.定義_吹き出しキャンセル後の処理
	'メニュー等のコマンドボタンが押された時、同時に、吹き出し（フォーム）が表示されていた場合、
	'ただ、吹き出しを閉じてもらうため、閉じた後にコマンドボタンの実行処理を行いたい。
	'なので、Closedイベントのキャッチでは、何もせず、変わりにmVoid_マウスクリック_生成する
	'施設系対応、パラメータ分離型
	Private m吹き出し表示用データ As c表示用スケジュール_共通
	'説明：吹き出しの内容表示を、追加、複写ボタン用にするための判定に必要

	Private mIs開始時_1回のみ As Boolean


	Private mプラン状態の遷移 As FCLib.en.プラン状態の遷移

#Region "プロパティ"
	Private objChk請求対象外 As CheckBox

	Private objLbl居住種類の理由 As Label
	Private objBtn予定から実績生成 As Button
	Private objLbl外泊日数指定 As Label
	Private objCmb外泊日数指定 As ComboBox
	Private objPnl外泊日数指定_メッセージ用 As Panel
	Private objLbl外泊日数指定_メッセージ用 As Label
	Private objBtnターミナルケア加算算定 As Button
	Private objBtn所定疾患療養費算定 As Button
	Private objBtn特別療養費 As Button

	'月の途中で、前月からの複写等を行ったときに、利用者区分、作成順を更新する
	Private mIs月展開で実績から予定を生成する As Boolean

	Private mIs月展開直後 As Boolean

	Private mIsスケジュールは最新 As Boolean
	Private mスケジュールが最新でない時の差異ログ As String

	Private m月展開用_居住サービスデータ_リスト As List(Of cデータ_居住利用)
	Private m利用者_外出外泊_スケジュール情報 As cデータ_利用者_スケジュール情報
	Private m利用者_食事管理情報リスト As List(Of cデータ_食事管理情報)

	Private m単位数_区分支給限度内 As Integer

	Private m別表_明細行と合計行リスト As List(Of cV4_請求_基本)

	Private m事業所別_表示用単位数リスト() As c表示用_事業所別単位数
	Private mIsInit As Boolean
	Private mAction日付を右クリック As en.提供票_日付ボタン
	Private mAdoObj As cAdo
	Private mIs画面切替え直前 As Boolean

#End Region

#Region "プロパティ"
	Private ReadOnly Property Is提供モード() As Boolean
		Get
			Return True
		End Get
	End Property
	Public ReadOnly Property Isプラン() As Boolean
		Get
			' Exact negation of Is実績, so any MajorNo other than the two actual-tab numbers counts
			' as plan mode.
			Return Not Is実績
		End Get
	End Property
	Public ReadOnly Property Is実績() As Boolean
		Get
			Return (Run.MajorNo = en.タブボタン_番号.スケジュール実績) OrElse (Run.MajorNo = en.タブボタン_番号.施設実績管理)
		End Get
	End Property

	Public ReadOnly Property 予定または実績モード() As FCLib.en.プランまたは実績
		Get
			If Is実績 Then Return FCLib.en.プランまたは実績.実績
			Return FCLib.en.プランまたは実績.プラン
		End Get
	End Property
#End Region

	Private ReadOnly Property propSelected_Cmb対象年月() As cComboData
		Get
			If (クライアントForm Is Nothing) Then Return Nothing
			' Gives Nothing when there is no client form or when the selected item is not a
			' cComboData.
			Return TryCast(クライアントForm.cmb対象年月.SelectedItem, cComboData)
		End Get
	End Property
	Private ReadOnly Property propSelected_対象年月_年月日() As Date
		Get
			Dim cbData As cComboData = propSelected_Cmb対象年月
			' Returning Nothing from a Date property yields the default Date value, not a null.
			If cbData Is Nothing Then Return Nothing

			Dim st As String = cbData.表示テキスト情報(0).表示テキスト
			' Splits on half-width and full-width spaces and drops empty entries, so the first
			' token is the leading year-month text. Appending "01日" and parsing with the Japanese
			' calendar culture gives the first day of that month, e.g. X年Y月 becomes X年Y月01日.
			Dim S As String() = st.Split(New String() {" ", "　"}, StringSplitOptions.RemoveEmptyEntries)
			Dim f_s対象年月 As String = S.First
			Return Date.Parse(f_s対象年月 & "01日", d日付関係_DATA.JapanseCalendarCultureInfo)
		End Get
	End Property
	Private ReadOnly Property propSelected_対象年月_なし() As Boolean
		Get
			Dim cbData As cComboData = propSelected_Cmb対象年月
			If cbData Is Nothing Then Return True
			' Treated as no month when the item is missing, its internal key is empty, or its
			' first display text contains "なし".
			If cbData.内部キー = "" OrElse InStr(cbData.表示テキスト情報(0).表示テキスト, "なし") > 0 Then Return True
			Return False
		End Get
	End Property
	''' <summary>
	''' Clears 状態 only while MakeCombo行情報 builds the row when i状態 is empty, then restores it so the
	''' caller's mainData keeps its original state.
	''' </summary>
	Private Function pEdit_Selected_Cmb対象年月(mainData As cV4_請求_月単位情報, i状態 As String) As cComboData
		Dim 状態 As String = mainData.状態
		If i状態 = "" Then mainData.状態 = ""
		Dim cDATA As cComboData = mainData.MakeCombo行情報
		mainData.状態 = 状態
		Return cDATA
	End Function

	Private Function f_is実績が完全に無い状態() As en予定または実績が無い状態
		' A user flagged 自立 is reported as having both plan and actual, so s_delete条件付き実績データ
		' deletes nothing for such a user.
		If mCashManager.Get利用者情報(m請求計算情報.FK_利用者).Is自立 Then Return en予定または実績が無い状態.予定も実績も存在する
		Dim is予定がある As Boolean = False
		Dim is実績がある As Boolean = False

		For Each dbData As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
			' Checks days 1 to 32, first with the base code "" and then with each option service
			' code. Codes that f_Is介護職員処遇改善加算 identifies are skipped, so that add-on alone never
			' counts as an entry. Exit For leaves only the option-code loop.
			For i As Integer = 1 To 32
				If 0 < dbData.Get日付(FCLib.en.プランまたは実績.プラン, i, "") Then is予定がある = True
				For Each sVC_コード As String In dbData.Getオプション_サービスコード_リスト
					If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(dbData.intサービス種類, sVC_コード) Then Continue For

					If 0 < dbData.Get日付(FCLib.en.プランまたは実績.プラン, i, sVC_コード) Then
						is予定がある = True
						Exit For
					End If

				Next
				If 0 < dbData.Get日付(FCLib.en.プランまたは実績.実績, i, "") Then is実績がある = True
				For Each sVC_コード As String In dbData.Getオプション_サービスコード_リスト
					If c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(dbData.intサービス種類, sVC_コード) Then Continue For

					If 0 < dbData.Get日付(FCLib.en.プランまたは実績.実績, i, sVC_コード) Then
						is実績がある = True
						Exit For
					End If

				Next
			Next
		Next

		' In these editions, any row in the three treatment-cost lists counts as an actual, even
		' with no day entries.
		If FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版 Then
			If 0 < m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count OrElse
				 0 < m請求計算情報.DB特別療養費_リスト.Count OrElse
				 0 < m請求計算情報.DB特定治療_リスト.Count Then
				is実績がある = True
			End If
		End If

		' Maps the two flags to the enum, e.g. plan only gives 実績のみ無い and neither gives 予定も実績も無い.
		If is予定がある AndAlso is実績がある Then Return en予定または実績が無い状態.予定も実績も存在する
		If is予定がある Then Return en予定または実績が無い状態.実績のみ無い
		If is実績がある Then Return en予定または実績が無い状態.予定のみ無い
		Return en予定または実績が無い状態.予定も実績も無い
	End Function
	Private Function s_delete条件付き実績データ(adoObj As cAdo, is居住サービスも削除する As Boolean) As Boolean
		Dim 状態 As en予定または実績が無い状態 = f_is実績が完全に無い状態()

		Dim is予定あり As Boolean
		Select Case 状態
			Case en予定または実績が無い状態.予定も実績も存在する, en予定または実績が無い状態.実績のみ無い
				is予定あり = True
			Case Else
				is予定あり = False
		End Select

		Dim is実績あり As Boolean
		Select Case 状態
			Case en予定または実績が無い状態.予定も実績も存在する, en予定または実績が無い状態.予定のみ無い
				is実績あり = True
			Case Else
				is実績あり = False
		End Select

		' Deletion proceeds only when no actual exists. False tells the caller that nothing was
		' removed.
		If is実績あり Then Return False

		Dim s_sql As String
		' User plus billing-month filter, with the month given as a western year-month integer of
		' the month start. Every delete below reuses this filter.
		s_sql = SQL_検索_FK_利用者(m請求計算情報.FK_利用者, False) & " And " & SQL_検索_対象年月(fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初), False)

		' Each matched row is deleted with Delete followed by Update, through the adoObj passed by
		' the caller.
		For Each adoData As cAdo In New SelectUpdate(DB_TBL_NAME, s_sql, adoObj)
			adoData.Delete()
			adoData.Update()
		Next
		For Each adoData As cAdo In New SelectUpdate("T_実績管理_単位数管理", s_sql, adoObj)
			adoData.Delete()
			adoData.Update()
		Next

		If FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版 Then
			If 0 < m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト.Count Then
				For Each adoData As cAdo In New SelectUpdate(cデータ_所定疾患と緊急時_施設療養費._TBL名, s_sql, adoObj)
					adoData.Delete()
					adoData.Update()
				Next
			End If
			If 0 < m請求計算情報.DB特別療養費_リスト.Count Then
				For Each adoData As cAdo In New SelectUpdate(cデータ_特別療養費._TBL名, s_sql, adoObj)
					adoData.Delete()
					adoData.Update()
				Next
			End If
			If 0 < m請求計算情報.DB特定治療_リスト.Count Then
				For Each adoData As cAdo In New SelectUpdate(cデータ_特定治療._TBL名, s_sql, adoObj)
					adoData.Delete()
					adoData.Update()
				Next
			End If
		End If

		' Log text grows with each extra table group removed below.
		Dim st As String = m請求計算情報.氏名 & "(" & m請求計算情報.FK_利用者 & ") 対象年月：" & FCLib.fc.d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & "分 実績削除による月単位・単位数管理"

		' Provision rows go only when there is no plan either, i.e. when the state is 予定も実績も無い.
		If Not is予定あり Then
			For Each adoData As cAdo In New SelectUpdate("T_予定管理_提供票_月間", s_sql, adoObj)
				adoData.Delete()
				adoData.Update()
			Next
			st &= "・提供票データ"

			If is居住サービスも削除する Then
				' Residence rows are further narrowed by the en.居住サービス_SQL_展開時削除しない対象 condition
				' appended to the shared filter.
				Dim s_sql_居住 As String = s_sql & " And " & en.居住サービス_SQL_展開時削除しない対象

				For Each adoData As cAdo In New SelectUpdate("T_実績管理_居住サービス割当", s_sql_居住, adoObj)
					adoData.Delete()
					adoData.Update()
				Next
				st &= "・居住サービス"
			End If
		End If

		' Logs under category "F" and returns True whenever the actual-side deletion ran.
		FCLib.PropLog.PutLog("F", "実績なしによるスケジュール削除", st, "s_delete条件付き実績データ")
		Return True
	End Function

End Class
