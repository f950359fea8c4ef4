' Builds the header block of a user's invoice or receipt as positioned print cells in pdList, and
' returns through endOfTop the vertical position where the body can start. The office name, phone
' and address come from the cached company info. When the cached office name is empty, the values
' on the invoice data are used instead. The window-envelope print option picks one of two layouts,
' and in the envelope layout the mailing postal code, address and addressee are added near the
' top. After the first cell, each cell comes from CellCopy of an earlier cell with a direction, so
' later cells inherit formatting they don't override.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class c印刷_利用者請求書

	Private Sub print_請求書または領収書_Header(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal caption As String)

		Dim pd As c印刷_Cell

		' Reused buffer for MakeSentence results, which are read from index 1 and 2.
		Dim ary(0) As String
		Dim 戻 As Color = Color.FromArgb(212, 212, 212)
		Dim leftMargin As Integer = 50

		Dim topMargin As Integer = 100

		Dim サービス提供_事業所名称 As String = ""
		Dim 事業所番号 As String = "", 郵便番号 As String = "", 住所1 As String = "", 住所2 As String = "", 住所3 As String = "", 住所4 As String = "", 電話番号 As String = "", FAX番号 As String = ""

		' All office fields are ByRef outputs and stay empty strings if the cache supplies
		' nothing.
		mCashManager.Get自社情報().Get請求書用_名称や住所など(事業所番号, サービス提供_事業所名称, 郵便番号, 住所1, 住所2, 住所3, 住所4, 電話番号, FAX番号)

		If PropIni_.印刷オプション_利用者請求_窓付き封筒対応 = False Then

			pd = New c印刷_Cell()
			pdList.Add(pd)

			With pd
				.Copies = 1
				.Text1 = "介護保険サービス利用料等" & "　" & caption
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 12
				.FontBold = True
				.TextAlignH = en.印刷セル_テキスト印刷位置.中央
				.TextAlignV = en.印刷セル_テキスト印刷位置.下下

				.NoFrame = True

				.left = leftMargin + 0
				.top = topMargin + 50

				.width = printWidth
			End With

			' Same-position copy of the title; a right-aligned cell at left printWidth with width
			' 0 puts the billing year-month flush right, 50 below the title.
			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontSet(12, "ＭＳ ゴシック", True)
				.Text1 = "（ " & fc.d日付関係.__和暦YM_MyDate内部用(seikyusyoData.請求対象年月) & "分 ）"
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄
				.left = printWidth
				.width = 0
				.top = .top + 50
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontSet(10, "ＭＳ ゴシック", False)

				.NoFrame = False
				.FrameBold = 4

				.Text1 = "利用者氏名 "
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄
				.TextAlignV = en.印刷セル_テキスト印刷位置.中央

				.left = leftMargin + 30
				.top = topMargin + 120

				.width = 435
				.height = 70
			End With

			' Remembers the name label cell as the anchor for the next row, so later downward
			' copies start from the label column whatever pd has become.
			Dim pdガイドライン用 As c印刷_Cell = pd

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

			With pd

				.Text1 = " " & seikyusyoData.氏名 & "  様"
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
				' Stretches the value cell from its left edge to the right print edge.
				.width = printWidth - .left
			End With

			' A frameless overlay on the name cell that prints the insurer and insured numbers
			' right-aligned.
			Dim pd被保険者番号 As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd被保険者番号

				.NoFrame = True
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄

				If "" <> seikyusyoData.被保険者番号 Then
					.Text1 = "(" & seikyusyoData.保険者番号 & "-" & seikyusyoData.被保険者番号 & ")  "
				End If

			End With


			pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.下, 1)

			With pd

				' The office box is 180 tall, and the three label rows below each get Fix(180 / 3)
				' = 60.
				.height = 20 * 9

			End With

			pdガイドライン用 = pd

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd

				.Text1 = "事業所名 "
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄

				.NoFrame = True

				.height = Fix(pdガイドライン用.height / 3)
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
			pd.Text1 = "電話番号 "
			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
			pd.Text1 = "住所 "
			pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.右, 1)

			With pd
				.width = printWidth - .left
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd

				Dim 名称 As String = サービス提供_事業所名称

				If "" = 名称 Then 名称 = seikyusyoData.サービス提供_事業所名称

				ary = m印刷処理.MakeSentence(名称, 32, vbCrLf, False)
				' Guarantees that index 2 exists even when the name fits on one line.
				ReDim Preserve ary(2)

				.Text1 = ary(1)
				.Text2 = ary(2)

				' A name that needs a second line at width 32 is rewrapped at width 38 in 8-point
				' type, so it fits the 60-high row.
				If "" <> ary(2) Then
					.FontName = "ＭＳ ゴシック"
					.Fontsize = 8

					ary = m印刷処理.MakeSentence(名称, 38, vbCrLf, False)
					ReDim Preserve ary(2)
					.Text1 = ary(1)
					.Text2 = ary(2)
				End If

				' The office name cell is nudged 8 down, and the phone row cancels this with -8
				' because it inherits top through the copy.
				.top = .top + 8

				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄

				.NoFrame = True

				.height = Fix(pdガイドライン用.height / 3)
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

			With pd
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.top = .top - 8
				.Text1 = " ℡：" & 電話番号
			End With

			' The fallback is keyed on the cached office name, not on the phone number itself.
			If "" = サービス提供_事業所名称 Then
				pd.Text1 = " ℡：" & seikyusyoData.サービス提供_連絡先_電話番号
			End If

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

			ary = m印刷処理.MakeSentence(住所1 & 住所2 & 住所3 & 住所4, 32, vbCrLf, False)

			If "" = サービス提供_事業所名称 Then
				ary = m印刷処理.MakeSentence(seikyusyoData.サービス提供_所在地, 32, vbCrLf, False)
			End If

			ReDim Preserve ary(2)

			pd.Text1 = " " & ary(1)

			If ary(2) <> "" Then
				pd.Text2 = " " & ary(2)
				' A second address line shrinks this cell by 20.
				pd.height = pd.height - 20
			End If

			' For facility types, a frameless 100-high spacer keeps the same vertical space, so
			' endOfTop matches the other branch.
			If fc.Is施設系 Then
				'居宅の場合の「居宅サービス計画を作成した居宅介護支援事業所 」の項目は印字しない

				pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.下, 1)

				With pd
					.NoFrame = True
					.height = 5 * 20
				End With
			Else
				pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.下, 1)

				With pd

					.height = 5 * 20
					.Text1 = "居宅サービス計画を作成 "
					.Text2 = "した居宅介護支援事業所 "
				End With

				pdガイドライン用 = pd
				pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

				With pd

					' In this edition the plan office cell is printed blank.
					If fc.Is生活介護版 Then

						.Text1 = " "
						.Text2 = " "

					Else

						.Text1 = " " & seikyusyoData.支援事業者_事業所番号
						.Text2 = " " & seikyusyoData.支援事業者_事業所名称

					End If

					.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
					.width = printWidth - .left
				End With

			End If
		Else

			pd = New c印刷_Cell()
			pdList.Add(pd)

			With pd
				.Copies = 1
				.Text1 = "介護保険サービス利用料等" & "　" & caption
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 12
				.FontBold = True
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
				.TextAlignV = en.印刷セル_テキスト印刷位置.下下

				.NoFrame = True

				.left = leftMargin + 0
				' Envelope layout: the title sits 190 lower than in the plain layout, leaving room
				' for the address block above it.
				.top = topMargin + 50 + 190

				.width = printWidth
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontSet(12, "ＭＳ ゴシック", True)
				.Text1 = "（ " & fc.d日付関係.__和暦YM_MyDate内部用(seikyusyoData.請求対象年月) & "分 ）"
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄
				.left = printWidth
				.width = 0
				.top = .top + 50
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 8
				.FontBold = False
				.Text1 = "〒 " & seikyusyoData.請求書送付先_郵便番号
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
				' The postal code goes at left 20 and top 80, ahead of the header.
				.left = leftMargin + -30
				.top = topMargin + -20
				.width = 0
			End With

			' The address is wrapped at width 19 into two lines, each printed 50 below the
			' previous one.
			ary = m印刷処理.MakeSentence(seikyusyoData.請求書送付先_住所1 & "　" & seikyusyoData.請求書送付先_住所2, 19, vbCrLf, False)
			ReDim Preserve ary(2)

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.FontBold = False
				.top = .top + 50
				.Text1 = ary(1)
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
			With pd
				.top = .top + 50
				.Text1 = ary(2)
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 12
				.FontBold = False
				.top = .top + 50
				.Text1 = "　　　" & seikyusyoData.請求書送付先_宛名 & " 様"
			End With

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.NoFrame = False
				.FrameBold = 4
				.Text1 = "利用者氏名 "
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
				.TextAlignV = en.印刷セル_テキスト印刷位置.中央
				.left = leftMargin + 30
				' The name row starts at top 300, compared with 220 in the plain layout.
				.top = topMargin + 200 + 100
				.width = 435
				.height = 70
			End With

			Dim pdガイドライン用 As c印刷_Cell = pd

			pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

			With pd

				.Text1 = " " & seikyusyoData.氏名 & "  様"
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
				.width = printWidth - .left

			End With

			Dim pd被保険者番号 As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)

			With pd被保険者番号

				.NoFrame = True
				.TextAlignH = en.印刷セル_テキスト印刷位置.右寄

				If "" <> seikyusyoData.被保険者番号 Then
					.Text1 = "(" & seikyusyoData.保険者番号 & "-" & seikyusyoData.被保険者番号 & ")  "
				End If

			End With

			If fc.Is施設系 Then
				'居宅の場合の「居宅サービス計画を作成した居宅介護支援事業所 」の項目は印字しない

				pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.下, 1)

				With pd
					.NoFrame = True
					.height = 5 * 20
				End With
			Else

				pd = pd.CellCopy(pdガイドライン用, pdList, en.印刷セル_コピー方向.下, 1)

				With pd
					.FontName = "ＭＳ ゴシック"
					.Fontsize = 10
					.FontBold = False
					.FrameBold = 4
					.height = 5 * 20
					.Text1 = "居宅サービス計画を作成 "
					.Text2 = "した居宅介護支援事業所 "
					.TextAlignV = en.印刷セル_テキスト印刷位置.中央
				End With

				pdガイドライン用 = pd
				pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

				With pd
					.Text1 = " " & seikyusyoData.支援事業者_事業所番号
					.Text2 = " " & seikyusyoData.支援事業者_事業所名称
					.TextAlignH = en.印刷セル_テキスト印刷位置.左寄
					.width = printWidth - .left

				End With

			End If


		End If

		' Bottom of the last cell pd; in facility types this is the spacer row.
		endOfTop = pd.top + pd.height

		' For example, a last cell at top 400 with height 100 gives 470, or 410 with the envelope
		' option.
		endOfTop = endOfTop - 30
		If PropIni_.印刷オプション_利用者請求_窓付き封筒対応 Then
			endOfTop = endOfTop - 60
		End If

	End Sub

End Class
