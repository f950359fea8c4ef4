' Builds the printed pages of the waiting-list priority report as lists of c印刷_Cell objects, one
' list per page, and shows them in a landscape c印刷プレビュー. A header routine lays out the title, the
' current filter checkbox states and a row of column-title cells, and hands those cells back
' ByRef. A detail routine then copies each of those cells downward for every waiting person,
' replacing the caller's references each time, so every row is positioned from the row above it. A
' footer routine closes each page with a page number and a grey band. There are two header/detail
' layouts, renvomex and valtatra, with different columns.
Imports FCLib
Imports FCLib.fc.s文字関係
Partial Public Class c施設利用管理_一覧
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Header for the renvomex layout. Every ByRef cell is overwritten with a new column-title
    ''' cell, and the caller must pass these same variables to print明細_renvomex_特養, which uses them
    ''' as the templates for the first data row. The columns are chained left to right from x = 10,
    ''' and their widths add up to 60+100+250+70+120+160+180+180+170+6×200+50 = 2540.
    ''' </summary>
    Private Sub printヘッダ_renvomex_特養(pdList As List(Of c印刷_Cell), left As Integer, top As Integer, printWidth As Integer,
                                     ByRef 番号Cell As c印刷_Cell, ByRef 点数Cell As c印刷_Cell, ByRef 利用者名Cell As c印刷_Cell,
                                     ByRef 性別Cell As c印刷_Cell, ByRef 介護度Cell As c印刷_Cell, ByRef 不適応行動Cell As c印刷_Cell,
                                     ByRef 利用率Cell As c印刷_Cell, ByRef 介護者年齢Cell As c印刷_Cell, ByRef 介護負担Cell As c印刷_Cell,
                                     ByRef 障害_疾病Cell As c印刷_Cell, ByRef 介護者就労Cell As c印刷_Cell, ByRef 育児_病気Cell As c印刷_Cell,
                                     ByRef 介護者意欲Cell As c印刷_Cell, ByRef 同居の補助Cell As c印刷_Cell, ByRef 別居の補助Cell As c印刷_Cell,
                                     ByRef 近隣協力Cell As c印刷_Cell, ByRef 申込み状態Cell As c印刷_Cell)

        Dim c As New c印刷_Cell
        ' The title cell is built first, and the two option lines below are copied from it, so
        ' they start from its settings before being moved and restyled.
        c = c.CreateタイトルCell(pdList, "施設利用管理 待機者優先一覧", left, printWidth - left, 14, "ＭＳ ゴシック",
                                 50, 14, 50, 230)
        ' The copy is repositioned right away to top 30, left 10, with no frame and a small font,
        ' so the copy direction only matters for settings the code does not override.
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.上)
        With c
            .top = 30
            .left = 10
            .height = 30
            .NoFrame = True
            .FontSet(7)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            ' Each filter checkbox prints as ■ when checked and □ when not, so the printout
            ' records which filters produced the list.
            .Text1 = _
        IIf(mChk未入力ありの待機者は表示する.Checked, "■", "□") & " 未入力有りの待機者を表示する   " & _
