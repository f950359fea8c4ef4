' Lays out a one-page summary sheet of residents as a list of print cells. A single pass over
' List_CydaTec_PrintData first sorts each record by gender into counts, running sums and keyed c集計
' lists. Only after that are the cells for the title, five numbered tables, the page label and the
' footer appended to pageDataList, reading those tallies. Each table is built by chaining CellCopy
' calls from the current cell, while a saved anchor cell (cellbackup) lets the code go back to a
' column or lay extra text cells over a framed one, and 行top carries the bottom edge of one row to
' the top of the next. Section tops, column widths, the row height, the print date, the selected
' month and the office details all come from members outside this method, and because headers and
' data rows are separate call chains, each data row must repeat its header's column order and
' widths.
Imports FCLib

Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' home:施設版:一覧:施設実績管理_一覧.vb 2016/12/19
    ''' [機能]　Rev001. 実績管理表_在所者集計表の印刷
    ''' 出典　実績管理_一覧.vb
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class c印刷_在所者集計表印刷
        Inherits cデータ_基本

        ''' <summary>
        ''' Takes the output list pageDataList, the print area width printWidth and the records to
        ''' summarise. Nothing is returned: the result is the cells appended to pageDataList in call
        ''' order. The tallies are built first, then the page is written top to bottom: title block,
        ''' section 1 counts, section 2 prior situation, section 3 care level, section 4 application
        ''' category, section 5 averages, and finally the page label and footer. Cells made by
        ''' CellCopy are never passed to pageDataList.Add here; the list is handed to CellCopy with
        ''' each call instead.
        ''' </summary>
        Private Sub print_在所者集計表(ByVal pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal List_CydaTec_PrintData As List(Of 在所者集計データ))
#Region " 変数定義 "
            ' cell is the moving cursor that each CellCopy chains from, so whichever cell it holds
            ' decides where the next column or row lands.
            Dim cell As c印刷_Cell
            ' cellbackup keeps an anchor to return to, such as the 男性 label in section 1, or it
            ' holds the overlay text cells stacked over a framed header cell so that the cursor
            ' itself does not move.
            Dim cellbackup As c印刷_Cell
            Dim cellbackup2 As c印刷_Cell
            ' Left edge of the gray band drawn under the title; it is set to 0 here and is not
            ' changed anywhere in the method.
            Dim left1ren As Integer = 0
            Dim work(0) As String
            ' One colour is shared by the title band and the footer band, so changing this value
            ' recolours both.
            Dim cBrush背景色 As Color = mPrintBackColor_Gray
            ' Y position of the next row. After each header or data row it becomes that row's top
            ' plus its height, so each following row starts exactly at the previous bottom edge.
            Dim 行top As Integer

            ' Head counts per gender. They are the divisors for every average in section 5 and are
            ' added together for the section 1 total.
            Dim 男性人数 As Integer = 0
            Dim 女性人数 As Integer = 0
            ' Running sums of the age values for each gender; section 5 divides them by the
            ' matching head count.
            Dim 男性年齢 As Integer = 0
            Dim 女性年齢 As Integer = 0

            ' Tally lists filled by c集計.Add and read back by c集計.Get件数 (count for one key) and
            ' c集計.Get合計 (total for the list). The first pair is filled in the loop but is not read
            ' by any table below.
            Dim 男性検索集計 As New List(Of c集計)
            Dim 女性検索集計 As New List(Of c集計)

            ' Keyed by the full 入所前の状況 text; read by the section 2 table, whose lookups use
            ' literals such as "1.居宅".
            Dim 男性検索集計_入所前の状況 As New List(Of c集計)
            Dim 女性検索集計_入所前の状況 As New List(Of c集計)
            ' Sums of days in the facility, counted inclusively up to getumatu; section 5 divides
            ' them by the head count for days and additionally by 30 for months.
            Dim 男性入所日数 As Integer = 0     '５．平均情報       
            Dim 女性入所日数 As Integer = 0     '５．平均情報       

            ' Keyed by the 要介護度 text; read by section 3 with literals such as "要介護１", which use
            ' full-width digits.
            Dim 男性検索集計_要介護度 As New List(Of c集計)
            Dim 女性検索集計_要介護度 As New List(Of c集計)

            ' Keyed by only the first character of 申請区分; read by section 4 with the keys "1" to
            ' "5" and "N".
            Dim 男性検索集計_申請区分 As New List(Of c集計)
            Dim 女性検索集計_申請区分 As New List(Of c集計)
#End Region

            ' A single pass over the records fills every tally and sum before any cell is built.
            ' The tables further down only read these results and never revisit
            ' List_CydaTec_PrintData, so the loop must stay ahead of the layout code.
            For Each p In List_CydaTec_PrintData
                With p
                    ' The gender test is an exact text match. A record whose 性別 is anything other
                    ' than 男性 or 女性 enters neither branch, so it is missing from every table, from
                    ' the section 1 total and from every average.
                    If .性別 = "男性" Then
                        ' Every record in this branch goes into four tally lists under its own
                        ' text value. The same record is therefore counted once in each of
                        ' sections 2, 3 and 4.
                        c集計.Add(男性検索集計, .性別, "")
                        c集計.Add(男性検索集計_入所前の状況, .入所前の状況, "")
                        c集計.Add(男性検索集計_要介護度, .要介護度, "")
                        ' Mid(...,1,1) keeps just the leading character, so a 申請区分 value starting
                        ' with "3" is counted under key "3", which is the 更新申請中 column in section
                        ' 4. The three sums that follow add the age value, one head, and DateDiff
                        ' days plus 1 for each record. The +1 counts both ends of the stay: an
                        ' admission on the 1st with getumatu on the 30th gives 29 + 1 = 30 days,
                        ' and an admission on getumatu itself gives 1.
                        c集計.Add(男性検索集計_申請区分, Mid(.申請区分, 1, 1), "")
                        男性人数 += 1
                        男性年齢 += fc.d日付関係.年齢(.生年月日, getumatu)
                        男性入所日数 += DateDiff(DateInterval.Day, .入所日, getumatu) + 1
                    ' The female branch repeats the male one against the female lists and sums.
                    ' Any change to what is tallied has to be made in both branches, or the two
                    ' rows of each table stop being comparable.
                    ElseIf .性別 = "女性" Then
                        c集計.Add(女性検索集計, .性別, "")
                        c集計.Add(女性検索集計_入所前の状況, .入所前の状況, "")
                        c集計.Add(女性検索集計_要介護度, .要介護度, "")
                        c集計.Add(女性検索集計_申請区分, Mid(.申請区分, 1, 1), "")
                        女性人数 += 1
                        女性年齢 += fc.d日付関係.年齢(.生年月日, getumatu)
                        女性入所日数 += DateDiff(DateInterval.Day, .入所日, getumatu) + 1
                    End If
                End With
            Next

            'タイトル部
            cell = New c印刷_Cell
            ' First title cell: the print date, shown once per page (Copies = 1).
            pageDataList.Add(cell)
            With cell
                .Copies = 1
                ' When isNullDate reports true for DlgPrintDate, the format string contains no
                ' date pattern characters, so only the blank 年 / 月 / 日 template prints, leaving
                ' space to write a date by hand. Otherwise the date is converted by 和暦YMD.
                If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                    .Text1 = Format(PropRes.DlgPrintDate, "　　　　年   月   日")
                Else
                    .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False)
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mtextCenter
                ' Placed at left = printWidth with zero width and right alignment, so the date is
                ' pinned to the right edge of the print area whatever its length.
                .left = printWidth
                ' 行top copies this top of 70, which lets the month cell and the main title below
                ' sit on the same line as the date.
                .top = 70
                行top = .top
                .width = 0
                .height = 0
            End With

            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                ' Selected基準年月 is turned into a first-of-month date by 西暦YM_Int2Date月初 and then
                ' into 和暦YM text, which is printed at the left, opposite the date.
                .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Selected基準年月), False)
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mtextCenter
                .left = 10
                .top = 行top
                .width = 0
                .height = 0
            End With

            'タイトル部
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                ' The title text is built from Get在所Or入居, as are the section headings, so all of
                ' them change together when that method returns a different word.
                .Text1 = Get在所Or入居() & "者集計表"
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mtextCenter
                .NoFrame = True
                .left = 0
                ' With left at 0 the width equals printWidth, so the centred bold title is centred
                ' across the whole print width.
                .width = printWidth - .left
                .height = 0
                .top = 行top
            End With

            '-------------------------------------------------------------------------------------
            'タイトル
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)

            ' The CellCopy just above placed a copy of the title cell below it. That copy is
            ' turned into a full-width gray band 20 high, pushed a further 10 down to leave a gap
            ' under the title line.
            With cell
                .BackColor = cBrush背景色 '背景色
                .NoFrame = True
                .left = left1ren
                .height = 20
                .top = .top + 10
                .width = printWidth
            End With
            '-------------------------------------------------------------------------------------
            '１．{    }の人数

            cellbackup2 = cell
            '１．｛在所｜入居｝者の人数          
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                ' Section 1 starts at the fixed No1Top rather than at 行top. The same holds for
                ' sections 2 to 5 (No2Top to No5Top), so a section that gains rows can run into
                ' the next one unless its anchor is moved too.
                .top = No1Top
                .NoFrame = True
                .Text1 = "１．" & Get在所Or入居() & "者の人数"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                ' widtop and hgtGyou are the left column width and single row height that every
                ' table uses. Row heights below are always whole multiples of hgtGyou.
                .width = widtop
                .height = hgtGyou
            End With

            '１．｛在所｜入居｝者
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cell
                .NoFrame = False
                .Text1 = Get在所Or入居().Insert(1, "　") & "　者"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                ' Two rows tall so this label spans both the 男性 and 女性 lines to its right.
                .height = hgtGyou * 2
                .BackColor = Color.White
            End With
            '１．｛在所｜入居｝総数
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The grand total is the sum of the two gender counts, so records with any other
                ' 性別 value are not included.
                .Text1 = (女性人数 + 男性人数).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                ' The total is also two rows tall, matching the label; the gender labels and
                ' counts to its right are one row each.
                .width = widItem1
                .height = hgtGyou * 2
                .BackColor = Color.White
            End With

            '１．｛在所｜入居｝男性
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "男性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
                .BackColor = Color.White
            End With

            ' The 男性 label is saved before moving right to its count. The 女性 row is then copied
            ' downward from this label, which puts it under 男性 and not under the count.
            cellbackup = cell

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The count comes from the loop's head counter, not from a c集計 lookup.
                .Text1 = 男性人数.ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
                .BackColor = Color.White
            End With
            '１．｛在所｜入居｝女性
            cell = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            ' This copy was taken mDown from cellbackup (the 男性 label), so 女性 lands one row lower
            ' in the same column.
            With cell
                .NoFrame = False
                .Text1 = "女性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
                .BackColor = Color.White
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Taken mRight from the 女性 label, so the female count sits under the male count.
                .Text1 = 女性人数.ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
                .BackColor = Color.White
            End With
            '-------------------------------------------------------------------------------------

            '２．｛｝
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .NoFrame = True
                ' Section 2 header line at the fixed No2Top anchor.
                .top = No2Top
                ' The heading combines Get在所Or入居 and Get入所Or入居, so the two words can differ on one
                ' sheet.
                .Text1 = "２．" & Get在所Or入居() & "者の" & Get入所Or入居() & "前の状況"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            ' Empty framed corner cell three rows tall. The header columns to its right are also
            ' three rows, and several column names need two lines.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cell
                .NoFrame = False
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou * 3
            End With

            '２．｛｝表タイトル１
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            ' An unframed copy with AttrLine set is laid over the same corner cell. It is created
            ' with mSame so that the cursor cell stays on the corner.
            With cellbackup
                .NoFrame = True
                .AttrLine = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou * 3
            End With

            ' Second overlay on the corner: the column heading, right-aligned in the top row. Its
            ' width of widtop - 5 keeps the text off the right border.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = Get入所Or入居() & "前の状況"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop - 5
                .height = hgtGyou
            End With
            '２．｛｝タイトル２
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            ' Copied down from the heading overlay: a blank middle row inside the three-row
            ' corner.
            With cellbackup
                .NoFrame = True
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
            End With

            ' Third row of the corner: 性別, left-aligned. The top-right heading and the bottom-left
            ' 性別 label the two axes of the table.
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "性別"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem1
                .height = hgtGyou
            End With

            '居宅
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Header columns chain rightward from the corner cell held in cell, not from the
            ' overlays in cellbackup, so the overlays do not shift the columns.
            With cell
                .NoFrame = False
                .Text1 = "居宅"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                ' Columns are widItem2_s1 or widItem2 in a fixed pattern: s1, six widItem2, s1,
                ' s5, s1, s1. The data rows repeat it so each number sits under its heading.
                .width = widItem2_s1
                .height = hgtGyou * 3
            End With
            '医療機関入院
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "医療機関入院"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            '介護老人福祉施設
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' This framed cell only draws the border of the column; its two label lines come from
            ' the overlays that follow.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            ' The overlay is one row high inside a three-row column. Moving it down by half a row,
            ' and placing the second line directly below, puts the two lines between 0.5 and 2.5
            ' rows, which centres them vertically.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                '１００%行移動
                .top = .top + hgtGyou / 2
                ' First line of the two-line label. The pair must keep the same width as the
                ' framed column so both lines centre on it.
                .Text1 = "介護老人"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            ' Second line, copied down from the first, so it sits exactly one row below.
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "福祉施設"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            '介護老人保健施設
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)

            ' Same pattern as the column before: a framed three-row cell with no label, then two
            ' overlays.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            ' Overlay shifted half a row, with the same centring arithmetic as before.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                '１００%行移動
                .top = .top + hgtGyou / 2
                .Text1 = "介護老人"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "保健施設"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            '介護療養型医療施設
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Another framed column in the widItem2 run; the label comes from the overlays below.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            ' First overlay line for this column.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                '１００%行移動
                .top = .top + hgtGyou / 2
                .Text1 = "介護療養型"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "医療施設"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            '認知症対応型共同生活介護
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Framed column in the widItem2 run.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            ' Half-row overlay for the first line of this label.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                '１００%行移動
                .top = .top + hgtGyou / 2
                .Text1 = "認知症対応型"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "共同生活介護"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            '特定施設入所者生活介護
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Last widItem2 column before the narrower その他.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou * 3
            End With
            ' Overlay pair for this column, using the same half-row offset.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                '１００%行移動
                .top = .top + hgtGyou / 2
                .Text1 = "特定施設入居者"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "生活介護"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            'その他
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Back to widItem2_s1. It must match the width of the "8.その他" data column.
            With cell
                .NoFrame = False
                .Text1 = "その他"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou * 3
            End With
            '介護医療院
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' widItem2_s5 is used only for this column and the "9.介護医療院" data cells under it;
            ' changing one without the other misaligns every column to the right.
            With cell
                .NoFrame = False
                .Text1 = "介護医療院"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s5
                .height = hgtGyou * 3
            End With
            '未設定
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' The 未設定 heading sits over the data cells that read the empty-string key from the
            ' tallies.
            With cell
                .NoFrame = False
                .Text1 = "未設定"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou * 3
            End With
            '合計
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Last header column. Its bottom edge (top plus three rows) becomes 行top for the first
            ' data row.
            With cell
                .NoFrame = False
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou * 3
            End With

            行top = cell.top + cell.height

            '２．｛｝            男性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' The data row starts at 行top, the bottom edge of the three-row header. With a header
            ' top of T, this row's top is T + 3 × hgtGyou.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "男性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                ' widtop matches the corner cell, so the label column lines up with the header
                ' above.
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Get件数 looks up the tally by exact text, so these literals must match the stored
                ' 入所前の状況 values character for character. A value spelled differently is not shown
                ' in any of the fixed columns.
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "1.居宅").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Each following cell chains rightward and repeats the header's width for that
                ' position.
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "2.医療機関入院").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "3.介護老人福祉施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "4.介護老人保健施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "5.介護療養型医療施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "6.認知症対応型共同生活介護").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "7.特定施設入居者生活介護").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "8.その他").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' This column uses widItem2_s5, matching its header.
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "9.介護医療院").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s5
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Count for the empty-string key, printed under the 未設定 heading.
                .Text1 = c集計.Get件数(男性検索集計_入所前の状況, "").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The row total is taken from Get合計 on the list itself, not from adding the
                ' printed columns.
                .Text1 = c集計.Get合計(男性検索集計_入所前の状況).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '２．｛｝            女性
            cell = New c印刷_Cell
            ' Female row: the same columns, keys and widths as the male row, positioned at the
            ' 行top left by the male row.
            pageDataList.Add(cell)
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "女性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Reads the female tally with the same literal keys as the male row.
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "1.居宅").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "2.医療機関入院").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "3.介護老人福祉施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "4.介護老人保健施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "5.介護療養型医療施設").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "6.認知症対応型共同生活介護").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "7.特定施設入居者生活介護").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "8.その他").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "9.介護医療院").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s5
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The female count for the empty key, under 未設定.
                .Text1 = c集計.Get件数(女性検索集計_入所前の状況, "").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Female row total from Get合計.
                .Text1 = c集計.Get合計(女性検索集計_入所前の状況).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '２．｛｝            合計
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' The total row adds the male and female results for each key, so it follows from the
            ' two rows above it.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Male count plus female count for "1.居宅". Both lookups must use the same literal,
                ' or the total stops matching the rows above.
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "1.居宅") + c集計.Get件数(女性検索集計_入所前の状況, "1.居宅")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "2.医療機関入院") + c集計.Get件数(女性検索集計_入所前の状況, "2.医療機関入院")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "3.介護老人福祉施設") + c集計.Get件数(女性検索集計_入所前の状況, "3.介護老人福祉施設")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "4.介護老人保健施設") + c集計.Get件数(女性検索集計_入所前の状況, "4.介護老人保健施設")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "5.介護療養型医療施設") + c集計.Get件数(女性検索集計_入所前の状況, "5.介護療養型医療施設")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "6.認知症対応型共同生活介護") + c集計.Get件数(女性検索集計_入所前の状況, "6.認知症対応型共同生活介護")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "7.特定施設入居者生活介護") + c集計.Get件数(女性検索集計_入所前の状況, "7.特定施設入居者生活介護")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "8.その他") + c集計.Get件数(女性検索集計_入所前の状況, "8.その他")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "9.介護医療院") + c集計.Get件数(女性検索集計_入所前の状況, "9.介護医療院")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s5
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The 未設定 total, adding both genders' counts for the empty key.
                .Text1 = (c集計.Get件数(男性検索集計_入所前の状況, "") + c集計.Get件数(女性検索集計_入所前の状況, "")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The grand total adds the two Get合計 results, so it agrees with the sum of the two
                ' row totals printed above.
                .Text1 = (c集計.Get合計(男性検索集計_入所前の状況) + c集計.Get合計(女性検索集計_入所前の状況)).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem2_s1
                .height = hgtGyou
            End With


            '-------------------------------------------------------------------------------------
            '３．｛在所｜入居｝の要介護度          
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .NoFrame = True
                ' Section 3 header line at the fixed No3Top anchor.
                .top = No3Top
                .Text1 = "３．" & Get在所Or入居() & "者の要介護度"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            ' Corner cell two rows tall. This table's column names fit on one line, so the header
            ' is shorter than in section 2.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cell
                .NoFrame = False
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou * 2
            End With

            ' AttrLine overlay on the corner, created with mSame so the cursor stays put.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)

            With cellbackup
                .NoFrame = True
                .AttrLine = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .width = widtop
                .height = hgtGyou * 2
            End With

            ' Heading overlay in the top row, right-aligned with a 5-unit inset.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "要介護度"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop - 5
                .height = hgtGyou
            End With

            ' 性別 in the lower row of the corner, left-aligned.
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "性別"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With

            ' All columns in this table use widItem3 and are two rows tall.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要介護１"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要介護２"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要介護３"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要介護４"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要介護５"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            ' The 要支援 columns come after 要介護５. The data rows below use the same order of keys.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要支援１"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "要支援２"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            ' Total column; the first data row starts at its bottom edge.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            行top = cell.top + cell.height


            '３．｛｝            男性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Male data row, starting at 行top below the two-row header.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "男性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Keys use full-width digits, so a 要介護度 stored with half-width digits would not be
                ' found by these lookups.
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要介護１").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要介護２").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要介護３").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要介護４").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要介護５").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The 要支援 lookups follow the header order.
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要支援１").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_要介護度, "要支援２").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Male row total from Get合計 on the care-level list.
                .Text1 = c集計.Get合計(男性検索集計_要介護度).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height


            '３．｛｝            女性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Female row for section 3, mirroring the male row.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "女性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Same keys and order as the male row.
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要介護１").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要介護２").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要介護３").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要介護４").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要介護５").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要支援１").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_要介護度, "要支援２").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Female care-level total.
                .Text1 = c集計.Get合計(女性検索集計_要介護度).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '３．｛｝            合計
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Total row for section 3: male plus female for each key.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Sum of both genders for 要介護１.
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要介護１") + c集計.Get件数(女性検索集計_要介護度, "要介護１")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要介護２") + c集計.Get件数(女性検索集計_要介護度, "要介護２")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要介護３") + c集計.Get件数(女性検索集計_要介護度, "要介護３")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要介護４") + c集計.Get件数(女性検索集計_要介護度, "要介護４")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要介護５") + c集計.Get件数(女性検索集計_要介護度, "要介護５")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要支援１") + c集計.Get件数(女性検索集計_要介護度, "要支援１")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_要介護度, "要支援２") + c集計.Get件数(女性検索集計_要介護度, "要支援２")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Grand total for section 3, adding both Get合計 results.
                .Text1 = (c集計.Get合計(男性検索集計_要介護度) + c集計.Get合計(女性検索集計_要介護度)).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '３．{ }の人数

            '-------------------------------------------------------------------------------------
            '４．｛在所｜入居｝の申請区分                           
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .NoFrame = True
                ' Section 4 header line at the fixed No4Top anchor.
                .top = No4Top
                .Text1 = "４．" & Get在所Or入居() & "者の申請区分"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            'タイトル見出し１項目の抽出

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            ' Two-row corner cell, built the same way as in section 3.
            With cell
                .NoFrame = False
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou * 2
            End With

            ' AttrLine overlay on the corner.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                .AttrLine = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .width = widtop
                .height = hgtGyou * 2
            End With

            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                ' Heading text in the upper right of the corner.
                .Text1 = "申請区分"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop - 5
                .height = hgtGyou
            End With

            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                ' 性別 in the lower left of the corner.
                .Text1 = "性別"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With


            ' Header order maps onto the one-character keys used below: 新規申請中 "1", 変更申請中 "2",
            ' 更新申請中 "3", 認定済（新規） "4", 認定済（継続） "5", その他 "N".
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "新規申請中"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "変更申請中"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "更新申請中"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "認定済（新規）"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "認定済（継続）"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' This column reads the key "N". A 申請区分 starting with any character other than 1
                ' to 5 or N is not shown in any column.
                .Text1 = "その他"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            ' Total column; its bottom edge becomes the top of the male row.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            '４．{    }の人数          
            行top = cell.top + cell.height
            '４．｛｝            男性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Male data row for section 4.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "男性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            '４．｛｝            男（新規申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Key "1" is the first character that the loop kept from 申請区分.
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "1").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '４．｛｝            男（変更申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "2").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "3").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "4").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "5").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Key "N", shown under the その他 heading.
                .Text1 = c集計.Get件数(男性検索集計_申請区分, "N").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get合計(男性検索集計_要介護度).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height


            '４．｛｝            女性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Female data row for section 4, with the same keys as the male row.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "女性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            '４．｛｝            女（新規申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Female count for key "1".
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "1").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '４．｛｝            女（変更申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "2").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "3").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "4").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "5").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Female count for key "N".
                .Text1 = c集計.Get件数(女性検索集計_申請区分, "N").ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = c集計.Get合計(女性検索集計_要介護度).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '４．｛｝            合計
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Total row for section 4.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            '４．｛｝            合計（新規申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Male plus female for key "1".
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "1") + c集計.Get件数(女性検索集計_申請区分, "1")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '４．｛｝            合計（変更申請中）
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "2") + c集計.Get件数(女性検索集計_申請区分, "2")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "3") + c集計.Get件数(女性検索集計_申請区分, "3")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "4") + c集計.Get件数(女性検索集計_申請区分, "4")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "5") + c集計.Get件数(女性検索集計_申請区分, "5")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Male plus female for key "N".
                .Text1 = (c集計.Get件数(男性検索集計_申請区分, "N") + c集計.Get件数(女性検索集計_申請区分, "N")).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Grand total taken from the two application-category lists.
                .Text1 = (c集計.Get合計(男性検索集計_申請区分) + c集計.Get合計(女性検索集計_申請区分)).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With


            '-------------------------------------------------------------------------------------
            '５．平均情報
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .NoFrame = True
                ' Section 5 header line at the fixed No5Top anchor.
                .top = No5Top
                .Text1 = "５．" & Get在所Or入居() & "者の平均情報"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            'タイトル見出し１項目の抽出

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            ' Two-row corner cell for the averages table.
            With cell
                .NoFrame = False
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou * 2
            End With


            ' AttrLine overlay on the corner.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                .AttrLine = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .width = widtop
                .height = hgtGyou * 2
            End With

            ' The 平均 heading; its width here is widItem3 - 5, not widtop - 5 as in the other
            ' tables.
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "平均"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3 - 5
                .height = hgtGyou
            End With

            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                ' 性別 in the lower part of the corner.
                .Text1 = "性別"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With

            '５．年齢
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Framed two-row column for age; its label comes from the two overlays below.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            '５．平均年齢
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            ' Upper line of the label, created with mSame so the framed cell stays the cursor.
            With cellbackup
                .NoFrame = True
                .Text1 = "平均年齢"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '５．（歳）
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            ' Unit line, right-aligned with a 10-unit inset, directly below the label.
            With cellbackup
                .NoFrame = True
                .Text1 = "（歳）"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3 - 10
                .height = hgtGyou
            End With

            '５．入所日数
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Framed column for average days.
            With cell
                .NoFrame = False
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With

            '５．平均入所日数
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                ' The label uses Get在所Or入居, so it matches the wording of the section headings.
                .Text1 = "平均" & Get在所Or入居() & "日数"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '５．（日）
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "（日）"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3 - 10
                .height = hgtGyou
            End With
            '５．入所月数
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            ' Framed column for average months; Text1 is explicitly set to empty.
            With cell
                .NoFrame = False
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou * 2
            End With
            '５．平均入所月数
            cellbackup = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mSame, 1)
            With cellbackup
                .NoFrame = True
                ' Month label; the footnote at the bottom of this section explains its divisor.
                .Text1 = "平均" & Get在所Or入居() & "月数"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            '５．（月）
            cellbackup = cellbackup.CellCopy(cellbackup, pageDataList, en.印刷セル_コピー方向.mDown, 1)
            With cellbackup
                .NoFrame = True
                .Text1 = "（月）"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3 - 10
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '５．｛｝            男性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            ' Male averages row.
            With cell
                .NoFrame = False
                .top = 行top
                .Text1 = "男性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Text1 is assigned only when at least one man was counted, which avoids dividing
                ' by zero. Otherwise this method leaves the cell text unassigned.
                If 男性人数 > 0 Then
                    ' A zero age sum with men present prints "0.00" directly. That is the same
                    ' result the division would give.
                    If 男性年齢 = 0 Then
                        .Text1 = "0.00"
                    Else
                        ' VB's / operator divides in floating point, so ages of 80 and 85 give 165
                        ' / 2 = 82.50, not a truncated 82.
                        .Text1 = (男性年齢 / 男性人数).ToString("0.00")
                    End If
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                If 男性人数 > 0 Then
                    ' Average inclusive days: stays of 40 and 20 days give 60 / 2 = 30.00.
                    .Text1 = (男性入所日数 / 男性人数).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                If 男性人数 > 0 Then
                    ' Days are divided by 30 before the head count, so 60 days over 2 men gives 60
                    ' / 30 / 2 = 1.00 month. The divisor must stay in step with the footnote text
                    ' below.
                    .Text1 = (男性入所日数 / 30 / 男性人数).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height


            '５．｛｝            女性
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                ' Female averages row, mirroring the male row.
                .NoFrame = False
                .top = 行top
                .Text1 = "女性"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Guarded by the female head count in the same way as the male row.
                If 女性人数 > 0 Then
                    If 女性年齢 = 0 Then
                        .Text1 = "0.00"
                    Else
                        .Text1 = (女性年齢 / 女性人数).ToString("0.00")
                    End If
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                If 女性人数 > 0 Then
                    ' Average inclusive days for women.
                    .Text1 = (女性入所日数 / 女性人数).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                If 女性人数 > 0 Then
                    ' Months for women, using the same fixed divisor of 30.
                    .Text1 = (女性入所日数 / 30 / 女性人数).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '５．｛｝            合計
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                ' Total averages row: pooled sums over pooled counts, not an average of the two
                ' gender averages.
                .NoFrame = False
                .top = 行top
                .Text1 = "合計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' The guard tests the age sum, not the count. Any counted record adds to both, so
                ' a nonzero age sum implies a nonzero head count and the division is safe. With
                ' nobody counted, "0.00" prints.
                If (男性年齢 + 女性年齢) = 0 Then
                    .Text1 = "0.00"
                Else
                    ' Pooled average: men aged 80 and 85 plus one woman aged 90 give 255 / 3 =
                    ' 85.00.
                    .Text1 = ((男性年齢 + 女性年齢) / (男性人数 + 女性人数)).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                ' Here the guard is on the combined head count, so an empty record list prints
                ' "0.00" rather than dividing by zero.
                If (男性人数 + 女性人数) = 0 Then
                    .Text1 = "0.00"
                Else
                    .Text1 = ((男性入所日数 + 女性入所日数) / (男性人数 + 女性人数)).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .NoFrame = False
                If (男性人数 + 女性人数) = 0 Then
                    .Text1 = "0.00"
                Else
                    ' Pooled months: total days / 30 / total heads, for example 90 days over 3
                    ' people gives 1.00.
                    .Text1 = ((男性入所日数 + 女性入所日数) / 30 / (男性人数 + 女性人数)).ToString("0.00")
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mCenter
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widItem3
                .height = hgtGyou
            End With
            行top = cell.top + cell.height

            '５．※平均{    }月数は、
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .NoFrame = True
                .top = 行top
                ' The footnote states the divisor of 30 that the month cells use; it is placed
                ' directly under the totals row at 行top.
                .Text1 = "※平均" & Get在所Or入居() & "月数は、日数を３０で割った値です。"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                .TextAlignV = en.印刷セル_テキスト印刷位置.mCenter
                .width = widtop
                .height = hgtGyou
            End With
            '-------------------------------------------------------------------------------------

            'ページ番号
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = True
                ' The page label is fixed text, so every call lays out exactly one page.
                .Text1 = "1ページ"
                .TextAlignH = en.印刷セル_テキスト印刷位置.mRight
                .left = printWidth
                .width = 0
                ' Right-anchored at printWidth in the same way as the print date, at a top of -20.
                .top = -20
            End With

            '-------------------------------------------------------------------------------------
            '---------------------------------------------------------------------------
            '下タイトル
            cell = New c印刷_Cell
            pageDataList.Add(cell)
            With cell
                .BackColor = cBrush背景色 '背景色
                .NoFrame = True
                ' The footer starts at the fixed mFootTop anchor with a full-width gray band 20
                ' high.
                .top = mFootTop
                .left = 0
                .width = printWidth - .left
                .height = 20
            End With

            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mDown, 1)

            ' The copy under the band is switched back to a white background and inset 50 from the
            ' left and 10 from the top, with a fixed size of 170 by 30.
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .BackColor = Color.White '背景色
                .left = .left + 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.mLeft
                ' Office number from c事業所情報, in 8-point type.
                .Text1 = c事業所情報.事業所番号
                .top = .top + 10
                .height = 30
                .width = 170
            End With
            ' The office name cell is placed to the right of the number. Only the font size and
            ' text are set, so the rest of its properties are whatever CellCopy carries over from
            ' the number cell.
            cell = cell.CellCopy(cell, pageDataList, en.印刷セル_コピー方向.mRight, 1)
            With cell
                .Fontsize = 9
                .Text1 = str事業所名
            End With


        End Sub
    End Class
End Class
