' Builds the cells for the insurer page of the resident tally printout, adding each one as a
' c印刷_Cell to a list the caller passes in. printHeader_在所者集計表2 adds the page header and footer.
' printDetail_在所者集計表2 adds one numbered insurer line, and printDetailEnd_在所者集計表2 adds the totals
' line. The two row methods share the ByRef EndOfTop: each call leaves it at the bottom of its
' row, so the next row stacks beneath. EndOfLeft picks the horizontal block as a multiple of
' widLeftStart2, and when gyosu is 1 a row method first draws the column header.
Imports FCLib
Imports FCLib.en
Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

    Partial Public Class c印刷_在所者集計表印刷
        Inherits cデータ_基本

        ''' <summary>
        ''' Current page number. It is printed in the header and offsets the running row number in
        ''' printDetail_在所者集計表2, so it must be set for a page before either method runs.
        ''' </summary>
        Dim mPage As Integer
        ''' <summary>
        ''' Vertical position of the gray footer band. The office number and name cells are placed
        ''' relative to that band.
        ''' </summary>
        Dim mFootTop As Integer
        ''' <summary>
        ''' Supplies the office number printed in the footer. printHeader_在所者集計表2 reads its 事業所番号,
        ''' so this must be assigned before the header is built.
        ''' </summary>
        Dim c事業所情報 As cCashJigyosyo

        ''' <summary>
        ''' Adds the page header and footer cells to pageDataList. Several cells are made with
        ''' CellCopy from the cell before them and then only partly reset, so the order of the
        ''' blocks matters. The gray band takes its top from the title, the section heading from the
        ''' band, and the office name from the office number.
        ''' </summary>
        Private Sub printHeader_在所者集計表2(ByVal pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer, _
                                    ByRef EndOfTop As Integer, ByRef EndOfLeft As Integer)
            Dim nParts As Integer = 0
            Dim c As c印刷_Cell
            Dim cm(0) As String

            ' One gray shared by the band under the title and the footer band, so both always
            ' print in the same shade.
            Dim c背景Gray As Color = mBrivariaModule.mPrintBackColor_Gray

            Dim topTemp As Integer
            Dim topText As String = ""
            Dim hText As String = ""
            Dim textbase As String = ""
            '-------------------------
            '日付
            '-------------------------
            c = New c印刷_Cell()
            pageDataList.Add(c)
            With c
                .Copies = 1
                ' When isNullDate holds, the pattern has no date specifiers, so Format yields only
                ' the blank year, month and day template. Otherwise the date is rendered in the
                ' Japanese era form.
                If isNullDate(PropRes.DlgPrintDate) Then
                    .Text1 = Format(PropRes.DlgPrintDate, "　　　　年   月   日")
                Else
                    .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate)
                End If
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .TextAlignH = 印刷セル_テキスト印刷位置.右
                .TextAlignV = 印刷セル_テキスト印刷位置.上
                ' The left edge is the full print width, with zero width and right alignment, so
                ' the date is set against the right edge. Its top of 70 is saved in topTemp so
                ' that the year/month and the title use the same top.
                .left = printWidth
                .top = 70
                topTemp = .top
                .width = 0
                .height = 0
            End With

            '-------------------------
            '年月
            '--------------------------
            c = New c印刷_Cell()
            pageDataList.Add(c)
            With c
                ' The selected base year-month integer is turned into the first day of that month
                ' and printed in era form at the left margin.
                .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月))
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .NoFrame = True
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .TextAlignV = 印刷セル_テキスト印刷位置.上
                .left = 10
                .top = topTemp
                .width = 0
                .height = 0
            End With
            '-------------------------
            'ヘッダー
            '--------------------------
            c = New c印刷_Cell()
            pageDataList.Add(c)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                ' The title is built from fc_.Get在所Or入居() plus a fixed suffix. It is centred
                ' across the full print width, starting from left 0.
                .Text1 = fc_.Get在所Or入居() + "者集計表"
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .TextAlignV = 印刷セル_テキスト印刷位置.上
                .NoFrame = True
                .left = 0
                .width = printWidth - .left
                .height = 0
                .top = topTemp
            End With

            '-------------------------
            '背景
            '--------------------------
            c = c.CellCopy(c, pageDataList, 印刷セル_コピー方向.下, 1)
            ' The band is copied from the title cell and then placed 10 units below the title's
            ' top, as a 20-high gray strip across the whole width.
            With c
                .BackColor = c背景Gray
                .NoFrame = True
                .left = 0
                .height = 20
                .top = .top + 10
                .width = printWidth
            End With
            '-------------------------
            '６．在所者の保険者
            '-------------------------
            c = c.CellCopy(c, pageDataList, 印刷セル_コピー方向.下, 1)
            ' The section heading is copied from the band, and its top is 10 below the band's. It
            ' sets back colour, bold and alignment explicitly, so its look does not depend on what
            ' the band or title set.
            With c
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .TextAlignV = 印刷セル_テキスト印刷位置.中央
                .Fontsize = 10
                .FontBold = False
                .Text1 = "６．" + fc_.Get在所Or入居() + "者の保険者"
                .BackColor = Color.Transparent
                .NoFrame = True
                .left = 0
                .height = 40
                .top = .top + 10
                .width = printWidth
            End With

            '-------------------------
            'ページ
            '--------------------------
            c = New c印刷_Cell()
            ' A top of -20 puts the page label 20 units above the origin that every other header
            ' cell measures from. It is right-aligned at the print width like the date.
            pageDataList.Add(c)
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .NoFrame = True
                ' mPage counts from 1 here, so the first page prints as 1.
                .Text1 = CStr(mPage) + "ページ"
                .TextAlignH = 印刷セル_テキスト印刷位置.右
                .left = printWidth
                .width = 0
                .top = -20
            End With

            '-------------------------
            'フッターbox
            '--------------------------
            c = New c印刷_Cell()
            pageDataList.Add(c)
            ' The footer band does not chain from the header cells above. It is placed absolutely
            ' at mFootTop, 20 high and full width.
            With c
                .BackColor = c背景Gray
                .NoFrame = True
                .top = mFootTop
                .left = 0
                .width = printWidth - .left
                .height = 20
            End With

            '-------------------------
            '事業所
            '--------------------------
            c = c.CellCopy(c, pageDataList, 印刷セル_コピー方向.下, 1)
            ' The office number sits 50 units in from the band's left and 10 below its top. Its
            ' white ground covers part of the gray band.
            With c
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .BackColor = Color.White
                .left = .left + 50
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .Text1 = c事業所情報.事業所番号
                .top = .top + 10
                .height = 30
                .width = 170
            End With
            '-------------------------
            '事業所名
            '--------------------------
            c = c.CellCopy(c, pageDataList, 印刷セル_コピー方向.右, 1)
            ' Only font size and text change here. Top, height and width 170 stay as the copy
            ' leaves them, and the cell is copied in the right direction from the office-number
            ' cell.
            With c
                .Fontsize = 9
                .Text1 = str事業所名
            End With
        End Sub
       

        ''' <summary>
        ''' Adds one insurer line for row gyosu, counted from 1 within the current block, and leaves
        ''' EndOfTop at the line's bottom. The six cells chain rightwards from left = EndOfLeft *
        ''' widLeftStart2, so header and detail widths must match column by column to line up.
        ''' </summary>
        Private Sub printDetail_在所者集計表2(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, _
                ByVal id As c集計, ByVal i保険者リスト男性 As List(Of c集計), ByVal i保険者リスト女性 As List(Of c集計), _
                                ByRef EndOfTop As Integer, ByRef EndOfLeft As Integer, _
                                ByVal gyosu As Integer) '明細情報印刷サブルーチン

            Dim rc As Integer
            Dim c As New c印刷_Cell()
            Dim backColor As Color
            Dim i As Integer = 0
            '1行目にはヘッダーを表示
            '-------------------------
            '背景色生成
            '-------------------------
            If gyosu Mod 2 = 0 Then
                ' Even rows get a light gray fill and odd rows white, giving alternating bands.
                ' For example, gyosu 1 is white and gyosu 2 is gray.
                backColor = Color.FromArgb(244, 244, 244)
            Else
                backColor = Color.White
            End If

            c = New c印刷_Cell()
            pdList.Add(c)
            ' Only the block's first row draws the header line at topStartHeader. It then resets
            ' EndOfTop to the header's bottom, so the caller's EndOfTop is not used for that row.
            If gyosu = 1 Then
                With c
                    .top = topStartHeader
                    .left = EndOfLeft * widLeftStart2
                    .NoFrame = False
                    .Text1 = "No"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = widNo2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "保険者番号"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid保険者番号2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "保険者名"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid保険者名2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "男性"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid男性2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "女性"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid女性2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "合計"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid合計2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                EndOfTop = c.top + c.height
            End If

            c = New c印刷_Cell()
            pdList.Add(c)
            With c
                ' Running number across pages, with two blocks of mMaxGyo2 rows per page. With
                ' mMaxGyo2 = 20, page 2, the right block (EndOfLeft = 1) and gyosu 3, it is 3 +
                ' 1*20*2 + 1*20 = 63.
                .Text1 = (gyosu + ((mPage - 1) * mMaxGyo2 * 2) + (EndOfLeft * mMaxGyo2)).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                ' The left edge is set again from EndOfLeft rather than taken from the header
                ' cells, so rows after the first line up with the header without depending on it.
                .left = EndOfLeft * widLeftStart2
                .top = EndOfTop
                .width = widNo2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .Text1 = id._コード
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid保険者番号2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .Text1 = id._名称
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.左
                .top = EndOfTop
                .width = wid保険者名2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                ' Male and female counts are looked up by this insurer's code in the two gender
                ' lists, through c集計.Get件数.
                .Text1 = c集計.Get件数(i保険者リスト男性, id._コード).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid男性2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .Text1 = c集計.Get件数(i保険者リスト女性, id._コード).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid女性2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                ' The total column takes id._件数 directly. It is not computed from the two gender
                ' cells beside it.
                .Text1 = id._件数.ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid合計2
                .height = hgtDetail
                .BackColor = backColor
            End With
            ' Leaves EndOfTop at the bottom of this row, so the next call starts directly beneath
            ' it.
            EndOfTop = c.top + c.height

        End Sub
       

        ''' <summary>
        ''' Adds the totals line that closes a block. When this is the block's first line, it draws
        ''' the same column header first, exactly as the detail rows do.
        ''' </summary>
        Private Sub printDetailEnd_在所者集計表2(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, _
                ByVal i保険者リスト男性 As List(Of c集計), ByVal i保険者リスト女性 As List(Of c集計), _
                                ByRef EndOfTop As Integer, ByRef EndOfLeft As Integer, _
                                ByVal gyosu As Integer) '行の最終表示処理
            Dim rc As Integer
            Dim c As New c印刷_Cell()
            Dim backColor As Color
            Dim i As Integer = 0
            '===================================
            '明細の最終行を印刷(合計行)
            '===================================
            '-------------------------
            '背景色生成
            '-------------------------

            backColor = Color.White
            ' Unlike detail rows, the totals line is always white whatever gyosu is.
            c = New c印刷_Cell()
            pdList.Add(c)
            If gyosu = 1 Then
                With c
                    .top = topStartHeader
                    .left = EndOfLeft * widLeftStart2
                    .NoFrame = False
                    .Text1 = "No"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = widNo2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "保険者番号"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid保険者番号2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "保険者名"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid保険者名2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "男性"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid男性2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "女性"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid女性2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
                With c
                    .NoFrame = False
                    .Text1 = "合計"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .TextAlignH = 印刷セル_テキスト印刷位置.中央
                    .TextAlignV = 印刷セル_テキスト印刷位置.中央
                    .width = wid合計2
                    .height = hgtHeader2
                    .BackColor = Color.White
                End With
                EndOfTop = c.top + c.height
            End If

            c = New c印刷_Cell()
            pdList.Add(c)
            With c
                .Text1 = "合　　　計"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .left = EndOfLeft * widLeftStart2
                .top = EndOfTop
                ' The label spans the No, insurer number and name widths. This keeps the following
                ' right-hand copies aligned under the male, female and total header columns.
                .width = widNo2 + wid保険者番号2 + wid保険者名2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                ' Column totals come from c集計.Get合計 over each gender list as a whole, not from the
                ' rows printed on this page.
                .Text1 = c集計.Get合計(i保険者リスト男性).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid男性2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                .Text1 = c集計.Get合計(i保険者リスト女性).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid女性2
                .height = hgtDetail
                .BackColor = backColor
            End With
            c = c.CellCopy(c, pdList, 印刷セル_コピー方向.右, 1)
            With c
                ' The grand total is the sum of the two gender totals, whereas detail rows print
                ' each entry's own _件数.
                .Text1 = (c集計.Get合計(i保険者リスト男性) + c集計.Get合計(i保険者リスト女性)).ToString
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = 印刷セル_テキスト印刷位置.中央
                .top = EndOfTop
                .width = wid合計2
                .height = hgtDetail
                .BackColor = backColor
            End With
            ' EndOfTop is left at the totals line's bottom, in the same way as after a detail row.
            EndOfTop = c.top + c.height
        End Sub
    End Class

End Class