IIf(mChk男性.Checked, "■", "□") & " 男性  " & IIf(mChk女性.Checked, "■", "□") & " 女性"
        End With
        ' The second option line is copied downward from the first, keeping its font, alignment
        ' and frame settings, and only its text is replaced.
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .Text1 = _
        IIf(mChk面談待ち.Checked, "■", "□") & " 面談待ち  " & _
        IIf(mChk判定会待ち.Checked, "■", "□") & " 判定会待ち  " & _
        IIf(mChk入所待ち.Checked, "■", "□") & " 入所待ち  "
        End With

        番号Cell = New c印刷_Cell(pdList, 10, top, 0, 50, Color.White, "", en.印刷_枠指定.無し)
        ' The 番号 cell is the anchor for the whole header row: every later column is copied to the
        ' right from its neighbour, so changing its top or left shifts all the columns.
        With 番号Cell
            .width = 60
            .Text1 = "番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .NoFrame = True
        End With
        点数Cell = 番号Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 点数Cell
            .width = 100
            .Text1 = "点数"
        End With
        利用者名Cell = 点数Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 利用者名Cell
            .width = 250
            .Text1 = "利用者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        性別Cell = 利用者名Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 性別Cell
            .width = 70
            .Text1 = "性別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
        End With
        介護度Cell = 性別Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護度Cell
            .width = 120
            .Text1 = "介護度"
        End With
        不適応行動Cell = 介護度Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 不適応行動Cell
            .width = 160
            .Text1 = "不適応行動"
        End With
        利用率Cell = 不適応行動Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 利用率Cell
            .width = 180
            .Text1 = "利用率"
        End With
        介護者年齢Cell = 利用率Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護者年齢Cell
            .width = 180
            .Text1 = "介護者年齢"

        End With
        介護負担Cell = 介護者年齢Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護負担Cell
            .width = 170
            .Text1 = "介護負担"

        End With
        障害_疾病Cell = 介護負担Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 障害_疾病Cell
            .width = 200
            .Text1 = "障害・疾病"

        End With
        介護者就労Cell = 障害_疾病Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護者就労Cell
            .width = 200
            .Text1 = "介護者就労"

        End With
        育児_病気Cell = 介護者就労Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 育児_病気Cell
            .width = 200
            .Text1 = "育児・病気"

        End With
        介護者意欲Cell = 育児_病気Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護者意欲Cell
            .width = 200
            .Text1 = "介護者意欲"

        End With
        同居の補助Cell = 介護者意欲Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 同居の補助Cell
            .width = 200
            .Text1 = "同居の補助"

        End With
        別居の補助Cell = 同居の補助Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 別居の補助Cell
            .width = 200
            .Text1 = "別居の補助"

        End With
        近隣協力Cell = 別居の補助Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 近隣協力Cell
            .width = 200
            .Text1 = "近隣協力"

        End With
        申込み状態Cell = 近隣協力Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 申込み状態Cell
            .width = 50
            .Text1 = "状態"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
    End Sub

    ''' <summary>
    ''' Adds one data row. Each ByRef cell is copied downward from the cell the caller passed in,
    ''' and the copy then replaces the caller's variable. The next call therefore stacks its row
    ''' under this one. 行番号 is the 1-based position shown in the 番号 column.
    ''' </summary>
    Private Sub print明細_renvomex_特養(pdList As List(Of c印刷_Cell), printWidth As Integer, itemData As c一覧表示_データクラス, isTopOfページ As Boolean, 行番号 As Integer,
                                   ByRef 番号Cell As c印刷_Cell, ByRef 点数Cell As c印刷_Cell, ByRef 利用者名Cell As c印刷_Cell, ByRef 性別Cell As c印刷_Cell,
                                   ByRef 介護度Cell As c印刷_Cell, ByRef 不適応行動Cell As c印刷_Cell, ByRef 利用率Cell As c印刷_Cell,
                                   ByRef 介護者年齢Cell As c印刷_Cell, ByRef 介護負担Cell As c印刷_Cell, ByRef 障害_疾病Cell As c印刷_Cell,
                                   ByRef 介護者就労Cell As c印刷_Cell, ByRef 育児_病気Cell As c印刷_Cell, ByRef 介護者意欲Cell As c印刷_Cell,
                                   ByRef 同居の補助Cell As c印刷_Cell, ByRef 別居の補助Cell As c印刷_Cell, ByRef 近隣協力Cell As c印刷_Cell,
                                   ByRef 申込み状態Cell As c印刷_Cell)
        ' On the first row of a page, every cell is pushed 30 units further down, which leaves a
        ' gap under the column titles. Later rows get no extra offset.
        Dim topWk As Integer = 0
        If isTopOfページ Then
            topWk += 30
        End If

        番号Cell = 番号Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ' The number is right-aligned with a trailing space, so for example 行番号 7 prints as "7 "
        ' against the right edge of the column.
        With 番号Cell
            .top += topWk
            .Text1 = 行番号 & " "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
        End With
        点数Cell = 点数Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 点数Cell
            .top += topWk
            ' A null score prints as "--点 ". Otherwise the score is followed by 点, so 45 prints as
            ' "45点 ".
            .Text1 = IIf(isNullInt(itemData.施設利用_待機者優先_評価基準点数) = True, "--", itemData.施設利用_待機者優先_評価基準点数) & "点 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
        End With
        利用者名Cell = 利用者名Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 利用者名Cell
            .top += topWk
            ' The name is passed through Mid_半角文字数指定 with 13 as its limit, so its printed length
            ' depends on that function.
            .Text1 = Mid_半角文字数指定(itemData.利用者キャッシュデータ.simei, 13, True)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        性別Cell = 性別Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 性別Cell
            .top += topWk
            .Text1 = itemData.利用者キャッシュデータ.seibetu
        End With
        介護度Cell = 介護度Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護度Cell
            .top += topWk
            ' The word 又は is removed from the care-level text, so a value such as "A又はB" prints as
            ' "AB". The 利用率 and 介護者の就労 columns get the same treatment, and the other score columns
            ' print their text as is.
            .Text1 = Replace(itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護度, "又は", "")
        End With
        不適応行動Cell = 不適応行動Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 不適応行動Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_不適応行動
        End With

        利用率Cell = 利用率Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 利用率Cell
            .top += topWk
            .Text1 = Replace(itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_利用率, "又は", "")
        End With

        介護者年齢Cell = 介護者年齢Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護者年齢Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の年齢
        End With
        介護負担Cell = 介護負担Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護負担Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護負担
        End With
        障害_疾病Cell = 障害_疾病Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 障害_疾病Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の障害_疾病
        End With
        介護者就労Cell = 介護者就労Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護者就労Cell
            .top += topWk
            .Text1 = Replace(itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の就労, "又は", "")
        End With
        育児_病気Cell = 育児_病気Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 育児_病気Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_育児_家族の病気
        End With

        介護者意欲Cell = 介護者意欲Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護者意欲Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の意欲
        End With
        同居の補助Cell = 同居の補助Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 同居の補助Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_同居家族の補助
        End With
        別居の補助Cell = 別居の補助Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 別居の補助Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_別居家族の補助
        End With
        近隣協力Cell = 近隣協力Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 近隣協力Cell
            .top += topWk
            .Text1 = itemData.施設利用_待機者優先_千葉県市川市準拠_点数データ_近隣者の協力
        End With
        申込み状態Cell = 申込み状態Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 申込み状態Cell
            .top += topWk
            .Text1 = itemData.施設利用_申込み状態
            ' The status is shortened by its first match, checked in this order: 面談, 判定会, 入所, 他. A
            ' status containing both 面談 and 入所 therefore prints as "面談". A status matching none of
            ' these prints unchanged.
            If 0 < InStr(.Text1, "面談") Then
                .Text1 = "面談"
            ElseIf 0 < InStr(.Text1, "判定会") Then
                .Text1 = "判定"
            ElseIf 0 < InStr(.Text1, "入所") Then
                .Text1 = "入所"
            ElseIf 0 < InStr(.Text1, "他") Then
                .Text1 = "その他"
            End If
        End With


        ' A 1-unit black line is drawn under the row, from the 番号 column's left edge to
        ' printWidth, then raised by 5 so it sits just inside the row's bottom.
        With 番号Cell.CellCreate直線(pdList, 番号Cell.left, 番号Cell.top + 番号Cell.height, printWidth - 番号Cell.left, 1, en.印刷セル_線色.黒)
            .top -= 5
        End With

    End Sub


    ''' <summary>
    ''' Page footer. It draws a bottom-framed cell at the given top, spanning from x = 10 to
    ''' printWidth, with the page number centred in it, for example "- 3 -".
    ''' </summary>
    Private Sub printフッタ(pdList As List(Of c印刷_Cell), top As Integer, printWidth As Integer, pageNo As Integer)
        Dim c As New c印刷_Cell(pdList, 10, top, printWidth - 10, 50, Color.White, "", en.印刷_枠指定.下のみ)
        With c
            .Text1 = "- " & pageNo & " -"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
        End With
        ' A light grey band 20 high is placed 30 above the footer's top. With top = 1750 it spans
        ' 1720 to 1740.
        c.Create帯Cell(pdList, 10, top - 30, printWidth - 10, 20, Color.FromArgb(230, 230, 230))

    End Sub

    ''' <summary>
    ''' Prints the valtatra layout. It walks 表示データリスト in order, starts a new page every 30 rows, and
    ''' collects each finished page into PrintDataListOfList before showing the preview.
    ''' </summary>
    Private Sub print待機者優先一覧_valtatra_特養()
        ' PrintDataListOfList is rebuilt from scratch on every call. Each inner list holds all the
        ' cells of one page, and c is the page currently being filled.
        PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim printWidth As Integer = 2750
        Dim c As New List(Of c印刷_Cell)

        ' HeaderTop is where the column titles start, and BottomLimit is the top of the footer
        ' cell. rowHeight is used here as a row count per page (30), not as a height.
        Dim left As Integer = 10, HeaderTop As Integer = 110, BottomLimit As Integer = 1750, rowHeight As Integer = 30
        Dim yTop As Integer = 0, page As Integer = 0
        Dim 番号Cell As New c印刷_Cell
        Dim 点数Cell As c印刷_Cell = Nothing
        Dim 利用者名Cell As c印刷_Cell = Nothing
        Dim 性別Cell As c印刷_Cell = Nothing
        Dim 介護度Cell As c印刷_Cell = Nothing
        Dim 介護者の有無Cell As c印刷_Cell = Nothing
        Dim 介護者の氏名Cell As c印刷_Cell = Nothing
        Dim 介護者の続柄Cell As c印刷_Cell = Nothing
        Dim 介護者の状況Cell As c印刷_Cell = Nothing
        Dim 日常生活自立度Cell As c印刷_Cell = Nothing
        Dim 問題行動の程度Cell As c印刷_Cell = Nothing
        Dim 家族等の介護能力Cell As c印刷_Cell = Nothing
        Dim 生活の場所Cell As c印刷_Cell = Nothing
        For i As Integer = 0 To 表示データリスト.Count - 1
            ' A new page starts before the first row (page = 0) and whenever yTop has counted down
            ' to 0.
            If 0 = page OrElse 0 = yTop Then

                ' Before the first page there is nothing to close. On later pages, the filled page
                ' gets its footer and is stored, and a fresh list is started for the new page.
                If 0 < page Then
                    printフッタ(c, BottomLimit, printWidth, page)
                    PrintDataListOfList.Add(c) : c = New List(Of c印刷_Cell)
                Else
                End If
                page += 1
                ' yTop is reset to 30, which is also how the detail call learns it is printing the
                ' first row on the page.
                yTop = rowHeight
                printヘッダ_valtatra_特養(c, left, HeaderTop, printWidth, 番号Cell,
                                          点数Cell, 利用者名Cell, 性別Cell,
                                          介護度Cell, 介護者の有無Cell, 介護者の氏名Cell,
                                          介護者の続柄Cell, 介護者の状況Cell, 日常生活自立度Cell,
                                          問題行動の程度Cell, 家族等の介護能力Cell, 生活の場所Cell)
            End If
            ' yTop = rowHeight is True only for the first row after a header, which triggers the
            ' extra 30-unit offset. i + 1 makes the printed numbering start at 1 and continue
            ' across pages.
            print明細_valtatra_特養(c, printWidth, 表示データリスト(i), yTop = rowHeight, i + 1, 番号Cell,
                                    点数Cell, 利用者名Cell, 性別Cell,
                                    介護度Cell, 介護者の有無Cell, 介護者の氏名Cell,
                                    介護者の続柄Cell, 介護者の状況Cell, 日常生活自立度Cell,
                                    問題行動の程度Cell, 家族等の介護能力Cell, 生活の場所Cell)
            ' Counting down one per row gives 30 rows per page. Rows 1 to 30 go on page 1, and row
            ' 31 triggers the footer and header for page 2.
            yTop -= 1
        Next
        ' Closes the last page. When 表示データリスト is empty no header is ever drawn, c stays empty, and
        ' no page is added.
        If 0 < c.Count Then
            printフッタ(c, BottomLimit, printWidth, page)
            PrintDataListOfList.Add(c)
        End If
        ' The preview is landscape and is given the page range 0 to Count − 1. With no pages this
        ' becomes 0 to −1.
        With New c印刷プレビュー(en.印刷_方向.横, "待機者優先一覧")
            .Show(0, PrintDataListOfList.Count - 1)
        End With
    End Sub
    ''' <summary>
    ''' Header for the valtatra layout. The title and filter lines are the same as in the renvomex
    ''' header, but the column set differs. As there, the ByRef cells become the templates that the
    ''' detail routine copies downward.
    ''' </summary>
    Private Sub printヘッダ_valtatra_特養(pdList As List(Of c印刷_Cell), left As Integer, top As Integer, printWidth As Integer,
                                     ByRef 番号Cell As c印刷_Cell, ByRef 点数Cell As c印刷_Cell, ByRef 利用者名Cell As c印刷_Cell,
                                     ByRef 性別Cell As c印刷_Cell, ByRef 介護度Cell As c印刷_Cell, ByRef 介護者の有無Cell As c印刷_Cell,
                                     ByRef 介護者の氏名Cell As c印刷_Cell, ByRef 介護者の続柄Cell As c印刷_Cell, ByRef 介護者の状況Cell As c印刷_Cell,
                                     ByRef 日常生活自立度Cell As c印刷_Cell, ByRef 問題行動の程度Cell As c印刷_Cell, ByRef 家族等の介護能力Cell As c印刷_Cell,
                                     ByRef 生活の場所Cell As c印刷_Cell)

        Dim c As New c印刷_Cell
        c = c.CreateタイトルCell(pdList, "施設利用管理 待機者優先一覧", left, printWidth - left, 14, "ＭＳ ゴシック",
                                 50, 14, 50, 230)
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.上)
        With c
            .top = 30
            .left = 10
            .height = 30
            .NoFrame = True
            .FontSet(7)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
            .Text1 = _
        IIf(mChk未入力ありの待機者は表示する.Checked, "■", "□") & " 未入力有りの待機者を表示する   " & _
