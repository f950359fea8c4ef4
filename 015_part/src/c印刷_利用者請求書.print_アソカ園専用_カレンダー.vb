' Builds the print cells for a user invoice by appending c印刷_Cell objects to the shared pdList,
' most of them copied from a neighbouring cell with CellCopy so that position and style carry over
' from the previous cell. One part draws a month calendar that marks each day's service kind, then
' adds a legend. Another part draws the insurance and non-insurance detail tables, which share one
' 25-row budget. Shared dictionaries keyed by service type hold per-type totals and office names
' behind Get/Set pairs. The billing calculation entry point replaces and re-seeds those
' dictionaries and then calls Calc請求計算_V4.
Imports FCLib
Imports FCLib.en
Imports FCLib.fc.d日付関係

Partial Public Class c印刷_利用者請求書

	''' <summary>
	''' アソカ園専用 - カレンダー
	''' </summary>
	Private Sub print_アソカ園専用_カレンダー(ByVal pdList As List(Of c印刷_Cell), _
																	ByVal seikyusyoData As cデータ_請求_利用者請求書, _
																	ByVal left As Integer, ByVal top As Integer)

		' Sizes are in print units. Weekday cells are 100 wide and 40 tall, and day cells share
		' the 100 width but are 100 tall, so the grid is 7 × 100 = 700 wide.
		Dim w曜日 As Integer = 100
		Dim h曜日 As Integer = 40
		Dim h日付 As Integer = 100

		' The title cell is 60 tall, and the first weekday cell is placed at top + pd.height, so
		' the header row starts 60 below top.
		Dim pd As New c印刷_Cell(pdList, False, left, top, 0, 60, Color.White)
		With pd
			.NoFrame = True
			.FontSet(12, "ＭＳ ゴシック", False)
			.TextAlignH = 印刷セル_テキスト印刷位置.左
			' The month comes from the class-level 請求対象年月 read through the type name, not from
			' seikyusyoData.
			.Text1 = 和暦YM(cデータ_請求_利用者請求書.請求対象年月, False) '対象月
		End With
		Dim ptカレンダー開始点 As New Point(0, 0)

		Dim 曜日 = New String() {"日", "月", "火", "水", "木", "金", "土"}
		For i = 0 To 7 - 1
			If i = 0 Then
				pd = New c印刷_Cell(pdList, False, left, top + pd.height, w曜日, h曜日, Color.White)
				' The header's top-left corner anchors the header frame, the first day cell and
				' the outer frame.
				ptカレンダー開始点 = New Point(pd.left, pd.top)
			Else
				pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)
			End If
			With pd
				.Text1 = 曜日(i)
				.TextAlignH = 印刷セル_テキスト印刷位置.中央
			End With
		Next i
		' This frame-only cell covers the whole 700-wide header row and draws it with FrameBold 8.
		pd = New c印刷_Cell(pdList, False, ptカレンダー開始点.X, ptカレンダー開始点.Y, w曜日 * 7, h曜日, Color.White)
		pd.FrameBold = 8

		Dim 開始日List(36) As Integer

		'１日の曜日を調べる(Indexで）
		Dim 開始日Index As Integer = 曜日_Index(月初(cデータ_請求_利用者請求書.請求対象年月), True) - 1
		' Day 1 takes slot 開始日Index and each later day takes the next slot. For example, 開始日Index
		' 3 with a month-end value of 31 gives 最終日Index 33, which is week 4, column 5.
		Dim 最終日Index As Integer = 開始日Index + 日付D_Int(月末(cデータ_請求_利用者請求書.請求対象年月)) - 1

		' Rows 0–4 have seven slots each, but row 5 stops after two columns, so slots run from 0
		' to 36. A day mapped past slot 36 gets no cell.
		For w = 0 To 5
			For d = 0 To 7 - 1
				If w = 5 And 2 <= d Then
					'最後の週ではないので７個目のセルの時に抜ける
					Exit For
				End If
				' This is the row-major slot number that the day range below is tested against.
				Dim dayIndex = w * 7 + d
				If d = 0 Then
					If w = 0 Then
						'最初のセル
						pd = New c印刷_Cell(pdList, False, ptカレンダー開始点.X, ptカレンダー開始点.Y + h曜日, w曜日, h日付, Color.White)
					Else
						' Each new week is copied downward from the last cell of the previous row,
						' and its left is then reset to column 0.
						pd = pd.CellCopy(pdList, 印刷セル_コピー方向.下)
						pd.left = ptカレンダー開始点.X
					End If
				Else
					pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)
				End If

				With pd
					.TextAlignH = 印刷セル_テキスト印刷位置.中央
					.TextAlignV = 印刷セル_テキスト印刷位置.中央


					' Slots outside the month are still drawn but get no mark and no number.
					If 開始日Index <= dayIndex And dayIndex <= 最終日Index Then
						Dim 日付 = dayIndex - 開始日Index + 1
						.FontSet(19, "ＭＳ ゴシック", False)

						' A day gets at most one mark, in this priority: □ for 入所, then △ for 短期,
						' then ○ for 通所. The lists are indexed by day of month.
						If 0 < seikyusyoData.入所系_サービス利用日リスト(日付) Then
							pd.Text1 = "□"
						ElseIf 0 < seikyusyoData.短期系_サービス利用日リスト(日付) Then
							pd.Text1 = "△"
						ElseIf 0 < seikyusyoData.通所系_サービス利用日リスト(日付) Then
							pd.Text1 = "○"
						End If

						'ただし、居住費または食費の算定区分があれば付加する
						'取得額で判定しようともしたが、選択する人、選択できる人、コメントで解決できるから、ここでは選択状態でだけで判定として書く
						Dim is処理対象の付帯サービスがある As Boolean = False

						' A day gets the extra line if any service not flagged 対象外 for 食費/居住費
						' applies on that day.
						For Each data As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ In seikyusyoData.付帯_保険外サービス_リスト
							If data._p介護保険算定区分_食費または居住費 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
								Continue For
							End If
							If data.適用日List(日付) Then
								is処理対象の付帯サービスがある = True
							End If
						Next

						If is処理対象の付帯サービスがある Then
							' The extra mark is a zero-height line cell. From a 100 × 100 day
							' cell, the copy moves down 80 and right 30 and is 60 wide with
							' FrameBold 8.
							With pd.CellCopy(pdList, 印刷セル_コピー方向.上)
								.top += (.height - 20) 'No32
								.height = 0
								.left += CInt(.width / 2) - 20
								.width = 60
								.AttrLine = True
								.FrameBold = 8
							End With
						End If


						' The 9-point day number goes in its own copy, so the 19-point mark in pd
						' keeps its font.
						Dim pd日数 As c印刷_Cell = pd.CellCopy(pdList, 印刷セル_コピー方向.上)
						With pd日数
							.FontSet(9, "ＭＳ ゴシック", False)
							.Text1 = 日付
						End With
					End If

				End With

			Next d
		Next w

		' pd is now the last drawn grid cell (row 5, column 1), so the outer frame spans 40 + 6 ×
		' 100 = 640 from the header top.
		pd = New c印刷_Cell(pdList, False, ptカレンダー開始点.X, ptカレンダー開始点.Y, w曜日 * 7, pd.top + pd.height - ptカレンダー開始点.Y, Color.White)
		pd.FrameBold = 8
		' The legend starts 10 below the grid. Its frameless label column is 180 wide, and the
		' later copies to the right inherit that width and the 10-point font.
		pd = pd.CellCopy(pdList, 印刷セル_コピー方向.下)
		With pd
			.FontSet(10, "ＭＳ ゴシック", False)
			.top += 10
			.height = 40
			.width = 180
			.NoFrame = True
		End With


		' 保険セル tracks the label column so that each legend row can be copied down from it.
		Dim 保険セル As c印刷_Cell = pd

		pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)

		With pd
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
			.Text1 = "保険内"
		End With
		pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)

		With pd
			.Text1 = "保険内／外"
		End With
		pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)

		With pd
			.Text1 = "保険外"
		End With

		' The two arrays are parallel: 訪問通所 goes with ○, 短期 with △ and 施設 with □, matching the
		' calendar marks.
		Dim サービス講習名List = New String() {"訪問通所：", "短期　　：", "施設　　："}
		Dim サービス記号List = New String() {"○", "△", "□"}

		For index = 0 To サービス講習名List.Length - 1

			' 保険セル becomes this same cell, so the += 5 below moves the label itself down, giving
			' each row 5 extra spacing; the symbol cells copied right from it follow.
			pd = 保険セル.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd
				.Text1 = サービス講習名List(index)
			End With
			保険セル = pd
			保険セル.top += 5

			' The symbol is printed under the 保険内 and 保険内／外 columns, while the 保険外 column gets
			' only a line.
			pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)

			With pd
				.TextAlignH = 印刷セル_テキスト印刷位置.中央
				.Text1 = サービス記号List(index)
			End With

			pd = pd.CellCopy(pdList, 印刷セル_コピー方向.右)

			With pd
				.TextAlignH = 印刷セル_テキスト印刷位置.中央
				.Text1 = サービス記号List(index)
			End With

			' This line sits under the 保険内／外 symbol. With 180-wide cells its offset is 90 − 15 =
			' 75 and its width is 40, the same pairing of symbol and line as in the calendar.
			Dim 線の下側_短期 As c印刷_Cell = pd.CellCopy(pdList, 印刷セル_コピー方向.上)
			With 線の下側_短期
				.top += (.height - 0) 'No32
				.height = 0
				.left += CInt(.width / 2) - 15
				.width = 40
				.AttrLine = True
			End With

			' The second line moves one column right to left = pd.left + 180 + 90 − 15, under 保険外.
			Dim 線の下側_施設 As c印刷_Cell = 線の下側_短期.CellCopy(pdList, 印刷セル_コピー方向.右)
			With 線の下側_施設
				.left = pd.left + pd.width + CInt(pd.width / 2) - 15
			End With


		Next


	End Sub

	''' <summary> CFモード - 請求書または領収書 </summary>
	Private Sub print_CFモード_請求書または領収書_Detail(ByVal pdList As List(Of c印刷_Cell), _
																		ByVal seikyusyoData As cデータ_請求_利用者請求書, _
																		ByVal printWidth As Integer, _
																		ByVal i印刷開始_行インデックス As Integer, _
																		 ByRef endOfTop As Integer _
																		)

		Dim left = 0
		Dim ワークセル As c印刷_Cell

		' The amount column takes whatever width is left after the fixed 1100 + 200 + 200 = 1500.
		Dim w合計 As Integer = printWidth + 100 'm_印刷項目マージン
		Dim h As Integer = 45

		'カラム幅を決める
		Dim wサービスコード As Integer = 1100
		Dim w単位数 As Integer = 200
		Dim w回数 As Integer = 200
		Dim w金額 As Integer = w合計 - (wサービスコード + w単位数 + w回数)

		Dim pd保険内タイトル As New c印刷_Cell(pdList, False, left, endOfTop, w合計, h, Color.White)
		With pd保険内タイトル
			' The title is placed two rows (90) below endOfTop.
			.top += h + h
			.Text1 = "保　険　内　分　明　細"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With
		' 開始点 marks the title's top-left corner, which the outer frame of this table uses later.
		Dim 開始点 As New Point(pd保険内タイトル.left, pd保険内タイトル.top)
		Dim pdサービスコード As c印刷_Cell = pd保険内タイトル.CellCopy(pdList, 印刷セル_コピー方向.下)
		With pdサービスコード
			.width = wサービスコード
			.Text1 = "サービス名"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With
		Dim pd単位数 As c印刷_Cell = pdサービスコード.CellCopy(pdList, 印刷セル_コピー方向.右)
		With pd単位数
			.width = w単位数
			.Text1 = "単位数"
		End With
		Dim pd回数 As c印刷_Cell = pd単位数.CellCopy(pdList, 印刷セル_コピー方向.右)
		With pd回数
			.width = w回数
			.Text1 = "回数"
		End With
		Dim pd金額 As c印刷_Cell = pd回数.CellCopy(pdList, 印刷セル_コピー方向.右)
		With pd金額
			.width = w金額
			.Text1 = "金額"
		End With

		'明細行数を決める
		Dim デフォルト行数 = 25
		Dim ir As Integer
		Dim サービス名称 As String
		Dim 単位数 As String
		Dim 回数 As String
		Dim 金額及び負担額 As String
		Dim ir対象list As Generic.List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)

		ir = 0
		ir対象list = New Generic.List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)
		' Only 明細_介護サービス rows go into the insurance table.
		For Each 行請求データ As cデータ_請求_利用者請求書.c請求_1行分_データ In seikyusyoData.行ごとの請求データ_リスト
			If Not (行請求データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス) Then
				Continue For
			End If
			ir対象list.Add(行請求データ)
		Next


		' At most 25 rows are printed. デフォルト行数 counts down with each row, and after the loop it
		' holds the rows left over for the non-insurance table.
		For ir = 0 To ir対象list.Count - 1
			Dim 行請求データ As cデータ_請求_利用者請求書.c請求_1行分_データ = ir対象list(ir)

			サービス名称 = 行請求データ.サービス名称
			単位数 = Format(行請求データ.単位, "#,##0")
			回数 = Format(行請求データ.回数, "#,##0")
			金額及び負担額 = Format(行請求データ.利用者負担額_保険対象分, "#,##0") & " 円 "

			' A row whose name contains 合計 shows only the amount, and every other row shows only
			' units and count.
			If 0 < InStr(行請求データ.サービス名称, "合計") Then
				単位数 = ""
				回数 = ""
			Else
				金額及び負担額 = ""
			End If

			' Each column copies down from its own previous cell, so the four columns stay aligned
			' row by row.
			pdサービスコード = pdサービスコード.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pdサービスコード
				.Text1 = サービス名称
				.TextAlignH = 印刷セル_テキスト印刷位置.左
			End With

			pd単位数 = pd単位数.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd単位数
				.Text1 = 単位数 & " "
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With
			pd回数 = pd回数.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd回数
				.Text1 = 回数 & " "
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With

			pd金額 = pd金額.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd金額
				.Text1 = 金額及び負担額
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With

			デフォルト行数 = デフォルト行数 - 1
			' With 30 insurance rows, the loop stops after the 25th and leaves デフォルト行数 at 0.
			If デフォルト行数 = 0 Then
				Exit For
			End If

		Next

		ワークセル = New c印刷_Cell(pdList, False, 開始点.X, 開始点.Y, w合計, pd金額.top + pd金額.height - 開始点.Y, Color.White)
		ワークセル.FrameBold = 8

		' pd金額.top is the top of the last row, so adding 90 leaves a gap of one 45-tall row below
		' that row's bottom.
		pd保険内タイトル = pd保険内タイトル.CellCopy(pdList, 印刷セル_コピー方向.上)
		With pd保険内タイトル
			.top = pd金額.top + h + h
			.Text1 = "保　険　外　分　明　細"
		End With


		開始点 = New Point(pd保険内タイトル.left, pd保険内タイトル.top)

		' The headers copy the last row's cells for their widths, and their top is then set
		' explicitly from the new title.
		pdサービスコード = pdサービスコード.CellCopy(pdList, 印刷セル_コピー方向.上)
		With pdサービスコード
			.top = pd保険内タイトル.top + pd保険内タイトル.height
			.Text1 = "サービス名"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With
		pd単位数 = pd単位数.CellCopy(pdList, 印刷セル_コピー方向.上)
		With pd単位数
			.top = pdサービスコード.top
			' In this table the second column shows the unit price instead of units.
			.Text1 = "単価"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With
		pd回数 = pd回数.CellCopy(pdList, 印刷セル_コピー方向.上)
		With pd回数
			.top = pdサービスコード.top
			.Text1 = "回数"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With
		pd金額 = pd金額.CellCopy(pdList, 印刷セル_コピー方向.上)
		With pd金額
			.top = pdサービスコード.top
			.Text1 = "金額"
			.TextAlignH = 印刷セル_テキスト印刷位置.中央
		End With

		ir対象list = New Generic.List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)

		For Each 行請求データ As cデータ_請求_利用者請求書.c請求_1行分_データ In seikyusyoData.行ごとの請求データ_リスト
			If Not (行請求データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス) Then
				Continue For
			End If
			ir対象list.Add(行請求データ)
		Next

		'不足行数を追加する
		For ir = デフォルト行数 - ir対象list.Count To 1 Step -1
			ir対象list.Add(New cデータ_請求_利用者請求書.c請求_1行分_データ)
		Next


		For ir = 0 To ir対象list.Count - 1

			Dim 行請求データ As cデータ_請求_利用者請求書.c請求_1行分_データ = ir対象list(ir)

			Dim サービス名称保険外 As String = 行請求データ.サービス名称
			Dim 単価保険外 As String = Format(行請求データ.単位数単価, "#,##0")
			Dim 回数保険外 As String = Format(行請求データ.回数, "#,##0")
			Dim 金額保険外 As String = Format(行請求データ.利用者負担額, "#,##0") & " 円 "

			' Padding rows print empty cells instead of formatted zeros. In VB, comparing Nothing
			' with "" is also True.
			If 行請求データ.サービス名称 = "" Then
				サービス名称保険外 = ""
				単価保険外 = ""
				回数保険外 = ""
				金額保険外 = ""
			End If
			pdサービスコード = pdサービスコード.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pdサービスコード
				.Text1 = サービス名称保険外
				.TextAlignH = 印刷セル_テキスト印刷位置.左
			End With

			pd単位数 = pd単位数.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd単位数
				.Text1 = 単価保険外 & " "
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With
			pd回数 = pd回数.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd回数
				.Text1 = 回数保険外 & " "
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With

			pd金額 = pd金額.CellCopy(pdList, 印刷セル_コピー方向.下)
			With pd金額
				.Text1 = 金額保険外
				.TextAlignH = 印刷セル_テキスト印刷位置.右
			End With

		Next
		ワークセル = New c印刷_Cell(pdList, False, 開始点.X, 開始点.Y, w合計, pd金額.top + pd金額.height - 開始点.Y, Color.White)
		ワークセル.FrameBold = 8


	End Sub


	''' <summary> CFモード - 請求書または領収書 </summary>
	Private Sub print_CFモード_請求書または領収書_Footer(ByVal pdList As List(Of c印刷_Cell), _
																		ByVal seikyusyoData As cデータ_請求_利用者請求書, _
																		ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal caption As String)


	End Sub

	Public Shared 入力_医療費控除額 As Integer = -1

	''' <summary>
	''' Returns "" when the dictionary was never created or the type is missing, so reading an
	''' unknown type does not throw.
	''' </summary>
	Public Shared Function Get利用者請求書_サービス事業所(ByVal iサービス種類 As String) As String
		If IsNothing(dc利用者請求書_サービス事業所) Then Return ""
		If Not (dc利用者請求書_サービス事業所.ContainsKey(iサービス種類)) Then Return ""
		Return dc利用者請求書_サービス事業所(iサービス種類)
	End Function
	''' <summary>
	''' Creates the dictionary and the key on demand, so Set works before any calculation.
	''' Exec利用者請求書印刷_請求計算 later replaces the dictionary and drops these values.
	''' </summary>
	Public Shared Sub Set利用者請求書_サービス事業所(ByVal iサービス種類 As String, ByVal value As String)
		If IsNothing(dc利用者請求書_サービス事業所) Then dc利用者請求書_サービス事業所 = New Generic.Dictionary(Of String, String)
		If Not (dc利用者請求書_サービス事業所.ContainsKey(iサービス種類)) Then dc利用者請求書_サービス事業所.Add(iサービス種類, "")
		dc利用者請求書_サービス事業所(iサービス種類) = value
	End Sub

	''' <summary>
	''' This integer pair and each one below follow the same pattern, with 0 as the fallback instead
	''' of "".
	''' </summary>
	Public Shared Function Getサービス種類別_利用者負担額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_利用者負担額合計) Then Return 0
		If Not (dcサービス種類別_利用者負担額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_利用者負担額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_利用者負担額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_利用者負担額合計) Then dcサービス種類別_利用者負担額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_利用者負担額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_利用者負担額合計.Add(iサービス種類, 0)
		dcサービス種類別_利用者負担額合計(iサービス種類) = value
	End Sub

	Public Shared Function Getサービス種類別_公費請求額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_公費請求額合計) Then Return 0
		If Not (dcサービス種類別_公費請求額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_公費請求額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_公費請求額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_公費請求額合計) Then dcサービス種類別_公費請求額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_公費請求額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_公費請求額合計.Add(iサービス種類, 0)
		dcサービス種類別_公費請求額合計(iサービス種類) = value
	End Sub

	Public Shared Function Getサービス種類別_公費本人負担額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_公費本人負担額合計) Then Return 0
		If Not (dcサービス種類別_公費本人負担額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_公費本人負担額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_公費本人負担額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_公費本人負担額合計) Then dcサービス種類別_公費本人負担額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_公費本人負担額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_公費本人負担額合計.Add(iサービス種類, 0)
		dcサービス種類別_公費本人負担額合計(iサービス種類) = value
	End Sub

	Public Shared Function Getサービス種類別_負担額減額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_負担額減額合計) Then Return 0
		If Not (dcサービス種類別_負担額減額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_負担額減額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_負担額減額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_負担額減額合計) Then dcサービス種類別_負担額減額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_負担額減額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_負担額減額合計.Add(iサービス種類, 0)
		dcサービス種類別_負担額減額合計(iサービス種類) = value
	End Sub

	Public Shared Function Getサービス種類別_付帯サービス金額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_付帯サービス金額合計) Then Return 0
		If Not (dcサービス種類別_付帯サービス金額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_付帯サービス金額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_付帯サービス金額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_付帯サービス金額合計) Then dcサービス種類別_付帯サービス金額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_付帯サービス金額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_付帯サービス金額合計.Add(iサービス種類, 0)
		dcサービス種類別_付帯サービス金額合計(iサービス種類) = value
	End Sub


	Public Shared Function Getサービス種類別_30日超スケジュールのみ利用者負担額合計(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_30日超スケジュールのみ利用者負担額合計) Then Return 0
		If Not (dcサービス種類別_30日超スケジュールのみ利用者負担額合計.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_30日超スケジュールのみ利用者負担額合計(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_30日超スケジュールのみ利用者負担額合計(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_30日超スケジュールのみ利用者負担額合計) Then dcサービス種類別_30日超スケジュールのみ利用者負担額合計 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_30日超スケジュールのみ利用者負担額合計.ContainsKey(iサービス種類)) Then dcサービス種類別_30日超スケジュールのみ利用者負担額合計.Add(iサービス種類, 0)
		dcサービス種類別_30日超スケジュールのみ利用者負担額合計(iサービス種類) = value
	End Sub


	Public Shared Function Getサービス種類別_人数(ByVal iサービス種類 As String) As Integer
		If IsNothing(dcサービス種類別_人数) Then Return 0
		If Not (dcサービス種類別_人数.ContainsKey(iサービス種類)) Then Return 0
		Return dcサービス種類別_人数(iサービス種類)
	End Function
	Public Shared Sub Setサービス種類別_人数(ByVal iサービス種類 As String, ByVal value As Integer)
		If IsNothing(dcサービス種類別_人数) Then dcサービス種類別_人数 = New Generic.Dictionary(Of String, Integer)
		If Not (dcサービス種類別_人数.ContainsKey(iサービス種類)) Then dcサービス種類別_人数.Add(iサービス種類, 0)
		dcサービス種類別_人数(iサービス種類) = value
	End Sub

	''' <summary>
	''' 請求計算
	''' </summary>
	Public Sub Exec利用者請求書印刷_請求計算(ByVal i対象年月_Int As Integer _
												, ByVal i請求_利用者List() As cデータ_請求手順_利用者別 _
												, ByVal iサービス種類List As Generic.Dictionary(Of String, Boolean) _
												, Optional ByVal is居住サービスを請求計算する As Boolean = True _
												, Optional ByVal hide進捗状況Progress As Boolean = False _
												)
		' Both flags are reset here. Is処理完了 becomes True only after the calculation returns
		' without an exception.
		Is処理完了 = False
		Is処理中断 = False

		Dim iDbCompany As cデータ_登録_自社情報
		iDbCompany = mCashManager.Get自社情報()

		Dim is居宅サービスを請求計算する As Boolean = False


		' All eight dictionaries are replaced, so totals from an earlier run never carry over.
		dc利用者請求書_サービス事業所 = New Generic.Dictionary(Of String, String)
		dcサービス種類別_利用者負担額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_公費請求額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_公費本人負担額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_負担額減額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_付帯サービス金額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_30日超スケジュールのみ利用者負担額合計 = New Generic.Dictionary(Of String, Integer)
		dcサービス種類別_人数 = New Generic.Dictionary(Of String, Integer)

		' Every code is seeded with "" or 0, so getters return defaults for types that are not
		' calculated. Dictionary.Add throws if a code repeats.
		For Each stInventory As String In mCashManager.mServiceSyuruiCodeWithHokengai
			dc利用者請求書_サービス事業所.Add(stInventory, "")
			dcサービス種類別_利用者負担額合計.Add(stInventory, 0)
			dcサービス種類別_公費請求額合計.Add(stInventory, 0)
			dcサービス種類別_公費本人負担額合計.Add(stInventory, 0)
			dcサービス種類別_負担額減額合計.Add(stInventory, 0)
			dcサービス種類別_付帯サービス金額合計.Add(stInventory, 0)
			dcサービス種類別_30日超スケジュールのみ利用者負担額合計.Add(stInventory, 0)
			dcサービス種類別_人数.Add(stInventory, 0)
			' Only types present in iサービス種類List with the value True get their office list, and
			' every other type keeps "".
			If iサービス種類List.ContainsKey(stInventory) Then
				If iサービス種類List(stInventory) = True Then
					dc利用者請求書_サービス事業所(stInventory) = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(stInventory)
				End If
			End If
		Next

		If hide進捗状況Progress = False Then


			Dim frm As New 施設版.d請求計算_進行状況
			Try

				frm.Show(Run.メインフレームForm)

				' The calculation fills 請求書データ_リスト and 請求計算結果_利用者リスト, and the error scan below
				' reads the result list.
				Call Calc請求計算_V4(i対象年月_Int, i請求_利用者List, dc利用者請求書_サービス事業所, 請求書データ_リスト, 請求計算結果_利用者リスト, frm, is居住サービスを請求計算する _
										)
				Dim エラーメッセージ出力済 As String = ""


				' All error users are counted, but at most 10 are listed. For example, 13 errors
				' list 10 and then add "...以下、3名".
				Dim 再表示数 As Integer = 0
				Dim 最大表示数 As Integer = 10
				For Each 請求計算結果 As cV4_請求_利用者情報 In 請求計算結果_利用者リスト
					If "" = 請求計算結果.食費_居住費エラー情報 Then Continue For

					再表示数 += 1
					' Users past the limit are still counted so that the overflow number stays
					' correct.
					If 最大表示数 < 再表示数 Then
						Continue For
					End If
					If "" <> エラーメッセージ出力済 Then エラーメッセージ出力済 &= vbCr
					エラーメッセージ出力済 &= 請求計算結果.氏名 & " さん " & 請求計算結果.食費_居住費エラー情報
				Next

				If "" <> エラーメッセージ出力済 Then
					エラーメッセージ出力済 = "請求計算でエラーが発見されました。" & vbCr & vbCr & エラーメッセージ出力済
					If 再表示数 > 最大表示数 Then
						エラーメッセージ出力済 &= vbCr & vbCr & "  ...以下、" & (再表示数 - 最大表示数) & "名"
					End If
					MsgBox(エラーメッセージ出力済, MsgBoxStyle.Exclamation)
				End If

				' This line is reached only when the calculation and the message display both
				' finish without throwing.
				Is処理完了 = True
			Catch ex As Exception
				' On an exception, the message and stack trace are shown and Is处理完了 stays False.
				MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
			Finally
				' The progress form is closed on both the success path and the exception path.
				frm.Close()
			End Try
		Else
			' Without the progress form, no exception is caught, so errors propagate to the
			' caller, and the 食費/居住費 error list is not shown.
			Call Calc請求計算_V4(i対象年月_Int, i請求_利用者List, dc利用者請求書_サービス事業所, 請求書データ_リスト, 請求計算結果_利用者リスト _
										, Nothing, is居住サービスを請求計算する)
			Is処理完了 = True

		End If
	End Sub
End Class
