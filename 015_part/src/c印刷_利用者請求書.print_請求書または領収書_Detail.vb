' Lays out the detail table of a user invoice or receipt as print cells, covering a fixed number
' of table rows starting at a given row index. Each row begins with a first-column cell copied
' downward from the previous row's first cell. Unless the row is a ヘッダ row or its first-column
' text is empty, six more cells (units, count, billed units, unit price, insurance claim, user
' charge) are then copied rightward in a chain. Each cell's text depends on the row's
' heading/detail category and on whether it is a total row. The caller passes in endOfTop as the
' vertical start and gets back the position below the last row, and every user charge printed is
' also added to a debug total on the invoice data.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports FCLib
Imports FCLib.fc.c経理.car

Partial Public Class c印刷_利用者請求書

    ''' <summary>
    ''' pdList receives every cell created here, printWidth is the right edge that the rule lines
    ''' and the last column stretch to, and endOfTop is both the input start position and the output
    ''' end position.
    ''' </summary>
    Private Sub print_請求書または領収書_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal seikyusyoData As cデータ_請求_利用者請求書,
 ByVal printWidth As Integer, ByVal i印刷開始_行インデックス As Integer, ByRef endOfTop As Integer)

        Dim cnt As Integer
        Dim r, left_開始位置, height_byou, width_サービス内容_種類, width_単位数, width_回数, width_請求単位数, width_単価etc, width_保険請求額 As Integer

        Dim sp1() As String = New String(0) {}
        Dim celBase As c印刷_Cell, cel As c印刷_Cell

        Dim watermarkColor As Integer = RGB(212, 212, 212)

        '0-------------->X
        '|
        '|
        '|
        '|
        '|
        '↓
        'Y

        '印刷スタート位置
        '左より
        left_開始位置 = 10  '左から、ＸＸＸの2行目開始位置
        'トップから
        height_byou = 61  '行ピッチ(縦)

        ' The six fixed widths add up to 1390; the user-charge column has no fixed width and
        ' instead runs from its own left edge to printWidth.
        width_サービス内容_種類 = 490       'サービス内容／種類、２行目
        width_単位数 = 120       '単位、 123456
        width_回数 = 120         '回数
        width_請求単位数 = 220    '請求単位数
        width_単価etc = 220      '単価    \999,999.00
        width_保険請求額 = 220     '保険請求額

        Dim top As Integer

        ' Leaves a 30-unit gap below whatever was printed above the table.
        top = endOfTop + 30

        ' Template cell for the first column: it is added to pdList with no text and zero height,
        ' and serves as the source for the first row's downward copy.
        celBase = New c印刷_Cell
        pdList.Add(celBase)

        cel = celBase
        With cel
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .NoFrame = True
            .left = left_開始位置 + 30
            .top = top
            .width = width_サービス内容_種類
            .height = 0
        End With
        cel = celBase

        Dim fontsize As Integer = 11

        ' Always makes mページ内行数 rows, whether or not the data list has that many.
        For cnt = 0 To mページ内行数 - 1

            r = i印刷開始_行インデックス + cnt

            Dim wc1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ = Nothing
            ' Rows beyond the end of the data list are replaced by a new empty row object, so the
            ' page still gets its full set of rows.
            If seikyusyoData.行ごとの請求データ_リスト.Count <= r Then
                wc1行分データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
            Else
                wc1行分データ = seikyusyoData.行ごとの請求データ_リスト(r)
            End If

            ' The copy is made downward from cel, which holds the previous row's first cell (or
            ' the template on the first pass).
            celBase = celBase.CellCopy(cel, pdList, en.印刷セル_コピー方向.下, 1)

            With celBase
                .FontName = "ＭＳ ゴシック"
                .Fontsize = fontsize
                ' Heading rows print the column title; the three other heading kinds also reset
                ' the width, since the cell is copied from the previous row.
                If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                    .Text1 = "サービス内容／種類"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                        OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                        OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                    .Text1 = "サービス内容／種類"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左
                    .width = width_サービス内容_種類
                Else
                    .Fontsize = fontsize
                    .FontName = "ＭＳ Ｐゴシック"
                    ' Splits the service name at carriage returns; ReDim Preserve then forces
                    ' exactly two elements, dropping any third line or adding an empty second
                    ' element that still compares equal to "".
                    sp1 = Split(wc1行分データ.サービス名称, vbCr)
                    ReDim Preserve sp1(1)
                    .Text1 = sp1(0)

                    ' Shrinks the font by byte length: over 22 bytes gives 10pt, 27 to 30 gives
                    ' 8pt, and over 30 gives 7pt, so a 28-byte name prints at 8pt.
                    If 22 < fc.s文字関係.ByteLengthFromString(.Text1) Then

                        '文字数がオーバーしたら印字サイズを小さくする
                        .Fontsize = 10
                        If fc.s文字関係.ByteLengthFromString(.Text1) > 30 Then
                            .Fontsize = 7
                        ElseIf 26 < fc.s文字関係.ByteLengthFromString(.Text1) Then
                            .Fontsize = 8
                        End If
                    End If

                    ' With supplementary information the name moves to two separate cells below,
                    ' so this cell is blanked; a single space rather than "" keeps the cel.Text1
                    ' <> "" check true, so the amount columns still print.
                    If "" <> wc1行分データ.補足情報 Then
                        .Text1 = " "
                        .Text2 = ""
                    End If
                    ' Total rows wrap the name in 【】 and never show the second name line.
                    If wc1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                        .Text1 = "【" & .Text1 & "】"
                    Else
                        ' The second line of the name goes into Text2, indented two spaces and in
                        ' parentheses.
                        If sp1(1) <> "" Then
                            .Text2 = Space(2) & "(" & sp1(1) & ")"
                        End If
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左

                End If
                .NoFrame = True
                .height = height_byou
            End With
            ' cel now anchors this row: the supplementary cells, the rule line and the first
            ' amount column are all copied from it.
            cel = celBase

            ' Stacks two small cells over the row: the name raised by 10, then the supplementary
            ' text 28 below that, which is 18 below the row top.
            If "" <> wc1行分データ.補足情報 Then
                celBase = cel.CellCopy(pdList, en.印刷セル_コピー方向.なし)
                With celBase
                    .top = .top - 10
                    .Fontsize = 8
                    .NoFrame = True
                    .Text1 = sp1(0)
                End With
                celBase = celBase.CellCopy(pdList, en.印刷セル_コピー方向.なし)
                With celBase
                    .top = .top + 28
                    ' The supplementary text is cut to 38 half-width characters so it fits within
                    ' the first column.
                    .Text1 = Space(2) & "(" & fc.s文字関係.Mid_半角文字数指定(wc1行分データ.補足情報, 38, True) & ")"
                End With
            End If

            ' Headers whose name contains 保険外 get an extra cell starting 400 to the right and
            ' running to the right edge, with 6pt right-aligned empty text.
            If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_ヘッダ Then
                If InStr(wc1行分データ.サービス名称, "保険外") > 0 Then
                    celBase = cel.CellCopy(pdList, en.印刷セル_コピー方向.なし)
                    With celBase
                        .left = .left + 400
                        .width = printWidth - .left
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右 : .FontName = "ＭＳ ゴシック"
                        .Fontsize = 6

                        .Text1 = ""

                    End With
                End If
            End If

            celBase = cel
            ' Every row with a category other than なし gets a bold zero-height rule line across to
            ' the right edge.
            If Not wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.なし Then
                '線
                celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.なし, 1)
                With celBase
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .AttrLine = True : .FrameBold = 1
                    .NoFrame = False
                    ' The -10 and +10 cancel out, so the line sits exactly at the bottom edge of
                    ' the row (top + 61).
                    .top = (.top + .height - 10) + 10
                    .height = 0

                    .width = printWidth - .left

                End With
                celBase = cel
            End If

            ' Amount columns are only produced when the first column has text, so empty padding
            ' rows and ヘッダ rows stay blank to the right.
            If cel.Text1 <> "" Then

                If wc1行分データ.見出し明細情報区分 <> en.利用者請求書_見出し明細情報区分.見出し_ヘッダ Then
                    ' Each column cell is copied rightward from the previous column's cell, which
                    ' keeps the chain in the order listed.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase
                        .Fontsize = fontsize
                        .FontName = "ＭＳ ゴシック"
                        .width = width_単位数
                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "単位"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                                Or wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 Then
                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "課金時間  "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            If wc1行分データ.明細または合計 <> en.利用者請求書_行区分.合計行 Then
                                ' The "#,###" format prints nothing for zero, so a zero unit count
                                ' leaves the cell blank.
                                .Text1 = Format(wc1行分データ.単位, "#,###") & " "
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                            ' Converts charge minutes to hours and minutes: 135 gives Fix(2.25) =
                            ' 2 hours and 15 minutes, printed as " 2時間15分".
                            Dim iHour As Integer = Fix(wc1行分データ.保険外サービス用_課金時間 / 60)
                            Dim iMinits As Integer = wc1行分データ.保険外サービス用_課金時間 Mod 60
                            Dim WK課金時間 As String
                            WK課金時間 = Right(" " & iHour, 2) & "時間" & Format(iMinits, "00") & "分"


                            ' Time makes no sense for per-visit, per-day or per-month charges, so
                            ' dashes replace it.
                            If wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.回 OrElse
                                wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.日 OrElse
                                wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.月 Then
                                WK課金時間 = "-----    "

                            End If
                            .Text1 = WK課金時間 & "    "
                            .Fontsize = 7
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        End If
                    End With
                    ' Count column: blank for 支給限度基準 rows, total rows, rows flagged not to print a
                    ' count, and counts of zero or less.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase
                        .Fontsize = fontsize
                        .width = width_回数
                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "回数 "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        Else

                            '支給限度基準(**)、
                            If InStr(wc1行分データ.サービス名称, "支給限度基準") > 0 Then
                            Else
                                If wc1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                Else
                                    If wc1行分データ.Is回数を印刷しない Then
                                    ElseIf 0 < wc1行分データ.回数 Then
                                        ' The suffix follows the non-insurance charge unit; any
                                        ' other unit, including rows that are not non-insurance,
                                        ' prints 回.
                                        If wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.日 Then
                                            .Text1 = Format(wc1行分データ.回数, "#,###") & "日 "
                                        ElseIf wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.月 Then
                                            .Text1 = Format(wc1行分データ.回数, "#,###") & "月 "
                                        Else
                                            .Text1 = Format(wc1行分データ.回数, "#,###") & "回 "

                                        End If
                                        .TextAlignH = en.印刷セル_テキスト印刷位置.右
                                    End If
                                End If
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        End If

                    End With
                    ' Billed units are printed for care service detail rows whether or not they
                    ' are totals, and for the two special total categories.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase
                        .width = width_請求単位数


                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "請求単位数"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 Then
                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then
                            .Text1 = Format(wc1行分データ.請求単位数, "##,###") & " "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療 Then
                            .Text1 = Format(wc1行分データ.請求単位数, "##,###") & " "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右


                        End If

                    End With
                    ' Unit price column; the format, padding and suffix chosen depend on the row
                    ' kind.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase
                        .width = width_単価etc
                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "単位数単価"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                            OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then
                            .Text1 = "単価    "
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        Else

                            ' Total rows show a nonzero unit price with two decimals, so 10.9
                            ' prints as "\10.90 ".
                            If wc1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                If wc1行分データ.単位数単価 <> 0 Then
                                    .Text1 = "\" & Format(wc1行分データ.単位数単価, "##.00") & Space(1)
                                    .TextAlignH = en.印刷セル_テキスト印刷位置.右
                                End If
                            Else
                                If InStr(wc1行分データ.サービス名称, "支給限度基準") > 0 Then
                                Else
                                    If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 _
                                        OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                                        If wc1行分データ.単位数単価 <> 0 Then
                                            ' Whole-yen prices get three extra spaces in place of
                                            ' ".00", so right-aligned integers line up with the
                                            ' two-decimal prices in other rows.
                                            .Text1 = "\" & Format(wc1行分データ.単位数単価, "###,###") & Space(3) & Space(1)
                                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                                        End If

                                    ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 _
                                        OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療 Then
                                        If wc1行分データ.単位数単価 <> 0 Then
                                            .Text1 = "\" & Format(wc1行分データ.単位数単価, "##.00") & Space(1)
                                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                                        End If
                                    ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                                        ' Default per-hour suffix, replaced by a per-unit suffix
                                        ' or a per-step-minutes suffix below.
                                        Dim WK課金単位 As String = "／時間"

                                        If wc1行分データ.Is回数を印刷しない Then
                                            WK課金単位 = "／--　"
                                        Else

                                            If wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.回 Then
                                                WK課金単位 = "／回　"
                                            ElseIf wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.日 Then
                                                WK課金単位 = "／日　"
                                            ElseIf wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.月 Then
                                                WK課金単位 = "／月　"
                                            Else
                                                ' A step of 1 to 59 minutes prints as per-step
                                                ' pricing, such as "／30分"; steps outside that range
                                                ' keep "／時間".
                                                If 0 < wc1行分データ.保険外サービス用_刻み単位 AndAlso wc1行分データ.保険外サービス用_刻み単位 < 60 Then
                                                    WK課金単位 = "／" & wc1行分データ.保険外サービス用_刻み単位 & "分"
                                                End If
                                            End If
                                        End If


                                        If wc1行分データ.Is回数を印刷しない Then
                                            .Text1 = ""
                                        Else

                                            ' Left-pads with spaces and keeps the rightmost 15
                                            ' characters: a price of 1500 with a 30-minute step
                                            ' becomes "\1,500／30分" (11 characters) with four
                                            ' leading spaces.
                                            .Text1 = .Text1 & Right(Space(10) & "\" & Format(wc1行分データ.単位数単価, "##,##0") & WK課金単位, 15)
                                        End If
                                        .TextAlignH = en.印刷セル_テキスト印刷位置.右

                                    End If
                                End If
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        End If
                    End With

                    ' Insurance claim column; among detail rows, only care service totals show an
                    ' amount here.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase
                        .width = width_保険請求額
                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス Then
                            .Text1 = "保険請求額"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 Then

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then

                            .Text1 = ""

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス Then

                            If wc1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 Then
                                .Text1 = "\" & Format(wc1行分データ.保険請求額, "##,###,##0") & " "
                                .TextAlignH = en.印刷セル_テキスト印刷位置.右
                            End If

                        ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                            If wc1行分データ.保険外サービス用_課金単位 = en.保険外サービス_課金単位.回 Then
                                .Text1 = ""
                            Else
                            End If

                        End If
                    End With

                    ' Last column, from its left edge to printWidth.
                    celBase = celBase.CellCopy(celBase, pdList, en.印刷セル_コピー方向.右, 1)
                    With celBase

                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = fontsize
                        .width = printWidth - .left

                        If wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_介護保険サービス _
                         OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_その他の費用 _
                         OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_タイプ3 _
                         OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_保険外サービス Then

                            .Text1 = "利用者負担額"
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右

                        Else
                            Dim 利用者負担額 As Integer = 0

                            ' A user charge is printed only for total rows and for excess,
                            ' incidental, non-insurance, special-treatment and specific-treatment
                            ' rows; other detail rows leave it blank.
                            If wc1行分データ.明細または合計 = en.利用者請求書_行区分.合計行 OrElse
                                wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 OrElse
                                wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス OrElse
                                wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス OrElse
                                wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 OrElse
                                wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特定治療 Then

                                ' A name containing 支給限度基準 takes the invoice-wide fully self-paid
                                ' total, and that check comes before the category checks.
                                If InStr(wc1行分データ.サービス名称, "支給限度基準") > 0 Then
                                    利用者負担額 = seikyusyoData.合計_利用者負担額_全額自費分
                                ElseIf wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 OrElse wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス OrElse
                                    wc1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then

                                    利用者負担額 = wc1行分データ.利用者負担額
                                Else
                                    ' When the insured-person number starts with "H", the
                                    ' insured-portion charge prints as zero.
                                    If "H" = Mid(seikyusyoData.被保険者番号, 1, 1) Then
                                        利用者負担額 = 0
                                    Else
                                        利用者負担額 = wc1行分データ.利用者負担額_保険対象分
                                    End If
                                End If

                                .Text1 = "\" & Format(利用者負担額, "##,###,##0") & " "
                                ' Adds each printed charge to a running total on the invoice data,
                                ' so the sum of the table can be checked against it.
                                seikyusyoData.Debug検証用_FCフォーマット明細行の利用者負担額_合計 += 利用者負担額
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.右
                        End If

                    End With
                End If

            End If

            ' celBase is either the row's first cell or its last column cell, so top becomes that
            ' cell's top plus one row pitch of 61.
            top = celBase.top + height_byou
        Next

        i印刷開始_行インデックス = i印刷開始_行インデックス + cnt - 1
        ' Hands back the position just below the last row, so the caller can place the next block
        ' there.
        endOfTop = top

    End Sub


End Class