IIf(mChk男性.Checked, "■", "□") & " 男性  " & IIf(mChk女性.Checked, "■", "□") & " 女性"
        End With
        c = c.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With c
            .Text1 = _
        IIf(mChk面談待ち.Checked, "■", "□") & " 面談待ち  " & _
        IIf(mChk判定会待ち.Checked, "■", "□") & " 判定会待ち  " & _
        IIf(mChk入所待ち.Checked, "■", "□") & " 入所待ち  "
        End With

        番号Cell = New c印刷_Cell(pdList, 10, top, 0, 50, Color.White, "", en.印刷_枠指定.無し)
        With 番号Cell
            .width = 60
            .Text1 = "番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
            .NoFrame = True
        End With
        点数Cell = 番号Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 点数Cell
            .width = 100
            .Text1 = "点数"
        End With
        利用者名Cell = 点数Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 利用者名Cell
            .width = 250
            .Text1 = "利用者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With
        性別Cell = 利用者名Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 性別Cell
            .width = 90
            .Text1 = "性別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.中央
        End With
        介護度Cell = 性別Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護度Cell
            .width = 200
            .Text1 = "介護度"
        End With
        介護者の有無Cell = 介護度Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 介護者の有無Cell
            .width = 200
            .Text1 = "介護者の有無"
        End With
        介護者の状況Cell = 介護者の有無Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' 介護者の状況 is the widest column at 630, and it follows 介護者の有無 directly.
        With 介護者の状況Cell
            .width = 630
            .Text1 = "介護者の状況"
        End With
        日常生活自立度Cell = 介護者の状況Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 日常生活自立度Cell
            .width = 260
            .Text1 = "日常生活自立度"
        End With
        問題行動の程度Cell = 日常生活自立度Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' No width is set for 問題行動の程度, 家族等の介護能力 or 生活の場所, so each of them takes whatever width the
        ' copy from its left neighbour carries.
        With 問題行動の程度Cell
            .Text1 = "問題行動の程度"

        End With
        家族等の介護能力Cell = 問題行動の程度Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 家族等の介護能力Cell
            .Text1 = "家族等の介護能力"

        End With

        生活の場所Cell = 家族等の介護能力Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With 生活の場所Cell
            .Text1 = "生活の場所"
        End With
    End Sub

End Class
