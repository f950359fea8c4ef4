' Prepares the dialog for entering add-ons (加算): captions are reworded for the running edition,
' the group boxes the edition uses are arranged and the rest hidden, and each group is enabled
' from the facility's settings before being filled from the form's stored values. Date values move
' between MyDate controls and public fields of the same name by reflection, in either direction,
' through doControl_Data_Sub. initControls must run layout before it adds its own height, and it
' holds is警告メッセージを抑止 True for the whole setup. It clears the flag only at the end, just before
' calling the terminal-care date handler once.
Imports FCLib
Imports 請求Utility

Partial Public Class dlg加算情報の登録
	Inherits System.Windows.Forms.Form

	' 変数ズラーーーッと一覧にすると見通しが良くなるかも

	' 医療連携加算関連

	'　継続支援加算Orサービス提供体制強化加算

	Private Sub initControls()

		is警告メッセージを抑止 = True

		' Captions are reworded before layout, and the walk reaches controls nested inside group
		' boxes too.
		set各エディションに沿った加算名称(Me)
		setAddHandler_設定をクリア_ボタン(Me)
		' Layout sets the form's width and height; the Height += 55 below adds to the height
		' computed there.
		layout加算グループボックス()
		grpターミナルケア加算.Enabled = Isターミナルケア体制
		grp看取り介護加算_摘要.Enabled = Isターミナルケア体制
		' Enabled when any of the three facility settings converts to 2 or more; for example 1, 0
		' and 2 enable it.
		grp褥瘡マネジメント加算.Enabled = fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_保健施設_褥瘡マネジメント加算, False) >= 2 OrElse
																										 fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_福祉施設_褥瘡マネジメント加算, False) >= 2 OrElse
																										 fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_小規模特養_褥瘡マネジメント加算, False) >= 2

		grp配置医師緊急時対応加算.Enabled = fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_福祉施設_配置医師緊急時対応加算, False) >= 2 OrElse
																									fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_小規模特養_配置医師緊急時対応加算, False) >= 2

		' Ⅱ can be chosen only when a 看取り介護体制 setting is exactly 3, not merely 2 or more.
		rb看取り介護加算Ⅱ.Enabled = fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_福祉施設_看取り介護体制, False) = 3 OrElse
																									fc.ToInt(mCashManager.f_Get入所_自社事業所情報.詳細_小規模特養_看取り介護体制, False) = 3

		If 看取り介護加算_区分 = 看取り介護加算_区分.Ⅰ Then
			rb看取り介護加算Ⅰ.Checked = True
		ElseIf 看取り介護加算_区分 = 看取り介護加算_区分.Ⅱ Then
			rb看取り介護加算Ⅱ.Checked = True
		Else
			' With no stored category, Ⅰ is preselected only if terminal care is in place and Ⅱ is
			' disabled; otherwise neither option is checked.
			If Isターミナルケア体制 AndAlso (rb看取り介護加算Ⅱ.Enabled = False) Then
				rb看取り介護加算Ⅰ.Checked = True
			End If
		End If

		If 入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅰ Then
			rb入所前後訪問指導加算Ⅰ.Checked = True
		ElseIf 入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅱ Then
			rb入所前後訪問指導加算Ⅱ.Checked = True
		End If

		Dim r_クライアント As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

		lbl加算1_見出し.Visible = True
		lbl加算1_見出し.Text = "加算1 (死亡日以前4日以上30日まで)："
		lbl加算1_期間.Visible = True
		' The date group and the form grow so that the 加算1 heading and period labels shown above
		' fit.
		dateターミナルケア開始日.Parent.Height = 185
		Me.Height += 55

		If Not mAdo.isNullDate(ターミナルケア開始日) Then
			dateターミナルケア開始日._My日付 = ターミナルケア開始日
		End If

		If Not mAdo.isNullDate(ターミナルケア終了日) Then
			dateターミナルケア終了日._My日付 = ターミナルケア終了日
		ElseIf Not mAdo.isNullDate(r_クライアント.SisetuTaisyoBi) Then
			dateターミナルケア終了日._My日付 = r_クライアント.SisetuTaisyoBi
		End If

		If Not mAdo.isNullDate(死亡日) Then
			date死亡日._My日付 = 死亡日
		Else
			' Records that the death date started empty, even if it is prefilled from the client's
			' date further down.
			mIs死亡日_初期値は未設定 = True
		End If

		' Runs only when a client record with a non-empty key was returned.
		If "" <> r_クライアント.PK_Key Then
			If Not mAdo.isNullDate(r_クライアント.SisetuTaisyoBi) Then
				lblコメント_看取り介護.Text = "利用者情報の" & IIf(fc.Is生活介護版, "退居日", "退所日") & "：" &
																		fc.d日付関係.和暦YMD(r_クライアント.SisetuTaisyoBi, False) & " " & r_クライアント.TaisyoGoJokyo
				If mAdo.isNullDate(死亡日) Then
					date死亡日._My日付 = r_クライアント.SisetuTaisyoBi
				End If
			Else
				lblコメント_看取り介護.Text = "(利用者情報に" & IIf(fc.Is生活介護版, "退居日", "退所日") & "の設定なし)"
			End If
		End If

		txt配置医師緊急時対応加算_早朝夜間.Text = fc.s文字関係.DecodeChar(配置医師緊急時対応加算_早朝夜間_摘要, True)
		txt配置医師緊急時対応加算_深夜.Text = fc.s文字関係.DecodeChar(配置医師緊急時対応加算_深夜_摘要, True)
		txt褥瘡マネジメント加算.Text = fc.s文字関係.DecodeChar(褥瘡マネジメント加算_摘要, True)
		txt看取り介護加算_摘要.Text = fc.s文字関係.DecodeChar(看取り介護加算_摘要, True)

		' Reloads every date control from its like-named public field, which can replace values
		' put into those controls above.
		data2screen_各日付など()

		'--------------------- 医療連携加算関連 ---------------------
		If m認証.Is認証_生活介護版_特定施設 Then
			If Is月間スケジュールが存在 Then
				' Checked first as the default; if the stored method matches one of the other
				' options, checking that option clears this one, and otherwise this one stays
				' checked.
				radio医療機関連携加算_算定しない.Checked = True
				radio医療機関連携加算_算定する.Checked = (Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する)
				radio医療機関連携加算_月の前半のみ算定する.Checked = (Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.月の前半のみ算定する)
				radio医療機関連携加算_月の後半のみ算定する.Checked = (Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.月の後半のみ算定する)

				' The half-month options stay usable only when there is a mid-month change;
				' otherwise they and their labels are disabled.
				If Is月途中_証変または予防介護の区変あり Then
					' 何もしない
				Else
					radio医療機関連携加算_月の後半のみ算定する.Enabled = False
					radio医療機関連携加算_月の前半のみ算定する.Enabled = False
					Label4.Enabled = False
					Label6.Enabled = False
					Label7.Enabled = False
					Label9.Enabled = False
					Label10.Enabled = False
				End If
			Else
				grp医療機関連携加算.Enabled = False
			End If
		End If

		'--------------------- 継続支援加算Orサービス提供体制強化加算 ---------------------
		grp入居継続支援加算Andサービス提供体制強化加算.Text = String.Format("■{0}／サービス提供体制強化加算", ServiceCodeManager.Get継続支援加算名称())
		' The group is shown only if PrepareIfNeeded returns True.
		grp入居継続支援加算Andサービス提供体制強化加算.Visible = My同時算定不可加算_入居継続支援Orサービス提供体制強化.PrepareIfNeeded(利用者プロパティ, 請求計算情報, 継続支援加算Orサービス提供体制強化加算)

		' The handler is called with Nothing only after suppression is lifted, so the displays
		' that depend on the dates are refreshed once.
		is警告メッセージを抑止 = False
		ターミナルケア算定日1Changed(Nothing, Nothing)
	End Sub

	''' <summary>
	''' 各エディションに沿った加算名称に変換する<para>保初版を選択している状態で呼び出さないこと</para>
	''' <para>※コメントは看取り介護加算のままにしておくこと</para>
	''' </summary>
	Private Sub set各エディションに沿った加算名称(iコンテナ　As Control)
		Dim r_ctrl As Control
		For Each r_ctrl In iコンテナ.Controls
			' Only GroupBox and Label captions are changed.
			If TypeOf (r_ctrl) Is GroupBox OrElse TypeOf (r_ctrl) Is Label Then
				If fc.Is老健版 Then
					r_ctrl.Text = Replace(r_ctrl.Text, "看取り介護", "ターミナルケア")
					r_ctrl.Text = Replace(r_ctrl.Text, "退所時相談援助", "試行的退所時指導")
					r_ctrl.Text = Replace(r_ctrl.Text, "訪問相談援助", "訪問指導")
					' Order matters: "訪問相談援助" is replaced first, giving "訪問指導"; if this line ran
					' first, the result would be "訪問訪問指導".
					r_ctrl.Text = Replace(r_ctrl.Text, "相談援助", "訪問指導")
					' "または2回" is dropped when the facility category for service type 52 converts
					' to a value below 5.
					If 5 > fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(52, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False) Then
						r_ctrl.Text = Replace(r_ctrl.Text, "または2回", "")
					End If
				ElseIf fc.Is生活介護版 Then
					r_ctrl.Text = Replace(r_ctrl.Text, "退所", "退居")
				Else

				End If
			End If
			If 0 < r_ctrl.Controls.Count Then
				set各エディションに沿った加算名称(r_ctrl)
			Else
			End If
		Next
	End Sub

	''' <summary>
	''' btn看取り介護加算_クリアボタンのイベントハンドラを追加します。
	''' </summary>
	Private Sub setAddHandler_設定をクリア_ボタン(iコンテナ As Control)
		Dim r_ctrl As Control
		For Each r_ctrl In iコンテナ.Controls
			If TypeOf (r_ctrl) Is Button Then
				' InStr returns 0 when the text is absent, so any button whose caption contains
				' the clear button's caption gets the shared handler, including that button
				' itself.
				If 0 < InStr(r_ctrl.Text, btn看取り介護加算_クリア.Text) Then
					AddHandler DirectCast(r_ctrl, Button).Click, AddressOf btn設定をクリア_Click
				End If
			End If
			If 0 < r_ctrl.Controls.Count Then
				setAddHandler_設定をクリア_ボタン(r_ctrl)
			Else
			End If
		Next
	End Sub

	''' <summary>
	''' 画面起動時に各種データをセットします。
	''' </summary>
	Private Sub data2screen_各日付など()
		doControl_Data_Sub(Me, False)
	End Sub

	Private Sub screen2data_各日付など()
		doControl_Data_Sub(Me, True)
	End Sub

	''' <summary>
	''' MyDateコントロール群に対して各種処理を行います。
	''' </summary>
	Private Sub doControl_Data_Sub(iコンテナ　As Control, isコントロールからDate型へセットする As Boolean)

		Dim r_ctrl As Control
		Dim r_target_date As MyDate
		Dim r_Pairing_Found As Boolean

		For Each r_ctrl In iコンテナ.Controls

			If TypeOf (r_ctrl) Is MyDate Then
				'MyDateコントロールは、フィールド（列）名と同名でコントロール名が「date」で始まります。
				'　その後ろに続くのがフィールド名です。
				If "date" = Mid(r_ctrl.Name, 1, 4) Then
					r_target_date = r_ctrl
					'dateの後ろのフィールド名でPublic変数を探して、一致した場合
					'そのPublic変数とMyDateをセットします。
					r_Pairing_Found = False '初期値はFalse
					Dim f As System.Reflection.FieldInfo
					' GetFields without binding flags lists only public fields, so a private or
					' property-backed value is never paired.
					For Each f In Me.GetType().GetFields
						If f.Name = Mid(r_ctrl.Name, Len("date") + 1) Then
							r_Pairing_Found = True
							' True copies the control into the field; False copies the field into
							' the control through DateJp.CDate and redraws it.
							If isコントロールからDate型へセットする Then
								f.SetValue(Me, r_target_date._My日付)
							Else
								r_target_date._My日付 = DateJp.CDate(f.GetValue(Me))
								r_target_date.Refresh()
							End If
							Exit For
						End If
					Next
					If Not r_Pairing_Found Then
						fc._Assert(False, "MyDateコントロールに対応するPublic変数が見つからない。" & " - " & r_ctrl.Text)
					End If
				End If
			End If

			' Recursion is needed because the date controls sit inside group boxes.
			If 0 < r_ctrl.Controls.Count Then
				doControl_Data_Sub(r_ctrl, isコントロールからDate型へセットする)
			Else
			End If
		Next

	End Sub

	''' <summary>
	''' ActiveReportの配置に沿ってグループボックスを配置します。
	''' </summary>
	Private Sub layout加算グループボックス()

		Dim 変数新_Left As Integer = 0
		Dim 変数新_Top As Integer = 0
		Dim h As Integer = 0

		' Each edition's array sets both which boxes stay visible and their top-to-bottom layout
		' order.
		Dim r_target加算GroupBoxes() As GroupBox
		If fc.Is老健版 Then
			r_target加算GroupBoxes = {grpターミナルケア加算,
								  grp入所前後訪問指導加算,
								  grp退所前連携加算,
								  grp退所時相談援助加算,
								  grp退所時情報提供加算,
								  grp老人訪問看護指示加算,
								  grp認知症情報提供加算,
								  grp地域連携診療計画加算,
								  grpかかりつけ医連携調整加算,
								  grp褥瘡マネジメント加算}

		ElseIf m認証.Is認証_生活介護版_GH Then

			r_target加算GroupBoxes = {grpターミナルケア加算,
								  grp退所時相談援助加算}

		ElseIf m認証.Is認証_生活介護版_特定施設 Then

			r_target加算GroupBoxes = {grpターミナルケア加算,
								  grp医療機関連携加算,
			grp入居継続支援加算Andサービス提供体制強化加算}

		ElseIf fc.Is介護医療院版 Then
			r_target加算GroupBoxes = {grp退所前訪問指導加算,
									grp退所後訪問指導加算,
									grp退所時指導加算,
									grp退所時情報提供加算,
									grp退所前連携加算,
									grp老人訪問看護指示加算}
		Else 'Is特養版 Or Is保健施設版
			r_target加算GroupBoxes = {grpターミナルケア加算,
								  grp看取り介護加算_摘要,
					  grp退所前訪問相談援助加算,
					  grp退所前連携加算,
					  grp退所時相談援助加算,
					  grp退所後相談援助加算,
					  grp褥瘡マネジメント加算,
					  grp配置医師緊急時対応加算,
			grp入居継続支援加算Andサービス提供体制強化加算}
		End If

		Dim i_作業_幅 As Integer = 0
		Dim i_作業_top As Integer = 0
		Dim i_作業_高さ As Integer = 0
		Dim r_dispCounter As Integer = 0

		' ターミナルケア加算の位置を基点に各グループボックスをレイアウト
		' ターミナルケア加算が左上に位置し、その他は後出の順に下へ並ぶ
		' 下が一杯になると次の列へレイアウトされる
		Dim r_ctrls As Control
		Dim r_target_gp As Boolean
		Dim r_gp As GroupBox
		Dim r_layout_gp As GroupBox
		For Each r_ctrls In Me.Controls
			' Only group boxes placed directly on the form are hidden; nested ones are left alone.
			If TypeOf (r_ctrls) Is GroupBox Then
				r_target_gp = False
				For Each r_gp In r_target加算GroupBoxes
					If r_gp.Equals(r_ctrls) Then
						r_target_gp = True
						Exit For
					End If
				Next
				If r_target_gp Then
				Else
					r_ctrls.Visible = False
				End If
			End If
		Next

		Dim r_ctrSize As Size
		Dim r_formSize As Size
		For Each r_layout_gp In r_target加算GroupBoxes
			' The terminal-care box keeps its designed place as the anchor; in 介護医療院版 the first
			' box takes that place instead.
			If Not fc.Is介護医療院版 AndAlso r_layout_gp.Equals(grpターミナルケア加算) Then
				変数新_Left = r_layout_gp.Left
				変数新_Top = r_layout_gp.Top
				h = r_layout_gp.Height
			ElseIf fc.Is介護医療院版 AndAlso r_layout_gp.Equals(grp退所前訪問指導加算) Then
				変数新_Left = grpターミナルケア加算.Left
				変数新_Top = grpターミナルケア加算.Top
				h = r_layout_gp.Height

				r_layout_gp.Left = 変数新_Left
				r_layout_gp.Top = 変数新_Top
			Else
				r_layout_gp.Left = 変数新_Left
				' Each box goes 10 pixels below the previous one; for example, top 20 and height
				' 150 put the next box at 180.
				r_layout_gp.Top = 変数新_Top + h + 10

				変数新_Top = r_layout_gp.Top
				h = r_layout_gp.Height


				' 特養版 starts a new column only after grp退所後相談援助加算, while other editions start one
				' once a top passes 440. Setting the top to anchorTop − h − 10 makes the next box
				' land exactly at the anchor's top.
				If fc.Is特養版 AndAlso r_layout_gp.Equals(grp退所後相談援助加算) OrElse Not (fc.Is特養版 OrElse 変数新_Top <= 440) Then
					'下限を超えたら左に１列進める
					変数新_Left += (grpターミナルケア加算.Width + 8)
					変数新_Top = grpターミナルケア加算.Top - h - 10
				End If

				' Tracks the rightmost edge plus 30 for the form width, and the lowest bottom plus
				' the OK/Cancel panel plus 10 for its height.
				r_dispCounter = (Math.Max(変数新_Left + r_layout_gp.Width + 30, r_dispCounter))
				i_作業_幅 = (Math.Max(r_layout_gp.Top + h + pnlOkCancel.Height + 10, i_作業_幅))
			End If
		Next

		Me.Width = r_dispCounter
		Me.Height = i_作業_幅
		' Shifts the form's position by an edition-specific offset after its size is set.
		If fc.Is特養版 Then
			Me.Left += 10
			Me.Top += 50
		ElseIf fc.Is老健版 Then
			Me.Left += 10
			Me.Top += 100
			Me.Height += 40
		ElseIf mBrivariaModule.Is認証_GH() Then
			Me.Left += 200
			Me.Top += 150
		ElseIf mBrivariaModule.Is認証_特定施設() Then
			Me.Left += 200
			Me.Top += 150
		ElseIf fc.Is介護医療院版 Then
			Me.Left += 10
			Me.Top += 100
		End If
	End Sub

	''' <summary>
	''' 数値のみ入力許可
	''' </summary>
	Private Sub txt褥瘡マネジメント加算_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt褥瘡マネジメント加算.KeyPress
		' Accepts only the digits 0 to 2 and Backspace, so '3' or 'a' is discarded.
		If (e.KeyChar < "0"c OrElse "2"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) Then
			e.Handled = True
		End If
	End Sub

End Class
