' Generates sample users and their monthly data for two long-term-care service types. Each method
' loops over every allowed combination of service-name fragments, and for each combination it
' saves a user whose name records the loop positions. It then appends a confirmed monthly record
' and one schedule row for each variant, with the service code looked up from the composed name.
' When a progress dialog is given, its bar and message are updated after each user and DoEvents
' keeps the form responsive. The monthly record's key is set before the schedule rows, which copy
' it into FK_メイン.
Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form

#Region " 新規作成 "


	Private Sub s_create老健_入所_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)
		Dim 介護度List As String() = New String() {"１", "２", "３", "４", "５"}
		Dim 超欠List As String() = New String() {"", "超", "欠"}
		Dim 施設List As String() = New String() {"保施Ⅰ", "保施Ⅱ", "保施Ⅲ", "ユ型保施Ⅰ", "ユ型保施Ⅱ", "ユ型保施Ⅲ"}
		Dim 施設イロハList As String() = New String() {"あⅠ", "かⅡ", "さⅢ", "まⅠ", "やⅡ", "らⅢ"}
		Dim イロハList As String() = New String() {"ｱ", "ｶ", "ｻ", "ﾏ", "ﾔ", "ﾗ"}
		Dim ローマ数字List As String() = New String() {"ⅰ", "ⅱ"}
		Dim 単減未List As String() = New String() {"", "未"}
		Dim 個多List As String() = New String() {"個", "多"}
		Dim 夜List As String() = New String() {"", "夜"}
		Dim サービス種類Name As String
		Dim サービス種類 As Integer
		Dim strローマ数字 As String
		Dim i利用者数 As Integer

		サービス種類 = 52
		サービス種類Name = c請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)
		If Not dlg Is Nothing Then
			With dlg.pbar進行状況
				.Minimum = 0
				.Value = 0
				' Maximum is the product of the list lengths, 3*2*6*2*5*2 = 720. The value
				' advances once per created user and Math.Min keeps it from passing Maximum.
				.Maximum = 超欠List.Length * 単減未List.Length * 施設List.Length * ローマ数字List.Length * 介護度List.Length * 夜List.Length
			End With
			Call FCLib.fc._DoEvents()
		End If
		Dim 超欠For As New cFor(Of String)(超欠List, cFor(Of String).en処理順.先頭から)
		For Each f超欠 In 超欠For
			Dim 単減未For As New cFor(Of String)(単減未List, cFor(Of String).en処理順.先頭から)
			For Each f単減未 In 単減未For
				Dim 施設For As New cFor(Of String)(施設List, cFor(Of String).en処理順.先頭から)
				For Each f施設 In 施設For
					' "未" combinations pass only for facility names containing "ユ", so the three
					' unit-type facilities get both 単減未 variants and the other three get only "".
					If ("" = f単減未) OrElse (0 < InStr(f施設, "ユ")) Then Else Continue For

					Dim 個多For As New cFor(Of String)(個多List, cFor(Of String).en処理順.先頭から)
					For Each f個多 In 個多For
						Dim ローマ数字For As New cFor(Of String)(ローマ数字List, cFor(Of String).en処理順.先頭から)
						For Each fローマ数字 In ローマ数字For
							strローマ数字 = ""
							' Combines 個/多 with the ⅰ/ⅱ loop into four labels: 個+ⅰ→ⅰ, 個+ⅱ→ⅱ,
							' 多+ⅰ→ⅲ, 多+ⅱ→ⅳ.
							If "個" = f個多 Then
								If "ⅰ" = fローマ数字 Then strローマ数字 = "ⅰ" Else strローマ数字 = "ⅱ"
							Else
								If "ⅰ" = fローマ数字 Then strローマ数字 = "ⅲ" Else strローマ数字 = "ⅳ"
							End If

							Dim 介護度For As New cFor(Of String)(介護度List, cFor(Of String).en処理順.先頭から)
							For Each f介護度 In 介護度For
								i利用者数 = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)

								Dim 利用者 As New cデータ_利用者_基本
								With 利用者
									' The name is built from loop fragments and the furigana from
									' loop indexes, appended to the new object's values. Example:
									' facility index 3, "超" (index 1), "未" (1), "多" (1), ⅰ (0) and
									' "３" (2) add "まⅠ超" and "ﾏ1" to the surname, and "未ⅲ３" and
									' "1102" to the given name.
									.姓 = .姓 & 施設イロハList(施設For._pInt処理中Index)
									.姓 = .姓 & f超欠
									.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & イロハList(施設For._pInt処理中Index)
									.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & 超欠For._pInt処理中Index
									.名 = .名 & f単減未
									.名 = .名 & strローマ数字
									.名 = .名 & f介護度
									.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & 単減未For._pInt処理中Index
									.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & 個多For._pInt処理中Index
									.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & ローマ数字For._pInt処理中Index
									.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & 介護度For._pInt処理中Index
								End With

								' The care level is passed as "要介護" plus the full-width level
								' digit; no office is given here.
								Me.s_create利用者基本情報(adoObj, 利用者, "要介護" & f介護度, Nothing)
								If Not dlg Is Nothing Then
									With dlg.pbar進行状況
										.Value = Math.Min(.Maximum, .Value + 1)
										.Refresh()
									End With
									With dlg.lblMsg
										.Text = サービス種類Name & " (" & dlg.pbar進行状況.Value & "/" & dlg.pbar進行状況.Maximum & ") " & 利用者.姓 & " " & 利用者.名 & " を作成中"
										.Refresh()
									End With
									Call FCLib.fc._DoEvents()
								End If

								Dim st利用者月間情報 As New cV4_請求_月単位情報(利用者.PK_利用者, i作成年月)
								With st利用者月間情報
									.更新キー = System.Guid.NewGuid.ToString
									' The key has the form FK_利用者_yyyymm_0. Each schedule row
									' below stores it as FK_メイン, so it must be set before those
									' rows are built.
									.PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
									.状態 = "確定"
								End With
								' Each cAdo yielded by SelectAppend for the table gets a new row
								' through Append, and SaveData_Ado then fills that row.
								For Each What As FCLib.cAdo In New FCLib.SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
									Call What.Append()
									Call st利用者月間情報.SaveData_Ado(What)
								Next

								Dim 夜For As New cFor(Of String)(夜List, cFor(Of String).en処理順.先頭から)
								For Each f夜 In 夜For
									Dim finalString As String = ""
									' Example name: "ユ型保施Ⅰ" + "ⅲ" + "３", then "・夜", "・超" and "・未"
									' as present, giving "ユ型保施Ⅰⅲ３・夜・超・未". It must match a
									' registered service name for the lookup to find a code.
									finalString = finalString & f施設 & strローマ数字 & f介護度
									If "" <> f夜 Then
										finalString = finalString & "・" & f夜
									End If
									If "" <> f超欠 Then
										finalString = finalString & "・" & f超欠
									End If
									If "" <> f単減未 Then
										finalString = finalString & "・" & f単減未
									End If
									Dim サービスコード As String = findサービスコードFromサービス名称(i作成年月, サービス種類, finalString)
									' The night variant goes on day 2 and the plain variant on day
									' 1, so each user's two rows fall on different days.
									Dim i日数 As Integer = 1
									If "" <> f夜 Then
										i日数 = i日数 + 1
									End If
									Dim st提供票DS As New cV4_提供票_月間DB_データ
									With st提供票DS
										.更新キー = System.Guid.NewGuid.ToString
										.FK_メイン = st利用者月間情報.PK_メイン
										.FK_利用者 = 利用者.PK_利用者
										.利用者名 = 利用者.姓 & " " & 利用者.名
										.FK_事業所 = i事業所キャッシュ.PK_サービス事業者
										.対象年月 = i作成年月
										.サービス種類 = サービス種類
										.サービスコード = サービスコード
										.サービスコード名称 = finalString
										.Set実績_日付(i日数, 1)
									End With
									For Each What As FCLib.cAdo In New FCLib.SelectAppend("T_予定管理_提供票_月間", adoObj)
										Call What.Append()
										Call st提供票DS.SaveData_Ado(What)
									Next
								Next
							Next
						Next
					Next
				Next
			Next
		Next
	End Sub


	' 特養ショートステイ
	Private Sub s_create特養_ショートステイ_平成26年度4月版(ByVal adoObj As FCLib.cAdo, ByVal i要介護区分 As String, ByVal i作成年月 As Integer, ByVal i事業所キャッシュ As cCashJigyosyo, ByVal dlg As d請求計算_進行状況)
		' Picks the first cached office that serves type 43 with a 事業所番号 other than "9999999999".
		' If none qualifies, the last type-43 match is kept; with no match at all it stays
		' Nothing.
		Dim 事業所キャッシュshort As cCashJigyosyo = Nothing
		For Each f事業所 As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
			If f事業所 Is Nothing Then Continue For
			If f事業所.GetTantoService(43) Then
				事業所キャッシュshort = f事業所
				If "9999999999" <> 事業所キャッシュshort.事業所番号 Then Exit For
			End If
		Next

		Dim 介護度List As String() = New String() {"１", "２", "３", "４", "５"}
		Dim f超欠List As String() = New String() {"", "超", "欠"}
		Dim 超欠名List As String() = New String() {"", "超", "欠"}
		Dim 短期施設List As String() = New String() {"単独短期生活", "併設短期生活", "単ユ短期生活", "併ユ短期生活"}
		Dim 短期施設名List As String() = New String() {"単独短期", "併設短期", "単ユ短期", "併ユ短期"}
		Dim イロハList As String() = New String() {"ラ単", "ワ併", "ヲ単ユ", "ン併ユ"}
		Dim イロハ_フリガナList As String() = New String() {"ﾗ", "ﾜ", "ｦ", "ﾝ"}
		Dim 個多List As String() = New String() {"個", "多"}
		Dim 夜List As String() = New String() {"", "夜減"}
		Dim 単減未List As String() = New String() {"", "未"}
		Dim サービス種類Name As String
		Dim サービス種類 As Integer
		Dim str個多ローマ数字 As String
		Dim i利用者数 As Integer

		サービス種類 = 21
		' 要支援 switches to service type 24 and limits the levels to １ and ２; otherwise type 21 uses
		' levels １–５.
		If "要支援" = i要介護区分 Then
			サービス種類 = 24
			介護度List = New String() {"１", "２"}
		End If
		サービス種類Name = c請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)
		If Not dlg Is Nothing Then
			With dlg.pbar進行状況
				.Minimum = 0
				.Value = 0
				' Maximum is 3*2*4*levels*2, which is 240 for 要介護 and 96 for 要支援, and the bar
				' advances once per user.
				.Maximum = f超欠List.Length * 単減未List.Length * 短期施設List.Length * 介護度List.Length * 夜List.Length
			End With
			Call FCLib.fc._DoEvents()
		End If
		Dim 超欠For As New cFor(Of String)(f超欠List, cFor(Of String).en処理順.先頭から)
		For Each f超欠 In 超欠For
			Dim 短期施設For As New cFor(Of String)(短期施設List, cFor(Of String).en処理順.先頭から)
			For Each f短期施設 In 短期施設For
				Dim 個多For As New cFor(Of String)(個多List, cFor(Of String).en処理順.先頭から)
				For Each f個多 In 個多For
					str個多ローマ数字 = ""
					If "個" = f個多 Then
						str個多ローマ数字 = "Ⅰ"
					ElseIf "多" = f個多 Then
						str個多ローマ数字 = "Ⅱ"
					End If

					Dim 介護度For As New cFor(Of String)(介護度List, cFor(Of String).en処理順.先頭から)
					For Each f介護度 In 介護度For
						i利用者数 = adoObj.GetRs_SelectCount("K_管理情報", "", "", False)

						Dim 利用者 As New cデータ_利用者_基本
						With 利用者
							' Example: "併ユ" (index 3), "超" (1), "多" (1) and "２" (1) under 要介護 give
							' surname "ン併ユ超" with furigana "ﾝ01", and given name "Ⅱ２" with "11".
							' The 0/1 digit keeps the 要介護 and 要支援 readings distinct.
							.姓 = .姓 & イロハList(短期施設For._pInt処理中Index)
							.姓 = .姓 & 超欠名List(超欠For._pInt処理中Index)
							.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & イロハ_フリガナList(短期施設For._pInt処理中Index)
							If "要支援" = i要介護区分 Then
								.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & "1"
							Else
								.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & "0"
							End If

							.姓_ﾌﾘｶﾞﾅ = .姓_ﾌﾘｶﾞﾅ & 超欠For._pInt処理中Index

							.名 = .名 & str個多ローマ数字
							.名 = .名 & f介護度
							.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & 個多For._pInt処理中Index
							.名_ﾌﾘｶﾞﾅ = .名_ﾌﾘｶﾞﾅ & 介護度For._pInt処理中Index
						End With

						' Unlike the nursing-home method, this one passes the office chosen above
						' to the user record.
						Call Me.s_create利用者基本情報(adoObj, 利用者, i要介護区分 & f介護度, 事業所キャッシュshort)
						If Not dlg Is Nothing Then
							With dlg.pbar進行状況
								.Value = Math.Min(.Maximum, .Value + 1)
								.Refresh()
							End With
							With dlg.lblMsg
								.Text = サービス種類Name & " (" & dlg.pbar進行状況.Value & "/" & dlg.pbar進行状況.Maximum & ") " & 利用者.姓 & " " & 利用者.名 & " を作成中"
								.Refresh()
							End With
							Call FCLib.fc._DoEvents()
						End If

						Dim st利用者月間情報 As New cV4_請求_月単位情報(利用者.PK_利用者, i作成年月)
						With st利用者月間情報
							.更新キー = System.Guid.NewGuid.ToString
							.PK_メイン = .FK_利用者 & "_" & i作成年月 & "_0"
							.状態 = "確定"
						End With
						For Each What As FCLib.cAdo In New FCLib.SelectAppend("T_実績管理_月間個人実績_月単位", adoObj)
							Call What.Append()
							Call st利用者月間情報.SaveData_Ado(What)
						Next

						Dim 単減未For As New cFor(Of String)(単減未List, cFor(Of String).en処理順.先頭から)
						For Each f単減未 In 単減未For
							' The 単減未 filter sits inside the per-user loop here, so unit-type
							' facilities get four schedule rows per user and the others get two.
							If ("" = f単減未) OrElse (0 < InStr(f短期施設, "ユ")) Then Else Continue For

							Dim 夜For As New cFor(Of String)(夜List, cFor(Of String).en処理順.先頭から)
							For Each f夜 In 夜For
								Dim str単減未 As String = ""
								' With 超/欠 present the shorter facility name is used, for example
								' "併設短期" in place of "併設短期生活". For 要支援 the "予" prefix is added
								' before the numeral and level.
								If "" <> f超欠 Then
									str単減未 &= 短期施設名List(短期施設For._pInt処理中Index)
								Else
									str単減未 &= 短期施設List(短期施設For._pInt処理中Index)
								End If
								If "要支援" = i要介護区分 Then str単減未 = "予" & str単減未
								str単減未 &= str個多ローマ数字
								str単減未 &= f介護度

								If "" <> f夜 Then
									' 要支援 names take "・夜" while 要介護 names take "・夜減". Example:
									' "予併ユ短期Ⅰ１・夜・欠・未".
									If "要支援" = i要介護区分 Then
										str単減未 &= "・夜"
									Else
										str単減未 = str単減未 & "・" & f夜
									End If
								End If
								If "" <> f超欠 Then
									str単減未 = str単減未 & "・" & f超欠
								End If
								If "" <> f単減未 Then
									str単減未 = str単減未 & "・" & f単減未
								End If

								Dim サービスコード As String = findサービスコードFromサービス名称(i作成年月, サービス種類, str単減未)

								' The day is 1, plus 1 for the night variant and plus 10 for "未".
								' That gives 1, 2, 11 or 12, so up to four rows per user land on
								' separate days.
								Dim i日数 As Integer = 1
								If "" <> f夜 Then
									i日数 = i日数 + 1
								End If
								If "" <> f単減未 Then
									i日数 = i日数 + 10
								End If
								Dim st提供票DS As New cV4_提供票_月間DB_データ
								With st提供票DS
									.更新キー = System.Guid.NewGuid.ToString
									.FK_メイン = st利用者月間情報.PK_メイン
									.FK_利用者 = 利用者.PK_利用者
									.利用者名 = 利用者.姓 & " " & 利用者.名
									' The schedule rows use the office passed in as i事業所キャッシュ,
									' which is separate from the office given to the user record.
									.FK_事業所 = i事業所キャッシュ.PK_サービス事業者
									.対象年月 = i作成年月
									.サービス種類 = サービス種類
									.サービスコード = サービスコード
									.サービスコード名称 = str単減未
									.Set実績_日付(i日数, 1)
								End With
								For Each What As FCLib.cAdo In New FCLib.SelectAppend("T_予定管理_提供票_月間", adoObj)
									Call What.Append()
									Call st提供票DS.SaveData_Ado(What)
								Next
							Next
						Next
					Next
				Next
			Next
		Next
	End Sub

#End Region

End Class
